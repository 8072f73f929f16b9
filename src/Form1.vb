''' <summary>
''' Encrypts the text box contents and decrypts a chosen file by handing data to external batch
''' files through fixed files under c:\ex, then offering to save the result. Each handler writes its
''' input file, runs its batch file and blocks until it exits, then reads the output file. The
''' encrypt and decrypt handlers share ok.txt, so their results depend on the batch files reading
''' and writing these exact paths.
''' </summary>
Public Class Form1

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' False overwrites rather than appends, so the batch file sees only the current text.
        My.Computer.FileSystem.WriteAllText("c:\ex\enct.txt", RichTextBox1.Text, False)
        Using p As Process = Process.Start("c:\ex\enct.bat")
            p.WaitForExit()
        End Using
        MessageBox.Show("Save File", "Encryption Sucess", MessageBoxButtons.OK)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' c:\ex\ok.txt is also where the decrypt handler writes its input; enct.bat, waited for
            ' above, has just written its output over it.
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, My.Computer.FileSystem.ReadAllText("c:\ex\ok.txt"), False)
        End If
    End Sub



    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim plainText As String
        ' Cancelling here leaves every file under c:\ex untouched.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        My.Computer.FileSystem.WriteAllText("c:\ex\ok.txt", My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName), False)
        Using p As Process = Process.Start("c:\ex\dnct.bat")
            ' The handler must block here, or dk.txt could be read before dnct.bat has written it.
            p.WaitForExit()
        End Using
        MessageBox.Show("Save File", "Decryption Scuess", MessageBoxButtons.OK)
        RichTextBox1.Text = Nothing
        ' Keeping the text in a variable means the saved file matches exactly what the text box
        ' shows.
        plainText = My.Computer.FileSystem.ReadAllText("c:\ex\dk.txt")
        RichTextBox1.Text = plainText
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, plainText, False)
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' Show opens the form without blocking, so Form1 stays usable.
        Form2.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Form3.Show()
    End Sub
End Class

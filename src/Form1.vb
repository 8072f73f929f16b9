Public Class Form1

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Dim text1, text2 As String
        text2 = RichTextBox1.Text

        ' The False argument overwrites any earlier message left in c:\ex\enct.txt.
        My.Computer.FileSystem.WriteAllText("c:\ex\enct.txt", text2, False)
        Using p As Process = Process.Start("c:\ex\enct.bat")
            p.WaitForExit()
        End Using
        MessageBox.Show("Save File", "Encryption Sucess", MessageBoxButtons.OK)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' c:\ex\ok.txt is also where the decrypt handler writes its input; enct.bat, waited for
            ' above, has just written its output over it.
            text1 = My.Computer.FileSystem.ReadAllText("c:\ex\ok.txt")
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, text1, False)
        End If
    End Sub



    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim text2 As String
        ' Cancelling here leaves the text box and the c:\ex files unchanged.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        text2 = My.Computer.FileSystem.ReadAllText(OpenFileDialog1.FileName)
        My.Computer.FileSystem.WriteAllText("c:\ex\ok.txt", text2, False)
        Using p As Process = Process.Start("c:\ex\dnct.bat")
            p.WaitForExit()
        End Using
        MessageBox.Show("Save File", "Decryption Scuess", MessageBoxButtons.OK)
        RichTextBox1.Text = Nothing
        ' Neither handler writes c:\ex\dk.txt; its content comes from outside this form.
        text2 = My.Computer.FileSystem.ReadAllText("c:\ex\dk.txt")
        RichTextBox1.Text = text2
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            My.Computer.FileSystem.WriteAllText(SaveFileDialog1.FileName, text2, False)
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Form2.Show()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Form3.Show()
    End Sub
End Class

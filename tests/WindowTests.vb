Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Steganography_X
Imports Xunit

' All window tests stay in this one class: Mono's Windows Forms wants one thread.
' Encrypt and Decrypt run the tools installed in /ex (README), in a new folder of their own.
Public Class WindowTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a fresh random temporary folder as the current directory, so relative names
    ''' such as message.enc resolve there and no test sees another's files.
    ''' </summary>
    Public Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes every form still open after a test so the Single lookups over
        ' Application.OpenForms in the next test find only that test's windows; ToList snapshots
        ' the collection because closing a form removes it.
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    ' The main form, made and shown as My.MyApplication makes it at start.
    Private Shared Function StartMainForm() As Form1
        Dim appType = GetType(Form1).Assembly.GetType("Steganography_X.My.MyApplication")
        ' The application type's constructor is not public, so it is created with nonPublic set to
        ' True; OnCreateMainForm must run before MainForm is read, or the property has nothing to
        ' return.
        Dim app = Activator.CreateInstance(appType, True)
        appType.GetMethod("OnCreateMainForm", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(app, Nothing)
        Dim main As Form1 = appType.GetProperty("MainForm", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(app)
        main.Show()
        Return main
    End Function

    Private Shared Function ToolButton(main As Form, text As String) As ToolStripItem
        ' Single makes the test fail if there is not exactly one toolbar or exactly one item with
        ' that text.
        Return main.Controls.OfType(Of ToolStrip)().Single().Items.Cast(Of ToolStripItem)().Single(Function(i) i.Text = text)
    End Function

    Private Shared Function TextBox(main As Form) As RichTextBox
        Return main.Controls.OfType(Of RichTextBox)().Single()
    End Function

    Private Shared Function Descendants(Of T As Control)(parent As Control) As IEnumerable(Of T)
        ' Yields a parent's direct children before any nested ones, so First picks the shallowest
        ' match.
        Return parent.Controls.OfType(Of T)().Concat(parent.Controls.Cast(Of Control)().SelectMany(Function(c) Descendants(Of T)(c)))
    End Function

    ' Clicks the button and answers the dialogs that its handler shows, as a quick user would: a message
    ' box with OK at once, each file dialog with the next of paths, Nothing meaning Cancel.
    Private Shared Sub ClickAnswering(button As ToolStripItem, ParamArray paths As String())
        Dim answers As New Queue(Of String)(paths)
        ' A Windows Forms timer ticks on the UI thread even while a modal dialog runs its own
        ' message loop, so it can answer dialogs while PerformClick below is still blocked.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' ToList takes a snapshot because clicking a button closes the dialog and changes
                ' OpenForms.
                For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f.Modal).ToList()
                    Dim buttons = Descendants(Of Button)(dialog).ToList()
                    Dim ok = buttons.FirstOrDefault(Function(b) b.Text = "OK")
                    If dialog.Text = "Save As" OrElse dialog.Text = "Open" Then
                        ' Dequeue throws if the handler shows more file dialogs than paths were
                        ' given.
                        Dim answer = answers.Dequeue()
                        If answer Is Nothing Then
                            buttons.First(Function(b) b.Text = "Cancel").PerformClick()
                        Else
                            ' The editable combo box is the file name field, not the fixed file
                            ' type list.
                            Descendants(Of ComboBox)(dialog).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = answer
                            buttons.First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                        End If
                    ElseIf ok IsNot Nothing Then
                        ok.PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            button.PerformClick()
        Finally
            ' Disposing in Finally stops the timer even when the handler throws, so it cannot tick
            ' into later tests.
            timer.Dispose()
        End Try
        ' Fails if the handler showed fewer file dialogs than paths were given.
        Assert.Empty(answers)
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithTitleToolbarAndTextBox()
        Dim main = StartMainForm()
        Assert.True(main.Visible)
        Assert.Equal("Steganography X", main.Text)
        Assert.Equal({"Encrypt", "Decrypt", "Help", "About"}, main.Controls.OfType(Of ToolStrip)().Single().Items.OfType(Of ToolStripButton)().Select(Function(b) b.Text))
        Assert.NotNull(TextBox(main))
    End Sub

    <Theory>
    <InlineData("Help", GetType(Form3))>
    <InlineData("About", GetType(Form2))>
    Public Sub HelpAndAboutButtonsOpenTheirWindows(button As String, window As Type)
        ToolButton(StartMainForm(), button).PerformClick()
        Dim opened = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType() Is window)
        Assert.True(opened.Visible)
        Assert.Equal(button, opened.Text)
    End Sub

    <Fact>
    Public Sub EncryptSavesCipherTextAndDecryptBringsBackTheTwoLines()
        Dim main = StartMainForm()
        Dim plain = "first line" & vbLf & "second line"
        Dim cipherFile = Path.GetFullPath("message.enc"), plainFile = Path.GetFullPath("message.txt")
        TextBox(main).Text = plain

        ClickAnswering(ToolButton(main, "Encrypt"), cipherFile)
        Dim cipher = File.ReadAllText(cipherFile)
        Assert.NotEmpty(cipher.Trim())
        Assert.DoesNotContain("first line", cipher)
        Assert.DoesNotContain("second line", cipher)

        ' Clearing the box first means the check below proves that Decrypt filled it.
        TextBox(main).Text = ""
        ' Two paths answer two dialogs in order: the Open dialog gets the cipher file, then the
        ' Save As dialog gets the plain file.
        ClickAnswering(ToolButton(main, "Decrypt"), cipherFile, plainFile)
        Assert.Equal(plain, TextBox(main).Text)
        Assert.Equal(plain, File.ReadAllText(plainFile))
    End Sub

    <Fact>
    Public Sub CancellingDecryptsOpenDialogChangesNothing()
        Dim main = StartMainForm()
        File.WriteAllText("c:\ex\ok.txt", "earlier cipher text")
        TextBox(main).Text = "typed text"

        ' The explicit one-element array is needed because a bare Nothing would make the whole
        ' ParamArray Nothing, and the Queue constructor would throw.
        ClickAnswering(ToolButton(main, "Decrypt"), {Nothing})

        Assert.Equal("typed text", TextBox(main).Text)
        Assert.Equal("earlier cipher text", File.ReadAllText("c:\ex\ok.txt"))
    End Sub
End Class

' The start-up password: Login at start, and SetPasswordvb behind the Password button.
Public Class PasswordTests
    Inherits WorkFolder

    <Fact>
    Sub LoginCancelsOrRefusesAWrongPasswordAndLetsTheRightOneIn()
        ' Login compares the typed text with the whole file content, so the file is written with
        ' no line break.
        File.WriteAllText(PFile, "pw")
        Dim dialogs = New Answers().Answer("Login", Answers.Click("Cancel"))
        Assert.Equal(DialogResult.Cancel, New Login().ShowDialog())
        Assert.True(dialogs.Finish())

        ' Steps run in queue order: the wrong password raises a message box, Login stays open,
        ' then the right one gets in.
        dialogs = New Answers().
            Answer("Login", Answers.Enter("wrong", "OK")).
            Answer("MessageBoxForm", Answers.Click("OK")).
            Answer("Login", Answers.Enter("pw", "OK"))
        ' Open starts Form1, which asks for the password itself because the file exists.
        Dim form = Open()
        Assert.True(dialogs.Finish())
        Assert.Equal(2, form.grdShowHidden.Columns.Count)
        form.Close()
    End Sub

    <Fact>
    Sub SetRefusesAnEmptyPasswordAndWritesTheTypedOne()
        Dim form = Open()
        Dim emptyWritten As Boolean
        Dim dialogs = New Answers().
            Answer("SetPasswordvb", Answers.Enter("", "Set password")).
            Answer("MessageBoxForm", Sub(f)
                                         ' Checked while the warning is still shown, before the
                                         ' next step writes "pw".
                                         emptyWritten = File.Exists(PFile)
                                         Answers.Press(f, "OK")
                                     End Sub).
            Answer("SetPasswordvb", Answers.Enter("pw", "Set password"))
        ' The WorkFolder constructor deleted the file, so Form1 asks for no login here.
        form.password.PerformClick()
        Assert.True(dialogs.Finish())
        Assert.False(emptyWritten)
        Assert.Equal("pw", File.ReadAllText(PFile))
        form.Close()
    End Sub

    <Fact>
    Sub DeleteRemovesThePasswordFile()
        File.WriteAllText(PFile, "pw")
        ' The file exists, so Login must be answered before SetPasswordvb.
        Dim dialogs = New Answers().
            Answer("Login", Answers.Enter("pw", "OK")).
            Answer("SetPasswordvb", Answers.Click("Delete password"))
        Dim form = Open()
        form.password.PerformClick()
        Assert.True(dialogs.Finish())
        Assert.False(File.Exists(PFile))
        form.Close()
    End Sub
End Class

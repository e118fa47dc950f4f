Public Class SetPasswordvb

    'The password file that Form1 checks at start; it holds the password alone
    Dim PFile As String = Environment.CurrentDirectory & "\HDIR\Includes\usr\reload\bkp.txt"

    'Store the new password, so the next start asks for it
    Private Sub SetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetPassword.Click

        If NewPasswordTextBox.Text = "" Then
            MessageBox.Show("Type a password first.", "Password")
        Else
            System.IO.File.WriteAllText(PFile, NewPasswordTextBox.Text)
            Me.Close()
        End If

    End Sub

    'Remove the password file, so the next start asks for nothing
    Private Sub DeletePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeletePassword.Click

        System.IO.File.Delete(PFile)
        Me.Close()

    End Sub
End Class

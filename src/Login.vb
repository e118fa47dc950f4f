Public Class Login

    'The password file that Form1 checks at start; it holds the password alone
    Dim PFile As String = Environment.CurrentDirectory & "\HDIR\Includes\usr\reload\bkp.txt"

    'Let the user in only with the stored password; Cancel (or closing) ends the program in Form1
    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click

        If PasswordTextBox.Text = System.IO.File.ReadAllText(PFile) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Wrong password, try again.", "Login")
        End If

    End Sub
End Class

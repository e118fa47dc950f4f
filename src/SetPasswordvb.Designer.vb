<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SetPasswordvb
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NewPasswordLabel = New System.Windows.Forms.Label
        Me.NewPasswordTextBox = New System.Windows.Forms.TextBox
        Me.SetPassword = New System.Windows.Forms.Button
        Me.DeletePassword = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'NewPasswordLabel
        '
        Me.NewPasswordLabel.AutoSize = True
        Me.NewPasswordLabel.Location = New System.Drawing.Point(12, 15)
        Me.NewPasswordLabel.Name = "NewPasswordLabel"
        Me.NewPasswordLabel.Size = New System.Drawing.Size(81, 13)
        Me.NewPasswordLabel.TabIndex = 0
        Me.NewPasswordLabel.Text = "New password:"
        '
        'NewPasswordTextBox
        '
        Me.NewPasswordTextBox.Location = New System.Drawing.Point(100, 12)
        Me.NewPasswordTextBox.Name = "NewPasswordTextBox"
        Me.NewPasswordTextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.NewPasswordTextBox.Size = New System.Drawing.Size(160, 20)
        Me.NewPasswordTextBox.TabIndex = 1
        '
        'SetPassword
        '
        Me.SetPassword.Location = New System.Drawing.Point(74, 44)
        Me.SetPassword.Name = "SetPassword"
        Me.SetPassword.Size = New System.Drawing.Size(90, 23)
        Me.SetPassword.TabIndex = 2
        Me.SetPassword.Text = "Set password"
        '
        'DeletePassword
        '
        Me.DeletePassword.Location = New System.Drawing.Point(170, 44)
        Me.DeletePassword.Name = "DeletePassword"
        Me.DeletePassword.Size = New System.Drawing.Size(90, 23)
        Me.DeletePassword.TabIndex = 3
        Me.DeletePassword.Text = "Delete password"
        '
        'SetPasswordvb
        '
        Me.AcceptButton = Me.SetPassword
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 79)
        Me.Controls.Add(Me.NewPasswordLabel)
        Me.Controls.Add(Me.NewPasswordTextBox)
        Me.Controls.Add(Me.SetPassword)
        Me.Controls.Add(Me.DeletePassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SetPasswordvb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Set or delete password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NewPasswordLabel As System.Windows.Forms.Label
    Friend WithEvents NewPasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SetPassword As System.Windows.Forms.Button
    Friend WithEvents DeletePassword As System.Windows.Forms.Button

End Class

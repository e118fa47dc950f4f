<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.grdShowHidden = New System.Windows.Forms.DataGridView
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.hide = New System.Windows.Forms.ToolStripButton
        Me.unhide = New System.Windows.Forms.ToolStripButton
        Me.password = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        CType(Me.grdShowHidden, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdShowHidden
        '
        Me.grdShowHidden.AllowUserToAddRows = False
        Me.grdShowHidden.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdShowHidden.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdShowHidden.Location = New System.Drawing.Point(0, 46)
        Me.grdShowHidden.Name = "grdShowHidden"
        Me.grdShowHidden.Size = New System.Drawing.Size(719, 272)
        Me.grdShowHidden.TabIndex = 2
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.hide, Me.unhide, Me.password, Me.ToolStripButton1, Me.ToolStripSeparator7})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(719, 43)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'hide
        '
        Me.hide.AutoSize = False
        Me.hide.BackColor = System.Drawing.SystemColors.Control
        Me.hide.BackgroundImage = CType(resources.GetObject("hide.BackgroundImage"), System.Drawing.Image)
        Me.hide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.hide.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hide.Image = CType(resources.GetObject("hide.Image"), System.Drawing.Image)
        Me.hide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.hide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.hide.Name = "hide"
        Me.hide.Size = New System.Drawing.Size(100, 40)
        Me.hide.Text = "Hide"
        Me.hide.ToolTipText = "Select folder to hide"
        '
        'unhide
        '
        Me.unhide.AutoSize = False
        Me.unhide.BackgroundImage = CType(resources.GetObject("unhide.BackgroundImage"), System.Drawing.Image)
        Me.unhide.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.unhide.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.unhide.Image = CType(resources.GetObject("unhide.Image"), System.Drawing.Image)
        Me.unhide.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.unhide.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.unhide.Name = "unhide"
        Me.unhide.Size = New System.Drawing.Size(100, 40)
        Me.unhide.Text = "Unhide"
        Me.unhide.ToolTipText = "Click to unhide selected folders"
        '
        'password
        '
        Me.password.AutoSize = False
        Me.password.BackgroundImage = CType(resources.GetObject("password.BackgroundImage"), System.Drawing.Image)
        Me.password.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.password.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.password.Image = CType(resources.GetObject("password.Image"), System.Drawing.Image)
        Me.password.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.password.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.password.Name = "password"
        Me.password.Size = New System.Drawing.Size(100, 40)
        Me.password.Text = "Password"
        Me.password.ToolTipText = "Set or delete password"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AutoSize = False
        Me.ToolStripButton1.BackgroundImage = CType(resources.GetObject("ToolStripButton1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(70, 40)
        Me.ToolStripButton1.Text = "How to"
        Me.ToolStripButton1.ToolTipText = "Instructions and info"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 43)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(379, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(241, 40)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(626, 9)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(81, 13)
        Me.LinkLabel1.TabIndex = 6
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Check Updates"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(634, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "v.1.0 04.2011"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 324)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grdShowHidden)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(735, 356)
        Me.MinimumSize = New System.Drawing.Size(735, 356)
        Me.Name = "Form1"
        Me.Text = "HiddenDIR v.1.0 - MeltaBex.net"
        CType(Me.grdShowHidden, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents grdShowHidden As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents hide As System.Windows.Forms.ToolStripButton
    Friend WithEvents unhide As System.Windows.Forms.ToolStripButton
    Friend WithEvents password As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class

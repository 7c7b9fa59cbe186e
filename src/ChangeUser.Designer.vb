<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChangeUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ActCancel = New System.Windows.Forms.Button
        Me.ActOK = New System.Windows.Forms.Button
        Me.Password = New System.Windows.Forms.TextBox
        Me.LoginID = New System.Windows.Forms.TextBox
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.LabelLoginID = New System.Windows.Forms.Label
        Me.OptionAdmin = New System.Windows.Forms.RadioButton
        Me.OptionPatron = New System.Windows.Forms.RadioButton
        Me.InfoText = New System.Windows.Forms.Label
        Me.BackgroundDivider = New System.Windows.Forms.Label
        Me.BackgroundPanel = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ActCancel
        '
        Me.ActCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActCancel.Location = New System.Drawing.Point(324, 239)
        Me.ActCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActCancel.Name = "ActCancel"
        Me.ActCancel.Size = New System.Drawing.Size(107, 30)
        Me.ActCancel.TabIndex = 21
        Me.ActCancel.Text = "Cancel"
        Me.ActCancel.UseVisualStyleBackColor = True
        '
        'ActOK
        '
        Me.ActOK.Location = New System.Drawing.Point(207, 239)
        Me.ActOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActOK.Name = "ActOK"
        Me.ActOK.Size = New System.Drawing.Size(107, 30)
        Me.ActOK.TabIndex = 20
        Me.ActOK.Text = "OK"
        Me.ActOK.UseVisualStyleBackColor = True
        '
        'Password
        '
        Me.Password.Location = New System.Drawing.Point(144, 187)
        Me.Password.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Password.MaxLength = 20
        Me.Password.Name = "Password"
        Me.Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password.Size = New System.Drawing.Size(287, 22)
        Me.Password.TabIndex = 19
        '
        'LoginID
        '
        Me.LoginID.Location = New System.Drawing.Point(144, 146)
        Me.LoginID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.LoginID.MaxLength = 20
        Me.LoginID.Name = "LoginID"
        Me.LoginID.Size = New System.Drawing.Size(287, 22)
        Me.LoginID.TabIndex = 17
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(48, 189)
        Me.LabelPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(73, 17)
        Me.LabelPassword.TabIndex = 18
        Me.LabelPassword.Text = "&Password:"
        '
        'LabelLoginID
        '
        Me.LabelLoginID.AutoSize = True
        Me.LabelLoginID.Location = New System.Drawing.Point(48, 149)
        Me.LabelLoginID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLoginID.Name = "LabelLoginID"
        Me.LabelLoginID.Size = New System.Drawing.Size(64, 17)
        Me.LabelLoginID.TabIndex = 16
        Me.LabelLoginID.Text = "&Login ID:"
        '
        'OptionAdmin
        '
        Me.OptionAdmin.AutoSize = True
        Me.OptionAdmin.Checked = True
        Me.OptionAdmin.Location = New System.Drawing.Point(16, 121)
        Me.OptionAdmin.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptionAdmin.Name = "OptionAdmin"
        Me.OptionAdmin.Size = New System.Drawing.Size(226, 21)
        Me.OptionAdmin.TabIndex = 15
        Me.OptionAdmin.TabStop = True
        Me.OptionAdmin.Text = "Connect as &Administrative User"
        Me.OptionAdmin.UseVisualStyleBackColor = True
        Me.OptionAdmin.Visible = False
        '
        'OptionPatron
        '
        Me.OptionPatron.AutoSize = True
        Me.OptionPatron.Location = New System.Drawing.Point(16, 94)
        Me.OptionPatron.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.OptionPatron.Name = "OptionPatron"
        Me.OptionPatron.Size = New System.Drawing.Size(173, 21)
        Me.OptionPatron.TabIndex = 14
        Me.OptionPatron.Text = "Return to &Patron Mode"
        Me.OptionPatron.UseVisualStyleBackColor = True
        Me.OptionPatron.Visible = False
        '
        'InfoText
        '
        Me.InfoText.AutoSize = True
        Me.InfoText.BackColor = System.Drawing.SystemColors.Window
        Me.InfoText.ForeColor = System.Drawing.SystemColors.WindowText
        Me.InfoText.Location = New System.Drawing.Point(109, 25)
        Me.InfoText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.InfoText.Name = "InfoText"
        Me.InfoText.Size = New System.Drawing.Size(149, 17)
        Me.InfoText.TabIndex = 12
        Me.InfoText.Text = "Connect to ElneTec"
        '
        'BackgroundDivider
        '
        Me.BackgroundDivider.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.BackgroundDivider.Location = New System.Drawing.Point(5, 86)
        Me.BackgroundDivider.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BackgroundDivider.Name = "BackgroundDivider"
        Me.BackgroundDivider.Size = New System.Drawing.Size(448, 1)
        Me.BackgroundDivider.TabIndex = 13
        '
        'BackgroundPanel
        '
        Me.BackgroundPanel.BackColor = System.Drawing.SystemColors.Window
        Me.BackgroundPanel.Location = New System.Drawing.Point(-1, 5)
        Me.BackgroundPanel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.BackgroundPanel.Name = "BackgroundPanel"
        Me.BackgroundPanel.Size = New System.Drawing.Size(477, 85)
        Me.BackgroundPanel.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.login
        Me.PictureBox1.Location = New System.Drawing.Point(9, 5)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(96, 78)
        Me.PictureBox1.TabIndex = 22
        Me.PictureBox1.TabStop = False
        '
        'ChangeUser
        '
        Me.AcceptButton = Me.ActOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 309)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ActCancel)
        Me.Controls.Add(Me.ActOK)
        Me.Controls.Add(Me.Password)
        Me.Controls.Add(Me.LoginID)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.LabelLoginID)
        Me.Controls.Add(Me.OptionAdmin)
        Me.Controls.Add(Me.OptionPatron)
        Me.Controls.Add(Me.InfoText)
        Me.Controls.Add(Me.BackgroundDivider)
        Me.Controls.Add(Me.BackgroundPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "ChangeUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Application Login"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActCancel As System.Windows.Forms.Button
    Friend WithEvents ActOK As System.Windows.Forms.Button
    Friend WithEvents Password As System.Windows.Forms.TextBox
    Friend WithEvents LoginID As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelLoginID As System.Windows.Forms.Label
    Friend WithEvents OptionAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents OptionPatron As System.Windows.Forms.RadioButton
    Friend WithEvents InfoText As System.Windows.Forms.Label
    Friend WithEvents BackgroundDivider As System.Windows.Forms.Label
    Friend WithEvents BackgroundPanel As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class

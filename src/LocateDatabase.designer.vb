<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LocateDatabase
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
        Me.ActCancel = New System.Windows.Forms.Button()
        Me.ActOK = New System.Windows.Forms.Button()
        Me.RecordAuthentication = New System.Windows.Forms.ComboBox()
        Me.RecordPassword = New System.Windows.Forms.TextBox()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.RecordUser = New System.Windows.Forms.TextBox()
        Me.LabelUser = New System.Windows.Forms.Label()
        Me.LabelAuthentication = New System.Windows.Forms.Label()
        Me.RecordDatabase = New System.Windows.Forms.TextBox()
        Me.LabelDatabase = New System.Windows.Forms.Label()
        Me.RecordServer = New System.Windows.Forms.TextBox()
        Me.LabelServer = New System.Windows.Forms.Label()
        Me.LabelInfo = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ActCancel
        '
        Me.ActCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActCancel.Location = New System.Drawing.Point(364, 220)
        Me.ActCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActCancel.Name = "ActCancel"
        Me.ActCancel.Size = New System.Drawing.Size(107, 30)
        Me.ActCancel.TabIndex = 25
        Me.ActCancel.Text = "Cancel"
        Me.ActCancel.UseVisualStyleBackColor = True
        '
        'ActOK
        '
        Me.ActOK.Location = New System.Drawing.Point(247, 220)
        Me.ActOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ActOK.Name = "ActOK"
        Me.ActOK.Size = New System.Drawing.Size(107, 30)
        Me.ActOK.TabIndex = 24
        Me.ActOK.Text = "OK"
        Me.ActOK.UseVisualStyleBackColor = True
        '
        'RecordAuthentication
        '
        Me.RecordAuthentication.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RecordAuthentication.FormattingEnabled = True
        Me.RecordAuthentication.Location = New System.Drawing.Point(140, 122)
        Me.RecordAuthentication.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordAuthentication.Name = "RecordAuthentication"
        Me.RecordAuthentication.Size = New System.Drawing.Size(329, 24)
        Me.RecordAuthentication.TabIndex = 19
        '
        'RecordPassword
        '
        Me.RecordPassword.Enabled = False
        Me.RecordPassword.Location = New System.Drawing.Point(140, 181)
        Me.RecordPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordPassword.MaxLength = 255
        Me.RecordPassword.Name = "RecordPassword"
        Me.RecordPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RecordPassword.Size = New System.Drawing.Size(329, 22)
        Me.RecordPassword.TabIndex = 23
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Enabled = False
        Me.LabelPassword.Location = New System.Drawing.Point(33, 183)
        Me.LabelPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(73, 17)
        Me.LabelPassword.TabIndex = 22
        Me.LabelPassword.Text = "&Password:"
        '
        'RecordUser
        '
        Me.RecordUser.Enabled = False
        Me.RecordUser.Location = New System.Drawing.Point(140, 151)
        Me.RecordUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordUser.MaxLength = 255
        Me.RecordUser.Name = "RecordUser"
        Me.RecordUser.Size = New System.Drawing.Size(329, 22)
        Me.RecordUser.TabIndex = 21
        '
        'LabelUser
        '
        Me.LabelUser.AutoSize = True
        Me.LabelUser.Enabled = False
        Me.LabelUser.Location = New System.Drawing.Point(33, 154)
        Me.LabelUser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelUser.Name = "LabelUser"
        Me.LabelUser.Size = New System.Drawing.Size(59, 17)
        Me.LabelUser.TabIndex = 20
        Me.LabelUser.Text = "&User ID:"
        '
        'LabelAuthentication
        '
        Me.LabelAuthentication.AutoSize = True
        Me.LabelAuthentication.Location = New System.Drawing.Point(12, 124)
        Me.LabelAuthentication.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelAuthentication.Name = "LabelAuthentication"
        Me.LabelAuthentication.Size = New System.Drawing.Size(102, 17)
        Me.LabelAuthentication.TabIndex = 18
        Me.LabelAuthentication.Text = "&Authentication:"
        '
        'RecordDatabase
        '
        Me.RecordDatabase.Location = New System.Drawing.Point(140, 92)
        Me.RecordDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordDatabase.MaxLength = 255
        Me.RecordDatabase.Name = "RecordDatabase"
        Me.RecordDatabase.Size = New System.Drawing.Size(329, 22)
        Me.RecordDatabase.TabIndex = 17
        '
        'LabelDatabase
        '
        Me.LabelDatabase.AutoSize = True
        Me.LabelDatabase.Location = New System.Drawing.Point(12, 95)
        Me.LabelDatabase.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelDatabase.Name = "LabelDatabase"
        Me.LabelDatabase.Size = New System.Drawing.Size(114, 17)
        Me.LabelDatabase.TabIndex = 16
        Me.LabelDatabase.Text = "&Database Name:"
        '
        'RecordServer
        '
        Me.RecordServer.Location = New System.Drawing.Point(140, 63)
        Me.RecordServer.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordServer.MaxLength = 255
        Me.RecordServer.Name = "RecordServer"
        Me.RecordServer.Size = New System.Drawing.Size(329, 22)
        Me.RecordServer.TabIndex = 15
        '
        'LabelServer
        '
        Me.LabelServer.AutoSize = True
        Me.LabelServer.Location = New System.Drawing.Point(12, 65)
        Me.LabelServer.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.Size = New System.Drawing.Size(87, 17)
        Me.LabelServer.TabIndex = 14
        Me.LabelServer.Text = "&Server\Host:"
        '
        'LabelInfo
        '
        Me.LabelInfo.Location = New System.Drawing.Point(12, 14)
        Me.LabelInfo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(448, 39)
        Me.LabelInfo.TabIndex = 13
        Me.LabelInfo.Text = "Identify the server (machine) on which the elneTec database resides. elneTec su" &
    "pports SQL Server databases."
        '
        'LocateDatabase
        '
        Me.AcceptButton = Me.ActOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(491, 265)
        Me.Controls.Add(Me.ActCancel)
        Me.Controls.Add(Me.ActOK)
        Me.Controls.Add(Me.RecordAuthentication)
        Me.Controls.Add(Me.RecordPassword)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.RecordUser)
        Me.Controls.Add(Me.LabelUser)
        Me.Controls.Add(Me.LabelAuthentication)
        Me.Controls.Add(Me.RecordDatabase)
        Me.Controls.Add(Me.LabelDatabase)
        Me.Controls.Add(Me.RecordServer)
        Me.Controls.Add(Me.LabelServer)
        Me.Controls.Add(Me.LabelInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LocateDatabase"
        Me.Padding = New System.Windows.Forms.Padding(12, 11, 12, 11)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "LocateDatabase"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActCancel As System.Windows.Forms.Button
    Friend WithEvents ActOK As System.Windows.Forms.Button
    Friend WithEvents RecordAuthentication As System.Windows.Forms.ComboBox
    Friend WithEvents RecordPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelPassword As Label
    Friend WithEvents RecordUser As System.Windows.Forms.TextBox
    Friend WithEvents LabelUser As Label
    Friend WithEvents LabelAuthentication As Label
    Friend WithEvents RecordDatabase As System.Windows.Forms.TextBox
    Friend WithEvents LabelDatabase As Label
    Friend WithEvents RecordServer As System.Windows.Forms.TextBox
    Friend WithEvents LabelServer As Label
    Friend WithEvents LabelInfo As Label
End Class

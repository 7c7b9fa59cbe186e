<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserName
    Inherits elneTec.BaseCodeForm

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
        Me.RecordActive = New System.Windows.Forms.CheckBox
        Me.RecordGroup = New System.Windows.Forms.ComboBox
        Me.RecordConfirm = New System.Windows.Forms.TextBox
        Me.RecordPassword = New System.Windows.Forms.TextBox
        Me.LabelGroup = New System.Windows.Forms.Label
        Me.LabelConfirm = New System.Windows.Forms.Label
        Me.LabelPassword = New System.Windows.Forms.Label
        Me.LabelLoginID = New System.Windows.Forms.Label
        Me.LabelUserName = New System.Windows.Forms.Label
        Me.RecordLoginID = New System.Windows.Forms.TextBox
        Me.RecordFullName = New System.Windows.Forms.ComboBox
        Me.txtStaffID = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ActCancel
        '
        Me.ActCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ActCancel.Location = New System.Drawing.Point(254, 175)
        Me.ActCancel.Name = "ActCancel"
        Me.ActCancel.Size = New System.Drawing.Size(80, 24)
        Me.ActCancel.TabIndex = 25
        Me.ActCancel.Text = "Cancel"
        Me.ActCancel.UseVisualStyleBackColor = True
        '
        'ActOK
        '
        Me.ActOK.Location = New System.Drawing.Point(166, 175)
        Me.ActOK.Name = "ActOK"
        Me.ActOK.Size = New System.Drawing.Size(80, 24)
        Me.ActOK.TabIndex = 24
        Me.ActOK.Text = "OK"
        Me.ActOK.UseVisualStyleBackColor = True
        '
        'RecordActive
        '
        Me.RecordActive.AutoSize = True
        Me.RecordActive.Location = New System.Drawing.Point(109, 146)
        Me.RecordActive.Name = "RecordActive"
        Me.RecordActive.Size = New System.Drawing.Size(56, 17)
        Me.RecordActive.TabIndex = 23
        Me.RecordActive.Text = "&Active"
        Me.RecordActive.UseVisualStyleBackColor = True
        '
        'RecordGroup
        '
        Me.RecordGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.RecordGroup.FormattingEnabled = True
        Me.RecordGroup.Location = New System.Drawing.Point(109, 119)
        Me.RecordGroup.Name = "RecordGroup"
        Me.RecordGroup.Size = New System.Drawing.Size(216, 21)
        Me.RecordGroup.TabIndex = 22
        '
        'RecordConfirm
        '
        Me.RecordConfirm.Location = New System.Drawing.Point(109, 95)
        Me.RecordConfirm.MaxLength = 20
        Me.RecordConfirm.Name = "RecordConfirm"
        Me.RecordConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RecordConfirm.Size = New System.Drawing.Size(225, 20)
        Me.RecordConfirm.TabIndex = 20
        '
        'RecordPassword
        '
        Me.RecordPassword.Location = New System.Drawing.Point(109, 71)
        Me.RecordPassword.MaxLength = 20
        Me.RecordPassword.Name = "RecordPassword"
        Me.RecordPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.RecordPassword.Size = New System.Drawing.Size(225, 20)
        Me.RecordPassword.TabIndex = 18
        '
        'LabelGroup
        '
        Me.LabelGroup.AutoSize = True
        Me.LabelGroup.Location = New System.Drawing.Point(22, 121)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.Size = New System.Drawing.Size(80, 13)
        Me.LabelGroup.TabIndex = 21
        Me.LabelGroup.Text = "&Security Group:"
        '
        'LabelConfirm
        '
        Me.LabelConfirm.AutoSize = True
        Me.LabelConfirm.Location = New System.Drawing.Point(22, 97)
        Me.LabelConfirm.Name = "LabelConfirm"
        Me.LabelConfirm.Size = New System.Drawing.Size(45, 13)
        Me.LabelConfirm.TabIndex = 19
        Me.LabelConfirm.Text = "&Confirm:"
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Location = New System.Drawing.Point(22, 73)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(56, 13)
        Me.LabelPassword.TabIndex = 17
        Me.LabelPassword.Text = "&Password:"
        '
        'LabelLoginID
        '
        Me.LabelLoginID.AutoSize = True
        Me.LabelLoginID.Location = New System.Drawing.Point(22, 49)
        Me.LabelLoginID.Name = "LabelLoginID"
        Me.LabelLoginID.Size = New System.Drawing.Size(50, 13)
        Me.LabelLoginID.TabIndex = 15
        Me.LabelLoginID.Text = "&Login ID:"
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Location = New System.Drawing.Point(22, 25)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(63, 13)
        Me.LabelUserName.TabIndex = 13
        Me.LabelUserName.Text = "&Staff Name:"
        '
        'RecordLoginID
        '
        Me.RecordLoginID.Location = New System.Drawing.Point(109, 47)
        Me.RecordLoginID.MaxLength = 20
        Me.RecordLoginID.Name = "RecordLoginID"
        Me.RecordLoginID.Size = New System.Drawing.Size(224, 20)
        Me.RecordLoginID.TabIndex = 29
        '
        'RecordFullName
        '
        Me.RecordFullName.FormattingEnabled = True
        Me.RecordFullName.Location = New System.Drawing.Point(166, 20)
        Me.RecordFullName.Name = "RecordFullName"
        Me.RecordFullName.Size = New System.Drawing.Size(168, 21)
        Me.RecordFullName.TabIndex = 31
        '
        'txtStaffID
        '
        Me.txtStaffID.Enabled = False
        Me.txtStaffID.Location = New System.Drawing.Point(109, 20)
        Me.txtStaffID.Name = "txtStaffID"
        Me.txtStaffID.Size = New System.Drawing.Size(51, 20)
        Me.txtStaffID.TabIndex = 32
        '
        'UserName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(355, 217)
        Me.Controls.Add(Me.txtStaffID)
        Me.Controls.Add(Me.RecordFullName)
        Me.Controls.Add(Me.RecordLoginID)
        Me.Controls.Add(Me.ActCancel)
        Me.Controls.Add(Me.ActOK)
        Me.Controls.Add(Me.RecordActive)
        Me.Controls.Add(Me.RecordGroup)
        Me.Controls.Add(Me.RecordConfirm)
        Me.Controls.Add(Me.RecordPassword)
        Me.Controls.Add(Me.LabelGroup)
        Me.Controls.Add(Me.LabelConfirm)
        Me.Controls.Add(Me.LabelPassword)
        Me.Controls.Add(Me.LabelLoginID)
        Me.Controls.Add(Me.LabelUserName)
        Me.Name = "UserName"
        Me.Text = "UserName"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActCancel As System.Windows.Forms.Button
    Friend WithEvents ActOK As System.Windows.Forms.Button
    Friend WithEvents RecordActive As System.Windows.Forms.CheckBox
    Friend WithEvents RecordGroup As System.Windows.Forms.ComboBox
    Friend WithEvents RecordConfirm As System.Windows.Forms.TextBox
    Friend WithEvents RecordPassword As System.Windows.Forms.TextBox
    Friend WithEvents LabelGroup As System.Windows.Forms.Label
    Friend WithEvents LabelConfirm As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelLoginID As System.Windows.Forms.Label
    Friend WithEvents LabelUserName As System.Windows.Forms.Label
    Friend WithEvents RecordLoginID As System.Windows.Forms.TextBox
    Friend WithEvents RecordFullName As System.Windows.Forms.ComboBox
    Friend WithEvents txtStaffID As System.Windows.Forms.TextBox
End Class

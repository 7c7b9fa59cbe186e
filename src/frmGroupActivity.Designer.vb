<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupActivity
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoInstructor = New System.Windows.Forms.RadioButton()
        Me.rdoAccount = New System.Windows.Forms.RadioButton()
        Me.rdoAdmin = New System.Windows.Forms.RadioButton()
        Me.rdoUser = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbPermissions = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbkUncheckAll = New System.Windows.Forms.LinkLabel()
        Me.lbCheckAll = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.rdoCashier = New System.Windows.Forms.RadioButton()
        Me.rdoHeadTeacher = New System.Windows.Forms.RadioButton()
        Me.rdoProprietor = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.rdoProprietor)
        Me.GroupBox1.Controls.Add(Me.rdoHeadTeacher)
        Me.GroupBox1.Controls.Add(Me.rdoCashier)
        Me.GroupBox1.Controls.Add(Me.rdoInstructor)
        Me.GroupBox1.Controls.Add(Me.rdoAccount)
        Me.GroupBox1.Controls.Add(Me.rdoAdmin)
        Me.GroupBox1.Controls.Add(Me.rdoUser)
        Me.GroupBox1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(157, 360)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Groups"
        '
        'rdoInstructor
        '
        Me.rdoInstructor.AutoSize = True
        Me.rdoInstructor.Location = New System.Drawing.Point(19, 128)
        Me.rdoInstructor.Name = "rdoInstructor"
        Me.rdoInstructor.Size = New System.Drawing.Size(71, 18)
        Me.rdoInstructor.TabIndex = 3
        Me.rdoInstructor.Tag = "3"
        Me.rdoInstructor.Text = "Instructor"
        Me.rdoInstructor.UseVisualStyleBackColor = True
        '
        'rdoAccount
        '
        Me.rdoAccount.AutoSize = True
        Me.rdoAccount.Location = New System.Drawing.Point(19, 55)
        Me.rdoAccount.Name = "rdoAccount"
        Me.rdoAccount.Size = New System.Drawing.Size(78, 18)
        Me.rdoAccount.TabIndex = 2
        Me.rdoAccount.Tag = "3"
        Me.rdoAccount.Text = "Accountant"
        Me.rdoAccount.UseVisualStyleBackColor = True
        '
        'rdoAdmin
        '
        Me.rdoAdmin.AutoSize = True
        Me.rdoAdmin.Location = New System.Drawing.Point(19, 30)
        Me.rdoAdmin.Name = "rdoAdmin"
        Me.rdoAdmin.Size = New System.Drawing.Size(87, 18)
        Me.rdoAdmin.TabIndex = 1
        Me.rdoAdmin.Tag = "1"
        Me.rdoAdmin.Text = "Administrator"
        Me.rdoAdmin.UseVisualStyleBackColor = True
        '
        'rdoUser
        '
        Me.rdoUser.AutoSize = True
        Me.rdoUser.Location = New System.Drawing.Point(19, 175)
        Me.rdoUser.Name = "rdoUser"
        Me.rdoUser.Size = New System.Drawing.Size(47, 18)
        Me.rdoUser.TabIndex = 0
        Me.rdoUser.Tag = "2"
        Me.rdoUser.Text = "User"
        Me.rdoUser.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Controls.Add(Me.lsbPermissions)
        Me.GroupBox2.Controls.Add(Me.GroupBox1)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Location = New System.Drawing.Point(-5, -8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(481, 397)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        '
        'lsbPermissions
        '
        Me.lsbPermissions.CheckOnClick = True
        Me.lsbPermissions.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lsbPermissions.FormattingEnabled = True
        Me.lsbPermissions.Location = New System.Drawing.Point(163, 9)
        Me.lsbPermissions.Name = "lsbPermissions"
        Me.lsbPermissions.ScrollAlwaysVisible = True
        Me.lsbPermissions.Size = New System.Drawing.Size(318, 361)
        Me.lsbPermissions.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.GhostWhite
        Me.GroupBox3.Controls.Add(Me.lbkUncheckAll)
        Me.GroupBox3.Controls.Add(Me.lbCheckAll)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 355)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(481, 38)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'lbkUncheckAll
        '
        Me.lbkUncheckAll.AutoSize = True
        Me.lbkUncheckAll.Location = New System.Drawing.Point(398, 22)
        Me.lbkUncheckAll.Name = "lbkUncheckAll"
        Me.lbkUncheckAll.Size = New System.Drawing.Size(65, 13)
        Me.lbkUncheckAll.TabIndex = 1
        Me.lbkUncheckAll.TabStop = True
        Me.lbkUncheckAll.Text = "Uncheck All"
        '
        'lbCheckAll
        '
        Me.lbCheckAll.AutoSize = True
        Me.lbCheckAll.Location = New System.Drawing.Point(326, 22)
        Me.lbCheckAll.Name = "lbCheckAll"
        Me.lbCheckAll.Size = New System.Drawing.Size(52, 13)
        Me.lbCheckAll.TabIndex = 0
        Me.lbCheckAll.TabStop = True
        Me.lbCheckAll.Text = "Check All"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnCancel.FlatAppearance.BorderSize = 5
        Me.btnCancel.Image = My.Resources.cancel_icon
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(396, 393)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(79, 55)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Enabled = False
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.BlueCheckICON
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(317, 393)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(79, 55)
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "Modify"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'rdoCashier
        '
        Me.rdoCashier.AutoSize = True
        Me.rdoCashier.Location = New System.Drawing.Point(19, 80)
        Me.rdoCashier.Name = "rdoCashier"
        Me.rdoCashier.Size = New System.Drawing.Size(60, 18)
        Me.rdoCashier.TabIndex = 4
        Me.rdoCashier.Tag = "3"
        Me.rdoCashier.Text = "Cashier"
        Me.rdoCashier.UseVisualStyleBackColor = True
        '
        'rdoHeadTeacher
        '
        Me.rdoHeadTeacher.AutoSize = True
        Me.rdoHeadTeacher.Location = New System.Drawing.Point(19, 104)
        Me.rdoHeadTeacher.Name = "rdoHeadTeacher"
        Me.rdoHeadTeacher.Size = New System.Drawing.Size(92, 18)
        Me.rdoHeadTeacher.TabIndex = 5
        Me.rdoHeadTeacher.Tag = "3"
        Me.rdoHeadTeacher.Text = "Head Teacher"
        Me.rdoHeadTeacher.UseVisualStyleBackColor = True
        '
        'rdoProprietor
        '
        Me.rdoProprietor.AutoSize = True
        Me.rdoProprietor.Location = New System.Drawing.Point(19, 151)
        Me.rdoProprietor.Name = "rdoProprietor"
        Me.rdoProprietor.Size = New System.Drawing.Size(72, 18)
        Me.rdoProprietor.TabIndex = 6
        Me.rdoProprietor.Tag = "3"
        Me.rdoProprietor.Text = "Proprietor"
        Me.rdoProprietor.UseVisualStyleBackColor = True
        '
        'frmGroupActivity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.ClientSize = New System.Drawing.Size(476, 450)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmGroupActivity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Group Activity"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoAccount As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAdmin As System.Windows.Forms.RadioButton
    Friend WithEvents rdoUser As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lsbPermissions As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbkUncheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents lbCheckAll As System.Windows.Forms.LinkLabel
    Friend WithEvents rdoInstructor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoProprietor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoHeadTeacher As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCashier As System.Windows.Forms.RadioButton
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserName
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
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnAddUser = New System.Windows.Forms.Button()
        Me.RecordActive = New System.Windows.Forms.CheckBox()
        Me.SecurityGroup = New System.Windows.Forms.ComboBox()
        Me.LabelGroup = New System.Windows.Forms.Label()
        Me.LabelConfirm = New System.Windows.Forms.Label()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.LabelLoginID = New System.Windows.Forms.Label()
        Me.LabelUserName = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rtbSearchFirstName = New System.Windows.Forms.RichTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbStaff = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.UseCustomCursorsCheck = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rtbStaffID = New System.Windows.Forms.TextBox()
        Me.rtbStaffName = New System.Windows.Forms.TextBox()
        Me.rtbLoginID = New System.Windows.Forms.TextBox()
        Me.rtbConfirm = New System.Windows.Forms.TextBox()
        Me.rtbPassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnModifyUser = New System.Windows.Forms.Button()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.White
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Image = My.Resources.Resources.cancel_icon
        Me.btnCancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.Location = New System.Drawing.Point(757, 540)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(107, 65)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Close"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'btnAddUser
        '
        Me.btnAddUser.BackColor = System.Drawing.Color.White
        Me.btnAddUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddUser.Image = My.Resources.Resources.addusers
        Me.btnAddUser.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAddUser.Location = New System.Drawing.Point(649, 539)
        Me.btnAddUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnAddUser.Name = "btnAddUser"
        Me.btnAddUser.Size = New System.Drawing.Size(107, 65)
        Me.btnAddUser.TabIndex = 0
        Me.btnAddUser.Text = "Add User"
        Me.btnAddUser.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAddUser.UseVisualStyleBackColor = False
        '
        'RecordActive
        '
        Me.RecordActive.AutoSize = True
        Me.RecordActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RecordActive.Location = New System.Drawing.Point(169, 276)
        Me.RecordActive.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.RecordActive.Name = "RecordActive"
        Me.RecordActive.Size = New System.Drawing.Size(69, 22)
        Me.RecordActive.TabIndex = 6
        Me.RecordActive.Text = "&Active"
        Me.RecordActive.UseVisualStyleBackColor = True
        '
        'SecurityGroup
        '
        Me.SecurityGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.SecurityGroup.FormattingEnabled = True
        Me.SecurityGroup.Location = New System.Drawing.Point(169, 230)
        Me.SecurityGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.SecurityGroup.Name = "SecurityGroup"
        Me.SecurityGroup.Size = New System.Drawing.Size(249, 24)
        Me.SecurityGroup.TabIndex = 5
        '
        'LabelGroup
        '
        Me.LabelGroup.AutoSize = True
        Me.LabelGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelGroup.Location = New System.Drawing.Point(17, 238)
        Me.LabelGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelGroup.Name = "LabelGroup"
        Me.LabelGroup.Size = New System.Drawing.Size(107, 18)
        Me.LabelGroup.TabIndex = 39
        Me.LabelGroup.Text = "Security Group"
        '
        'LabelConfirm
        '
        Me.LabelConfirm.AutoSize = True
        Me.LabelConfirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConfirm.Location = New System.Drawing.Point(17, 197)
        Me.LabelConfirm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelConfirm.Name = "LabelConfirm"
        Me.LabelConfirm.Size = New System.Drawing.Size(61, 18)
        Me.LabelConfirm.TabIndex = 37
        Me.LabelConfirm.Text = "Confirm"
        '
        'LabelPassword
        '
        Me.LabelPassword.AutoSize = True
        Me.LabelPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPassword.Location = New System.Drawing.Point(17, 155)
        Me.LabelPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(75, 18)
        Me.LabelPassword.TabIndex = 35
        Me.LabelPassword.Text = "Password"
        '
        'LabelLoginID
        '
        Me.LabelLoginID.AutoSize = True
        Me.LabelLoginID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLoginID.Location = New System.Drawing.Point(17, 116)
        Me.LabelLoginID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelLoginID.Name = "LabelLoginID"
        Me.LabelLoginID.Size = New System.Drawing.Size(62, 18)
        Me.LabelLoginID.TabIndex = 34
        Me.LabelLoginID.Text = "Login ID"
        '
        'LabelUserName
        '
        Me.LabelUserName.AutoSize = True
        Me.LabelUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelUserName.Location = New System.Drawing.Point(17, 82)
        Me.LabelUserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelUserName.Name = "LabelUserName"
        Me.LabelUserName.Size = New System.Drawing.Size(82, 18)
        Me.LabelUserName.TabIndex = 33
        Me.LabelUserName.Text = "Staff Name"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.btnSearchID)
        Me.GroupBox8.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(1, -1)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox8.Size = New System.Drawing.Size(393, 79)
        Me.GroupBox8.TabIndex = 166
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Staff By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(325, 36)
        Me.btnSearchID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(59, 36)
        Me.btnSearchID.TabIndex = 1
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(88, 43)
        Me.rtbIndexNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(224, 25)
        Me.rtbIndexNo.TabIndex = 0
        Me.rtbIndexNo.Text = ""
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 41)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 18)
        Me.Label16.TabIndex = 125
        Me.Label16.Text = "Staff ID"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btnSearchName)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.rtbSearchFirstName)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(1, 79)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(393, 91)
        Me.GroupBox5.TabIndex = 167
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Search Staff By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(323, 41)
        Me.btnSearchName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(59, 36)
        Me.btnSearchName.TabIndex = 1
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 48)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 18)
        Me.Label10.TabIndex = 129
        Me.Label10.Text = "Name"
        '
        'rtbSearchFirstName
        '
        Me.rtbSearchFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSearchFirstName.Location = New System.Drawing.Point(88, 44)
        Me.rtbSearchFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbSearchFirstName.Multiline = False
        Me.rtbSearchFirstName.Name = "rtbSearchFirstName"
        Me.rtbSearchFirstName.Size = New System.Drawing.Size(224, 25)
        Me.rtbSearchFirstName.TabIndex = 0
        Me.rtbSearchFirstName.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lsbStaff)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Controls.Add(Me.UseCustomCursorsCheck)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(1, 171)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(393, 442)
        Me.GroupBox2.TabIndex = 168
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Staff"
        '
        'lsbStaff
        '
        Me.lsbStaff.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbStaff.AllowColumnReorder = True
        Me.lsbStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lsbStaff.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbStaff.FullRowSelect = True
        Me.lsbStaff.HideSelection = False
        Me.lsbStaff.Location = New System.Drawing.Point(9, 68)
        Me.lsbStaff.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lsbStaff.MultiSelect = False
        Me.lsbStaff.Name = "lsbStaff"
        Me.lsbStaff.Size = New System.Drawing.Size(371, 366)
        Me.lsbStaff.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbStaff.TabIndex = 4
        Me.lsbStaff.UseCompatibleStateImageBehavior = False
        Me.lsbStaff.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Staff Name"
        Me.ColumnHeader2.Width = 134
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Has Access"
        Me.ColumnHeader3.Width = 86
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(197, 32)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(96, 28)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(104, 32)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(96, 28)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(288, 32)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(96, 28)
        Me.btnLast.TabIndex = 3
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(9, 32)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(96, 28)
        Me.btnFirst.TabIndex = 0
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'UseCustomCursorsCheck
        '
        Me.UseCustomCursorsCheck.AutoSize = True
        Me.UseCustomCursorsCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseCustomCursorsCheck.Location = New System.Drawing.Point(235, 683)
        Me.UseCustomCursorsCheck.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.UseCustomCursorsCheck.Name = "UseCustomCursorsCheck"
        Me.UseCustomCursorsCheck.Size = New System.Drawing.Size(100, 21)
        Me.UseCustomCursorsCheck.TabIndex = 118
        Me.UseCustomCursorsCheck.Text = "CheckBox1"
        Me.UseCustomCursorsCheck.UseVisualStyleBackColor = True
        Me.UseCustomCursorsCheck.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rtbStaffID)
        Me.GroupBox1.Controls.Add(Me.rtbStaffName)
        Me.GroupBox1.Controls.Add(Me.rtbLoginID)
        Me.GroupBox1.Controls.Add(Me.rtbConfirm)
        Me.GroupBox1.Controls.Add(Me.rtbPassword)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RecordActive)
        Me.GroupBox1.Controls.Add(Me.SecurityGroup)
        Me.GroupBox1.Controls.Add(Me.LabelGroup)
        Me.GroupBox1.Controls.Add(Me.LabelConfirm)
        Me.GroupBox1.Controls.Add(Me.LabelPassword)
        Me.GroupBox1.Controls.Add(Me.LabelLoginID)
        Me.GroupBox1.Controls.Add(Me.LabelUserName)
        Me.GroupBox1.Location = New System.Drawing.Point(396, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(469, 319)
        Me.GroupBox1.TabIndex = 169
        Me.GroupBox1.TabStop = False
        '
        'rtbStaffID
        '
        Me.rtbStaffID.Enabled = False
        Me.rtbStaffID.Location = New System.Drawing.Point(169, 43)
        Me.rtbStaffID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbStaffID.Name = "rtbStaffID"
        Me.rtbStaffID.Size = New System.Drawing.Size(249, 22)
        Me.rtbStaffID.TabIndex = 136
        '
        'rtbStaffName
        '
        Me.rtbStaffName.Enabled = False
        Me.rtbStaffName.Location = New System.Drawing.Point(169, 78)
        Me.rtbStaffName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbStaffName.Name = "rtbStaffName"
        Me.rtbStaffName.Size = New System.Drawing.Size(249, 22)
        Me.rtbStaffName.TabIndex = 135
        '
        'rtbLoginID
        '
        Me.rtbLoginID.Location = New System.Drawing.Point(169, 112)
        Me.rtbLoginID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbLoginID.Name = "rtbLoginID"
        Me.rtbLoginID.Size = New System.Drawing.Size(249, 22)
        Me.rtbLoginID.TabIndex = 2
        '
        'rtbConfirm
        '
        Me.rtbConfirm.Location = New System.Drawing.Point(169, 193)
        Me.rtbConfirm.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbConfirm.Name = "rtbConfirm"
        Me.rtbConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.rtbConfirm.Size = New System.Drawing.Size(249, 22)
        Me.rtbConfirm.TabIndex = 4
        '
        'rtbPassword
        '
        Me.rtbPassword.Location = New System.Drawing.Point(169, 151)
        Me.rtbPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbPassword.Name = "rtbPassword"
        Me.rtbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.rtbPassword.Size = New System.Drawing.Size(249, 22)
        Me.rtbPassword.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 47)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Staff ID"
        '
        'btnModifyUser
        '
        Me.btnModifyUser.BackColor = System.Drawing.Color.White
        Me.btnModifyUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnModifyUser.Image = My.Resources.Resources.edit_user_icon
        Me.btnModifyUser.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModifyUser.Location = New System.Drawing.Point(649, 540)
        Me.btnModifyUser.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnModifyUser.Name = "btnModifyUser"
        Me.btnModifyUser.Size = New System.Drawing.Size(107, 65)
        Me.btnModifyUser.TabIndex = 170
        Me.btnModifyUser.Text = "Modify User"
        Me.btnModifyUser.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnModifyUser.UseVisualStyleBackColor = False
        '
        'frmUserName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(867, 615)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAddUser)
        Me.Controls.Add(Me.btnModifyUser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "frmUserName"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Create User"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnAddUser As System.Windows.Forms.Button
    Friend WithEvents RecordActive As System.Windows.Forms.CheckBox
    Friend WithEvents SecurityGroup As System.Windows.Forms.ComboBox
    Friend WithEvents LabelGroup As System.Windows.Forms.Label
    Friend WithEvents LabelConfirm As System.Windows.Forms.Label
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents LabelLoginID As System.Windows.Forms.Label
    Friend WithEvents LabelUserName As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rtbSearchFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lsbStaff As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnModifyUser As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents rtbLoginID As System.Windows.Forms.TextBox
    Friend WithEvents rtbConfirm As System.Windows.Forms.TextBox
    Friend WithEvents rtbPassword As System.Windows.Forms.TextBox
    Friend WithEvents rtbStaffID As System.Windows.Forms.TextBox
    Friend WithEvents rtbStaffName As System.Windows.Forms.TextBox
End Class

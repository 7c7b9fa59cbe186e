Partial Class AddStaff
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddStaff))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtPostalAddress = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.rtbQualification = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.cboMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSalary = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnChangePhoto = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.txtStaff_ID = New System.Windows.Forms.TextBox()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker()
        Me.cboSex = New System.Windows.Forms.ComboBox()
        Me.dtpDOE = New System.Windows.Forms.DateTimePicker()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.dgvSubjectTaught = New System.Windows.Forms.DataGridView()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubject = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubjectID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClassID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tisDisplay = New System.Windows.Forms.ToolStrip()
        Me.tslDelete = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tvwClassSubject = New System.Windows.Forms.TreeView()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.clbSubjects = New System.Windows.Forms.CheckedListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cboSpecify9 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify10 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify10 = New System.Windows.Forms.TextBox()
        Me.cboSpecify6 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify9 = New System.Windows.Forms.TextBox()
        Me.cboSpecify7 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify8 = New System.Windows.Forms.TextBox()
        Me.txtSpecify7 = New System.Windows.Forms.TextBox()
        Me.cboSpecify8 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify6 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cboSpecify4 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify5 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify5 = New System.Windows.Forms.TextBox()
        Me.cboSpecify1 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify4 = New System.Windows.Forms.TextBox()
        Me.cboSpecify2 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify3 = New System.Windows.Forms.TextBox()
        Me.txtSpecify2 = New System.Windows.Forms.TextBox()
        Me.cboSpecify3 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify1 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.DOBErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.ClassErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.HouseErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ProgramErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.NoIDErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SexErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cxtmnuDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.dgvSubjectTaught, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tisDisplay.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cxtmnuDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.TabControl1.Location = New System.Drawing.Point(0, 40)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1008, 768)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.txtPostalAddress)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtLastName)
        Me.TabPage1.Controls.Add(Me.txtEmail)
        Me.TabPage1.Controls.Add(Me.txtResidentialAddress)
        Me.TabPage1.Controls.Add(Me.txtPhone)
        Me.TabPage1.Controls.Add(Me.rtbQualification)
        Me.TabPage1.Controls.Add(Me.Label61)
        Me.TabPage1.Controls.Add(Me.picPhoto)
        Me.TabPage1.Controls.Add(Me.cboMaritalStatus)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtPosition)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.txtSalary)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtFilePath)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.btnChangePhoto)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.txtFirstname)
        Me.TabPage1.Controls.Add(Me.txtStaff_ID)
        Me.TabPage1.Controls.Add(Me.txtMiddleName)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cboDepartment)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.dtpDOB)
        Me.TabPage1.Controls.Add(Me.cboSex)
        Me.TabPage1.Controls.Add(Me.dtpDOE)
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage1.Size = New System.Drawing.Size(1000, 731)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Staff Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtPostalAddress
        '
        Me.txtPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalAddress.Location = New System.Drawing.Point(639, 591)
        Me.txtPostalAddress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(260, 26)
        Me.txtPostalAddress.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(502, 594)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(113, 22)
        Me.Label19.TabIndex = 131
        Me.Label19.Text = "Postal Address"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(502, 545)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(49, 22)
        Me.Label18.TabIndex = 130
        Me.Label18.Text = "Email"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(502, 495)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 22)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "House Address"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(26, 442)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 22)
        Me.Label15.TabIndex = 128
        Me.Label15.Text = "Phone"
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(639, 240)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(260, 26)
        Me.txtLastName.TabIndex = 3
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Control
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(639, 545)
        Me.txtEmail.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(260, 26)
        Me.txtEmail.TabIndex = 14
        '
        'txtResidentialAddress
        '
        Me.txtResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResidentialAddress.Location = New System.Drawing.Point(639, 492)
        Me.txtResidentialAddress.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtResidentialAddress.Name = "txtResidentialAddress"
        Me.txtResidentialAddress.Size = New System.Drawing.Size(260, 26)
        Me.txtResidentialAddress.TabIndex = 13
        '
        'txtPhone
        '
        Me.txtPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(204, 442)
        Me.txtPhone.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(262, 26)
        Me.txtPhone.TabIndex = 10
        '
        'rtbQualification
        '
        Me.rtbQualification.Location = New System.Drawing.Point(204, 486)
        Me.rtbQualification.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbQualification.Name = "rtbQualification"
        Me.rtbQualification.Size = New System.Drawing.Size(262, 142)
        Me.rtbQualification.TabIndex = 12
        Me.rtbQualification.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(22, 491)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(116, 22)
        Me.Label61.TabIndex = 32
        Me.Label61.Text = "Qualification(s)"
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(32, 12)
        Me.picPhoto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(210, 155)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPhoto.TabIndex = 121
        Me.picPhoto.TabStop = False
        '
        'cboMaritalStatus
        '
        Me.cboMaritalStatus.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboMaritalStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboMaritalStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboMaritalStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cboMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaritalStatus.FormattingEnabled = True
        Me.cboMaritalStatus.Items.AddRange(New Object() {"Single", "Married", "Divorced", "Separated"})
        Me.cboMaritalStatus.Location = New System.Drawing.Point(639, 288)
        Me.cboMaritalStatus.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMaritalStatus.Name = "cboMaritalStatus"
        Me.cboMaritalStatus.Size = New System.Drawing.Size(260, 28)
        Me.cboMaritalStatus.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(502, 189)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 22)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "First Name"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(502, 298)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(105, 22)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Marital Status"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(502, 402)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 22)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Department"
        '
        'txtPosition
        '
        Me.txtPosition.BackColor = System.Drawing.SystemColors.Control
        Me.txtPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPosition.Location = New System.Drawing.Point(204, 395)
        Me.txtPosition.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(262, 26)
        Me.txtPosition.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(26, 252)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 22)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Middle Name"
        '
        'txtSalary
        '
        Me.txtSalary.BackColor = System.Drawing.SystemColors.Control
        Me.txtSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary.Location = New System.Drawing.Point(639, 446)
        Me.txtSalary.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(260, 26)
        Me.txtSalary.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(502, 249)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 22)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Last Name"
        '
        'txtFilePath
        '
        Me.txtFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.Location = New System.Drawing.Point(429, 128)
        Me.txtFilePath.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(348, 26)
        Me.txtFilePath.TabIndex = 123
        Me.txtFilePath.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(26, 298)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 22)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Sex"
        '
        'btnChangePhoto
        '
        Me.btnChangePhoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangePhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnChangePhoto.Location = New System.Drawing.Point(266, 125)
        Me.btnChangePhoto.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnChangePhoto.Name = "btnChangePhoto"
        Me.btnChangePhoto.Size = New System.Drawing.Size(154, 35)
        Me.btnChangePhoto.TabIndex = 122
        Me.btnChangePhoto.Text = "Change Photo"
        Me.btnChangePhoto.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(502, 345)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 22)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Date Of Birth"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(26, 345)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 22)
        Me.Label8.TabIndex = 16
        Me.Label8.Text = "Date Employed"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(26, 195)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 22)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "Staff ID"
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.SystemColors.Control
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(639, 186)
        Me.txtFirstname.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(260, 26)
        Me.txtFirstname.TabIndex = 1
        '
        'txtStaff_ID
        '
        Me.txtStaff_ID.BackColor = System.Drawing.SystemColors.Control
        Me.txtStaff_ID.ForeColor = System.Drawing.Color.Black
        Me.txtStaff_ID.Location = New System.Drawing.Point(204, 191)
        Me.txtStaff_ID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtStaff_ID.Name = "txtStaff_ID"
        Me.txtStaff_ID.ReadOnly = True
        Me.txtStaff_ID.Size = New System.Drawing.Size(262, 32)
        Me.txtStaff_ID.TabIndex = 0
        '
        'txtMiddleName
        '
        Me.txtMiddleName.BackColor = System.Drawing.SystemColors.Control
        Me.txtMiddleName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleName.Location = New System.Drawing.Point(204, 245)
        Me.txtMiddleName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(262, 26)
        Me.txtMiddleName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(502, 449)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 22)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Salary"
        '
        'cboDepartment
        '
        Me.cboDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboDepartment.BackColor = System.Drawing.SystemColors.Control
        Me.cboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDepartment.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDepartment.FormattingEnabled = True
        Me.cboDepartment.Location = New System.Drawing.Point(639, 397)
        Me.cboDepartment.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(260, 28)
        Me.cboDepartment.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(26, 395)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 22)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Position"
        '
        'dtpDOB
        '
        Me.dtpDOB.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOB.CalendarTitleForeColor = System.Drawing.SystemColors.Control
        Me.dtpDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDOB.Location = New System.Drawing.Point(639, 345)
        Me.dtpDOB.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(260, 26)
        Me.dtpDOB.TabIndex = 7
        '
        'cboSex
        '
        Me.cboSex.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboSex.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSex.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSex.BackColor = System.Drawing.SystemColors.Control
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.FormattingEnabled = True
        Me.cboSex.Items.AddRange(New Object() {"Female", "Male"})
        Me.cboSex.Location = New System.Drawing.Point(204, 294)
        Me.cboSex.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(262, 28)
        Me.cboSex.TabIndex = 4
        '
        'dtpDOE
        '
        Me.dtpDOE.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOE.Location = New System.Drawing.Point(204, 345)
        Me.dtpDOE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpDOE.Name = "dtpDOE"
        Me.dtpDOE.Size = New System.Drawing.Size(262, 26)
        Me.dtpDOE.TabIndex = 6
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgvSubjectTaught)
        Me.TabPage4.Controls.Add(Me.tisDisplay)
        Me.TabPage4.Controls.Add(Me.StatusStrip1)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.tvwClassSubject)
        Me.TabPage4.Controls.Add(Me.cboClass)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.clbSubjects)
        Me.TabPage4.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.TabPage4.Location = New System.Drawing.Point(4, 33)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage4.Size = New System.Drawing.Size(1000, 731)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Class & Subject"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgvSubjectTaught
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSubjectTaught.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSubjectTaught.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSubjectTaught.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSubjectTaught.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colClass, Me.colSubject, Me.colSubjectID, Me.colClassID})
        Me.dgvSubjectTaught.Location = New System.Drawing.Point(585, 111)
        Me.dgvSubjectTaught.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgvSubjectTaught.Name = "dgvSubjectTaught"
        Me.dgvSubjectTaught.ReadOnly = True
        Me.dgvSubjectTaught.Size = New System.Drawing.Size(406, 569)
        Me.dgvSubjectTaught.TabIndex = 9
        '
        'colClass
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colClass.DefaultCellStyle = DataGridViewCellStyle2
        Me.colClass.Frozen = True
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.Width = 130
        '
        'colSubject
        '
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Nina", 8.25!)
        Me.colSubject.DefaultCellStyle = DataGridViewCellStyle3
        Me.colSubject.Frozen = True
        Me.colSubject.HeaderText = "Subject"
        Me.colSubject.Name = "colSubject"
        Me.colSubject.ReadOnly = True
        '
        'colSubjectID
        '
        Me.colSubjectID.Frozen = True
        Me.colSubjectID.HeaderText = "subjectID"
        Me.colSubjectID.Name = "colSubjectID"
        Me.colSubjectID.ReadOnly = True
        Me.colSubjectID.Visible = False
        '
        'colClassID
        '
        Me.colClassID.HeaderText = "ClassID"
        Me.colClassID.Name = "colClassID"
        Me.colClassID.ReadOnly = True
        Me.colClassID.Visible = False
        '
        'tisDisplay
        '
        Me.tisDisplay.Dock = System.Windows.Forms.DockStyle.None
        Me.tisDisplay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslDelete})
        Me.tisDisplay.Location = New System.Drawing.Point(608, 82)
        Me.tisDisplay.Name = "tisDisplay"
        Me.tisDisplay.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.tisDisplay.Size = New System.Drawing.Size(91, 28)
        Me.tisDisplay.TabIndex = 8
        Me.tisDisplay.Text = "ToolStrip2"
        Me.tisDisplay.Visible = False
        '
        'tslDelete
        '
        Me.tslDelete.Image = CType(resources.GetObject("tslDelete.Image"), System.Drawing.Image)
        Me.tslDelete.Name = "tslDelete"
        Me.tslDelete.Size = New System.Drawing.Size(78, 25)
        Me.tslDelete.Text = "Delete"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(4, 685)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(21, 0, 2, 0)
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.StatusStrip1.Size = New System.Drawing.Size(987, 34)
        Me.StatusStrip1.TabIndex = 6
        Me.StatusStrip1.Text = "StatusStrip1"
        Me.StatusStrip1.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(15, 82)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 24)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Select Subjects:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(588, 77)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(255, 24)
        Me.Label21.TabIndex = 4
        Me.Label21.Text = "Class(es) and Subject(s) taught"
        '
        'tvwClassSubject
        '
        Me.tvwClassSubject.Font = New System.Drawing.Font("Nina", 8.25!)
        Me.tvwClassSubject.HotTracking = True
        Me.tvwClassSubject.Location = New System.Drawing.Point(94, 694)
        Me.tvwClassSubject.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tvwClassSubject.Name = "tvwClassSubject"
        Me.tvwClassSubject.Size = New System.Drawing.Size(448, 49)
        Me.tvwClassSubject.TabIndex = 2
        Me.tvwClassSubject.Visible = False
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(76, 22)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(238, 30)
        Me.cboClass.TabIndex = 0
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.Label20.Location = New System.Drawing.Point(15, 29)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 24)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Class:"
        '
        'clbSubjects
        '
        Me.clbSubjects.CheckOnClick = True
        Me.clbSubjects.Enabled = False
        Me.clbSubjects.Font = New System.Drawing.Font("Nina", 8.25!)
        Me.clbSubjects.FormattingEnabled = True
        Me.clbSubjects.Location = New System.Drawing.Point(10, 112)
        Me.clbSubjects.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.clbSubjects.MultiColumn = True
        Me.clbSubjects.Name = "clbSubjects"
        Me.clbSubjects.Size = New System.Drawing.Size(564, 554)
        Me.clbSubjects.Sorted = True
        Me.clbSubjects.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cboSpecify9)
        Me.TabPage2.Controls.Add(Me.cboSpecify10)
        Me.TabPage2.Controls.Add(Me.txtSpecify10)
        Me.TabPage2.Controls.Add(Me.cboSpecify6)
        Me.TabPage2.Controls.Add(Me.txtSpecify9)
        Me.TabPage2.Controls.Add(Me.cboSpecify7)
        Me.TabPage2.Controls.Add(Me.txtSpecify8)
        Me.TabPage2.Controls.Add(Me.txtSpecify7)
        Me.TabPage2.Controls.Add(Me.cboSpecify8)
        Me.TabPage2.Controls.Add(Me.txtSpecify6)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.cboSpecify4)
        Me.TabPage2.Controls.Add(Me.cboSpecify5)
        Me.TabPage2.Controls.Add(Me.txtSpecify5)
        Me.TabPage2.Controls.Add(Me.cboSpecify1)
        Me.TabPage2.Controls.Add(Me.txtSpecify4)
        Me.TabPage2.Controls.Add(Me.cboSpecify2)
        Me.TabPage2.Controls.Add(Me.txtSpecify3)
        Me.TabPage2.Controls.Add(Me.txtSpecify2)
        Me.TabPage2.Controls.Add(Me.cboSpecify3)
        Me.TabPage2.Controls.Add(Me.txtSpecify1)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Location = New System.Drawing.Point(4, 33)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.TabPage2.Size = New System.Drawing.Size(1000, 731)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Other Info"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cboSpecify9
        '
        Me.cboSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify9.FormattingEnabled = True
        Me.cboSpecify9.Location = New System.Drawing.Point(153, 469)
        Me.cboSpecify9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify9.Name = "cboSpecify9"
        Me.cboSpecify9.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify9.TabIndex = 117
        '
        'cboSpecify10
        '
        Me.cboSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify10.FormattingEnabled = True
        Me.cboSpecify10.Location = New System.Drawing.Point(153, 520)
        Me.cboSpecify10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify10.Name = "cboSpecify10"
        Me.cboSpecify10.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify10.TabIndex = 119
        '
        'txtSpecify10
        '
        Me.txtSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify10.Location = New System.Drawing.Point(560, 522)
        Me.txtSpecify10.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify10.Name = "txtSpecify10"
        Me.txtSpecify10.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify10.TabIndex = 120
        '
        'cboSpecify6
        '
        Me.cboSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify6.FormattingEnabled = True
        Me.cboSpecify6.Location = New System.Drawing.Point(153, 314)
        Me.cboSpecify6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify6.Name = "cboSpecify6"
        Me.cboSpecify6.Size = New System.Drawing.Size(396, 33)
        Me.cboSpecify6.TabIndex = 111
        '
        'txtSpecify9
        '
        Me.txtSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify9.Location = New System.Drawing.Point(560, 472)
        Me.txtSpecify9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify9.Name = "txtSpecify9"
        Me.txtSpecify9.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify9.TabIndex = 118
        '
        'cboSpecify7
        '
        Me.cboSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify7.FormattingEnabled = True
        Me.cboSpecify7.Location = New System.Drawing.Point(154, 368)
        Me.cboSpecify7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify7.Name = "cboSpecify7"
        Me.cboSpecify7.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify7.TabIndex = 113
        '
        'txtSpecify8
        '
        Me.txtSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify8.Location = New System.Drawing.Point(560, 418)
        Me.txtSpecify8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify8.Name = "txtSpecify8"
        Me.txtSpecify8.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify8.TabIndex = 116
        '
        'txtSpecify7
        '
        Me.txtSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify7.Location = New System.Drawing.Point(561, 371)
        Me.txtSpecify7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify7.Name = "txtSpecify7"
        Me.txtSpecify7.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify7.TabIndex = 114
        '
        'cboSpecify8
        '
        Me.cboSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify8.FormattingEnabled = True
        Me.cboSpecify8.Location = New System.Drawing.Point(153, 417)
        Me.cboSpecify8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify8.Name = "cboSpecify8"
        Me.cboSpecify8.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify8.TabIndex = 115
        '
        'txtSpecify6
        '
        Me.txtSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify6.Location = New System.Drawing.Point(561, 317)
        Me.txtSpecify6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify6.Name = "txtSpecify6"
        Me.txtSpecify6.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify6.TabIndex = 112
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(26, 429)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(97, 22)
        Me.Label56.TabIndex = 130
        Me.Label56.Text = "Other Info 8"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(27, 378)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(97, 22)
        Me.Label57.TabIndex = 129
        Me.Label57.Text = "Other Info 7"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(26, 478)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(97, 22)
        Me.Label58.TabIndex = 128
        Me.Label58.Text = "Other Info 9"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label59.Location = New System.Drawing.Point(27, 528)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 22)
        Me.Label59.TabIndex = 127
        Me.Label59.Text = "Other Info 10"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(26, 328)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(97, 22)
        Me.Label60.TabIndex = 126
        Me.Label60.Text = "Other Info 6"
        '
        'cboSpecify4
        '
        Me.cboSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify4.FormattingEnabled = True
        Me.cboSpecify4.Location = New System.Drawing.Point(153, 212)
        Me.cboSpecify4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify4.Name = "cboSpecify4"
        Me.cboSpecify4.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify4.TabIndex = 107
        '
        'cboSpecify5
        '
        Me.cboSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify5.FormattingEnabled = True
        Me.cboSpecify5.Location = New System.Drawing.Point(153, 263)
        Me.cboSpecify5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify5.Name = "cboSpecify5"
        Me.cboSpecify5.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify5.TabIndex = 109
        '
        'txtSpecify5
        '
        Me.txtSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify5.Location = New System.Drawing.Point(560, 265)
        Me.txtSpecify5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify5.Name = "txtSpecify5"
        Me.txtSpecify5.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify5.TabIndex = 110
        '
        'cboSpecify1
        '
        Me.cboSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify1.FormattingEnabled = True
        Me.cboSpecify1.Location = New System.Drawing.Point(153, 62)
        Me.cboSpecify1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify1.Name = "cboSpecify1"
        Me.cboSpecify1.Size = New System.Drawing.Size(396, 33)
        Me.cboSpecify1.TabIndex = 101
        '
        'txtSpecify4
        '
        Me.txtSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify4.Location = New System.Drawing.Point(560, 215)
        Me.txtSpecify4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify4.Name = "txtSpecify4"
        Me.txtSpecify4.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify4.TabIndex = 108
        '
        'cboSpecify2
        '
        Me.cboSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify2.FormattingEnabled = True
        Me.cboSpecify2.Location = New System.Drawing.Point(154, 111)
        Me.cboSpecify2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify2.Name = "cboSpecify2"
        Me.cboSpecify2.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify2.TabIndex = 103
        '
        'txtSpecify3
        '
        Me.txtSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify3.Location = New System.Drawing.Point(560, 162)
        Me.txtSpecify3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify3.Name = "txtSpecify3"
        Me.txtSpecify3.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify3.TabIndex = 106
        '
        'txtSpecify2
        '
        Me.txtSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify2.Location = New System.Drawing.Point(561, 115)
        Me.txtSpecify2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify2.Name = "txtSpecify2"
        Me.txtSpecify2.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify2.TabIndex = 104
        '
        'cboSpecify3
        '
        Me.cboSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify3.FormattingEnabled = True
        Me.cboSpecify3.Location = New System.Drawing.Point(153, 160)
        Me.cboSpecify3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboSpecify3.Name = "cboSpecify3"
        Me.cboSpecify3.Size = New System.Drawing.Size(394, 33)
        Me.cboSpecify3.TabIndex = 105
        '
        'txtSpecify1
        '
        Me.txtSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify1.Location = New System.Drawing.Point(561, 65)
        Me.txtSpecify1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSpecify1.Name = "txtSpecify1"
        Me.txtSpecify1.Size = New System.Drawing.Size(414, 30)
        Me.txtSpecify1.TabIndex = 102
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(26, 172)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(97, 22)
        Me.Label51.TabIndex = 125
        Me.Label51.Text = "Other Info 3"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(27, 122)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(97, 22)
        Me.Label52.TabIndex = 124
        Me.Label52.Text = "Other Info 2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(26, 222)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 22)
        Me.Label53.TabIndex = 123
        Me.Label53.Text = "Other Info 4"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(27, 271)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(97, 22)
        Me.Label54.TabIndex = 122
        Me.Label54.Text = "Other Info 5"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(26, 71)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(97, 22)
        Me.Label55.TabIndex = 121
        Me.Label55.Text = "Other Info 1"
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'DOBErrorProvider
        '
        Me.DOBErrorProvider.ContainerControl = Me
        '
        'ClassErrorProvider
        '
        Me.ClassErrorProvider.ContainerControl = Me
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator1, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator5, Me.tsbHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1011, 27)
        Me.ToolStrip1.TabIndex = 118
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(24, 24)
        Me.tsbSave.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = CType(resources.GetObject("tsbCut.Image"), System.Drawing.Image)
        Me.tsbCut.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(24, 24)
        Me.tsbCut.Text = "Cut"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = CType(resources.GetObject("tsbCopy.Image"), System.Drawing.Image)
        Me.tsbCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(24, 24)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = CType(resources.GetObject("tsbPaste.Image"), System.Drawing.Image)
        Me.tsbPaste.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Size = New System.Drawing.Size(24, 24)
        Me.tsbPaste.Text = "Paste"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'tsbHelp
        '
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(24, 24)
        Me.tsbHelp.Text = "Help"
        '
        'HouseErrorProvider
        '
        Me.HouseErrorProvider.ContainerControl = Me
        '
        'ProgramErrorProvider
        '
        Me.ProgramErrorProvider.ContainerControl = Me
        '
        'NoIDErrorProvider1
        '
        Me.NoIDErrorProvider1.ContainerControl = Me
        '
        'SexErrorProvider
        '
        Me.SexErrorProvider.ContainerControl = Me
        '
        'cxtmnuDelete
        '
        Me.cxtmnuDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete})
        Me.cxtmnuDelete.Name = "cxtmnuDelete"
        Me.cxtmnuDelete.Size = New System.Drawing.Size(135, 34)
        '
        'mnuDelete
        '
        Me.mnuDelete.Image = CType(resources.GetObject("mnuDelete.Image"), System.Drawing.Image)
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Size = New System.Drawing.Size(134, 30)
        Me.mnuDelete.Text = "&Delete"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Class"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 130
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Nina", 8.25!)
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Subject"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "subjectID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "ClassID"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.HeaderText = "Remove"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 70
        '
        'AddStaff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1011, 814)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "AddStaff"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Staff Details"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgvSubjectTaught, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tisDisplay.ResumeLayout(False)
        Me.tisDisplay.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cxtmnuDelete.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

Partial Class OldStudentInformation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OldStudentInformation))
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.NoIDErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.DOBErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ClassErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HouseErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SexErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ProgramErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.UseCustomCursorsCheck = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboSelectClass = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.cboYearGroup = New System.Windows.Forms.ComboBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtPhoneSMS = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOldParentID = New System.Windows.Forms.TextBox()
        Me.txtResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtMiddlename = New System.Windows.Forms.TextBox()
        Me.txtParentID = New System.Windows.Forms.TextBox()
        Me.txtStudent_ID = New System.Windows.Forms.TextBox()
        Me.txtPlaceOfBirth = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.cboHouse = New System.Windows.Forms.ComboBox()
        Me.cboNationality = New System.Windows.Forms.ComboBox()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.cboResidenceType = New System.Windows.Forms.ComboBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.cboEducationLevel = New System.Windows.Forms.ComboBox()
        Me.lblNoSubjectOffered = New System.Windows.Forms.Label()
        Me.lvwSubStudOffered = New System.Windows.Forms.ListView()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.DropLocationLabel = New System.Windows.Forms.TextBox()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.btnChangePhoto = New System.Windows.Forms.Button()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.dtpDAC = New System.Windows.Forms.DateTimePicker()
        Me.nudCourseDuration = New System.Windows.Forms.NumericUpDown()
        Me.txtPostalAddress = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboProgramme = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboSex = New System.Windows.Forms.ComboBox()
        Me.dtpDOA = New System.Windows.Forms.DateTimePicker()
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtFatherReligion = New System.Windows.Forms.TextBox()
        Me.txtFatherEduLevel = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.cboFatherTitle = New System.Windows.Forms.ComboBox()
        Me.txtFatherOccupation = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFatherEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtFatherResidentialAddress = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFatherPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtFatherLastName = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtFatherPhone = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFatherFirstName = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtMotherEduLevel = New System.Windows.Forms.TextBox()
        Me.txtMotherReligion = New System.Windows.Forms.TextBox()
        Me.txtMotherOccupation = New System.Windows.Forms.TextBox()
        Me.txtMotherEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherLastName = New System.Windows.Forms.TextBox()
        Me.txtMotherPhone = New System.Windows.Forms.TextBox()
        Me.cboMotherTitle = New System.Windows.Forms.ComboBox()
        Me.txtMotherFirstName = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtGuardianEduLevel = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtGuardianRelationToStudent = New System.Windows.Forms.TextBox()
        Me.txtGuardianReligion = New System.Windows.Forms.TextBox()
        Me.txtGuardianOccupation = New System.Windows.Forms.TextBox()
        Me.txtGuardianEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardianResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardianPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardianLastName = New System.Windows.Forms.TextBox()
        Me.txtGuardianPhone = New System.Windows.Forms.TextBox()
        Me.cboGuardianTitle = New System.Windows.Forms.ComboBox()
        Me.txtGuardianFirstName = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.cboSpecify10 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify9 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify8 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify7 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify6 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify7 = New System.Windows.Forms.TextBox()
        Me.txtSpecify8 = New System.Windows.Forms.TextBox()
        Me.txtSpecify9 = New System.Windows.Forms.TextBox()
        Me.txtSpecify10 = New System.Windows.Forms.TextBox()
        Me.txtSpecify6 = New System.Windows.Forms.TextBox()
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
        Me.BindingNavigatorCountItem1 = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCummulativeRec = New System.Windows.Forms.ToolStripButton()
        Me.tsbTerminalReports = New System.Windows.Forms.ToolStripButton()
        Me.mnuGraphs = New System.Windows.Forms.ToolStripSplitButton()
        Me.mnuGraphClassReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGraphSubjectReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAccount = New System.Windows.Forms.ToolStripButton()
        Me.tsbMoveTo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrintDetails = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelpInfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.StudentBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCourseDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.StudentBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StudentBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'lsbStudent
        '
        Me.lsbStudent.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbStudent.AllowColumnReorder = True
        Me.lsbStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbStudent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lsbStudent.FullRowSelect = True
        Me.lsbStudent.GridLines = True
        Me.lsbStudent.HideSelection = False
        Me.lsbStudent.Location = New System.Drawing.Point(9, 58)
        Me.lsbStudent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(324, 353)
        Me.lsbStudent.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbStudent.TabIndex = 122
        Me.lsbStudent.UseCompatibleStateImageBehavior = False
        Me.lsbStudent.View = System.Windows.Forms.View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 107
        '
        'colHeaderName
        '
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 197
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.rtbLastName)
        Me.GroupBox8.Controls.Add(Me.rtbFirstName)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(6, 118)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox8.Size = New System.Drawing.Size(339, 111)
        Me.GroupBox8.TabIndex = 168
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(255, 65)
        Me.btnSearchName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(43, 36)
        Me.btnSearchName.TabIndex = 129
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(8, 48)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 20)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "First Name"
        '
        'rtbLastName
        '
        Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLastName.Location = New System.Drawing.Point(111, 75)
        Me.rtbLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(135, 25)
        Me.rtbLastName.TabIndex = 128
        Me.rtbLastName.Text = ""
        '
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(111, 44)
        Me.rtbFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(135, 25)
        Me.rtbFirstName.TabIndex = 126
        Me.rtbFirstName.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(7, 78)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(91, 20)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'NoIDErrorProvider1
        '
        Me.NoIDErrorProvider1.ContainerControl = Me
        '
        'DOBErrorProvider
        '
        Me.DOBErrorProvider.ContainerControl = Me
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
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(111, 46)
        Me.rtbIndexNo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(135, 25)
        Me.rtbIndexNo.TabIndex = 126
        Me.rtbIndexNo.Text = ""
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(7, 37)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox9.Size = New System.Drawing.Size(337, 79)
        Me.GroupBox9.TabIndex = 167
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(255, 38)
        Me.btnSearchID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(43, 36)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(8, 46)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(88, 20)
        Me.Label63.TabIndex = 125
        Me.Label63.Text = "Student ID"
        '
        'ClassErrorProvider
        '
        Me.ClassErrorProvider.ContainerControl = Me
        '
        'HouseErrorProvider
        '
        Me.HouseErrorProvider.ContainerControl = Me
        '
        'SexErrorProvider
        '
        Me.SexErrorProvider.ContainerControl = Me
        '
        'ProgramErrorProvider
        '
        Me.ProgramErrorProvider.ContainerControl = Me
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(172, 27)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(77, 28)
        Me.btnNext.TabIndex = 120
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(91, 27)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(77, 28)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(253, 27)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(77, 28)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(9, 27)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(77, 28)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(749, 597)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(129, 39)
        Me.btnSave.TabIndex = 161
        Me.btnSave.Text = "Next"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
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
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lsbStudent)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Controls.Add(Me.UseCustomCursorsCheck)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(3, 314)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(341, 417)
        Me.GroupBox2.TabIndex = 162
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(21, 39)
        Me.cboSelectClass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(301, 24)
        Me.cboSelectClass.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.cboSelectClass)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(483, 66)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(340, 28)
        Me.GroupBox3.TabIndex = 163
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Class/Form"
        Me.GroupBox3.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.cboYearGroup)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(4, 237)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox10.Size = New System.Drawing.Size(340, 69)
        Me.GroupBox10.TabIndex = 164
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Year Group"
        '
        'cboYearGroup
        '
        Me.cboYearGroup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboYearGroup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboYearGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYearGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYearGroup.FormattingEnabled = True
        Me.cboYearGroup.Location = New System.Drawing.Point(17, 33)
        Me.cboYearGroup.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboYearGroup.Name = "cboYearGroup"
        Me.cboYearGroup.Size = New System.Drawing.Size(301, 24)
        Me.cboYearGroup.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(352, 42)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(860, 689)
        Me.TabControl1.TabIndex = 169
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(852, 656)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Student Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.txtPhoneSMS)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtOldParentID)
        Me.GroupBox1.Controls.Add(Me.txtResidentialAddress)
        Me.GroupBox1.Controls.Add(Me.txtEmailAddress)
        Me.GroupBox1.Controls.Add(Me.txtMiddlename)
        Me.GroupBox1.Controls.Add(Me.txtParentID)
        Me.GroupBox1.Controls.Add(Me.txtStudent_ID)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.txtPlaceOfBirth)
        Me.GroupBox1.Controls.Add(Me.Label67)
        Me.GroupBox1.Controls.Add(Me.Label68)
        Me.GroupBox1.Controls.Add(Me.Label69)
        Me.GroupBox1.Controls.Add(Me.cboHouse)
        Me.GroupBox1.Controls.Add(Me.cboNationality)
        Me.GroupBox1.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox1.Controls.Add(Me.cboResidenceType)
        Me.GroupBox1.Controls.Add(Me.Label65)
        Me.GroupBox1.Controls.Add(Me.cboStatus)
        Me.GroupBox1.Controls.Add(Me.Label64)
        Me.GroupBox1.Controls.Add(Me.cboEducationLevel)
        Me.GroupBox1.Controls.Add(Me.lblNoSubjectOffered)
        Me.GroupBox1.Controls.Add(Me.lvwSubStudOffered)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.DropLocationLabel)
        Me.GroupBox1.Controls.Add(Me.txtFilePath)
        Me.GroupBox1.Controls.Add(Me.btnChangePhoto)
        Me.GroupBox1.Controls.Add(Me.picPhoto)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.dtpDAC)
        Me.GroupBox1.Controls.Add(Me.nudCourseDuration)
        Me.GroupBox1.Controls.Add(Me.txtPostalAddress)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboProgramme)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.cboSex)
        Me.GroupBox1.Controls.Add(Me.dtpDOA)
        Me.GroupBox1.Controls.Add(Me.dtpDOB)
        Me.GroupBox1.Controls.Add(Me.cboClass)
        Me.GroupBox1.Controls.Add(Me.txtLastName)
        Me.GroupBox1.Controls.Add(Me.txtFirstname)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox1.Location = New System.Drawing.Point(-9, -20)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(1447, 688)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        '
        'txtPhoneSMS
        '
        Me.txtPhoneSMS.Location = New System.Drawing.Point(626, 516)
        Me.txtPhoneSMS.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPhoneSMS.Mask = "9990000000"
        Me.txtPhoneSMS.Name = "txtPhoneSMS"
        Me.txtPhoneSMS.Size = New System.Drawing.Size(216, 26)
        Me.txtPhoneSMS.TabIndex = 159
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(452, 522)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(122, 18)
        Me.Label15.TabIndex = 158
        Me.Label15.Text = "Phone # for SMS"
        '
        'txtOldParentID
        '
        Me.txtOldParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOldParentID.Location = New System.Drawing.Point(535, 71)
        Me.txtOldParentID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtOldParentID.Name = "txtOldParentID"
        Me.txtOldParentID.Size = New System.Drawing.Size(79, 23)
        Me.txtOldParentID.TabIndex = 153
        Me.txtOldParentID.Visible = False
        '
        'txtResidentialAddress
        '
        Me.txtResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResidentialAddress.Location = New System.Drawing.Point(626, 343)
        Me.txtResidentialAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtResidentialAddress.Name = "txtResidentialAddress"
        Me.txtResidentialAddress.Size = New System.Drawing.Size(216, 23)
        Me.txtResidentialAddress.TabIndex = 152
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.AccessibleDescription = ""
        Me.txtEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(626, 449)
        Me.txtEmailAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(217, 23)
        Me.txtEmailAddress.TabIndex = 151
        '
        'txtMiddlename
        '
        Me.txtMiddlename.BackColor = System.Drawing.SystemColors.Control
        Me.txtMiddlename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddlename.Location = New System.Drawing.Point(623, 169)
        Me.txtMiddlename.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMiddlename.Name = "txtMiddlename"
        Me.txtMiddlename.Size = New System.Drawing.Size(219, 23)
        Me.txtMiddlename.TabIndex = 150
        '
        'txtParentID
        '
        Me.txtParentID.BackColor = System.Drawing.SystemColors.Control
        Me.txtParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParentID.Location = New System.Drawing.Point(623, 137)
        Me.txtParentID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtParentID.Name = "txtParentID"
        Me.txtParentID.Size = New System.Drawing.Size(219, 23)
        Me.txtParentID.TabIndex = 149
        '
        'txtStudent_ID
        '
        Me.txtStudent_ID.BackColor = System.Drawing.SystemColors.Control
        Me.txtStudent_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudent_ID.Location = New System.Drawing.Point(217, 158)
        Me.txtStudent_ID.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtStudent_ID.Name = "txtStudent_ID"
        Me.txtStudent_ID.ReadOnly = True
        Me.txtStudent_ID.Size = New System.Drawing.Size(219, 23)
        Me.txtStudent_ID.TabIndex = 148
        '
        'txtPlaceOfBirth
        '
        Me.txtPlaceOfBirth.BackColor = System.Drawing.SystemColors.Control
        Me.txtPlaceOfBirth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlaceOfBirth.Location = New System.Drawing.Point(217, 440)
        Me.txtPlaceOfBirth.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPlaceOfBirth.Name = "txtPlaceOfBirth"
        Me.txtPlaceOfBirth.Size = New System.Drawing.Size(219, 23)
        Me.txtPlaceOfBirth.TabIndex = 147
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(17, 441)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(96, 18)
        Me.Label67.TabIndex = 146
        Me.Label67.Text = "Place of Birth"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(17, 478)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(111, 18)
        Me.Label68.TabIndex = 145
        Me.Label68.Text = "Admission Year"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(452, 417)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(114, 18)
        Me.Label69.TabIndex = 144
        Me.Label69.Text = "Residence Type"
        '
        'cboHouse
        '
        Me.cboHouse.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboHouse.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboHouse.BackColor = System.Drawing.SystemColors.Control
        Me.cboHouse.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHouse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHouse.FormattingEnabled = True
        Me.cboHouse.Items.AddRange(New Object() {""})
        Me.cboHouse.Location = New System.Drawing.Point(626, 309)
        Me.cboHouse.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboHouse.Name = "cboHouse"
        Me.cboHouse.Size = New System.Drawing.Size(218, 26)
        Me.cboHouse.TabIndex = 142
        '
        'cboNationality
        '
        Me.cboNationality.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboNationality.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboNationality.BackColor = System.Drawing.SystemColors.Control
        Me.cboNationality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNationality.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboNationality.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNationality.FormattingEnabled = True
        Me.cboNationality.Items.AddRange(New Object() {""})
        Me.cboNationality.Location = New System.Drawing.Point(623, 379)
        Me.cboNationality.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboNationality.Name = "cboNationality"
        Me.cboNationality.Size = New System.Drawing.Size(220, 26)
        Me.cboNationality.TabIndex = 139
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.BackColor = System.Drawing.SystemColors.Control
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Items.AddRange(New Object() {""})
        Me.cboAcademicYear.Location = New System.Drawing.Point(217, 475)
        Me.cboAcademicYear.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(219, 26)
        Me.cboAcademicYear.TabIndex = 140
        '
        'cboResidenceType
        '
        Me.cboResidenceType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboResidenceType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboResidenceType.BackColor = System.Drawing.SystemColors.Control
        Me.cboResidenceType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResidenceType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboResidenceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResidenceType.FormattingEnabled = True
        Me.cboResidenceType.Items.AddRange(New Object() {"Boarding", "Day"})
        Me.cboResidenceType.Location = New System.Drawing.Point(624, 414)
        Me.cboResidenceType.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboResidenceType.Name = "cboResidenceType"
        Me.cboResidenceType.Size = New System.Drawing.Size(220, 26)
        Me.cboResidenceType.TabIndex = 141
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(452, 385)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(87, 20)
        Me.Label65.TabIndex = 137
        Me.Label65.Text = "Nationality"
        '
        'cboStatus
        '
        Me.cboStatus.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboStatus.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboStatus.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboStatus.BackColor = System.Drawing.SystemColors.Control
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Active", "Suspended", "Dismissed"})
        Me.cboStatus.Location = New System.Drawing.Point(626, 480)
        Me.cboStatus.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(220, 24)
        Me.cboStatus.TabIndex = 136
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(452, 481)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(57, 20)
        Me.Label64.TabIndex = 135
        Me.Label64.Text = "Status"
        '
        'cboEducationLevel
        '
        Me.cboEducationLevel.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboEducationLevel.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboEducationLevel.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboEducationLevel.BackColor = System.Drawing.SystemColors.Control
        Me.cboEducationLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEducationLevel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboEducationLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEducationLevel.FormattingEnabled = True
        Me.cboEducationLevel.Items.AddRange(New Object() {""})
        Me.cboEducationLevel.Location = New System.Drawing.Point(217, 400)
        Me.cboEducationLevel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboEducationLevel.Name = "cboEducationLevel"
        Me.cboEducationLevel.Size = New System.Drawing.Size(219, 28)
        Me.cboEducationLevel.TabIndex = 133
        '
        'lblNoSubjectOffered
        '
        Me.lblNoSubjectOffered.AutoSize = True
        Me.lblNoSubjectOffered.ForeColor = System.Drawing.Color.Black
        Me.lblNoSubjectOffered.Location = New System.Drawing.Point(223, 514)
        Me.lblNoSubjectOffered.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNoSubjectOffered.Name = "lblNoSubjectOffered"
        Me.lblNoSubjectOffered.Size = New System.Drawing.Size(19, 20)
        Me.lblNoSubjectOffered.TabIndex = 132
        Me.lblNoSubjectOffered.Text = "0"
        '
        'lvwSubStudOffered
        '
        Me.lvwSubStudOffered.AllowDrop = True
        Me.lvwSubStudOffered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwSubStudOffered.Location = New System.Drawing.Point(21, 537)
        Me.lvwSubStudOffered.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lvwSubStudOffered.Name = "lvwSubStudOffered"
        Me.lvwSubStudOffered.Size = New System.Drawing.Size(325, 131)
        Me.lvwSubStudOffered.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwSubStudOffered.TabIndex = 131
        Me.lvwSubStudOffered.UseCompatibleStateImageBehavior = False
        Me.lvwSubStudOffered.View = System.Windows.Forms.View.List
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(17, 404)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(128, 20)
        Me.Label62.TabIndex = 128
        Me.Label62.Text = "Education Level"
        '
        'DropLocationLabel
        '
        Me.DropLocationLabel.Enabled = False
        Me.DropLocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropLocationLabel.Location = New System.Drawing.Point(535, 650)
        Me.DropLocationLabel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.DropLocationLabel.Name = "DropLocationLabel"
        Me.DropLocationLabel.Size = New System.Drawing.Size(159, 23)
        Me.DropLocationLabel.TabIndex = 124
        Me.DropLocationLabel.Visible = False
        '
        'txtFilePath
        '
        Me.txtFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.Location = New System.Drawing.Point(364, 37)
        Me.txtFilePath.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(79, 23)
        Me.txtFilePath.TabIndex = 123
        Me.txtFilePath.Visible = False
        '
        'btnChangePhoto
        '
        Me.btnChangePhoto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangePhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnChangePhoto.Location = New System.Drawing.Point(217, 114)
        Me.btnChangePhoto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnChangePhoto.Name = "btnChangePhoto"
        Me.btnChangePhoto.Size = New System.Drawing.Size(137, 28)
        Me.btnChangePhoto.TabIndex = 122
        Me.btnChangePhoto.Text = "Change Photo"
        Me.btnChangePhoto.UseVisualStyleBackColor = True
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(17, 31)
        Me.picPhoto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(183, 117)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPhoto.TabIndex = 121
        Me.picPhoto.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(19, 514)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(178, 18)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Subjects taken by Student"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(17, 160)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 18)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "Student ID"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(452, 138)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(80, 20)
        Me.Label28.TabIndex = 107
        Me.Label28.Text = "Parent ID"
        '
        'dtpDAC
        '
        Me.dtpDAC.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDAC.Location = New System.Drawing.Point(217, 366)
        Me.dtpDAC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDAC.Name = "dtpDAC"
        Me.dtpDAC.Size = New System.Drawing.Size(219, 23)
        Me.dtpDAC.TabIndex = 13
        '
        'nudCourseDuration
        '
        Me.nudCourseDuration.BackColor = System.Drawing.SystemColors.Control
        Me.nudCourseDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCourseDuration.Location = New System.Drawing.Point(632, 566)
        Me.nudCourseDuration.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.nudCourseDuration.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudCourseDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCourseDuration.Name = "nudCourseDuration"
        Me.nudCourseDuration.Size = New System.Drawing.Size(63, 26)
        Me.nudCourseDuration.TabIndex = 14
        Me.nudCourseDuration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCourseDuration.Visible = False
        '
        'txtPostalAddress
        '
        Me.txtPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalAddress.Location = New System.Drawing.Point(217, 329)
        Me.txtPostalAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(219, 23)
        Me.txtPostalAddress.TabIndex = 11
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(452, 347)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 20)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Residential Address"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(17, 368)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(186, 20)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Admission Commences"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(452, 449)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 20)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "E-mail Address"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(17, 327)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 20)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Postal Address"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(452, 311)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 20)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "House"
        '
        'cboProgramme
        '
        Me.cboProgramme.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboProgramme.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboProgramme.BackColor = System.Drawing.SystemColors.Control
        Me.cboProgramme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProgramme.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboProgramme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProgramme.FormattingEnabled = True
        Me.cboProgramme.Location = New System.Drawing.Point(217, 293)
        Me.cboProgramme.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboProgramme.Name = "cboProgramme"
        Me.cboProgramme.Size = New System.Drawing.Size(219, 24)
        Me.cboProgramme.TabIndex = 9
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(17, 293)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Programme"
        '
        'cboSex
        '
        Me.cboSex.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboSex.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSex.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSex.BackColor = System.Drawing.SystemColors.Control
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.FormattingEnabled = True
        Me.cboSex.Location = New System.Drawing.Point(623, 201)
        Me.cboSex.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(221, 24)
        Me.cboSex.TabIndex = 4
        '
        'dtpDOA
        '
        Me.dtpDOA.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOA.Location = New System.Drawing.Point(217, 258)
        Me.dtpDOA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDOA.Name = "dtpDOA"
        Me.dtpDOA.Size = New System.Drawing.Size(219, 23)
        Me.dtpDOA.TabIndex = 7
        '
        'dtpDOB
        '
        Me.dtpDOB.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOB.CalendarTitleForeColor = System.Drawing.SystemColors.Control
        Me.dtpDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOB.Location = New System.Drawing.Point(623, 234)
        Me.dtpDOB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(220, 26)
        Me.dtpDOB.TabIndex = 6
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.BackColor = System.Drawing.SystemColors.Control
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(624, 272)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(220, 28)
        Me.cboClass.TabIndex = 8
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(217, 224)
        Me.txtLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(219, 23)
        Me.txtLastName.TabIndex = 3
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.SystemColors.Control
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(217, 191)
        Me.txtFirstname.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(219, 23)
        Me.txtFirstname.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(17, 258)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 20)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Date Admitted"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(452, 240)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Date Of Birth"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(452, 202)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Gender"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(17, 229)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Last Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(452, 170)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 20)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Middle Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(452, 276)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Class/Form"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 192)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "First Name"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(852, 656)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Father Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtFatherReligion)
        Me.GroupBox4.Controls.Add(Me.txtFatherEduLevel)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.cboFatherTitle)
        Me.GroupBox4.Controls.Add(Me.txtFatherOccupation)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.txtFatherEmailAddress)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtFatherResidentialAddress)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtFatherPostalAddress)
        Me.GroupBox4.Controls.Add(Me.txtFatherLastName)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtFatherPhone)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.txtFatherFirstName)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Location = New System.Drawing.Point(-3, -10)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(1008, 766)
        Me.GroupBox4.TabIndex = 85
        Me.GroupBox4.TabStop = False
        '
        'txtFatherReligion
        '
        Me.txtFatherReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherReligion.Location = New System.Drawing.Point(167, 434)
        Me.txtFatherReligion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherReligion.Name = "txtFatherReligion"
        Me.txtFatherReligion.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherReligion.TabIndex = 74
        '
        'txtFatherEduLevel
        '
        Me.txtFatherEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEduLevel.Location = New System.Drawing.Point(167, 353)
        Me.txtFatherEduLevel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherEduLevel.Name = "txtFatherEduLevel"
        Me.txtFatherEduLevel.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherEduLevel.TabIndex = 72
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(13, 359)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(115, 18)
        Me.Label31.TabIndex = 84
        Me.Label31.Text = "Eductional Level"
        '
        'cboFatherTitle
        '
        Me.cboFatherTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboFatherTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboFatherTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboFatherTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFatherTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFatherTitle.FormattingEnabled = True
        Me.cboFatherTitle.Location = New System.Drawing.Point(167, 68)
        Me.cboFatherTitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboFatherTitle.Name = "cboFatherTitle"
        Me.cboFatherTitle.Size = New System.Drawing.Size(147, 28)
        Me.cboFatherTitle.TabIndex = 65
        '
        'txtFatherOccupation
        '
        Me.txtFatherOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherOccupation.Location = New System.Drawing.Point(167, 313)
        Me.txtFatherOccupation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherOccupation.Name = "txtFatherOccupation"
        Me.txtFatherOccupation.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherOccupation.TabIndex = 71
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(13, 156)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 18)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Last Name"
        '
        'txtFatherEmailAddress
        '
        Me.txtFatherEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEmailAddress.Location = New System.Drawing.Point(167, 394)
        Me.txtFatherEmailAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherEmailAddress.Name = "txtFatherEmailAddress"
        Me.txtFatherEmailAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherEmailAddress.TabIndex = 73
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(13, 197)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 18)
        Me.Label19.TabIndex = 82
        Me.Label19.Text = "Postal Address"
        '
        'txtFatherResidentialAddress
        '
        Me.txtFatherResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherResidentialAddress.Location = New System.Drawing.Point(167, 231)
        Me.txtFatherResidentialAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherResidentialAddress.Name = "txtFatherResidentialAddress"
        Me.txtFatherResidentialAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherResidentialAddress.TabIndex = 69
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(13, 400)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 18)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "Email Address"
        '
        'txtFatherPostalAddress
        '
        Me.txtFatherPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPostalAddress.Location = New System.Drawing.Point(167, 191)
        Me.txtFatherPostalAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherPostalAddress.Name = "txtFatherPostalAddress"
        Me.txtFatherPostalAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherPostalAddress.TabIndex = 68
        '
        'txtFatherLastName
        '
        Me.txtFatherLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherLastName.Location = New System.Drawing.Point(167, 150)
        Me.txtFatherLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherLastName.Name = "txtFatherLastName"
        Me.txtFatherLastName.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherLastName.TabIndex = 67
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(13, 441)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 18)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "Religion"
        '
        'txtFatherPhone
        '
        Me.txtFatherPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPhone.Location = New System.Drawing.Point(167, 272)
        Me.txtFatherPhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherPhone.Name = "txtFatherPhone"
        Me.txtFatherPhone.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherPhone.TabIndex = 70
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(13, 116)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(81, 18)
        Me.Label22.TabIndex = 79
        Me.Label22.Text = "First Name"
        '
        'txtFatherFirstName
        '
        Me.txtFatherFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherFirstName.Location = New System.Drawing.Point(167, 110)
        Me.txtFatherFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFatherFirstName.Name = "txtFatherFirstName"
        Me.txtFatherFirstName.Size = New System.Drawing.Size(525, 26)
        Me.txtFatherFirstName.TabIndex = 66
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(13, 75)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(35, 18)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "Title"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(13, 238)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(138, 18)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Residential Address"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(13, 278)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(125, 18)
        Me.Label25.TabIndex = 77
        Me.Label25.Text = "Home/Cell Phone"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(13, 319)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(84, 18)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Occupation"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(852, 656)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Mother Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label35)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.txtMotherEduLevel)
        Me.GroupBox5.Controls.Add(Me.txtMotherReligion)
        Me.GroupBox5.Controls.Add(Me.txtMotherOccupation)
        Me.GroupBox5.Controls.Add(Me.txtMotherEmailAddress)
        Me.GroupBox5.Controls.Add(Me.txtMotherResidentialAddress)
        Me.GroupBox5.Controls.Add(Me.txtMotherPostalAddress)
        Me.GroupBox5.Controls.Add(Me.txtMotherLastName)
        Me.GroupBox5.Controls.Add(Me.txtMotherPhone)
        Me.GroupBox5.Controls.Add(Me.cboMotherTitle)
        Me.GroupBox5.Controls.Add(Me.txtMotherFirstName)
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.Location = New System.Drawing.Point(-3, -10)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox5.Size = New System.Drawing.Size(1004, 764)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(13, 359)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 18)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Eductional Level"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(13, 156)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 18)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "Last Name"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(13, 197)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(108, 18)
        Me.Label30.TabIndex = 92
        Me.Label30.Text = "Postal Address"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(13, 400)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 18)
        Me.Label32.TabIndex = 91
        Me.Label32.Text = "Email Address"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(13, 441)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(61, 18)
        Me.Label33.TabIndex = 90
        Me.Label33.Text = "Religion"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(13, 116)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(81, 18)
        Me.Label34.TabIndex = 89
        Me.Label34.Text = "First Name"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(13, 75)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(35, 18)
        Me.Label35.TabIndex = 85
        Me.Label35.Text = "Title"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(13, 238)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(138, 18)
        Me.Label36.TabIndex = 88
        Me.Label36.Text = "Residential Address"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(13, 278)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(125, 18)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "Home/Cell Phone"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(13, 319)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 18)
        Me.Label38.TabIndex = 86
        Me.Label38.Text = "Occupation"
        '
        'txtMotherEduLevel
        '
        Me.txtMotherEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherEduLevel.Location = New System.Drawing.Point(167, 352)
        Me.txtMotherEduLevel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherEduLevel.Name = "txtMotherEduLevel"
        Me.txtMotherEduLevel.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherEduLevel.TabIndex = 17
        '
        'txtMotherReligion
        '
        Me.txtMotherReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherReligion.Location = New System.Drawing.Point(167, 433)
        Me.txtMotherReligion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherReligion.Name = "txtMotherReligion"
        Me.txtMotherReligion.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherReligion.TabIndex = 19
        '
        'txtMotherOccupation
        '
        Me.txtMotherOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherOccupation.Location = New System.Drawing.Point(167, 313)
        Me.txtMotherOccupation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherOccupation.Name = "txtMotherOccupation"
        Me.txtMotherOccupation.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherOccupation.TabIndex = 16
        '
        'txtMotherEmailAddress
        '
        Me.txtMotherEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherEmailAddress.Location = New System.Drawing.Point(167, 393)
        Me.txtMotherEmailAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherEmailAddress.Name = "txtMotherEmailAddress"
        Me.txtMotherEmailAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherEmailAddress.TabIndex = 18
        '
        'txtMotherResidentialAddress
        '
        Me.txtMotherResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherResidentialAddress.Location = New System.Drawing.Point(167, 231)
        Me.txtMotherResidentialAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherResidentialAddress.Name = "txtMotherResidentialAddress"
        Me.txtMotherResidentialAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherResidentialAddress.TabIndex = 14
        '
        'txtMotherPostalAddress
        '
        Me.txtMotherPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherPostalAddress.Location = New System.Drawing.Point(167, 191)
        Me.txtMotherPostalAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherPostalAddress.Name = "txtMotherPostalAddress"
        Me.txtMotherPostalAddress.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherPostalAddress.TabIndex = 13
        '
        'txtMotherLastName
        '
        Me.txtMotherLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherLastName.Location = New System.Drawing.Point(167, 150)
        Me.txtMotherLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherLastName.Name = "txtMotherLastName"
        Me.txtMotherLastName.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherLastName.TabIndex = 12
        '
        'txtMotherPhone
        '
        Me.txtMotherPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherPhone.Location = New System.Drawing.Point(167, 272)
        Me.txtMotherPhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherPhone.Name = "txtMotherPhone"
        Me.txtMotherPhone.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherPhone.TabIndex = 15
        '
        'cboMotherTitle
        '
        Me.cboMotherTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboMotherTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboMotherTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboMotherTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotherTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cboMotherTitle.FormattingEnabled = True
        Me.cboMotherTitle.Location = New System.Drawing.Point(167, 68)
        Me.cboMotherTitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboMotherTitle.Name = "cboMotherTitle"
        Me.cboMotherTitle.Size = New System.Drawing.Size(147, 28)
        Me.cboMotherTitle.TabIndex = 10
        '
        'txtMotherFirstName
        '
        Me.txtMotherFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherFirstName.Location = New System.Drawing.Point(167, 110)
        Me.txtMotherFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtMotherFirstName.Name = "txtMotherFirstName"
        Me.txtMotherFirstName.Size = New System.Drawing.Size(525, 26)
        Me.txtMotherFirstName.TabIndex = 11
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 29)
        Me.TabPage4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(852, 656)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Guardian Details"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label39)
        Me.GroupBox6.Controls.Add(Me.txtGuardianEduLevel)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.txtGuardianRelationToStudent)
        Me.GroupBox6.Controls.Add(Me.txtGuardianReligion)
        Me.GroupBox6.Controls.Add(Me.txtGuardianOccupation)
        Me.GroupBox6.Controls.Add(Me.txtGuardianEmailAddress)
        Me.GroupBox6.Controls.Add(Me.txtGuardianResidentialAddress)
        Me.GroupBox6.Controls.Add(Me.txtGuardianPostalAddress)
        Me.GroupBox6.Controls.Add(Me.txtGuardianLastName)
        Me.GroupBox6.Controls.Add(Me.txtGuardianPhone)
        Me.GroupBox6.Controls.Add(Me.cboGuardianTitle)
        Me.GroupBox6.Controls.Add(Me.txtGuardianFirstName)
        Me.GroupBox6.Controls.Add(Me.Label42)
        Me.GroupBox6.Controls.Add(Me.Label43)
        Me.GroupBox6.Controls.Add(Me.Label44)
        Me.GroupBox6.Controls.Add(Me.Label45)
        Me.GroupBox6.Controls.Add(Me.Label46)
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.Label48)
        Me.GroupBox6.Controls.Add(Me.Label49)
        Me.GroupBox6.Controls.Add(Me.Label50)
        Me.GroupBox6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.Location = New System.Drawing.Point(-3, -10)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox6.Size = New System.Drawing.Size(1008, 762)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(13, 359)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(115, 18)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "Eductional Level"
        '
        'txtGuardianEduLevel
        '
        Me.txtGuardianEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianEduLevel.Location = New System.Drawing.Point(181, 353)
        Me.txtGuardianEduLevel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianEduLevel.Name = "txtGuardianEduLevel"
        Me.txtGuardianEduLevel.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianEduLevel.TabIndex = 26
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(13, 481)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(138, 18)
        Me.Label41.TabIndex = 66
        Me.Label41.Text = "Relation To Student"
        '
        'txtGuardianRelationToStudent
        '
        Me.txtGuardianRelationToStudent.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianRelationToStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianRelationToStudent.Location = New System.Drawing.Point(181, 475)
        Me.txtGuardianRelationToStudent.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianRelationToStudent.Name = "txtGuardianRelationToStudent"
        Me.txtGuardianRelationToStudent.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianRelationToStudent.TabIndex = 29
        '
        'txtGuardianReligion
        '
        Me.txtGuardianReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianReligion.Location = New System.Drawing.Point(181, 434)
        Me.txtGuardianReligion.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianReligion.Name = "txtGuardianReligion"
        Me.txtGuardianReligion.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianReligion.TabIndex = 28
        '
        'txtGuardianOccupation
        '
        Me.txtGuardianOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianOccupation.Location = New System.Drawing.Point(181, 314)
        Me.txtGuardianOccupation.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianOccupation.Name = "txtGuardianOccupation"
        Me.txtGuardianOccupation.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianOccupation.TabIndex = 25
        '
        'txtGuardianEmailAddress
        '
        Me.txtGuardianEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianEmailAddress.Location = New System.Drawing.Point(181, 394)
        Me.txtGuardianEmailAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianEmailAddress.Name = "txtGuardianEmailAddress"
        Me.txtGuardianEmailAddress.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianEmailAddress.TabIndex = 27
        '
        'txtGuardianResidentialAddress
        '
        Me.txtGuardianResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianResidentialAddress.Location = New System.Drawing.Point(181, 233)
        Me.txtGuardianResidentialAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianResidentialAddress.Name = "txtGuardianResidentialAddress"
        Me.txtGuardianResidentialAddress.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianResidentialAddress.TabIndex = 23
        '
        'txtGuardianPostalAddress
        '
        Me.txtGuardianPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianPostalAddress.Location = New System.Drawing.Point(181, 192)
        Me.txtGuardianPostalAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianPostalAddress.Name = "txtGuardianPostalAddress"
        Me.txtGuardianPostalAddress.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianPostalAddress.TabIndex = 22
        '
        'txtGuardianLastName
        '
        Me.txtGuardianLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianLastName.Location = New System.Drawing.Point(181, 151)
        Me.txtGuardianLastName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianLastName.Name = "txtGuardianLastName"
        Me.txtGuardianLastName.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianLastName.TabIndex = 21
        '
        'txtGuardianPhone
        '
        Me.txtGuardianPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianPhone.Location = New System.Drawing.Point(181, 273)
        Me.txtGuardianPhone.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianPhone.Name = "txtGuardianPhone"
        Me.txtGuardianPhone.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianPhone.TabIndex = 24
        '
        'cboGuardianTitle
        '
        Me.cboGuardianTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboGuardianTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboGuardianTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboGuardianTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGuardianTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cboGuardianTitle.FormattingEnabled = True
        Me.cboGuardianTitle.Location = New System.Drawing.Point(181, 69)
        Me.cboGuardianTitle.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboGuardianTitle.Name = "cboGuardianTitle"
        Me.cboGuardianTitle.Size = New System.Drawing.Size(147, 28)
        Me.cboGuardianTitle.TabIndex = 19
        '
        'txtGuardianFirstName
        '
        Me.txtGuardianFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianFirstName.Location = New System.Drawing.Point(181, 111)
        Me.txtGuardianFirstName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtGuardianFirstName.Name = "txtGuardianFirstName"
        Me.txtGuardianFirstName.Size = New System.Drawing.Size(493, 26)
        Me.txtGuardianFirstName.TabIndex = 20
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(13, 156)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(80, 18)
        Me.Label42.TabIndex = 62
        Me.Label42.Text = "Last Name"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(13, 197)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(108, 18)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "Postal Address"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(13, 400)
        Me.Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(103, 18)
        Me.Label44.TabIndex = 60
        Me.Label44.Text = "Email Address"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(13, 441)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(61, 18)
        Me.Label45.TabIndex = 59
        Me.Label45.Text = "Religion"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(13, 116)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(81, 18)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "First Name"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(13, 75)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(35, 18)
        Me.Label47.TabIndex = 57
        Me.Label47.Text = "Title"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(13, 238)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(138, 18)
        Me.Label48.TabIndex = 56
        Me.Label48.Text = "Residential Address"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(13, 278)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(125, 18)
        Me.Label49.TabIndex = 55
        Me.Label49.Text = "Home/Cell Phone"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(13, 319)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(84, 18)
        Me.Label50.TabIndex = 54
        Me.Label50.Text = "Occupation"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(852, 656)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Other Information"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label60)
        Me.GroupBox7.Controls.Add(Me.Label59)
        Me.GroupBox7.Controls.Add(Me.Label58)
        Me.GroupBox7.Controls.Add(Me.Label57)
        Me.GroupBox7.Controls.Add(Me.Label56)
        Me.GroupBox7.Controls.Add(Me.cboSpecify10)
        Me.GroupBox7.Controls.Add(Me.cboSpecify9)
        Me.GroupBox7.Controls.Add(Me.cboSpecify8)
        Me.GroupBox7.Controls.Add(Me.cboSpecify7)
        Me.GroupBox7.Controls.Add(Me.cboSpecify6)
        Me.GroupBox7.Controls.Add(Me.txtSpecify7)
        Me.GroupBox7.Controls.Add(Me.txtSpecify8)
        Me.GroupBox7.Controls.Add(Me.txtSpecify9)
        Me.GroupBox7.Controls.Add(Me.txtSpecify10)
        Me.GroupBox7.Controls.Add(Me.txtSpecify6)
        Me.GroupBox7.Controls.Add(Me.cboSpecify4)
        Me.GroupBox7.Controls.Add(Me.cboSpecify5)
        Me.GroupBox7.Controls.Add(Me.txtSpecify5)
        Me.GroupBox7.Controls.Add(Me.cboSpecify1)
        Me.GroupBox7.Controls.Add(Me.txtSpecify4)
        Me.GroupBox7.Controls.Add(Me.cboSpecify2)
        Me.GroupBox7.Controls.Add(Me.txtSpecify3)
        Me.GroupBox7.Controls.Add(Me.txtSpecify2)
        Me.GroupBox7.Controls.Add(Me.cboSpecify3)
        Me.GroupBox7.Controls.Add(Me.txtSpecify1)
        Me.GroupBox7.Controls.Add(Me.Label51)
        Me.GroupBox7.Controls.Add(Me.Label52)
        Me.GroupBox7.Controls.Add(Me.Label53)
        Me.GroupBox7.Controls.Add(Me.Label54)
        Me.GroupBox7.Controls.Add(Me.Label55)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(-1, -10)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox7.Size = New System.Drawing.Size(1008, 762)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(29, 959)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(93, 18)
        Me.Label60.TabIndex = 127
        Me.Label60.Text = "Other Info 10"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(29, 894)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(85, 18)
        Me.Label59.TabIndex = 126
        Me.Label59.Text = "Other Info 9"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(29, 830)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(85, 18)
        Me.Label58.TabIndex = 125
        Me.Label58.Text = "Other Info 8"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(29, 764)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(85, 18)
        Me.Label57.TabIndex = 124
        Me.Label57.Text = "Other Info 7"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(29, 694)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(85, 18)
        Me.Label56.TabIndex = 123
        Me.Label56.Text = "Other Info 6"
        '
        'cboSpecify10
        '
        Me.cboSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify10.FormattingEnabled = True
        Me.cboSpecify10.Location = New System.Drawing.Point(145, 959)
        Me.cboSpecify10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify10.Name = "cboSpecify10"
        Me.cboSpecify10.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify10.TabIndex = 122
        Me.cboSpecify10.Visible = False
        '
        'cboSpecify9
        '
        Me.cboSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify9.FormattingEnabled = True
        Me.cboSpecify9.Location = New System.Drawing.Point(145, 889)
        Me.cboSpecify9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify9.Name = "cboSpecify9"
        Me.cboSpecify9.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify9.TabIndex = 121
        Me.cboSpecify9.Visible = False
        '
        'cboSpecify8
        '
        Me.cboSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify8.FormattingEnabled = True
        Me.cboSpecify8.Location = New System.Drawing.Point(145, 821)
        Me.cboSpecify8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify8.Name = "cboSpecify8"
        Me.cboSpecify8.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify8.TabIndex = 120
        Me.cboSpecify8.Visible = False
        '
        'cboSpecify7
        '
        Me.cboSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify7.FormattingEnabled = True
        Me.cboSpecify7.Location = New System.Drawing.Point(145, 753)
        Me.cboSpecify7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify7.Name = "cboSpecify7"
        Me.cboSpecify7.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify7.TabIndex = 119
        Me.cboSpecify7.Visible = False
        '
        'cboSpecify6
        '
        Me.cboSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify6.FormattingEnabled = True
        Me.cboSpecify6.Location = New System.Drawing.Point(145, 683)
        Me.cboSpecify6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify6.Name = "cboSpecify6"
        Me.cboSpecify6.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify6.TabIndex = 118
        Me.cboSpecify6.Visible = False
        '
        'txtSpecify7
        '
        Me.txtSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify7.Location = New System.Drawing.Point(145, 784)
        Me.txtSpecify7.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify7.Name = "txtSpecify7"
        Me.txtSpecify7.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify7.TabIndex = 117
        Me.txtSpecify7.Visible = False
        '
        'txtSpecify8
        '
        Me.txtSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify8.Location = New System.Drawing.Point(145, 853)
        Me.txtSpecify8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify8.Name = "txtSpecify8"
        Me.txtSpecify8.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify8.TabIndex = 116
        Me.txtSpecify8.Visible = False
        '
        'txtSpecify9
        '
        Me.txtSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify9.Location = New System.Drawing.Point(145, 922)
        Me.txtSpecify9.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify9.Name = "txtSpecify9"
        Me.txtSpecify9.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify9.TabIndex = 114
        Me.txtSpecify9.Visible = False
        '
        'txtSpecify10
        '
        Me.txtSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify10.Location = New System.Drawing.Point(145, 992)
        Me.txtSpecify10.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify10.Name = "txtSpecify10"
        Me.txtSpecify10.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify10.TabIndex = 113
        Me.txtSpecify10.Visible = False
        '
        'txtSpecify6
        '
        Me.txtSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify6.Location = New System.Drawing.Point(145, 715)
        Me.txtSpecify6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify6.Name = "txtSpecify6"
        Me.txtSpecify6.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify6.TabIndex = 112
        Me.txtSpecify6.Visible = False
        '
        'cboSpecify4
        '
        Me.cboSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify4.FormattingEnabled = True
        Me.cboSpecify4.Location = New System.Drawing.Point(147, 335)
        Me.cboSpecify4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify4.Name = "cboSpecify4"
        Me.cboSpecify4.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify4.TabIndex = 34
        '
        'cboSpecify5
        '
        Me.cboSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify5.FormattingEnabled = True
        Me.cboSpecify5.Location = New System.Drawing.Point(147, 432)
        Me.cboSpecify5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify5.Name = "cboSpecify5"
        Me.cboSpecify5.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify5.TabIndex = 36
        '
        'txtSpecify5
        '
        Me.txtSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify5.Location = New System.Drawing.Point(147, 471)
        Me.txtSpecify5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify5.Name = "txtSpecify5"
        Me.txtSpecify5.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify5.TabIndex = 37
        '
        'cboSpecify1
        '
        Me.cboSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify1.FormattingEnabled = True
        Me.cboSpecify1.Location = New System.Drawing.Point(147, 65)
        Me.cboSpecify1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify1.Name = "cboSpecify1"
        Me.cboSpecify1.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify1.TabIndex = 28
        '
        'txtSpecify4
        '
        Me.txtSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify4.Location = New System.Drawing.Point(147, 375)
        Me.txtSpecify4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify4.Name = "txtSpecify4"
        Me.txtSpecify4.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify4.TabIndex = 35
        '
        'cboSpecify2
        '
        Me.cboSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify2.FormattingEnabled = True
        Me.cboSpecify2.Location = New System.Drawing.Point(147, 151)
        Me.cboSpecify2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify2.Name = "cboSpecify2"
        Me.cboSpecify2.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify2.TabIndex = 30
        '
        'txtSpecify3
        '
        Me.txtSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify3.Location = New System.Drawing.Point(147, 282)
        Me.txtSpecify3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify3.Name = "txtSpecify3"
        Me.txtSpecify3.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify3.TabIndex = 33
        '
        'txtSpecify2
        '
        Me.txtSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify2.Location = New System.Drawing.Point(147, 190)
        Me.txtSpecify2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify2.Name = "txtSpecify2"
        Me.txtSpecify2.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify2.TabIndex = 31
        '
        'cboSpecify3
        '
        Me.cboSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify3.FormattingEnabled = True
        Me.cboSpecify3.Location = New System.Drawing.Point(147, 242)
        Me.cboSpecify3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboSpecify3.Name = "cboSpecify3"
        Me.cboSpecify3.Size = New System.Drawing.Size(473, 28)
        Me.cboSpecify3.TabIndex = 32
        '
        'txtSpecify1
        '
        Me.txtSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify1.Location = New System.Drawing.Point(147, 105)
        Me.txtSpecify1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSpecify1.Name = "txtSpecify1"
        Me.txtSpecify1.Size = New System.Drawing.Size(473, 26)
        Me.txtSpecify1.TabIndex = 29
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(31, 250)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(85, 18)
        Me.Label51.TabIndex = 85
        Me.Label51.Text = "Other Info 3"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(29, 156)
        Me.Label52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(85, 18)
        Me.Label52.TabIndex = 84
        Me.Label52.Text = "Other Info 2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(31, 343)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(85, 18)
        Me.Label53.TabIndex = 83
        Me.Label53.Text = "Other Info 4"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(31, 442)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(85, 18)
        Me.Label54.TabIndex = 82
        Me.Label54.Text = "Other Info 5"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(29, 73)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(85, 18)
        Me.Label55.TabIndex = 78
        Me.Label55.Text = "Other Info 1"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.tsbCummulativeRec, Me.tsbTerminalReports, Me.mnuGraphs, Me.ToolStripSeparator3, Me.tsbAccount, Me.tsbMoveTo, Me.ToolStripSeparator6, Me.tsbPrintDetails, Me.tsbHelpInfo, Me.tsbDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1211, 27)
        Me.ToolStrip1.TabIndex = 171
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsbCummulativeRec
        '
        Me.tsbCummulativeRec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCummulativeRec.Image = My.Resources.Resources.cumulative
        Me.tsbCummulativeRec.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCummulativeRec.Name = "tsbCummulativeRec"
        Me.tsbCummulativeRec.Size = New System.Drawing.Size(24, 24)
        Me.tsbCummulativeRec.Text = "Cummulative Record"
        '
        'tsbTerminalReports
        '
        Me.tsbTerminalReports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbTerminalReports.Image = My.Resources.Resources.reports
        Me.tsbTerminalReports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTerminalReports.Name = "tsbTerminalReports"
        Me.tsbTerminalReports.Size = New System.Drawing.Size(24, 24)
        Me.tsbTerminalReports.Text = "Terminal Report"
        '
        'mnuGraphs
        '
        Me.mnuGraphs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.mnuGraphs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGraphClassReport, Me.mnuGraphSubjectReport})
        Me.mnuGraphs.Image = My.Resources.Resources.graph
        Me.mnuGraphs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuGraphs.Name = "mnuGraphs"
        Me.mnuGraphs.Size = New System.Drawing.Size(36, 24)
        Me.mnuGraphs.Text = "Performance Graphs"
        '
        'mnuGraphClassReport
        '
        Me.mnuGraphClassReport.Name = "mnuGraphClassReport"
        Me.mnuGraphClassReport.Size = New System.Drawing.Size(176, 24)
        Me.mnuGraphClassReport.Text = "Class Report"
        '
        'mnuGraphSubjectReport
        '
        Me.mnuGraphSubjectReport.Name = "mnuGraphSubjectReport"
        Me.mnuGraphSubjectReport.Size = New System.Drawing.Size(176, 24)
        Me.mnuGraphSubjectReport.Text = "Subject Report"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tsbAccount
        '
        Me.tsbAccount.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAccount.Image = My.Resources.Resources.account
        Me.tsbAccount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAccount.Name = "tsbAccount"
        Me.tsbAccount.Size = New System.Drawing.Size(24, 24)
        Me.tsbAccount.Text = "Account"
        '
        'tsbMoveTo
        '
        Me.tsbMoveTo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbMoveTo.Image = My.Resources.Resources.move_student
        Me.tsbMoveTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveTo.Name = "tsbMoveTo"
        Me.tsbMoveTo.Size = New System.Drawing.Size(24, 24)
        Me.tsbMoveTo.Text = "Move to current student database"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'tsbPrintDetails
        '
        Me.tsbPrintDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintDetails.Image = CType(resources.GetObject("tsbPrintDetails.Image"), System.Drawing.Image)
        Me.tsbPrintDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintDetails.Name = "tsbPrintDetails"
        Me.tsbPrintDetails.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrintDetails.Text = "Print Report"
        '
        'tsbHelpInfo
        '
        Me.tsbHelpInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelpInfo.Image = CType(resources.GetObject("tsbHelpInfo.Image"), System.Drawing.Image)
        Me.tsbHelpInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelpInfo.Name = "tsbHelpInfo"
        Me.tsbHelpInfo.Size = New System.Drawing.Size(24, 24)
        Me.tsbHelpInfo.Text = "Help"
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = My.Resources.Resources.delete_on1
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(24, 24)
        Me.tsbDelete.Text = "ToolStripButton1"
        '
        'StudentBindingNavigator
        '
        Me.StudentBindingNavigator.AddNewItem = Nothing
        Me.StudentBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.StudentBindingNavigator.DeleteItem = Nothing
        Me.StudentBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.StudentBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2})
        Me.StudentBindingNavigator.Location = New System.Drawing.Point(887, 2)
        Me.StudentBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.StudentBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.StudentBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.StudentBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.StudentBindingNavigator.Name = "StudentBindingNavigator"
        Me.StudentBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.StudentBindingNavigator.Size = New System.Drawing.Size(234, 27)
        Me.StudentBindingNavigator.TabIndex = 154
        Me.StudentBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(45, 24)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(65, 27)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'OldStudentInformation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1211, 734)
        Me.Controls.Add(Me.StudentBindingNavigator)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox2)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "OldStudentInformation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Past Student Information"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudCourseDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.StudentBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StudentBindingNavigator.ResumeLayout(False)
        Me.StudentBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

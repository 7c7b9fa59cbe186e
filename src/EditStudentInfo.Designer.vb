Partial Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditStudentInfo))
        Dim DataGridViewCellStyle1 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Me.btnSave = New Button()
        Me.ofdSelectPhoto = New OpenFileDialog()
        Me.GroupBox2 = New GroupBox()
        Me.lsbStudent = New ListView()
        Me.colHeaderID = CType(New ColumnHeader(), ColumnHeader)
        Me.colHeaderName = CType(New ColumnHeader(), ColumnHeader)
        Me.btnNext = New Button()
        Me.btnPrevious = New Button()
        Me.btnLast = New Button()
        Me.btnFirst = New Button()
        Me.UseCustomCursorsCheck = New CheckBox()
        Me.cboSelectClass = New ComboBox()
        Me.GroupBox3 = New GroupBox()
        Me.tsbSave = New ToolStripButton()
        Me.tsbCut = New ToolStripButton()
        Me.tsbCopy = New ToolStripButton()
        Me.tsbPaste = New ToolStripButton()
        Me.ToolStripSeparator5 = New ToolStripSeparator()
        Me.tsbCummulative = New ToolStripButton()
        Me.tsbTerminalReport = New ToolStripButton()
        Me.ToolStripSplitButton1 = New ToolStripSplitButton()
        Me.mnuClassPerformance = New ToolStripMenuItem()
        Me.mnuSubjectPerformance = New ToolStripMenuItem()
        Me.ToolStripSeparator2 = New ToolStripSeparator()
        Me.tsbAccounts = New ToolStripButton()
        Me.ToolStripButton2 = New ToolStripButton()
        Me.tsbMove = New ToolStripButton()
        Me.ToolStripSeparator3 = New ToolStripSeparator()
        Me.tsbPrintPreview = New ToolStripButton()
        Me.tsbPrint = New ToolStripButton()
        Me.tsbHelp = New ToolStripButton()
        Me.tabStudentInfo = New TabControl()
        Me.TabPage1 = New TabPage()
        Me.btnStartCam = New Button()
        Me.camSigStop = New Button()
        Me.picPhoto = New PictureBox()
        Me.btnSigVideoFormat = New Button()
        Me.GroupBox10 = New GroupBox()
        Me.lvwSubAvaliable = New ListView()
        Me.DropLocationLabel = New TextBox()
        Me.btnRemoveAll = New Button()
        Me.btnAddAll = New Button()
        Me.btnAddOne = New Button()
        Me.btnRemoveOne = New Button()
        Me.Label15 = New Label()
        Me.nudCourseDuration = New NumericUpDown()
        Me.lvwSubStudOffered = New ListView()
        Me.Label18 = New Label()
        Me.lblNoSubjectOffered = New Label()
        Me.camSigCapture = New Button()
        Me.Label1 = New Label()
        Me.btnClearImage = New Button()
        Me.Label3 = New Label()
        Me.cboResidentialArea = New ComboBox()
        Me.Label4 = New Label()
        Me.Label89 = New Label()
        Me.Label5 = New Label()
        Me.txtPhoneSMS = New MaskedTextBox()
        Me.Label6 = New Label()
        Me.Label40 = New Label()
        Me.Label7 = New Label()
        Me.txtOldParentID = New TextBox()
        Me.Label8 = New Label()
        Me.txtResidentialAddress = New TextBox()
        Me.txtFirstname = New TextBox()
        Me.txtEmailAddress = New TextBox()
        Me.txtLastName = New TextBox()
        Me.txtMiddlename = New TextBox()
        Me.cboClass = New ComboBox()
        Me.txtParentID = New TextBox()
        Me.dtpDOB = New DateTimePicker()
        Me.txtStudent_ID = New TextBox()
        Me.dtpDOA = New DateTimePicker()
        Me.txtPlaceOfBirth = New TextBox()
        Me.cboSex = New ComboBox()
        Me.Label67 = New Label()
        Me.Label9 = New Label()
        Me.Label68 = New Label()
        Me.cboProgramme = New ComboBox()
        Me.Label69 = New Label()
        Me.Label2 = New Label()
        Me.cboHouse = New ComboBox()
        Me.Label11 = New Label()
        Me.cboNationality = New ComboBox()
        Me.Label12 = New Label()
        Me.cboAcademicYear = New ComboBox()
        Me.Label13 = New Label()
        Me.cboResidenceType = New ComboBox()
        Me.Label14 = New Label()
        Me.Label65 = New Label()
        Me.txtPostalAddress = New TextBox()
        Me.cboStatus = New ComboBox()
        Me.dtpDAC = New DateTimePicker()
        Me.Label64 = New Label()
        Me.Label28 = New Label()
        Me.cboEducationLevel = New ComboBox()
        Me.Label17 = New Label()
        Me.Label62 = New Label()
        Me.btnChangePhoto = New Button()
        Me.txtFilePath = New TextBox()
        Me.TabPage2 = New TabPage()
        Me.GroupBox4 = New GroupBox()
        Me.txtFatherReligion = New TextBox()
        Me.txtFatherEduLevel = New TextBox()
        Me.Label31 = New Label()
        Me.cboFatherTitle = New ComboBox()
        Me.txtFatherOccupation = New TextBox()
        Me.Label10 = New Label()
        Me.txtFatherEmailAddress = New TextBox()
        Me.Label19 = New Label()
        Me.txtFatherResidentialAddress = New TextBox()
        Me.Label20 = New Label()
        Me.txtFatherPostalAddress = New TextBox()
        Me.txtFatherLastName = New TextBox()
        Me.Label21 = New Label()
        Me.txtFatherPhone = New TextBox()
        Me.Label22 = New Label()
        Me.txtFatherFirstName = New TextBox()
        Me.Label23 = New Label()
        Me.Label24 = New Label()
        Me.Label25 = New Label()
        Me.Label26 = New Label()
        Me.TabPage3 = New TabPage()
        Me.GroupBox5 = New GroupBox()
        Me.Label27 = New Label()
        Me.Label29 = New Label()
        Me.Label30 = New Label()
        Me.Label32 = New Label()
        Me.Label33 = New Label()
        Me.Label34 = New Label()
        Me.Label35 = New Label()
        Me.Label36 = New Label()
        Me.Label37 = New Label()
        Me.Label38 = New Label()
        Me.txtMotherEduLevel = New TextBox()
        Me.txtMotherReligion = New TextBox()
        Me.txtMotherOccupation = New TextBox()
        Me.txtMotherEmailAddress = New TextBox()
        Me.txtMotherResidentialAddress = New TextBox()
        Me.txtMotherPostalAddress = New TextBox()
        Me.txtMotherLastName = New TextBox()
        Me.txtMotherPhone = New TextBox()
        Me.cboMotherTitle = New ComboBox()
        Me.txtMotherFirstName = New TextBox()
        Me.TabPage4 = New TabPage()
        Me.GroupBox6 = New GroupBox()
        Me.Label39 = New Label()
        Me.txtGuardianEduLevel = New TextBox()
        Me.Label41 = New Label()
        Me.txtGuardianRelationToStudent = New TextBox()
        Me.txtGuardianReligion = New TextBox()
        Me.txtGuardianOccupation = New TextBox()
        Me.txtGuardianEmailAddress = New TextBox()
        Me.txtGuardianResidentialAddress = New TextBox()
        Me.txtGuardianPostalAddress = New TextBox()
        Me.txtGuardianLastName = New TextBox()
        Me.txtGuardianPhone = New TextBox()
        Me.cboGuardianTitle = New ComboBox()
        Me.txtGuardianFirstName = New TextBox()
        Me.Label42 = New Label()
        Me.Label43 = New Label()
        Me.Label44 = New Label()
        Me.Label45 = New Label()
        Me.Label46 = New Label()
        Me.Label47 = New Label()
        Me.Label48 = New Label()
        Me.Label49 = New Label()
        Me.Label50 = New Label()
        Me.TabPage5 = New TabPage()
        Me.GroupBox7 = New GroupBox()
        Me.Label60 = New Label()
        Me.Label59 = New Label()
        Me.Label58 = New Label()
        Me.Label57 = New Label()
        Me.Label56 = New Label()
        Me.cboSpecify10 = New ComboBox()
        Me.cboSpecify9 = New ComboBox()
        Me.cboSpecify8 = New ComboBox()
        Me.cboSpecify7 = New ComboBox()
        Me.cboSpecify6 = New ComboBox()
        Me.txtSpecify7 = New TextBox()
        Me.txtSpecify8 = New TextBox()
        Me.txtSpecify9 = New TextBox()
        Me.txtSpecify10 = New TextBox()
        Me.txtSpecify6 = New TextBox()
        Me.cboSpecify4 = New ComboBox()
        Me.cboSpecify5 = New ComboBox()
        Me.txtSpecify5 = New TextBox()
        Me.cboSpecify1 = New ComboBox()
        Me.txtSpecify4 = New TextBox()
        Me.cboSpecify2 = New ComboBox()
        Me.txtSpecify3 = New TextBox()
        Me.txtSpecify2 = New TextBox()
        Me.cboSpecify3 = New ComboBox()
        Me.txtSpecify1 = New TextBox()
        Me.Label51 = New Label()
        Me.Label52 = New Label()
        Me.Label53 = New Label()
        Me.Label54 = New Label()
        Me.Label55 = New Label()
        Me.TabPage6 = New TabPage()
        Me.dgvAttendence = New DataGridView()
        Me.colAttendanceID = New DataGridViewTextBoxColumn()
        Me.colAttendanceAcademicYear = New DataGridViewComboBoxColumn()
        Me.colAttendanceTerm = New DataGridViewComboBoxColumn()
        Me.colAttendanceNo = New DataGridViewTextBoxColumn()
        Me.colOutOf = New DataGridViewTextBoxColumn()
        Me.colAttendanceType = New DataGridViewTextBoxColumn()
        Me.TabPage8 = New TabPage()
        Me.dgvConduct = New DataGridView()
        Me.colID = New DataGridViewTextBoxColumn()
        Me.colAcademicYear = New DataGridViewComboBoxColumn()
        Me.colTerm = New DataGridViewComboBoxColumn()
        Me.colConduct = New DataGridViewComboBoxColumn()
        Me.colInterest = New DataGridViewComboBoxColumn()
        Me.colTeacherRemark = New DataGridViewComboBoxColumn()
        Me.colHeadRemark = New DataGridViewComboBoxColumn()
        Me.colType = New DataGridViewTextBoxColumn()
        Me.colAttitude = New DataGridViewComboBoxColumn()
        Me.colHouseMaster = New DataGridViewComboBoxColumn()
        Me.TabPage9 = New TabPage()
        Me.dgvCredit = New DataGridView()
        Me.colCreditID = New DataGridViewTextBoxColumn()
        Me.colCreditType = New DataGridViewComboBoxColumn()
        Me.colAmount = New DataGridViewTextBoxColumn()
        Me.colCreditAcademicYear = New DataGridViewComboBoxColumn()
        Me.colCreditTerm = New DataGridViewComboBoxColumn()
        Me.colCredit = New DataGridViewTextBoxColumn()
        Me.colOriginalAmt = New DataGridViewTextBoxColumn()
        Me.TabPage10 = New TabPage()
        Me.Panel1 = New Panel()
        Me.cbomed4 = New ComboBox()
        Me.cbomed5 = New ComboBox()
        Me.txtmed5 = New TextBox()
        Me.cbomed1 = New ComboBox()
        Me.txtmed4 = New TextBox()
        Me.cbomed2 = New ComboBox()
        Me.txtmed3 = New TextBox()
        Me.txtmed2 = New TextBox()
        Me.cbomed3 = New ComboBox()
        Me.txtmed1 = New TextBox()
        Me.Label66 = New Label()
        Me.Label70 = New Label()
        Me.Label71 = New Label()
        Me.Label72 = New Label()
        Me.Label73 = New Label()
        Me.DOBErrorProvider = New ErrorProvider(Me.components)
        Me.PrintDocument1 = New Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New PrintingPreviewDialog()
        Me.PrintDocument2 = New Printing.PrintDocument()
        Me.GroupBox8 = New GroupBox()
        Me.btnSearchName = New Button()
        Me.Label16 = New Label()
        Me.rtbLastName = New RichTextBox()
        Me.rtbFirstName = New RichTextBox()
        Me.Label61 = New Label()
        Me.GroupBox9 = New GroupBox()
        Me.btnSearchID = New Button()
        Me.rtbIndexNo = New RichTextBox()
        Me.Label63 = New Label()
        Me.BindingNavigatorAddNewItem = New ToolStripButton()
        Me.BindingNavigatorCountItem = New ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New ToolStripButton()
        Me.BindingNavigatorSeparator = New ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New ToolStripButton()
        Me.BindingNavigatorSeparator2 = New ToolStripSeparator()
        Me.ToolStrip1 = New ToolStrip()
        Me.tsbSaveDetail = New ToolStripButton()
        Me.ToolStripSeparator1 = New ToolStripSeparator()
        Me.tsbTerminalReports = New ToolStripButton()
        Me.mnuGraphs = New ToolStripSplitButton()
        Me.mnuGraphClassReport = New ToolStripMenuItem()
        Me.mnuGraphSubjectReport = New ToolStripMenuItem()
        Me.ToolStripSeparator4 = New ToolStripSeparator()
        Me.tsbAccount = New ToolStripButton()
        Me.tsbMoveTo = New ToolStripButton()
        Me.tsbPromotion = New ToolStripButton()
        Me.ToolStripSeparator6 = New ToolStripSeparator()
        Me.tsbPrintDetails = New ToolStripButton()
        Me.tsbHelpInfo = New ToolStripButton()
        Me.tsbDelete = New ToolStripButton()
        Me.StudentBindingNavigator = New BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem1 = New ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem1 = New ToolStripButton()
        Me.BindingNavigatorMovePreviousItem1 = New ToolStripButton()
        Me.BindingNavigatorSeparator3 = New ToolStripSeparator()
        Me.BindingNavigatorPositionItem1 = New ToolStripTextBox()
        Me.BindingNavigatorSeparator4 = New ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem1 = New ToolStripButton()
        Me.BindingNavigatorMoveLastItem1 = New ToolStripButton()
        Me.BindingNavigatorSeparator5 = New ToolStripSeparator()
        Me.ProgramErrorProvider = New ErrorProvider(Me.components)
        Me.NoIDErrorProvider1 = New ErrorProvider(Me.components)
        Me.ClassErrorProvider = New ErrorProvider(Me.components)
        Me.SexErrorProvider = New ErrorProvider(Me.components)
        Me.HouseErrorProvider = New ErrorProvider(Me.components)
        Me.lblStudentName = New Label()
        Me.TableLayoutPanel1 = New TableLayoutPanel()
        Me.TableLayoutPanel2 = New TableLayoutPanel()
        Me.DataGridViewTextBoxColumn1 = New DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn2 = New DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn3 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn4 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn5 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn6 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn7 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn8 = New DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn9 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn10 = New DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn11 = New DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn12 = New DataGridViewComboBoxColumn()
        Me.DataGridViewComboBoxColumn13 = New DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tabStudentInfo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.picPhoto, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.nudCourseDuration, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.dgvAttendence, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.dgvConduct, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.dgvCredit, ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DOBErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.StudentBindingNavigator, ComponentModel.ISupportInitialize).BeginInit()
        Me.StudentBindingNavigator.SuspendLayout()
        CType(Me.ProgramErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoIDErrorProvider1, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClassErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseErrorProvider, ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(562, 438)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(98, 32)
        Me.btnSave.TabIndex = 110
        Me.btnSave.Text = "Next"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lsbStudent)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Controls.Add(Me.UseCustomCursorsCheck)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(3, 254)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 304)
        Me.GroupBox2.TabIndex = 113
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
        '
        'lsbStudent
        '
        Me.lsbStudent.Activation = ItemActivation.OneClick
        Me.lsbStudent.AllowColumnReorder = True
        Me.lsbStudent.Columns.AddRange(New ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbStudent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lsbStudent.FullRowSelect = True
        Me.lsbStudent.GridLines = True
        Me.lsbStudent.HideSelection = False
        Me.lsbStudent.Location = New System.Drawing.Point(4, 50)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(276, 520)
        Me.lsbStudent.TabIndex = 122
        Me.lsbStudent.UseCompatibleStateImageBehavior = False
        Me.lsbStudent.View = View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 107
        '
        'colHeaderName
        '
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 255
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.FlatStyle = FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(146, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(58, 23)
        Me.btnNext.TabIndex = 120
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.FlatStyle = FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(86, 20)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(58, 23)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.FlatStyle = FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(207, 20)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(58, 23)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.FlatStyle = FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(24, 20)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(58, 23)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'UseCustomCursorsCheck
        '
        Me.UseCustomCursorsCheck.AutoSize = True
        Me.UseCustomCursorsCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UseCustomCursorsCheck.Location = New System.Drawing.Point(176, 555)
        Me.UseCustomCursorsCheck.Name = "UseCustomCursorsCheck"
        Me.UseCustomCursorsCheck.Size = New System.Drawing.Size(81, 17)
        Me.UseCustomCursorsCheck.TabIndex = 118
        Me.UseCustomCursorsCheck.Text = "CheckBox1"
        Me.UseCustomCursorsCheck.UseVisualStyleBackColor = True
        Me.UseCustomCursorsCheck.Visible = False
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(24, 32)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(241, 21)
        Me.cboSelectClass.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.cboSelectClass)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 182)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(282, 66)
        Me.GroupBox3.TabIndex = 114
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Class/Form"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbSave.Enabled = False
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageScaling = ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(24, 24)
        Me.tsbSave.Text = "Save"
        '
        'tsbCut
        '
        Me.tsbCut.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbCut.Image = CType(resources.GetObject("tsbCut.Image"), System.Drawing.Image)
        Me.tsbCut.ImageScaling = ToolStripItemImageScaling.None
        Me.tsbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Size = New System.Drawing.Size(24, 24)
        Me.tsbCut.Text = "Cut"
        '
        'tsbCopy
        '
        Me.tsbCopy.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbCopy.Image = CType(resources.GetObject("tsbCopy.Image"), System.Drawing.Image)
        Me.tsbCopy.ImageScaling = ToolStripItemImageScaling.None
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Size = New System.Drawing.Size(24, 24)
        Me.tsbCopy.Text = "Copy"
        '
        'tsbPaste
        '
        Me.tsbPaste.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbPaste.Image = CType(resources.GetObject("tsbPaste.Image"), System.Drawing.Image)
        Me.tsbPaste.ImageScaling = ToolStripItemImageScaling.None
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
        'tsbCummulative
        '
        Me.tsbCummulative.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbCummulative.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCummulative.Name = "tsbCummulative"
        Me.tsbCummulative.Size = New System.Drawing.Size(24, 24)
        Me.tsbCummulative.Text = "Cummulative Record"
        '
        'tsbTerminalReport
        '
        Me.tsbTerminalReport.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbTerminalReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTerminalReport.Name = "tsbTerminalReport"
        Me.tsbTerminalReport.Size = New System.Drawing.Size(24, 24)
        Me.tsbTerminalReport.Text = "Terminal Report"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(36, 24)
        Me.ToolStripSplitButton1.Text = "Graphs"
        '
        'mnuClassPerformance
        '
        Me.mnuClassPerformance.Name = "mnuClassPerformance"
        Me.mnuClassPerformance.Size = New System.Drawing.Size(184, 22)
        Me.mnuClassPerformance.Text = "Class Performance"
        '
        'mnuSubjectPerformance
        '
        Me.mnuSubjectPerformance.Name = "mnuSubjectPerformance"
        Me.mnuSubjectPerformance.Size = New System.Drawing.Size(184, 22)
        Me.mnuSubjectPerformance.Text = "Subject Performance"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsbAccounts
        '
        Me.tsbAccounts.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbAccounts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAccounts.Name = "tsbAccounts"
        Me.tsbAccounts.Size = New System.Drawing.Size(24, 24)
        Me.tsbAccounts.Text = "Accounts"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 23)
        '
        'tsbMove
        '
        Me.tsbMove.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbMove.Image = CType(resources.GetObject("tsbMove.Image"), System.Drawing.Image)
        Me.tsbMove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMove.Name = "tsbMove"
        Me.tsbMove.Size = New System.Drawing.Size(24, 24)
        Me.tsbMove.Text = "Move"
        Me.tsbMove.ToolTipText = "Move to old student database"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tsbPrintPreview
        '
        Me.tsbPrintPreview.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbPrintPreview.Image = CType(resources.GetObject("tsbPrintPreview.Image"), System.Drawing.Image)
        Me.tsbPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreview.Name = "tsbPrintPreview"
        Me.tsbPrintPreview.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrintPreview.Text = "ToolStripButton1"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageScaling = ToolStripItemImageScaling.None
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrint.Text = "Print"
        '
        'tsbHelp
        '
        Me.tsbHelp.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageScaling = ToolStripItemImageScaling.None
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(24, 24)
        Me.tsbHelp.Text = "Help"
        '
        'tabStudentInfo
        '
        Me.tabStudentInfo.Controls.Add(Me.TabPage1)
        Me.tabStudentInfo.Controls.Add(Me.TabPage2)
        Me.tabStudentInfo.Controls.Add(Me.TabPage3)
        Me.tabStudentInfo.Controls.Add(Me.TabPage4)
        Me.tabStudentInfo.Controls.Add(Me.TabPage5)
        Me.tabStudentInfo.Controls.Add(Me.TabPage6)
        Me.tabStudentInfo.Controls.Add(Me.TabPage8)
        Me.tabStudentInfo.Controls.Add(Me.TabPage9)
        Me.tabStudentInfo.Controls.Add(Me.TabPage10)
        Me.tabStudentInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabStudentInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabStudentInfo.Location = New System.Drawing.Point(295, 3)
        Me.tabStudentInfo.Name = "tabStudentInfo"
        Me.tabStudentInfo.SelectedIndex = 0
        Me.tabStudentInfo.Size = New System.Drawing.Size(832, 559)
        Me.tabStudentInfo.TabIndex = 116
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage1.Controls.Add(Me.btnStartCam)
        Me.TabPage1.Controls.Add(Me.camSigStop)
        Me.TabPage1.Controls.Add(Me.picPhoto)
        Me.TabPage1.Controls.Add(Me.btnSigVideoFormat)
        Me.TabPage1.Controls.Add(Me.GroupBox10)
        Me.TabPage1.Controls.Add(Me.camSigCapture)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.btnClearImage)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cboResidentialArea)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label89)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.txtPhoneSMS)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtOldParentID)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.txtResidentialAddress)
        Me.TabPage1.Controls.Add(Me.txtFirstname)
        Me.TabPage1.Controls.Add(Me.txtEmailAddress)
        Me.TabPage1.Controls.Add(Me.txtLastName)
        Me.TabPage1.Controls.Add(Me.txtMiddlename)
        Me.TabPage1.Controls.Add(Me.cboClass)
        Me.TabPage1.Controls.Add(Me.txtParentID)
        Me.TabPage1.Controls.Add(Me.dtpDOB)
        Me.TabPage1.Controls.Add(Me.txtStudent_ID)
        Me.TabPage1.Controls.Add(Me.dtpDOA)
        Me.TabPage1.Controls.Add(Me.txtPlaceOfBirth)
        Me.TabPage1.Controls.Add(Me.cboSex)
        Me.TabPage1.Controls.Add(Me.Label67)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label68)
        Me.TabPage1.Controls.Add(Me.cboProgramme)
        Me.TabPage1.Controls.Add(Me.Label69)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.cboHouse)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.cboNationality)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.cboAcademicYear)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cboResidenceType)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label65)
        Me.TabPage1.Controls.Add(Me.txtPostalAddress)
        Me.TabPage1.Controls.Add(Me.cboStatus)
        Me.TabPage1.Controls.Add(Me.dtpDAC)
        Me.TabPage1.Controls.Add(Me.Label64)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.cboEducationLevel)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label62)
        Me.TabPage1.Controls.Add(Me.btnChangePhoto)
        Me.TabPage1.Controls.Add(Me.txtFilePath)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(824, 531)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Student Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnStartCam
        '
        Me.btnStartCam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartCam.ForeColor = System.Drawing.Color.Black
        Me.btnStartCam.Location = New System.Drawing.Point(166, 93)
        Me.btnStartCam.Name = "btnStartCam"
        Me.btnStartCam.Size = New System.Drawing.Size(126, 27)
        Me.btnStartCam.TabIndex = 162
        Me.btnStartCam.Text = "Start Camera"
        Me.btnStartCam.UseVisualStyleBackColor = True
        Me.btnStartCam.Visible = False
        '
        'camSigStop
        '
        Me.camSigStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.camSigStop.ForeColor = System.Drawing.Color.Black
        Me.camSigStop.Location = New System.Drawing.Point(299, 129)
        Me.camSigStop.Name = "camSigStop"
        Me.camSigStop.Size = New System.Drawing.Size(126, 27)
        Me.camSigStop.TabIndex = 163
        Me.camSigStop.Text = "Stop"
        Me.camSigStop.UseVisualStyleBackColor = True
        Me.camSigStop.Visible = False
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picPhoto.BorderStyle = BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(6, 23)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(147, 136)
        Me.picPhoto.SizeMode = PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 121
        Me.picPhoto.TabStop = False
        '
        'btnSigVideoFormat
        '
        Me.btnSigVideoFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSigVideoFormat.ForeColor = System.Drawing.Color.Black
        Me.btnSigVideoFormat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSigVideoFormat.Location = New System.Drawing.Point(433, 93)
        Me.btnSigVideoFormat.Name = "btnSigVideoFormat"
        Me.btnSigVideoFormat.Size = New System.Drawing.Size(126, 27)
        Me.btnSigVideoFormat.TabIndex = 160
        Me.btnSigVideoFormat.Text = "Video Settings"
        Me.btnSigVideoFormat.UseVisualStyleBackColor = True
        Me.btnSigVideoFormat.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lvwSubAvaliable)
        Me.GroupBox10.Controls.Add(Me.DropLocationLabel)
        Me.GroupBox10.Controls.Add(Me.btnRemoveAll)
        Me.GroupBox10.Controls.Add(Me.btnAddAll)
        Me.GroupBox10.Controls.Add(Me.btnAddOne)
        Me.GroupBox10.Controls.Add(Me.btnRemoveOne)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.nudCourseDuration)
        Me.GroupBox10.Controls.Add(Me.lvwSubStudOffered)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.lblNoSubjectOffered)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 526)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox10.Size = New System.Drawing.Size(800, 210)
        Me.GroupBox10.TabIndex = 164
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Subjects"
        '
        'lvwSubAvaliable
        '
        Me.lvwSubAvaliable.AllowDrop = True
        Me.lvwSubAvaliable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwSubAvaliable.HideSelection = False
        Me.lvwSubAvaliable.Location = New System.Drawing.Point(22, 50)
        Me.lvwSubAvaliable.Name = "lvwSubAvaliable"
        Me.lvwSubAvaliable.Size = New System.Drawing.Size(361, 114)
        Me.lvwSubAvaliable.Sorting = SortOrder.Ascending
        Me.lvwSubAvaliable.TabIndex = 130
        Me.lvwSubAvaliable.UseCompatibleStateImageBehavior = False
        Me.lvwSubAvaliable.View = View.List
        '
        'DropLocationLabel
        '
        Me.DropLocationLabel.Enabled = False
        Me.DropLocationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DropLocationLabel.Location = New System.Drawing.Point(526, 114)
        Me.DropLocationLabel.Name = "DropLocationLabel"
        Me.DropLocationLabel.Size = New System.Drawing.Size(120, 20)
        Me.DropLocationLabel.TabIndex = 124
        Me.DropLocationLabel.Visible = False
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.BackColor = System.Drawing.Color.Black
        Me.btnRemoveAll.FlatStyle = FlatStyle.Flat
        Me.btnRemoveAll.ForeColor = System.Drawing.Color.White
        Me.btnRemoveAll.Location = New System.Drawing.Point(392, 139)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveAll.TabIndex = 120
        Me.btnRemoveAll.Text = "<<"
        Me.btnRemoveAll.UseVisualStyleBackColor = False
        '
        'btnAddAll
        '
        Me.btnAddAll.BackColor = System.Drawing.Color.Black
        Me.btnAddAll.FlatStyle = FlatStyle.Flat
        Me.btnAddAll.ForeColor = System.Drawing.Color.White
        Me.btnAddAll.Location = New System.Drawing.Point(392, 65)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(75, 23)
        Me.btnAddAll.TabIndex = 119
        Me.btnAddAll.Text = ">>"
        Me.btnAddAll.UseVisualStyleBackColor = False
        '
        'btnAddOne
        '
        Me.btnAddOne.BackColor = System.Drawing.Color.Black
        Me.btnAddOne.FlatStyle = FlatStyle.Flat
        Me.btnAddOne.ForeColor = System.Drawing.Color.White
        Me.btnAddOne.Location = New System.Drawing.Point(392, 89)
        Me.btnAddOne.Name = "btnAddOne"
        Me.btnAddOne.Size = New System.Drawing.Size(75, 23)
        Me.btnAddOne.TabIndex = 118
        Me.btnAddOne.Text = ">"
        Me.btnAddOne.UseVisualStyleBackColor = False
        '
        'btnRemoveOne
        '
        Me.btnRemoveOne.BackColor = System.Drawing.Color.Black
        Me.btnRemoveOne.FlatStyle = FlatStyle.Flat
        Me.btnRemoveOne.ForeColor = System.Drawing.Color.White
        Me.btnRemoveOne.Location = New System.Drawing.Point(392, 114)
        Me.btnRemoveOne.Name = "btnRemoveOne"
        Me.btnRemoveOne.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveOne.TabIndex = 117
        Me.btnRemoveOne.Text = "<"
        Me.btnRemoveOne.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(25, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(123, 16)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Subjects Avaliable "
        '
        'nudCourseDuration
        '
        Me.nudCourseDuration.BackColor = System.Drawing.SystemColors.Control
        Me.nudCourseDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCourseDuration.Location = New System.Drawing.Point(734, 13)
        Me.nudCourseDuration.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudCourseDuration.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCourseDuration.Name = "nudCourseDuration"
        Me.nudCourseDuration.Size = New System.Drawing.Size(46, 22)
        Me.nudCourseDuration.TabIndex = 14
        Me.nudCourseDuration.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudCourseDuration.Visible = False
        '
        'lvwSubStudOffered
        '
        Me.lvwSubStudOffered.AllowDrop = True
        Me.lvwSubStudOffered.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwSubStudOffered.HideSelection = False
        Me.lvwSubStudOffered.Location = New System.Drawing.Point(522, 50)
        Me.lvwSubStudOffered.Name = "lvwSubStudOffered"
        Me.lvwSubStudOffered.Size = New System.Drawing.Size(255, 117)
        Me.lvwSubStudOffered.Sorting = SortOrder.Ascending
        Me.lvwSubStudOffered.TabIndex = 131
        Me.lvwSubStudOffered.UseCompatibleStateImageBehavior = False
        Me.lvwSubStudOffered.View = View.List
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(520, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(162, 16)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Subjects taken by Student"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNoSubjectOffered
        '
        Me.lblNoSubjectOffered.AutoSize = True
        Me.lblNoSubjectOffered.ForeColor = System.Drawing.Color.Red
        Me.lblNoSubjectOffered.Location = New System.Drawing.Point(696, 30)
        Me.lblNoSubjectOffered.Name = "lblNoSubjectOffered"
        Me.lblNoSubjectOffered.Size = New System.Drawing.Size(14, 15)
        Me.lblNoSubjectOffered.TabIndex = 132
        Me.lblNoSubjectOffered.Text = "0"
        '
        'camSigCapture
        '
        Me.camSigCapture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.camSigCapture.ForeColor = System.Drawing.Color.Black
        Me.camSigCapture.Location = New System.Drawing.Point(301, 93)
        Me.camSigCapture.Name = "camSigCapture"
        Me.camSigCapture.Size = New System.Drawing.Size(126, 27)
        Me.camSigCapture.TabIndex = 161
        Me.camSigCapture.Text = "Capture"
        Me.camSigCapture.UseVisualStyleBackColor = True
        Me.camSigCapture.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 16)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "First Name"
        '
        'btnClearImage
        '
        Me.btnClearImage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearImage.ForeColor = System.Drawing.Color.Black
        Me.btnClearImage.Location = New System.Drawing.Point(432, 129)
        Me.btnClearImage.Name = "btnClearImage"
        Me.btnClearImage.Size = New System.Drawing.Size(126, 27)
        Me.btnClearImage.TabIndex = 159
        Me.btnClearImage.Text = "Clear Image"
        Me.btnClearImage.UseVisualStyleBackColor = True
        Me.btnClearImage.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(430, 275)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Class/Form"
        '
        'cboResidentialArea
        '
        Me.cboResidentialArea.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboResidentialArea.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboResidentialArea.BackColor = System.Drawing.Color.White
        Me.cboResidentialArea.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboResidentialArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResidentialArea.FormattingEnabled = True
        Me.cboResidentialArea.Items.AddRange(New Object() {""})
        Me.cboResidentialArea.Location = New System.Drawing.Point(584, 364)
        Me.cboResidentialArea.Name = "cboResidentialArea"
        Me.cboResidentialArea.Size = New System.Drawing.Size(215, 23)
        Me.cboResidentialArea.TabIndex = 158
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(430, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Middle Name"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label89.Location = New System.Drawing.Point(430, 367)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(108, 16)
        Me.Label89.TabIndex = 157
        Me.Label89.Text = "Residential Area"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(7, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Last Name"
        '
        'txtPhoneSMS
        '
        Me.txtPhoneSMS.Location = New System.Drawing.Point(166, 461)
        Me.txtPhoneSMS.Mask = "9990000000"
        Me.txtPhoneSMS.Name = "txtPhoneSMS"
        Me.txtPhoneSMS.Size = New System.Drawing.Size(214, 21)
        Me.txtPhoneSMS.TabIndex = 156
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(430, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Gender"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(8, 466)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 15)
        Me.Label40.TabIndex = 154
        Me.Label40.Text = "Phone # for SMS"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(430, 243)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 16)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Date Of Birth"
        '
        'txtOldParentID
        '
        Me.txtOldParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOldParentID.Location = New System.Drawing.Point(613, 66)
        Me.txtOldParentID.Name = "txtOldParentID"
        Me.txtOldParentID.Size = New System.Drawing.Size(60, 20)
        Me.txtOldParentID.TabIndex = 153
        Me.txtOldParentID.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(7, 279)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 16)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Date Admitted"
        '
        'txtResidentialAddress
        '
        Me.txtResidentialAddress.BackColor = System.Drawing.Color.White
        Me.txtResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResidentialAddress.Location = New System.Drawing.Point(584, 334)
        Me.txtResidentialAddress.Name = "txtResidentialAddress"
        Me.txtResidentialAddress.Size = New System.Drawing.Size(215, 20)
        Me.txtResidentialAddress.TabIndex = 152
        '
        'txtFirstname
        '
        Me.txtFirstname.BackColor = System.Drawing.Color.White
        Me.txtFirstname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstname.Location = New System.Drawing.Point(166, 190)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(214, 20)
        Me.txtFirstname.TabIndex = 0
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.AccessibleDescription = ""
        Me.txtEmailAddress.BackColor = System.Drawing.Color.White
        Me.txtEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailAddress.Location = New System.Drawing.Point(584, 461)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(215, 20)
        Me.txtEmailAddress.TabIndex = 151
        '
        'txtLastName
        '
        Me.txtLastName.BackColor = System.Drawing.Color.White
        Me.txtLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastName.Location = New System.Drawing.Point(166, 218)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(214, 20)
        Me.txtLastName.TabIndex = 3
        '
        'txtMiddlename
        '
        Me.txtMiddlename.BackColor = System.Drawing.Color.White
        Me.txtMiddlename.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddlename.Location = New System.Drawing.Point(584, 183)
        Me.txtMiddlename.Name = "txtMiddlename"
        Me.txtMiddlename.Size = New System.Drawing.Size(215, 20)
        Me.txtMiddlename.TabIndex = 150
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboClass.BackColor = System.Drawing.Color.White
        Me.cboClass.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(584, 270)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(215, 24)
        Me.cboClass.TabIndex = 8
        '
        'txtParentID
        '
        Me.txtParentID.BackColor = System.Drawing.Color.White
        Me.txtParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtParentID.Location = New System.Drawing.Point(166, 247)
        Me.txtParentID.Name = "txtParentID"
        Me.txtParentID.ReadOnly = True
        Me.txtParentID.Size = New System.Drawing.Size(214, 20)
        Me.txtParentID.TabIndex = 149
        '
        'dtpDOB
        '
        Me.dtpDOB.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOB.CalendarTitleForeColor = System.Drawing.SystemColors.Control
        Me.dtpDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOB.Location = New System.Drawing.Point(584, 237)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(215, 22)
        Me.dtpDOB.TabIndex = 6
        '
        'txtStudent_ID
        '
        Me.txtStudent_ID.BackColor = System.Drawing.SystemColors.Control
        Me.txtStudent_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStudent_ID.Location = New System.Drawing.Point(245, 54)
        Me.txtStudent_ID.Name = "txtStudent_ID"
        Me.txtStudent_ID.ReadOnly = True
        Me.txtStudent_ID.Size = New System.Drawing.Size(314, 20)
        Me.txtStudent_ID.TabIndex = 148
        '
        'dtpDOA
        '
        Me.dtpDOA.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDOA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOA.Location = New System.Drawing.Point(166, 276)
        Me.dtpDOA.Name = "dtpDOA"
        Me.dtpDOA.Size = New System.Drawing.Size(214, 20)
        Me.dtpDOA.TabIndex = 7
        '
        'txtPlaceOfBirth
        '
        Me.txtPlaceOfBirth.BackColor = System.Drawing.Color.White
        Me.txtPlaceOfBirth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlaceOfBirth.Location = New System.Drawing.Point(166, 431)
        Me.txtPlaceOfBirth.Name = "txtPlaceOfBirth"
        Me.txtPlaceOfBirth.Size = New System.Drawing.Size(214, 20)
        Me.txtPlaceOfBirth.TabIndex = 147
        '
        'cboSex
        '
        Me.cboSex.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboSex.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboSex.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboSex.BackColor = System.Drawing.Color.White
        Me.cboSex.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.FormattingEnabled = True
        Me.cboSex.Location = New System.Drawing.Point(584, 210)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(215, 21)
        Me.cboSex.TabIndex = 4
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(7, 432)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(79, 15)
        Me.Label67.TabIndex = 146
        Me.Label67.Text = "Place of Birth"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(7, 309)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 16)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Programme"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(425, 500)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(92, 15)
        Me.Label68.TabIndex = 145
        Me.Label68.Text = "Admission Year"
        Me.Label68.Visible = False
        '
        'cboProgramme
        '
        Me.cboProgramme.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboProgramme.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboProgramme.BackColor = System.Drawing.Color.White
        Me.cboProgramme.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboProgramme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProgramme.FormattingEnabled = True
        Me.cboProgramme.Location = New System.Drawing.Point(166, 306)
        Me.cboProgramme.Name = "cboProgramme"
        Me.cboProgramme.Size = New System.Drawing.Size(214, 21)
        Me.cboProgramme.TabIndex = 9
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(430, 428)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(95, 15)
        Me.Label69.TabIndex = 144
        Me.Label69.Text = "Residence Type"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(430, 305)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "House"
        '
        'cboHouse
        '
        Me.cboHouse.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboHouse.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboHouse.BackColor = System.Drawing.Color.White
        Me.cboHouse.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboHouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHouse.FormattingEnabled = True
        Me.cboHouse.Items.AddRange(New Object() {""})
        Me.cboHouse.Location = New System.Drawing.Point(584, 302)
        Me.cboHouse.Name = "cboHouse"
        Me.cboHouse.Size = New System.Drawing.Size(215, 23)
        Me.cboHouse.TabIndex = 142
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(7, 340)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 26
        Me.Label11.Text = "Postal Address"
        '
        'cboNationality
        '
        Me.cboNationality.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboNationality.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboNationality.BackColor = System.Drawing.Color.White
        Me.cboNationality.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboNationality.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNationality.FormattingEnabled = True
        Me.cboNationality.Items.AddRange(New Object() {""})
        Me.cboNationality.Location = New System.Drawing.Point(584, 394)
        Me.cboNationality.Name = "cboNationality"
        Me.cboNationality.Size = New System.Drawing.Size(215, 23)
        Me.cboNationality.TabIndex = 139
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(430, 460)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "E-mail Address"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboAcademicYear.BackColor = System.Drawing.Color.White
        Me.cboAcademicYear.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Items.AddRange(New Object() {""})
        Me.cboAcademicYear.Location = New System.Drawing.Point(584, 499)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(214, 23)
        Me.cboAcademicYear.TabIndex = 140
        Me.cboAcademicYear.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(7, 371)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 16)
        Me.Label13.TabIndex = 28
        Me.Label13.Text = "Admission Commences"
        '
        'cboResidenceType
        '
        Me.cboResidenceType.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboResidenceType.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboResidenceType.BackColor = System.Drawing.Color.White
        Me.cboResidenceType.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboResidenceType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResidenceType.FormattingEnabled = True
        Me.cboResidenceType.Items.AddRange(New Object() {"Boarding", "Day"})
        Me.cboResidenceType.Location = New System.Drawing.Point(584, 427)
        Me.cboResidenceType.Name = "cboResidenceType"
        Me.cboResidenceType.Size = New System.Drawing.Size(215, 23)
        Me.cboResidenceType.TabIndex = 141
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(430, 336)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(130, 16)
        Me.Label14.TabIndex = 29
        Me.Label14.Text = "Residential Address"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(430, 396)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(71, 16)
        Me.Label65.TabIndex = 137
        Me.Label65.Text = "Nationality"
        '
        'txtPostalAddress
        '
        Me.txtPostalAddress.BackColor = System.Drawing.Color.White
        Me.txtPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostalAddress.Location = New System.Drawing.Point(166, 336)
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(214, 20)
        Me.txtPostalAddress.TabIndex = 11
        '
        'cboStatus
        '
        Me.cboStatus.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboStatus.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboStatus.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboStatus.BackColor = System.Drawing.Color.White
        Me.cboStatus.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Active", "Suspended", "Dismissed"})
        Me.cboStatus.Location = New System.Drawing.Point(166, 495)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(215, 21)
        Me.cboStatus.TabIndex = 136
        '
        'dtpDAC
        '
        Me.dtpDAC.CalendarMonthBackground = System.Drawing.SystemColors.Control
        Me.dtpDAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDAC.Location = New System.Drawing.Point(166, 367)
        Me.dtpDAC.Name = "dtpDAC"
        Me.dtpDAC.Size = New System.Drawing.Size(214, 20)
        Me.dtpDAC.TabIndex = 13
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(13, 496)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(45, 16)
        Me.Label64.TabIndex = 135
        Me.Label64.Text = "Status"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(7, 249)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 16)
        Me.Label28.TabIndex = 107
        Me.Label28.Text = "Parent ID"
        '
        'cboEducationLevel
        '
        Me.cboEducationLevel.AutoCompleteCustomSource.AddRange(New String() {"F", "M"})
        Me.cboEducationLevel.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboEducationLevel.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboEducationLevel.BackColor = System.Drawing.Color.White
        Me.cboEducationLevel.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboEducationLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEducationLevel.FormattingEnabled = True
        Me.cboEducationLevel.Items.AddRange(New Object() {""})
        Me.cboEducationLevel.Location = New System.Drawing.Point(166, 396)
        Me.cboEducationLevel.Name = "cboEducationLevel"
        Me.cboEducationLevel.Size = New System.Drawing.Size(214, 24)
        Me.cboEducationLevel.TabIndex = 133
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(164, 58)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(64, 15)
        Me.Label17.TabIndex = 113
        Me.Label17.Text = "Student ID"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(7, 401)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 16)
        Me.Label62.TabIndex = 128
        Me.Label62.Text = "Education Level"
        '
        'btnChangePhoto
        '
        Me.btnChangePhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangePhoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnChangePhoto.Location = New System.Drawing.Point(166, 129)
        Me.btnChangePhoto.Name = "btnChangePhoto"
        Me.btnChangePhoto.Size = New System.Drawing.Size(126, 27)
        Me.btnChangePhoto.TabIndex = 122
        Me.btnChangePhoto.Text = "Change Photo"
        Me.btnChangePhoto.UseVisualStyleBackColor = True
        '
        'txtFilePath
        '
        Me.txtFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.Location = New System.Drawing.Point(620, 64)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(60, 20)
        Me.txtFilePath.TabIndex = 123
        Me.txtFilePath.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(824, 531)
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
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(816, 523)
        Me.GroupBox4.TabIndex = 85
        Me.GroupBox4.TabStop = False
        '
        'txtFatherReligion
        '
        Me.txtFatherReligion.BackColor = System.Drawing.Color.White
        Me.txtFatherReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherReligion.Location = New System.Drawing.Point(183, 387)
        Me.txtFatherReligion.Name = "txtFatherReligion"
        Me.txtFatherReligion.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherReligion.TabIndex = 74
        '
        'txtFatherEduLevel
        '
        Me.txtFatherEduLevel.BackColor = System.Drawing.Color.White
        Me.txtFatherEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEduLevel.Location = New System.Drawing.Point(183, 312)
        Me.txtFatherEduLevel.Name = "txtFatherEduLevel"
        Me.txtFatherEduLevel.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherEduLevel.TabIndex = 72
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(25, 315)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(97, 15)
        Me.Label31.TabIndex = 84
        Me.Label31.Text = "Eductional Level"
        '
        'cboFatherTitle
        '
        Me.cboFatherTitle.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboFatherTitle.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboFatherTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboFatherTitle.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboFatherTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFatherTitle.FormattingEnabled = True
        Me.cboFatherTitle.Location = New System.Drawing.Point(183, 49)
        Me.cboFatherTitle.Name = "cboFatherTitle"
        Me.cboFatherTitle.Size = New System.Drawing.Size(110, 24)
        Me.cboFatherTitle.TabIndex = 65
        '
        'txtFatherOccupation
        '
        Me.txtFatherOccupation.BackColor = System.Drawing.Color.White
        Me.txtFatherOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherOccupation.Location = New System.Drawing.Point(183, 275)
        Me.txtFatherOccupation.Name = "txtFatherOccupation"
        Me.txtFatherOccupation.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherOccupation.TabIndex = 71
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(25, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 15)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Last Name"
        '
        'txtFatherEmailAddress
        '
        Me.txtFatherEmailAddress.BackColor = System.Drawing.Color.White
        Me.txtFatherEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEmailAddress.Location = New System.Drawing.Point(183, 349)
        Me.txtFatherEmailAddress.Name = "txtFatherEmailAddress"
        Me.txtFatherEmailAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherEmailAddress.TabIndex = 73
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(24, 166)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 15)
        Me.Label19.TabIndex = 82
        Me.Label19.Text = "Postal Address"
        '
        'txtFatherResidentialAddress
        '
        Me.txtFatherResidentialAddress.BackColor = System.Drawing.Color.White
        Me.txtFatherResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherResidentialAddress.Location = New System.Drawing.Point(183, 200)
        Me.txtFatherResidentialAddress.Name = "txtFatherResidentialAddress"
        Me.txtFatherResidentialAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherResidentialAddress.TabIndex = 69
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(25, 356)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(86, 15)
        Me.Label20.TabIndex = 81
        Me.Label20.Text = "Email Address"
        '
        'txtFatherPostalAddress
        '
        Me.txtFatherPostalAddress.BackColor = System.Drawing.Color.White
        Me.txtFatherPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPostalAddress.Location = New System.Drawing.Point(183, 162)
        Me.txtFatherPostalAddress.Name = "txtFatherPostalAddress"
        Me.txtFatherPostalAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherPostalAddress.TabIndex = 68
        '
        'txtFatherLastName
        '
        Me.txtFatherLastName.BackColor = System.Drawing.Color.White
        Me.txtFatherLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherLastName.Location = New System.Drawing.Point(183, 125)
        Me.txtFatherLastName.Name = "txtFatherLastName"
        Me.txtFatherLastName.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherLastName.TabIndex = 67
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(25, 390)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 15)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "Religion"
        '
        'txtFatherPhone
        '
        Me.txtFatherPhone.BackColor = System.Drawing.Color.White
        Me.txtFatherPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPhone.Location = New System.Drawing.Point(183, 237)
        Me.txtFatherPhone.Name = "txtFatherPhone"
        Me.txtFatherPhone.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherPhone.TabIndex = 70
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(24, 92)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 15)
        Me.Label22.TabIndex = 79
        Me.Label22.Text = "First Name"
        '
        'txtFatherFirstName
        '
        Me.txtFatherFirstName.BackColor = System.Drawing.Color.White
        Me.txtFatherFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherFirstName.Location = New System.Drawing.Point(183, 88)
        Me.txtFatherFirstName.Name = "txtFatherFirstName"
        Me.txtFatherFirstName.Size = New System.Drawing.Size(395, 23)
        Me.txtFatherFirstName.TabIndex = 66
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(24, 52)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 15)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "Title"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(24, 203)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(116, 15)
        Me.Label24.TabIndex = 78
        Me.Label24.Text = "Residential Address"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(24, 240)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 15)
        Me.Label25.TabIndex = 77
        Me.Label25.Text = "Home/Cell Phone"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(25, 278)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(69, 15)
        Me.Label26.TabIndex = 76
        Me.Label26.Text = "Occupation"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(824, 531)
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
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.FlatStyle = FlatStyle.Popup
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(822, 529)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(27, 315)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(97, 15)
        Me.Label27.TabIndex = 94
        Me.Label27.Text = "Eductional Level"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(30, 124)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(67, 15)
        Me.Label29.TabIndex = 93
        Me.Label29.Text = "Last Name"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(27, 162)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(88, 15)
        Me.Label30.TabIndex = 92
        Me.Label30.Text = "Postal Address"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(27, 353)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 15)
        Me.Label32.TabIndex = 91
        Me.Label32.Text = "Email Address"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(27, 392)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 15)
        Me.Label33.TabIndex = 90
        Me.Label33.Text = "Religion"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(29, 86)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 15)
        Me.Label34.TabIndex = 89
        Me.Label34.Text = "First Name"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(30, 53)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(30, 15)
        Me.Label35.TabIndex = 85
        Me.Label35.Text = "Title"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(27, 201)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(116, 15)
        Me.Label36.TabIndex = 88
        Me.Label36.Text = "Residential Address"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(27, 239)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(104, 15)
        Me.Label37.TabIndex = 87
        Me.Label37.Text = "Home/Cell Phone"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(27, 277)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 15)
        Me.Label38.TabIndex = 86
        Me.Label38.Text = "Occupation"
        '
        'txtMotherEduLevel
        '
        Me.txtMotherEduLevel.BackColor = System.Drawing.Color.White
        Me.txtMotherEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherEduLevel.Location = New System.Drawing.Point(189, 312)
        Me.txtMotherEduLevel.Name = "txtMotherEduLevel"
        Me.txtMotherEduLevel.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherEduLevel.TabIndex = 17
        '
        'txtMotherReligion
        '
        Me.txtMotherReligion.BackColor = System.Drawing.Color.White
        Me.txtMotherReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherReligion.Location = New System.Drawing.Point(189, 388)
        Me.txtMotherReligion.Name = "txtMotherReligion"
        Me.txtMotherReligion.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherReligion.TabIndex = 19
        '
        'txtMotherOccupation
        '
        Me.txtMotherOccupation.BackColor = System.Drawing.Color.White
        Me.txtMotherOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherOccupation.Location = New System.Drawing.Point(189, 274)
        Me.txtMotherOccupation.Name = "txtMotherOccupation"
        Me.txtMotherOccupation.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherOccupation.TabIndex = 16
        '
        'txtMotherEmailAddress
        '
        Me.txtMotherEmailAddress.BackColor = System.Drawing.Color.White
        Me.txtMotherEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherEmailAddress.Location = New System.Drawing.Point(189, 350)
        Me.txtMotherEmailAddress.Name = "txtMotherEmailAddress"
        Me.txtMotherEmailAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherEmailAddress.TabIndex = 18
        '
        'txtMotherResidentialAddress
        '
        Me.txtMotherResidentialAddress.BackColor = System.Drawing.Color.White
        Me.txtMotherResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherResidentialAddress.Location = New System.Drawing.Point(189, 197)
        Me.txtMotherResidentialAddress.Name = "txtMotherResidentialAddress"
        Me.txtMotherResidentialAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherResidentialAddress.TabIndex = 14
        '
        'txtMotherPostalAddress
        '
        Me.txtMotherPostalAddress.BackColor = System.Drawing.Color.White
        Me.txtMotherPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherPostalAddress.Location = New System.Drawing.Point(189, 159)
        Me.txtMotherPostalAddress.Name = "txtMotherPostalAddress"
        Me.txtMotherPostalAddress.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherPostalAddress.TabIndex = 13
        '
        'txtMotherLastName
        '
        Me.txtMotherLastName.BackColor = System.Drawing.Color.White
        Me.txtMotherLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherLastName.Location = New System.Drawing.Point(189, 121)
        Me.txtMotherLastName.Name = "txtMotherLastName"
        Me.txtMotherLastName.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherLastName.TabIndex = 12
        '
        'txtMotherPhone
        '
        Me.txtMotherPhone.BackColor = System.Drawing.Color.White
        Me.txtMotherPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherPhone.Location = New System.Drawing.Point(189, 236)
        Me.txtMotherPhone.Name = "txtMotherPhone"
        Me.txtMotherPhone.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherPhone.TabIndex = 15
        '
        'cboMotherTitle
        '
        Me.cboMotherTitle.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboMotherTitle.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboMotherTitle.BackColor = System.Drawing.Color.White
        Me.cboMotherTitle.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboMotherTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cboMotherTitle.FormattingEnabled = True
        Me.cboMotherTitle.Location = New System.Drawing.Point(189, 45)
        Me.cboMotherTitle.Name = "cboMotherTitle"
        Me.cboMotherTitle.Size = New System.Drawing.Size(110, 24)
        Me.cboMotherTitle.TabIndex = 10
        '
        'txtMotherFirstName
        '
        Me.txtMotherFirstName.BackColor = System.Drawing.Color.White
        Me.txtMotherFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtMotherFirstName.Location = New System.Drawing.Point(189, 83)
        Me.txtMotherFirstName.Name = "txtMotherFirstName"
        Me.txtMotherFirstName.Size = New System.Drawing.Size(395, 23)
        Me.txtMotherFirstName.TabIndex = 11
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(824, 531)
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
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.FlatStyle = FlatStyle.Popup
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBox6.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(822, 529)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(28, 324)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(97, 15)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "Eductional Level"
        '
        'txtGuardianEduLevel
        '
        Me.txtGuardianEduLevel.BackColor = System.Drawing.Color.White
        Me.txtGuardianEduLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianEduLevel.Location = New System.Drawing.Point(191, 321)
        Me.txtGuardianEduLevel.Name = "txtGuardianEduLevel"
        Me.txtGuardianEduLevel.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianEduLevel.TabIndex = 26
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(28, 443)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(115, 15)
        Me.Label41.TabIndex = 66
        Me.Label41.Text = "Relation To Student"
        '
        'txtGuardianRelationToStudent
        '
        Me.txtGuardianRelationToStudent.BackColor = System.Drawing.Color.White
        Me.txtGuardianRelationToStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianRelationToStudent.Location = New System.Drawing.Point(191, 438)
        Me.txtGuardianRelationToStudent.Name = "txtGuardianRelationToStudent"
        Me.txtGuardianRelationToStudent.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianRelationToStudent.TabIndex = 29
        '
        'txtGuardianReligion
        '
        Me.txtGuardianReligion.BackColor = System.Drawing.Color.White
        Me.txtGuardianReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianReligion.Location = New System.Drawing.Point(191, 401)
        Me.txtGuardianReligion.Name = "txtGuardianReligion"
        Me.txtGuardianReligion.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianReligion.TabIndex = 28
        '
        'txtGuardianOccupation
        '
        Me.txtGuardianOccupation.BackColor = System.Drawing.Color.White
        Me.txtGuardianOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianOccupation.Location = New System.Drawing.Point(191, 280)
        Me.txtGuardianOccupation.Name = "txtGuardianOccupation"
        Me.txtGuardianOccupation.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianOccupation.TabIndex = 25
        '
        'txtGuardianEmailAddress
        '
        Me.txtGuardianEmailAddress.BackColor = System.Drawing.Color.White
        Me.txtGuardianEmailAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianEmailAddress.Location = New System.Drawing.Point(191, 363)
        Me.txtGuardianEmailAddress.Name = "txtGuardianEmailAddress"
        Me.txtGuardianEmailAddress.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianEmailAddress.TabIndex = 27
        '
        'txtGuardianResidentialAddress
        '
        Me.txtGuardianResidentialAddress.BackColor = System.Drawing.Color.White
        Me.txtGuardianResidentialAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianResidentialAddress.Location = New System.Drawing.Point(191, 203)
        Me.txtGuardianResidentialAddress.Name = "txtGuardianResidentialAddress"
        Me.txtGuardianResidentialAddress.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianResidentialAddress.TabIndex = 23
        '
        'txtGuardianPostalAddress
        '
        Me.txtGuardianPostalAddress.BackColor = System.Drawing.Color.White
        Me.txtGuardianPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianPostalAddress.Location = New System.Drawing.Point(191, 167)
        Me.txtGuardianPostalAddress.Name = "txtGuardianPostalAddress"
        Me.txtGuardianPostalAddress.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianPostalAddress.TabIndex = 22
        '
        'txtGuardianLastName
        '
        Me.txtGuardianLastName.BackColor = System.Drawing.Color.White
        Me.txtGuardianLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianLastName.Location = New System.Drawing.Point(191, 132)
        Me.txtGuardianLastName.Name = "txtGuardianLastName"
        Me.txtGuardianLastName.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianLastName.TabIndex = 21
        '
        'txtGuardianPhone
        '
        Me.txtGuardianPhone.BackColor = System.Drawing.Color.White
        Me.txtGuardianPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianPhone.Location = New System.Drawing.Point(191, 241)
        Me.txtGuardianPhone.Name = "txtGuardianPhone"
        Me.txtGuardianPhone.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianPhone.TabIndex = 24
        '
        'cboGuardianTitle
        '
        Me.cboGuardianTitle.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Me.cboGuardianTitle.AutoCompleteSource = AutoCompleteSource.ListItems
        Me.cboGuardianTitle.BackColor = System.Drawing.Color.White
        Me.cboGuardianTitle.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboGuardianTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.cboGuardianTitle.FormattingEnabled = True
        Me.cboGuardianTitle.Location = New System.Drawing.Point(191, 53)
        Me.cboGuardianTitle.Name = "cboGuardianTitle"
        Me.cboGuardianTitle.Size = New System.Drawing.Size(110, 24)
        Me.cboGuardianTitle.TabIndex = 19
        '
        'txtGuardianFirstName
        '
        Me.txtGuardianFirstName.BackColor = System.Drawing.Color.White
        Me.txtGuardianFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.txtGuardianFirstName.Location = New System.Drawing.Point(191, 90)
        Me.txtGuardianFirstName.Name = "txtGuardianFirstName"
        Me.txtGuardianFirstName.Size = New System.Drawing.Size(371, 23)
        Me.txtGuardianFirstName.TabIndex = 20
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(28, 135)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(67, 15)
        Me.Label42.TabIndex = 62
        Me.Label42.Text = "Last Name"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(28, 171)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(88, 15)
        Me.Label43.TabIndex = 61
        Me.Label43.Text = "Postal Address"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(28, 367)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(86, 15)
        Me.Label44.TabIndex = 60
        Me.Label44.Text = "Email Address"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(28, 406)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(53, 15)
        Me.Label45.TabIndex = 59
        Me.Label45.Text = "Religion"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(28, 94)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(67, 15)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "First Name"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(28, 61)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(30, 15)
        Me.Label47.TabIndex = 57
        Me.Label47.Text = "Title"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(28, 206)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(116, 15)
        Me.Label48.TabIndex = 56
        Me.Label48.Text = "Residential Address"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(28, 244)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(104, 15)
        Me.Label49.TabIndex = 55
        Me.Label49.Text = "Home/Cell Phone"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(28, 283)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(69, 15)
        Me.Label50.TabIndex = 54
        Me.Label50.Text = "Occupation"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.BorderStyle = BorderStyle.FixedSingle
        Me.TabPage5.Controls.Add(Me.GroupBox7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(824, 531)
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
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(822, 529)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(22, 778)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(77, 15)
        Me.Label60.TabIndex = 127
        Me.Label60.Text = "Other Info 10"
        Me.Label60.Visible = False
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(22, 726)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(70, 15)
        Me.Label59.TabIndex = 126
        Me.Label59.Text = "Other Info 9"
        Me.Label59.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(22, 674)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(70, 15)
        Me.Label58.TabIndex = 125
        Me.Label58.Text = "Other Info 8"
        Me.Label58.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(22, 621)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 15)
        Me.Label57.TabIndex = 124
        Me.Label57.Text = "Other Info 7"
        Me.Label57.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(22, 564)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(70, 15)
        Me.Label56.TabIndex = 123
        Me.Label56.Text = "Other Info 6"
        Me.Label56.Visible = False
        '
        'cboSpecify10
        '
        Me.cboSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify10.FormattingEnabled = True
        Me.cboSpecify10.Location = New System.Drawing.Point(110, 778)
        Me.cboSpecify10.Name = "cboSpecify10"
        Me.cboSpecify10.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify10.TabIndex = 122
        Me.cboSpecify10.Visible = False
        '
        'cboSpecify9
        '
        Me.cboSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify9.FormattingEnabled = True
        Me.cboSpecify9.Location = New System.Drawing.Point(110, 722)
        Me.cboSpecify9.Name = "cboSpecify9"
        Me.cboSpecify9.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify9.TabIndex = 121
        Me.cboSpecify9.Visible = False
        '
        'cboSpecify8
        '
        Me.cboSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify8.FormattingEnabled = True
        Me.cboSpecify8.Location = New System.Drawing.Point(110, 667)
        Me.cboSpecify8.Name = "cboSpecify8"
        Me.cboSpecify8.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify8.TabIndex = 120
        Me.cboSpecify8.Visible = False
        '
        'cboSpecify7
        '
        Me.cboSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify7.FormattingEnabled = True
        Me.cboSpecify7.Location = New System.Drawing.Point(110, 613)
        Me.cboSpecify7.Name = "cboSpecify7"
        Me.cboSpecify7.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify7.TabIndex = 119
        Me.cboSpecify7.Visible = False
        '
        'cboSpecify6
        '
        Me.cboSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify6.FormattingEnabled = True
        Me.cboSpecify6.Location = New System.Drawing.Point(110, 555)
        Me.cboSpecify6.Name = "cboSpecify6"
        Me.cboSpecify6.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify6.TabIndex = 118
        Me.cboSpecify6.Visible = False
        '
        'txtSpecify7
        '
        Me.txtSpecify7.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify7.Location = New System.Drawing.Point(110, 637)
        Me.txtSpecify7.Name = "txtSpecify7"
        Me.txtSpecify7.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify7.TabIndex = 117
        Me.txtSpecify7.Visible = False
        '
        'txtSpecify8
        '
        Me.txtSpecify8.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify8.Location = New System.Drawing.Point(110, 693)
        Me.txtSpecify8.Name = "txtSpecify8"
        Me.txtSpecify8.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify8.TabIndex = 116
        Me.txtSpecify8.Visible = False
        '
        'txtSpecify9
        '
        Me.txtSpecify9.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify9.Location = New System.Drawing.Point(110, 749)
        Me.txtSpecify9.Name = "txtSpecify9"
        Me.txtSpecify9.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify9.TabIndex = 114
        Me.txtSpecify9.Visible = False
        '
        'txtSpecify10
        '
        Me.txtSpecify10.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify10.Location = New System.Drawing.Point(110, 806)
        Me.txtSpecify10.Name = "txtSpecify10"
        Me.txtSpecify10.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify10.TabIndex = 113
        Me.txtSpecify10.Visible = False
        '
        'txtSpecify6
        '
        Me.txtSpecify6.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify6.Location = New System.Drawing.Point(110, 581)
        Me.txtSpecify6.Name = "txtSpecify6"
        Me.txtSpecify6.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify6.TabIndex = 112
        Me.txtSpecify6.Visible = False
        '
        'cboSpecify4
        '
        Me.cboSpecify4.BackColor = System.Drawing.Color.White
        Me.cboSpecify4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify4.FormattingEnabled = True
        Me.cboSpecify4.Location = New System.Drawing.Point(110, 271)
        Me.cboSpecify4.Name = "cboSpecify4"
        Me.cboSpecify4.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify4.TabIndex = 34
        '
        'cboSpecify5
        '
        Me.cboSpecify5.BackColor = System.Drawing.Color.White
        Me.cboSpecify5.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify5.FormattingEnabled = True
        Me.cboSpecify5.Location = New System.Drawing.Point(110, 351)
        Me.cboSpecify5.Name = "cboSpecify5"
        Me.cboSpecify5.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify5.TabIndex = 36
        '
        'txtSpecify5
        '
        Me.txtSpecify5.BackColor = System.Drawing.Color.White
        Me.txtSpecify5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify5.Location = New System.Drawing.Point(110, 383)
        Me.txtSpecify5.Name = "txtSpecify5"
        Me.txtSpecify5.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify5.TabIndex = 37
        '
        'cboSpecify1
        '
        Me.cboSpecify1.BackColor = System.Drawing.Color.White
        Me.cboSpecify1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify1.FormattingEnabled = True
        Me.cboSpecify1.Location = New System.Drawing.Point(110, 54)
        Me.cboSpecify1.Name = "cboSpecify1"
        Me.cboSpecify1.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify1.TabIndex = 28
        '
        'txtSpecify4
        '
        Me.txtSpecify4.BackColor = System.Drawing.Color.White
        Me.txtSpecify4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify4.Location = New System.Drawing.Point(110, 305)
        Me.txtSpecify4.Name = "txtSpecify4"
        Me.txtSpecify4.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify4.TabIndex = 35
        '
        'cboSpecify2
        '
        Me.cboSpecify2.BackColor = System.Drawing.Color.White
        Me.cboSpecify2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify2.FormattingEnabled = True
        Me.cboSpecify2.Location = New System.Drawing.Point(110, 123)
        Me.cboSpecify2.Name = "cboSpecify2"
        Me.cboSpecify2.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify2.TabIndex = 30
        '
        'txtSpecify3
        '
        Me.txtSpecify3.BackColor = System.Drawing.Color.White
        Me.txtSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify3.Location = New System.Drawing.Point(110, 229)
        Me.txtSpecify3.Name = "txtSpecify3"
        Me.txtSpecify3.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify3.TabIndex = 33
        '
        'txtSpecify2
        '
        Me.txtSpecify2.BackColor = System.Drawing.Color.White
        Me.txtSpecify2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify2.Location = New System.Drawing.Point(110, 154)
        Me.txtSpecify2.Name = "txtSpecify2"
        Me.txtSpecify2.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify2.TabIndex = 31
        '
        'cboSpecify3
        '
        Me.cboSpecify3.BackColor = System.Drawing.Color.White
        Me.cboSpecify3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboSpecify3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify3.FormattingEnabled = True
        Me.cboSpecify3.Location = New System.Drawing.Point(110, 197)
        Me.cboSpecify3.Name = "cboSpecify3"
        Me.cboSpecify3.Size = New System.Drawing.Size(356, 24)
        Me.cboSpecify3.TabIndex = 32
        '
        'txtSpecify1
        '
        Me.txtSpecify1.BackColor = System.Drawing.Color.White
        Me.txtSpecify1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify1.Location = New System.Drawing.Point(110, 85)
        Me.txtSpecify1.Name = "txtSpecify1"
        Me.txtSpecify1.Size = New System.Drawing.Size(356, 23)
        Me.txtSpecify1.TabIndex = 29
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(22, 203)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(70, 15)
        Me.Label51.TabIndex = 85
        Me.Label51.Text = "Other Info 3"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(22, 127)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(70, 15)
        Me.Label52.TabIndex = 84
        Me.Label52.Text = "Other Info 2"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(22, 279)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 15)
        Me.Label53.TabIndex = 83
        Me.Label53.Text = "Other Info 4"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(22, 359)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(70, 15)
        Me.Label54.TabIndex = 82
        Me.Label54.Text = "Other Info 5"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(22, 59)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(70, 15)
        Me.Label55.TabIndex = 78
        Me.Label55.Text = "Other Info 1"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.dgvAttendence)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(824, 531)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Attendance"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'dgvAttendence
        '
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvAttendence.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttendence.BackgroundColor = System.Drawing.Color.White
        Me.dgvAttendence.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAttendence.Columns.AddRange(New DataGridViewColumn() {Me.colAttendanceID, Me.colAttendanceAcademicYear, Me.colAttendanceTerm, Me.colAttendanceNo, Me.colOutOf, Me.colAttendanceType})
        Me.dgvAttendence.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAttendence.Location = New System.Drawing.Point(3, 3)
        Me.dgvAttendence.Name = "dgvAttendence"
        Me.dgvAttendence.Size = New System.Drawing.Size(818, 525)
        Me.dgvAttendence.TabIndex = 0
        '
        'colAttendanceID
        '
        Me.colAttendanceID.HeaderText = "#"
        Me.colAttendanceID.Name = "colAttendanceID"
        Me.colAttendanceID.Visible = False
        Me.colAttendanceID.Width = 60
        '
        'colAttendanceAcademicYear
        '
        Me.colAttendanceAcademicYear.HeaderText = "Academic Year"
        Me.colAttendanceAcademicYear.Name = "colAttendanceAcademicYear"
        Me.colAttendanceAcademicYear.Resizable = DataGridViewTriState.True
        Me.colAttendanceAcademicYear.SortMode = DataGridViewColumnSortMode.Automatic
        Me.colAttendanceAcademicYear.Width = 120
        '
        'colAttendanceTerm
        '
        Me.colAttendanceTerm.HeaderText = "Term"
        Me.colAttendanceTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.colAttendanceTerm.Name = "colAttendanceTerm"
        '
        'colAttendanceNo
        '
        Me.colAttendanceNo.HeaderText = "Attendance"
        Me.colAttendanceNo.Name = "colAttendanceNo"
        Me.colAttendanceNo.Width = 150
        '
        'colOutOf
        '
        Me.colOutOf.HeaderText = "Out Of"
        Me.colOutOf.Name = "colOutOf"
        Me.colOutOf.Width = 150
        '
        'colAttendanceType
        '
        Me.colAttendanceType.HeaderText = "Type"
        Me.colAttendanceType.Name = "colAttendanceType"
        Me.colAttendanceType.Visible = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dgvConduct)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(824, 531)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Conduct"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dgvConduct
        '
        Me.dgvConduct.BackgroundColor = System.Drawing.Color.White
        Me.dgvConduct.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConduct.Columns.AddRange(New DataGridViewColumn() {Me.colID, Me.colAcademicYear, Me.colTerm, Me.colConduct, Me.colInterest, Me.colTeacherRemark, Me.colHeadRemark, Me.colType, Me.colAttitude, Me.colHouseMaster})
        Me.dgvConduct.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvConduct.Location = New System.Drawing.Point(3, 3)
        Me.dgvConduct.Name = "dgvConduct"
        Me.dgvConduct.Size = New System.Drawing.Size(818, 525)
        Me.dgvConduct.TabIndex = 1
        '
        'colID
        '
        Me.colID.HeaderText = "#"
        Me.colID.Name = "colID"
        Me.colID.Visible = False
        Me.colID.Width = 60
        '
        'colAcademicYear
        '
        Me.colAcademicYear.HeaderText = "Academic Year"
        Me.colAcademicYear.Name = "colAcademicYear"
        Me.colAcademicYear.Resizable = DataGridViewTriState.True
        Me.colAcademicYear.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'colTerm
        '
        Me.colTerm.HeaderText = "Term"
        Me.colTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.colTerm.Name = "colTerm"
        '
        'colConduct
        '
        Me.colConduct.HeaderText = "Conduct"
        Me.colConduct.Name = "colConduct"
        Me.colConduct.Resizable = DataGridViewTriState.True
        Me.colConduct.Width = 60
        '
        'colInterest
        '
        Me.colInterest.HeaderText = "Interest"
        Me.colInterest.Name = "colInterest"
        Me.colInterest.Resizable = DataGridViewTriState.True
        Me.colInterest.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'colTeacherRemark
        '
        Me.colTeacherRemark.HeaderText = "Teacher's Remark"
        Me.colTeacherRemark.Name = "colTeacherRemark"
        Me.colTeacherRemark.Resizable = DataGridViewTriState.True
        Me.colTeacherRemark.SortMode = DataGridViewColumnSortMode.Automatic
        Me.colTeacherRemark.Width = 150
        '
        'colHeadRemark
        '
        Me.colHeadRemark.HeaderText = "Head Teacher's Remark"
        Me.colHeadRemark.Name = "colHeadRemark"
        Me.colHeadRemark.Resizable = DataGridViewTriState.True
        Me.colHeadRemark.SortMode = DataGridViewColumnSortMode.Automatic
        Me.colHeadRemark.Width = 150
        '
        'colType
        '
        Me.colType.HeaderText = "Type"
        Me.colType.Name = "colType"
        Me.colType.Visible = False
        '
        'colAttitude
        '
        Me.colAttitude.HeaderText = "Attitude"
        Me.colAttitude.Name = "colAttitude"
        Me.colAttitude.Resizable = DataGridViewTriState.True
        Me.colAttitude.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'colHouseMaster
        '
        Me.colHouseMaster.HeaderText = "House Master/Mistress"
        Me.colHouseMaster.Name = "colHouseMaster"
        Me.colHouseMaster.Resizable = DataGridViewTriState.True
        Me.colHouseMaster.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dgvCredit)
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(824, 531)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Bursary/Scholarship "
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dgvCredit
        '
        Me.dgvCredit.BackgroundColor = System.Drawing.Color.White
        Me.dgvCredit.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCredit.Columns.AddRange(New DataGridViewColumn() {Me.colCreditID, Me.colCreditType, Me.colAmount, Me.colCreditAcademicYear, Me.colCreditTerm, Me.colCredit, Me.colOriginalAmt})
        Me.dgvCredit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCredit.EditMode = DataGridViewEditMode.EditOnKeystroke
        Me.dgvCredit.Location = New System.Drawing.Point(0, 0)
        Me.dgvCredit.Name = "dgvCredit"
        Me.dgvCredit.Size = New System.Drawing.Size(824, 531)
        Me.dgvCredit.TabIndex = 0
        '
        'colCreditID
        '
        Me.colCreditID.HeaderText = "CreditID"
        Me.colCreditID.Name = "colCreditID"
        Me.colCreditID.Visible = False
        '
        'colCreditType
        '
        Me.colCreditType.HeaderText = "Credit Type"
        Me.colCreditType.Name = "colCreditType"
        Me.colCreditType.Resizable = DataGridViewTriState.True
        Me.colCreditType.SortMode = DataGridViewColumnSortMode.Automatic
        Me.colCreditType.Width = 200
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Name = "colAmount"
        '
        'colCreditAcademicYear
        '
        Me.colCreditAcademicYear.HeaderText = "Academic Year"
        Me.colCreditAcademicYear.Name = "colCreditAcademicYear"
        Me.colCreditAcademicYear.Resizable = DataGridViewTriState.True
        Me.colCreditAcademicYear.SortMode = DataGridViewColumnSortMode.Automatic
        Me.colCreditAcademicYear.Width = 120
        '
        'colCreditTerm
        '
        Me.colCreditTerm.HeaderText = "Term"
        Me.colCreditTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.colCreditTerm.Name = "colCreditTerm"
        Me.colCreditTerm.Resizable = DataGridViewTriState.True
        Me.colCreditTerm.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'colCredit
        '
        Me.colCredit.HeaderText = "Column1"
        Me.colCredit.Name = "colCredit"
        Me.colCredit.Visible = False
        '
        'colOriginalAmt
        '
        Me.colOriginalAmt.HeaderText = "Original Amt"
        Me.colOriginalAmt.Name = "colOriginalAmt"
        Me.colOriginalAmt.Visible = False
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.Panel1)
        Me.TabPage10.Location = New System.Drawing.Point(4, 24)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(824, 531)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Medical Information"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.cbomed4)
        Me.Panel1.Controls.Add(Me.cbomed5)
        Me.Panel1.Controls.Add(Me.txtmed5)
        Me.Panel1.Controls.Add(Me.cbomed1)
        Me.Panel1.Controls.Add(Me.txtmed4)
        Me.Panel1.Controls.Add(Me.cbomed2)
        Me.Panel1.Controls.Add(Me.txtmed3)
        Me.Panel1.Controls.Add(Me.txtmed2)
        Me.Panel1.Controls.Add(Me.cbomed3)
        Me.Panel1.Controls.Add(Me.txtmed1)
        Me.Panel1.Controls.Add(Me.Label66)
        Me.Panel1.Controls.Add(Me.Label70)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.Label72)
        Me.Panel1.Controls.Add(Me.Label73)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(818, 525)
        Me.Panel1.TabIndex = 0
        '
        'cbomed4
        '
        Me.cbomed4.BackColor = System.Drawing.Color.White
        Me.cbomed4.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbomed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed4.FormattingEnabled = True
        Me.cbomed4.Location = New System.Drawing.Point(113, 255)
        Me.cbomed4.Name = "cbomed4"
        Me.cbomed4.Size = New System.Drawing.Size(416, 24)
        Me.cbomed4.TabIndex = 107
        '
        'cbomed5
        '
        Me.cbomed5.BackColor = System.Drawing.Color.White
        Me.cbomed5.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbomed5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed5.FormattingEnabled = True
        Me.cbomed5.Location = New System.Drawing.Point(113, 325)
        Me.cbomed5.Name = "cbomed5"
        Me.cbomed5.Size = New System.Drawing.Size(416, 24)
        Me.cbomed5.TabIndex = 109
        '
        'txtmed5
        '
        Me.txtmed5.BackColor = System.Drawing.Color.White
        Me.txtmed5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed5.Location = New System.Drawing.Point(113, 356)
        Me.txtmed5.Name = "txtmed5"
        Me.txtmed5.Size = New System.Drawing.Size(416, 23)
        Me.txtmed5.TabIndex = 110
        '
        'cbomed1
        '
        Me.cbomed1.BackColor = System.Drawing.Color.White
        Me.cbomed1.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbomed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed1.FormattingEnabled = True
        Me.cbomed1.Location = New System.Drawing.Point(113, 46)
        Me.cbomed1.Name = "cbomed1"
        Me.cbomed1.Size = New System.Drawing.Size(416, 24)
        Me.cbomed1.TabIndex = 101
        '
        'txtmed4
        '
        Me.txtmed4.BackColor = System.Drawing.Color.White
        Me.txtmed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed4.Location = New System.Drawing.Point(113, 286)
        Me.txtmed4.Name = "txtmed4"
        Me.txtmed4.Size = New System.Drawing.Size(416, 23)
        Me.txtmed4.TabIndex = 108
        '
        'cbomed2
        '
        Me.cbomed2.BackColor = System.Drawing.Color.White
        Me.cbomed2.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbomed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed2.FormattingEnabled = True
        Me.cbomed2.Location = New System.Drawing.Point(113, 115)
        Me.cbomed2.Name = "cbomed2"
        Me.cbomed2.Size = New System.Drawing.Size(416, 24)
        Me.cbomed2.TabIndex = 103
        '
        'txtmed3
        '
        Me.txtmed3.BackColor = System.Drawing.Color.White
        Me.txtmed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed3.Location = New System.Drawing.Point(113, 216)
        Me.txtmed3.Name = "txtmed3"
        Me.txtmed3.Size = New System.Drawing.Size(416, 23)
        Me.txtmed3.TabIndex = 106
        '
        'txtmed2
        '
        Me.txtmed2.BackColor = System.Drawing.Color.White
        Me.txtmed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed2.Location = New System.Drawing.Point(113, 146)
        Me.txtmed2.Name = "txtmed2"
        Me.txtmed2.Size = New System.Drawing.Size(416, 23)
        Me.txtmed2.TabIndex = 104
        '
        'cbomed3
        '
        Me.cbomed3.BackColor = System.Drawing.Color.White
        Me.cbomed3.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cbomed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed3.FormattingEnabled = True
        Me.cbomed3.Location = New System.Drawing.Point(113, 185)
        Me.cbomed3.Name = "cbomed3"
        Me.cbomed3.Size = New System.Drawing.Size(416, 24)
        Me.cbomed3.TabIndex = 105
        '
        'txtmed1
        '
        Me.txtmed1.BackColor = System.Drawing.Color.White
        Me.txtmed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed1.Location = New System.Drawing.Point(113, 76)
        Me.txtmed1.Name = "txtmed1"
        Me.txtmed1.Size = New System.Drawing.Size(416, 23)
        Me.txtmed1.TabIndex = 102
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(26, 190)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(70, 15)
        Me.Label66.TabIndex = 115
        Me.Label66.Text = "Other Info 3"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(26, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(70, 15)
        Me.Label70.TabIndex = 114
        Me.Label70.Text = "Other Info 2"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(26, 260)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(70, 15)
        Me.Label71.TabIndex = 113
        Me.Label71.Text = "Other Info 4"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(26, 330)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(70, 15)
        Me.Label72.TabIndex = 112
        Me.Label72.Text = "Other Info 5"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(26, 50)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(70, 15)
        Me.Label73.TabIndex = 111
        Me.Label73.Text = "Other Info 1"
        '
        'DOBErrorProvider
        '
        Me.DOBErrorProvider.ContainerControl = Me
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 301)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.rtbLastName)
        Me.GroupBox8.Controls.Add(Me.rtbFirstName)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(3, 80)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(282, 96)
        Me.GroupBox8.TabIndex = 160
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSearchName.ForeColor = System.Drawing.Color.Black
        Me.btnSearchName.Location = New System.Drawing.Point(190, 61)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(74, 22)
        Me.btnSearchName.TabIndex = 129
        Me.btnSearchName.Text = "Search"
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(6, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 15)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "First Name"
        '
        'rtbLastName
        '
        Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLastName.Location = New System.Drawing.Point(82, 64)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(102, 21)
        Me.rtbLastName.TabIndex = 128
        Me.rtbLastName.Text = ""
        '
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(82, 36)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(102, 21)
        Me.rtbFirstName.TabIndex = 126
        Me.rtbFirstName.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(7, 68)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 15)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(282, 71)
        Me.GroupBox9.TabIndex = 159
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.btnSearchID.ForeColor = System.Drawing.Color.Black
        Me.btnSearchID.Location = New System.Drawing.Point(190, 32)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(74, 23)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.Text = "Search"
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(82, 33)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(102, 21)
        Me.rtbIndexNo.TabIndex = 126
        Me.rtbIndexNo.Text = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(6, 37)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(64, 15)
        Me.Label63.TabIndex = 125
        Me.Label63.Text = "Student ID"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 20)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New ToolStripItem() {Me.tsbSaveDetail, Me.ToolStripSeparator1, Me.tsbTerminalReports, Me.mnuGraphs, Me.ToolStripSeparator4, Me.tsbAccount, Me.tsbMoveTo, Me.tsbPromotion, Me.ToolStripSeparator6, Me.tsbPrintDetails, Me.tsbHelpInfo, Me.tsbDelete})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1130, 27)
        Me.ToolStrip1.TabIndex = 115
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSaveDetail
        '
        Me.tsbSaveDetail.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbSaveDetail.Image = CType(resources.GetObject("tsbSaveDetail.Image"), System.Drawing.Image)
        Me.tsbSaveDetail.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveDetail.Name = "tsbSaveDetail"
        Me.tsbSaveDetail.Size = New System.Drawing.Size(24, 24)
        Me.tsbSaveDetail.Text = "Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'tsbTerminalReports
        '
        Me.tsbTerminalReports.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbTerminalReports.Image = My.Resources.Resources.graph
        Me.tsbTerminalReports.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbTerminalReports.Name = "tsbTerminalReports"
        Me.tsbTerminalReports.Size = New System.Drawing.Size(24, 24)
        Me.tsbTerminalReports.Text = "Terminal Report"
        '
        'mnuGraphs
        '
        Me.mnuGraphs.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.mnuGraphs.DropDownItems.AddRange(New ToolStripItem() {Me.mnuGraphClassReport, Me.mnuGraphSubjectReport})
        Me.mnuGraphs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuGraphs.Name = "mnuGraphs"
        Me.mnuGraphs.Size = New System.Drawing.Size(16, 24)
        Me.mnuGraphs.Text = "Performance Graphs"
        '
        'mnuGraphClassReport
        '
        Me.mnuGraphClassReport.Name = "mnuGraphClassReport"
        Me.mnuGraphClassReport.Size = New System.Drawing.Size(151, 22)
        Me.mnuGraphClassReport.Text = "Class Report"
        '
        'mnuGraphSubjectReport
        '
        Me.mnuGraphSubjectReport.Name = "mnuGraphSubjectReport"
        Me.mnuGraphSubjectReport.Size = New System.Drawing.Size(151, 22)
        Me.mnuGraphSubjectReport.Text = "Subject Report"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tsbAccount
        '
        Me.tsbAccount.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbAccount.Image = My.Resources.Resources.account
        Me.tsbAccount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAccount.Name = "tsbAccount"
        Me.tsbAccount.Size = New System.Drawing.Size(24, 24)
        Me.tsbAccount.Text = "Account"
        '
        'tsbMoveTo
        '
        Me.tsbMoveTo.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbMoveTo.Image = My.Resources.Resources.move_student
        Me.tsbMoveTo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbMoveTo.Name = "tsbMoveTo"
        Me.tsbMoveTo.Size = New System.Drawing.Size(24, 24)
        Me.tsbMoveTo.Text = "Move to old student database"
        '
        'tsbPromotion
        '
        Me.tsbPromotion.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbPromotion.Image = My.Resources.Resources.promote
        Me.tsbPromotion.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPromotion.Name = "tsbPromotion"
        Me.tsbPromotion.Size = New System.Drawing.Size(24, 24)
        Me.tsbPromotion.Text = "Promote to next level"
        Me.tsbPromotion.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'tsbPrintDetails
        '
        Me.tsbPrintDetails.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbPrintDetails.Image = CType(resources.GetObject("tsbPrintDetails.Image"), System.Drawing.Image)
        Me.tsbPrintDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintDetails.Name = "tsbPrintDetails"
        Me.tsbPrintDetails.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrintDetails.Text = "Print Details"
        '
        'tsbHelpInfo
        '
        Me.tsbHelpInfo.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbHelpInfo.Image = CType(resources.GetObject("tsbHelpInfo.Image"), System.Drawing.Image)
        Me.tsbHelpInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelpInfo.Name = "tsbHelpInfo"
        Me.tsbHelpInfo.Size = New System.Drawing.Size(24, 24)
        Me.tsbHelpInfo.Text = "Help"
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 24)
        Me.tsbDelete.Text = "ToolStripButton1"
        Me.tsbDelete.Visible = False
        '
        'StudentBindingNavigator
        '
        Me.StudentBindingNavigator.AddNewItem = Nothing
        Me.StudentBindingNavigator.CountItem = Me.BindingNavigatorCountItem1
        Me.StudentBindingNavigator.DeleteItem = Nothing
        Me.StudentBindingNavigator.Dock = System.Windows.Forms.DockStyle.None
        Me.StudentBindingNavigator.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StudentBindingNavigator.Items.AddRange(New ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5})
        Me.StudentBindingNavigator.Location = New System.Drawing.Point(916, 0)
        Me.StudentBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.StudentBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.StudentBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.StudentBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.StudentBindingNavigator.Name = "StudentBindingNavigator"
        Me.StudentBindingNavigator.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.StudentBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem1
        Me.StudentBindingNavigator.Size = New System.Drawing.Size(214, 27)
        Me.StudentBindingNavigator.TabIndex = 111
        Me.StudentBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(35, 24)
        Me.BindingNavigatorCountItem1.Text = "of {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Total number of items"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem1.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem1.Text = "Move previous"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem1.AutoSize = False
        Me.BindingNavigatorPositionItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem1.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem1.Text = "Move last"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'ProgramErrorProvider
        '
        Me.ProgramErrorProvider.ContainerControl = Me
        '
        'NoIDErrorProvider1
        '
        Me.NoIDErrorProvider1.ContainerControl = Me
        '
        'ClassErrorProvider
        '
        Me.ClassErrorProvider.ContainerControl = Me
        '
        'SexErrorProvider
        '
        Me.SexErrorProvider.ContainerControl = Me
        '
        'HouseErrorProvider
        '
        Me.HouseErrorProvider.ContainerControl = Me
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Location = New System.Drawing.Point(259, 9)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(0, 13)
        Me.lblStudentName.TabIndex = 161
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 292.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tabStudentInfo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 27)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1130, 565)
        Me.TableLayoutPanel1.TabIndex = 162
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox9, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 2)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 77.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 102.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 72.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New RowStyle(SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(288, 561)
        Me.TableLayoutPanel2.TabIndex = 117
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "#"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 60
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Academic Year"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn1.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn1.Width = 120
        '
        'DataGridViewComboBoxColumn2
        '
        Me.DataGridViewComboBoxColumn2.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn2.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.DataGridViewComboBoxColumn2.Name = "DataGridViewComboBoxColumn2"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Attendance"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Out Of"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "#"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Conduct"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn5.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewComboBoxColumn3
        '
        Me.DataGridViewComboBoxColumn3.HeaderText = "Academic Year"
        Me.DataGridViewComboBoxColumn3.Name = "DataGridViewComboBoxColumn3"
        Me.DataGridViewComboBoxColumn3.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn3.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn3.Width = 150
        '
        'DataGridViewComboBoxColumn4
        '
        Me.DataGridViewComboBoxColumn4.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn4.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.DataGridViewComboBoxColumn4.Name = "DataGridViewComboBoxColumn4"
        '
        'DataGridViewComboBoxColumn5
        '
        Me.DataGridViewComboBoxColumn5.DisplayStyle = DataGridViewComboBoxDisplayStyle.ComboBox
        Me.DataGridViewComboBoxColumn5.HeaderText = "Academic Year"
        Me.DataGridViewComboBoxColumn5.Name = "DataGridViewComboBoxColumn5"
        Me.DataGridViewComboBoxColumn5.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn5.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn5.Width = 120
        '
        'DataGridViewComboBoxColumn6
        '
        Me.DataGridViewComboBoxColumn6.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn6.Name = "DataGridViewComboBoxColumn6"
        Me.DataGridViewComboBoxColumn6.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn6.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn6.Width = 120
        '
        'DataGridViewComboBoxColumn7
        '
        Me.DataGridViewComboBoxColumn7.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn7.Name = "DataGridViewComboBoxColumn7"
        Me.DataGridViewComboBoxColumn7.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn7.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn7.Width = 150
        '
        'DataGridViewComboBoxColumn8
        '
        Me.DataGridViewComboBoxColumn8.HeaderText = "Head Teacher's Remark"
        Me.DataGridViewComboBoxColumn8.Name = "DataGridViewComboBoxColumn8"
        Me.DataGridViewComboBoxColumn8.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn8.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn8.Width = 150
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn6.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 200
        '
        'DataGridViewComboBoxColumn9
        '
        Me.DataGridViewComboBoxColumn9.HeaderText = "Credit Type"
        Me.DataGridViewComboBoxColumn9.Name = "DataGridViewComboBoxColumn9"
        Me.DataGridViewComboBoxColumn9.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn9.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn9.Width = 200
        '
        'DataGridViewComboBoxColumn10
        '
        Me.DataGridViewComboBoxColumn10.HeaderText = "Academic Year"
        Me.DataGridViewComboBoxColumn10.Name = "DataGridViewComboBoxColumn10"
        Me.DataGridViewComboBoxColumn10.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn10.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn10.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 150
        '
        'DataGridViewComboBoxColumn11
        '
        Me.DataGridViewComboBoxColumn11.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn11.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.DataGridViewComboBoxColumn11.Name = "DataGridViewComboBoxColumn11"
        Me.DataGridViewComboBoxColumn11.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn11.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn11.Width = 200
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn8.Width = 200
        '
        'DataGridViewComboBoxColumn12
        '
        Me.DataGridViewComboBoxColumn12.HeaderText = "Academic Year"
        Me.DataGridViewComboBoxColumn12.Name = "DataGridViewComboBoxColumn12"
        Me.DataGridViewComboBoxColumn12.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn12.SortMode = DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn12.Width = 120
        '
        'DataGridViewComboBoxColumn13
        '
        Me.DataGridViewComboBoxColumn13.HeaderText = "Term"
        Me.DataGridViewComboBoxColumn13.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.DataGridViewComboBoxColumn13.Name = "DataGridViewComboBoxColumn13"
        Me.DataGridViewComboBoxColumn13.Resizable = DataGridViewTriState.True
        Me.DataGridViewComboBoxColumn13.SortMode = DataGridViewColumnSortMode.Automatic
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Resizable = DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn9.Visible = False
        Me.DataGridViewTextBoxColumn9.Width = 200
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Name"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Resizable = DataGridViewTriState.True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 200
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Original Amt"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'EditStudentInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 609)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.StudentBindingNavigator)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.btnSave)
        Me.KeyPreview = True
        Me.Name = "EditStudentInfo"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Student Information"
        Me.WindowState = FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.tabStudentInfo.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.picPhoto, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.nudCourseDuration, ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabPage6.ResumeLayout(False)
        CType(Me.dgvAttendence, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        CType(Me.dgvConduct, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.dgvCredit, ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DOBErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.StudentBindingNavigator, ComponentModel.ISupportInitialize).EndInit()
        Me.StudentBindingNavigator.ResumeLayout(False)
        Me.StudentBindingNavigator.PerformLayout()
        CType(Me.ProgramErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoIDErrorProvider1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClassErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseErrorProvider, ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

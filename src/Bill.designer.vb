Partial Class Bill
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Bill))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.OtherfeesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbSMS = New System.Windows.Forms.ToolStripButton()
        Me.tsbStudentLedger = New System.Windows.Forms.ToolStripButton()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.grbClass = New System.Windows.Forms.GroupBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = New System.Windows.Forms.ColumnHeader()
        Me.colHeaderName = New System.Windows.Forms.ColumnHeader()
        Me.lstSelectedFees = New System.Windows.Forms.ListBox()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SasDataSetBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSchoolFeeCedis = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblSchFeesDebit = New System.Windows.Forms.Label()
        Me.lblOriginValue = New System.Windows.Forms.Label()
        Me.lblTotalValue = New System.Windows.Forms.Label()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.lblSchFeeCredit = New System.Windows.Forms.Label()
        Me.lblNewValue = New System.Windows.Forms.Label()
        Me.lblTotalBill = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.dgvFees = New System.Windows.Forms.DataGridView()
        Me.colFeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grbTerm = New System.Windows.Forms.GroupBox()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.lblTotalCredit = New System.Windows.Forms.Label()
        Me.lblProgramme = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.txtRowCount = New System.Windows.Forms.Label()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.lblArrears = New System.Windows.Forms.Label()
        Me.lblFeeLabel = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblArrearLabel = New System.Windows.Forms.Label()
        Me.lblCreditLabel = New System.Windows.Forms.Label()
        Me.lblTotalFeeLabel = New System.Windows.Forms.Label()
        Me.lblSchFeesDebitCedis = New System.Windows.Forms.Label()
        Me.lblTotalCreditLabel = New System.Windows.Forms.Label()
        Me.lblAmtCredit = New System.Windows.Forms.Label()
        Me.lblSchFeesCreditCedis = New System.Windows.Forms.Label()
        Me.lblTotalAmtDue = New System.Windows.Forms.Label()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.lblScholarshipLabel = New System.Windows.Forms.Label()
        Me.lblScholarship = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblFeeForTerm = New System.Windows.Forms.Label()
        Me.lblOutstandingAmt = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.OtherfeesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.grbClass.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.SasDataSetBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvFees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbTerm.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(100, 31)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(58, 32)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'OtherfeesBindingSource
        '
        Me.OtherfeesBindingSource.DataMember = "otherfees"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrint.Text = "Print Receipt"
        '
        'tsbHelp
        '
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(23, 22)
        Me.tsbHelp.Text = "Help"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(165, 31)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(58, 32)
        Me.btnNext.TabIndex = 120
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbPrint, Me.tsbHelp, Me.tsbSMS, Me.tsbStudentLedger})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1220, 25)
        Me.ToolStrip1.TabIndex = 128
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = My.Resources.Resources.save_on
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(23, 22)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.Visible = False
        '
        'tsbSMS
        '
        Me.tsbSMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSMS.Image = My.Resources.Resources.sms
        Me.tsbSMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSMS.Name = "tsbSMS"
        Me.tsbSMS.Size = New System.Drawing.Size(23, 22)
        Me.tsbSMS.Text = "Text Bill to Parent"
        '
        'tsbStudentLedger
        '
        Me.tsbStudentLedger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStudentLedger.Image = My.Resources.Resources.student_ledger
        Me.tsbStudentLedger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStudentLedger.Name = "tsbStudentLedger"
        Me.tsbStudentLedger.Size = New System.Drawing.Size(23, 22)
        Me.tsbStudentLedger.Text = "Student Ledger"
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(230, 31)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(58, 32)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'grbClass
        '
        Me.grbClass.Controls.Add(Me.cboClass)
        Me.grbClass.Enabled = False
        Me.grbClass.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.grbClass.ForeColor = System.Drawing.Color.White
        Me.grbClass.Location = New System.Drawing.Point(4, 340)
        Me.grbClass.Name = "grbClass"
        Me.grbClass.Size = New System.Drawing.Size(304, 62)
        Me.grbClass.TabIndex = 126
        Me.grbClass.TabStop = False
        Me.grbClass.Text = "Class/Form"
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(67, 27)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(220, 24)
        Me.cboClass.TabIndex = 0
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(30, 31)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(58, 32)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lsbStudent)
        Me.GroupBox2.Controls.Add(Me.lstSelectedFees)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(4, 405)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 347)
        Me.GroupBox2.TabIndex = 127
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
        '
        'lsbStudent
        '
        Me.lsbStudent.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbStudent.AllowColumnReorder = True
        Me.lsbStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStudent.Enabled = False
        Me.lsbStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbStudent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lsbStudent.FullRowSelect = True
        Me.lsbStudent.GridLines = True
        Me.lsbStudent.HideSelection = False
        Me.lsbStudent.Location = New System.Drawing.Point(5, 69)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(294, 275)
        Me.lsbStudent.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbStudent.TabIndex = 123
        Me.lsbStudent.UseCompatibleStateImageBehavior = False
        Me.lsbStudent.View = System.Windows.Forms.View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 83
        '
        'colHeaderName
        '
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 197
        '
        'lstSelectedFees
        '
        Me.lstSelectedFees.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSelectedFees.FormattingEnabled = True
        Me.lstSelectedFees.ItemHeight = 17
        Me.lstSelectedFees.Location = New System.Drawing.Point(4, 237)
        Me.lstSelectedFees.Name = "lstSelectedFees"
        Me.lstSelectedFees.Size = New System.Drawing.Size(182, 157)
        Me.lstSelectedFees.TabIndex = 121
        Me.lstSelectedFees.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(324, 65)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(89, 17)
        Me.Label33.TabIndex = 164
        Me.Label33.Text = "Student ID:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Location = New System.Drawing.Point(427, 65)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(12, 16)
        Me.lblStudentID.TabIndex = 165
        Me.lblStudentID.Text = "."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(324, 108)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 17)
        Me.Label35.TabIndex = 166
        Me.Label35.Text = "Name:"
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Location = New System.Drawing.Point(382, 108)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(12, 16)
        Me.lblStudentName.TabIndex = 167
        Me.lblStudentName.Text = "."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(326, 325)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(185, 37)
        Me.Label7.TabIndex = 195
        Me.Label7.Text = "School Fees"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSchoolFeeCedis
        '
        Me.lblSchoolFeeCedis.BackColor = System.Drawing.Color.LightGray
        Me.lblSchoolFeeCedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchoolFeeCedis.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblSchoolFeeCedis.Location = New System.Drawing.Point(414, 720)
        Me.lblSchoolFeeCedis.Name = "lblSchoolFeeCedis"
        Me.lblSchoolFeeCedis.Size = New System.Drawing.Size(77, 29)
        Me.lblSchoolFeeCedis.TabIndex = 213
        Me.lblSchoolFeeCedis.Text = "GHC"
        Me.lblSchoolFeeCedis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.LightGray
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label53.Location = New System.Drawing.Point(314, 720)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(99, 29)
        Me.Label53.TabIndex = 212
        Me.Label53.Text = "Total Fees"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSchFeesDebit
        '
        Me.lblSchFeesDebit.AutoSize = True
        Me.lblSchFeesDebit.Location = New System.Drawing.Point(280, 2)
        Me.lblSchFeesDebit.Name = "lblSchFeesDebit"
        Me.lblSchFeesDebit.Size = New System.Drawing.Size(16, 16)
        Me.lblSchFeesDebit.TabIndex = 225
        Me.lblSchFeesDebit.Text = "0"
        Me.lblSchFeesDebit.Visible = False
        '
        'lblOriginValue
        '
        Me.lblOriginValue.AutoSize = True
        Me.lblOriginValue.Location = New System.Drawing.Point(364, 0)
        Me.lblOriginValue.Name = "lblOriginValue"
        Me.lblOriginValue.Size = New System.Drawing.Size(16, 16)
        Me.lblOriginValue.TabIndex = 226
        Me.lblOriginValue.Text = "0"
        Me.lblOriginValue.Visible = False
        '
        'lblTotalValue
        '
        Me.lblTotalValue.AutoSize = True
        Me.lblTotalValue.Location = New System.Drawing.Point(427, 2)
        Me.lblTotalValue.Name = "lblTotalValue"
        Me.lblTotalValue.Size = New System.Drawing.Size(16, 16)
        Me.lblTotalValue.TabIndex = 227
        Me.lblTotalValue.Text = "0"
        Me.lblTotalValue.Visible = False
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Location = New System.Drawing.Point(233, 2)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(55, 16)
        Me.lblIndex.TabIndex = 229
        Me.lblIndex.Text = "lblIndex"
        Me.lblIndex.Visible = False
        '
        'lblSchFeeCredit
        '
        Me.lblSchFeeCredit.AutoSize = True
        Me.lblSchFeeCredit.Location = New System.Drawing.Point(280, 16)
        Me.lblSchFeeCredit.Name = "lblSchFeeCredit"
        Me.lblSchFeeCredit.Size = New System.Drawing.Size(16, 16)
        Me.lblSchFeeCredit.TabIndex = 230
        Me.lblSchFeeCredit.Text = "0"
        Me.lblSchFeeCredit.Visible = False
        '
        'lblNewValue
        '
        Me.lblNewValue.AutoSize = True
        Me.lblNewValue.Location = New System.Drawing.Point(364, 16)
        Me.lblNewValue.Name = "lblNewValue"
        Me.lblNewValue.Size = New System.Drawing.Size(16, 16)
        Me.lblNewValue.TabIndex = 231
        Me.lblNewValue.Text = "0"
        Me.lblNewValue.Visible = False
        '
        'lblTotalBill
        '
        Me.lblTotalBill.AutoSize = True
        Me.lblTotalBill.Location = New System.Drawing.Point(427, 15)
        Me.lblTotalBill.Name = "lblTotalBill"
        Me.lblTotalBill.Size = New System.Drawing.Size(16, 16)
        Me.lblTotalBill.TabIndex = 232
        Me.lblTotalBill.Text = "0"
        Me.lblTotalBill.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.rtbLastName)
        Me.GroupBox8.Controls.Add(Me.rtbFirstName)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(6, 112)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(302, 96)
        Me.GroupBox8.TabIndex = 237
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(261, 51)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(35, 31)
        Me.btnSearchName.TabIndex = 129
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(4, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 18)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "First Name"
        '
        'rtbLastName
        '
        Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLastName.Location = New System.Drawing.Point(113, 62)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(139, 26)
        Me.rtbLastName.TabIndex = 128
        Me.rtbLastName.Text = ""
        '
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(113, 33)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(139, 26)
        Me.rtbFirstName.TabIndex = 126
        Me.rtbFirstName.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(3, 56)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 18)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(7, 28)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(301, 79)
        Me.GroupBox9.TabIndex = 236
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(257, 27)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(38, 39)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(115, 34)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(136, 24)
        Me.rtbIndexNo.TabIndex = 126
        Me.rtbIndexNo.Text = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(2, 32)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 18)
        Me.Label63.TabIndex = 125
        Me.Label63.Text = "Student ID"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox1.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(5, 211)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 62)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Academic Year"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(66, 27)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(221, 24)
        Me.cboAcademicYear.TabIndex = 0
        '
        'dgvFees
        '
        Me.dgvFees.AllowUserToAddRows = False
        Me.dgvFees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFeeName, Me.colCurrency, Me.colAmount, Me.colName, Me.colNo, Me.colColumnName})
        Me.dgvFees.GridColor = System.Drawing.Color.Black
        Me.dgvFees.Location = New System.Drawing.Point(314, 367)
        Me.dgvFees.Name = "dgvFees"
        Me.dgvFees.ReadOnly = True
        Me.dgvFees.Size = New System.Drawing.Size(901, 350)
        Me.dgvFees.TabIndex = 238
        '
        'colFeeName
        '
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colFeeName.DefaultCellStyle = DataGridViewCellStyle9
        Me.colFeeName.HeaderText = "Fee Name"
        Me.colFeeName.Name = "colFeeName"
        Me.colFeeName.ReadOnly = True
        Me.colFeeName.Width = 300
        '
        'colCurrency
        '
        Me.colCurrency.HeaderText = "Currency"
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.ReadOnly = True
        Me.colCurrency.Width = 60
        '
        'colAmount
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colAmount.DefaultCellStyle = DataGridViewCellStyle10
        Me.colAmount.HeaderText = "Fee Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.ReadOnly = True
        Me.colAmount.Width = 80
        '
        'colName
        '
        Me.colName.HeaderText = ""
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Visible = False
        '
        'colNo
        '
        Me.colNo.HeaderText = ""
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Visible = False
        '
        'colColumnName
        '
        Me.colColumnName.HeaderText = "Column1"
        Me.colColumnName.Name = "colColumnName"
        Me.colColumnName.ReadOnly = True
        Me.colColumnName.Visible = False
        '
        'grbTerm
        '
        Me.grbTerm.Controls.Add(Me.cboTerm)
        Me.grbTerm.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.grbTerm.ForeColor = System.Drawing.Color.White
        Me.grbTerm.Location = New System.Drawing.Point(4, 272)
        Me.grbTerm.Name = "grbTerm"
        Me.grbTerm.Size = New System.Drawing.Size(304, 65)
        Me.grbTerm.TabIndex = 239
        Me.grbTerm.TabStop = False
        Me.grbTerm.Text = "Term:"
        '
        'cboTerm
        '
        Me.cboTerm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTerm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(67, 29)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(220, 24)
        Me.cboTerm.TabIndex = 1
        '
        'lblTotalCredit
        '
        Me.lblTotalCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCredit.Location = New System.Drawing.Point(1133, 288)
        Me.lblTotalCredit.Name = "lblTotalCredit"
        Me.lblTotalCredit.Size = New System.Drawing.Size(67, 19)
        Me.lblTotalCredit.TabIndex = 242
        Me.lblTotalCredit.Text = "0"
        Me.lblTotalCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblProgramme
        '
        Me.lblProgramme.AutoSize = True
        Me.lblProgramme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramme.Location = New System.Drawing.Point(858, 109)
        Me.lblProgramme.Name = "lblProgramme"
        Me.lblProgramme.Size = New System.Drawing.Size(12, 17)
        Me.lblProgramme.TabIndex = 271
        Me.lblProgramme.Text = "."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(756, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 270
        Me.Label9.Text = "Class: "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(733, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 17)
        Me.Label5.TabIndex = 272
        Me.Label5.Text = "Programme:"
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass.Location = New System.Drawing.Point(858, 65)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(12, 17)
        Me.lblClass.TabIndex = 273
        Me.lblClass.Text = "."
        '
        'txtRowCount
        '
        Me.txtRowCount.AutoSize = True
        Me.txtRowCount.Location = New System.Drawing.Point(895, 31)
        Me.txtRowCount.Name = "txtRowCount"
        Me.txtRowCount.Size = New System.Drawing.Size(73, 16)
        Me.txtRowCount.TabIndex = 274
        Me.txtRowCount.Text = "RowCount"
        Me.txtRowCount.Visible = False
        '
        'lblTerm
        '
        Me.lblTerm.AutoSize = True
        Me.lblTerm.Location = New System.Drawing.Point(450, 9)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(39, 16)
        Me.lblTerm.TabIndex = 275
        Me.lblTerm.Text = "Term"
        Me.lblTerm.Visible = False
        '
        'lblArrears
        '
        Me.lblArrears.Location = New System.Drawing.Point(669, 217)
        Me.lblArrears.Name = "lblArrears"
        Me.lblArrears.Size = New System.Drawing.Size(70, 28)
        Me.lblArrears.TabIndex = 288
        Me.lblArrears.Text = "0"
        Me.lblArrears.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFeeLabel
        '
        Me.lblFeeLabel.AutoSize = True
        Me.lblFeeLabel.Location = New System.Drawing.Point(414, 254)
        Me.lblFeeLabel.Name = "lblFeeLabel"
        Me.lblFeeLabel.Size = New System.Drawing.Size(12, 16)
        Me.lblFeeLabel.TabIndex = 287
        Me.lblFeeLabel.Text = ":"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Black
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(324, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 34)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "Debit"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(668, 174)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 34)
        Me.Label4.TabIndex = 277
        Me.Label4.Text = "GHC"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(760, 172)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(366, 36)
        Me.Label6.TabIndex = 278
        Me.Label6.Text = "Credit"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(1132, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 36)
        Me.Label8.TabIndex = 279
        Me.Label8.Text = "GHC"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblArrearLabel
        '
        Me.lblArrearLabel.AutoSize = True
        Me.lblArrearLabel.Location = New System.Drawing.Point(415, 222)
        Me.lblArrearLabel.Name = "lblArrearLabel"
        Me.lblArrearLabel.Size = New System.Drawing.Size(12, 16)
        Me.lblArrearLabel.TabIndex = 280
        Me.lblArrearLabel.Text = ":"
        '
        'lblCreditLabel
        '
        Me.lblCreditLabel.AutoSize = True
        Me.lblCreditLabel.Location = New System.Drawing.Point(904, 222)
        Me.lblCreditLabel.Name = "lblCreditLabel"
        Me.lblCreditLabel.Size = New System.Drawing.Size(12, 16)
        Me.lblCreditLabel.TabIndex = 284
        Me.lblCreditLabel.Text = ":"
        '
        'lblTotalFeeLabel
        '
        Me.lblTotalFeeLabel.AutoSize = True
        Me.lblTotalFeeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalFeeLabel.Location = New System.Drawing.Point(324, 288)
        Me.lblTotalFeeLabel.Name = "lblTotalFeeLabel"
        Me.lblTotalFeeLabel.Size = New System.Drawing.Size(93, 17)
        Me.lblTotalFeeLabel.TabIndex = 281
        Me.lblTotalFeeLabel.Text = "Total Debit "
        '
        'lblSchFeesDebitCedis
        '
        Me.lblSchFeesDebitCedis.Location = New System.Drawing.Point(673, 249)
        Me.lblSchFeesDebitCedis.Name = "lblSchFeesDebitCedis"
        Me.lblSchFeesDebitCedis.Size = New System.Drawing.Size(68, 28)
        Me.lblSchFeesDebitCedis.TabIndex = 282
        Me.lblSchFeesDebitCedis.Text = "0"
        Me.lblSchFeesDebitCedis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalCreditLabel
        '
        Me.lblTotalCreditLabel.AutoSize = True
        Me.lblTotalCreditLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCreditLabel.Location = New System.Drawing.Point(775, 287)
        Me.lblTotalCreditLabel.Name = "lblTotalCreditLabel"
        Me.lblTotalCreditLabel.Size = New System.Drawing.Size(104, 17)
        Me.lblTotalCreditLabel.TabIndex = 285
        Me.lblTotalCreditLabel.Text = "Total Credit -"
        '
        'lblAmtCredit
        '
        Me.lblAmtCredit.Location = New System.Drawing.Point(1133, 227)
        Me.lblAmtCredit.Name = "lblAmtCredit"
        Me.lblAmtCredit.Size = New System.Drawing.Size(66, 19)
        Me.lblAmtCredit.TabIndex = 286
        Me.lblAmtCredit.Text = "0"
        Me.lblAmtCredit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSchFeesCreditCedis
        '
        Me.lblSchFeesCreditCedis.AutoSize = True
        Me.lblSchFeesCreditCedis.Location = New System.Drawing.Point(669, 2)
        Me.lblSchFeesCreditCedis.Name = "lblSchFeesCreditCedis"
        Me.lblSchFeesCreditCedis.Size = New System.Drawing.Size(16, 16)
        Me.lblSchFeesCreditCedis.TabIndex = 186
        Me.lblSchFeesCreditCedis.Text = "0"
        '
        'lblTotalAmtDue
        '
        Me.lblTotalAmtDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalAmtDue.Location = New System.Drawing.Point(671, 280)
        Me.lblTotalAmtDue.Name = "lblTotalAmtDue"
        Me.lblTotalAmtDue.Size = New System.Drawing.Size(71, 28)
        Me.lblTotalAmtDue.TabIndex = 289
        Me.lblTotalAmtDue.Text = "0"
        Me.lblTotalAmtDue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(1078, 45)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(126, 116)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPhoto.TabIndex = 290
        Me.picPhoto.TabStop = False
        '
        'lblScholarshipLabel
        '
        Me.lblScholarshipLabel.AutoSize = True
        Me.lblScholarshipLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScholarshipLabel.Location = New System.Drawing.Point(904, 256)
        Me.lblScholarshipLabel.Name = "lblScholarshipLabel"
        Me.lblScholarshipLabel.Size = New System.Drawing.Size(12, 17)
        Me.lblScholarshipLabel.TabIndex = 291
        Me.lblScholarshipLabel.Text = ":"
        '
        'lblScholarship
        '
        Me.lblScholarship.Location = New System.Drawing.Point(1133, 258)
        Me.lblScholarship.Name = "lblScholarship"
        Me.lblScholarship.Size = New System.Drawing.Size(66, 19)
        Me.lblScholarship.TabIndex = 292
        Me.lblScholarship.Text = "0"
        Me.lblScholarship.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(324, 222)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 293
        Me.Label1.Text = "Arrears -"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(325, 254)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 16)
        Me.Label3.TabIndex = 294
        Me.Label3.Text = "Fees -"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(775, 222)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 16)
        Me.Label10.TabIndex = 295
        Me.Label10.Text = "Credit - "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(775, 244)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(135, 34)
        Me.Label11.TabIndex = 296
        Me.Label11.Text = "Scholarship/Bursary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "/Discount -"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(519, 335)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(175, 17)
        Me.Label12.TabIndex = 297
        Me.Label12.Text = "Total Fee for this Term"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(775, 335)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(197, 17)
        Me.Label13.TabIndex = 298
        Me.Label13.Text = "Total Outstanding Amount"
        '
        'lblFeeForTerm
        '
        Me.lblFeeForTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeeForTerm.Location = New System.Drawing.Point(669, 329)
        Me.lblFeeForTerm.Name = "lblFeeForTerm"
        Me.lblFeeForTerm.Size = New System.Drawing.Size(71, 28)
        Me.lblFeeForTerm.TabIndex = 299
        Me.lblFeeForTerm.Text = "0"
        Me.lblFeeForTerm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOutstandingAmt
        '
        Me.lblOutstandingAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutstandingAmt.Location = New System.Drawing.Point(1127, 334)
        Me.lblOutstandingAmt.Name = "lblOutstandingAmt"
        Me.lblOutstandingAmt.Size = New System.Drawing.Size(71, 28)
        Me.lblOutstandingAmt.TabIndex = 300
        Me.lblOutstandingAmt.Text = "0"
        Me.lblOutstandingAmt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Location = New System.Drawing.Point(1207, 341)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(0, 16)
        Me.lblCredit.TabIndex = 301
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fee Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 370
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fee Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = ""
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = ""
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Column1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 55
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Credit Amt"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.FalseValue = "0"
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.ReadOnly = True
        Me.DataGridViewCheckBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewCheckBoxColumn1.ThreeState = True
        Me.DataGridViewCheckBoxColumn1.TrueValue = "1"
        Me.DataGridViewCheckBoxColumn1.Width = 26
        '
        'Bill
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1220, 754)
        Me.Controls.Add(Me.lblCredit)
        Me.Controls.Add(Me.lblOutstandingAmt)
        Me.Controls.Add(Me.lblFeeForTerm)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblScholarship)
        Me.Controls.Add(Me.lblScholarshipLabel)
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.lblTotalAmtDue)
        Me.Controls.Add(Me.lblArrears)
        Me.Controls.Add(Me.lblFeeLabel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblArrearLabel)
        Me.Controls.Add(Me.lblCreditLabel)
        Me.Controls.Add(Me.lblTotalFeeLabel)
        Me.Controls.Add(Me.lblSchFeesDebitCedis)
        Me.Controls.Add(Me.lblTotalCreditLabel)
        Me.Controls.Add(Me.lblAmtCredit)
        Me.Controls.Add(Me.lblTerm)
        Me.Controls.Add(Me.txtRowCount)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblProgramme)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.grbTerm)
        Me.Controls.Add(Me.dgvFees)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.lblTotalBill)
        Me.Controls.Add(Me.lblNewValue)
        Me.Controls.Add(Me.lblSchFeeCredit)
        Me.Controls.Add(Me.lblIndex)
        Me.Controls.Add(Me.lblTotalValue)
        Me.Controls.Add(Me.lblOriginValue)
        Me.Controls.Add(Me.lblSchFeesDebit)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lblSchoolFeeCedis)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grbClass)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblSchFeesCreditCedis)
        Me.Controls.Add(Me.lblTotalCredit)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Bill"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bill"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.OtherfeesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grbClass.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.SasDataSetBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.dgvFees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbTerm.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

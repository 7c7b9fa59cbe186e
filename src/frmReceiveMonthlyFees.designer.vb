Partial Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
 Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReceiveMonthlyFees))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.cboParentID = New System.Windows.Forms.ComboBox()
        Me.rtbParentName = New System.Windows.Forms.RichTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.grbClass = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbDisplay = New System.Windows.Forms.RichTextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.tsbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.dtpReceivedDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblPhoneSMS = New System.Windows.Forms.Label()
        Me.txtTerm = New System.Windows.Forms.TextBox()
        Me.lblParentID = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.txtPayInSlip = New System.Windows.Forms.TextBox()
        Me.txtPostalOrder = New System.Windows.Forms.TextBox()
        Me.txtThirdTerm = New System.Windows.Forms.TextBox()
        Me.txtSecondTerm = New System.Windows.Forms.TextBox()
        Me.txtFirstTerm = New System.Windows.Forms.TextBox()
        Me.txtCheque = New System.Windows.Forms.TextBox()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnPrintFeeSchedule = New System.Windows.Forms.Button()
        Me.rtbAmountPaid = New System.Windows.Forms.RichTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboDescription = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rtbReceivedFrom = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rtbAmountDue = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.rtbChequeBankBranch = New System.Windows.Forms.RichTextBox()
        Me.rtbChequeBank = New System.Windows.Forms.RichTextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.rtbBranch = New System.Windows.Forms.RichTextBox()
        Me.rtbBank = New System.Windows.Forms.RichTextBox()
        Me.chkPostalOrder = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.rtbSlipAmount = New System.Windows.Forms.RichTextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.rtbSlipNumber = New System.Windows.Forms.RichTextBox()
        Me.chkPayInSlip = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.rtbDraftAmount = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rtbBDReceipt = New System.Windows.Forms.RichTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.rtbChequeNo = New System.Windows.Forms.RichTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rtbCheckAmount = New System.Windows.Forms.RichTextBox()
        Me.chkCheque = New System.Windows.Forms.CheckBox()
        Me.chkCash = New System.Windows.Forms.CheckBox()
        Me.dgvFee = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.grbTerm = New System.Windows.Forms.GroupBox()
        Me.chk3rdTerm = New System.Windows.Forms.RadioButton()
        Me.chk1stTerm = New System.Windows.Forms.RadioButton()
        Me.chk2ndTerm = New System.Windows.Forms.RadioButton()
        Me.cboMonth = New System.Windows.Forms.ComboBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmtPaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBalance = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalPaid = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOriginal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFeeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grbClass.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.dgvFee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.grbTerm.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(18, 483)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(138, 22)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Mode of Payment:"
        Me.Label7.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(16, 55)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 20)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "Select"
        '
        'cboParentID
        '
        Me.cboParentID.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboParentID.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboParentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboParentID.FormattingEnabled = True
        Me.cboParentID.Location = New System.Drawing.Point(184, 45)
        Me.cboParentID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboParentID.Name = "cboParentID"
        Me.cboParentID.Size = New System.Drawing.Size(124, 28)
        Me.cboParentID.TabIndex = 0
        Me.cboParentID.Visible = False
        '
        'rtbParentName
        '
        Me.rtbParentName.Enabled = False
        Me.rtbParentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbParentName.Location = New System.Drawing.Point(324, 45)
        Me.rtbParentName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbParentName.Name = "rtbParentName"
        Me.rtbParentName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbParentName.Size = New System.Drawing.Size(246, 29)
        Me.rtbParentName.TabIndex = 117
        Me.rtbParentName.Text = ""
        Me.rtbParentName.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lsbStudent)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(3, 567)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox2.Size = New System.Drawing.Size(385, 368)
        Me.GroupBox2.TabIndex = 249
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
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
        Me.lsbStudent.Location = New System.Drawing.Point(9, 71)
        Me.lsbStudent.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(363, 289)
        Me.lsbStudent.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbStudent.TabIndex = 0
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
        Me.colHeaderName.Width = 280
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(192, 32)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(90, 35)
        Me.btnNext.TabIndex = 120
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(100, 32)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(90, 35)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.Enabled = False
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(283, 32)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(90, 35)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.Enabled = False
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(9, 32)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(90, 35)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 33)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 22)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Name:"
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblClass.ForeColor = System.Drawing.Color.Black
        Me.lblClass.Location = New System.Drawing.Point(497, 65)
        Me.lblClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(15, 22)
        Me.lblClass.TabIndex = 1
        Me.lblClass.Text = "."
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
        Me.GroupBox8.Location = New System.Drawing.Point(3, 135)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox8.Size = New System.Drawing.Size(385, 138)
        Me.GroupBox8.TabIndex = 244
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = CType(resources.GetObject("btnSearchName.Image"), System.Drawing.Image)
        Me.btnSearchName.Location = New System.Drawing.Point(325, 73)
        Me.btnSearchName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(48, 45)
        Me.btnSearchName.TabIndex = 2
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(6, 54)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 22)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "First Name"
        '
        'rtbLastName
        '
        Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLastName.Location = New System.Drawing.Point(122, 88)
        Me.rtbLastName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(195, 30)
        Me.rtbLastName.TabIndex = 1
        Me.rtbLastName.Text = ""
        '
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(122, 49)
        Me.rtbFirstName.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(195, 30)
        Me.rtbFirstName.TabIndex = 0
        Me.rtbFirstName.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(4, 91)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(83, 22)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(422, 65)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Class:"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = CType(resources.GetObject("btnSearchID.Image"), System.Drawing.Image)
        Me.btnSearchID.Location = New System.Drawing.Point(327, 41)
        Me.btnSearchID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(48, 45)
        Me.btnSearchID.TabIndex = 2
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(124, 48)
        Me.rtbIndexNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(195, 30)
        Me.rtbIndexNo.TabIndex = 1
        Me.rtbIndexNo.Text = ""
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(119, 36)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(196, 28)
        Me.cboClass.TabIndex = 0
        '
        'grbClass
        '
        Me.grbClass.Controls.Add(Me.cboClass)
        Me.grbClass.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.grbClass.ForeColor = System.Drawing.Color.White
        Me.grbClass.Location = New System.Drawing.Point(5, 275)
        Me.grbClass.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grbClass.Name = "grbClass"
        Me.grbClass.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grbClass.Size = New System.Drawing.Size(383, 80)
        Me.grbClass.TabIndex = 245
        Me.grbClass.TabStop = False
        Me.grbClass.Text = "Class/Form"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(9, 48)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(87, 22)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Student ID"
        '
        'rtbDisplay
        '
        Me.rtbDisplay.Enabled = False
        Me.rtbDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbDisplay.Location = New System.Drawing.Point(374, 0)
        Me.rtbDisplay.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbDisplay.Name = "rtbDisplay"
        Me.rtbDisplay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbDisplay.Size = New System.Drawing.Size(379, 29)
        Me.rtbDisplay.TabIndex = 247
        Me.rtbDisplay.Text = ""
        Me.rtbDisplay.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(0, 32)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox9.Size = New System.Drawing.Size(388, 98)
        Me.GroupBox9.TabIndex = 243
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.cboParentID)
        Me.GroupBox6.Controls.Add(Me.rtbParentName)
        Me.GroupBox6.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(841, -19)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox6.Size = New System.Drawing.Size(112, 42)
        Me.GroupBox6.TabIndex = 248
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Parent ID"
        Me.GroupBox6.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator4, Me.tsbUndo, Me.tsbRedo, Me.ToolStripSeparator1, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator5, Me.tsbHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1242, 27)
        Me.ToolStrip1.TabIndex = 242
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Enabled = False
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(24, 24)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tsbUndo
        '
        Me.tsbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbUndo.Image = CType(resources.GetObject("tsbUndo.Image"), System.Drawing.Image)
        Me.tsbUndo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Size = New System.Drawing.Size(24, 24)
        Me.tsbUndo.Text = "Undo"
        '
        'tsbRedo
        '
        Me.tsbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRedo.Image = CType(resources.GetObject("tsbRedo.Image"), System.Drawing.Image)
        Me.tsbRedo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRedo.Name = "tsbRedo"
        Me.tsbRedo.Size = New System.Drawing.Size(24, 24)
        Me.tsbRedo.Text = "Redo"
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
        'dtpReceivedDate
        '
        Me.dtpReceivedDate.Location = New System.Drawing.Point(180, 426)
        Me.dtpReceivedDate.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dtpReceivedDate.Name = "dtpReceivedDate"
        Me.dtpReceivedDate.Size = New System.Drawing.Size(298, 32)
        Me.dtpReceivedDate.TabIndex = 261
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(423, 33)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 22)
        Me.Label6.TabIndex = 260
        Me.Label6.Text = "SMS #:"
        '
        'lblPhoneSMS
        '
        Me.lblPhoneSMS.AutoSize = True
        Me.lblPhoneSMS.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblPhoneSMS.ForeColor = System.Drawing.Color.Black
        Me.lblPhoneSMS.Location = New System.Drawing.Point(495, 30)
        Me.lblPhoneSMS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPhoneSMS.Name = "lblPhoneSMS"
        Me.lblPhoneSMS.Size = New System.Drawing.Size(15, 22)
        Me.lblPhoneSMS.TabIndex = 259
        Me.lblPhoneSMS.Text = "."
        '
        'txtTerm
        '
        Me.txtTerm.Location = New System.Drawing.Point(85, 784)
        Me.txtTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.Size = New System.Drawing.Size(52, 32)
        Me.txtTerm.TabIndex = 256
        Me.txtTerm.Visible = False
        '
        'lblParentID
        '
        Me.lblParentID.AutoSize = True
        Me.lblParentID.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblParentID.ForeColor = System.Drawing.Color.Black
        Me.lblParentID.Location = New System.Drawing.Point(18, 428)
        Me.lblParentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentID.Name = "lblParentID"
        Me.lblParentID.Size = New System.Drawing.Size(42, 22)
        Me.lblParentID.TabIndex = 120
        Me.lblParentID.Text = "Date"
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblCredit.ForeColor = System.Drawing.Color.Black
        Me.lblCredit.Location = New System.Drawing.Point(358, 858)
        Me.lblCredit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(15, 22)
        Me.lblCredit.TabIndex = 258
        Me.lblCredit.Text = "."
        '
        'txtPayInSlip
        '
        Me.txtPayInSlip.Location = New System.Drawing.Point(25, 784)
        Me.txtPayInSlip.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPayInSlip.Name = "txtPayInSlip"
        Me.txtPayInSlip.Size = New System.Drawing.Size(52, 32)
        Me.txtPayInSlip.TabIndex = 255
        Me.txtPayInSlip.Visible = False
        '
        'txtPostalOrder
        '
        Me.txtPostalOrder.Location = New System.Drawing.Point(85, 738)
        Me.txtPostalOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtPostalOrder.Name = "txtPostalOrder"
        Me.txtPostalOrder.Size = New System.Drawing.Size(52, 32)
        Me.txtPostalOrder.TabIndex = 252
        Me.txtPostalOrder.Visible = False
        '
        'txtThirdTerm
        '
        Me.txtThirdTerm.Location = New System.Drawing.Point(24, 738)
        Me.txtThirdTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtThirdTerm.Name = "txtThirdTerm"
        Me.txtThirdTerm.Size = New System.Drawing.Size(52, 32)
        Me.txtThirdTerm.TabIndex = 251
        Me.txtThirdTerm.Visible = False
        '
        'txtSecondTerm
        '
        Me.txtSecondTerm.Location = New System.Drawing.Point(85, 692)
        Me.txtSecondTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSecondTerm.Name = "txtSecondTerm"
        Me.txtSecondTerm.Size = New System.Drawing.Size(50, 32)
        Me.txtSecondTerm.TabIndex = 250
        Me.txtSecondTerm.Visible = False
        '
        'txtFirstTerm
        '
        Me.txtFirstTerm.Location = New System.Drawing.Point(84, 645)
        Me.txtFirstTerm.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtFirstTerm.Name = "txtFirstTerm"
        Me.txtFirstTerm.Size = New System.Drawing.Size(52, 32)
        Me.txtFirstTerm.TabIndex = 249
        Me.txtFirstTerm.Visible = False
        '
        'txtCheque
        '
        Me.txtCheque.Location = New System.Drawing.Point(22, 692)
        Me.txtCheque.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.Size = New System.Drawing.Size(52, 32)
        Me.txtCheque.TabIndex = 248
        Me.txtCheque.Visible = False
        '
        'txtCash
        '
        Me.txtCash.Location = New System.Drawing.Point(20, 645)
        Me.txtCash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(52, 32)
        Me.txtCash.TabIndex = 247
        Me.txtCash.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnPrintFeeSchedule)
        Me.GroupBox1.Controls.Add(Me.rtbAmountPaid)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboDescription)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.dtpReceivedDate)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblPhoneSMS)
        Me.GroupBox1.Controls.Add(Me.lblCredit)
        Me.GroupBox1.Controls.Add(Me.txtTerm)
        Me.GroupBox1.Controls.Add(Me.txtPayInSlip)
        Me.GroupBox1.Controls.Add(Me.lblParentID)
        Me.GroupBox1.Controls.Add(Me.txtPostalOrder)
        Me.GroupBox1.Controls.Add(Me.txtThirdTerm)
        Me.GroupBox1.Controls.Add(Me.txtSecondTerm)
        Me.GroupBox1.Controls.Add(Me.txtFirstTerm)
        Me.GroupBox1.Controls.Add(Me.txtCheque)
        Me.GroupBox1.Controls.Add(Me.txtCash)
        Me.GroupBox1.Controls.Add(Me.btnPreview)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.lblStudentID)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.rtbReceivedFrom)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.rtbAmountDue)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblClass)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(396, 35)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(872, 892)
        Me.GroupBox1.TabIndex = 246
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fee Payment"
        '
        'btnPrintFeeSchedule
        '
        Me.btnPrintFeeSchedule.BackColor = System.Drawing.Color.Black
        Me.btnPrintFeeSchedule.Enabled = False
        Me.btnPrintFeeSchedule.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintFeeSchedule.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintFeeSchedule.Location = New System.Drawing.Point(670, 425)
        Me.btnPrintFeeSchedule.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPrintFeeSchedule.Name = "btnPrintFeeSchedule"
        Me.btnPrintFeeSchedule.Size = New System.Drawing.Size(153, 35)
        Me.btnPrintFeeSchedule.TabIndex = 317
        Me.btnPrintFeeSchedule.Text = "Print Fee Schedule"
        Me.btnPrintFeeSchedule.UseVisualStyleBackColor = False
        Me.btnPrintFeeSchedule.Visible = False
        '
        'rtbAmountPaid
        '
        Me.rtbAmountPaid.Enabled = False
        Me.rtbAmountPaid.Location = New System.Drawing.Point(555, 852)
        Me.rtbAmountPaid.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbAmountPaid.Name = "rtbAmountPaid"
        Me.rtbAmountPaid.ReadOnly = True
        Me.rtbAmountPaid.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAmountPaid.Size = New System.Drawing.Size(91, 29)
        Me.rtbAmountPaid.TabIndex = 315
        Me.rtbAmountPaid.Text = "0.00"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(446, 857)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 22)
        Me.Label4.TabIndex = 316
        Me.Label4.Text = "Amount Paid"
        '
        'cboDescription
        '
        Me.cboDescription.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboDescription.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboDescription.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDescription.FormattingEnabled = True
        Me.cboDescription.Location = New System.Drawing.Point(181, 135)
        Me.cboDescription.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboDescription.Name = "cboDescription"
        Me.cboDescription.Size = New System.Drawing.Size(441, 28)
        Me.cboDescription.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(15, 143)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 22)
        Me.Label2.TabIndex = 314
        Me.Label2.Text = "Description"
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.Black
        Me.btnPreview.Enabled = False
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(670, 846)
        Me.btnPreview.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(153, 35)
        Me.btnPreview.TabIndex = 116
        Me.btnPreview.Text = "Preview Receipt"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(177, 33)
        Me.lblName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(15, 22)
        Me.lblName.TabIndex = 246
        Me.lblName.Text = "."
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblStudentID.ForeColor = System.Drawing.Color.Black
        Me.lblStudentID.Location = New System.Drawing.Point(176, 68)
        Me.lblStudentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(15, 22)
        Me.lblStudentID.TabIndex = 245
        Me.lblStudentID.Text = "."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(15, 105)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 22)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Received from:"
        '
        'rtbReceivedFrom
        '
        Me.rtbReceivedFrom.Location = New System.Drawing.Point(181, 97)
        Me.rtbReceivedFrom.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbReceivedFrom.Multiline = False
        Me.rtbReceivedFrom.Name = "rtbReceivedFrom"
        Me.rtbReceivedFrom.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbReceivedFrom.Size = New System.Drawing.Size(438, 30)
        Me.rtbReceivedFrom.TabIndex = 0
        Me.rtbReceivedFrom.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(15, 68)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 22)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "ID:"
        '
        'rtbAmountDue
        '
        Me.rtbAmountDue.Enabled = False
        Me.rtbAmountDue.Location = New System.Drawing.Point(180, 852)
        Me.rtbAmountDue.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbAmountDue.Name = "rtbAmountDue"
        Me.rtbAmountDue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAmountDue.Size = New System.Drawing.Size(168, 29)
        Me.rtbAmountDue.TabIndex = 6
        Me.rtbAmountDue.Text = "0.00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(24, 858)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(145, 22)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Total Amount Due:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.rtbChequeBankBranch)
        Me.GroupBox5.Controls.Add(Me.rtbChequeBank)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.rtbBranch)
        Me.GroupBox5.Controls.Add(Me.rtbBank)
        Me.GroupBox5.Controls.Add(Me.chkPostalOrder)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.rtbSlipAmount)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.rtbSlipNumber)
        Me.GroupBox5.Controls.Add(Me.chkPayInSlip)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.rtbDraftAmount)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.rtbBDReceipt)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.rtbChequeNo)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.rtbCheckAmount)
        Me.GroupBox5.Controls.Add(Me.chkCheque)
        Me.GroupBox5.Controls.Add(Me.chkCash)
        Me.GroupBox5.Font = New System.Drawing.Font("Nina", 8.25!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(181, 467)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox5.Size = New System.Drawing.Size(465, 363)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Select"
        Me.GroupBox5.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(286, 82)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 22)
        Me.Label5.TabIndex = 275
        Me.Label5.Text = "Branch"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(162, 82)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 22)
        Me.Label21.TabIndex = 274
        Me.Label21.Text = "Bank"
        '
        'rtbChequeBankBranch
        '
        Me.rtbChequeBankBranch.Enabled = False
        Me.rtbChequeBankBranch.Location = New System.Drawing.Point(292, 103)
        Me.rtbChequeBankBranch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbChequeBankBranch.Multiline = False
        Me.rtbChequeBankBranch.Name = "rtbChequeBankBranch"
        Me.rtbChequeBankBranch.Size = New System.Drawing.Size(146, 29)
        Me.rtbChequeBankBranch.TabIndex = 273
        Me.rtbChequeBankBranch.Text = ""
        '
        'rtbChequeBank
        '
        Me.rtbChequeBank.Enabled = False
        Me.rtbChequeBank.Location = New System.Drawing.Point(162, 103)
        Me.rtbChequeBank.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbChequeBank.Multiline = False
        Me.rtbChequeBank.Name = "rtbChequeBank"
        Me.rtbChequeBank.Size = New System.Drawing.Size(116, 29)
        Me.rtbChequeBank.TabIndex = 272
        Me.rtbChequeBank.Text = ""
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(286, 205)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 22)
        Me.Label20.TabIndex = 271
        Me.Label20.Text = "Branch"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(162, 205)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 22)
        Me.Label19.TabIndex = 270
        Me.Label19.Text = "Bank"
        '
        'rtbBranch
        '
        Me.rtbBranch.Enabled = False
        Me.rtbBranch.Location = New System.Drawing.Point(292, 226)
        Me.rtbBranch.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbBranch.Multiline = False
        Me.rtbBranch.Name = "rtbBranch"
        Me.rtbBranch.Size = New System.Drawing.Size(146, 29)
        Me.rtbBranch.TabIndex = 269
        Me.rtbBranch.Text = ""
        '
        'rtbBank
        '
        Me.rtbBank.Enabled = False
        Me.rtbBank.Location = New System.Drawing.Point(162, 226)
        Me.rtbBank.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbBank.Multiline = False
        Me.rtbBank.Name = "rtbBank"
        Me.rtbBank.Size = New System.Drawing.Size(116, 29)
        Me.rtbBank.TabIndex = 268
        Me.rtbBank.Text = ""
        '
        'chkPostalOrder
        '
        Me.chkPostalOrder.AutoSize = True
        Me.chkPostalOrder.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkPostalOrder.ForeColor = System.Drawing.Color.Black
        Me.chkPostalOrder.Location = New System.Drawing.Point(15, 148)
        Me.chkPostalOrder.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPostalOrder.Name = "chkPostalOrder"
        Me.chkPostalOrder.Size = New System.Drawing.Size(131, 26)
        Me.chkPostalOrder.TabIndex = 267
        Me.chkPostalOrder.Text = "Bankers Draft"
        Me.chkPostalOrder.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(156, 268)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(70, 22)
        Me.Label17.TabIndex = 266
        Me.Label17.Text = "Slip Amt"
        '
        'rtbSlipAmount
        '
        Me.rtbSlipAmount.Enabled = False
        Me.rtbSlipAmount.Location = New System.Drawing.Point(162, 292)
        Me.rtbSlipAmount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbSlipAmount.Multiline = False
        Me.rtbSlipAmount.Name = "rtbSlipAmount"
        Me.rtbSlipAmount.Size = New System.Drawing.Size(116, 29)
        Me.rtbSlipAmount.TabIndex = 265
        Me.rtbSlipAmount.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(284, 266)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 22)
        Me.Label18.TabIndex = 262
        Me.Label18.Text = "Slip #:"
        '
        'rtbSlipNumber
        '
        Me.rtbSlipNumber.Enabled = False
        Me.rtbSlipNumber.Location = New System.Drawing.Point(294, 292)
        Me.rtbSlipNumber.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbSlipNumber.Multiline = False
        Me.rtbSlipNumber.Name = "rtbSlipNumber"
        Me.rtbSlipNumber.Size = New System.Drawing.Size(146, 29)
        Me.rtbSlipNumber.TabIndex = 263
        Me.rtbSlipNumber.Text = ""
        '
        'chkPayInSlip
        '
        Me.chkPayInSlip.AutoSize = True
        Me.chkPayInSlip.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkPayInSlip.ForeColor = System.Drawing.Color.Black
        Me.chkPayInSlip.Location = New System.Drawing.Point(15, 266)
        Me.chkPayInSlip.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkPayInSlip.Name = "chkPayInSlip"
        Me.chkPayInSlip.Size = New System.Drawing.Size(112, 26)
        Me.chkPayInSlip.TabIndex = 264
        Me.chkPayInSlip.Text = "Pay In Slip"
        Me.chkPayInSlip.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(162, 146)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(106, 22)
        Me.Label15.TabIndex = 261
        Me.Label15.Text = "Draft Amount"
        '
        'rtbDraftAmount
        '
        Me.rtbDraftAmount.Enabled = False
        Me.rtbDraftAmount.Location = New System.Drawing.Point(162, 169)
        Me.rtbDraftAmount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbDraftAmount.Multiline = False
        Me.rtbDraftAmount.Name = "rtbDraftAmount"
        Me.rtbDraftAmount.Size = New System.Drawing.Size(116, 29)
        Me.rtbDraftAmount.TabIndex = 260
        Me.rtbDraftAmount.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(290, 145)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 22)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Draft #:"
        '
        'rtbBDReceipt
        '
        Me.rtbBDReceipt.Enabled = False
        Me.rtbBDReceipt.Location = New System.Drawing.Point(291, 169)
        Me.rtbBDReceipt.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbBDReceipt.Multiline = False
        Me.rtbBDReceipt.Name = "rtbBDReceipt"
        Me.rtbBDReceipt.Size = New System.Drawing.Size(146, 29)
        Me.rtbBDReceipt.TabIndex = 259
        Me.rtbBDReceipt.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(285, 22)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 22)
        Me.Label14.TabIndex = 250
        Me.Label14.Text = "Cheque #"
        '
        'rtbChequeNo
        '
        Me.rtbChequeNo.Enabled = False
        Me.rtbChequeNo.Location = New System.Drawing.Point(291, 48)
        Me.rtbChequeNo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbChequeNo.Multiline = False
        Me.rtbChequeNo.Name = "rtbChequeNo"
        Me.rtbChequeNo.Size = New System.Drawing.Size(150, 29)
        Me.rtbChequeNo.TabIndex = 249
        Me.rtbChequeNo.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(158, 23)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(123, 22)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "Cheque Amount"
        '
        'rtbCheckAmount
        '
        Me.rtbCheckAmount.Enabled = False
        Me.rtbCheckAmount.Location = New System.Drawing.Point(162, 48)
        Me.rtbCheckAmount.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rtbCheckAmount.Multiline = False
        Me.rtbCheckAmount.Name = "rtbCheckAmount"
        Me.rtbCheckAmount.Size = New System.Drawing.Size(116, 29)
        Me.rtbCheckAmount.TabIndex = 2
        Me.rtbCheckAmount.Text = ""
        '
        'chkCheque
        '
        Me.chkCheque.AutoSize = True
        Me.chkCheque.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkCheque.ForeColor = System.Drawing.Color.Black
        Me.chkCheque.Location = New System.Drawing.Point(15, 31)
        Me.chkCheque.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.Size = New System.Drawing.Size(88, 26)
        Me.chkCheque.TabIndex = 1
        Me.chkCheque.Text = "Cheque"
        Me.chkCheque.UseVisualStyleBackColor = True
        '
        'chkCash
        '
        Me.chkCash.AutoSize = True
        Me.chkCash.Checked = True
        Me.chkCash.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCash.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkCash.ForeColor = System.Drawing.Color.Black
        Me.chkCash.Location = New System.Drawing.Point(15, 331)
        Me.chkCash.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(74, 26)
        Me.chkCash.TabIndex = 0
        Me.chkCash.Text = "Cash "
        Me.chkCash.UseVisualStyleBackColor = True
        '
        'dgvFee
        '
        Me.dgvFee.AllowUserToAddRows = False
        Me.dgvFee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.dgvFee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFee.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFeeName, Me.colCurrency, Me.colAmount, Me.colName, Me.colNo, Me.colColumnName, Me.colAmtPaid, Me.colBalance, Me.colTotalPaid, Me.colID, Me.colOriginal, Me.colFeeID})
        Me.dgvFee.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvFee.GridColor = System.Drawing.Color.Black
        Me.dgvFee.Location = New System.Drawing.Point(415, 212)
        Me.dgvFee.Name = "dgvFee"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.dgvFee.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvFee.Size = New System.Drawing.Size(833, 234)
        Me.dgvFee.TabIndex = 313
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox3.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 355)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(385, 72)
        Me.GroupBox3.TabIndex = 338
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Academic Year"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(121, 31)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(196, 28)
        Me.cboAcademicYear.TabIndex = 0
        '
        'grbTerm
        '
        Me.grbTerm.Controls.Add(Me.chk3rdTerm)
        Me.grbTerm.Controls.Add(Me.chk1stTerm)
        Me.grbTerm.Controls.Add(Me.chk2ndTerm)
        Me.grbTerm.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.grbTerm.ForeColor = System.Drawing.Color.White
        Me.grbTerm.Location = New System.Drawing.Point(0, 433)
        Me.grbTerm.Name = "grbTerm"
        Me.grbTerm.Size = New System.Drawing.Size(388, 62)
        Me.grbTerm.TabIndex = 339
        Me.grbTerm.TabStop = False
        Me.grbTerm.Text = "Term:"
        '
        'chk3rdTerm
        '
        Me.chk3rdTerm.AutoSize = True
        Me.chk3rdTerm.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk3rdTerm.ForeColor = System.Drawing.Color.Black
        Me.chk3rdTerm.Location = New System.Drawing.Point(260, 26)
        Me.chk3rdTerm.Name = "chk3rdTerm"
        Me.chk3rdTerm.Size = New System.Drawing.Size(58, 26)
        Me.chk3rdTerm.TabIndex = 5
        Me.chk3rdTerm.Text = "3rd"
        Me.chk3rdTerm.UseVisualStyleBackColor = True
        '
        'chk1stTerm
        '
        Me.chk1stTerm.AutoSize = True
        Me.chk1stTerm.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk1stTerm.ForeColor = System.Drawing.Color.Black
        Me.chk1stTerm.Location = New System.Drawing.Point(117, 24)
        Me.chk1stTerm.Name = "chk1stTerm"
        Me.chk1stTerm.Size = New System.Drawing.Size(55, 26)
        Me.chk1stTerm.TabIndex = 3
        Me.chk1stTerm.Text = "1st"
        Me.chk1stTerm.UseVisualStyleBackColor = True
        '
        'chk2ndTerm
        '
        Me.chk2ndTerm.AutoSize = True
        Me.chk2ndTerm.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk2ndTerm.ForeColor = System.Drawing.Color.Black
        Me.chk2ndTerm.Location = New System.Drawing.Point(187, 25)
        Me.chk2ndTerm.Name = "chk2ndTerm"
        Me.chk2ndTerm.Size = New System.Drawing.Size(61, 26)
        Me.chk2ndTerm.TabIndex = 4
        Me.chk2ndTerm.Text = "2nd"
        Me.chk2ndTerm.UseVisualStyleBackColor = True
        '
        'cboMonth
        '
        Me.cboMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cboMonth.Location = New System.Drawing.Point(124, 22)
        Me.cboMonth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(195, 28)
        Me.cboMonth.TabIndex = 28
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cboMonth)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(0, 502)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(388, 64)
        Me.GroupBox4.TabIndex = 341
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Month"
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn1.HeaderText = "Fee Name"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 300
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn2.HeaderText = "Currency"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 63
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn3.HeaderText = "Fee Amount"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 95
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
        Me.DataGridViewTextBoxColumn7.HeaderText = "Amt Paid"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn8.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 57
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "OriginalAmt"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "FeeID"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'colFeeName
        '
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colFeeName.DefaultCellStyle = DataGridViewCellStyle8
        Me.colFeeName.HeaderText = "Fee Name"
        Me.colFeeName.Name = "colFeeName"
        Me.colFeeName.ReadOnly = True
        Me.colFeeName.Width = 150
        '
        'colCurrency
        '
        Me.colCurrency.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colCurrency.HeaderText = "Cur."
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.ReadOnly = True
        Me.colCurrency.Width = 63
        '
        'colAmount
        '
        Me.colAmount.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colAmount.DefaultCellStyle = DataGridViewCellStyle9
        Me.colAmount.HeaderText = "Fee Amt"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.ReadOnly = True
        Me.colAmount.Width = 95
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
        'colAmtPaid
        '
        Me.colAmtPaid.HeaderText = "Amt Paid"
        Me.colAmtPaid.Name = "colAmtPaid"
        '
        'colBalance
        '
        Me.colBalance.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.colBalance.HeaderText = "Bal"
        Me.colBalance.Name = "colBalance"
        Me.colBalance.ReadOnly = True
        Me.colBalance.Width = 57
        '
        'colTotalPaid
        '
        Me.colTotalPaid.HeaderText = "Total Paid"
        Me.colTotalPaid.Name = "colTotalPaid"
        Me.colTotalPaid.ReadOnly = True
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.Visible = False
        '
        'colOriginal
        '
        Me.colOriginal.HeaderText = "OriginalAmt"
        Me.colOriginal.Name = "colOriginal"
        Me.colOriginal.Visible = False
        '
        'colFeeID
        '
        Me.colFeeID.HeaderText = "FeeID"
        Me.colFeeID.Name = "colFeeID"
        Me.colFeeID.Visible = False
        '
        'frmReceiveMonthlyFees
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(1242, 936)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grbTerm)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.dgvFee)
        Me.Controls.Add(Me.grbClass)
        Me.Controls.Add(Me.rtbDisplay)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmReceiveMonthlyFees"
        Me.Text = "Receive Monthly Fees"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.grbClass.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.dgvFee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.grbTerm.ResumeLayout(False)
        Me.grbTerm.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

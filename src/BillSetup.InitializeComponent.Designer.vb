Partial Class BillSetup
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BillSetup))
        Me.BillSetupDataGridView = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkFemale = New System.Windows.Forms.CheckBox()
        Me.chkMale = New System.Windows.Forms.CheckBox()
        Me.International = New System.Windows.Forms.GroupBox()
        Me.chkLocal = New System.Windows.Forms.CheckBox()
        Me.chkInternational = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkBoarding = New System.Windows.Forms.CheckBox()
        Me.chkDay = New System.Windows.Forms.CheckBox()
        Me.cboShow = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboFeeType = New System.Windows.Forms.ComboBox()
        Me.rtbFeeCode = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.grbTerm = New System.Windows.Forms.GroupBox()
        Me.chk3rdTerm = New System.Windows.Forms.CheckBox()
        Me.chk2ndTerm = New System.Windows.Forms.CheckBox()
        Me.chk1stTerm = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rtbFeeName = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rtbAmount = New System.Windows.Forms.RichTextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboFindAcademicYear = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rdoThird = New System.Windows.Forms.RadioButton()
        Me.rdoSecond = New System.Windows.Forms.RadioButton()
        Me.rdoFirst = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lbkUncheckAll = New System.Windows.Forms.LinkLabel()
        Me.lbCheckAll = New System.Windows.Forms.LinkLabel()
        Me.lsbClass = New System.Windows.Forms.CheckedListBox()
        Me.lblFeeID = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.stbSave = New System.Windows.Forms.ToolStripButton()
        Me.Delete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbUndo = New System.Windows.Forms.ToolStripButton()
        Me.stbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbCut = New System.Windows.Forms.ToolStripButton()
        Me.stbCopy = New System.Windows.Forms.ToolStripButton()
        Me.stbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbNew = New System.Windows.Forms.ToolStripButton()
        Me.tsbRefresh = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.tsbApplyBill = New System.Windows.Forms.ToolStripButton()
        Me.tsbClone = New System.Windows.Forms.ToolStripButton()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.BillSetupDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.International.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.grbTerm.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BillSetupDataGridView
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.BillSetupDataGridView.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BillSetupDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.BillSetupDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BillSetupDataGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.BillSetupDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BillSetupDataGridView.Location = New System.Drawing.Point(3, 278)
        Me.BillSetupDataGridView.Name = "BillSetupDataGridView"
        Me.BillSetupDataGridView.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.BillSetupDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.BillSetupDataGridView.Size = New System.Drawing.Size(1012, 390)
        Me.BillSetupDataGridView.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox8)
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1012, 269)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Controls.Add(Me.GroupBox3)
        Me.GroupBox8.Controls.Add(Me.International)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.GroupBox4)
        Me.GroupBox8.Controls.Add(Me.cboShow)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.cboFeeType)
        Me.GroupBox8.Controls.Add(Me.rtbFeeCode)
        Me.GroupBox8.Controls.Add(Me.Label6)
        Me.GroupBox8.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox8.Controls.Add(Me.grbTerm)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label7)
        Me.GroupBox8.Controls.Add(Me.rtbFeeName)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.rtbAmount)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(5, 76)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(422, 188)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Add / Modify Fees"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(190, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 15)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Fee Name:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkFemale)
        Me.GroupBox3.Controls.Add(Me.chkMale)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 143)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 39)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Gender"
        '
        'chkFemale
        '
        Me.chkFemale.AutoSize = True
        Me.chkFemale.Location = New System.Drawing.Point(63, 19)
        Me.chkFemale.Name = "chkFemale"
        Me.chkFemale.Size = New System.Drawing.Size(60, 17)
        Me.chkFemale.TabIndex = 0
        Me.chkFemale.Text = "Female"
        Me.chkFemale.UseVisualStyleBackColor = True
        '
        'chkMale
        '
        Me.chkMale.AutoSize = True
        Me.chkMale.Location = New System.Drawing.Point(126, 19)
        Me.chkMale.Name = "chkMale"
        Me.chkMale.Size = New System.Drawing.Size(49, 17)
        Me.chkMale.TabIndex = 1
        Me.chkMale.Text = "Male"
        Me.chkMale.UseVisualStyleBackColor = True
        '
        'International
        '
        Me.International.Controls.Add(Me.chkLocal)
        Me.International.Controls.Add(Me.chkInternational)
        Me.International.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.International.Location = New System.Drawing.Point(220, 143)
        Me.International.Name = "International"
        Me.International.Size = New System.Drawing.Size(195, 39)
        Me.International.TabIndex = 9
        Me.International.TabStop = False
        Me.International.Text = "Student"
        '
        'chkLocal
        '
        Me.chkLocal.AutoSize = True
        Me.chkLocal.Location = New System.Drawing.Point(122, 19)
        Me.chkLocal.Name = "chkLocal"
        Me.chkLocal.Size = New System.Drawing.Size(52, 17)
        Me.chkLocal.TabIndex = 1
        Me.chkLocal.Text = "Local"
        Me.chkLocal.UseVisualStyleBackColor = True
        '
        'chkInternational
        '
        Me.chkInternational.AutoSize = True
        Me.chkInternational.Location = New System.Drawing.Point(28, 19)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(84, 17)
        Me.chkInternational.TabIndex = 0
        Me.chkInternational.Text = "International"
        Me.chkInternational.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(189, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(84, 15)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Academic Yrs:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkBoarding)
        Me.GroupBox4.Controls.Add(Me.chkDay)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(220, 102)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(195, 39)
        Me.GroupBox4.TabIndex = 7
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Residence"
        '
        'chkBoarding
        '
        Me.chkBoarding.AutoSize = True
        Me.chkBoarding.Location = New System.Drawing.Point(120, 19)
        Me.chkBoarding.Name = "chkBoarding"
        Me.chkBoarding.Size = New System.Drawing.Size(68, 17)
        Me.chkBoarding.TabIndex = 1
        Me.chkBoarding.Text = "Boarding"
        Me.chkBoarding.UseVisualStyleBackColor = True
        '
        'chkDay
        '
        Me.chkDay.AutoSize = True
        Me.chkDay.Location = New System.Drawing.Point(28, 19)
        Me.chkDay.Name = "chkDay"
        Me.chkDay.Size = New System.Drawing.Size(45, 17)
        Me.chkDay.TabIndex = 0
        Me.chkDay.Text = "Day"
        Me.chkDay.UseVisualStyleBackColor = True
        '
        'cboShow
        '
        Me.cboShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShow.FormattingEnabled = True
        Me.cboShow.Items.AddRange(New Object() {"No", "Yes"})
        Me.cboShow.Location = New System.Drawing.Point(271, 78)
        Me.cboShow.Name = "cboShow"
        Me.cboShow.Size = New System.Drawing.Size(145, 23)
        Me.cboShow.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 15)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Amount:"
        '
        'cboFeeType
        '
        Me.cboFeeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFeeType.FormattingEnabled = True
        Me.cboFeeType.Items.AddRange(New Object() {"Academics", "P.T.A", "Saleable", "Others"})
        Me.cboFeeType.Location = New System.Drawing.Point(69, 52)
        Me.cboFeeType.Name = "cboFeeType"
        Me.cboFeeType.Size = New System.Drawing.Size(116, 23)
        Me.cboFeeType.TabIndex = 2
        '
        'rtbFeeCode
        '
        Me.rtbFeeCode.Location = New System.Drawing.Point(69, 28)
        Me.rtbFeeCode.Multiline = False
        Me.rtbFeeCode.Name = "rtbFeeCode"
        Me.rtbFeeCode.Size = New System.Drawing.Size(116, 20)
        Me.rtbFeeCode.TabIndex = 0
        Me.rtbFeeCode.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(189, 81)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 46
        Me.Label6.Text = "Active:"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(271, 52)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(145, 23)
        Me.cboAcademicYear.Sorted = True
        Me.cboAcademicYear.TabIndex = 3
        '
        'grbTerm
        '
        Me.grbTerm.Controls.Add(Me.chk3rdTerm)
        Me.grbTerm.Controls.Add(Me.chk2ndTerm)
        Me.grbTerm.Controls.Add(Me.chk1stTerm)
        Me.grbTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbTerm.Location = New System.Drawing.Point(7, 100)
        Me.grbTerm.Name = "grbTerm"
        Me.grbTerm.Size = New System.Drawing.Size(188, 39)
        Me.grbTerm.TabIndex = 6
        Me.grbTerm.TabStop = False
        Me.grbTerm.Text = "Term:"
        '
        'chk3rdTerm
        '
        Me.chk3rdTerm.AutoSize = True
        Me.chk3rdTerm.Location = New System.Drawing.Point(125, 20)
        Me.chk3rdTerm.Name = "chk3rdTerm"
        Me.chk3rdTerm.Size = New System.Drawing.Size(41, 17)
        Me.chk3rdTerm.TabIndex = 2
        Me.chk3rdTerm.Text = "3rd"
        Me.chk3rdTerm.UseVisualStyleBackColor = True
        '
        'chk2ndTerm
        '
        Me.chk2ndTerm.AutoSize = True
        Me.chk2ndTerm.Location = New System.Drawing.Point(62, 20)
        Me.chk2ndTerm.Name = "chk2ndTerm"
        Me.chk2ndTerm.Size = New System.Drawing.Size(44, 17)
        Me.chk2ndTerm.TabIndex = 1
        Me.chk2ndTerm.Text = "2nd"
        Me.chk2ndTerm.UseVisualStyleBackColor = True
        '
        'chk1stTerm
        '
        Me.chk1stTerm.AutoSize = True
        Me.chk1stTerm.Location = New System.Drawing.Point(14, 20)
        Me.chk1stTerm.Name = "chk1stTerm"
        Me.chk1stTerm.Size = New System.Drawing.Size(40, 17)
        Me.chk1stTerm.TabIndex = 0
        Me.chk1stTerm.Text = "1st"
        Me.chk1stTerm.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(183, -19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 15)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Fee Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 15)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Fee Code:"
        '
        'rtbFeeName
        '
        Me.rtbFeeName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rtbFeeName.Location = New System.Drawing.Point(271, 25)
        Me.rtbFeeName.Multiline = False
        Me.rtbFeeName.Name = "rtbFeeName"
        Me.rtbFeeName.Size = New System.Drawing.Size(144, 23)
        Me.rtbFeeName.TabIndex = 1
        Me.rtbFeeName.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 15)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Fee Type:"
        '
        'rtbAmount
        '
        Me.rtbAmount.Location = New System.Drawing.Point(69, 78)
        Me.rtbAmount.Multiline = False
        Me.rtbAmount.Name = "rtbAmount"
        Me.rtbAmount.Size = New System.Drawing.Size(116, 20)
        Me.rtbAmount.TabIndex = 4
        Me.rtbAmount.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Gainsboro
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.cboFindAcademicYear)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(4, 11)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(424, 58)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Find Fees"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 15)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Academic Yrs:"
        '
        'cboFindAcademicYear
        '
        Me.cboFindAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFindAcademicYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFindAcademicYear.FormattingEnabled = True
        Me.cboFindAcademicYear.Location = New System.Drawing.Point(90, 24)
        Me.cboFindAcademicYear.Name = "cboFindAcademicYear"
        Me.cboFindAcademicYear.Size = New System.Drawing.Size(124, 23)
        Me.cboFindAcademicYear.Sorted = True
        Me.cboFindAcademicYear.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rdoThird)
        Me.GroupBox7.Controls.Add(Me.rdoSecond)
        Me.GroupBox7.Controls.Add(Me.rdoFirst)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(234, 11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(185, 43)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Term"
        '
        'rdoThird
        '
        Me.rdoThird.AutoSize = True
        Me.rdoThird.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoThird.Location = New System.Drawing.Point(124, 20)
        Me.rdoThird.Name = "rdoThird"
        Me.rdoThird.Size = New System.Drawing.Size(53, 19)
        Me.rdoThird.TabIndex = 2
        Me.rdoThird.Text = "Third"
        Me.rdoThird.UseVisualStyleBackColor = True
        '
        'rdoSecond
        '
        Me.rdoSecond.AutoSize = True
        Me.rdoSecond.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSecond.Location = New System.Drawing.Point(60, 20)
        Me.rdoSecond.Name = "rdoSecond"
        Me.rdoSecond.Size = New System.Drawing.Size(67, 19)
        Me.rdoSecond.TabIndex = 1
        Me.rdoSecond.Text = "Second"
        Me.rdoSecond.UseVisualStyleBackColor = True
        '
        'rdoFirst
        '
        Me.rdoFirst.AutoSize = True
        Me.rdoFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFirst.Location = New System.Drawing.Point(6, 20)
        Me.rdoFirst.Name = "rdoFirst"
        Me.rdoFirst.Size = New System.Drawing.Size(48, 19)
        Me.rdoFirst.TabIndex = 0
        Me.rdoFirst.Text = "First"
        Me.rdoFirst.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lbkUncheckAll)
        Me.GroupBox5.Controls.Add(Me.lbCheckAll)
        Me.GroupBox5.Controls.Add(Me.lsbClass)
        Me.GroupBox5.Controls.Add(Me.lblFeeID)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(430, 10)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(576, 252)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Class"
        '
        'lbkUncheckAll
        '
        Me.lbkUncheckAll.AutoSize = True
        Me.lbkUncheckAll.Location = New System.Drawing.Point(486, 18)
        Me.lbkUncheckAll.Name = "lbkUncheckAll"
        Me.lbkUncheckAll.Size = New System.Drawing.Size(71, 15)
        Me.lbkUncheckAll.TabIndex = 3
        Me.lbkUncheckAll.TabStop = True
        Me.lbkUncheckAll.Text = "Uncheck All"
        '
        'lbCheckAll
        '
        Me.lbCheckAll.AutoSize = True
        Me.lbCheckAll.Location = New System.Drawing.Point(417, 18)
        Me.lbCheckAll.Name = "lbCheckAll"
        Me.lbCheckAll.Size = New System.Drawing.Size(57, 15)
        Me.lbCheckAll.TabIndex = 2
        Me.lbCheckAll.TabStop = True
        Me.lbCheckAll.Text = "Check All"
        '
        'lsbClass
        '
        Me.lsbClass.CheckOnClick = True
        Me.lsbClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lsbClass.FormattingEnabled = True
        Me.lsbClass.Location = New System.Drawing.Point(3, 41)
        Me.lsbClass.MultiColumn = True
        Me.lsbClass.Name = "lsbClass"
        Me.lsbClass.ScrollAlwaysVisible = True
        Me.lsbClass.Size = New System.Drawing.Size(566, 180)
        Me.lsbClass.TabIndex = 0
        '
        'lblFeeID
        '
        Me.lblFeeID.AutoSize = True
        Me.lblFeeID.Location = New System.Drawing.Point(74, 19)
        Me.lblFeeID.Name = "lblFeeID"
        Me.lblFeeID.Size = New System.Drawing.Size(0, 15)
        Me.lblFeeID.TabIndex = 21
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stbSave, Me.Delete, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7, Me.tsbNew, Me.tsbRefresh, Me.tsbPrint, Me.tsbPrintPreview, Me.ToolStripButton9, Me.tsbApplyBill, Me.tsbClone})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1018, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'stbSave
        '
        Me.stbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbSave.Image = CType(resources.GetObject("stbSave.Image"), System.Drawing.Image)
        Me.stbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbSave.Name = "stbSave"
        Me.stbSave.Size = New System.Drawing.Size(23, 22)
        Me.stbSave.Text = "Save Fee"
        Me.stbSave.ToolTipText = "Save"
        '
        'Delete
        '
        Me.Delete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Delete.Enabled = False
        Me.Delete.Image = My.Resources.Resources.delete_on1
        Me.Delete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Delete.Name = "Delete"
        Me.Delete.Size = New System.Drawing.Size(23, 22)
        Me.Delete.Text = "Delete"
        Me.Delete.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'stbUndo
        '
        Me.stbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbUndo.Image = CType(resources.GetObject("stbUndo.Image"), System.Drawing.Image)
        Me.stbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbUndo.Name = "stbUndo"
        Me.stbUndo.Size = New System.Drawing.Size(23, 22)
        Me.stbUndo.Text = "ToolStripButton3"
        Me.stbUndo.ToolTipText = "Undo"
        '
        'stbRedo
        '
        Me.stbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbRedo.Image = CType(resources.GetObject("stbRedo.Image"), System.Drawing.Image)
        Me.stbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbRedo.Name = "stbRedo"
        Me.stbRedo.Size = New System.Drawing.Size(23, 22)
        Me.stbRedo.Text = "ToolStripButton4"
        Me.stbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'stbCut
        '
        Me.stbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCut.Image = CType(resources.GetObject("stbCut.Image"), System.Drawing.Image)
        Me.stbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCut.Name = "stbCut"
        Me.stbCut.Size = New System.Drawing.Size(23, 22)
        Me.stbCut.Text = "ToolStripButton5"
        Me.stbCut.ToolTipText = "Cut"
        '
        'stbCopy
        '
        Me.stbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCopy.Image = CType(resources.GetObject("stbCopy.Image"), System.Drawing.Image)
        Me.stbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCopy.Name = "stbCopy"
        Me.stbCopy.Size = New System.Drawing.Size(23, 22)
        Me.stbCopy.Text = "ToolStripButton6"
        Me.stbCopy.ToolTipText = "Copy"
        '
        'stbPaste
        '
        Me.stbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbPaste.Image = CType(resources.GetObject("stbPaste.Image"), System.Drawing.Image)
        Me.stbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbPaste.Name = "stbPaste"
        Me.stbPaste.Size = New System.Drawing.Size(23, 22)
        Me.stbPaste.Text = "ToolStripButton7"
        Me.stbPaste.ToolTipText = "Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'tsbNew
        '
        Me.tsbNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNew.Image = My.Resources.Resources.add
        Me.tsbNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNew.Name = "tsbNew"
        Me.tsbNew.Size = New System.Drawing.Size(23, 22)
        Me.tsbNew.Text = "Add New Fee"
        '
        'tsbRefresh
        '
        Me.tsbRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbRefresh.Image = My.Resources.Resources.refresh1
        Me.tsbRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbRefresh.Name = "tsbRefresh"
        Me.tsbRefresh.Size = New System.Drawing.Size(23, 22)
        Me.tsbRefresh.Text = "Refresh"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.print_on
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrint.Text = "Print fee details"
        '
        'tsbPrintPreview
        '
        Me.tsbPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintPreview.Image = My.Resources.Resources.viewicon
        Me.tsbPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreview.Name = "tsbPrintPreview"
        Me.tsbPrintPreview.Size = New System.Drawing.Size(23, 22)
        Me.tsbPrintPreview.Text = "Preview fee details"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'tsbApplyBill
        '
        Me.tsbApplyBill.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbApplyBill.Enabled = False
        Me.tsbApplyBill.Image = My.Resources.Resources.refund
        Me.tsbApplyBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbApplyBill.Name = "tsbApplyBill"
        Me.tsbApplyBill.Size = New System.Drawing.Size(23, 22)
        Me.tsbApplyBill.Text = "Apply Bill"
        '
        'tsbClone
        '
        Me.tsbClone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClone.Enabled = False
        Me.tsbClone.Image = My.Resources.Resources.account
        Me.tsbClone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClone.Name = "tsbClone"
        Me.tsbClone.Size = New System.Drawing.Size(23, 22)
        Me.tsbClone.Text = "Clone[Create a similar a fee that already exist]"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.BillSetupDataGridView, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1018, 562)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'BillSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1018, 587)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "BillSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Fees Avaliable "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.BillSetupDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.International.ResumeLayout(False)
        Me.International.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.grbTerm.ResumeLayout(False)
        Me.grbTerm.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

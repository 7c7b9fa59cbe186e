Partial Class frmStudentReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.dgvStudentReport = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubject = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClassTest = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colExams = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotalScore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPosition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = New System.Windows.Forms.ColumnHeader()
        Me.colHeaderName = New System.Windows.Forms.ColumnHeader()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSMS = New System.Windows.Forms.ToolStripButton()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.grbClass = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblProgramme = New System.Windows.Forms.Label()
        Me.lblClassSize = New System.Windows.Forms.Label()
        Me.lblPostalAddress = New System.Windows.Forms.Label()
        Me.lblParentName = New System.Windows.Forms.Label()
        Me.lblParentID = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtAttendance = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cboRemark2 = New System.Windows.Forms.ComboBox()
        Me.cboInterest = New System.Windows.Forms.ComboBox()
        Me.cboConduct = New System.Windows.Forms.ComboBox()
        Me.cboRemark1 = New System.Windows.Forms.ComboBox()
        Me.lblOutOf = New System.Windows.Forms.Label()
        Me.lblAttendance = New System.Windows.Forms.Label()
        Me.lblHeadMasterRemarks = New System.Windows.Forms.Label()
        Me.lblClassTeacherRemark = New System.Windows.Forms.Label()
        Me.lblInterest = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblAttendancetext = New System.Windows.Forms.Label()
        Me.lblConduct = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblPercentage2 = New System.Windows.Forms.Label()
        Me.lblPercentage1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblAverageScore = New System.Windows.Forms.Label()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvStudentReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grbClass.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblStudentName.Location = New System.Drawing.Point(655, 71)
        Me.lblStudentName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(12, 18)
        Me.lblStudentName.TabIndex = 267
        Me.lblStudentName.Text = "."
        Me.lblStudentName.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblStudentID.Location = New System.Drawing.Point(655, 47)
        Me.lblStudentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(12, 18)
        Me.lblStudentID.TabIndex = 266
        Me.lblStudentID.Text = "."
        Me.lblStudentID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dgvStudentReport
        '
        Me.dgvStudentReport.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.dgvStudentReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudentReport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvStudentReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStudentReport.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colSubject, Me.colClassTest, Me.colExams, Me.colTotalScore, Me.colGrade, Me.colPosition, Me.colRemark})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStudentReport.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvStudentReport.Location = New System.Drawing.Point(317, 224)
        Me.dgvStudentReport.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvStudentReport.Name = "dgvStudentReport"
        Me.dgvStudentReport.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudentReport.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvStudentReport.Size = New System.Drawing.Size(1001, 396)
        Me.dgvStudentReport.TabIndex = 265
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Visible = False
        '
        'colSubject
        '
        Me.colSubject.HeaderText = "Subject"
        Me.colSubject.Name = "colSubject"
        Me.colSubject.ReadOnly = True
        Me.colSubject.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSubject.Width = 150
        '
        'colClassTest
        '
        Me.colClassTest.HeaderText = "Class Test"
        Me.colClassTest.Name = "colClassTest"
        Me.colClassTest.ReadOnly = True
        Me.colClassTest.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colClassTest.Width = 90
        '
        'colExams
        '
        Me.colExams.HeaderText = "Exams"
        Me.colExams.Name = "colExams"
        Me.colExams.ReadOnly = True
        Me.colExams.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colExams.Width = 70
        '
        'colTotalScore
        '
        Me.colTotalScore.HeaderText = "Total Scores (100%)"
        Me.colTotalScore.Name = "colTotalScore"
        Me.colTotalScore.ReadOnly = True
        Me.colTotalScore.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colGrade
        '
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        Me.colGrade.DefaultCellStyle = DataGridViewCellStyle5
        Me.colGrade.HeaderText = "Grade"
        Me.colGrade.Name = "colGrade"
        Me.colGrade.ReadOnly = True
        Me.colGrade.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colGrade.Width = 60
        '
        'colPosition
        '
        Me.colPosition.HeaderText = "Position"
        Me.colPosition.Name = "colPosition"
        Me.colPosition.ReadOnly = True
        Me.colPosition.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colRemark
        '
        Me.colRemark.HeaderText = "Remark"
        Me.colRemark.Name = "colRemark"
        Me.colRemark.ReadOnly = True
        Me.colRemark.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblClass.Location = New System.Drawing.Point(655, 102)
        Me.lblClass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(12, 18)
        Me.lblClass.TabIndex = 264
        Me.lblClass.Text = "."
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label35.Location = New System.Drawing.Point(516, 76)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(52, 18)
        Me.Label35.TabIndex = 263
        Me.Label35.Text = "Name:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label33.Location = New System.Drawing.Point(515, 47)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(80, 18)
        Me.Label33.TabIndex = 262
        Me.Label33.Text = "Student ID:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(5, 43)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 18)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "First Name"
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.Enabled = False
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(220, 32)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(71, 28)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.SystemColors.Control
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(320, 41)
        Me.picPhoto.Margin = New System.Windows.Forms.Padding(4)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(187, 172)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picPhoto.TabIndex = 260
        Me.picPhoto.TabStop = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(77, 32)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(71, 28)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'rtbLastName
        '
        Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbLastName.Location = New System.Drawing.Point(108, 70)
        Me.rtbLastName.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(135, 25)
        Me.rtbLastName.TabIndex = 128
        Me.rtbLastName.Text = ""
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(149, 32)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(71, 28)
        Me.btnNext.TabIndex = 120
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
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
        Me.lsbStudent.Location = New System.Drawing.Point(7, 63)
        Me.lsbStudent.Margin = New System.Windows.Forms.Padding(4)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(283, 397)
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
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(108, 39)
        Me.rtbFirstName.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(135, 25)
        Me.rtbFirstName.TabIndex = 126
        Me.rtbFirstName.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(4, 73)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(80, 18)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(3, 41)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(301, 79)
        Me.GroupBox9.TabIndex = 256
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(251, 30)
        Me.btnSearchID.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(43, 36)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(111, 38)
        Me.rtbIndexNo.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(135, 25)
        Me.rtbIndexNo.TabIndex = 126
        Me.rtbIndexNo.Text = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(8, 38)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(76, 18)
        Me.Label63.TabIndex = 125
        Me.Label63.Text = "Student ID"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(249, 60)
        Me.btnSearchName.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(43, 36)
        Me.btnSearchName.TabIndex = 129
        Me.btnSearchName.UseVisualStyleBackColor = True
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
        Me.GroupBox8.Location = New System.Drawing.Point(3, 123)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(299, 111)
        Me.GroupBox8.TabIndex = 257
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.Enabled = False
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(7, 32)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(71, 28)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.Location = New System.Drawing.Point(518, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 18)
        Me.Label1.TabIndex = 261
        Me.Label1.Text = "Class "
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.ToolStripSeparator4, Me.tsbSMS})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1321, 27)
        Me.ToolStrip1.TabIndex = 259
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.print_on
        Me.tsbPrint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrint.Text = "Print"
        Me.tsbPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tsbSMS
        '
        Me.tsbSMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSMS.Image = My.Resources.Resources.sms
        Me.tsbSMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSMS.Name = "tsbSMS"
        Me.tsbSMS.Size = New System.Drawing.Size(24, 24)
        Me.tsbSMS.Text = "Text Report to Parent"
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(33, 39)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(252, 24)
        Me.cboClass.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lsbStudent)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(3, 326)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(297, 468)
        Me.GroupBox2.TabIndex = 258
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
        '
        'grbClass
        '
        Me.grbClass.Controls.Add(Me.cboClass)
        Me.grbClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.grbClass.ForeColor = System.Drawing.Color.White
        Me.grbClass.Location = New System.Drawing.Point(3, 241)
        Me.grbClass.Margin = New System.Windows.Forms.Padding(4)
        Me.grbClass.Name = "grbClass"
        Me.grbClass.Padding = New System.Windows.Forms.Padding(4)
        Me.grbClass.Size = New System.Drawing.Size(297, 76)
        Me.grbClass.TabIndex = 255
        Me.grbClass.TabStop = False
        Me.grbClass.Text = "Class/Form"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox1.Controls.Add(Me.cboTerm)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Location = New System.Drawing.Point(961, 44)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(347, 102)
        Me.GroupBox1.TabIndex = 268
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SEARCH"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Items.AddRange(New Object() {"2014/2015"})
        Me.cboAcademicYear.Location = New System.Drawing.Point(149, 66)
        Me.cboAcademicYear.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(189, 24)
        Me.cboAcademicYear.TabIndex = 132
        '
        'cboTerm
        '
        Me.cboTerm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTerm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(149, 34)
        Me.cboTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(189, 24)
        Me.cboTerm.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 36)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 18)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Term"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 70)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 18)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Academic Year"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.Location = New System.Drawing.Point(518, 134)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 18)
        Me.Label4.TabIndex = 269
        Me.Label4.Text = "Programme"
        '
        'lblProgramme
        '
        Me.lblProgramme.AutoSize = True
        Me.lblProgramme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblProgramme.Location = New System.Drawing.Point(653, 129)
        Me.lblProgramme.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProgramme.Name = "lblProgramme"
        Me.lblProgramme.Size = New System.Drawing.Size(12, 18)
        Me.lblProgramme.TabIndex = 270
        Me.lblProgramme.Text = "."
        '
        'lblClassSize
        '
        Me.lblClassSize.AutoSize = True
        Me.lblClassSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblClassSize.Location = New System.Drawing.Point(828, 160)
        Me.lblClassSize.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClassSize.Name = "lblClassSize"
        Me.lblClassSize.Size = New System.Drawing.Size(79, 18)
        Me.lblClassSize.TabIndex = 271
        Me.lblClassSize.Text = "Class Size"
        Me.lblClassSize.Visible = False
        '
        'lblPostalAddress
        '
        Me.lblPostalAddress.AutoSize = True
        Me.lblPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPostalAddress.Location = New System.Drawing.Point(827, 129)
        Me.lblPostalAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPostalAddress.Name = "lblPostalAddress"
        Me.lblPostalAddress.Size = New System.Drawing.Size(104, 18)
        Me.lblPostalAddress.TabIndex = 272
        Me.lblPostalAddress.Text = "PostalAddress"
        Me.lblPostalAddress.Visible = False
        '
        'lblParentName
        '
        Me.lblParentName.AutoSize = True
        Me.lblParentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblParentName.Location = New System.Drawing.Point(825, 102)
        Me.lblParentName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentName.Name = "lblParentName"
        Me.lblParentName.Size = New System.Drawing.Size(91, 18)
        Me.lblParentName.TabIndex = 273
        Me.lblParentName.Text = "ParentName"
        Me.lblParentName.Visible = False
        '
        'lblParentID
        '
        Me.lblParentID.AutoSize = True
        Me.lblParentID.Location = New System.Drawing.Point(787, 63)
        Me.lblParentID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblParentID.Name = "lblParentID"
        Me.lblParentID.Size = New System.Drawing.Size(63, 17)
        Me.lblParentID.TabIndex = 274
        Me.lblParentID.Text = "ParentID"
        Me.lblParentID.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtAttendance)
        Me.GroupBox3.Controls.Add(Me.btnSave)
        Me.GroupBox3.Controls.Add(Me.cboRemark2)
        Me.GroupBox3.Controls.Add(Me.cboInterest)
        Me.GroupBox3.Controls.Add(Me.cboConduct)
        Me.GroupBox3.Controls.Add(Me.cboRemark1)
        Me.GroupBox3.Controls.Add(Me.lblOutOf)
        Me.GroupBox3.Controls.Add(Me.lblAttendance)
        Me.GroupBox3.Controls.Add(Me.lblHeadMasterRemarks)
        Me.GroupBox3.Controls.Add(Me.lblClassTeacherRemark)
        Me.GroupBox3.Controls.Add(Me.lblInterest)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.lblAttendancetext)
        Me.GroupBox3.Controls.Add(Me.lblConduct)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(320, 617)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(1001, 176)
        Me.GroupBox3.TabIndex = 275
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "COMMENTS"
        '
        'txtAttendance
        '
        Me.txtAttendance.Location = New System.Drawing.Point(135, 18)
        Me.txtAttendance.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAttendance.Name = "txtAttendance"
        Me.txtAttendance.Size = New System.Drawing.Size(641, 22)
        Me.txtAttendance.TabIndex = 18
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(857, 123)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(124, 47)
        Me.btnSave.TabIndex = 17
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cboRemark2
        '
        Me.cboRemark2.FormattingEnabled = True
        Me.cboRemark2.Location = New System.Drawing.Point(237, 144)
        Me.cboRemark2.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRemark2.Name = "cboRemark2"
        Me.cboRemark2.Size = New System.Drawing.Size(539, 24)
        Me.cboRemark2.TabIndex = 16
        '
        'cboInterest
        '
        Me.cboInterest.FormattingEnabled = True
        Me.cboInterest.Location = New System.Drawing.Point(135, 80)
        Me.cboInterest.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInterest.Name = "cboInterest"
        Me.cboInterest.Size = New System.Drawing.Size(641, 24)
        Me.cboInterest.TabIndex = 15
        '
        'cboConduct
        '
        Me.cboConduct.FormattingEnabled = True
        Me.cboConduct.Location = New System.Drawing.Point(135, 49)
        Me.cboConduct.Margin = New System.Windows.Forms.Padding(4)
        Me.cboConduct.Name = "cboConduct"
        Me.cboConduct.Size = New System.Drawing.Size(641, 24)
        Me.cboConduct.TabIndex = 14
        '
        'cboRemark1
        '
        Me.cboRemark1.FormattingEnabled = True
        Me.cboRemark1.Location = New System.Drawing.Point(237, 112)
        Me.cboRemark1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRemark1.Name = "cboRemark1"
        Me.cboRemark1.Size = New System.Drawing.Size(539, 24)
        Me.cboRemark1.TabIndex = 13
        '
        'lblOutOf
        '
        Me.lblOutOf.AutoSize = True
        Me.lblOutOf.Location = New System.Drawing.Point(749, 28)
        Me.lblOutOf.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOutOf.Name = "lblOutOf"
        Me.lblOutOf.Size = New System.Drawing.Size(0, 17)
        Me.lblOutOf.TabIndex = 11
        Me.lblOutOf.Visible = False
        '
        'lblAttendance
        '
        Me.lblAttendance.AutoSize = True
        Me.lblAttendance.Location = New System.Drawing.Point(878, 144)
        Me.lblAttendance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblAttendance.Size = New System.Drawing.Size(31, 17)
        Me.lblAttendance.TabIndex = 10
        Me.lblAttendance.Text = "dsd"
        Me.lblAttendance.Visible = False
        '
        'lblHeadMasterRemarks
        '
        Me.lblHeadMasterRemarks.AutoSize = True
        Me.lblHeadMasterRemarks.Location = New System.Drawing.Point(223, 149)
        Me.lblHeadMasterRemarks.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHeadMasterRemarks.Name = "lblHeadMasterRemarks"
        Me.lblHeadMasterRemarks.Size = New System.Drawing.Size(12, 17)
        Me.lblHeadMasterRemarks.TabIndex = 9
        Me.lblHeadMasterRemarks.Text = "."
        '
        'lblClassTeacherRemark
        '
        Me.lblClassTeacherRemark.AutoSize = True
        Me.lblClassTeacherRemark.Location = New System.Drawing.Point(233, 113)
        Me.lblClassTeacherRemark.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClassTeacherRemark.Name = "lblClassTeacherRemark"
        Me.lblClassTeacherRemark.Size = New System.Drawing.Size(12, 17)
        Me.lblClassTeacherRemark.TabIndex = 8
        Me.lblClassTeacherRemark.Text = "."
        '
        'lblInterest
        '
        Me.lblInterest.AutoSize = True
        Me.lblInterest.Location = New System.Drawing.Point(104, 85)
        Me.lblInterest.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInterest.Name = "lblInterest"
        Me.lblInterest.Size = New System.Drawing.Size(12, 17)
        Me.lblInterest.TabIndex = 7
        Me.lblInterest.Text = "."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(20, 57)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 17)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "CONDUCT:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 85)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 17)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "INTEREST:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 118)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(208, 17)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "CLASS TEACHER'S REMARKS:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(20, 149)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(194, 17)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "HEAD MASTER'S REMARKS:"
        '
        'lblAttendancetext
        '
        Me.lblAttendancetext.AutoSize = True
        Me.lblAttendancetext.Location = New System.Drawing.Point(131, 28)
        Me.lblAttendancetext.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAttendancetext.Name = "lblAttendancetext"
        Me.lblAttendancetext.Size = New System.Drawing.Size(12, 17)
        Me.lblAttendancetext.TabIndex = 2
        Me.lblAttendancetext.Text = "."
        '
        'lblConduct
        '
        Me.lblConduct.AutoSize = True
        Me.lblConduct.Location = New System.Drawing.Point(105, 57)
        Me.lblConduct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblConduct.Name = "lblConduct"
        Me.lblConduct.Size = New System.Drawing.Size(12, 17)
        Me.lblConduct.TabIndex = 1
        Me.lblConduct.Text = "."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(20, 28)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 17)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ATTENDANCE:"
        '
        'lblPercentage2
        '
        Me.lblPercentage2.AutoSize = True
        Me.lblPercentage2.Location = New System.Drawing.Point(708, 124)
        Me.lblPercentage2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage2.Name = "lblPercentage2"
        Me.lblPercentage2.Size = New System.Drawing.Size(12, 17)
        Me.lblPercentage2.TabIndex = 276
        Me.lblPercentage2.Text = "."
        Me.lblPercentage2.Visible = False
        '
        'lblPercentage1
        '
        Me.lblPercentage1.AutoSize = True
        Me.lblPercentage1.Location = New System.Drawing.Point(708, 154)
        Me.lblPercentage1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPercentage1.Name = "lblPercentage1"
        Me.lblPercentage1.Size = New System.Drawing.Size(12, 17)
        Me.lblPercentage1.TabIndex = 277
        Me.lblPercentage1.Text = "."
        Me.lblPercentage1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label6.Location = New System.Drawing.Point(517, 163)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 18)
        Me.Label6.TabIndex = 269
        Me.Label6.Text = "Average Score"
        '
        'lblAverageScore
        '
        Me.lblAverageScore.AutoSize = True
        Me.lblAverageScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblAverageScore.Location = New System.Drawing.Point(651, 162)
        Me.lblAverageScore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAverageScore.Name = "lblAverageScore"
        Me.lblAverageScore.Size = New System.Drawing.Size(16, 18)
        Me.lblAverageScore.TabIndex = 270
        Me.lblAverageScore.Text = "0"
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lblPosition.Location = New System.Drawing.Point(651, 190)
        Me.lblPosition.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(16, 18)
        Me.lblPosition.TabIndex = 279
        Me.lblPosition.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label12.Location = New System.Drawing.Point(516, 192)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(119, 18)
        Me.Label12.TabIndex = 278
        Me.Label12.Text = "Position in Class"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Subject"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 150
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Term 1"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Term 2"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Term 3"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn5.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Width = 60
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Term 1"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 60
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Term 2"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Width = 60
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Term 3"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'DataGridViewTextBoxColumn9
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 60
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Term 1"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 60
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Term 2"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 60
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn12.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn14.HeaderText = "% of Summative"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Navy
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn13.HeaderText = "Summative"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 80
        '
        'frmStudentReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1321, 796)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblPercentage1)
        Me.Controls.Add(Me.lblPercentage2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblParentID)
        Me.Controls.Add(Me.lblParentName)
        Me.Controls.Add(Me.lblPostalAddress)
        Me.Controls.Add(Me.lblClassSize)
        Me.Controls.Add(Me.lblAverageScore)
        Me.Controls.Add(Me.lblProgramme)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.dgvStudentReport)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grbClass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmStudentReport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Student Report"
        CType(Me.dgvStudentReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.grbClass.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

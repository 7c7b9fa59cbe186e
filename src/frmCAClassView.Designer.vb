Partial Class frmCAClassView
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboSelectClass = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.cboSubject5 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore5 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore5 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore4 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore3 = New System.Windows.Forms.RichTextBox()
        Me.rtbClassScore4 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject4 = New System.Windows.Forms.ComboBox()
        Me.cboSubject3 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore3 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore2 = New System.Windows.Forms.RichTextBox()
        Me.rtbClassScore2 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject2 = New System.Windows.Forms.ComboBox()
        Me.cboSubject1 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore1 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore1 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject6 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rtbClassScore6 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore6 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject7 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore7 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore7 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject8 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore8 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore8 = New System.Windows.Forms.RichTextBox()
        Me.cboSubject9 = New System.Windows.Forms.ComboBox()
        Me.rtbClassScore9 = New System.Windows.Forms.RichTextBox()
        Me.rtbExamScore9 = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblClassTest = New System.Windows.Forms.Label()
        Me.lblExam = New System.Windows.Forms.Label()
        Me.rtbTotalScore1 = New System.Windows.Forms.Label()
        Me.Remark1 = New System.Windows.Forms.Label()
        Me.rtbTotalScore2 = New System.Windows.Forms.Label()
        Me.Remark2 = New System.Windows.Forms.Label()
        Me.rtbTotalScore3 = New System.Windows.Forms.Label()
        Me.Remark3 = New System.Windows.Forms.Label()
        Me.rtbTotalScore4 = New System.Windows.Forms.Label()
        Me.Remark4 = New System.Windows.Forms.Label()
        Me.rtbTotalScore5 = New System.Windows.Forms.Label()
        Me.Remark5 = New System.Windows.Forms.Label()
        Me.rtbTotalScore6 = New System.Windows.Forms.Label()
        Me.Remark6 = New System.Windows.Forms.Label()
        Me.rtbTotalScore7 = New System.Windows.Forms.Label()
        Me.Remark7 = New System.Windows.Forms.Label()
        Me.rtbTotalScore8 = New System.Windows.Forms.Label()
        Me.Remark8 = New System.Windows.Forms.Label()
        Me.rtbTotalScore9 = New System.Windows.Forms.Label()
        Me.Remark9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboStudentClass = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPercentageType = New System.Windows.Forms.ComboBox()
        Me.lblCurrentClass = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject6 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject9 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject8 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject7 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject5 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject4 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject3 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject2 = New System.Windows.Forms.Label()
        Me.lblOriginalSubject1 = New System.Windows.Forms.Label()
        Me.lblClassID = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 262.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(810, 501)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lsbStudent, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox9, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox8, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox3, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(256, 495)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'lsbStudent
        '
        Me.lsbStudent.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbStudent.AllowColumnReorder = True
        Me.lsbStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStudent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbStudent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lsbStudent.FullRowSelect = True
        Me.lsbStudent.GridLines = True
        Me.lsbStudent.HideSelection = False
        Me.lsbStudent.Location = New System.Drawing.Point(3, 269)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(250, 223)
        Me.lsbStudent.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbStudent.TabIndex = 164
        Me.lsbStudent.UseCompatibleStateImageBehavior = False
        Me.lsbStudent.View = System.Windows.Forms.View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 82
        '
        'colHeaderName
        '
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 197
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
        Me.GroupBox9.Size = New System.Drawing.Size(250, 65)
        Me.GroupBox9.TabIndex = 160
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(190, 31)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(82, 37)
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
        Me.GroupBox8.Location = New System.Drawing.Point(3, 74)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(250, 87)
        Me.GroupBox8.TabIndex = 161
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(190, 54)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(32, 29)
        Me.btnSearchName.TabIndex = 129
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
        Me.rtbLastName.Location = New System.Drawing.Point(82, 61)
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
        Me.Label61.Location = New System.Drawing.Point(5, 63)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 15)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Last Name"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.cboSelectClass)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 167)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 59)
        Me.GroupBox3.TabIndex = 162
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Class/Form"
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(31, 29)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(192, 21)
        Me.cboSelectClass.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnLast, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnNext, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnPrevious, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnFirst, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 232)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(250, 31)
        Me.TableLayoutPanel3.TabIndex = 163
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(125, 3)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(62, 25)
        Me.btnLast.TabIndex = 122
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(193, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(54, 25)
        Me.btnNext.TabIndex = 121
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(3, 3)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(55, 25)
        Me.btnPrevious.TabIndex = 120
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(64, 3)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(55, 25)
        Me.btnFirst.TabIndex = 118
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(265, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(542, 495)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox2, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 174.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(536, 476)
        Me.TableLayoutPanel5.TabIndex = 230
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 166.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 337.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject5, 0, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore5, 1, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore5, 2, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore4, 2, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore3, 2, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore4, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject4, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject3, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore3, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore2, 2, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore2, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore1, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore1, 2, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject6, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore6, 1, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore6, 2, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject7, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore7, 1, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore7, 2, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject8, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore8, 1, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore8, 2, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.cboSubject9, 0, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbClassScore9, 1, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbExamScore9, 2, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Label9, 3, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label8, 4, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblClassTest, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lblExam, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore1, 3, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark1, 4, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore2, 3, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark2, 4, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore3, 3, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark3, 4, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore4, 3, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark4, 4, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore5, 3, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark5, 4, 5)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore6, 3, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark6, 4, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore7, 3, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark7, 4, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore8, 3, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark8, 4, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.rtbTotalScore9, 3, 9)
        Me.TableLayoutPanel4.Controls.Add(Me.Remark9, 4, 9)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel4.Enabled = False
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 177)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 11
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(530, 296)
        Me.TableLayoutPanel4.TabIndex = 229
        '
        'cboSubject5
        '
        Me.cboSubject5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject5.FormattingEnabled = True
        Me.cboSubject5.Location = New System.Drawing.Point(4, 140)
        Me.cboSubject5.Name = "cboSubject5"
        Me.cboSubject5.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject5.TabIndex = 12
        '
        'rtbClassScore5
        '
        Me.rtbClassScore5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore5.Location = New System.Drawing.Point(171, 140)
        Me.rtbClassScore5.Multiline = False
        Me.rtbClassScore5.Name = "rtbClassScore5"
        Me.rtbClassScore5.Size = New System.Drawing.Size(84, 20)
        Me.rtbClassScore5.TabIndex = 13
        Me.rtbClassScore5.Text = ""
        '
        'rtbExamScore5
        '
        Me.rtbExamScore5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore5.Location = New System.Drawing.Point(262, 140)
        Me.rtbExamScore5.Multiline = False
        Me.rtbExamScore5.Name = "rtbExamScore5"
        Me.rtbExamScore5.Size = New System.Drawing.Size(92, 20)
        Me.rtbExamScore5.TabIndex = 14
        Me.rtbExamScore5.Text = ""
        '
        'rtbExamScore4
        '
        Me.rtbExamScore4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore4.Location = New System.Drawing.Point(262, 115)
        Me.rtbExamScore4.Multiline = False
        Me.rtbExamScore4.Name = "rtbExamScore4"
        Me.rtbExamScore4.Size = New System.Drawing.Size(92, 18)
        Me.rtbExamScore4.TabIndex = 11
        Me.rtbExamScore4.Text = ""
        '
        'rtbExamScore3
        '
        Me.rtbExamScore3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore3.Location = New System.Drawing.Point(262, 86)
        Me.rtbExamScore3.Multiline = False
        Me.rtbExamScore3.Name = "rtbExamScore3"
        Me.rtbExamScore3.Size = New System.Drawing.Size(92, 22)
        Me.rtbExamScore3.TabIndex = 8
        Me.rtbExamScore3.Text = ""
        '
        'rtbClassScore4
        '
        Me.rtbClassScore4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore4.Location = New System.Drawing.Point(171, 115)
        Me.rtbClassScore4.Multiline = False
        Me.rtbClassScore4.Name = "rtbClassScore4"
        Me.rtbClassScore4.Size = New System.Drawing.Size(84, 18)
        Me.rtbClassScore4.TabIndex = 10
        Me.rtbClassScore4.Text = ""
        '
        'cboSubject4
        '
        Me.cboSubject4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject4.FormattingEnabled = True
        Me.cboSubject4.Location = New System.Drawing.Point(4, 115)
        Me.cboSubject4.Name = "cboSubject4"
        Me.cboSubject4.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject4.TabIndex = 9
        '
        'cboSubject3
        '
        Me.cboSubject3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject3.FormattingEnabled = True
        Me.cboSubject3.Location = New System.Drawing.Point(4, 86)
        Me.cboSubject3.Name = "cboSubject3"
        Me.cboSubject3.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject3.TabIndex = 6
        '
        'rtbClassScore3
        '
        Me.rtbClassScore3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore3.Location = New System.Drawing.Point(171, 86)
        Me.rtbClassScore3.Multiline = False
        Me.rtbClassScore3.Name = "rtbClassScore3"
        Me.rtbClassScore3.Size = New System.Drawing.Size(84, 22)
        Me.rtbClassScore3.TabIndex = 7
        Me.rtbClassScore3.Text = ""
        '
        'rtbExamScore2
        '
        Me.rtbExamScore2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore2.Location = New System.Drawing.Point(262, 55)
        Me.rtbExamScore2.Multiline = False
        Me.rtbExamScore2.Name = "rtbExamScore2"
        Me.rtbExamScore2.Size = New System.Drawing.Size(92, 24)
        Me.rtbExamScore2.TabIndex = 5
        Me.rtbExamScore2.Text = ""
        '
        'rtbClassScore2
        '
        Me.rtbClassScore2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore2.Location = New System.Drawing.Point(171, 55)
        Me.rtbClassScore2.Multiline = False
        Me.rtbClassScore2.Name = "rtbClassScore2"
        Me.rtbClassScore2.Size = New System.Drawing.Size(84, 24)
        Me.rtbClassScore2.TabIndex = 4
        Me.rtbClassScore2.Text = ""
        '
        'cboSubject2
        '
        Me.cboSubject2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject2.FormattingEnabled = True
        Me.cboSubject2.Location = New System.Drawing.Point(4, 55)
        Me.cboSubject2.Name = "cboSubject2"
        Me.cboSubject2.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject2.TabIndex = 3
        '
        'cboSubject1
        '
        Me.cboSubject1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject1.FormattingEnabled = True
        Me.cboSubject1.Location = New System.Drawing.Point(4, 25)
        Me.cboSubject1.Name = "cboSubject1"
        Me.cboSubject1.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject1.TabIndex = 0
        '
        'rtbClassScore1
        '
        Me.rtbClassScore1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore1.Location = New System.Drawing.Point(171, 25)
        Me.rtbClassScore1.Multiline = False
        Me.rtbClassScore1.Name = "rtbClassScore1"
        Me.rtbClassScore1.Size = New System.Drawing.Size(84, 23)
        Me.rtbClassScore1.TabIndex = 1
        Me.rtbClassScore1.Text = ""
        '
        'rtbExamScore1
        '
        Me.rtbExamScore1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore1.Location = New System.Drawing.Point(262, 25)
        Me.rtbExamScore1.Multiline = False
        Me.rtbExamScore1.Name = "rtbExamScore1"
        Me.rtbExamScore1.Size = New System.Drawing.Size(92, 23)
        Me.rtbExamScore1.TabIndex = 2
        Me.rtbExamScore1.Text = ""
        '
        'cboSubject6
        '
        Me.cboSubject6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject6.FormattingEnabled = True
        Me.cboSubject6.Location = New System.Drawing.Point(4, 167)
        Me.cboSubject6.Name = "cboSubject6"
        Me.cboSubject6.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject6.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 20)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Subject"
        '
        'rtbClassScore6
        '
        Me.rtbClassScore6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore6.Location = New System.Drawing.Point(171, 167)
        Me.rtbClassScore6.Multiline = False
        Me.rtbClassScore6.Name = "rtbClassScore6"
        Me.rtbClassScore6.Size = New System.Drawing.Size(84, 22)
        Me.rtbClassScore6.TabIndex = 19
        Me.rtbClassScore6.Text = ""
        '
        'rtbExamScore6
        '
        Me.rtbExamScore6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore6.Location = New System.Drawing.Point(262, 167)
        Me.rtbExamScore6.Multiline = False
        Me.rtbExamScore6.Name = "rtbExamScore6"
        Me.rtbExamScore6.Size = New System.Drawing.Size(92, 22)
        Me.rtbExamScore6.TabIndex = 20
        Me.rtbExamScore6.Text = ""
        '
        'cboSubject7
        '
        Me.cboSubject7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject7.FormattingEnabled = True
        Me.cboSubject7.Location = New System.Drawing.Point(4, 196)
        Me.cboSubject7.Name = "cboSubject7"
        Me.cboSubject7.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject7.TabIndex = 21
        '
        'rtbClassScore7
        '
        Me.rtbClassScore7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore7.Location = New System.Drawing.Point(171, 196)
        Me.rtbClassScore7.Multiline = False
        Me.rtbClassScore7.Name = "rtbClassScore7"
        Me.rtbClassScore7.Size = New System.Drawing.Size(84, 20)
        Me.rtbClassScore7.TabIndex = 22
        Me.rtbClassScore7.Text = ""
        '
        'rtbExamScore7
        '
        Me.rtbExamScore7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore7.Location = New System.Drawing.Point(262, 196)
        Me.rtbExamScore7.Multiline = False
        Me.rtbExamScore7.Name = "rtbExamScore7"
        Me.rtbExamScore7.Size = New System.Drawing.Size(92, 20)
        Me.rtbExamScore7.TabIndex = 23
        Me.rtbExamScore7.Text = ""
        '
        'cboSubject8
        '
        Me.cboSubject8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject8.FormattingEnabled = True
        Me.cboSubject8.Location = New System.Drawing.Point(4, 223)
        Me.cboSubject8.Name = "cboSubject8"
        Me.cboSubject8.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject8.TabIndex = 24
        '
        'rtbClassScore8
        '
        Me.rtbClassScore8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore8.Location = New System.Drawing.Point(171, 223)
        Me.rtbClassScore8.Multiline = False
        Me.rtbClassScore8.Name = "rtbClassScore8"
        Me.rtbClassScore8.Size = New System.Drawing.Size(84, 23)
        Me.rtbClassScore8.TabIndex = 25
        Me.rtbClassScore8.Text = ""
        '
        'rtbExamScore8
        '
        Me.rtbExamScore8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore8.Location = New System.Drawing.Point(262, 223)
        Me.rtbExamScore8.Multiline = False
        Me.rtbExamScore8.Name = "rtbExamScore8"
        Me.rtbExamScore8.Size = New System.Drawing.Size(92, 23)
        Me.rtbExamScore8.TabIndex = 26
        Me.rtbExamScore8.Text = ""
        '
        'cboSubject9
        '
        Me.cboSubject9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cboSubject9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubject9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboSubject9.FormattingEnabled = True
        Me.cboSubject9.Items.AddRange(New Object() {""})
        Me.cboSubject9.Location = New System.Drawing.Point(4, 253)
        Me.cboSubject9.Name = "cboSubject9"
        Me.cboSubject9.Size = New System.Drawing.Size(160, 21)
        Me.cboSubject9.TabIndex = 27
        '
        'rtbClassScore9
        '
        Me.rtbClassScore9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbClassScore9.Location = New System.Drawing.Point(171, 253)
        Me.rtbClassScore9.Multiline = False
        Me.rtbClassScore9.Name = "rtbClassScore9"
        Me.rtbClassScore9.Size = New System.Drawing.Size(84, 22)
        Me.rtbClassScore9.TabIndex = 28
        Me.rtbClassScore9.Text = ""
        '
        'rtbExamScore9
        '
        Me.rtbExamScore9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbExamScore9.Location = New System.Drawing.Point(262, 253)
        Me.rtbExamScore9.Multiline = False
        Me.rtbExamScore9.Name = "rtbExamScore9"
        Me.rtbExamScore9.Size = New System.Drawing.Size(92, 22)
        Me.rtbExamScore9.TabIndex = 29
        Me.rtbExamScore9.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(361, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 20)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "100%"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(448, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(331, 20)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Remark"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClassTest
        '
        Me.lblClassTest.AutoSize = True
        Me.lblClassTest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblClassTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClassTest.Location = New System.Drawing.Point(171, 1)
        Me.lblClassTest.Name = "lblClassTest"
        Me.lblClassTest.Size = New System.Drawing.Size(84, 20)
        Me.lblClassTest.TabIndex = 30
        Me.lblClassTest.Text = "30% of Class "
        '
        'lblExam
        '
        Me.lblExam.AutoSize = True
        Me.lblExam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblExam.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExam.Location = New System.Drawing.Point(262, 1)
        Me.lblExam.Name = "lblExam"
        Me.lblExam.Size = New System.Drawing.Size(92, 20)
        Me.lblExam.TabIndex = 31
        Me.lblExam.Text = "70% of Exam"
        '
        'rtbTotalScore1
        '
        Me.rtbTotalScore1.AutoSize = True
        Me.rtbTotalScore1.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore1.Location = New System.Drawing.Point(361, 22)
        Me.rtbTotalScore1.Name = "rtbTotalScore1"
        Me.rtbTotalScore1.Size = New System.Drawing.Size(80, 29)
        Me.rtbTotalScore1.TabIndex = 32
        Me.rtbTotalScore1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark1
        '
        Me.Remark1.AutoSize = True
        Me.Remark1.BackColor = System.Drawing.Color.White
        Me.Remark1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark1.Location = New System.Drawing.Point(448, 22)
        Me.Remark1.Name = "Remark1"
        Me.Remark1.Size = New System.Drawing.Size(331, 29)
        Me.Remark1.TabIndex = 33
        Me.Remark1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore2
        '
        Me.rtbTotalScore2.AutoSize = True
        Me.rtbTotalScore2.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore2.Location = New System.Drawing.Point(361, 52)
        Me.rtbTotalScore2.Name = "rtbTotalScore2"
        Me.rtbTotalScore2.Size = New System.Drawing.Size(80, 30)
        Me.rtbTotalScore2.TabIndex = 34
        Me.rtbTotalScore2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark2
        '
        Me.Remark2.AutoSize = True
        Me.Remark2.BackColor = System.Drawing.Color.White
        Me.Remark2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark2.Location = New System.Drawing.Point(448, 52)
        Me.Remark2.Name = "Remark2"
        Me.Remark2.Size = New System.Drawing.Size(331, 30)
        Me.Remark2.TabIndex = 35
        Me.Remark2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore3
        '
        Me.rtbTotalScore3.AutoSize = True
        Me.rtbTotalScore3.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore3.Location = New System.Drawing.Point(361, 83)
        Me.rtbTotalScore3.Name = "rtbTotalScore3"
        Me.rtbTotalScore3.Size = New System.Drawing.Size(80, 28)
        Me.rtbTotalScore3.TabIndex = 36
        Me.rtbTotalScore3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark3
        '
        Me.Remark3.AutoSize = True
        Me.Remark3.BackColor = System.Drawing.Color.White
        Me.Remark3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark3.Location = New System.Drawing.Point(448, 83)
        Me.Remark3.Name = "Remark3"
        Me.Remark3.Size = New System.Drawing.Size(331, 28)
        Me.Remark3.TabIndex = 37
        Me.Remark3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore4
        '
        Me.rtbTotalScore4.AutoSize = True
        Me.rtbTotalScore4.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore4.Location = New System.Drawing.Point(361, 112)
        Me.rtbTotalScore4.Name = "rtbTotalScore4"
        Me.rtbTotalScore4.Size = New System.Drawing.Size(80, 24)
        Me.rtbTotalScore4.TabIndex = 38
        Me.rtbTotalScore4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark4
        '
        Me.Remark4.AutoSize = True
        Me.Remark4.BackColor = System.Drawing.Color.White
        Me.Remark4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark4.Location = New System.Drawing.Point(448, 112)
        Me.Remark4.Name = "Remark4"
        Me.Remark4.Size = New System.Drawing.Size(331, 24)
        Me.Remark4.TabIndex = 39
        Me.Remark4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore5
        '
        Me.rtbTotalScore5.AutoSize = True
        Me.rtbTotalScore5.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore5.Location = New System.Drawing.Point(361, 137)
        Me.rtbTotalScore5.Name = "rtbTotalScore5"
        Me.rtbTotalScore5.Size = New System.Drawing.Size(80, 26)
        Me.rtbTotalScore5.TabIndex = 40
        Me.rtbTotalScore5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark5
        '
        Me.Remark5.AutoSize = True
        Me.Remark5.BackColor = System.Drawing.Color.White
        Me.Remark5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark5.Location = New System.Drawing.Point(448, 137)
        Me.Remark5.Name = "Remark5"
        Me.Remark5.Size = New System.Drawing.Size(331, 26)
        Me.Remark5.TabIndex = 41
        Me.Remark5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore6
        '
        Me.rtbTotalScore6.AutoSize = True
        Me.rtbTotalScore6.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore6.Location = New System.Drawing.Point(361, 164)
        Me.rtbTotalScore6.Name = "rtbTotalScore6"
        Me.rtbTotalScore6.Size = New System.Drawing.Size(80, 28)
        Me.rtbTotalScore6.TabIndex = 42
        Me.rtbTotalScore6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark6
        '
        Me.Remark6.AutoSize = True
        Me.Remark6.BackColor = System.Drawing.Color.White
        Me.Remark6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark6.Location = New System.Drawing.Point(448, 164)
        Me.Remark6.Name = "Remark6"
        Me.Remark6.Size = New System.Drawing.Size(331, 28)
        Me.Remark6.TabIndex = 43
        Me.Remark6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore7
        '
        Me.rtbTotalScore7.AutoSize = True
        Me.rtbTotalScore7.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore7.Location = New System.Drawing.Point(361, 193)
        Me.rtbTotalScore7.Name = "rtbTotalScore7"
        Me.rtbTotalScore7.Size = New System.Drawing.Size(80, 26)
        Me.rtbTotalScore7.TabIndex = 44
        Me.rtbTotalScore7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark7
        '
        Me.Remark7.AutoSize = True
        Me.Remark7.BackColor = System.Drawing.Color.White
        Me.Remark7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark7.Location = New System.Drawing.Point(448, 193)
        Me.Remark7.Name = "Remark7"
        Me.Remark7.Size = New System.Drawing.Size(331, 26)
        Me.Remark7.TabIndex = 45
        Me.Remark7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore8
        '
        Me.rtbTotalScore8.AutoSize = True
        Me.rtbTotalScore8.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore8.Location = New System.Drawing.Point(361, 220)
        Me.rtbTotalScore8.Name = "rtbTotalScore8"
        Me.rtbTotalScore8.Size = New System.Drawing.Size(80, 29)
        Me.rtbTotalScore8.TabIndex = 46
        Me.rtbTotalScore8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark8
        '
        Me.Remark8.AutoSize = True
        Me.Remark8.BackColor = System.Drawing.Color.White
        Me.Remark8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark8.Location = New System.Drawing.Point(448, 220)
        Me.Remark8.Name = "Remark8"
        Me.Remark8.Size = New System.Drawing.Size(331, 29)
        Me.Remark8.TabIndex = 47
        Me.Remark8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtbTotalScore9
        '
        Me.rtbTotalScore9.AutoSize = True
        Me.rtbTotalScore9.BackColor = System.Drawing.Color.White
        Me.rtbTotalScore9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtbTotalScore9.Location = New System.Drawing.Point(361, 250)
        Me.rtbTotalScore9.Name = "rtbTotalScore9"
        Me.rtbTotalScore9.Size = New System.Drawing.Size(80, 28)
        Me.rtbTotalScore9.TabIndex = 48
        Me.rtbTotalScore9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Remark9
        '
        Me.Remark9.AutoSize = True
        Me.Remark9.BackColor = System.Drawing.Color.White
        Me.Remark9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Remark9.Location = New System.Drawing.Point(448, 250)
        Me.Remark9.Name = "Remark9"
        Me.Remark9.Size = New System.Drawing.Size(331, 28)
        Me.Remark9.TabIndex = 49
        Me.Remark9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cboStudentClass)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.cboPercentageType)
        Me.GroupBox2.Controls.Add(Me.lblCurrentClass)
        Me.GroupBox2.Controls.Add(Me.lblClass)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject6)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject9)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject8)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject7)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject5)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject4)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject3)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject2)
        Me.GroupBox2.Controls.Add(Me.lblOriginalSubject1)
        Me.GroupBox2.Controls.Add(Me.lblClassID)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblStudentID)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblStudentName)
        Me.GroupBox2.Controls.Add(Me.cboTerm)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label59)
        Me.GroupBox2.Controls.Add(Me.cboAcademicYear)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(530, 168)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'cboStudentClass
        '
        Me.cboStudentClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboStudentClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboStudentClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStudentClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStudentClass.FormattingEnabled = True
        Me.cboStudentClass.Location = New System.Drawing.Point(110, 59)
        Me.cboStudentClass.Name = "cboStudentClass"
        Me.cboStudentClass.Size = New System.Drawing.Size(122, 21)
        Me.cboStudentClass.TabIndex = 269
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(252, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 13)
        Me.Label2.TabIndex = 268
        Me.Label2.Text = "Percentage Type"
        '
        'cboPercentageType
        '
        Me.cboPercentageType.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboPercentageType.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboPercentageType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPercentageType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPercentageType.FormattingEnabled = True
        Me.cboPercentageType.Location = New System.Drawing.Point(353, 60)
        Me.cboPercentageType.Name = "cboPercentageType"
        Me.cboPercentageType.Size = New System.Drawing.Size(122, 21)
        Me.cboPercentageType.TabIndex = 267
        '
        'lblCurrentClass
        '
        Me.lblCurrentClass.AutoSize = True
        Me.lblCurrentClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentClass.Location = New System.Drawing.Point(279, 119)
        Me.lblCurrentClass.Name = "lblCurrentClass"
        Me.lblCurrentClass.Size = New System.Drawing.Size(39, 13)
        Me.lblCurrentClass.TabIndex = 266
        Me.lblCurrentClass.Text = "Label8"
        Me.lblCurrentClass.Visible = False
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass.Location = New System.Drawing.Point(106, 63)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(39, 13)
        Me.lblClass.TabIndex = 265
        Me.lblClass.Text = "Label8"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label6.Location = New System.Drawing.Point(8, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 264
        Me.Label6.Text = "Class:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(279, 145)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(94, 13)
        Me.Label20.TabIndex = 263
        Me.Label20.Text = "Previous Class:"
        Me.Label20.Visible = False
        '
        'lblOriginalSubject6
        '
        Me.lblOriginalSubject6.AutoSize = True
        Me.lblOriginalSubject6.Location = New System.Drawing.Point(426, 82)
        Me.lblOriginalSubject6.Name = "lblOriginalSubject6"
        Me.lblOriginalSubject6.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject6.TabIndex = 262
        Me.lblOriginalSubject6.Text = "Label6"
        Me.lblOriginalSubject6.Visible = False
        '
        'lblOriginalSubject9
        '
        Me.lblOriginalSubject9.AutoSize = True
        Me.lblOriginalSubject9.Location = New System.Drawing.Point(426, 115)
        Me.lblOriginalSubject9.Name = "lblOriginalSubject9"
        Me.lblOriginalSubject9.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject9.TabIndex = 261
        Me.lblOriginalSubject9.Text = "Label6"
        Me.lblOriginalSubject9.Visible = False
        '
        'lblOriginalSubject8
        '
        Me.lblOriginalSubject8.AutoSize = True
        Me.lblOriginalSubject8.Location = New System.Drawing.Point(475, 15)
        Me.lblOriginalSubject8.Name = "lblOriginalSubject8"
        Me.lblOriginalSubject8.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject8.TabIndex = 260
        Me.lblOriginalSubject8.Text = "Label6"
        Me.lblOriginalSubject8.Visible = False
        '
        'lblOriginalSubject7
        '
        Me.lblOriginalSubject7.AutoSize = True
        Me.lblOriginalSubject7.Location = New System.Drawing.Point(487, 119)
        Me.lblOriginalSubject7.Name = "lblOriginalSubject7"
        Me.lblOriginalSubject7.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject7.TabIndex = 259
        Me.lblOriginalSubject7.Text = "Label6"
        Me.lblOriginalSubject7.Visible = False
        '
        'lblOriginalSubject5
        '
        Me.lblOriginalSubject5.AutoSize = True
        Me.lblOriginalSubject5.Location = New System.Drawing.Point(484, 93)
        Me.lblOriginalSubject5.Name = "lblOriginalSubject5"
        Me.lblOriginalSubject5.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject5.TabIndex = 258
        Me.lblOriginalSubject5.Text = "Label6"
        Me.lblOriginalSubject5.Visible = False
        '
        'lblOriginalSubject4
        '
        Me.lblOriginalSubject4.AutoSize = True
        Me.lblOriginalSubject4.Location = New System.Drawing.Point(484, 36)
        Me.lblOriginalSubject4.Name = "lblOriginalSubject4"
        Me.lblOriginalSubject4.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject4.TabIndex = 257
        Me.lblOriginalSubject4.Text = "Label6"
        Me.lblOriginalSubject4.Visible = False
        '
        'lblOriginalSubject3
        '
        Me.lblOriginalSubject3.AutoSize = True
        Me.lblOriginalSubject3.Location = New System.Drawing.Point(484, 55)
        Me.lblOriginalSubject3.Name = "lblOriginalSubject3"
        Me.lblOriginalSubject3.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject3.TabIndex = 256
        Me.lblOriginalSubject3.Text = "Label6"
        Me.lblOriginalSubject3.Visible = False
        '
        'lblOriginalSubject2
        '
        Me.lblOriginalSubject2.AutoSize = True
        Me.lblOriginalSubject2.Location = New System.Drawing.Point(487, 106)
        Me.lblOriginalSubject2.Name = "lblOriginalSubject2"
        Me.lblOriginalSubject2.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject2.TabIndex = 255
        Me.lblOriginalSubject2.Text = "Label6"
        Me.lblOriginalSubject2.Visible = False
        '
        'lblOriginalSubject1
        '
        Me.lblOriginalSubject1.AutoSize = True
        Me.lblOriginalSubject1.Location = New System.Drawing.Point(484, 75)
        Me.lblOriginalSubject1.Name = "lblOriginalSubject1"
        Me.lblOriginalSubject1.Size = New System.Drawing.Size(39, 13)
        Me.lblOriginalSubject1.TabIndex = 254
        Me.lblOriginalSubject1.Text = "Label6"
        Me.lblOriginalSubject1.Visible = False
        '
        'lblClassID
        '
        Me.lblClassID.AutoSize = True
        Me.lblClassID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClassID.Location = New System.Drawing.Point(262, 136)
        Me.lblClassID.Name = "lblClassID"
        Me.lblClassID.Size = New System.Drawing.Size(10, 13)
        Me.lblClassID.TabIndex = 253
        Me.lblClassID.Text = "."
        Me.lblClassID.Visible = False
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(465, 135)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(58, 23)
        Me.btnSave.TabIndex = 252
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label12.Location = New System.Drawing.Point(252, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "Student ID"
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentID.Location = New System.Drawing.Point(350, 31)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(10, 13)
        Me.lblStudentID.TabIndex = 232
        Me.lblStudentID.Text = "."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(8, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 229
        Me.Label5.Text = "Name:"
        '
        'lblStudentName
        '
        Me.lblStudentName.AutoSize = True
        Me.lblStudentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStudentName.Location = New System.Drawing.Point(106, 29)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(10, 13)
        Me.lblStudentName.TabIndex = 230
        Me.lblStudentName.Text = "."
        '
        'cboTerm
        '
        Me.cboTerm.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboTerm.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(110, 91)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(122, 21)
        Me.cboTerm.TabIndex = 225
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(68, -17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 228
        Me.Label4.Text = "Label8"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 222
        Me.Label1.Text = "Year:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(12, -17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 227
        Me.Label3.Text = "Name:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(8, 93)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(39, 13)
        Me.Label59.TabIndex = 221
        Me.Label59.Text = "Term:"
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboAcademicYear.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(110, 124)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(122, 21)
        Me.cboAcademicYear.TabIndex = 226
        '
        'frmCAClassView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 501)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "frmCAClassView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Continuous Assessment Class View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class

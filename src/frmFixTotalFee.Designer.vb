<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFixTotalFee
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFixTotalFee))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
    Me.btnSearchID = New System.Windows.Forms.Button()
    Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.lblStudentName = New System.Windows.Forms.Label()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.lblStudentID = New System.Windows.Forms.Label()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
    Me.Label63 = New System.Windows.Forms.Label()
    Me.colHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
    Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
    Me.lsbStudent = New System.Windows.Forms.ListView()
    Me.GroupBox9 = New System.Windows.Forms.GroupBox()
    Me.Label61 = New System.Windows.Forms.Label()
    Me.btnSearchName = New System.Windows.Forms.Button()
    Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
    Me.btnNext = New System.Windows.Forms.Button()
    Me.btnPrevious = New System.Windows.Forms.Button()
    Me.btnLast = New System.Windows.Forms.Button()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.btnFirst = New System.Windows.Forms.Button()
    Me.UseCustomCursorsCheck = New System.Windows.Forms.CheckBox()
    Me.rtbLastName = New System.Windows.Forms.RichTextBox()
    Me.cboClass = New System.Windows.Forms.ComboBox()
    Me.GroupBox8 = New System.Windows.Forms.GroupBox()
    Me.GroupBox3 = New System.Windows.Forms.GroupBox()
    Me.GroupBox4 = New System.Windows.Forms.GroupBox()
    Me.lblFeeID = New System.Windows.Forms.Label()
    Me.btnFix = New System.Windows.Forms.Button()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.rtbDifference = New System.Windows.Forms.RichTextBox()
    Me.rtbTotalBill = New System.Windows.Forms.RichTextBox()
    Me.rtbTotalFees = New System.Windows.Forms.RichTextBox()
    Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewAutoFilterTextBoxColumn4 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
    Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
    Me.DataGridViewAutoFilterTextBoxColumn1 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
    Me.DataGridViewAutoFilterTextBoxColumn2 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
    Me.DataGridViewAutoFilterTextBoxColumn3 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
    Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.DataGridViewAutoFilterTextBoxColumn5 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
    Me.ToolStrip1.SuspendLayout
    Me.GroupBox9.SuspendLayout
    Me.GroupBox2.SuspendLayout
    Me.GroupBox8.SuspendLayout
    Me.GroupBox3.SuspendLayout
    Me.GroupBox4.SuspendLayout
    Me.SuspendLayout
    '
    'tsbHelp
    '
    Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
    Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"),System.Drawing.Image)
    Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.tsbHelp.Name = "tsbHelp"
    Me.tsbHelp.Size = New System.Drawing.Size(23, 22)
    Me.tsbHelp.Text = "Help"
    '
    'btnSearchID
    '
    Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnSearchID.ForeColor = System.Drawing.Color.White
    Me.btnSearchID.Image = My.Resources.Resources.Search_icon
    Me.btnSearchID.Location = New System.Drawing.Point(191, 30)
    Me.btnSearchID.Name = "btnSearchID"
    Me.btnSearchID.Size = New System.Drawing.Size(32, 29)
    Me.btnSearchID.TabIndex = 129
    Me.btnSearchID.UseVisualStyleBackColor = true
    '
    'rtbIndexNo
    '
    Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbIndexNo.Location = New System.Drawing.Point(83, 37)
    Me.rtbIndexNo.Multiline = false
    Me.rtbIndexNo.Name = "rtbIndexNo"
    Me.rtbIndexNo.Size = New System.Drawing.Size(102, 21)
    Me.rtbIndexNo.TabIndex = 126
    Me.rtbIndexNo.Text = ""
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHelp})
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(569, 25)
    Me.ToolStrip1.TabIndex = 200
    Me.ToolStrip1.Text = "ToolStrip1"
    '
    'lblStudentName
    '
    Me.lblStudentName.AutoSize = true
    Me.lblStudentName.Location = New System.Drawing.Point(352, 66)
    Me.lblStudentName.Name = "lblStudentName"
    Me.lblStudentName.Size = New System.Drawing.Size(10, 13)
    Me.lblStudentName.TabIndex = 199
    Me.lblStudentName.Text = "."
    '
    'Label35
    '
    Me.Label35.AutoSize = true
    Me.Label35.Font = New System.Drawing.Font("Nina", 9!)
    Me.Label35.Location = New System.Drawing.Point(265, 69)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(38, 14)
    Me.Label35.TabIndex = 198
    Me.Label35.Text = "Name:"
    '
    'lblStudentID
    '
    Me.lblStudentID.AutoSize = true
    Me.lblStudentID.Location = New System.Drawing.Point(352, 41)
    Me.lblStudentID.Name = "lblStudentID"
    Me.lblStudentID.Size = New System.Drawing.Size(10, 13)
    Me.lblStudentID.TabIndex = 197
    Me.lblStudentID.Text = "."
    '
    'Label33
    '
    Me.Label33.AutoSize = true
    Me.Label33.Font = New System.Drawing.Font("Nina", 9!)
    Me.Label33.Location = New System.Drawing.Point(265, 43)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(61, 14)
    Me.Label33.TabIndex = 196
    Me.Label33.Text = "Student ID:"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'Label63
    '
    Me.Label63.AutoSize = true
    Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label63.Location = New System.Drawing.Point(6, 37)
    Me.Label63.Name = "Label63"
    Me.Label63.Size = New System.Drawing.Size(74, 17)
    Me.Label63.TabIndex = 125
    Me.Label63.Text = "Student ID"
    '
    'colHeaderName
    '
    Me.colHeaderName.Text = "Name"
    Me.colHeaderName.Width = 197
    '
    'colHeaderID
    '
    Me.colHeaderID.Text = "ID"
    Me.colHeaderID.Width = 107
    '
    'ofdSelectPhoto
    '
    Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
    '
    'lsbStudent
    '
    Me.lsbStudent.Activation = System.Windows.Forms.ItemActivation.OneClick
    Me.lsbStudent.AllowColumnReorder = true
    Me.lsbStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
    Me.lsbStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.lsbStudent.ForeColor = System.Drawing.Color.MidnightBlue
    Me.lsbStudent.FullRowSelect = true
    Me.lsbStudent.GridLines = true
    Me.lsbStudent.HideSelection = false
    Me.lsbStudent.Location = New System.Drawing.Point(7, 48)
    Me.lsbStudent.MultiSelect = false
    Me.lsbStudent.Name = "lsbStudent"
    Me.lsbStudent.Size = New System.Drawing.Size(241, 166)
    Me.lsbStudent.TabIndex = 122
    Me.lsbStudent.UseCompatibleStateImageBehavior = false
    Me.lsbStudent.View = System.Windows.Forms.View.Details
    '
    'GroupBox9
    '
    Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
    Me.GroupBox9.Controls.Add(Me.btnSearchID)
    Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
    Me.GroupBox9.Controls.Add(Me.Label63)
    Me.GroupBox9.Font = New System.Drawing.Font("Nina", 10!)
    Me.GroupBox9.ForeColor = System.Drawing.Color.White
    Me.GroupBox9.Location = New System.Drawing.Point(1, 29)
    Me.GroupBox9.Name = "GroupBox9"
    Me.GroupBox9.Size = New System.Drawing.Size(253, 64)
    Me.GroupBox9.TabIndex = 190
    Me.GroupBox9.TabStop = false
    Me.GroupBox9.Text = "Search Student By ID"
    '
    'Label61
    '
    Me.Label61.AutoSize = true
    Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label61.Location = New System.Drawing.Point(5, 65)
    Me.Label61.Name = "Label61"
    Me.Label61.Size = New System.Drawing.Size(76, 17)
    Me.Label61.TabIndex = 125
    Me.Label61.Text = "Last Name"
    '
    'btnSearchName
    '
    Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnSearchName.ForeColor = System.Drawing.Color.White
    Me.btnSearchName.Image = My.Resources.Resources.Search_icon
    Me.btnSearchName.Location = New System.Drawing.Point(191, 55)
    Me.btnSearchName.Name = "btnSearchName"
    Me.btnSearchName.Size = New System.Drawing.Size(32, 29)
    Me.btnSearchName.TabIndex = 129
    Me.btnSearchName.UseVisualStyleBackColor = true
    '
    'rtbFirstName
    '
    Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbFirstName.Location = New System.Drawing.Point(83, 38)
    Me.rtbFirstName.Multiline = false
    Me.rtbFirstName.Name = "rtbFirstName"
    Me.rtbFirstName.Size = New System.Drawing.Size(102, 21)
    Me.rtbFirstName.TabIndex = 126
    Me.rtbFirstName.Text = ""
    '
    'btnNext
    '
    Me.btnNext.BackColor = System.Drawing.Color.Black
    Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnNext.ForeColor = System.Drawing.Color.White
    Me.btnNext.Location = New System.Drawing.Point(129, 24)
    Me.btnNext.Name = "btnNext"
    Me.btnNext.Size = New System.Drawing.Size(58, 23)
    Me.btnNext.TabIndex = 120
    Me.btnNext.Text = ">"
    Me.btnNext.UseVisualStyleBackColor = false
    '
    'btnPrevious
    '
    Me.btnPrevious.BackColor = System.Drawing.Color.Black
    Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnPrevious.ForeColor = System.Drawing.Color.White
    Me.btnPrevious.Location = New System.Drawing.Point(68, 24)
    Me.btnPrevious.Name = "btnPrevious"
    Me.btnPrevious.Size = New System.Drawing.Size(58, 23)
    Me.btnPrevious.TabIndex = 119
    Me.btnPrevious.Text = "<"
    Me.btnPrevious.UseVisualStyleBackColor = false
    '
    'btnLast
    '
    Me.btnLast.BackColor = System.Drawing.Color.Black
    Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnLast.ForeColor = System.Drawing.Color.White
    Me.btnLast.Location = New System.Drawing.Point(190, 24)
    Me.btnLast.Name = "btnLast"
    Me.btnLast.Size = New System.Drawing.Size(58, 23)
    Me.btnLast.TabIndex = 118
    Me.btnLast.Text = ">>"
    Me.btnLast.UseVisualStyleBackColor = false
    '
    'Label16
    '
    Me.Label16.AutoSize = true
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label16.Location = New System.Drawing.Point(6, 41)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(76, 17)
    Me.Label16.TabIndex = 129
    Me.Label16.Text = "First Name"
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.lsbStudent)
    Me.GroupBox2.Controls.Add(Me.btnNext)
    Me.GroupBox2.Controls.Add(Me.btnPrevious)
    Me.GroupBox2.Controls.Add(Me.btnLast)
    Me.GroupBox2.Controls.Add(Me.btnFirst)
    Me.GroupBox2.Controls.Add(Me.UseCustomCursorsCheck)
    Me.GroupBox2.Font = New System.Drawing.Font("Nina", 10!)
    Me.GroupBox2.ForeColor = System.Drawing.Color.White
    Me.GroupBox2.Location = New System.Drawing.Point(1, 252)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(256, 228)
    Me.GroupBox2.TabIndex = 188
    Me.GroupBox2.TabStop = false
    Me.GroupBox2.Text = "Students"
    '
    'btnFirst
    '
    Me.btnFirst.BackColor = System.Drawing.Color.Black
    Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.btnFirst.ForeColor = System.Drawing.Color.White
    Me.btnFirst.Location = New System.Drawing.Point(7, 24)
    Me.btnFirst.Name = "btnFirst"
    Me.btnFirst.Size = New System.Drawing.Size(58, 23)
    Me.btnFirst.TabIndex = 117
    Me.btnFirst.Text = "<<"
    Me.btnFirst.UseVisualStyleBackColor = false
    '
    'UseCustomCursorsCheck
    '
    Me.UseCustomCursorsCheck.AutoSize = true
    Me.UseCustomCursorsCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.UseCustomCursorsCheck.Location = New System.Drawing.Point(176, 557)
    Me.UseCustomCursorsCheck.Name = "UseCustomCursorsCheck"
    Me.UseCustomCursorsCheck.Size = New System.Drawing.Size(81, 17)
    Me.UseCustomCursorsCheck.TabIndex = 118
    Me.UseCustomCursorsCheck.Text = "CheckBox1"
    Me.UseCustomCursorsCheck.UseVisualStyleBackColor = true
    Me.UseCustomCursorsCheck.Visible = false
    '
    'rtbLastName
    '
    Me.rtbLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbLastName.Location = New System.Drawing.Point(83, 63)
    Me.rtbLastName.Multiline = false
    Me.rtbLastName.Name = "rtbLastName"
    Me.rtbLastName.Size = New System.Drawing.Size(102, 21)
    Me.rtbLastName.TabIndex = 128
    Me.rtbLastName.Text = ""
    '
    'cboClass
    '
    Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
    Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.cboClass.FormattingEnabled = true
    Me.cboClass.Location = New System.Drawing.Point(16, 34)
    Me.cboClass.Name = "cboClass"
    Me.cboClass.Size = New System.Drawing.Size(227, 21)
    Me.cboClass.TabIndex = 0
    '
    'GroupBox8
    '
    Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
    Me.GroupBox8.Controls.Add(Me.btnSearchName)
    Me.GroupBox8.Controls.Add(Me.Label16)
    Me.GroupBox8.Controls.Add(Me.rtbLastName)
    Me.GroupBox8.Controls.Add(Me.rtbFirstName)
    Me.GroupBox8.Controls.Add(Me.Label61)
    Me.GroupBox8.Font = New System.Drawing.Font("Nina", 10!)
    Me.GroupBox8.ForeColor = System.Drawing.Color.White
    Me.GroupBox8.Location = New System.Drawing.Point(1, 95)
    Me.GroupBox8.Name = "GroupBox8"
    Me.GroupBox8.Size = New System.Drawing.Size(254, 90)
    Me.GroupBox8.TabIndex = 191
    Me.GroupBox8.TabStop = false
    Me.GroupBox8.Text = "Search Student By Name"
    '
    'GroupBox3
    '
    Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
    Me.GroupBox3.Controls.Add(Me.cboClass)
    Me.GroupBox3.Font = New System.Drawing.Font("Nina", 10!)
    Me.GroupBox3.ForeColor = System.Drawing.Color.White
    Me.GroupBox3.Location = New System.Drawing.Point(1, 187)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(255, 63)
    Me.GroupBox3.TabIndex = 189
    Me.GroupBox3.TabStop = false
    Me.GroupBox3.Text = "Class/Form"
    '
    'GroupBox4
    '
    Me.GroupBox4.Controls.Add(Me.lblFeeID)
    Me.GroupBox4.Controls.Add(Me.btnFix)
    Me.GroupBox4.Controls.Add(Me.Label6)
    Me.GroupBox4.Controls.Add(Me.Label3)
    Me.GroupBox4.Controls.Add(Me.Label2)
    Me.GroupBox4.Controls.Add(Me.Label1)
    Me.GroupBox4.Controls.Add(Me.rtbDifference)
    Me.GroupBox4.Controls.Add(Me.rtbTotalBill)
    Me.GroupBox4.Controls.Add(Me.rtbTotalFees)
    Me.GroupBox4.Location = New System.Drawing.Point(266, 104)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(297, 376)
    Me.GroupBox4.TabIndex = 201
    Me.GroupBox4.TabStop = false
    Me.GroupBox4.Text = "Details"
    '
    'lblFeeID
    '
    Me.lblFeeID.AutoSize = true
    Me.lblFeeID.Location = New System.Drawing.Point(107, 102)
    Me.lblFeeID.Name = "lblFeeID"
    Me.lblFeeID.Size = New System.Drawing.Size(39, 13)
    Me.lblFeeID.TabIndex = 137
    Me.lblFeeID.Text = "Label7"
    Me.lblFeeID.Visible = false
    '
    'btnFix
    '
    Me.btnFix.Location = New System.Drawing.Point(174, 264)
    Me.btnFix.Name = "btnFix"
    Me.btnFix.Size = New System.Drawing.Size(78, 38)
    Me.btnFix.TabIndex = 136
    Me.btnFix.Text = "&Fix"
    Me.btnFix.UseVisualStyleBackColor = true
    '
    'Label6
    '
    Me.Label6.AutoSize = true
    Me.Label6.Font = New System.Drawing.Font("Nina", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label6.ForeColor = System.Drawing.Color.Blue
    Me.Label6.Location = New System.Drawing.Point(3, 16)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(262, 65)
    Me.Label6.TabIndex = 135
    Me.Label6.Text = "Note: Total Fees and Total Bill must alway be equal and"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"therefore the difference must always be"& _ 
        " zero(0)."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"In cases where Total Fees is great"& _ 
        "er than Total Bill, Click on "&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Fix to resolve the issue."
    '
    'Label3
    '
    Me.Label3.AutoSize = true
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(13, 216)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(73, 17)
    Me.Label3.TabIndex = 134
    Me.Label3.Text = "Difference"
    '
    'Label2
    '
    Me.Label2.AutoSize = true
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(13, 174)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(62, 17)
    Me.Label2.TabIndex = 133
    Me.Label2.Text = "Total Bill"
    '
    'Label1
    '
    Me.Label1.AutoSize = true
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(13, 131)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(75, 17)
    Me.Label1.TabIndex = 130
    Me.Label1.Text = "Total Fees"
    '
    'rtbDifference
    '
    Me.rtbDifference.Enabled = false
    Me.rtbDifference.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbDifference.Location = New System.Drawing.Point(110, 216)
    Me.rtbDifference.Multiline = false
    Me.rtbDifference.Name = "rtbDifference"
    Me.rtbDifference.Size = New System.Drawing.Size(142, 21)
    Me.rtbDifference.TabIndex = 132
    Me.rtbDifference.Text = ""
    '
    'rtbTotalBill
    '
    Me.rtbTotalBill.Enabled = false
    Me.rtbTotalBill.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbTotalBill.Location = New System.Drawing.Point(110, 173)
    Me.rtbTotalBill.Multiline = false
    Me.rtbTotalBill.Name = "rtbTotalBill"
    Me.rtbTotalBill.Size = New System.Drawing.Size(142, 21)
    Me.rtbTotalBill.TabIndex = 130
    Me.rtbTotalBill.Text = ""
    '
    'rtbTotalFees
    '
    Me.rtbTotalFees.Enabled = false
    Me.rtbTotalFees.Font = New System.Drawing.Font("Microsoft Sans Serif", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
    Me.rtbTotalFees.Location = New System.Drawing.Point(110, 131)
    Me.rtbTotalFees.Multiline = false
    Me.rtbTotalFees.Name = "rtbTotalFees"
    Me.rtbTotalFees.Size = New System.Drawing.Size(142, 21)
    Me.rtbTotalFees.TabIndex = 129
    Me.rtbTotalFees.Text = ""
    '
    'DataGridViewTextBoxColumn1
    '
    Me.DataGridViewTextBoxColumn1.HeaderText = "#"
    Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
    Me.DataGridViewTextBoxColumn1.Width = 60
    '
    'DataGridViewTextBoxColumn2
    '
    Me.DataGridViewTextBoxColumn2.HeaderText = "Column1"
    Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
    Me.DataGridViewTextBoxColumn2.Visible = false
    '
    'DataGridViewTextBoxColumn3
    '
    Me.DataGridViewTextBoxColumn3.HeaderText = "Student ID"
    Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
    Me.DataGridViewTextBoxColumn3.ReadOnly = true
    '
    'DataGridViewTextBoxColumn4
    '
    Me.DataGridViewTextBoxColumn4.HeaderText = "Fee Due 1"
    Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
    Me.DataGridViewTextBoxColumn4.ReadOnly = true
    '
    'DataGridViewTextBoxColumn5
    '
    Me.DataGridViewTextBoxColumn5.HeaderText = "Fee Due 2"
    Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
    '
    'DataGridViewTextBoxColumn6
    '
    Me.DataGridViewTextBoxColumn6.HeaderText = "Difference"
    Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
    Me.DataGridViewTextBoxColumn6.Width = 60
    '
    'DataGridViewAutoFilterTextBoxColumn4
    '
    Me.DataGridViewAutoFilterTextBoxColumn4.HeaderText = "Credit"
    Me.DataGridViewAutoFilterTextBoxColumn4.Name = "DataGridViewAutoFilterTextBoxColumn4"
    Me.DataGridViewAutoFilterTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewAutoFilterTextBoxColumn4.Width = 80
    '
    'DataGridViewImageColumn1
    '
    Me.DataGridViewImageColumn1.HeaderText = ""
    Me.DataGridViewImageColumn1.Image = My.Resources.Resources.save_on
    Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
    Me.DataGridViewImageColumn1.Width = 26
    '
    'DataGridViewAutoFilterTextBoxColumn1
    '
    Me.DataGridViewAutoFilterTextBoxColumn1.HeaderText = "Date"
    Me.DataGridViewAutoFilterTextBoxColumn1.Name = "DataGridViewAutoFilterTextBoxColumn1"
    Me.DataGridViewAutoFilterTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewAutoFilterTextBoxColumn1.Width = 80
    '
    'DataGridViewAutoFilterTextBoxColumn2
    '
    Me.DataGridViewAutoFilterTextBoxColumn2.HeaderText = "Particulars"
    Me.DataGridViewAutoFilterTextBoxColumn2.Name = "DataGridViewAutoFilterTextBoxColumn2"
    Me.DataGridViewAutoFilterTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewAutoFilterTextBoxColumn2.Width = 250
    '
    'DataGridViewAutoFilterTextBoxColumn3
    '
    Me.DataGridViewAutoFilterTextBoxColumn3.HeaderText = "Debit"
    Me.DataGridViewAutoFilterTextBoxColumn3.Name = "DataGridViewAutoFilterTextBoxColumn3"
    Me.DataGridViewAutoFilterTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewAutoFilterTextBoxColumn3.Width = 80
    '
    'DataGridViewTextBoxColumn7
    '
    Me.DataGridViewTextBoxColumn7.HeaderText = "OriginalAmount"
    Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
    Me.DataGridViewTextBoxColumn7.ReadOnly = true
    Me.DataGridViewTextBoxColumn7.Visible = false
    '
    'DataGridViewTextBoxColumn8
    '
    Me.DataGridViewTextBoxColumn8.HeaderText = "ID"
    Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
    Me.DataGridViewTextBoxColumn8.Visible = false
    '
    'DataGridViewTextBoxColumn9
    '
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle1
    Me.DataGridViewTextBoxColumn9.HeaderText = "Balance"
    Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
    Me.DataGridViewTextBoxColumn9.ReadOnly = true
    Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewTextBoxColumn9.Width = 70
    '
    'DataGridViewTextBoxColumn10
    '
    Me.DataGridViewTextBoxColumn10.HeaderText = "Date"
    Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
    Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewTextBoxColumn10.Width = 80
    '
    'DataGridViewTextBoxColumn11
    '
    Me.DataGridViewTextBoxColumn11.HeaderText = "Particulars"
    Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
    Me.DataGridViewTextBoxColumn11.ReadOnly = true
    Me.DataGridViewTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewTextBoxColumn11.Width = 250
    '
    'DataGridViewTextBoxColumn12
    '
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle2
    Me.DataGridViewTextBoxColumn12.HeaderText = "Debit"
    Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
    Me.DataGridViewTextBoxColumn12.ReadOnly = true
    Me.DataGridViewTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewTextBoxColumn12.Width = 80
    '
    'DataGridViewTextBoxColumn13
    '
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
    Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle3
    Me.DataGridViewTextBoxColumn13.HeaderText = "Credit"
    Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
    Me.DataGridViewTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    Me.DataGridViewTextBoxColumn13.Width = 80
    '
    'DataGridViewAutoFilterTextBoxColumn5
    '
    Me.DataGridViewAutoFilterTextBoxColumn5.HeaderText = "Balance"
    Me.DataGridViewAutoFilterTextBoxColumn5.Name = "DataGridViewAutoFilterTextBoxColumn5"
    Me.DataGridViewAutoFilterTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
    '
    'frmFixTotalFee
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(569, 483)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.lblStudentName)
    Me.Controls.Add(Me.Label35)
    Me.Controls.Add(Me.lblStudentID)
    Me.Controls.Add(Me.Label33)
    Me.Controls.Add(Me.GroupBox9)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox8)
    Me.Controls.Add(Me.GroupBox3)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Name = "frmFixTotalFee"
    Me.Text = "Fix Total Fee"
    Me.ToolStrip1.ResumeLayout(false)
    Me.ToolStrip1.PerformLayout
    Me.GroupBox9.ResumeLayout(false)
    Me.GroupBox9.PerformLayout
    Me.GroupBox2.ResumeLayout(false)
    Me.GroupBox2.PerformLayout
    Me.GroupBox8.ResumeLayout(false)
    Me.GroupBox8.PerformLayout
    Me.GroupBox3.ResumeLayout(false)
    Me.GroupBox4.ResumeLayout(false)
    Me.GroupBox4.PerformLayout
    Me.ResumeLayout(false)
    Me.PerformLayout

End Sub
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn4 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn1 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn2 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn3 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ofdSelectPhoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lsbStudent As System.Windows.Forms.ListView
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents rtbFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn5 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents UseCustomCursorsCheck As System.Windows.Forms.CheckBox
    Friend WithEvents rtbLastName As System.Windows.Forms.RichTextBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rtbDifference As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTotalBill As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTotalFees As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnFix As System.Windows.Forms.Button
    Friend WithEvents lblFeeID As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClassInventoryRecords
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboSearchClass = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboSearchTerm = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboSearchYear = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dgvData = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblsql = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.nudCupboard = New System.Windows.Forms.NumericUpDown()
        Me.nudLightRepair = New System.Windows.Forms.NumericUpDown()
        Me.nudFanRepair = New System.Windows.Forms.NumericUpDown()
        Me.nudLIghtReplace = New System.Windows.Forms.NumericUpDown()
        Me.nudFanReplacement = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.cboChalkboardReplace = New System.Windows.Forms.ComboBox()
        Me.cboChalkboardRepair = New System.Windows.Forms.ComboBox()
        Me.cboTeacherChairRepair = New System.Windows.Forms.ComboBox()
        Me.cboTeacherChairReplace = New System.Windows.Forms.ComboBox()
        Me.cboTeacherTableRepair = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nudTableRepair = New System.Windows.Forms.NumericUpDown()
        Me.nudTableReplacement = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboTeacher = New System.Windows.Forms.ComboBox()
        Me.dtpRecord = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rtbChalkBoard = New System.Windows.Forms.RichTextBox()
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox()
        Me.cboCupboardReplace = New System.Windows.Forms.ComboBox()
        Me.cboTeacherTableReplace = New System.Windows.Forms.ComboBox()
        Me.rtbOtherFacility = New System.Windows.Forms.RichTextBox()
        Me.cbocuprepair = New System.Windows.Forms.ComboBox()
        Me.nudTables = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.nudLight = New System.Windows.Forms.NumericUpDown()
        Me.nudFans = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.nudChairRepair = New System.Windows.Forms.NumericUpDown()
        Me.nudChairReplacement = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.nudChair = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnClone = New System.Windows.Forms.Button()
        Me.btnViewReport = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lblID = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeacher = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoChairs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoTables = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoCupboard = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoFan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNoLight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChairReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChairRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTableReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTableRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFanReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFanRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLightReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLightRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCupboardReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCupboardRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChalkboardReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChalkboardRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeachchReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeachchRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeachertaReplace = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeachertaRepair = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOther = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDateRecord = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClassID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.nudCupboard, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLightRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFanRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLIghtReplace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFanReplacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTableRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTableReplacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudLight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFans, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChairRepair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChairReplacement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChair, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoScroll = True
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 425.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 61.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1405, 935)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1395, 61)
        Me.Panel1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboSearchClass)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.cboSearchTerm)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.cboSearchYear)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1395, 61)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search"
        '
        'cboSearchClass
        '
        Me.cboSearchClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchClass.FormattingEnabled = True
        Me.cboSearchClass.Location = New System.Drawing.Point(150, 29)
        Me.cboSearchClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSearchClass.Name = "cboSearchClass"
        Me.cboSearchClass.Size = New System.Drawing.Size(212, 24)
        Me.cboSearchClass.TabIndex = 0
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(27, 32)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(83, 17)
        Me.Label32.TabIndex = 99
        Me.Label32.Text = "Class Name"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(719, 29)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(103, 17)
        Me.Label23.TabIndex = 10
        Me.Label23.Text = "Academic Year"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(1099, 20)
        Me.btnSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(136, 32)
        Me.btnSearch.TabIndex = 3
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSearchTerm
        '
        Me.cboSearchTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchTerm.FormattingEnabled = True
        Me.cboSearchTerm.Items.AddRange(New Object() {"FIRST", "SECOND", "THIRD"})
        Me.cboSearchTerm.Location = New System.Drawing.Point(442, 28)
        Me.cboSearchTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSearchTerm.Name = "cboSearchTerm"
        Me.cboSearchTerm.Size = New System.Drawing.Size(244, 24)
        Me.cboSearchTerm.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(387, 32)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 17)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Term"
        '
        'cboSearchYear
        '
        Me.cboSearchYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearchYear.FormattingEnabled = True
        Me.cboSearchYear.Items.AddRange(New Object() {"2010 -2011", "2011 -2012", "2012 -2013", "2013 -2014", "2014 -2015", "2015 -2016", "2016 -2017", "2017 -2018", "2018 -2019", "2019 -2020", "2020 -2021", "2022 -2023", "2023 -2024"})
        Me.cboSearchYear.Location = New System.Drawing.Point(846, 25)
        Me.cboSearchYear.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSearchYear.Name = "cboSearchYear"
        Me.cboSearchYear.Size = New System.Drawing.Size(216, 24)
        Me.cboSearchYear.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(631, 25)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 17)
        Me.Label9.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgvData)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 75)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1395, 367)
        Me.Panel2.TabIndex = 1
        '
        'dgvData
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTeacher, Me.colNoChairs, Me.colNoTables, Me.colNoCupboard, Me.colNoFan, Me.colNoLight, Me.colChairReplace, Me.colChairRepair, Me.colTableReplace, Me.colTableRepair, Me.colFanReplace, Me.colFanRepair, Me.colLightReplace, Me.colLightRepair, Me.colCupboardReplace, Me.colCupboardRepair, Me.colChalkboardReplace, Me.colChalkboardRepair, Me.colTeachchReplace, Me.colTeachchRepair, Me.colTeachertaReplace, Me.colTeachertaRepair, Me.colOther, Me.colRemarks, Me.colDateRecord, Me.colID, Me.colClassID})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvData.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvData.Location = New System.Drawing.Point(0, 0)
        Me.dgvData.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvData.Name = "dgvData"
        Me.dgvData.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvData.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvData.Size = New System.Drawing.Size(1395, 367)
        Me.dgvData.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblID)
        Me.Panel3.Controls.Add(Me.lblsql)
        Me.Panel3.Controls.Add(Me.Label34)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.cboTerm)
        Me.Panel3.Controls.Add(Me.cboAcademicYear)
        Me.Panel3.Controls.Add(Me.nudCupboard)
        Me.Panel3.Controls.Add(Me.nudLightRepair)
        Me.Panel3.Controls.Add(Me.nudFanRepair)
        Me.Panel3.Controls.Add(Me.nudLIghtReplace)
        Me.Panel3.Controls.Add(Me.nudFanReplacement)
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.cboChalkboardReplace)
        Me.Panel3.Controls.Add(Me.cboChalkboardRepair)
        Me.Panel3.Controls.Add(Me.cboTeacherChairRepair)
        Me.Panel3.Controls.Add(Me.cboTeacherChairReplace)
        Me.Panel3.Controls.Add(Me.cboTeacherTableRepair)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.nudTableRepair)
        Me.Panel3.Controls.Add(Me.nudTableReplacement)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.cboClass)
        Me.Panel3.Controls.Add(Me.cboTeacher)
        Me.Panel3.Controls.Add(Me.dtpRecord)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.rtbChalkBoard)
        Me.Panel3.Controls.Add(Me.rtbRemarks)
        Me.Panel3.Controls.Add(Me.cboCupboardReplace)
        Me.Panel3.Controls.Add(Me.cboTeacherTableReplace)
        Me.Panel3.Controls.Add(Me.rtbOtherFacility)
        Me.Panel3.Controls.Add(Me.cbocuprepair)
        Me.Panel3.Controls.Add(Me.nudTables)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.nudLight)
        Me.Panel3.Controls.Add(Me.nudFans)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.nudChairRepair)
        Me.Panel3.Controls.Add(Me.nudChairReplacement)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.nudChair)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(5, 451)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1395, 417)
        Me.Panel3.TabIndex = 2
        '
        'lblsql
        '
        Me.lblsql.AutoSize = True
        Me.lblsql.Location = New System.Drawing.Point(1035, 32)
        Me.lblsql.Name = "lblsql"
        Me.lblsql.Size = New System.Drawing.Size(0, 17)
        Me.lblsql.TabIndex = 119
        Me.lblsql.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(18, 72)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(103, 17)
        Me.Label34.TabIndex = 118
        Me.Label34.Text = "Academic Year"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(18, 33)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 17)
        Me.Label33.TabIndex = 117
        Me.Label33.Text = "Term"
        '
        'cboTerm
        '
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.Items.AddRange(New Object() {"FIRST", "SECOND", "THIRD"})
        Me.cboTerm.Location = New System.Drawing.Point(183, 33)
        Me.cboTerm.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(215, 24)
        Me.cboTerm.TabIndex = 116
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.FormattingEnabled = True
        Me.cboAcademicYear.Location = New System.Drawing.Point(183, 70)
        Me.cboAcademicYear.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(216, 24)
        Me.cboAcademicYear.TabIndex = 115
        '
        'nudCupboard
        '
        Me.nudCupboard.Location = New System.Drawing.Point(183, 243)
        Me.nudCupboard.Margin = New System.Windows.Forms.Padding(4)
        Me.nudCupboard.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudCupboard.Name = "nudCupboard"
        Me.nudCupboard.Size = New System.Drawing.Size(215, 22)
        Me.nudCupboard.TabIndex = 4
        '
        'nudLightRepair
        '
        Me.nudLightRepair.Location = New System.Drawing.Point(684, 283)
        Me.nudLightRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.nudLightRepair.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLightRepair.Name = "nudLightRepair"
        Me.nudLightRepair.Size = New System.Drawing.Size(213, 22)
        Me.nudLightRepair.TabIndex = 15
        '
        'nudFanRepair
        '
        Me.nudFanRepair.Location = New System.Drawing.Point(684, 211)
        Me.nudFanRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.nudFanRepair.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudFanRepair.Name = "nudFanRepair"
        Me.nudFanRepair.Size = New System.Drawing.Size(213, 22)
        Me.nudFanRepair.TabIndex = 13
        '
        'nudLIghtReplace
        '
        Me.nudLIghtReplace.Location = New System.Drawing.Point(684, 248)
        Me.nudLIghtReplace.Margin = New System.Windows.Forms.Padding(4)
        Me.nudLIghtReplace.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLIghtReplace.Name = "nudLIghtReplace"
        Me.nudLIghtReplace.Size = New System.Drawing.Size(213, 22)
        Me.nudLIghtReplace.TabIndex = 14
        '
        'nudFanReplacement
        '
        Me.nudFanReplacement.Location = New System.Drawing.Point(684, 176)
        Me.nudFanReplacement.Margin = New System.Windows.Forms.Padding(4)
        Me.nudFanReplacement.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudFanReplacement.Name = "nudFanReplacement"
        Me.nudFanReplacement.Size = New System.Drawing.Size(213, 22)
        Me.nudFanReplacement.TabIndex = 12
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(421, 288)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(180, 17)
        Me.Label31.TabIndex = 114
        Me.Label31.Text = "No of Lights needing repair"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(421, 253)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(221, 17)
        Me.Label30.TabIndex = 113
        Me.Label30.Text = "No of Lights needing replacement"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(421, 216)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(173, 17)
        Me.Label28.TabIndex = 114
        Me.Label28.Text = "No of Fans needing repair"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(421, 181)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(214, 17)
        Me.Label29.TabIndex = 113
        Me.Label29.Text = "No of Fans needing replacement"
        '
        'cboChalkboardReplace
        '
        Me.cboChalkboardReplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChalkboardReplace.FormattingEnabled = True
        Me.cboChalkboardReplace.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboChalkboardReplace.Location = New System.Drawing.Point(1185, 70)
        Me.cboChalkboardReplace.Margin = New System.Windows.Forms.Padding(4)
        Me.cboChalkboardReplace.Name = "cboChalkboardReplace"
        Me.cboChalkboardReplace.Size = New System.Drawing.Size(193, 24)
        Me.cboChalkboardReplace.TabIndex = 19
        '
        'cboChalkboardRepair
        '
        Me.cboChalkboardRepair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChalkboardRepair.FormattingEnabled = True
        Me.cboChalkboardRepair.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboChalkboardRepair.Location = New System.Drawing.Point(1185, 33)
        Me.cboChalkboardRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.cboChalkboardRepair.Name = "cboChalkboardRepair"
        Me.cboChalkboardRepair.Size = New System.Drawing.Size(193, 24)
        Me.cboChalkboardRepair.TabIndex = 18
        '
        'cboTeacherChairRepair
        '
        Me.cboTeacherChairRepair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacherChairRepair.FormattingEnabled = True
        Me.cboTeacherChairRepair.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTeacherChairRepair.Location = New System.Drawing.Point(1185, 138)
        Me.cboTeacherChairRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeacherChairRepair.Name = "cboTeacherChairRepair"
        Me.cboTeacherChairRepair.Size = New System.Drawing.Size(193, 24)
        Me.cboTeacherChairRepair.TabIndex = 21
        '
        'cboTeacherChairReplace
        '
        Me.cboTeacherChairReplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacherChairReplace.FormattingEnabled = True
        Me.cboTeacherChairReplace.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTeacherChairReplace.Location = New System.Drawing.Point(1185, 103)
        Me.cboTeacherChairReplace.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeacherChairReplace.Name = "cboTeacherChairReplace"
        Me.cboTeacherChairReplace.Size = New System.Drawing.Size(193, 24)
        Me.cboTeacherChairReplace.TabIndex = 20
        '
        'cboTeacherTableRepair
        '
        Me.cboTeacherTableRepair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacherTableRepair.FormattingEnabled = True
        Me.cboTeacherTableRepair.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTeacherTableRepair.Location = New System.Drawing.Point(1185, 209)
        Me.cboTeacherTableRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeacherTableRepair.Name = "cboTeacherTableRepair"
        Me.cboTeacherTableRepair.Size = New System.Drawing.Size(193, 24)
        Me.cboTeacherTableRepair.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(921, 36)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 17)
        Me.Label14.TabIndex = 108
        Me.Label14.Text = "Does chalk board need repair "
        '
        'nudTableRepair
        '
        Me.nudTableRepair.Location = New System.Drawing.Point(684, 136)
        Me.nudTableRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTableRepair.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudTableRepair.Name = "nudTableRepair"
        Me.nudTableRepair.Size = New System.Drawing.Size(213, 22)
        Me.nudTableRepair.TabIndex = 11
        '
        'nudTableReplacement
        '
        Me.nudTableReplacement.Location = New System.Drawing.Point(684, 101)
        Me.nudTableReplacement.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTableReplacement.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudTableReplacement.Name = "nudTableReplacement"
        Me.nudTableReplacement.Size = New System.Drawing.Size(213, 22)
        Me.nudTableReplacement.TabIndex = 10
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(421, 71)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(186, 17)
        Me.Label27.TabIndex = 105
        Me.Label27.Text = "No of Chairs needing repair "
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(421, 141)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(185, 17)
        Me.Label26.TabIndex = 104
        Me.Label26.Text = "No of Tables needing repair"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(421, 355)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(223, 17)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "Does cupboard need replacement"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(921, 141)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(176, 17)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Does teachers chair repair"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(921, 106)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(217, 17)
        Me.Label24.TabIndex = 101
        Me.Label24.Text = "Does teachers chair replacement"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(921, 213)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(176, 17)
        Me.Label6.TabIndex = 100
        Me.Label6.Text = "Does teachers table repair"
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(183, 105)
        Me.cboClass.Margin = New System.Windows.Forms.Padding(4)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(215, 24)
        Me.cboClass.TabIndex = 0
        '
        'cboTeacher
        '
        Me.cboTeacher.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacher.FormattingEnabled = True
        Me.cboTeacher.Location = New System.Drawing.Point(183, 140)
        Me.cboTeacher.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeacher.Name = "cboTeacher"
        Me.cboTeacher.Size = New System.Drawing.Size(215, 24)
        Me.cboTeacher.TabIndex = 1
        '
        'dtpRecord
        '
        Me.dtpRecord.Location = New System.Drawing.Point(1183, 354)
        Me.dtpRecord.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpRecord.Name = "dtpRecord"
        Me.dtpRecord.Size = New System.Drawing.Size(195, 22)
        Me.dtpRecord.TabIndex = 26
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(921, 354)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 17)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "Date Recorded"
        '
        'rtbChalkBoard
        '
        Me.rtbChalkBoard.Location = New System.Drawing.Point(183, 349)
        Me.rtbChalkBoard.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbChalkBoard.Name = "rtbChalkBoard"
        Me.rtbChalkBoard.Size = New System.Drawing.Size(215, 58)
        Me.rtbChalkBoard.TabIndex = 7
        Me.rtbChalkBoard.Text = ""
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(1183, 300)
        Me.rtbRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(195, 41)
        Me.rtbRemarks.TabIndex = 25
        Me.rtbRemarks.Text = ""
        '
        'cboCupboardReplace
        '
        Me.cboCupboardReplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCupboardReplace.FormattingEnabled = True
        Me.cboCupboardReplace.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboCupboardReplace.Location = New System.Drawing.Point(684, 352)
        Me.cboCupboardReplace.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCupboardReplace.Name = "cboCupboardReplace"
        Me.cboCupboardReplace.Size = New System.Drawing.Size(213, 24)
        Me.cboCupboardReplace.TabIndex = 17
        '
        'cboTeacherTableReplace
        '
        Me.cboTeacherTableReplace.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTeacherTableReplace.FormattingEnabled = True
        Me.cboTeacherTableReplace.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTeacherTableReplace.Location = New System.Drawing.Point(1185, 172)
        Me.cboTeacherTableReplace.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTeacherTableReplace.Name = "cboTeacherTableReplace"
        Me.cboTeacherTableReplace.Size = New System.Drawing.Size(193, 24)
        Me.cboTeacherTableReplace.TabIndex = 22
        '
        'rtbOtherFacility
        '
        Me.rtbOtherFacility.Location = New System.Drawing.Point(1183, 249)
        Me.rtbOtherFacility.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbOtherFacility.Name = "rtbOtherFacility"
        Me.rtbOtherFacility.Size = New System.Drawing.Size(195, 40)
        Me.rtbOtherFacility.TabIndex = 24
        Me.rtbOtherFacility.Text = ""
        '
        'cbocuprepair
        '
        Me.cbocuprepair.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbocuprepair.FormattingEnabled = True
        Me.cbocuprepair.Items.AddRange(New Object() {"Yes", "No"})
        Me.cbocuprepair.Location = New System.Drawing.Point(684, 315)
        Me.cbocuprepair.Margin = New System.Windows.Forms.Padding(4)
        Me.cbocuprepair.Name = "cbocuprepair"
        Me.cbocuprepair.Size = New System.Drawing.Size(213, 24)
        Me.cbocuprepair.TabIndex = 16
        '
        'nudTables
        '
        Me.nudTables.Location = New System.Drawing.Point(183, 208)
        Me.nudTables.Margin = New System.Windows.Forms.Padding(4)
        Me.nudTables.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudTables.Name = "nudTables"
        Me.nudTables.Size = New System.Drawing.Size(215, 22)
        Me.nudTables.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 210)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(89, 17)
        Me.Label13.TabIndex = 86
        Me.Label13.Text = "No of Tables"
        '
        'nudLight
        '
        Me.nudLight.Location = New System.Drawing.Point(183, 315)
        Me.nudLight.Margin = New System.Windows.Forms.Padding(4)
        Me.nudLight.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudLight.Name = "nudLight"
        Me.nudLight.Size = New System.Drawing.Size(215, 22)
        Me.nudLight.TabIndex = 6
        '
        'nudFans
        '
        Me.nudFans.Location = New System.Drawing.Point(183, 280)
        Me.nudFans.Margin = New System.Windows.Forms.Padding(4)
        Me.nudFans.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudFans.Name = "nudFans"
        Me.nudFans.Size = New System.Drawing.Size(215, 22)
        Me.nudFans.TabIndex = 5
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(18, 317)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(88, 17)
        Me.Label20.TabIndex = 83
        Me.Label20.Text = "No of  Lights"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(18, 280)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(77, 17)
        Me.Label21.TabIndex = 82
        Me.Label21.Text = "No of Fans"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(944, 203)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(16, 17)
        Me.Label22.TabIndex = 81
        Me.Label22.Text = "  "
        '
        'nudChairRepair
        '
        Me.nudChairRepair.Location = New System.Drawing.Point(684, 66)
        Me.nudChairRepair.Margin = New System.Windows.Forms.Padding(4)
        Me.nudChairRepair.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudChairRepair.Name = "nudChairRepair"
        Me.nudChairRepair.Size = New System.Drawing.Size(213, 22)
        Me.nudChairRepair.TabIndex = 9
        '
        'nudChairReplacement
        '
        Me.nudChairReplacement.Location = New System.Drawing.Point(684, 31)
        Me.nudChairReplacement.Margin = New System.Windows.Forms.Padding(4)
        Me.nudChairReplacement.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudChairReplacement.Name = "nudChairReplacement"
        Me.nudChairReplacement.Size = New System.Drawing.Size(213, 22)
        Me.nudChairReplacement.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 246)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(108, 17)
        Me.Label16.TabIndex = 76
        Me.Label16.Text = "No of Cupboard"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(421, 320)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(182, 17)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "Does cupboard need repair"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(421, 106)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(226, 17)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "No of Tables needing replacement"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(421, 36)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(223, 17)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "No of Chairs needing replacement"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(921, 249)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(149, 17)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "Other facilities in class"
        '
        'nudChair
        '
        Me.nudChair.Location = New System.Drawing.Point(183, 173)
        Me.nudChair.Margin = New System.Windows.Forms.Padding(4)
        Me.nudChair.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nudChair.Name = "nudChair"
        Me.nudChair.Size = New System.Drawing.Size(215, 22)
        Me.nudChair.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(921, 178)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(217, 17)
        Me.Label19.TabIndex = 62
        Me.Label19.Text = "Does teachers table replacement"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(18, 353)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(133, 17)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "State of Chalkboard"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(921, 73)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(237, 17)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Does chalk board need replacement"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 140)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 17)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Class Teacher"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(921, 304)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 52
        Me.Label5.Text = "Remarks"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 175)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 17)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "No of Chairs"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 107)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 17)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Class Name"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnClone)
        Me.Panel4.Controls.Add(Me.btnViewReport)
        Me.Panel4.Controls.Add(Me.btnClear)
        Me.Panel4.Controls.Add(Me.btnSave)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(5, 877)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1395, 53)
        Me.Panel4.TabIndex = 3
        '
        'btnClone
        '
        Me.btnClone.Location = New System.Drawing.Point(1168, 10)
        Me.btnClone.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClone.Name = "btnClone"
        Me.btnClone.Size = New System.Drawing.Size(100, 31)
        Me.btnClone.TabIndex = 3
        Me.btnClone.Text = "Clone"
        Me.btnClone.UseVisualStyleBackColor = True
        '
        'btnViewReport
        '
        Me.btnViewReport.Location = New System.Drawing.Point(1276, 10)
        Me.btnViewReport.Margin = New System.Windows.Forms.Padding(4)
        Me.btnViewReport.Name = "btnViewReport"
        Me.btnViewReport.Size = New System.Drawing.Size(100, 31)
        Me.btnViewReport.TabIndex = 2
        Me.btnViewReport.Text = "View Report"
        Me.btnViewReport.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(1003, 10)
        Me.btnClear.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(100, 32)
        Me.btnClear.TabIndex = 1
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(893, 10)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(100, 32)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(117, 29)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 17)
        Me.lblID.TabIndex = 120
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Teacher"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Chairs"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Tables"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Frozen = True
        Me.DataGridViewTextBoxColumn4.HeaderText = "Cupboard"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Frozen = True
        Me.DataGridViewTextBoxColumn5.HeaderText = "Fan"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Frozen = True
        Me.DataGridViewTextBoxColumn6.HeaderText = "Lights"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Frozen = True
        Me.DataGridViewTextBoxColumn7.HeaderText = "Replace Chair"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Frozen = True
        Me.DataGridViewTextBoxColumn8.HeaderText = "Repair Chairs"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Frozen = True
        Me.DataGridViewTextBoxColumn9.HeaderText = "Replace Table"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Frozen = True
        Me.DataGridViewTextBoxColumn10.HeaderText = "Repair Table"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Frozen = True
        Me.DataGridViewTextBoxColumn11.HeaderText = "Replace Fan"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Frozen = True
        Me.DataGridViewTextBoxColumn12.HeaderText = "Repair Fan"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Frozen = True
        Me.DataGridViewTextBoxColumn13.HeaderText = "Replace Light"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Frozen = True
        Me.DataGridViewTextBoxColumn14.HeaderText = "Repair Fan"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Frozen = True
        Me.DataGridViewTextBoxColumn15.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Frozen = True
        Me.DataGridViewTextBoxColumn16.HeaderText = "No. of Cupboard to Repair"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Frozen = True
        Me.DataGridViewTextBoxColumn17.HeaderText = "No. of Chalkboard to Replace"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Frozen = True
        Me.DataGridViewTextBoxColumn18.HeaderText = "No. of Chalkboad to Repair"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Frozen = True
        Me.DataGridViewTextBoxColumn19.HeaderText = "Replace Teacher Chair "
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Frozen = True
        Me.DataGridViewTextBoxColumn20.HeaderText = "Repair Teacher Chair "
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Frozen = True
        Me.DataGridViewTextBoxColumn21.HeaderText = "Replace Teacher Table "
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Frozen = True
        Me.DataGridViewTextBoxColumn22.HeaderText = "Repair Teacher Table "
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Frozen = True
        Me.DataGridViewTextBoxColumn23.HeaderText = "Other Facility"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Frozen = True
        Me.DataGridViewTextBoxColumn24.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Frozen = True
        Me.DataGridViewTextBoxColumn25.HeaderText = "Date Recorded"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Frozen = True
        Me.DataGridViewTextBoxColumn26.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Visible = False
        '
        'colTeacher
        '
        Me.colTeacher.Frozen = True
        Me.colTeacher.HeaderText = "Teacher"
        Me.colTeacher.Name = "colTeacher"
        Me.colTeacher.ReadOnly = True
        '
        'colNoChairs
        '
        Me.colNoChairs.Frozen = False
        Me.colNoChairs.HeaderText = "Chairs"
        Me.colNoChairs.Name = "colNoChairs"
        Me.colNoChairs.ReadOnly = True
        '
        'colNoTables
        '
        Me.colNoTables.Frozen = False
        Me.colNoTables.HeaderText = "Tables"
        Me.colNoTables.Name = "colNoTables"
        Me.colNoTables.ReadOnly = True
        '
        'colNoCupboard
        '
        Me.colNoCupboard.Frozen = False
        Me.colNoCupboard.HeaderText = "Cupboard"
        Me.colNoCupboard.Name = "colNoCupboard"
        Me.colNoCupboard.ReadOnly = True
        '
        'colNoFan
        '
        Me.colNoFan.Frozen = False
        Me.colNoFan.HeaderText = "Fan"
        Me.colNoFan.Name = "colNoFan"
        Me.colNoFan.ReadOnly = True
        '
        'colNoLight
        '
        Me.colNoLight.Frozen = False
        Me.colNoLight.HeaderText = "Lights"
        Me.colNoLight.Name = "colNoLight"
        Me.colNoLight.ReadOnly = True
        '
        'colChairReplace
        '
        Me.colChairReplace.Frozen = False
        Me.colChairReplace.HeaderText = "No. of Chair to Replace"
        Me.colChairReplace.Name = "colChairReplace"
        Me.colChairReplace.ReadOnly = True
        '
        'colChairRepair
        '
        Me.colChairRepair.Frozen = False
        Me.colChairRepair.HeaderText = "No. of Chair to Repair"
        Me.colChairRepair.Name = "colChairRepair"
        Me.colChairRepair.ReadOnly = True
        '
        'colTableReplace
        '
        Me.colTableReplace.Frozen = False
        Me.colTableReplace.HeaderText = "No. of Tables to Replace"
        Me.colTableReplace.Name = "colTableReplace"
        Me.colTableReplace.ReadOnly = True
        '
        'colTableRepair
        '
        Me.colTableRepair.Frozen = False
        Me.colTableRepair.HeaderText = "No. of Tables to Repair"
        Me.colTableRepair.Name = "colTableRepair"
        Me.colTableRepair.ReadOnly = True
        '
        'colFanReplace
        '
        Me.colFanReplace.Frozen = False
        Me.colFanReplace.HeaderText = "No. of Fans to Replace"
        Me.colFanReplace.Name = "colFanReplace"
        Me.colFanReplace.ReadOnly = True
        '
        'colFanRepair
        '
        Me.colFanRepair.Frozen = False
        Me.colFanRepair.HeaderText = "No of Fans to Repair"
        Me.colFanRepair.Name = "colFanRepair"
        Me.colFanRepair.ReadOnly = True
        '
        'colLightReplace
        '
        Me.colLightReplace.Frozen = False
        Me.colLightReplace.HeaderText = "No of Lights to Replace"
        Me.colLightReplace.Name = "colLightReplace"
        Me.colLightReplace.ReadOnly = True
        '
        'colLightRepair
        '
        Me.colLightRepair.Frozen = False
        Me.colLightRepair.HeaderText = "No. of Lights to Repair"
        Me.colLightRepair.Name = "colLightRepair"
        Me.colLightRepair.ReadOnly = True
        '
        'colCupboardReplace
        '
        Me.colCupboardReplace.Frozen = False
        Me.colCupboardReplace.HeaderText = "No. of Cupboard to Replace"
        Me.colCupboardReplace.Name = "colCupboardReplace"
        Me.colCupboardReplace.ReadOnly = True
        '
        'colCupboardRepair
        '
        Me.colCupboardRepair.Frozen = False
        Me.colCupboardRepair.HeaderText = "No. of Cupboard to Repair"
        Me.colCupboardRepair.Name = "colCupboardRepair"
        Me.colCupboardRepair.ReadOnly = True
        '
        'colChalkboardReplace
        '
        Me.colChalkboardReplace.Frozen = False
        Me.colChalkboardReplace.HeaderText = "No. of Chalkboard to Replace"
        Me.colChalkboardReplace.Name = "colChalkboardReplace"
        Me.colChalkboardReplace.ReadOnly = True
        '
        'colChalkboardRepair
        '
        Me.colChalkboardRepair.Frozen = False
        Me.colChalkboardRepair.HeaderText = "No. of Chalkboad to Repair"
        Me.colChalkboardRepair.Name = "colChalkboardRepair"
        Me.colChalkboardRepair.ReadOnly = True
        '
        'colTeachchReplace
        '
        Me.colTeachchReplace.Frozen = False
        Me.colTeachchReplace.HeaderText = "Replace Teacher Chair "
        Me.colTeachchReplace.Name = "colTeachchReplace"
        Me.colTeachchReplace.ReadOnly = True
        '
        'colTeachchRepair
        '
        Me.colTeachchRepair.Frozen = False
        Me.colTeachchRepair.HeaderText = "Repair Teacher Chair "
        Me.colTeachchRepair.Name = "colTeachchRepair"
        Me.colTeachchRepair.ReadOnly = True
        '
        'colTeachertaReplace
        '
        Me.colTeachertaReplace.Frozen = False
        Me.colTeachertaReplace.HeaderText = "Replace Teacher Table "
        Me.colTeachertaReplace.Name = "colTeachertaReplace"
        Me.colTeachertaReplace.ReadOnly = True
        '
        'colTeachertaRepair
        '
        Me.colTeachertaRepair.Frozen = False
        Me.colTeachertaRepair.HeaderText = "Repair Teacher Table "
        Me.colTeachertaRepair.Name = "colTeachertaRepair"
        Me.colTeachertaRepair.ReadOnly = True
        '
        'colOther
        '
        Me.colOther.Frozen = False
        Me.colOther.HeaderText = "Other Facility"
        Me.colOther.Name = "colOther"
        Me.colOther.ReadOnly = True
        '
        'colRemarks
        '
        Me.colRemarks.Frozen = False
        Me.colRemarks.HeaderText = "Remarks"
        Me.colRemarks.Name = "colRemarks"
        Me.colRemarks.ReadOnly = True
        '
        'colDateRecord
        '
        Me.colDateRecord.Frozen = False
        Me.colDateRecord.HeaderText = "Date Recorded"
        Me.colDateRecord.Name = "colDateRecord"
        Me.colDateRecord.ReadOnly = True
        '
        'colID
        '
        Me.colID.Frozen = False
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Visible = False
        '
        'colClassID
        '
        Me.colClassID.Frozen = False
        Me.colClassID.HeaderText = "ClassID"
        Me.colClassID.Name = "colClassID"
        Me.colClassID.ReadOnly = True
        Me.colClassID.Visible = False
        '
        'frmClassInventoryRecords
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1405, 935)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmClassInventoryRecords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Class Inventory Records"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.nudCupboard, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLightRepair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFanRepair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLIghtReplace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFanReplacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTableRepair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTableReplacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTables, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudLight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFans, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChairRepair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChairReplacement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudChair, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents cbocuprepair As ComboBox
    Friend WithEvents nudTables As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents nudLight As NumericUpDown
    Friend WithEvents nudFans As NumericUpDown
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents nudChairRepair As NumericUpDown
    Friend WithEvents nudChairReplacement As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents nudChair As NumericUpDown
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents rtbChalkBoard As RichTextBox
    Friend WithEvents rtbRemarks As RichTextBox
    Friend WithEvents cboCupboardReplace As ComboBox
    Friend WithEvents cboTeacherTableReplace As ComboBox
    Friend WithEvents rtbOtherFacility As RichTextBox
    Friend WithEvents dtpRecord As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents btnSearch As Button
    Friend WithEvents cboSearchTerm As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents cboSearchYear As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents dgvData As DataGridView
    Friend WithEvents Label23 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents btnViewReport As Button
    Friend WithEvents btnClear As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents cboTeacher As ComboBox
    Friend WithEvents Label27 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents cboClass As ComboBox
    Friend WithEvents nudTableRepair As NumericUpDown
    Friend WithEvents nudTableReplacement As NumericUpDown
    Friend WithEvents cboChalkboardReplace As ComboBox
    Friend WithEvents cboChalkboardRepair As ComboBox
    Friend WithEvents cboTeacherChairRepair As ComboBox
    Friend WithEvents cboTeacherChairReplace As ComboBox
    Friend WithEvents cboTeacherTableRepair As ComboBox
    Friend WithEvents Label14 As Label
    Friend WithEvents nudLightRepair As NumericUpDown
    Friend WithEvents nudFanRepair As NumericUpDown
    Friend WithEvents nudLIghtReplace As NumericUpDown
    Friend WithEvents nudFanReplacement As NumericUpDown
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents cboSearchClass As ComboBox
    Friend WithEvents Label32 As Label
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents nudCupboard As NumericUpDown
    Friend WithEvents cboTerm As ComboBox
    Friend WithEvents cboAcademicYear As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents btnClone As Button
    Friend WithEvents lblsql As Label
    Friend WithEvents lblID As Label
    Friend WithEvents colTeacher As DataGridViewTextBoxColumn
    Friend WithEvents colNoChairs As DataGridViewTextBoxColumn
    Friend WithEvents colNoTables As DataGridViewTextBoxColumn
    Friend WithEvents colNoCupboard As DataGridViewTextBoxColumn
    Friend WithEvents colNoFan As DataGridViewTextBoxColumn
    Friend WithEvents colNoLight As DataGridViewTextBoxColumn
    Friend WithEvents colChairReplace As DataGridViewTextBoxColumn
    Friend WithEvents colChairRepair As DataGridViewTextBoxColumn
    Friend WithEvents colTableReplace As DataGridViewTextBoxColumn
    Friend WithEvents colTableRepair As DataGridViewTextBoxColumn
    Friend WithEvents colFanReplace As DataGridViewTextBoxColumn
    Friend WithEvents colFanRepair As DataGridViewTextBoxColumn
    Friend WithEvents colLightReplace As DataGridViewTextBoxColumn
    Friend WithEvents colLightRepair As DataGridViewTextBoxColumn
    Friend WithEvents colCupboardReplace As DataGridViewTextBoxColumn
    Friend WithEvents colCupboardRepair As DataGridViewTextBoxColumn
    Friend WithEvents colChalkboardReplace As DataGridViewTextBoxColumn
    Friend WithEvents colChalkboardRepair As DataGridViewTextBoxColumn
    Friend WithEvents colTeachchReplace As DataGridViewTextBoxColumn
    Friend WithEvents colTeachchRepair As DataGridViewTextBoxColumn
    Friend WithEvents colTeachertaReplace As DataGridViewTextBoxColumn
    Friend WithEvents colTeachertaRepair As DataGridViewTextBoxColumn
    Friend WithEvents colOther As DataGridViewTextBoxColumn
    Friend WithEvents colRemarks As DataGridViewTextBoxColumn
    Friend WithEvents colDateRecord As DataGridViewTextBoxColumn
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colClassID As DataGridViewTextBoxColumn
End Class

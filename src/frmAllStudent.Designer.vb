<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAllStudent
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn16 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn15 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn13 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.dgvStudents = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkAdmYrs = New System.Windows.Forms.CheckBox()
        Me.chkPhysicalAddress = New System.Windows.Forms.CheckBox()
        Me.chkPostalAddress = New System.Windows.Forms.CheckBox()
        Me.chkEmail = New System.Windows.Forms.CheckBox()
        Me.chkHouse = New System.Windows.Forms.CheckBox()
        Me.chkPhone = New System.Windows.Forms.CheckBox()
        Me.chkResidence = New System.Windows.Forms.CheckBox()
        Me.chkProgram = New System.Windows.Forms.CheckBox()
        Me.chkNationality = New System.Windows.Forms.CheckBox()
        Me.chkClass = New System.Windows.Forms.CheckBox()
        Me.chkGender = New System.Windows.Forms.CheckBox()
        Me.chkParentID = New System.Windows.Forms.CheckBox()
        Me.chkDOB = New System.Windows.Forms.CheckBox()
        Me.chkPOD = New System.Windows.Forms.CheckBox()
        Me.chkLastName = New System.Windows.Forms.CheckBox()
        Me.chkMidName = New System.Windows.Forms.CheckBox()
        Me.chkFirstName = New System.Windows.Forms.CheckBox()
        Me.chkStudentID = New System.Windows.Forms.CheckBox()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn14 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn12 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn11 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn10 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn9 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn8 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn7 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn6 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn5 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn4 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn3 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn2 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn1 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStudentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colfirstname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMiddleName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLastName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHouse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNationality = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colProgramme = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colResidence = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPOB = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPostal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPhone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAdmission = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPhysical = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDateAdmitted = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYearGroup = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSMS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.chkYrGroup = New System.Windows.Forms.CheckBox()
        Me.chkAdmissionDate = New System.Windows.Forms.CheckBox()
        Me.chkSMS = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvStudents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewAutoFilterTextBoxColumn16
        '
        Me.DataGridViewAutoFilterTextBoxColumn16.Name = "DataGridViewAutoFilterTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewAutoFilterTextBoxColumn15
        '
        Me.DataGridViewAutoFilterTextBoxColumn15.Name = "DataGridViewAutoFilterTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewAutoFilterTextBoxColumn13
        '
        Me.DataGridViewAutoFilterTextBoxColumn13.Name = "DataGridViewAutoFilterTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ToolStrip1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvStudents, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 407.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(956, 482)
        Me.TableLayoutPanel1.TabIndex = 238
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.tsbPrintPreview, Me.tsbExport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(956, 27)
        Me.ToolStrip1.TabIndex = 235
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = My.Resources.Resources.print_on
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrint.Text = "ToolStripButton1"
        Me.tsbPrint.ToolTipText = "Save"
        '
        'tsbPrintPreview
        '
        Me.tsbPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintPreview.Image = My.Resources.Resources.viewicon
        Me.tsbPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreview.Name = "tsbPrintPreview"
        Me.tsbPrintPreview.Size = New System.Drawing.Size(24, 24)
        Me.tsbPrintPreview.Text = "Print Preview"
        '
        'tsbExport
        '
        Me.tsbExport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExport.Image = My.Resources.Resources.export_to_excel
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Size = New System.Drawing.Size(24, 24)
        Me.tsbExport.Text = "Export to Excel"
        '
        'dgvStudents
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvStudents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStudents.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.colStudentID, Me.colfirstname, Me.colMiddleName, Me.colLastName, Me.colGender, Me.colHouse, Me.colNationality, Me.colProgramme, Me.colClass, Me.colResidence, Me.colDOB, Me.colPOB, Me.colPostal, Me.colPhone, Me.colEmail, Me.colAdmission, Me.colPhysical, Me.colDateAdmitted, Me.colYearGroup, Me.colSMS})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStudents.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvStudents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStudents.Location = New System.Drawing.Point(3, 117)
        Me.dgvStudents.Name = "dgvStudents"
        Me.dgvStudents.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudents.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvStudents.Size = New System.Drawing.Size(950, 401)
        Me.dgvStudents.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkSMS)
        Me.GroupBox1.Controls.Add(Me.chkAdmissionDate)
        Me.GroupBox1.Controls.Add(Me.chkYrGroup)
        Me.GroupBox1.Controls.Add(Me.chkAdmYrs)
        Me.GroupBox1.Controls.Add(Me.chkPhysicalAddress)
        Me.GroupBox1.Controls.Add(Me.chkPostalAddress)
        Me.GroupBox1.Controls.Add(Me.chkEmail)
        Me.GroupBox1.Controls.Add(Me.chkHouse)
        Me.GroupBox1.Controls.Add(Me.chkPhone)
        Me.GroupBox1.Controls.Add(Me.chkResidence)
        Me.GroupBox1.Controls.Add(Me.chkProgram)
        Me.GroupBox1.Controls.Add(Me.chkNationality)
        Me.GroupBox1.Controls.Add(Me.chkClass)
        Me.GroupBox1.Controls.Add(Me.chkGender)
        Me.GroupBox1.Controls.Add(Me.chkParentID)
        Me.GroupBox1.Controls.Add(Me.chkDOB)
        Me.GroupBox1.Controls.Add(Me.chkPOD)
        Me.GroupBox1.Controls.Add(Me.chkLastName)
        Me.GroupBox1.Controls.Add(Me.chkMidName)
        Me.GroupBox1.Controls.Add(Me.chkFirstName)
        Me.GroupBox1.Controls.Add(Me.chkStudentID)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 32)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(950, 79)
        Me.GroupBox1.TabIndex = 236
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show/Hide Columns"
        '
        'chkAdmYrs
        '
        Me.chkAdmYrs.AutoSize = True
        Me.chkAdmYrs.Location = New System.Drawing.Point(660, 51)
        Me.chkAdmYrs.Name = "chkAdmYrs"
        Me.chkAdmYrs.Size = New System.Drawing.Size(98, 17)
        Me.chkAdmYrs.TabIndex = 18
        Me.chkAdmYrs.Text = "Admission Year"
        Me.chkAdmYrs.ThreeState = True
        Me.chkAdmYrs.UseVisualStyleBackColor = True
        '
        'chkPhysicalAddress
        '
        Me.chkPhysicalAddress.AutoSize = True
        Me.chkPhysicalAddress.Location = New System.Drawing.Point(548, 51)
        Me.chkPhysicalAddress.Name = "chkPhysicalAddress"
        Me.chkPhysicalAddress.Size = New System.Drawing.Size(106, 17)
        Me.chkPhysicalAddress.TabIndex = 17
        Me.chkPhysicalAddress.Text = "Physical Address"
        Me.chkPhysicalAddress.ThreeState = True
        Me.chkPhysicalAddress.UseVisualStyleBackColor = True
        '
        'chkPostalAddress
        '
        Me.chkPostalAddress.AutoSize = True
        Me.chkPostalAddress.Location = New System.Drawing.Point(548, 28)
        Me.chkPostalAddress.Name = "chkPostalAddress"
        Me.chkPostalAddress.Size = New System.Drawing.Size(96, 17)
        Me.chkPostalAddress.TabIndex = 16
        Me.chkPostalAddress.Text = "Postal Address"
        Me.chkPostalAddress.ThreeState = True
        Me.chkPostalAddress.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(469, 50)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(51, 17)
        Me.chkEmail.TabIndex = 15
        Me.chkEmail.Text = "Email"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkHouse
        '
        Me.chkHouse.AutoSize = True
        Me.chkHouse.Location = New System.Drawing.Point(399, 28)
        Me.chkHouse.Name = "chkHouse"
        Me.chkHouse.Size = New System.Drawing.Size(57, 17)
        Me.chkHouse.TabIndex = 14
        Me.chkHouse.Text = "House"
        Me.chkHouse.UseVisualStyleBackColor = True
        '
        'chkPhone
        '
        Me.chkPhone.AutoSize = True
        Me.chkPhone.Location = New System.Drawing.Point(660, 28)
        Me.chkPhone.Name = "chkPhone"
        Me.chkPhone.Size = New System.Drawing.Size(57, 17)
        Me.chkPhone.TabIndex = 13
        Me.chkPhone.Text = "Phone"
        Me.chkPhone.ThreeState = True
        Me.chkPhone.UseVisualStyleBackColor = True
        '
        'chkResidence
        '
        Me.chkResidence.AutoSize = True
        Me.chkResidence.Location = New System.Drawing.Point(469, 28)
        Me.chkResidence.Name = "chkResidence"
        Me.chkResidence.Size = New System.Drawing.Size(77, 17)
        Me.chkResidence.TabIndex = 12
        Me.chkResidence.Text = "Residence"
        Me.chkResidence.UseVisualStyleBackColor = True
        '
        'chkProgram
        '
        Me.chkProgram.AutoSize = True
        Me.chkProgram.Location = New System.Drawing.Point(399, 50)
        Me.chkProgram.Name = "chkProgram"
        Me.chkProgram.Size = New System.Drawing.Size(65, 17)
        Me.chkProgram.TabIndex = 10
        Me.chkProgram.Text = "Program"
        Me.chkProgram.UseVisualStyleBackColor = True
        '
        'chkNationality
        '
        Me.chkNationality.AutoSize = True
        Me.chkNationality.Location = New System.Drawing.Point(320, 28)
        Me.chkNationality.Name = "chkNationality"
        Me.chkNationality.Size = New System.Drawing.Size(75, 17)
        Me.chkNationality.TabIndex = 9
        Me.chkNationality.Text = "Nationality"
        Me.chkNationality.UseVisualStyleBackColor = True
        '
        'chkClass
        '
        Me.chkClass.AutoSize = True
        Me.chkClass.Location = New System.Drawing.Point(320, 50)
        Me.chkClass.Name = "chkClass"
        Me.chkClass.Size = New System.Drawing.Size(51, 17)
        Me.chkClass.TabIndex = 8
        Me.chkClass.Text = "Class"
        Me.chkClass.UseVisualStyleBackColor = True
        '
        'chkGender
        '
        Me.chkGender.AutoSize = True
        Me.chkGender.Location = New System.Drawing.Point(185, 27)
        Me.chkGender.Name = "chkGender"
        Me.chkGender.Size = New System.Drawing.Size(61, 17)
        Me.chkGender.TabIndex = 7
        Me.chkGender.Text = "Gender"
        Me.chkGender.UseVisualStyleBackColor = True
        '
        'chkParentID
        '
        Me.chkParentID.AutoSize = True
        Me.chkParentID.Location = New System.Drawing.Point(185, 51)
        Me.chkParentID.Name = "chkParentID"
        Me.chkParentID.Size = New System.Drawing.Size(71, 17)
        Me.chkParentID.TabIndex = 6
        Me.chkParentID.Text = "Parent ID"
        Me.chkParentID.UseVisualStyleBackColor = True
        '
        'chkDOB
        '
        Me.chkDOB.AutoSize = True
        Me.chkDOB.Location = New System.Drawing.Point(261, 27)
        Me.chkDOB.Name = "chkDOB"
        Me.chkDOB.Size = New System.Drawing.Size(49, 17)
        Me.chkDOB.TabIndex = 5
        Me.chkDOB.Text = "DOB"
        Me.chkDOB.UseVisualStyleBackColor = True
        '
        'chkPOD
        '
        Me.chkPOD.AutoSize = True
        Me.chkPOD.Location = New System.Drawing.Point(261, 50)
        Me.chkPOD.Name = "chkPOD"
        Me.chkPOD.Size = New System.Drawing.Size(49, 17)
        Me.chkPOD.TabIndex = 4
        Me.chkPOD.Text = "POD"
        Me.chkPOD.UseVisualStyleBackColor = True
        '
        'chkLastName
        '
        Me.chkLastName.AutoSize = True
        Me.chkLastName.Location = New System.Drawing.Point(90, 50)
        Me.chkLastName.Name = "chkLastName"
        Me.chkLastName.Size = New System.Drawing.Size(82, 17)
        Me.chkLastName.TabIndex = 3
        Me.chkLastName.Text = "Last Names"
        Me.chkLastName.UseVisualStyleBackColor = True
        '
        'chkMidName
        '
        Me.chkMidName.AutoSize = True
        Me.chkMidName.Location = New System.Drawing.Point(90, 27)
        Me.chkMidName.Name = "chkMidName"
        Me.chkMidName.Size = New System.Drawing.Size(93, 17)
        Me.chkMidName.TabIndex = 2
        Me.chkMidName.Text = "Middle Names"
        Me.chkMidName.UseVisualStyleBackColor = True
        '
        'chkFirstName
        '
        Me.chkFirstName.AutoSize = True
        Me.chkFirstName.Location = New System.Drawing.Point(7, 51)
        Me.chkFirstName.Name = "chkFirstName"
        Me.chkFirstName.Size = New System.Drawing.Size(76, 17)
        Me.chkFirstName.TabIndex = 1
        Me.chkFirstName.Text = "First Name"
        Me.chkFirstName.UseVisualStyleBackColor = True
        '
        'chkStudentID
        '
        Me.chkStudentID.AutoSize = True
        Me.chkStudentID.Location = New System.Drawing.Point(7, 28)
        Me.chkStudentID.Name = "chkStudentID"
        Me.chkStudentID.Size = New System.Drawing.Size(77, 17)
        Me.chkStudentID.TabIndex = 0
        Me.chkStudentID.Text = "Student ID"
        Me.chkStudentID.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewAutoFilterTextBoxColumn14
        '
        Me.DataGridViewAutoFilterTextBoxColumn14.Name = "DataGridViewAutoFilterTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewAutoFilterTextBoxColumn12
        '
        Me.DataGridViewAutoFilterTextBoxColumn12.Name = "DataGridViewAutoFilterTextBoxColumn12"
        '
        'DataGridViewAutoFilterTextBoxColumn11
        '
        Me.DataGridViewAutoFilterTextBoxColumn11.Name = "DataGridViewAutoFilterTextBoxColumn11"
        '
        'DataGridViewAutoFilterTextBoxColumn10
        '
        Me.DataGridViewAutoFilterTextBoxColumn10.Name = "DataGridViewAutoFilterTextBoxColumn10"
        '
        'DataGridViewAutoFilterTextBoxColumn9
        '
        Me.DataGridViewAutoFilterTextBoxColumn9.Name = "DataGridViewAutoFilterTextBoxColumn9"
        '
        'DataGridViewAutoFilterTextBoxColumn8
        '
        Me.DataGridViewAutoFilterTextBoxColumn8.Name = "DataGridViewAutoFilterTextBoxColumn8"
        '
        'DataGridViewAutoFilterTextBoxColumn7
        '
        Me.DataGridViewAutoFilterTextBoxColumn7.Name = "DataGridViewAutoFilterTextBoxColumn7"
        '
        'DataGridViewAutoFilterTextBoxColumn6
        '
        Me.DataGridViewAutoFilterTextBoxColumn6.Name = "DataGridViewAutoFilterTextBoxColumn6"
        '
        'DataGridViewAutoFilterTextBoxColumn5
        '
        Me.DataGridViewAutoFilterTextBoxColumn5.Name = "DataGridViewAutoFilterTextBoxColumn5"
        '
        'DataGridViewAutoFilterTextBoxColumn4
        '
        Me.DataGridViewAutoFilterTextBoxColumn4.Name = "DataGridViewAutoFilterTextBoxColumn4"
        '
        'DataGridViewAutoFilterTextBoxColumn3
        '
        Me.DataGridViewAutoFilterTextBoxColumn3.Name = "DataGridViewAutoFilterTextBoxColumn3"
        '
        'DataGridViewAutoFilterTextBoxColumn2
        '
        Me.DataGridViewAutoFilterTextBoxColumn2.Name = "DataGridViewAutoFilterTextBoxColumn2"
        '
        'DataGridViewAutoFilterTextBoxColumn1
        '
        Me.DataGridViewAutoFilterTextBoxColumn1.Name = "DataGridViewAutoFilterTextBoxColumn1"
        '
        'colNo
        '
        Me.colNo.HeaderText = "#"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 30
        '
        'colStudentID
        '
        Me.colStudentID.HeaderText = "Student ID"
        Me.colStudentID.Name = "colStudentID"
        Me.colStudentID.ReadOnly = True
        '
        'colfirstname
        '
        Me.colfirstname.HeaderText = "First Name"
        Me.colfirstname.Name = "colfirstname"
        Me.colfirstname.ReadOnly = True
        Me.colfirstname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colMiddleName
        '
        Me.colMiddleName.HeaderText = "Middle Name"
        Me.colMiddleName.Name = "colMiddleName"
        Me.colMiddleName.ReadOnly = True
        Me.colMiddleName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colLastName
        '
        Me.colLastName.HeaderText = "Last Name"
        Me.colLastName.Name = "colLastName"
        Me.colLastName.ReadOnly = True
        Me.colLastName.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colGender
        '
        Me.colGender.HeaderText = "Gender"
        Me.colGender.Name = "colGender"
        Me.colGender.ReadOnly = True
        Me.colGender.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colHouse
        '
        Me.colHouse.HeaderText = "House"
        Me.colHouse.Name = "colHouse"
        Me.colHouse.ReadOnly = True
        Me.colHouse.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colNationality
        '
        Me.colNationality.HeaderText = "Nationality"
        Me.colNationality.Name = "colNationality"
        Me.colNationality.ReadOnly = True
        Me.colNationality.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colProgramme
        '
        Me.colProgramme.HeaderText = "Programme"
        Me.colProgramme.Name = "colProgramme"
        Me.colProgramme.ReadOnly = True
        Me.colProgramme.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colClass
        '
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colResidence
        '
        Me.colResidence.HeaderText = "Residence Type"
        Me.colResidence.Name = "colResidence"
        Me.colResidence.ReadOnly = True
        Me.colResidence.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colDOB
        '
        Me.colDOB.HeaderText = "DOB"
        Me.colDOB.Name = "colDOB"
        Me.colDOB.ReadOnly = True
        Me.colDOB.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colPOB
        '
        Me.colPOB.HeaderText = "POB"
        Me.colPOB.Name = "colPOB"
        Me.colPOB.ReadOnly = True
        Me.colPOB.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colPostal
        '
        Me.colPostal.HeaderText = "Postal"
        Me.colPostal.Name = "colPostal"
        Me.colPostal.ReadOnly = True
        Me.colPostal.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colPhone
        '
        Me.colPhone.HeaderText = "Phone"
        Me.colPhone.Name = "colPhone"
        Me.colPhone.ReadOnly = True
        Me.colPhone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colEmail
        '
        Me.colEmail.HeaderText = "Email"
        Me.colEmail.Name = "colEmail"
        Me.colEmail.ReadOnly = True
        Me.colEmail.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colAdmission
        '
        Me.colAdmission.HeaderText = "Admission Yr"
        Me.colAdmission.Name = "colAdmission"
        Me.colAdmission.ReadOnly = True
        Me.colAdmission.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colPhysical
        '
        Me.colPhysical.HeaderText = "Physical Address"
        Me.colPhysical.Name = "colPhysical"
        Me.colPhysical.ReadOnly = True
        Me.colPhysical.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colDateAdmitted
        '
        Me.colDateAdmitted.HeaderText = "Date Admitted"
        Me.colDateAdmitted.Name = "colDateAdmitted"
        Me.colDateAdmitted.ReadOnly = True
        Me.colDateAdmitted.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colYearGroup
        '
        Me.colYearGroup.HeaderText = "Year Group"
        Me.colYearGroup.Name = "colYearGroup"
        Me.colYearGroup.ReadOnly = True
        Me.colYearGroup.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colSMS
        '
        Me.colSMS.HeaderText = "SMS #"
        Me.colSMS.Name = "colSMS"
        Me.colSMS.ReadOnly = True
        '
        'chkYrGroup
        '
        Me.chkYrGroup.AutoSize = True
        Me.chkYrGroup.Location = New System.Drawing.Point(764, 28)
        Me.chkYrGroup.Name = "chkYrGroup"
        Me.chkYrGroup.Size = New System.Drawing.Size(80, 17)
        Me.chkYrGroup.TabIndex = 19
        Me.chkYrGroup.Text = "Year Group"
        Me.chkYrGroup.ThreeState = True
        Me.chkYrGroup.UseVisualStyleBackColor = True
        '
        'chkAdmissionDate
        '
        Me.chkAdmissionDate.AutoSize = True
        Me.chkAdmissionDate.Location = New System.Drawing.Point(764, 50)
        Me.chkAdmissionDate.Name = "chkAdmissionDate"
        Me.chkAdmissionDate.Size = New System.Drawing.Size(93, 17)
        Me.chkAdmissionDate.TabIndex = 20
        Me.chkAdmissionDate.Text = "Date Admitted"
        Me.chkAdmissionDate.ThreeState = True
        Me.chkAdmissionDate.UseVisualStyleBackColor = True
        '
        'chkSMS
        '
        Me.chkSMS.AutoSize = True
        Me.chkSMS.Location = New System.Drawing.Point(864, 28)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(89, 17)
        Me.chkSMS.TabIndex = 21
        Me.chkSMS.Text = "SMS Number"
        Me.chkSMS.ThreeState = True
        Me.chkSMS.UseVisualStyleBackColor = True
        '
        'frmAllStudent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(956, 482)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "frmAllStudent"
        Me.Text = "frmAllStudent"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvStudents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DataGridViewTextBoxColumn25 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn16 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn15 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn13 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsbPrint As ToolStripButton
    Friend WithEvents tsbPrintPreview As ToolStripButton
    Friend WithEvents tsbExport As ToolStripButton
    Friend WithEvents dgvStudents As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents chkAdmYrs As CheckBox
    Friend WithEvents chkPhysicalAddress As CheckBox
    Friend WithEvents chkPostalAddress As CheckBox
    Friend WithEvents chkEmail As CheckBox
    Friend WithEvents chkHouse As CheckBox
    Friend WithEvents chkPhone As CheckBox
    Friend WithEvents chkResidence As CheckBox
    Friend WithEvents chkProgram As CheckBox
    Friend WithEvents chkNationality As CheckBox
    Friend WithEvents chkClass As CheckBox
    Friend WithEvents chkGender As CheckBox
    Friend WithEvents chkParentID As CheckBox
    Friend WithEvents chkDOB As CheckBox
    Friend WithEvents chkPOD As CheckBox
    Friend WithEvents chkLastName As CheckBox
    Friend WithEvents chkMidName As CheckBox
    Friend WithEvents chkFirstName As CheckBox
    Friend WithEvents chkStudentID As CheckBox
    Friend WithEvents DataGridViewTextBoxColumn53 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn14 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn12 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn11 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn10 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn9 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn8 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn7 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn6 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn5 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn4 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn3 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn2 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn1 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents StudentInfoDataSetBindingSource As BindingSource
    Friend WithEvents StudentInfoDataSet As StudentInfoDataSet
    Friend WithEvents colNo As DataGridViewTextBoxColumn
    Friend WithEvents colStudentID As DataGridViewTextBoxColumn
    Friend WithEvents colfirstname As DataGridViewTextBoxColumn
    Friend WithEvents colMiddleName As DataGridViewTextBoxColumn
    Friend WithEvents colLastName As DataGridViewTextBoxColumn
    Friend WithEvents colGender As DataGridViewTextBoxColumn
    Friend WithEvents colHouse As DataGridViewTextBoxColumn
    Friend WithEvents colNationality As DataGridViewTextBoxColumn
    Friend WithEvents colProgramme As DataGridViewTextBoxColumn
    Friend WithEvents colClass As DataGridViewTextBoxColumn
    Friend WithEvents colResidence As DataGridViewTextBoxColumn
    Friend WithEvents colDOB As DataGridViewTextBoxColumn
    Friend WithEvents colPOB As DataGridViewTextBoxColumn
    Friend WithEvents colPostal As DataGridViewTextBoxColumn
    Friend WithEvents colPhone As DataGridViewTextBoxColumn
    Friend WithEvents colEmail As DataGridViewTextBoxColumn
    Friend WithEvents colAdmission As DataGridViewTextBoxColumn
    Friend WithEvents colPhysical As DataGridViewTextBoxColumn
    Friend WithEvents colDateAdmitted As DataGridViewTextBoxColumn
    Friend WithEvents colYearGroup As DataGridViewTextBoxColumn
    Friend WithEvents colSMS As DataGridViewTextBoxColumn
    Friend WithEvents chkAdmissionDate As CheckBox
    Friend WithEvents chkYrGroup As CheckBox
    Friend WithEvents chkSMS As CheckBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFilterStudents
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbExport = New System.Windows.Forms.ToolStripButton()
        Me.dgvStudents = New System.Windows.Forms.DataGridView()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.student_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.firstname = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.middlenames = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.lastname = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.Gender = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.ParentID = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.datebirth = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.PlaceofBirth = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.Nationality = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.classname = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.housename = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.program_name = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.ResidenceType = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.physicaladdress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.postaladdress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Phone = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.emailAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DateAdmitted = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.VwStudentInformationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.StudentInfoDataSet = New elneTec.StudentInfoDataSet()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.DataGridViewAutoFilterTextBoxColumn1 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn2 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn3 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn4 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn5 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn6 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn7 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn8 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn9 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn10 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn11 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn12 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn13 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn14 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn15 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn16 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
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
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ReportSchemaOtherStudentInfoBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportSchemaStudentDetailsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VwStudentInformationTableAdapter = New elneTec.StudentInfoDataSetTableAdapters.vwStudentInformationTableAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.dgvStudents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VwStudentInformationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StudentInfoDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ReportSchemaOtherStudentInfoBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportSchemaStudentDetailsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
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
        Me.GroupBox1.Location = New System.Drawing.Point(4, 40)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1267, 97)
        Me.GroupBox1.TabIndex = 236
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show/Hide Columns"
        '
        'chkAdmYrs
        '
        Me.chkAdmYrs.AutoSize = True
        Me.chkAdmYrs.Location = New System.Drawing.Point(880, 63)
        Me.chkAdmYrs.Margin = New System.Windows.Forms.Padding(4)
        Me.chkAdmYrs.Name = "chkAdmYrs"
        Me.chkAdmYrs.Size = New System.Drawing.Size(128, 21)
        Me.chkAdmYrs.TabIndex = 18
        Me.chkAdmYrs.Text = "Admission Year"
        Me.chkAdmYrs.ThreeState = True
        Me.chkAdmYrs.UseVisualStyleBackColor = True
        Me.chkAdmYrs.Visible = False
        '
        'chkPhysicalAddress
        '
        Me.chkPhysicalAddress.AutoSize = True
        Me.chkPhysicalAddress.Location = New System.Drawing.Point(731, 69)
        Me.chkPhysicalAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPhysicalAddress.Name = "chkPhysicalAddress"
        Me.chkPhysicalAddress.Size = New System.Drawing.Size(138, 21)
        Me.chkPhysicalAddress.TabIndex = 17
        Me.chkPhysicalAddress.Text = "Physical Address"
        Me.chkPhysicalAddress.ThreeState = True
        Me.chkPhysicalAddress.UseVisualStyleBackColor = True
        '
        'chkPostalAddress
        '
        Me.chkPostalAddress.AutoSize = True
        Me.chkPostalAddress.Location = New System.Drawing.Point(731, 34)
        Me.chkPostalAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPostalAddress.Name = "chkPostalAddress"
        Me.chkPostalAddress.Size = New System.Drawing.Size(125, 21)
        Me.chkPostalAddress.TabIndex = 16
        Me.chkPostalAddress.Text = "Postal Address"
        Me.chkPostalAddress.ThreeState = True
        Me.chkPostalAddress.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.Location = New System.Drawing.Point(625, 62)
        Me.chkEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(64, 21)
        Me.chkEmail.TabIndex = 15
        Me.chkEmail.Text = "Email"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkHouse
        '
        Me.chkHouse.AutoSize = True
        Me.chkHouse.Location = New System.Drawing.Point(532, 34)
        Me.chkHouse.Margin = New System.Windows.Forms.Padding(4)
        Me.chkHouse.Name = "chkHouse"
        Me.chkHouse.Size = New System.Drawing.Size(71, 21)
        Me.chkHouse.TabIndex = 14
        Me.chkHouse.Text = "House"
        Me.chkHouse.UseVisualStyleBackColor = True
        '
        'chkPhone
        '
        Me.chkPhone.AutoSize = True
        Me.chkPhone.Location = New System.Drawing.Point(880, 33)
        Me.chkPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPhone.Name = "chkPhone"
        Me.chkPhone.Size = New System.Drawing.Size(71, 21)
        Me.chkPhone.TabIndex = 13
        Me.chkPhone.Text = "Phone"
        Me.chkPhone.ThreeState = True
        Me.chkPhone.UseVisualStyleBackColor = True
        '
        'chkResidence
        '
        Me.chkResidence.AutoSize = True
        Me.chkResidence.Location = New System.Drawing.Point(625, 34)
        Me.chkResidence.Margin = New System.Windows.Forms.Padding(4)
        Me.chkResidence.Name = "chkResidence"
        Me.chkResidence.Size = New System.Drawing.Size(97, 21)
        Me.chkResidence.TabIndex = 12
        Me.chkResidence.Text = "Residence"
        Me.chkResidence.UseVisualStyleBackColor = True
        '
        'chkProgram
        '
        Me.chkProgram.AutoSize = True
        Me.chkProgram.Location = New System.Drawing.Point(532, 62)
        Me.chkProgram.Margin = New System.Windows.Forms.Padding(4)
        Me.chkProgram.Name = "chkProgram"
        Me.chkProgram.Size = New System.Drawing.Size(84, 21)
        Me.chkProgram.TabIndex = 10
        Me.chkProgram.Text = "Program"
        Me.chkProgram.UseVisualStyleBackColor = True
        '
        'chkNationality
        '
        Me.chkNationality.AutoSize = True
        Me.chkNationality.Location = New System.Drawing.Point(427, 34)
        Me.chkNationality.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNationality.Name = "chkNationality"
        Me.chkNationality.Size = New System.Drawing.Size(96, 21)
        Me.chkNationality.TabIndex = 9
        Me.chkNationality.Text = "Nationality"
        Me.chkNationality.UseVisualStyleBackColor = True
        '
        'chkClass
        '
        Me.chkClass.AutoSize = True
        Me.chkClass.Location = New System.Drawing.Point(427, 62)
        Me.chkClass.Margin = New System.Windows.Forms.Padding(4)
        Me.chkClass.Name = "chkClass"
        Me.chkClass.Size = New System.Drawing.Size(64, 21)
        Me.chkClass.TabIndex = 8
        Me.chkClass.Text = "Class"
        Me.chkClass.UseVisualStyleBackColor = True
        '
        'chkGender
        '
        Me.chkGender.AutoSize = True
        Me.chkGender.Location = New System.Drawing.Point(247, 33)
        Me.chkGender.Margin = New System.Windows.Forms.Padding(4)
        Me.chkGender.Name = "chkGender"
        Me.chkGender.Size = New System.Drawing.Size(78, 21)
        Me.chkGender.TabIndex = 7
        Me.chkGender.Text = "Gender"
        Me.chkGender.UseVisualStyleBackColor = True
        '
        'chkParentID
        '
        Me.chkParentID.AutoSize = True
        Me.chkParentID.Location = New System.Drawing.Point(247, 63)
        Me.chkParentID.Margin = New System.Windows.Forms.Padding(4)
        Me.chkParentID.Name = "chkParentID"
        Me.chkParentID.Size = New System.Drawing.Size(89, 21)
        Me.chkParentID.TabIndex = 6
        Me.chkParentID.Text = "Parent ID"
        Me.chkParentID.UseVisualStyleBackColor = True
        '
        'chkDOB
        '
        Me.chkDOB.AutoSize = True
        Me.chkDOB.Location = New System.Drawing.Point(348, 33)
        Me.chkDOB.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDOB.Name = "chkDOB"
        Me.chkDOB.Size = New System.Drawing.Size(60, 21)
        Me.chkDOB.TabIndex = 5
        Me.chkDOB.Text = "DOB"
        Me.chkDOB.UseVisualStyleBackColor = True
        '
        'chkPOD
        '
        Me.chkPOD.AutoSize = True
        Me.chkPOD.Location = New System.Drawing.Point(348, 62)
        Me.chkPOD.Margin = New System.Windows.Forms.Padding(4)
        Me.chkPOD.Name = "chkPOD"
        Me.chkPOD.Size = New System.Drawing.Size(59, 21)
        Me.chkPOD.TabIndex = 4
        Me.chkPOD.Text = "POB"
        Me.chkPOD.UseVisualStyleBackColor = True
        '
        'chkLastName
        '
        Me.chkLastName.AutoSize = True
        Me.chkLastName.Location = New System.Drawing.Point(120, 62)
        Me.chkLastName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkLastName.Name = "chkLastName"
        Me.chkLastName.Size = New System.Drawing.Size(105, 21)
        Me.chkLastName.TabIndex = 3
        Me.chkLastName.Text = "Last Names"
        Me.chkLastName.UseVisualStyleBackColor = True
        '
        'chkMidName
        '
        Me.chkMidName.AutoSize = True
        Me.chkMidName.Location = New System.Drawing.Point(120, 33)
        Me.chkMidName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkMidName.Name = "chkMidName"
        Me.chkMidName.Size = New System.Drawing.Size(119, 21)
        Me.chkMidName.TabIndex = 2
        Me.chkMidName.Text = "Middle Names"
        Me.chkMidName.UseVisualStyleBackColor = True
        '
        'chkFirstName
        '
        Me.chkFirstName.AutoSize = True
        Me.chkFirstName.Location = New System.Drawing.Point(9, 63)
        Me.chkFirstName.Margin = New System.Windows.Forms.Padding(4)
        Me.chkFirstName.Name = "chkFirstName"
        Me.chkFirstName.Size = New System.Drawing.Size(98, 21)
        Me.chkFirstName.TabIndex = 1
        Me.chkFirstName.Text = "First Name"
        Me.chkFirstName.UseVisualStyleBackColor = True
        '
        'chkStudentID
        '
        Me.chkStudentID.AutoSize = True
        Me.chkStudentID.Location = New System.Drawing.Point(9, 34)
        Me.chkStudentID.Margin = New System.Windows.Forms.Padding(4)
        Me.chkStudentID.Name = "chkStudentID"
        Me.chkStudentID.Size = New System.Drawing.Size(96, 21)
        Me.chkStudentID.TabIndex = 0
        Me.chkStudentID.Text = "Student ID"
        Me.chkStudentID.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.tsbPrintPreview, Me.tsbExport})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1275, 27)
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
        Me.dgvStudents.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvStudents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStudents.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNo, Me.student_ID, Me.firstname, Me.middlenames, Me.lastname, Me.Gender, Me.ParentID, Me.datebirth, Me.PlaceofBirth, Me.Nationality, Me.classname, Me.housename, Me.program_name, Me.ResidenceType, Me.physicaladdress, Me.postaladdress, Me.Phone, Me.emailAddress, Me.DateAdmitted})
        Me.dgvStudents.DataSource = Me.VwStudentInformationBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStudents.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvStudents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStudents.Location = New System.Drawing.Point(4, 145)
        Me.dgvStudents.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvStudents.Name = "dgvStudents"
        Me.dgvStudents.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStudents.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvStudents.Size = New System.Drawing.Size(1267, 493)
        Me.dgvStudents.TabIndex = 1
        '
        'colNo
        '
        Me.colNo.HeaderText = "#"
        Me.colNo.Name = "colNo"
        Me.colNo.ReadOnly = True
        Me.colNo.Width = 30
        '
        'student_ID
        '
        Me.student_ID.DataPropertyName = "student_ID"
        Me.student_ID.HeaderText = "Student ID"
        Me.student_ID.Name = "student_ID"
        Me.student_ID.ReadOnly = True
        '
        'firstname
        '
        Me.firstname.DataPropertyName = "firstname"
        Me.firstname.HeaderText = "First Name"
        Me.firstname.Name = "firstname"
        Me.firstname.ReadOnly = True
        Me.firstname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'middlenames
        '
        Me.middlenames.DataPropertyName = "middlenames"
        Me.middlenames.HeaderText = "Middle Names"
        Me.middlenames.Name = "middlenames"
        Me.middlenames.ReadOnly = True
        Me.middlenames.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'lastname
        '
        Me.lastname.DataPropertyName = "lastname"
        Me.lastname.HeaderText = "Last Name"
        Me.lastname.Name = "lastname"
        Me.lastname.ReadOnly = True
        Me.lastname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Gender
        '
        Me.Gender.DataPropertyName = "Gender"
        Me.Gender.HeaderText = "Gender"
        Me.Gender.Name = "Gender"
        Me.Gender.ReadOnly = True
        Me.Gender.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ParentID
        '
        Me.ParentID.DataPropertyName = "ParentID"
        Me.ParentID.HeaderText = "ParentID"
        Me.ParentID.Name = "ParentID"
        Me.ParentID.ReadOnly = True
        Me.ParentID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'datebirth
        '
        Me.datebirth.DataPropertyName = "datebirth"
        Me.datebirth.HeaderText = "DOB"
        Me.datebirth.Name = "datebirth"
        Me.datebirth.ReadOnly = True
        Me.datebirth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'PlaceofBirth
        '
        Me.PlaceofBirth.DataPropertyName = "PlaceofBirth"
        Me.PlaceofBirth.HeaderText = "POB"
        Me.PlaceofBirth.Name = "PlaceofBirth"
        Me.PlaceofBirth.ReadOnly = True
        Me.PlaceofBirth.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'Nationality
        '
        Me.Nationality.DataPropertyName = "Nationality"
        Me.Nationality.HeaderText = "Nationality"
        Me.Nationality.Name = "Nationality"
        Me.Nationality.ReadOnly = True
        Me.Nationality.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'classname
        '
        Me.classname.DataPropertyName = "classname"
        Me.classname.HeaderText = "Class"
        Me.classname.Name = "classname"
        Me.classname.ReadOnly = True
        Me.classname.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'housename
        '
        Me.housename.DataPropertyName = "housename"
        Me.housename.HeaderText = "House"
        Me.housename.Name = "housename"
        Me.housename.ReadOnly = True
        Me.housename.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'program_name
        '
        Me.program_name.DataPropertyName = "program_name"
        Me.program_name.HeaderText = "Program"
        Me.program_name.Name = "program_name"
        Me.program_name.ReadOnly = True
        Me.program_name.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'ResidenceType
        '
        Me.ResidenceType.DataPropertyName = "ResidenceType"
        Me.ResidenceType.HeaderText = "Residence"
        Me.ResidenceType.Name = "ResidenceType"
        Me.ResidenceType.ReadOnly = True
        Me.ResidenceType.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'physicaladdress
        '
        Me.physicaladdress.DataPropertyName = "physicaladdress"
        Me.physicaladdress.HeaderText = "Physical Address"
        Me.physicaladdress.Name = "physicaladdress"
        Me.physicaladdress.ReadOnly = True
        '
        'postaladdress
        '
        Me.postaladdress.DataPropertyName = "postaladdress"
        Me.postaladdress.HeaderText = "Postal Address"
        Me.postaladdress.Name = "postaladdress"
        Me.postaladdress.ReadOnly = True
        '
        'Phone
        '
        Me.Phone.DataPropertyName = "Phone"
        Me.Phone.HeaderText = "Phone"
        Me.Phone.Name = "Phone"
        Me.Phone.ReadOnly = True
        Me.Phone.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'emailAddress
        '
        Me.emailAddress.DataPropertyName = "emailAddress"
        Me.emailAddress.HeaderText = "Email Address"
        Me.emailAddress.Name = "emailAddress"
        Me.emailAddress.ReadOnly = True
        '
        'DateAdmitted
        '
        Me.DateAdmitted.DataPropertyName = "DateAdmitted"
        Me.DateAdmitted.HeaderText = "Date Admitted"
        Me.DateAdmitted.Name = "DateAdmitted"
        Me.DateAdmitted.ReadOnly = True
        '
        'VwStudentInformationBindingSource
        '
        Me.VwStudentInformationBindingSource.DataMember = "vwStudentInformation"
        Me.VwStudentInformationBindingSource.DataSource = Me.StudentInfoDataSet
        '
        'StudentInfoDataSet
        '
        Me.StudentInfoDataSet.DataSetName = "StudentInfoDataSet"
        Me.StudentInfoDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DataGridViewAutoFilterTextBoxColumn1
        '
        Me.DataGridViewAutoFilterTextBoxColumn1.DataPropertyName = "student_ID"
        Me.DataGridViewAutoFilterTextBoxColumn1.HeaderText = "Student ID"
        Me.DataGridViewAutoFilterTextBoxColumn1.Name = "DataGridViewAutoFilterTextBoxColumn1"
        Me.DataGridViewAutoFilterTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn2
        '
        Me.DataGridViewAutoFilterTextBoxColumn2.DataPropertyName = "firstname"
        Me.DataGridViewAutoFilterTextBoxColumn2.HeaderText = "First Name"
        Me.DataGridViewAutoFilterTextBoxColumn2.Name = "DataGridViewAutoFilterTextBoxColumn2"
        Me.DataGridViewAutoFilterTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn3
        '
        Me.DataGridViewAutoFilterTextBoxColumn3.DataPropertyName = "middlenames"
        Me.DataGridViewAutoFilterTextBoxColumn3.HeaderText = "Middle Name(s)"
        Me.DataGridViewAutoFilterTextBoxColumn3.Name = "DataGridViewAutoFilterTextBoxColumn3"
        Me.DataGridViewAutoFilterTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn4
        '
        Me.DataGridViewAutoFilterTextBoxColumn4.DataPropertyName = "lastname"
        Me.DataGridViewAutoFilterTextBoxColumn4.HeaderText = "Last Name"
        Me.DataGridViewAutoFilterTextBoxColumn4.Name = "DataGridViewAutoFilterTextBoxColumn4"
        Me.DataGridViewAutoFilterTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn5
        '
        Me.DataGridViewAutoFilterTextBoxColumn5.DataPropertyName = "housename"
        Me.DataGridViewAutoFilterTextBoxColumn5.HeaderText = "House"
        Me.DataGridViewAutoFilterTextBoxColumn5.Name = "DataGridViewAutoFilterTextBoxColumn5"
        Me.DataGridViewAutoFilterTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn6
        '
        Me.DataGridViewAutoFilterTextBoxColumn6.DataPropertyName = "Gender"
        Me.DataGridViewAutoFilterTextBoxColumn6.HeaderText = "Gender"
        Me.DataGridViewAutoFilterTextBoxColumn6.Name = "DataGridViewAutoFilterTextBoxColumn6"
        Me.DataGridViewAutoFilterTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn7
        '
        Me.DataGridViewAutoFilterTextBoxColumn7.DataPropertyName = "classname"
        Me.DataGridViewAutoFilterTextBoxColumn7.HeaderText = "Class"
        Me.DataGridViewAutoFilterTextBoxColumn7.Name = "DataGridViewAutoFilterTextBoxColumn7"
        Me.DataGridViewAutoFilterTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn8
        '
        Me.DataGridViewAutoFilterTextBoxColumn8.DataPropertyName = "program_name"
        Me.DataGridViewAutoFilterTextBoxColumn8.HeaderText = "Program"
        Me.DataGridViewAutoFilterTextBoxColumn8.Name = "DataGridViewAutoFilterTextBoxColumn8"
        Me.DataGridViewAutoFilterTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn9
        '
        Me.DataGridViewAutoFilterTextBoxColumn9.DataPropertyName = "Nationality"
        Me.DataGridViewAutoFilterTextBoxColumn9.HeaderText = "Nationality"
        Me.DataGridViewAutoFilterTextBoxColumn9.Name = "DataGridViewAutoFilterTextBoxColumn9"
        Me.DataGridViewAutoFilterTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn10
        '
        Me.DataGridViewAutoFilterTextBoxColumn10.DataPropertyName = "ResidenceType"
        Me.DataGridViewAutoFilterTextBoxColumn10.HeaderText = "Residence"
        Me.DataGridViewAutoFilterTextBoxColumn10.Name = "DataGridViewAutoFilterTextBoxColumn10"
        Me.DataGridViewAutoFilterTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn11
        '
        Me.DataGridViewAutoFilterTextBoxColumn11.DataPropertyName = "datebirth"
        Me.DataGridViewAutoFilterTextBoxColumn11.HeaderText = "Date of Birth"
        Me.DataGridViewAutoFilterTextBoxColumn11.Name = "DataGridViewAutoFilterTextBoxColumn11"
        Me.DataGridViewAutoFilterTextBoxColumn11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn12
        '
        Me.DataGridViewAutoFilterTextBoxColumn12.DataPropertyName = "PlaceofBirth"
        Me.DataGridViewAutoFilterTextBoxColumn12.HeaderText = "Birth Place"
        Me.DataGridViewAutoFilterTextBoxColumn12.Name = "DataGridViewAutoFilterTextBoxColumn12"
        Me.DataGridViewAutoFilterTextBoxColumn12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "student_ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "student_ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewAutoFilterTextBoxColumn13
        '
        Me.DataGridViewAutoFilterTextBoxColumn13.DataPropertyName = "Phone"
        Me.DataGridViewAutoFilterTextBoxColumn13.HeaderText = "Phone"
        Me.DataGridViewAutoFilterTextBoxColumn13.Name = "DataGridViewAutoFilterTextBoxColumn13"
        Me.DataGridViewAutoFilterTextBoxColumn13.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn14
        '
        Me.DataGridViewAutoFilterTextBoxColumn14.DataPropertyName = "emailAddress"
        Me.DataGridViewAutoFilterTextBoxColumn14.HeaderText = "Email Address"
        Me.DataGridViewAutoFilterTextBoxColumn14.Name = "DataGridViewAutoFilterTextBoxColumn14"
        Me.DataGridViewAutoFilterTextBoxColumn14.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewAutoFilterTextBoxColumn15
        '
        Me.DataGridViewAutoFilterTextBoxColumn15.DataPropertyName = "ParentID"
        Me.DataGridViewAutoFilterTextBoxColumn15.HeaderText = "ParentID"
        Me.DataGridViewAutoFilterTextBoxColumn15.Name = "DataGridViewAutoFilterTextBoxColumn15"
        Me.DataGridViewAutoFilterTextBoxColumn15.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "firstname"
        Me.DataGridViewTextBoxColumn2.HeaderText = "firstname"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewAutoFilterTextBoxColumn16
        '
        Me.DataGridViewAutoFilterTextBoxColumn16.DataPropertyName = "DateAdmitted"
        Me.DataGridViewAutoFilterTextBoxColumn16.HeaderText = "Date Admitted"
        Me.DataGridViewAutoFilterTextBoxColumn16.Name = "DataGridViewAutoFilterTextBoxColumn16"
        Me.DataGridViewAutoFilterTextBoxColumn16.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "middlenames"
        Me.DataGridViewTextBoxColumn3.HeaderText = "middlenames"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "lastname"
        Me.DataGridViewTextBoxColumn4.HeaderText = "lastname"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "housename"
        Me.DataGridViewTextBoxColumn5.HeaderText = "housename"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Gender"
        Me.DataGridViewTextBoxColumn6.HeaderText = "Gender"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "classname"
        Me.DataGridViewTextBoxColumn7.HeaderText = "classname"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "program_name"
        Me.DataGridViewTextBoxColumn8.HeaderText = "program_name"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Nationality"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Nationality"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "AcademicYear"
        Me.DataGridViewTextBoxColumn10.HeaderText = "AcademicYear"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "ResidenceType"
        Me.DataGridViewTextBoxColumn11.HeaderText = "ResidenceType"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "datebirth"
        Me.DataGridViewTextBoxColumn12.HeaderText = "datebirth"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "PlaceofBirth"
        Me.DataGridViewTextBoxColumn13.HeaderText = "PlaceofBirth"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "postaladdress"
        Me.DataGridViewTextBoxColumn14.HeaderText = "postaladdress"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "Phone"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Phone"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.DataPropertyName = "emailAddress"
        Me.DataGridViewTextBoxColumn16.HeaderText = "emailAddress"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.DataPropertyName = "image"
        Me.DataGridViewImageColumn1.HeaderText = "image"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.DataPropertyName = "ParentID"
        Me.DataGridViewTextBoxColumn17.HeaderText = "ParentID"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.DataPropertyName = "DateCommenced"
        Me.DataGridViewTextBoxColumn18.HeaderText = "DateCommenced"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.DataPropertyName = "Status"
        Me.DataGridViewTextBoxColumn19.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.DataPropertyName = "physicaladdress"
        Me.DataGridViewTextBoxColumn20.HeaderText = "physicaladdress"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.DataPropertyName = "DateAdmitted"
        Me.DataGridViewTextBoxColumn21.HeaderText = "DateAdmitted"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.DataPropertyName = "otherinfo1"
        Me.DataGridViewTextBoxColumn22.HeaderText = "otherinfo1"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.DataPropertyName = "otherinfo2"
        Me.DataGridViewTextBoxColumn23.HeaderText = "otherinfo2"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.DataPropertyName = "otherinfo3"
        Me.DataGridViewTextBoxColumn24.HeaderText = "otherinfo3"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.DataPropertyName = "otherinfo4"
        Me.DataGridViewTextBoxColumn25.HeaderText = "otherinfo4"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.DataPropertyName = "otherinfo5"
        Me.DataGridViewTextBoxColumn26.HeaderText = "otherinfo5"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.DataPropertyName = "FatherFirstName"
        Me.DataGridViewTextBoxColumn27.HeaderText = "FatherFirstName"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.DataPropertyName = "FatherLastName"
        Me.DataGridViewTextBoxColumn28.HeaderText = "FatherLastName"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.DataPropertyName = "F_Occupation"
        Me.DataGridViewTextBoxColumn29.HeaderText = "F_Occupation"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.DataPropertyName = "F_Religion"
        Me.DataGridViewTextBoxColumn30.HeaderText = "F_Religion"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.DataPropertyName = "F_education"
        Me.DataGridViewTextBoxColumn31.HeaderText = "F_education"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.DataPropertyName = "F_physicaladdress"
        Me.DataGridViewTextBoxColumn32.HeaderText = "F_physicaladdress"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.DataPropertyName = "F_PostalAddress"
        Me.DataGridViewTextBoxColumn33.HeaderText = "F_PostalAddress"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        Me.DataGridViewTextBoxColumn34.DataPropertyName = "F_CellPhone"
        Me.DataGridViewTextBoxColumn34.HeaderText = "F_CellPhone"
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.DataPropertyName = "F_EmailAddress"
        Me.DataGridViewTextBoxColumn35.HeaderText = "F_EmailAddress"
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.DataPropertyName = "MotherFirstName"
        Me.DataGridViewTextBoxColumn36.HeaderText = "MotherFirstName"
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        '
        'DataGridViewTextBoxColumn37
        '
        Me.DataGridViewTextBoxColumn37.DataPropertyName = "MotherLastName"
        Me.DataGridViewTextBoxColumn37.HeaderText = "MotherLastName"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        '
        'DataGridViewTextBoxColumn38
        '
        Me.DataGridViewTextBoxColumn38.DataPropertyName = "M_Occupation"
        Me.DataGridViewTextBoxColumn38.HeaderText = "M_Occupation"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.DataPropertyName = "M_Religion"
        Me.DataGridViewTextBoxColumn39.HeaderText = "M_Religion"
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        Me.DataGridViewTextBoxColumn40.DataPropertyName = "M_education"
        Me.DataGridViewTextBoxColumn40.HeaderText = "M_education"
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.DataPropertyName = "M_physicaladdress"
        Me.DataGridViewTextBoxColumn41.HeaderText = "M_physicaladdress"
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.DataPropertyName = "M_PostalAddress"
        Me.DataGridViewTextBoxColumn42.HeaderText = "M_PostalAddress"
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.DataPropertyName = "M_CellPhone"
        Me.DataGridViewTextBoxColumn43.HeaderText = "M_CellPhone"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.DataPropertyName = "M_EmailAddress"
        Me.DataGridViewTextBoxColumn44.HeaderText = "M_EmailAddress"
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.DataPropertyName = "G_FirstName"
        Me.DataGridViewTextBoxColumn45.HeaderText = "G_FirstName"
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.DataPropertyName = "G_LastName"
        Me.DataGridViewTextBoxColumn46.HeaderText = "G_LastName"
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.DataPropertyName = "G_Occupation"
        Me.DataGridViewTextBoxColumn47.HeaderText = "G_Occupation"
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.DataPropertyName = "G_Religion"
        Me.DataGridViewTextBoxColumn48.HeaderText = "G_Religion"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.DataPropertyName = "G_education"
        Me.DataGridViewTextBoxColumn49.HeaderText = "G_education"
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.DataPropertyName = "G_physicaladdress"
        Me.DataGridViewTextBoxColumn50.HeaderText = "G_physicaladdress"
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.DataPropertyName = "G_PostAddress"
        Me.DataGridViewTextBoxColumn51.HeaderText = "G_PostAddress"
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.DataPropertyName = "G_CellPhone"
        Me.DataGridViewTextBoxColumn52.HeaderText = "G_CellPhone"
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.DataPropertyName = "G_EmailAddress"
        Me.DataGridViewTextBoxColumn53.HeaderText = "G_EmailAddress"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.DataPropertyName = "G_relationship"
        Me.DataGridViewTextBoxColumn54.HeaderText = "G_relationship"
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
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
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 501.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1275, 495)
        Me.TableLayoutPanel1.TabIndex = 237
        '
        'ReportSchemaOtherStudentInfoBindingSource
        '
        Me.ReportSchemaOtherStudentInfoBindingSource.DataSource = GetType(elneTec.ReportSchemaOtherStudentInfo)
        '
        'ReportSchemaStudentDetailsBindingSource
        '
        Me.ReportSchemaStudentDetailsBindingSource.DataSource = GetType(elneTec.ReportSchemaStudentDetails)
        '
        'VwStudentInformationTableAdapter
        '
        Me.VwStudentInformationTableAdapter.ClearBeforeFill = True
        '
        'frmFilterStudents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(1275, 495)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmFilterStudents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter Students"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.dgvStudents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VwStudentInformationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StudentInfoDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.ReportSchemaOtherStudentInfoBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportSchemaStudentDetailsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Private WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn40 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn43 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn44 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn1 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn2 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn3 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn4 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn5 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn6 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn7 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn8 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn9 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn10 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn11 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn12 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn13 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn14 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn15 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn16 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents dgvStudents As System.Windows.Forms.DataGridView
    Friend WithEvents StudentIDDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents FirstnameDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents MiddlenamesDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents LastnameDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents HousenameDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents GenderDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ClassnameDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ProgramnameDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents NationalityDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ResidenceTypeDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DatebirthDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents PlaceofBirthDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents PostaladdressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PhoneDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents EmailAddressDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ParentIDDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents PhysicaladdressDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DateAdmittedDataGridViewTextBoxColumn As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents tsbExport As System.Windows.Forms.ToolStripButton

    Friend WithEvents tsbPrintPreview As System.Windows.Forms.ToolStripButton
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ReportSchemaOtherStudentInfoBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkStudentID As System.Windows.Forms.CheckBox
    Friend WithEvents StudentInfoDataSet As elneTec.StudentInfoDataSet
    Friend WithEvents VwStudentInformationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VwStudentInformationTableAdapter As elneTec.StudentInfoDataSetTableAdapters.vwStudentInformationTableAdapter
    Friend WithEvents ReportSchemaStudentDetailsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents chkFirstName As System.Windows.Forms.CheckBox
    Friend WithEvents chkMidName As System.Windows.Forms.CheckBox
    Friend WithEvents chkLastName As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkHouse As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhone As System.Windows.Forms.CheckBox
    Friend WithEvents chkResidence As System.Windows.Forms.CheckBox
    Friend WithEvents chkProgram As System.Windows.Forms.CheckBox
    Friend WithEvents chkNationality As System.Windows.Forms.CheckBox
    Friend WithEvents chkClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkGender As System.Windows.Forms.CheckBox
    Friend WithEvents chkParentID As System.Windows.Forms.CheckBox
    Friend WithEvents chkDOB As System.Windows.Forms.CheckBox
    Friend WithEvents chkPOD As System.Windows.Forms.CheckBox
    Friend WithEvents chkPhysicalAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkPostalAddress As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdmYrs As System.Windows.Forms.CheckBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents colNo As DataGridViewTextBoxColumn
    Friend WithEvents student_ID As DataGridViewTextBoxColumn
    Friend WithEvents firstname As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents middlenames As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents lastname As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents Gender As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ParentID As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents datebirth As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents PlaceofBirth As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents Nationality As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents classname As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents housename As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents program_name As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents ResidenceType As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents physicaladdress As DataGridViewTextBoxColumn
    Friend WithEvents postaladdress As DataGridViewTextBoxColumn
    Friend WithEvents Phone As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents emailAddress As DataGridViewTextBoxColumn
    Friend WithEvents DateAdmitted As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
End Class

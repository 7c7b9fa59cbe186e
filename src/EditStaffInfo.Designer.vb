Partial Class EditStaffInfo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tsbModify = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintDetails = New System.Windows.Forms.ToolStripButton()
        Me.frmDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUndo = New System.Windows.Forms.ToolStripButton()
        Me.tsbRedo = New System.Windows.Forms.ToolStripButton()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.test = New System.Windows.Forms.ToolStripButton()
        Me.netwe = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboSelectDepartment = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbStaff = New System.Windows.Forms.ListView()
        Me.colHeaderID = New System.Windows.Forms.ColumnHeader()
        Me.colHeaderName = New System.Windows.Forms.ColumnHeader()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.UseCustomCursorsCheck = New System.Windows.Forms.CheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.btnChangePhoto = New System.Windows.Forms.Button()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtStaff_ID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFirstname = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMiddleName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboSex = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.cboMaritalStatus = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtpDOE = New System.Windows.Forms.DateTimePicker()
        Me.Active = New System.Windows.Forms.Label()
        Me.cboActive = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDepartment = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPosition = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSalary = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtResidentialAddress = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPostalAddress = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.rtbQualification = New System.Windows.Forms.RichTextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.clbSubjects = New System.Windows.Forms.CheckedListBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.tisDisplay = New System.Windows.Forms.ToolStrip()
        Me.tslDelete = New System.Windows.Forms.ToolStripLabel()
        Me.dgvSubjectTaught = New System.Windows.Forms.DataGridView()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubject = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSubjectID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClassID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.tvwClassSubject = New System.Windows.Forms.TreeView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cboSpecify1 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify1 = New System.Windows.Forms.TextBox()
        Me.cboSpecify2 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify2 = New System.Windows.Forms.TextBox()
        Me.cboSpecify3 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify3 = New System.Windows.Forms.TextBox()
        Me.cboSpecify4 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify4 = New System.Windows.Forms.TextBox()
        Me.cboSpecify5 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify5 = New System.Windows.Forms.TextBox()
        Me.cboSpecify6 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify6 = New System.Windows.Forms.TextBox()
        Me.cboSpecify7 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify7 = New System.Windows.Forms.TextBox()
        Me.cboSpecify8 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify8 = New System.Windows.Forms.TextBox()
        Me.cboSpecify9 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify9 = New System.Windows.Forms.TextBox()
        Me.cboSpecify10 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify10 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cxtmnuDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.DOBErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ClassErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SexErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.NoIDErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ProgramErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.HouseErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        'Spare grid columns of the designer: created, not placed on any grid
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        Me.tisDisplay.SuspendLayout()
        CType(Me.dgvSubjectTaught, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.cxtmnuDelete.SuspendLayout()
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1: off until a staff record is chosen (EditStaffInfo_Load, GetStaffDetail).
        'The unnamed buttons have no handler and stay hidden.
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbEdit, Me.tsbModify, Me.tsbPrintDetails, Me.frmDelete, Me.ToolStripSeparator1, Me.tsbUndo, Me.tsbRedo, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator5, Me.tsbPrint, Me.tsbHelp, Me.test, Me.netwe, Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton4})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Text = "Save"
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Text = "Edit"
        Me.tsbModify.Name = "tsbModify"
        Me.tsbModify.Text = "Update"
        Me.tsbPrintDetails.Name = "tsbPrintDetails"
        Me.tsbPrintDetails.Text = "Print Details"
        Me.frmDelete.Name = "frmDelete"
        Me.frmDelete.Text = "Delete"
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.tsbUndo.Name = "tsbUndo"
        Me.tsbUndo.Text = "Undo"
        Me.tsbRedo.Name = "tsbRedo"
        Me.tsbRedo.Text = "Redo"
        Me.tsbCut.Name = "tsbCut"
        Me.tsbCut.Text = "Cut"
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Text = "Copy"
        Me.tsbPaste.Name = "tsbPaste"
        Me.tsbPaste.Text = "Paste"
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Text = "Print"
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Text = "Help"
        Me.test.Name = "test"
        Me.test.Visible = False
        Me.netwe.Name = "netwe"
        Me.netwe.Visible = False
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Visible = False
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Visible = False
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cboSelectDepartment)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(330, 52)
        Me.GroupBox3.Text = "Department"
        Me.cboSelectDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectDepartment.Location = New System.Drawing.Point(10, 20)
        Me.cboSelectDepartment.Name = "cboSelectDepartment"
        Me.cboSelectDepartment.Size = New System.Drawing.Size(310, 21)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(330, 52)
        Me.GroupBox9.Text = "Search Staff By ID"
        Me.Label63.Location = New System.Drawing.Point(10, 22)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 20)
        Me.Label63.Text = "Staff ID"
        Me.rtbIndexNo.Location = New System.Drawing.Point(85, 19)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(160, 22)
        Me.btnSearchID.Location = New System.Drawing.Point(250, 18)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(70, 24)
        Me.btnSearchID.Text = "Search"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label11)
        Me.GroupBox8.Controls.Add(Me.rtbFirstName)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.rtbLastName)
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(330, 78)
        Me.GroupBox8.Text = "Search Staff By Name"
        Me.Label11.Location = New System.Drawing.Point(10, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 20)
        Me.Label11.Text = "First Name"
        Me.rtbFirstName.Location = New System.Drawing.Point(85, 19)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(160, 22)
        Me.Label12.Location = New System.Drawing.Point(10, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 20)
        Me.Label12.Text = "Last Name"
        Me.rtbLastName.Location = New System.Drawing.Point(85, 45)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(160, 22)
        Me.btnSearchName.Location = New System.Drawing.Point(250, 44)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(70, 24)
        Me.btnSearchName.Text = "Search"
        '
        'GroupBox2: lsbStaff rows hold the staff ID as Text and the name as SubItems(1)
        '
        Me.GroupBox2.Controls.Add(Me.lsbStaff)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 226)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(330, 486)
        Me.GroupBox2.Text = "Staff"
        Me.lsbStaff.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStaff.FullRowSelect = True
        Me.lsbStaff.GridLines = True
        Me.lsbStaff.HideSelection = False
        Me.lsbStaff.Location = New System.Drawing.Point(10, 20)
        Me.lsbStaff.MultiSelect = False
        Me.lsbStaff.Name = "lsbStaff"
        Me.lsbStaff.Size = New System.Drawing.Size(310, 420)
        Me.lsbStaff.View = System.Windows.Forms.View.Details
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 80
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 210
        Me.btnFirst.Location = New System.Drawing.Point(10, 450)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(70, 24)
        Me.btnFirst.Text = "<<"
        Me.btnPrevious.Location = New System.Drawing.Point(90, 450)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(70, 24)
        Me.btnPrevious.Text = "<"
        Me.btnNext.Location = New System.Drawing.Point(170, 450)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(70, 24)
        Me.btnNext.Text = ">"
        Me.btnLast.Location = New System.Drawing.Point(250, 450)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(70, 24)
        Me.btnLast.Text = ">>"
        Me.UseCustomCursorsCheck.Name = "UseCustomCursorsCheck"
        Me.UseCustomCursorsCheck.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(346, 32)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(886, 680)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.AddRange(New System.Windows.Forms.Control() {Me.picPhoto, Me.btnChangePhoto, Me.txtFilePath, Me.Label17, Me.txtStaff_ID, Me.Label1, Me.txtFirstname, Me.Label4, Me.txtMiddleName, Me.Label5, Me.txtLastName, Me.Label6, Me.cboSex, Me.Label28, Me.cboMaritalStatus, Me.Label7, Me.dtpDOB, Me.Label8, Me.dtpDOE, Me.Active, Me.cboActive, Me.Label3, Me.cboDepartment, Me.Label9, Me.txtPosition, Me.Label2, Me.txtSalary, Me.Label15, Me.txtPhone, Me.Label18, Me.txtEmail, Me.Label16, Me.txtResidentialAddress, Me.Label19, Me.txtPostalAddress, Me.Label61, Me.rtbQualification})
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Staff Details"
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(20, 15)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(160, 130)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.btnChangePhoto.Location = New System.Drawing.Point(195, 15)
        Me.btnChangePhoto.Name = "btnChangePhoto"
        Me.btnChangePhoto.Size = New System.Drawing.Size(120, 26)
        Me.btnChangePhoto.Text = "Change Photo"
        Me.txtFilePath.Location = New System.Drawing.Point(195, 50)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.ReadOnly = True
        Me.txtFilePath.Size = New System.Drawing.Size(400, 20)
        Me.txtStaff_ID.ReadOnly = True
        Me.cboSex.Items.AddRange(New Object() {"Female", "Male"})
        Me.cboMaritalStatus.Items.AddRange(New Object() {"Single", "Married", "Divorced", "Separated"})
        Me.cboActive.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboActive.Text = "Yes"
        Me.Label17.Location = New System.Drawing.Point(20, 163)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 20)
        Me.Label17.Text = "Staff ID"
        Me.txtStaff_ID.Location = New System.Drawing.Point(145, 160)
        Me.txtStaff_ID.Name = "txtStaff_ID"
        Me.txtStaff_ID.Size = New System.Drawing.Size(250, 20)
        Me.Label1.Location = New System.Drawing.Point(20, 197)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.Text = "First Name"
        Me.txtFirstname.Location = New System.Drawing.Point(145, 194)
        Me.txtFirstname.Name = "txtFirstname"
        Me.txtFirstname.Size = New System.Drawing.Size(250, 20)
        Me.Label4.Location = New System.Drawing.Point(20, 231)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.Text = "Middle Name"
        Me.txtMiddleName.Location = New System.Drawing.Point(145, 228)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(250, 20)
        Me.Label5.Location = New System.Drawing.Point(20, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.Text = "Last Name"
        Me.txtLastName.Location = New System.Drawing.Point(145, 262)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(250, 20)
        Me.Label6.Location = New System.Drawing.Point(20, 299)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.Text = "Sex"
        Me.cboSex.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSex.Location = New System.Drawing.Point(145, 296)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(250, 21)
        Me.Label28.Location = New System.Drawing.Point(20, 333)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 20)
        Me.Label28.Text = "Marital Status"
        Me.cboMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatus.Location = New System.Drawing.Point(145, 330)
        Me.cboMaritalStatus.Name = "cboMaritalStatus"
        Me.cboMaritalStatus.Size = New System.Drawing.Size(250, 21)
        Me.Label7.Location = New System.Drawing.Point(20, 367)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.Text = "Date Of Birth"
        Me.dtpDOB.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDOB.Location = New System.Drawing.Point(145, 364)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(250, 21)
        Me.Label8.Location = New System.Drawing.Point(20, 401)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 20)
        Me.Label8.Text = "Date Employed"
        Me.dtpDOE.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpDOE.Location = New System.Drawing.Point(145, 398)
        Me.dtpDOE.Name = "dtpDOE"
        Me.dtpDOE.Size = New System.Drawing.Size(250, 21)
        Me.Active.Location = New System.Drawing.Point(20, 435)
        Me.Active.Name = "Active"
        Me.Active.Size = New System.Drawing.Size(120, 20)
        Me.Active.Text = "Active"
        Me.cboActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.cboActive.Location = New System.Drawing.Point(145, 432)
        Me.cboActive.Name = "cboActive"
        Me.cboActive.Size = New System.Drawing.Size(250, 21)
        Me.Label3.Location = New System.Drawing.Point(440, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.Text = "Department"
        Me.cboDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDepartment.Location = New System.Drawing.Point(565, 160)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.Size = New System.Drawing.Size(290, 21)
        Me.Label9.Location = New System.Drawing.Point(440, 197)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 20)
        Me.Label9.Text = "Position"
        Me.txtPosition.Location = New System.Drawing.Point(565, 194)
        Me.txtPosition.Name = "txtPosition"
        Me.txtPosition.Size = New System.Drawing.Size(290, 20)
        Me.Label2.Location = New System.Drawing.Point(440, 231)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.Text = "Salary"
        Me.txtSalary.Location = New System.Drawing.Point(565, 228)
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(290, 20)
        Me.Label15.Location = New System.Drawing.Point(440, 265)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(120, 20)
        Me.Label15.Text = "Phone"
        Me.txtPhone.Location = New System.Drawing.Point(565, 262)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(290, 20)
        Me.Label18.Location = New System.Drawing.Point(440, 299)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 20)
        Me.Label18.Text = "Email"
        Me.txtEmail.Location = New System.Drawing.Point(565, 296)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(290, 20)
        Me.Label16.Location = New System.Drawing.Point(440, 333)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(120, 20)
        Me.Label16.Text = "House Address"
        Me.txtResidentialAddress.Location = New System.Drawing.Point(565, 330)
        Me.txtResidentialAddress.Name = "txtResidentialAddress"
        Me.txtResidentialAddress.Size = New System.Drawing.Size(290, 20)
        Me.Label19.Location = New System.Drawing.Point(440, 367)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 20)
        Me.Label19.Text = "Postal Address"
        Me.txtPostalAddress.Location = New System.Drawing.Point(565, 364)
        Me.txtPostalAddress.Name = "txtPostalAddress"
        Me.txtPostalAddress.Size = New System.Drawing.Size(290, 20)
        Me.Label61.Location = New System.Drawing.Point(440, 401)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(120, 20)
        Me.Label61.Text = "Qualification(s)"
        Me.rtbQualification.Location = New System.Drawing.Point(565, 398)
        Me.rtbQualification.Name = "rtbQualification"
        Me.rtbQualification.Size = New System.Drawing.Size(290, 100)
        '
        'TabPage4: classes and subjects taught
        '
        Me.TabPage4.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label20, Me.cboClass, Me.Label10, Me.clbSubjects, Me.Label21, Me.tisDisplay, Me.dgvSubjectTaught, Me.tvwClassSubject})
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Class and Subject"
        Me.Label20.Location = New System.Drawing.Point(15, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(50, 20)
        Me.Label20.Text = "Class:"
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Location = New System.Drawing.Point(70, 15)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(250, 21)
        Me.Label10.Location = New System.Drawing.Point(15, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Text = "Select Subjects:"
        Me.clbSubjects.CheckOnClick = True
        Me.clbSubjects.Location = New System.Drawing.Point(15, 72)
        Me.clbSubjects.MultiColumn = True
        Me.clbSubjects.Name = "clbSubjects"
        Me.clbSubjects.Size = New System.Drawing.Size(400, 560)
        Me.Label21.Location = New System.Drawing.Point(430, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(250, 20)
        Me.Label21.Text = "Class(es) and Subject(s) taught"
        Me.tisDisplay.Dock = System.Windows.Forms.DockStyle.None
        Me.tisDisplay.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslDelete})
        Me.tisDisplay.Location = New System.Drawing.Point(430, 40)
        Me.tisDisplay.Name = "tisDisplay"
        Me.tslDelete.Name = "tslDelete"
        Me.tslDelete.Text = "Delete"
        'Cells 0-3 are read and written by index; column 4 is the Remove column that
        'dgvSubjectTaught_CellContentClick looks for. The new-row line stays on: the code loops to RowCount - 2.
        Me.dgvSubjectTaught.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colClass, Me.colSubject, Me.colSubjectID, Me.colClassID, Me.DataGridViewImageColumn1})
        Me.dgvSubjectTaught.Location = New System.Drawing.Point(430, 72)
        Me.dgvSubjectTaught.Name = "dgvSubjectTaught"
        Me.dgvSubjectTaught.Size = New System.Drawing.Size(440, 560)
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.ReadOnly = True
        Me.colClass.Width = 150
        Me.colSubject.HeaderText = "Subject"
        Me.colSubject.Name = "colSubject"
        Me.colSubject.ReadOnly = True
        Me.colSubject.Width = 170
        Me.colSubjectID.HeaderText = "subjectID"
        Me.colSubjectID.Name = "colSubjectID"
        Me.colSubjectID.Visible = False
        Me.colClassID.HeaderText = "ClassID"
        Me.colClassID.Name = "colClassID"
        Me.colClassID.Visible = False
        Me.DataGridViewImageColumn1.HeaderText = "Remove"
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Width = 60
        Me.tvwClassSubject.Location = New System.Drawing.Point(15, 640)
        Me.tvwClassSubject.Name = "tvwClassSubject"
        Me.tvwClassSubject.Size = New System.Drawing.Size(400, 10)
        Me.tvwClassSubject.Visible = False
        '
        'TabPage2: other information
        '
        Me.TabPage2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label55, Me.cboSpecify1, Me.txtSpecify1, Me.Label52, Me.cboSpecify2, Me.txtSpecify2, Me.Label51, Me.cboSpecify3, Me.txtSpecify3, Me.Label53, Me.cboSpecify4, Me.txtSpecify4, Me.Label54, Me.cboSpecify5, Me.txtSpecify5, Me.Label60, Me.cboSpecify6, Me.txtSpecify6, Me.Label57, Me.cboSpecify7, Me.txtSpecify7, Me.Label56, Me.cboSpecify8, Me.txtSpecify8, Me.Label58, Me.cboSpecify9, Me.txtSpecify9, Me.Label59, Me.cboSpecify10, Me.txtSpecify10})
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Other Info"
        Me.Label55.Location = New System.Drawing.Point(20, 28)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 20)
        Me.Label55.Text = "Other Info 1"
        Me.cboSpecify1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify1.Location = New System.Drawing.Point(130, 25)
        Me.cboSpecify1.Name = "cboSpecify1"
        Me.cboSpecify1.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify1.Location = New System.Drawing.Point(445, 25)
        Me.txtSpecify1.Name = "txtSpecify1"
        Me.txtSpecify1.Size = New System.Drawing.Size(400, 20)
        Me.Label52.Location = New System.Drawing.Point(20, 68)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(100, 20)
        Me.Label52.Text = "Other Info 2"
        Me.cboSpecify2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify2.Location = New System.Drawing.Point(130, 65)
        Me.cboSpecify2.Name = "cboSpecify2"
        Me.cboSpecify2.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify2.Location = New System.Drawing.Point(445, 65)
        Me.txtSpecify2.Name = "txtSpecify2"
        Me.txtSpecify2.Size = New System.Drawing.Size(400, 20)
        Me.Label51.Location = New System.Drawing.Point(20, 108)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(100, 20)
        Me.Label51.Text = "Other Info 3"
        Me.cboSpecify3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify3.Location = New System.Drawing.Point(130, 105)
        Me.cboSpecify3.Name = "cboSpecify3"
        Me.cboSpecify3.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify3.Location = New System.Drawing.Point(445, 105)
        Me.txtSpecify3.Name = "txtSpecify3"
        Me.txtSpecify3.Size = New System.Drawing.Size(400, 20)
        Me.Label53.Location = New System.Drawing.Point(20, 148)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 20)
        Me.Label53.Text = "Other Info 4"
        Me.cboSpecify4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify4.Location = New System.Drawing.Point(130, 145)
        Me.cboSpecify4.Name = "cboSpecify4"
        Me.cboSpecify4.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify4.Location = New System.Drawing.Point(445, 145)
        Me.txtSpecify4.Name = "txtSpecify4"
        Me.txtSpecify4.Size = New System.Drawing.Size(400, 20)
        Me.Label54.Location = New System.Drawing.Point(20, 188)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 20)
        Me.Label54.Text = "Other Info 5"
        Me.cboSpecify5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify5.Location = New System.Drawing.Point(130, 185)
        Me.cboSpecify5.Name = "cboSpecify5"
        Me.cboSpecify5.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify5.Location = New System.Drawing.Point(445, 185)
        Me.txtSpecify5.Name = "txtSpecify5"
        Me.txtSpecify5.Size = New System.Drawing.Size(400, 20)
        Me.Label60.Location = New System.Drawing.Point(20, 228)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 20)
        Me.Label60.Text = "Other Info 6"
        Me.cboSpecify6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify6.Location = New System.Drawing.Point(130, 225)
        Me.cboSpecify6.Name = "cboSpecify6"
        Me.cboSpecify6.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify6.Location = New System.Drawing.Point(445, 225)
        Me.txtSpecify6.Name = "txtSpecify6"
        Me.txtSpecify6.Size = New System.Drawing.Size(400, 20)
        Me.Label57.Location = New System.Drawing.Point(20, 268)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(100, 20)
        Me.Label57.Text = "Other Info 7"
        Me.cboSpecify7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify7.Location = New System.Drawing.Point(130, 265)
        Me.cboSpecify7.Name = "cboSpecify7"
        Me.cboSpecify7.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify7.Location = New System.Drawing.Point(445, 265)
        Me.txtSpecify7.Name = "txtSpecify7"
        Me.txtSpecify7.Size = New System.Drawing.Size(400, 20)
        Me.Label56.Location = New System.Drawing.Point(20, 308)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(100, 20)
        Me.Label56.Text = "Other Info 8"
        Me.cboSpecify8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify8.Location = New System.Drawing.Point(130, 305)
        Me.cboSpecify8.Name = "cboSpecify8"
        Me.cboSpecify8.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify8.Location = New System.Drawing.Point(445, 305)
        Me.txtSpecify8.Name = "txtSpecify8"
        Me.txtSpecify8.Size = New System.Drawing.Size(400, 20)
        Me.Label58.Location = New System.Drawing.Point(20, 348)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 20)
        Me.Label58.Text = "Other Info 9"
        Me.cboSpecify9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify9.Location = New System.Drawing.Point(130, 345)
        Me.cboSpecify9.Name = "cboSpecify9"
        Me.cboSpecify9.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify9.Location = New System.Drawing.Point(445, 345)
        Me.txtSpecify9.Name = "txtSpecify9"
        Me.txtSpecify9.Size = New System.Drawing.Size(400, 20)
        Me.Label59.Location = New System.Drawing.Point(20, 388)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 20)
        Me.Label59.Text = "Other Info 10"
        Me.cboSpecify10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify10.Location = New System.Drawing.Point(130, 385)
        Me.cboSpecify10.Name = "cboSpecify10"
        Me.cboSpecify10.Size = New System.Drawing.Size(300, 21)
        Me.txtSpecify10.Location = New System.Drawing.Point(445, 385)
        Me.txtSpecify10.Name = "txtSpecify10"
        Me.txtSpecify10.Size = New System.Drawing.Size(400, 20)
        '
        'Menu, dialogs and error providers
        '
        Me.cxtmnuDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDelete})
        Me.cxtmnuDelete.Name = "cxtmnuDelete"
        Me.mnuDelete.Name = "mnuDelete"
        Me.mnuDelete.Text = "&Delete"
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        Me.DOBErrorProvider.ContainerControl = Me
        Me.ClassErrorProvider.ContainerControl = Me
        Me.SexErrorProvider.ContainerControl = Me
        Me.NoIDErrorProvider1.ContainerControl = Me
        Me.ProgramErrorProvider.ContainerControl = Me
        Me.HouseErrorProvider.ContainerControl = Me
        '
        'EditStaffInfo
        '
        Me.ClientSize = New System.Drawing.Size(1240, 720)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.UseCustomCursorsCheck)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "EditStaffInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Staff Information"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.tisDisplay.ResumeLayout(False)
        Me.tisDisplay.PerformLayout()
        CType(Me.dgvSubjectTaught, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.cxtmnuDelete.ResumeLayout(False)
        CType(Me.DOBErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClassErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoIDErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgramErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HouseErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents clbSubjects As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cboSpecify9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify10 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify10 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify6 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify9 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify7 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify8 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify7 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify8 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify6 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cboSpecify4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSpecify5 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify5 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify1 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify4 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSpecify2 As System.Windows.Forms.TextBox
    Friend WithEvents cboSpecify3 As System.Windows.Forms.ComboBox
    Friend WithEvents txtSpecify1 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ofdSelectPhoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents ClassErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mnuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cxtmnuDelete As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SexErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents NoIDErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ProgramErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents HouseErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents DataGridViewImageColumn1 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents test As System.Windows.Forms.ToolStripButton
    Friend WithEvents colClass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubject As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSubjectID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClassID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents rtbLastName As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents netwe As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbModify As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbPrintDetails As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents frmDelete As System.Windows.Forms.ToolStripButton
End Class

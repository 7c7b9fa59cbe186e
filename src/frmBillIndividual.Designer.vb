<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBillIndividual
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSMS = New System.Windows.Forms.ToolStripButton()
        Me.grbTerm = New System.Windows.Forms.GroupBox()
        Me.chk1stTerm = New System.Windows.Forms.RadioButton()
        Me.chk2ndTerm = New System.Windows.Forms.RadioButton()
        Me.chk3rdTerm = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboAcademicYrs = New System.Windows.Forms.ComboBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.rtbLastName = New System.Windows.Forms.RichTextBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.grbClass = New System.Windows.Forms.GroupBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.lsbStudent = New System.Windows.Forms.ListView()
        Me.colHeaderID = New System.Windows.Forms.ColumnHeader()
        Me.colHeaderName = New System.Windows.Forms.ColumnHeader()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblStudentName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblProgramme = New System.Windows.Forms.Label()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.dgvFees = New System.Windows.Forms.DataGridView()
        Me.colFeeName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCurrency = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblSchoolFeeCedis = New System.Windows.Forms.Label()
        Me.txtRowCount = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboSelectAcademicYrs = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        'Spare grid columns of the designer: created, not placed on any grid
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
        Me.ToolStrip1.SuspendLayout()
        Me.grbTerm.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.grbClass.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.ToolStripSeparator4, Me.tsbSMS})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Text = "Print"
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.tsbSMS.Name = "tsbSMS"
        Me.tsbSMS.Text = "SMS"
        '
        'grbTerm: term of the bill shown in the grid
        '
        Me.grbTerm.Controls.Add(Me.chk1stTerm)
        Me.grbTerm.Controls.Add(Me.chk2ndTerm)
        Me.grbTerm.Controls.Add(Me.chk3rdTerm)
        Me.grbTerm.Location = New System.Drawing.Point(8, 30)
        Me.grbTerm.Name = "grbTerm"
        Me.grbTerm.Size = New System.Drawing.Size(320, 50)
        Me.grbTerm.Text = "Term"
        Me.chk1stTerm.Location = New System.Drawing.Point(10, 20)
        Me.chk1stTerm.Name = "chk1stTerm"
        Me.chk1stTerm.Size = New System.Drawing.Size(70, 22)
        Me.chk1stTerm.Text = "First"
        Me.chk2ndTerm.Location = New System.Drawing.Point(90, 20)
        Me.chk2ndTerm.Name = "chk2ndTerm"
        Me.chk2ndTerm.Size = New System.Drawing.Size(80, 22)
        Me.chk2ndTerm.Text = "Second"
        Me.chk3rdTerm.Location = New System.Drawing.Point(180, 20)
        Me.chk3rdTerm.Name = "chk3rdTerm"
        Me.chk3rdTerm.Size = New System.Drawing.Size(70, 22)
        Me.chk3rdTerm.Text = "Third"
        '
        'GroupBox3: academic year of the bill shown in the grid
        '
        Me.GroupBox3.Controls.Add(Me.cboAcademicYrs)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 84)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(320, 50)
        Me.GroupBox3.Text = "Academic Year"
        Me.cboAcademicYrs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYrs.Location = New System.Drawing.Point(10, 20)
        Me.cboAcademicYrs.Name = "cboAcademicYrs"
        Me.cboAcademicYrs.Size = New System.Drawing.Size(300, 21)
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 138)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(320, 52)
        Me.GroupBox9.Text = "Search Student By ID"
        Me.Label63.Location = New System.Drawing.Point(10, 22)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(70, 20)
        Me.Label63.Text = "Student ID"
        Me.rtbIndexNo.Location = New System.Drawing.Point(85, 19)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(150, 22)
        Me.btnSearchID.Location = New System.Drawing.Point(240, 18)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(70, 24)
        Me.btnSearchID.Text = "Search"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.rtbFirstName)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Controls.Add(Me.rtbLastName)
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 194)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(320, 78)
        Me.GroupBox8.Text = "Search Student By Name"
        Me.Label16.Location = New System.Drawing.Point(10, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 20)
        Me.Label16.Text = "First Name"
        Me.rtbFirstName.Location = New System.Drawing.Point(85, 19)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(150, 22)
        Me.Label61.Location = New System.Drawing.Point(10, 48)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(70, 20)
        Me.Label61.Text = "Last Name"
        Me.rtbLastName.Location = New System.Drawing.Point(85, 45)
        Me.rtbLastName.Multiline = False
        Me.rtbLastName.Name = "rtbLastName"
        Me.rtbLastName.Size = New System.Drawing.Size(150, 22)
        Me.btnSearchName.Location = New System.Drawing.Point(240, 44)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(70, 24)
        Me.btnSearchName.Text = "Search"
        '
        'grbClass: as on Bill, off (no code fills cboClass)
        '
        Me.grbClass.Controls.Add(Me.cboClass)
        Me.grbClass.Enabled = False
        Me.grbClass.Location = New System.Drawing.Point(8, 276)
        Me.grbClass.Name = "grbClass"
        Me.grbClass.Size = New System.Drawing.Size(320, 50)
        Me.grbClass.Text = "Class/Form"
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.Location = New System.Drawing.Point(10, 20)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(300, 21)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 330)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(320, 50)
        Me.GroupBox2.Text = "Students"
        Me.btnFirst.Location = New System.Drawing.Point(10, 18)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(70, 24)
        Me.btnFirst.Text = "<<"
        Me.btnPrevious.Location = New System.Drawing.Point(85, 18)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(70, 24)
        Me.btnPrevious.Text = "<"
        Me.btnNext.Location = New System.Drawing.Point(160, 18)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(70, 24)
        Me.btnNext.Text = ">"
        Me.btnLast.Location = New System.Drawing.Point(235, 18)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(70, 24)
        Me.btnLast.Text = ">>"
        '
        'lsbStudent: Text is the student ID, SubItems(1) the name
        '
        Me.lsbStudent.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbStudent.FullRowSelect = True
        Me.lsbStudent.GridLines = True
        Me.lsbStudent.HideSelection = False
        Me.lsbStudent.Location = New System.Drawing.Point(8, 384)
        Me.lsbStudent.MultiSelect = False
        Me.lsbStudent.Name = "lsbStudent"
        Me.lsbStudent.Size = New System.Drawing.Size(320, 256)
        Me.lsbStudent.View = System.Windows.Forms.View.Details
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 90
        Me.colHeaderName.Text = "Name"
        Me.colHeaderName.Width = 210
        '
        'Student details
        '
        Me.Label33.Location = New System.Drawing.Point(340, 35)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(90, 20)
        Me.Label33.Text = "Student ID:"
        Me.lblStudentID.Location = New System.Drawing.Point(435, 35)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(300, 20)
        Me.Label35.Location = New System.Drawing.Point(340, 58)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(90, 20)
        Me.Label35.Text = "Name:"
        Me.lblStudentName.Location = New System.Drawing.Point(435, 58)
        Me.lblStudentName.Name = "lblStudentName"
        Me.lblStudentName.Size = New System.Drawing.Size(400, 20)
        Me.Label1.Location = New System.Drawing.Point(340, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Class:"
        Me.lblClass.Location = New System.Drawing.Point(435, 81)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(300, 20)
        Me.Label4.Location = New System.Drawing.Point(340, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "Programme:"
        Me.lblProgramme.Location = New System.Drawing.Point(435, 104)
        Me.lblProgramme.Name = "lblProgramme"
        Me.lblProgramme.Size = New System.Drawing.Size(300, 20)
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picPhoto.Location = New System.Drawing.Point(870, 30)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(130, 120)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'dgvFees: LoadFees fills the cells by column name
        '
        Me.dgvFees.AllowUserToAddRows = False
        Me.dgvFees.AllowUserToDeleteRows = False
        Me.dgvFees.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFeeName, Me.colCurrency, Me.colAmount, Me.colName, Me.colNo, Me.colColumnName})
        Me.dgvFees.Location = New System.Drawing.Point(340, 155)
        Me.dgvFees.Name = "dgvFees"
        Me.dgvFees.ReadOnly = True
        Me.dgvFees.Size = New System.Drawing.Size(660, 330)
        Me.colFeeName.HeaderText = "Fee Name"
        Me.colFeeName.Name = "colFeeName"
        Me.colFeeName.Width = 380
        Me.colCurrency.HeaderText = "Currency"
        Me.colCurrency.Name = "colCurrency"
        Me.colCurrency.Width = 70
        Me.colAmount.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colAmount.HeaderText = "Fee Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Width = 150
        Me.colName.Name = "colName"
        Me.colName.Visible = False
        Me.colNo.Name = "colNo"
        Me.colNo.Visible = False
        Me.colColumnName.Name = "colColumnName"
        Me.colColumnName.Visible = False
        Me.Label53.Location = New System.Drawing.Point(340, 492)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(90, 20)
        Me.Label53.Text = "Total Fees:"
        Me.lblSchoolFeeCedis.Location = New System.Drawing.Point(435, 492)
        Me.lblSchoolFeeCedis.Name = "lblSchoolFeeCedis"
        Me.lblSchoolFeeCedis.Size = New System.Drawing.Size(150, 20)
        Me.lblSchoolFeeCedis.Text = "0"
        Me.txtRowCount.Location = New System.Drawing.Point(600, 492)
        Me.txtRowCount.Name = "txtRowCount"
        Me.txtRowCount.Size = New System.Drawing.Size(60, 20)
        Me.txtRowCount.Visible = False
        '
        'GroupBox1: the term and year to bill
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboSelectAcademicYrs)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboTerm)
        Me.GroupBox1.Controls.Add(Me.btnApply)
        Me.GroupBox1.Location = New System.Drawing.Point(340, 520)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 70)
        Me.GroupBox1.Text = "Apply Bill"
        Me.Label2.Location = New System.Drawing.Point(10, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 20)
        Me.Label2.Text = "Academic Year"
        Me.cboSelectAcademicYrs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectAcademicYrs.Location = New System.Drawing.Point(105, 27)
        Me.cboSelectAcademicYrs.Name = "cboSelectAcademicYrs"
        Me.cboSelectAcademicYrs.Size = New System.Drawing.Size(160, 21)
        Me.Label3.Location = New System.Drawing.Point(280, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 20)
        Me.Label3.Text = "Term"
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Items.AddRange(New Object() {"FIRST TERM", "SECOND TERM", "THIRD TERM"})
        Me.cboTerm.Location = New System.Drawing.Point(325, 27)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(160, 21)
        Me.btnApply.Location = New System.Drawing.Point(500, 25)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(140, 26)
        Me.btnApply.Text = "Apply Bill"
        '
        'frmBillIndividual
        '
        Me.ClientSize = New System.Drawing.Size(1010, 650)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.grbTerm)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.grbClass)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lsbStudent)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.lblStudentID)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblStudentName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblClass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblProgramme)
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.dgvFees)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lblSchoolFeeCedis)
        Me.Controls.Add(Me.txtRowCount)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmBillIndividual"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bill Individual Student"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grbTerm.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.grbClass.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MyPrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents lblProgramme As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblClass As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents grbClass As System.Windows.Forms.GroupBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents rtbLastName As System.Windows.Forms.RichTextBox
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lsbStudent As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents rtbFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents lblStudentName As System.Windows.Forms.Label
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSMS As System.Windows.Forms.ToolStripButton
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents dgvFees As System.Windows.Forms.DataGridView
    Friend WithEvents colFeeName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCurrency As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboSelectAcademicYrs As System.Windows.Forms.ComboBox
    Friend WithEvents cboTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lblSchoolFeeCedis As System.Windows.Forms.Label
    Friend WithEvents grbTerm As System.Windows.Forms.GroupBox
    Friend WithEvents chk3rdTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk1stTerm As System.Windows.Forms.RadioButton
    Friend WithEvents chk2ndTerm As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cboAcademicYrs As System.Windows.Forms.ComboBox
    Friend WithEvents txtRowCount As System.Windows.Forms.Label

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRetrieveReceipt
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRetrieveReceipt))
        Me.btnLast = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.grbClass = New System.Windows.Forms.GroupBox()
        Me.btnSearchReceipt = New System.Windows.Forms.Button()
        Me.rtbReceiptNo = New System.Windows.Forms.RichTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lsbReceipts = New System.Windows.Forms.ListView()
        Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPaste = New System.Windows.Forms.ToolStripButton()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbCut = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.txtItemID = New System.Windows.Forms.TextBox()
        Me.txtOldBalance = New System.Windows.Forms.TextBox()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.txtTerm = New System.Windows.Forms.TextBox()
        Me.txtPayInSlip = New System.Windows.Forms.TextBox()
        Me.rtbSchoolFees = New System.Windows.Forms.RichTextBox()
        Me.txtPostalOrder = New System.Windows.Forms.TextBox()
        Me.txtSlipAmt = New System.Windows.Forms.TextBox()
        Me.txtDraftAmt = New System.Windows.Forms.TextBox()
        Me.txtChkAmt = New System.Windows.Forms.TextBox()
        Me.txtCheque = New System.Windows.Forms.TextBox()
        Me.txtCash = New System.Windows.Forms.TextBox()
        Me.btnPreview = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblStudentID = New System.Windows.Forms.Label()
        Me.rtbAmountPaid = New System.Windows.Forms.RichTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.rtbReceivedFrom = New System.Windows.Forms.RichTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.rtbAmountDue = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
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
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblReceiptNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.grbClass.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.Enabled = False
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(165, 21)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(53, 23)
        Me.btnLast.TabIndex = 118
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.dtpStartDate)
        Me.GroupBox8.Controls.Add(Me.dtpEndDate)
        Me.GroupBox8.Controls.Add(Me.btnSearchName)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(2, 98)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(226, 90)
        Me.GroupBox8.TabIndex = 244
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Student By Name"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.CalendarFont = New System.Drawing.Font("Nina", 8.0!)
        Me.dtpStartDate.Location = New System.Drawing.Point(59, 28)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(122, 24)
        Me.dtpStartDate.TabIndex = 131
        '
        'dtpEndDate
        '
        Me.dtpEndDate.CalendarFont = New System.Drawing.Font("Nina", 8.0!)
        Me.dtpEndDate.Location = New System.Drawing.Point(59, 57)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(122, 24)
        Me.dtpEndDate.TabIndex = 130
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(187, 52)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(32, 29)
        Me.btnSearchName.TabIndex = 2
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(4, 35)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 14)
        Me.Label16.TabIndex = 129
        Me.Label16.Text = "Start Date"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(3, 64)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(50, 14)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "End Date"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.btnSearchID)
        Me.GroupBox9.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox9.Controls.Add(Me.Label63)
        Me.GroupBox9.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(2, 31)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(226, 64)
        Me.GroupBox9.TabIndex = 243
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Search Student By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(188, 24)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(32, 29)
        Me.btnSearchID.TabIndex = 2
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(61, 31)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(124, 21)
        Me.rtbIndexNo.TabIndex = 1
        Me.rtbIndexNo.Text = ""
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(5, 34)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(57, 14)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "Student ID"
        '
        'grbClass
        '
        Me.grbClass.Controls.Add(Me.btnSearchReceipt)
        Me.grbClass.Controls.Add(Me.rtbReceiptNo)
        Me.grbClass.Controls.Add(Me.Label11)
        Me.grbClass.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.grbClass.ForeColor = System.Drawing.Color.White
        Me.grbClass.Location = New System.Drawing.Point(2, 194)
        Me.grbClass.Name = "grbClass"
        Me.grbClass.Size = New System.Drawing.Size(226, 62)
        Me.grbClass.TabIndex = 245
        Me.grbClass.TabStop = False
        Me.grbClass.Text = "Search By Receipt #"
        '
        'btnSearchReceipt
        '
        Me.btnSearchReceipt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchReceipt.ForeColor = System.Drawing.Color.White
        Me.btnSearchReceipt.Image = My.Resources.Resources.Search_icon
        Me.btnSearchReceipt.Location = New System.Drawing.Point(185, 26)
        Me.btnSearchReceipt.Name = "btnSearchReceipt"
        Me.btnSearchReceipt.Size = New System.Drawing.Size(32, 29)
        Me.btnSearchReceipt.TabIndex = 130
        Me.btnSearchReceipt.UseVisualStyleBackColor = True
        '
        'rtbReceiptNo
        '
        Me.rtbReceiptNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbReceiptNo.Location = New System.Drawing.Point(58, 30)
        Me.rtbReceiptNo.Multiline = False
        Me.rtbReceiptNo.Name = "rtbReceiptNo"
        Me.rtbReceiptNo.Size = New System.Drawing.Size(124, 21)
        Me.rtbReceiptNo.TabIndex = 130
        Me.rtbReceiptNo.Text = ""
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(2, 35)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 14)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Receipt No."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lsbReceipts)
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.btnPrevious)
        Me.GroupBox2.Controls.Add(Me.btnLast)
        Me.GroupBox2.Controls.Add(Me.btnFirst)
        Me.GroupBox2.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(2, 259)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(225, 273)
        Me.GroupBox2.TabIndex = 250
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Students"
        '
        'lsbReceipts
        '
        Me.lsbReceipts.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbReceipts.AllowColumnReorder = True
        Me.lsbReceipts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID})
        Me.lsbReceipts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbReceipts.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lsbReceipts.FullRowSelect = True
        Me.lsbReceipts.GridLines = True
        Me.lsbReceipts.HideSelection = False
        Me.lsbReceipts.Location = New System.Drawing.Point(6, 46)
        Me.lsbReceipts.MultiSelect = False
        Me.lsbReceipts.Name = "lsbReceipts"
        Me.lsbReceipts.Size = New System.Drawing.Size(213, 221)
        Me.lsbReceipts.TabIndex = 0
        Me.lsbReceipts.UseCompatibleStateImageBehavior = False
        Me.lsbReceipts.View = System.Windows.Forms.View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "Receipt Number"
        Me.colHeaderID.Width = 205
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(112, 21)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(53, 23)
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
        Me.btnPrevious.Location = New System.Drawing.Point(59, 21)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(53, 23)
        Me.btnPrevious.TabIndex = 119
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.Enabled = False
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(6, 21)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(53, 23)
        Me.btnFirst.TabIndex = 117
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'PrintDocument1
        '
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 27)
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
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator4, Me.tsbCut, Me.tsbCopy, Me.tsbPaste, Me.ToolStripSeparator5, Me.tsbHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(658, 27)
        Me.ToolStrip1.TabIndex = 242
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblClass)
        Me.GroupBox1.Controls.Add(Me.txtItemID)
        Me.GroupBox1.Controls.Add(Me.txtOldBalance)
        Me.GroupBox1.Controls.Add(Me.lblCredit)
        Me.GroupBox1.Controls.Add(Me.txtTerm)
        Me.GroupBox1.Controls.Add(Me.txtPayInSlip)
        Me.GroupBox1.Controls.Add(Me.rtbSchoolFees)
        Me.GroupBox1.Controls.Add(Me.txtPostalOrder)
        Me.GroupBox1.Controls.Add(Me.txtSlipAmt)
        Me.GroupBox1.Controls.Add(Me.txtDraftAmt)
        Me.GroupBox1.Controls.Add(Me.txtChkAmt)
        Me.GroupBox1.Controls.Add(Me.txtCheque)
        Me.GroupBox1.Controls.Add(Me.txtCash)
        Me.GroupBox1.Controls.Add(Me.btnPreview)
        Me.GroupBox1.Controls.Add(Me.lblName)
        Me.GroupBox1.Controls.Add(Me.lblStudentID)
        Me.GroupBox1.Controls.Add(Me.rtbAmountPaid)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.rtbReceivedFrom)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.rtbAmountDue)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblReceiptNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Nina", 10.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(233, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(419, 509)
        Me.GroupBox1.TabIndex = 251
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fee Payment"
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Location = New System.Drawing.Point(11, 228)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(51, 17)
        Me.lblClass.TabIndex = 261
        Me.lblClass.Text = "lblClass"
        Me.lblClass.Visible = False
        '
        'txtItemID
        '
        Me.txtItemID.Location = New System.Drawing.Point(57, 317)
        Me.txtItemID.Name = "txtItemID"
        Me.txtItemID.Size = New System.Drawing.Size(37, 24)
        Me.txtItemID.TabIndex = 260
        Me.txtItemID.Visible = False
        '
        'txtOldBalance
        '
        Me.txtOldBalance.Location = New System.Drawing.Point(15, 317)
        Me.txtOldBalance.Name = "txtOldBalance"
        Me.txtOldBalance.Size = New System.Drawing.Size(34, 24)
        Me.txtOldBalance.TabIndex = 259
        Me.txtOldBalance.Visible = False
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblCredit.ForeColor = System.Drawing.Color.Black
        Me.lblCredit.Location = New System.Drawing.Point(240, 486)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(11, 14)
        Me.lblCredit.TabIndex = 258
        Me.lblCredit.Text = "."
        '
        'txtTerm
        '
        Me.txtTerm.Location = New System.Drawing.Point(58, 438)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.Size = New System.Drawing.Size(36, 24)
        Me.txtTerm.TabIndex = 256
        Me.txtTerm.Visible = False
        '
        'txtPayInSlip
        '
        Me.txtPayInSlip.Location = New System.Drawing.Point(13, 438)
        Me.txtPayInSlip.Name = "txtPayInSlip"
        Me.txtPayInSlip.Size = New System.Drawing.Size(36, 24)
        Me.txtPayInSlip.TabIndex = 255
        Me.txtPayInSlip.Visible = False
        '
        'rtbSchoolFees
        '
        Me.rtbSchoolFees.Location = New System.Drawing.Point(121, 188)
        Me.rtbSchoolFees.Multiline = False
        Me.rtbSchoolFees.Name = "rtbSchoolFees"
        Me.rtbSchoolFees.Size = New System.Drawing.Size(260, 29)
        Me.rtbSchoolFees.TabIndex = 0
        Me.rtbSchoolFees.Text = "Payment of fee"
        '
        'txtPostalOrder
        '
        Me.txtPostalOrder.Location = New System.Drawing.Point(58, 408)
        Me.txtPostalOrder.Name = "txtPostalOrder"
        Me.txtPostalOrder.Size = New System.Drawing.Size(36, 24)
        Me.txtPostalOrder.TabIndex = 252
        Me.txtPostalOrder.Visible = False
        '
        'txtSlipAmt
        '
        Me.txtSlipAmt.Location = New System.Drawing.Point(13, 408)
        Me.txtSlipAmt.Name = "txtSlipAmt"
        Me.txtSlipAmt.Size = New System.Drawing.Size(36, 24)
        Me.txtSlipAmt.TabIndex = 251
        Me.txtSlipAmt.Visible = False
        '
        'txtDraftAmt
        '
        Me.txtDraftAmt.Location = New System.Drawing.Point(58, 378)
        Me.txtDraftAmt.Name = "txtDraftAmt"
        Me.txtDraftAmt.Size = New System.Drawing.Size(35, 24)
        Me.txtDraftAmt.TabIndex = 250
        Me.txtDraftAmt.Visible = False
        '
        'txtChkAmt
        '
        Me.txtChkAmt.Location = New System.Drawing.Point(57, 348)
        Me.txtChkAmt.Name = "txtChkAmt"
        Me.txtChkAmt.Size = New System.Drawing.Size(36, 24)
        Me.txtChkAmt.TabIndex = 249
        Me.txtChkAmt.Visible = False
        '
        'txtCheque
        '
        Me.txtCheque.Location = New System.Drawing.Point(14, 378)
        Me.txtCheque.Name = "txtCheque"
        Me.txtCheque.Size = New System.Drawing.Size(36, 24)
        Me.txtCheque.TabIndex = 248
        Me.txtCheque.Visible = False
        '
        'txtCash
        '
        Me.txtCash.Location = New System.Drawing.Point(15, 348)
        Me.txtCash.Name = "txtCash"
        Me.txtCash.Size = New System.Drawing.Size(34, 24)
        Me.txtCash.TabIndex = 247
        Me.txtCash.Visible = False
        '
        'btnPreview
        '
        Me.btnPreview.BackColor = System.Drawing.Color.Black
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.Location = New System.Drawing.Point(299, 481)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(102, 23)
        Me.btnPreview.TabIndex = 116
        Me.btnPreview.Text = "Preview Receipt"
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(118, 34)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(11, 14)
        Me.lblName.TabIndex = 246
        Me.lblName.Text = "."
        '
        'lblStudentID
        '
        Me.lblStudentID.AutoSize = True
        Me.lblStudentID.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblStudentID.ForeColor = System.Drawing.Color.Black
        Me.lblStudentID.Location = New System.Drawing.Point(118, 74)
        Me.lblStudentID.Name = "lblStudentID"
        Me.lblStudentID.Size = New System.Drawing.Size(11, 14)
        Me.lblStudentID.TabIndex = 245
        Me.lblStudentID.Text = "."
        '
        'rtbAmountPaid
        '
        Me.rtbAmountPaid.Location = New System.Drawing.Point(121, 148)
        Me.rtbAmountPaid.Multiline = False
        Me.rtbAmountPaid.Name = "rtbAmountPaid"
        Me.rtbAmountPaid.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAmountPaid.Size = New System.Drawing.Size(260, 29)
        Me.rtbAmountPaid.TabIndex = 1
        Me.rtbAmountPaid.Text = ""
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 152)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 14)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Amount:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 114)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 14)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Received from:"
        '
        'rtbReceivedFrom
        '
        Me.rtbReceivedFrom.Location = New System.Drawing.Point(121, 105)
        Me.rtbReceivedFrom.Multiline = False
        Me.rtbReceivedFrom.Name = "rtbReceivedFrom"
        Me.rtbReceivedFrom.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbReceivedFrom.Size = New System.Drawing.Size(260, 29)
        Me.rtbReceivedFrom.TabIndex = 0
        Me.rtbReceivedFrom.Text = ""
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(11, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 14)
        Me.Label9.TabIndex = 28
        Me.Label9.Text = "ID:"
        '
        'rtbAmountDue
        '
        Me.rtbAmountDue.Enabled = False
        Me.rtbAmountDue.Location = New System.Drawing.Point(121, 482)
        Me.rtbAmountDue.Name = "rtbAmountDue"
        Me.rtbAmountDue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbAmountDue.Size = New System.Drawing.Size(113, 20)
        Me.rtbAmountDue.TabIndex = 6
        Me.rtbAmountDue.Text = "0.00"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(17, 486)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 14)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Total Amount Due:"
        '
        'GroupBox5
        '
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
        Me.GroupBox5.Location = New System.Drawing.Point(121, 242)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(280, 220)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Select"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(191, 106)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 14)
        Me.Label20.TabIndex = 271
        Me.Label20.Text = "Branch"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(108, 106)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 14)
        Me.Label19.TabIndex = 270
        Me.Label19.Text = "Bank"
        '
        'rtbBranch
        '
        Me.rtbBranch.Enabled = False
        Me.rtbBranch.Location = New System.Drawing.Point(191, 120)
        Me.rtbBranch.Multiline = False
        Me.rtbBranch.Name = "rtbBranch"
        Me.rtbBranch.Size = New System.Drawing.Size(77, 20)
        Me.rtbBranch.TabIndex = 269
        Me.rtbBranch.Text = ""
        '
        'rtbBank
        '
        Me.rtbBank.Enabled = False
        Me.rtbBank.Location = New System.Drawing.Point(108, 120)
        Me.rtbBank.Multiline = False
        Me.rtbBank.Name = "rtbBank"
        Me.rtbBank.Size = New System.Drawing.Size(79, 20)
        Me.rtbBank.TabIndex = 268
        Me.rtbBank.Text = ""
        '
        'chkPostalOrder
        '
        Me.chkPostalOrder.AutoSize = True
        Me.chkPostalOrder.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkPostalOrder.ForeColor = System.Drawing.Color.Black
        Me.chkPostalOrder.Location = New System.Drawing.Point(10, 65)
        Me.chkPostalOrder.Name = "chkPostalOrder"
        Me.chkPostalOrder.Size = New System.Drawing.Size(92, 18)
        Me.chkPostalOrder.TabIndex = 267
        Me.chkPostalOrder.Text = "Bankers Draft"
        Me.chkPostalOrder.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(107, 153)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 14)
        Me.Label17.TabIndex = 266
        Me.Label17.Text = "Slip Amt"
        '
        'rtbSlipAmount
        '
        Me.rtbSlipAmount.Enabled = False
        Me.rtbSlipAmount.Location = New System.Drawing.Point(107, 170)
        Me.rtbSlipAmount.Multiline = False
        Me.rtbSlipAmount.Name = "rtbSlipAmount"
        Me.rtbSlipAmount.Size = New System.Drawing.Size(79, 20)
        Me.rtbSlipAmount.TabIndex = 265
        Me.rtbSlipAmount.Text = ""
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(192, 152)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(37, 14)
        Me.Label18.TabIndex = 262
        Me.Label18.Text = "Slip #:"
        '
        'rtbSlipNumber
        '
        Me.rtbSlipNumber.Enabled = False
        Me.rtbSlipNumber.Location = New System.Drawing.Point(189, 170)
        Me.rtbSlipNumber.Multiline = False
        Me.rtbSlipNumber.Name = "rtbSlipNumber"
        Me.rtbSlipNumber.Size = New System.Drawing.Size(77, 20)
        Me.rtbSlipNumber.TabIndex = 263
        Me.rtbSlipNumber.Text = ""
        '
        'chkPayInSlip
        '
        Me.chkPayInSlip.AutoSize = True
        Me.chkPayInSlip.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkPayInSlip.ForeColor = System.Drawing.Color.Black
        Me.chkPayInSlip.Location = New System.Drawing.Point(8, 152)
        Me.chkPayInSlip.Name = "chkPayInSlip"
        Me.chkPayInSlip.Size = New System.Drawing.Size(76, 18)
        Me.chkPayInSlip.TabIndex = 264
        Me.chkPayInSlip.Text = "Pay In Slip"
        Me.chkPayInSlip.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(108, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 14)
        Me.Label15.TabIndex = 261
        Me.Label15.Text = "Draft Amount"
        '
        'rtbDraftAmount
        '
        Me.rtbDraftAmount.Enabled = False
        Me.rtbDraftAmount.Location = New System.Drawing.Point(108, 79)
        Me.rtbDraftAmount.Multiline = False
        Me.rtbDraftAmount.Name = "rtbDraftAmount"
        Me.rtbDraftAmount.Size = New System.Drawing.Size(79, 20)
        Me.rtbDraftAmount.TabIndex = 260
        Me.rtbDraftAmount.Text = ""
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(193, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 14)
        Me.Label12.TabIndex = 258
        Me.Label12.Text = "Draft #:"
        '
        'rtbBDReceipt
        '
        Me.rtbBDReceipt.Enabled = False
        Me.rtbBDReceipt.Location = New System.Drawing.Point(190, 79)
        Me.rtbBDReceipt.Multiline = False
        Me.rtbBDReceipt.Name = "rtbBDReceipt"
        Me.rtbBDReceipt.Size = New System.Drawing.Size(77, 20)
        Me.rtbBDReceipt.TabIndex = 259
        Me.rtbBDReceipt.Text = ""
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(190, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 14)
        Me.Label14.TabIndex = 250
        Me.Label14.Text = "Cheque #"
        '
        'rtbChequeNo
        '
        Me.rtbChequeNo.Enabled = False
        Me.rtbChequeNo.Location = New System.Drawing.Point(190, 31)
        Me.rtbChequeNo.Multiline = False
        Me.rtbChequeNo.Name = "rtbChequeNo"
        Me.rtbChequeNo.Size = New System.Drawing.Size(79, 20)
        Me.rtbChequeNo.TabIndex = 249
        Me.rtbChequeNo.Text = ""
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(105, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(82, 14)
        Me.Label13.TabIndex = 248
        Me.Label13.Text = "Cheque Amount"
        '
        'rtbCheckAmount
        '
        Me.rtbCheckAmount.Enabled = False
        Me.rtbCheckAmount.Location = New System.Drawing.Point(108, 31)
        Me.rtbCheckAmount.Multiline = False
        Me.rtbCheckAmount.Name = "rtbCheckAmount"
        Me.rtbCheckAmount.Size = New System.Drawing.Size(79, 20)
        Me.rtbCheckAmount.TabIndex = 2
        Me.rtbCheckAmount.Text = ""
        '
        'chkCheque
        '
        Me.chkCheque.AutoSize = True
        Me.chkCheque.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.chkCheque.ForeColor = System.Drawing.Color.Black
        Me.chkCheque.Location = New System.Drawing.Point(10, 20)
        Me.chkCheque.Name = "chkCheque"
        Me.chkCheque.Size = New System.Drawing.Size(62, 18)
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
        Me.chkCash.Location = New System.Drawing.Point(6, 195)
        Me.chkCash.Name = "chkCash"
        Me.chkCash.Size = New System.Drawing.Size(52, 18)
        Me.chkCash.TabIndex = 0
        Me.chkCash.Text = "Cash "
        Me.chkCash.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(7, 251)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 14)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Mode of Payment:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Being:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Name:"
        '
        'lblReceiptNo
        '
        Me.lblReceiptNo.AutoSize = True
        Me.lblReceiptNo.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.lblReceiptNo.ForeColor = System.Drawing.Color.Black
        Me.lblReceiptNo.Location = New System.Drawing.Point(344, 63)
        Me.lblReceiptNo.Name = "lblReceiptNo"
        Me.lblReceiptNo.Size = New System.Drawing.Size(11, 14)
        Me.lblReceiptNo.TabIndex = 1
        Me.lblReceiptNo.Text = "."
        Me.lblReceiptNo.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(282, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Receipt #:"
        Me.Label1.Visible = False
        '
        'frmRetrieveReceipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(658, 537)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.grbClass)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.MaximizeBox = False
        Me.Name = "frmRetrieveReceipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retrieve Receipt"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.grbClass.ResumeLayout(False)
        Me.grbClass.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents grbClass As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lsbReceipts As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents tsbHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSearchReceipt As System.Windows.Forms.Button
    Friend WithEvents rtbReceiptNo As System.Windows.Forms.RichTextBox
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtPayInSlip As System.Windows.Forms.TextBox
    Friend WithEvents rtbSchoolFees As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPostalOrder As System.Windows.Forms.TextBox
    Friend WithEvents txtSlipAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDraftAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtChkAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtCheque As System.Windows.Forms.TextBox
    Friend WithEvents txtCash As System.Windows.Forms.TextBox
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblStudentID As System.Windows.Forms.Label
    Friend WithEvents rtbAmountPaid As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents rtbReceivedFrom As System.Windows.Forms.RichTextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents rtbAmountDue As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents rtbBranch As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbBank As System.Windows.Forms.RichTextBox
    Friend WithEvents chkPostalOrder As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents rtbSlipAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents rtbSlipNumber As System.Windows.Forms.RichTextBox
    Friend WithEvents chkPayInSlip As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents rtbDraftAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents rtbBDReceipt As System.Windows.Forms.RichTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents rtbChequeNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rtbCheckAmount As System.Windows.Forms.RichTextBox
    Friend WithEvents chkCheque As System.Windows.Forms.CheckBox
    Friend WithEvents chkCash As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblReceiptNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOldBalance As System.Windows.Forms.TextBox
    Friend WithEvents txtItemID As System.Windows.Forms.TextBox
    Friend WithEvents lblClass As System.Windows.Forms.Label
End Class

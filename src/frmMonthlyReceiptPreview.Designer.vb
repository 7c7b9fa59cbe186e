Partial Class frmMonthlyReceiptPreview
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.chkSendText = New System.Windows.Forms.CheckBox()
        Me.lblSchoolName = New System.Windows.Forms.Label()
        Me.lblAcademicYear = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lblTerm = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblClientName = New System.Windows.Forms.Label()
        Me.lblPayTo = New System.Windows.Forms.Label()
        Me.lblNarration = New System.Windows.Forms.Label()
        Me.lblReceivedForm = New System.Windows.Forms.Label()
        Me.lblPaymentMode = New System.Windows.Forms.Label()
        Me.lblReceivedFrom = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblAmountWords = New System.Windows.Forms.Label()
        Me.lblCurrency = New System.Windows.Forms.Label()
        Me.lblCustomerCode = New System.Windows.Forms.Label()
        Me.lblClass = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblReceiptNumber = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblContact = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblDupSchoolName = New System.Windows.Forms.Label()
        Me.lblDupBalance = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lblDupAcademicYear = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblDupTerm = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblDupPayTo = New System.Windows.Forms.Label()
        Me.lblDupNarration = New System.Windows.Forms.Label()
        Me.lblDupReceivedFrom = New System.Windows.Forms.Label()
        Me.lblDupPaymentMode = New System.Windows.Forms.Label()
        Me.lblDupStudentName = New System.Windows.Forms.Label()
        Me.lblDupReceivedAmt = New System.Windows.Forms.Label()
        Me.lblDupAmtWords = New System.Windows.Forms.Label()
        Me.lblDupCurrency = New System.Windows.Forms.Label()
        Me.lblDupStudentID = New System.Windows.Forms.Label()
        Me.lblDupClass = New System.Windows.Forms.Label()
        Me.lblDupDate = New System.Windows.Forms.Label()
        Me.lblDupReceiptNo = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.lblDupContact = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblDupLocation = New System.Windows.Forms.Label()
        Me.picDupLogo = New System.Windows.Forms.PictureBox()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.picDupLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 459.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(977, 933)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.lblBalance)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.chkSendText)
        Me.Panel1.Controls.Add(Me.lblSchoolName)
        Me.Panel1.Controls.Add(Me.lblAcademicYear)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.lblTerm)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lblClientName)
        Me.Panel1.Controls.Add(Me.lblPayTo)
        Me.Panel1.Controls.Add(Me.lblNarration)
        Me.Panel1.Controls.Add(Me.lblReceivedForm)
        Me.Panel1.Controls.Add(Me.lblPaymentMode)
        Me.Panel1.Controls.Add(Me.lblReceivedFrom)
        Me.Panel1.Controls.Add(Me.lblAmount)
        Me.Panel1.Controls.Add(Me.lblAmountWords)
        Me.Panel1.Controls.Add(Me.lblCurrency)
        Me.Panel1.Controls.Add(Me.lblCustomerCode)
        Me.Panel1.Controls.Add(Me.lblClass)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.lblReceiptNumber)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblContact)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Controls.Add(Me.lblLocation)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.picPhoto)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(967, 453)
        Me.Panel1.TabIndex = 0
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(416, 74)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 25)
        Me.Label29.TabIndex = 114
        Me.Label29.Text = "RECEIPT"
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.Location = New System.Drawing.Point(603, 250)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(93, 22)
        Me.lblBalance.TabIndex = 111
        Me.lblBalance.Text = "lblBalance"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(478, 252)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(75, 22)
        Me.Label30.TabIndex = 110
        Me.Label30.Text = "Balance"
        '
        'chkSendText
        '
        Me.chkSendText.AutoSize = True
        Me.chkSendText.Location = New System.Drawing.Point(623, 12)
        Me.chkSendText.Name = "chkSendText"
        Me.chkSendText.Size = New System.Drawing.Size(176, 24)
        Me.chkSendText.TabIndex = 109
        Me.chkSendText.Text = "Send Text Message"
        Me.chkSendText.UseVisualStyleBackColor = True
        '
        'lblSchoolName
        '
        Me.lblSchoolName.AutoSize = True
        Me.lblSchoolName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchoolName.Location = New System.Drawing.Point(152, 29)
        Me.lblSchoolName.Name = "lblSchoolName"
        Me.lblSchoolName.Size = New System.Drawing.Size(208, 32)
        Me.lblSchoolName.TabIndex = 108
        Me.lblSchoolName.Text = "lblSchoolName"
        '
        'lblAcademicYear
        '
        Me.lblAcademicYear.AutoSize = True
        Me.lblAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcademicYear.Location = New System.Drawing.Point(606, 320)
        Me.lblAcademicYear.Name = "lblAcademicYear"
        Me.lblAcademicYear.Size = New System.Drawing.Size(131, 22)
        Me.lblAcademicYear.TabIndex = 107
        Me.lblAcademicYear.Text = "Academic Year"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(497, 252)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(13, 20)
        Me.Label28.TabIndex = 106
        Me.Label28.Text = ":"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(587, 322)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 20)
        Me.Label27.TabIndex = 105
        Me.Label27.Text = ":"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(427, 319)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(131, 22)
        Me.Label22.TabIndex = 104
        Me.Label22.Text = "Academic Year"
        '
        'lblTerm
        '
        Me.lblTerm.AutoSize = True
        Me.lblTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerm.Location = New System.Drawing.Point(215, 317)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(70, 22)
        Me.lblTerm.TabIndex = 103
        Me.lblTerm.Text = "lblTerm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(190, 319)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 20)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = ":"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 317)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 22)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Term paid for"
        '
        'lblClientName
        '
        Me.lblClientName.AutoSize = True
        Me.lblClientName.Location = New System.Drawing.Point(5, 418)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.Size = New System.Drawing.Size(99, 20)
        Me.lblClientName.TabIndex = 100
        Me.lblClientName.Text = "Received by:"
        '
        'lblPayTo
        '
        Me.lblPayTo.AutoSize = True
        Me.lblPayTo.Location = New System.Drawing.Point(135, 418)
        Me.lblPayTo.Name = "lblPayTo"
        Me.lblPayTo.Size = New System.Drawing.Size(68, 20)
        Me.lblPayTo.TabIndex = 99
        Me.lblPayTo.Text = "lblPayTo"
        '
        'lblNarration
        '
        Me.lblNarration.AutoSize = True
        Me.lblNarration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNarration.Location = New System.Drawing.Point(215, 296)
        Me.lblNarration.Name = "lblNarration"
        Me.lblNarration.Size = New System.Drawing.Size(102, 22)
        Me.lblNarration.TabIndex = 98
        Me.lblNarration.Text = "lblNarration"
        '
        'lblReceivedForm
        '
        Me.lblReceivedForm.AutoSize = True
        Me.lblReceivedForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceivedForm.Location = New System.Drawing.Point(215, 181)
        Me.lblReceivedForm.Name = "lblReceivedForm"
        Me.lblReceivedForm.Size = New System.Drawing.Size(144, 22)
        Me.lblReceivedForm.TabIndex = 97
        Me.lblReceivedForm.Text = "lblReceivedFrom"
        '
        'lblPaymentMode
        '
        Me.lblPaymentMode.AutoSize = True
        Me.lblPaymentMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentMode.Location = New System.Drawing.Point(215, 204)
        Me.lblPaymentMode.Name = "lblPaymentMode"
        Me.lblPaymentMode.Size = New System.Drawing.Size(142, 22)
        Me.lblPaymentMode.TabIndex = 96
        Me.lblPaymentMode.Text = "lblPaymentMode"
        '
        'lblReceivedFrom
        '
        Me.lblReceivedFrom.AutoSize = True
        Me.lblReceivedFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceivedFrom.Location = New System.Drawing.Point(215, 227)
        Me.lblReceivedFrom.Name = "lblReceivedFrom"
        Me.lblReceivedFrom.Size = New System.Drawing.Size(87, 22)
        Me.lblReceivedFrom.TabIndex = 95
        Me.lblReceivedFrom.Text = "lblInsured"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(215, 250)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(89, 22)
        Me.lblAmount.TabIndex = 94
        Me.lblAmount.Text = "lblAmount"
        '
        'lblAmountWords
        '
        Me.lblAmountWords.AutoSize = True
        Me.lblAmountWords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountWords.Location = New System.Drawing.Point(215, 273)
        Me.lblAmountWords.Name = "lblAmountWords"
        Me.lblAmountWords.Size = New System.Drawing.Size(141, 22)
        Me.lblAmountWords.TabIndex = 93
        Me.lblAmountWords.Text = "lblAmountWords"
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(215, 158)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(101, 22)
        Me.lblCurrency.TabIndex = 92
        Me.lblCurrency.Text = "lblCurrency"
        '
        'lblCustomerCode
        '
        Me.lblCustomerCode.AutoSize = True
        Me.lblCustomerCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerCode.Location = New System.Drawing.Point(606, 139)
        Me.lblCustomerCode.Name = "lblCustomerCode"
        Me.lblCustomerCode.Size = New System.Drawing.Size(148, 22)
        Me.lblCustomerCode.TabIndex = 91
        Me.lblCustomerCode.Text = "lblCustomerCode"
        '
        'lblClass
        '
        Me.lblClass.AutoSize = True
        Me.lblClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClass.Location = New System.Drawing.Point(215, 135)
        Me.lblClass.Name = "lblClass"
        Me.lblClass.Size = New System.Drawing.Size(151, 22)
        Me.lblClass.TabIndex = 90
        Me.lblClass.Text = "lblInsuranceClass"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(606, 115)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(66, 22)
        Me.lblDate.TabIndex = 89
        Me.lblDate.Text = "lblDate"
        '
        'lblReceiptNumber
        '
        Me.lblReceiptNumber.AutoSize = True
        Me.lblReceiptNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceiptNumber.Location = New System.Drawing.Point(215, 114)
        Me.lblReceiptNumber.Name = "lblReceiptNumber"
        Me.lblReceiptNumber.Size = New System.Drawing.Size(152, 22)
        Me.lblReceiptNumber.TabIndex = 88
        Me.lblReceiptNumber.Text = "lblReceiptNumber"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(190, 137)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(13, 20)
        Me.Label26.TabIndex = 87
        Me.Label26.Text = ":"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(190, 115)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 20)
        Me.Label25.TabIndex = 86
        Me.Label25.Text = ":"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(587, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 20)
        Me.Label24.TabIndex = 85
        Me.Label24.Text = ":"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(587, 114)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(13, 20)
        Me.Label23.TabIndex = 84
        Me.Label23.Text = ":"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(190, 298)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 20)
        Me.Label21.TabIndex = 83
        Me.Label21.Text = ":"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(190, 252)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 20)
        Me.Label20.TabIndex = 82
        Me.Label20.Text = ":"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(190, 229)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 20)
        Me.Label19.TabIndex = 81
        Me.Label19.Text = ":"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(190, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 20)
        Me.Label18.TabIndex = 80
        Me.Label18.Text = ":"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(190, 183)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 20)
        Me.Label17.TabIndex = 79
        Me.Label17.Text = ":"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(190, 161)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 20)
        Me.Label16.TabIndex = 78
        Me.Label16.Text = ":"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(190, 275)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 20)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = ":"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(7, 158)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 22)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "Currency"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 181)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(131, 22)
        Me.Label14.TabIndex = 75
        Me.Label14.Text = "Received From"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 204)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 22)
        Me.Label13.TabIndex = 74
        Me.Label13.Text = "Payment Mode"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(7, 227)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 22)
        Me.Label12.TabIndex = 73
        Me.Label12.Text = "Student Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 250)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(151, 22)
        Me.Label11.TabIndex = 72
        Me.Label11.Text = "Received Amount"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 273)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(147, 22)
        Me.Label10.TabIndex = 71
        Me.Label10.Text = "Amount in Words"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 22)
        Me.Label6.TabIndex = 70
        Me.Label6.Text = "Narration"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(459, 139)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 22)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "Student ID"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(505, 117)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 22)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 22)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "Class"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(7, 114)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 22)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Receipt #"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(7, 377)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(80, 20)
        Me.lblContact.TabIndex = 64
        Me.lblContact.Text = "lblContact"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(-26, 346)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(800, 2)
        Me.Panel3.TabIndex = 63
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(818, 405)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(130, 33)
        Me.btnCancel.TabIndex = 62
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblLocation
        '
        Me.lblLocation.AutoSize = True
        Me.lblLocation.Location = New System.Drawing.Point(7, 351)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(85, 20)
        Me.lblLocation.TabIndex = 61
        Me.lblLocation.Text = "lblLocation"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPrint
        '
        Me.btnPrint.AutoSize = True
        Me.btnPrint.Location = New System.Drawing.Point(591, 405)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(195, 33)
        Me.btnPrint.TabIndex = 60
        Me.btnPrint.Text = "Save and Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'picPhoto
        '
        Me.picPhoto.Location = New System.Drawing.Point(8, 8)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(129, 83)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 59
        Me.picPhoto.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.lblDupSchoolName)
        Me.Panel2.Controls.Add(Me.lblDupBalance)
        Me.Panel2.Controls.Add(Me.Label78)
        Me.Panel2.Controls.Add(Me.Label31)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.lblDupAcademicYear)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.lblDupTerm)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.lblDupPayTo)
        Me.Panel2.Controls.Add(Me.lblDupNarration)
        Me.Panel2.Controls.Add(Me.lblDupReceivedFrom)
        Me.Panel2.Controls.Add(Me.lblDupPaymentMode)
        Me.Panel2.Controls.Add(Me.lblDupStudentName)
        Me.Panel2.Controls.Add(Me.lblDupReceivedAmt)
        Me.Panel2.Controls.Add(Me.lblDupAmtWords)
        Me.Panel2.Controls.Add(Me.lblDupCurrency)
        Me.Panel2.Controls.Add(Me.lblDupStudentID)
        Me.Panel2.Controls.Add(Me.lblDupClass)
        Me.Panel2.Controls.Add(Me.lblDupDate)
        Me.Panel2.Controls.Add(Me.lblDupReceiptNo)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.Label59)
        Me.Panel2.Controls.Add(Me.Label60)
        Me.Panel2.Controls.Add(Me.Label61)
        Me.Panel2.Controls.Add(Me.Label62)
        Me.Panel2.Controls.Add(Me.Label63)
        Me.Panel2.Controls.Add(Me.Label64)
        Me.Panel2.Controls.Add(Me.Label65)
        Me.Panel2.Controls.Add(Me.Label66)
        Me.Panel2.Controls.Add(Me.Label67)
        Me.Panel2.Controls.Add(Me.Label68)
        Me.Panel2.Controls.Add(Me.Label69)
        Me.Panel2.Controls.Add(Me.Label70)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.Label73)
        Me.Panel2.Controls.Add(Me.Label74)
        Me.Panel2.Controls.Add(Me.lblDupContact)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.lblDupLocation)
        Me.Panel2.Controls.Add(Me.picDupLogo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(5, 466)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(967, 462)
        Me.Panel2.TabIndex = 1
        Me.Panel2.Visible = False
        '
        'lblDupSchoolName
        '
        Me.lblDupSchoolName.AutoSize = True
        Me.lblDupSchoolName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupSchoolName.Location = New System.Drawing.Point(159, 14)
        Me.lblDupSchoolName.Name = "lblDupSchoolName"
        Me.lblDupSchoolName.Size = New System.Drawing.Size(185, 32)
        Me.lblDupSchoolName.TabIndex = 113
        Me.lblDupSchoolName.Text = "School Name"
        '
        'lblDupBalance
        '
        Me.lblDupBalance.AutoSize = True
        Me.lblDupBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupBalance.Location = New System.Drawing.Point(603, 258)
        Me.lblDupBalance.Name = "lblDupBalance"
        Me.lblDupBalance.Size = New System.Drawing.Size(75, 22)
        Me.lblDupBalance.TabIndex = 113
        Me.lblDupBalance.Text = "Balance"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(581, 262)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(13, 20)
        Me.Label78.TabIndex = 112
        Me.Label78.Text = ":"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(466, 260)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(75, 22)
        Me.Label31.TabIndex = 110
        Me.Label31.Text = "Balance"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(370, 75)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(219, 25)
        Me.Label32.TabIndex = 108
        Me.Label32.Text = "RECEIPT  DUPLICATE"
        '
        'lblDupAcademicYear
        '
        Me.lblDupAcademicYear.AutoSize = True
        Me.lblDupAcademicYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupAcademicYear.Location = New System.Drawing.Point(600, 327)
        Me.lblDupAcademicYear.Name = "lblDupAcademicYear"
        Me.lblDupAcademicYear.Size = New System.Drawing.Size(131, 22)
        Me.lblDupAcademicYear.TabIndex = 107
        Me.lblDupAcademicYear.Text = "Academic Year"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(515, 260)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 20)
        Me.Label34.TabIndex = 106
        Me.Label34.Text = ":"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(581, 328)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 20)
        Me.Label35.TabIndex = 105
        Me.Label35.Text = ":"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(410, 327)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(131, 22)
        Me.Label36.TabIndex = 104
        Me.Label36.Text = "Academic Year"
        '
        'lblDupTerm
        '
        Me.lblDupTerm.AutoSize = True
        Me.lblDupTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupTerm.Location = New System.Drawing.Point(215, 326)
        Me.lblDupTerm.Name = "lblDupTerm"
        Me.lblDupTerm.Size = New System.Drawing.Size(74, 22)
        Me.lblDupTerm.TabIndex = 103
        Me.lblDupTerm.Text = "Label37"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(190, 327)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 20)
        Me.Label38.TabIndex = 102
        Me.Label38.Text = ":"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(2, 325)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(117, 22)
        Me.Label39.TabIndex = 101
        Me.Label39.Text = "Term paid for"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(365, 425)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(99, 20)
        Me.Label40.TabIndex = 100
        Me.Label40.Text = "Received by:"
        '
        'lblDupPayTo
        '
        Me.lblDupPayTo.AutoSize = True
        Me.lblDupPayTo.Location = New System.Drawing.Point(472, 425)
        Me.lblDupPayTo.Name = "lblDupPayTo"
        Me.lblDupPayTo.Size = New System.Drawing.Size(66, 20)
        Me.lblDupPayTo.TabIndex = 99
        Me.lblDupPayTo.Text = "Label41"
        '
        'lblDupNarration
        '
        Me.lblDupNarration.AutoSize = True
        Me.lblDupNarration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupNarration.Location = New System.Drawing.Point(215, 304)
        Me.lblDupNarration.Name = "lblDupNarration"
        Me.lblDupNarration.Size = New System.Drawing.Size(74, 22)
        Me.lblDupNarration.TabIndex = 98
        Me.lblDupNarration.Text = "Label42"
        '
        'lblDupReceivedFrom
        '
        Me.lblDupReceivedFrom.AutoSize = True
        Me.lblDupReceivedFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupReceivedFrom.Location = New System.Drawing.Point(215, 189)
        Me.lblDupReceivedFrom.Name = "lblDupReceivedFrom"
        Me.lblDupReceivedFrom.Size = New System.Drawing.Size(144, 22)
        Me.lblDupReceivedFrom.TabIndex = 97
        Me.lblDupReceivedFrom.Text = "lblReceivedFrom"
        '
        'lblDupPaymentMode
        '
        Me.lblDupPaymentMode.AutoSize = True
        Me.lblDupPaymentMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupPaymentMode.Location = New System.Drawing.Point(215, 212)
        Me.lblDupPaymentMode.Name = "lblDupPaymentMode"
        Me.lblDupPaymentMode.Size = New System.Drawing.Size(74, 22)
        Me.lblDupPaymentMode.TabIndex = 96
        Me.lblDupPaymentMode.Text = "Label44"
        '
        'lblDupStudentName
        '
        Me.lblDupStudentName.AutoSize = True
        Me.lblDupStudentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupStudentName.Location = New System.Drawing.Point(215, 235)
        Me.lblDupStudentName.Name = "lblDupStudentName"
        Me.lblDupStudentName.Size = New System.Drawing.Size(74, 22)
        Me.lblDupStudentName.TabIndex = 95
        Me.lblDupStudentName.Text = "Label45"
        '
        'lblDupReceivedAmt
        '
        Me.lblDupReceivedAmt.AutoSize = True
        Me.lblDupReceivedAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupReceivedAmt.Location = New System.Drawing.Point(215, 258)
        Me.lblDupReceivedAmt.Name = "lblDupReceivedAmt"
        Me.lblDupReceivedAmt.Size = New System.Drawing.Size(74, 22)
        Me.lblDupReceivedAmt.TabIndex = 94
        Me.lblDupReceivedAmt.Text = "Label46"
        '
        'lblDupAmtWords
        '
        Me.lblDupAmtWords.AutoSize = True
        Me.lblDupAmtWords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupAmtWords.Location = New System.Drawing.Point(215, 281)
        Me.lblDupAmtWords.Name = "lblDupAmtWords"
        Me.lblDupAmtWords.Size = New System.Drawing.Size(74, 22)
        Me.lblDupAmtWords.TabIndex = 93
        Me.lblDupAmtWords.Text = "Label47"
        '
        'lblDupCurrency
        '
        Me.lblDupCurrency.AutoSize = True
        Me.lblDupCurrency.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupCurrency.Location = New System.Drawing.Point(215, 166)
        Me.lblDupCurrency.Name = "lblDupCurrency"
        Me.lblDupCurrency.Size = New System.Drawing.Size(74, 22)
        Me.lblDupCurrency.TabIndex = 92
        Me.lblDupCurrency.Text = "Label48"
        '
        'lblDupStudentID
        '
        Me.lblDupStudentID.AutoSize = True
        Me.lblDupStudentID.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupStudentID.Location = New System.Drawing.Point(603, 148)
        Me.lblDupStudentID.Name = "lblDupStudentID"
        Me.lblDupStudentID.Size = New System.Drawing.Size(74, 22)
        Me.lblDupStudentID.TabIndex = 91
        Me.lblDupStudentID.Text = "Label49"
        '
        'lblDupClass
        '
        Me.lblDupClass.AutoSize = True
        Me.lblDupClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupClass.Location = New System.Drawing.Point(215, 143)
        Me.lblDupClass.Name = "lblDupClass"
        Me.lblDupClass.Size = New System.Drawing.Size(106, 22)
        Me.lblDupClass.TabIndex = 90
        Me.lblDupClass.Text = "lblDupClass"
        '
        'lblDupDate
        '
        Me.lblDupDate.AutoSize = True
        Me.lblDupDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupDate.Location = New System.Drawing.Point(603, 122)
        Me.lblDupDate.Name = "lblDupDate"
        Me.lblDupDate.Size = New System.Drawing.Size(74, 22)
        Me.lblDupDate.TabIndex = 89
        Me.lblDupDate.Text = "Label51"
        '
        'lblDupReceiptNo
        '
        Me.lblDupReceiptNo.AutoSize = True
        Me.lblDupReceiptNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDupReceiptNo.Location = New System.Drawing.Point(215, 122)
        Me.lblDupReceiptNo.Name = "lblDupReceiptNo"
        Me.lblDupReceiptNo.Size = New System.Drawing.Size(74, 22)
        Me.lblDupReceiptNo.TabIndex = 88
        Me.lblDupReceiptNo.Text = "Label52"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(190, 144)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(13, 20)
        Me.Label53.TabIndex = 87
        Me.Label53.Text = ":"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(190, 122)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(13, 20)
        Me.Label54.TabIndex = 86
        Me.Label54.Text = ":"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(587, 149)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(13, 20)
        Me.Label55.TabIndex = 85
        Me.Label55.Text = ":"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(587, 122)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 20)
        Me.Label56.TabIndex = 84
        Me.Label56.Text = ":"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(190, 306)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(13, 20)
        Me.Label57.TabIndex = 83
        Me.Label57.Text = ":"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(190, 260)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 20)
        Me.Label58.TabIndex = 82
        Me.Label58.Text = ":"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(190, 237)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(13, 20)
        Me.Label59.TabIndex = 81
        Me.Label59.Text = ":"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(190, 214)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 20)
        Me.Label60.TabIndex = 80
        Me.Label60.Text = ":"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(190, 191)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 20)
        Me.Label61.TabIndex = 79
        Me.Label61.Text = ":"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(190, 168)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(13, 20)
        Me.Label62.TabIndex = 78
        Me.Label62.Text = ":"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(190, 283)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(13, 20)
        Me.Label63.TabIndex = 77
        Me.Label63.Text = ":"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(3, 166)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(83, 22)
        Me.Label64.TabIndex = 76
        Me.Label64.Text = "Currency"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(3, 189)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(131, 22)
        Me.Label65.TabIndex = 75
        Me.Label65.Text = "Received From"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(3, 212)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(129, 22)
        Me.Label66.TabIndex = 74
        Me.Label66.Text = "Payment Mode"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(3, 235)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(124, 22)
        Me.Label67.TabIndex = 73
        Me.Label67.Text = "Student Name"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(3, 258)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(151, 22)
        Me.Label68.TabIndex = 72
        Me.Label68.Text = "Received Amount"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(3, 281)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(147, 22)
        Me.Label69.TabIndex = 71
        Me.Label69.Text = "Amount in Words"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(3, 304)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(84, 22)
        Me.Label70.TabIndex = 70
        Me.Label70.Text = "Narration"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(445, 147)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(94, 22)
        Me.Label71.TabIndex = 69
        Me.Label71.Text = "Student ID"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(490, 124)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(48, 22)
        Me.Label72.TabIndex = 68
        Me.Label72.Text = "Date"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(3, 144)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(55, 22)
        Me.Label73.TabIndex = 67
        Me.Label73.Text = "Class"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(3, 122)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(86, 22)
        Me.Label74.TabIndex = 66
        Me.Label74.Text = "Receipt #"
        '
        'lblDupContact
        '
        Me.lblDupContact.AutoSize = True
        Me.lblDupContact.Location = New System.Drawing.Point(3, 393)
        Me.lblDupContact.Name = "lblDupContact"
        Me.lblDupContact.Size = New System.Drawing.Size(66, 20)
        Me.lblDupContact.TabIndex = 64
        Me.lblDupContact.Text = "Label76"
        Me.lblDupContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(-30, 357)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(800, 2)
        Me.Panel4.TabIndex = 63
        '
        'lblDupLocation
        '
        Me.lblDupLocation.AutoSize = True
        Me.lblDupLocation.Location = New System.Drawing.Point(3, 363)
        Me.lblDupLocation.Name = "lblDupLocation"
        Me.lblDupLocation.Size = New System.Drawing.Size(66, 20)
        Me.lblDupLocation.TabIndex = 61
        Me.lblDupLocation.Text = "Label77"
        Me.lblDupLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picDupLogo
        '
        Me.picDupLogo.Location = New System.Drawing.Point(6, 6)
        Me.picDupLogo.Name = "picDupLogo"
        Me.picDupLogo.Size = New System.Drawing.Size(129, 83)
        Me.picDupLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picDupLogo.TabIndex = 59
        Me.picDupLogo.TabStop = False
        '
        'PrintDialog2
        '
        Me.PrintDialog2.UseEXDialog = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'frmMonthlyReceiptPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(977, 933)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMonthlyReceiptPreview"
        Me.Text = "Monthly Receipt Preview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.picDupLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDailyCashBook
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
        Dim Bubble_Data_HeadeStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Bubble_Data_Style As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Bubble_Row_Style As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDailyCashBook))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.dgvGeneralLedger = New System.Windows.Forms.DataGridView()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReceiptNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStudentID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStudent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClass = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colParticulars = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChequeAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colChequeNo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCash = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSlip = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPayIn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPOBO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPostalOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBankName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBankBranch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReceived = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.lblSqlText = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnTotalRevenue = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton()
        Me.tsbPrintPreview = New System.Windows.Forms.ToolStripButton()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.MyPrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnTotalCash = New System.Windows.Forms.Button()
        Me.btnChequeTotal = New System.Windows.Forms.Button()
        Me.btnSlipAmount = New System.Windows.Forms.Button()
        Me.btnTotalOrder = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.btnGrandTotal = New System.Windows.Forms.Button()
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
        Me.DataGridViewAutoFilterTextBoxColumn1 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn2 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn3 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn4 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        Me.DataGridViewAutoFilterTextBoxColumn5 = New DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn()
        CType(Me.dgvGeneralLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(442, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 201
        Me.Label5.Text = "End Date"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(218, 41)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 15)
        Me.Label4.TabIndex = 200
        Me.Label4.Text = "Start Date"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(282, 36)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpStartDate.TabIndex = 196
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Location = New System.Drawing.Point(500, 35)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(136, 23)
        Me.dtpEndDate.TabIndex = 195
        '
        'dgvGeneralLedger
        '
        Bubble_Data_HeadeStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Bubble_Data_HeadeStyle.BackColor = System.Drawing.SystemColors.Control
        Bubble_Data_HeadeStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Bubble_Data_HeadeStyle.ForeColor = System.Drawing.SystemColors.WindowText
        Bubble_Data_HeadeStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Bubble_Data_HeadeStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Bubble_Data_HeadeStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGeneralLedger.ColumnHeadersDefaultCellStyle = Bubble_Data_HeadeStyle
        Me.dgvGeneralLedger.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGeneralLedger.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colID, Me.colDate, Me.colReceiptNo, Me.colStudentID, Me.colStudent, Me.colClass, Me.colParticulars, Me.colAmount, Me.colChequeAmount, Me.colChequeNo, Me.colCash, Me.colSlip, Me.colPayIn, Me.colPOBO, Me.colPostalOrder, Me.colBankName, Me.colBankBranch, Me.colReceived})
        Bubble_Data_Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Bubble_Data_Style.BackColor = System.Drawing.SystemColors.Window
        Bubble_Data_Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Bubble_Data_Style.ForeColor = System.Drawing.SystemColors.ControlText
        Bubble_Data_Style.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Bubble_Data_Style.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Bubble_Data_Style.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGeneralLedger.DefaultCellStyle = Bubble_Data_Style
        Me.dgvGeneralLedger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGeneralLedger.Location = New System.Drawing.Point(5, 85)
        Me.dgvGeneralLedger.Margin = New System.Windows.Forms.Padding(5, 3, 5, 3)
        Me.dgvGeneralLedger.Name = "dgvGeneralLedger"
        Bubble_Row_Style.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Bubble_Row_Style.BackColor = System.Drawing.SystemColors.Control
        Bubble_Row_Style.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Bubble_Row_Style.ForeColor = System.Drawing.SystemColors.WindowText
        Bubble_Row_Style.SelectionBackColor = System.Drawing.SystemColors.Highlight
        Bubble_Row_Style.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Bubble_Row_Style.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGeneralLedger.RowHeadersDefaultCellStyle = Bubble_Row_Style
        Me.dgvGeneralLedger.Size = New System.Drawing.Size(991, 384)
        Me.dgvGeneralLedger.TabIndex = 194
        '
        'colID
        '
        Me.colID.HeaderText = ""
        Me.colID.Name = "colID"
        Me.colID.Width = 26
        '
        'colDate
        '
        DataGridViewCellStyle13.Format = "D"
        DataGridViewCellStyle13.NullValue = Nothing
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle13
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colDate.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colReceiptNo
        '
        Me.colReceiptNo.HeaderText = "Receipt No"
        Me.colReceiptNo.Name = "colReceiptNo"
        Me.colReceiptNo.Width = 80
        '
        'colStudentID
        '
        Me.colStudentID.HeaderText = "Student ID"
        Me.colStudentID.Name = "colStudentID"
        Me.colStudentID.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStudentID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colStudent
        '
        Me.colStudent.HeaderText = "Name of Student"
        Me.colStudent.Name = "colStudent"
        Me.colStudent.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colStudent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colStudent.Width = 150
        '
        'colClass
        '
        Me.colClass.HeaderText = "Class"
        Me.colClass.Name = "colClass"
        Me.colClass.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colClass.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'colParticulars
        '
        Me.colParticulars.HeaderText = "Particulars"
        Me.colParticulars.Name = "colParticulars"
        Me.colParticulars.Width = 170
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Name = "colAmount"
        Me.colAmount.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colAmount.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.colAmount.Width = 80
        '
        'colChequeAmount
        '
        Me.colChequeAmount.HeaderText = "Cheque Amt"
        Me.colChequeAmount.Name = "colChequeAmount"
        '
        'colChequeNo
        '
        Me.colChequeNo.HeaderText = "Cheque No."
        Me.colChequeNo.Name = "colChequeNo"
        '
        'colCash
        '
        Me.colCash.HeaderText = "Cash Amt"
        Me.colCash.Name = "colCash"
        '
        'colSlip
        '
        Me.colSlip.HeaderText = "Pay-In"
        Me.colSlip.Name = "colSlip"
        '
        'colPayIn
        '
        Me.colPayIn.HeaderText = "Pay-In Amt"
        Me.colPayIn.Name = "colPayIn"
        '
        'colPOBO
        '
        Me.colPOBO.HeaderText = "PO/BO"
        Me.colPOBO.Name = "colPOBO"
        '
        'colPostalOrder
        '
        Me.colPostalOrder.HeaderText = "P.O/B.O Amt"
        Me.colPostalOrder.Name = "colPostalOrder"
        '
        'colBankName
        '
        Me.colBankName.HeaderText = "Bank"
        Me.colBankName.Name = "colBankName"
        '
        'colBankBranch
        '
        Me.colBankBranch.HeaderText = "Bank Branch"
        Me.colBankBranch.Name = "colBankBranch"
        '
        'colReceived
        '
        Me.colReceived.HeaderText = "Received By"
        Me.colReceived.Name = "colReceived"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.lblSqlText)
        Me.GroupBox1.Controls.Add(Me.cboCategory)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.dtpEndDate)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.dtpStartDate)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(995, 76)
        Me.GroupBox1.TabIndex = 192
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Search By Date"
        '
        'btnPrint
        '
        Me.btnPrint.Enabled = False
        Me.btnPrint.ForeColor = System.Drawing.Color.Black
        Me.btnPrint.Location = New System.Drawing.Point(738, 36)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(63, 24)
        Me.btnPrint.TabIndex = 206
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'lblSqlText
        '
        Me.lblSqlText.AutoSize = True
        Me.lblSqlText.Location = New System.Drawing.Point(3, 20)
        Me.lblSqlText.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSqlText.Name = "lblSqlText"
        Me.lblSqlText.Size = New System.Drawing.Size(0, 17)
        Me.lblSqlText.TabIndex = 205
        Me.lblSqlText.Visible = False
        '
        'cboCategory
        '
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"All", "Cash Only", "Cheque Only", "Pay In Slip Only", "Postal Order/Bank Draft Only", "Cash and Cheque", "Cash and Pay In Slip", "Cash and Postal Order/Bank Draft Only", "Cheque and Cheque", "Cheque and Pay In Slip", "Cheque and Postal Order/Bank Draft Only"})
        Me.cboCategory.Location = New System.Drawing.Point(78, 36)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(134, 24)
        Me.cboCategory.TabIndex = 204
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(22, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 15)
        Me.Label1.TabIndex = 203
        Me.Label1.Text = "Category"
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.Color.Black
        Me.btnSearch.Location = New System.Drawing.Point(656, 36)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(76, 24)
        Me.btnSearch.TabIndex = 202
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.Label3.Location = New System.Drawing.Point(617, 522)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 209
        Me.Label3.Text = "Grand Total"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnTotalRevenue
        '
        Me.btnTotalRevenue.Location = New System.Drawing.Point(686, 511)
        Me.btnTotalRevenue.Name = "btnTotalRevenue"
        Me.btnTotalRevenue.Size = New System.Drawing.Size(79, 32)
        Me.btnTotalRevenue.TabIndex = 210
        Me.btnTotalRevenue.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbPrint, Me.tsbPrintPreview, Me.tsbHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.Size = New System.Drawing.Size(1001, 20)
        Me.ToolStrip1.TabIndex = 211
        Me.ToolStrip1.Text = "ToolStrip1"
        Me.ToolStrip1.Visible = False
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(23, 17)
        Me.tsbPrint.Text = "Print Receipt"
        '
        'tsbPrintPreview
        '
        Me.tsbPrintPreview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintPreview.Image = My.Resources.Resources.viewicon1
        Me.tsbPrintPreview.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintPreview.Name = "tsbPrintPreview"
        Me.tsbPrintPreview.Size = New System.Drawing.Size(23, 17)
        Me.tsbPrintPreview.Text = "Print Preview"
        '
        'tsbHelp
        '
        Me.tsbHelp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHelp.Image = CType(resources.GetObject("tsbHelp.Image"), System.Drawing.Image)
        Me.tsbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHelp.Name = "tsbHelp"
        Me.tsbHelp.Size = New System.Drawing.Size(23, 17)
        Me.tsbHelp.Text = "Help"
        Me.tsbHelp.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.dgvGeneralLedger, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1001, 548)
        Me.TableLayoutPanel1.TabIndex = 212
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnTotalCash, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnChequeTotal, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSlipAmount, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnTotalOrder, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button6, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Button7, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnGrandTotal, 3, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 475)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 51.42857!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 48.57143!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(995, 70)
        Me.TableLayoutPanel2.TabIndex = 195
        '
        'btnTotalCash
        '
        Me.btnTotalCash.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTotalCash.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTotalCash.Location = New System.Drawing.Point(3, 3)
        Me.btnTotalCash.Name = "btnTotalCash"
        Me.btnTotalCash.Size = New System.Drawing.Size(242, 29)
        Me.btnTotalCash.TabIndex = 0
        Me.btnTotalCash.UseVisualStyleBackColor = True
        '
        'btnChequeTotal
        '
        Me.btnChequeTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnChequeTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChequeTotal.Location = New System.Drawing.Point(251, 3)
        Me.btnChequeTotal.Name = "btnChequeTotal"
        Me.btnChequeTotal.Size = New System.Drawing.Size(242, 29)
        Me.btnChequeTotal.TabIndex = 1
        Me.btnChequeTotal.UseVisualStyleBackColor = True
        '
        'btnSlipAmount
        '
        Me.btnSlipAmount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSlipAmount.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSlipAmount.Location = New System.Drawing.Point(499, 3)
        Me.btnSlipAmount.Name = "btnSlipAmount"
        Me.btnSlipAmount.Size = New System.Drawing.Size(242, 29)
        Me.btnSlipAmount.TabIndex = 2
        Me.btnSlipAmount.UseVisualStyleBackColor = True
        '
        'btnTotalOrder
        '
        Me.btnTotalOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnTotalOrder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTotalOrder.Location = New System.Drawing.Point(747, 3)
        Me.btnTotalOrder.Name = "btnTotalOrder"
        Me.btnTotalOrder.Size = New System.Drawing.Size(245, 29)
        Me.btnTotalOrder.TabIndex = 3
        Me.btnTotalOrder.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(3, 38)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 23)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Button5"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(251, 38)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Button6"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(499, 38)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 23)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Button7"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'btnGrandTotal
        '
        Me.btnGrandTotal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGrandTotal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGrandTotal.Location = New System.Drawing.Point(747, 38)
        Me.btnGrandTotal.Name = "btnGrandTotal"
        Me.btnGrandTotal.Size = New System.Drawing.Size(245, 29)
        Me.btnGrandTotal.TabIndex = 7
        Me.btnGrandTotal.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn1.Width = 80
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle14.Format = "D"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn2.HeaderText = "Particulars"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Debit"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Credit"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Balance"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn5.Width = 200
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn6.Width = 120
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Amount"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Cheque Amt"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cheque No."
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Cash Amt"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Pay-In"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Pay-In Amt"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Bank"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Bank Branch"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Received By"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Bank Branch"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Received By"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Received By"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        '
        'DataGridViewAutoFilterTextBoxColumn1
        '
        Me.DataGridViewAutoFilterTextBoxColumn1.HeaderText = "Date"
        Me.DataGridViewAutoFilterTextBoxColumn1.Name = "DataGridViewAutoFilterTextBoxColumn1"
        Me.DataGridViewAutoFilterTextBoxColumn1.Width = 80
        '
        'DataGridViewAutoFilterTextBoxColumn2
        '
        Me.DataGridViewAutoFilterTextBoxColumn2.HeaderText = "Particulars"
        Me.DataGridViewAutoFilterTextBoxColumn2.Name = "DataGridViewAutoFilterTextBoxColumn2"
        Me.DataGridViewAutoFilterTextBoxColumn2.Width = 250
        '
        'DataGridViewAutoFilterTextBoxColumn3
        '
        Me.DataGridViewAutoFilterTextBoxColumn3.HeaderText = "Debit"
        Me.DataGridViewAutoFilterTextBoxColumn3.Name = "DataGridViewAutoFilterTextBoxColumn3"
        Me.DataGridViewAutoFilterTextBoxColumn3.Width = 80
        '
        'DataGridViewAutoFilterTextBoxColumn4
        '
        Me.DataGridViewAutoFilterTextBoxColumn4.HeaderText = "Credit"
        Me.DataGridViewAutoFilterTextBoxColumn4.Name = "DataGridViewAutoFilterTextBoxColumn4"
        Me.DataGridViewAutoFilterTextBoxColumn4.Width = 80
        '
        'DataGridViewAutoFilterTextBoxColumn5
        '
        Me.DataGridViewAutoFilterTextBoxColumn5.HeaderText = "Balance"
        Me.DataGridViewAutoFilterTextBoxColumn5.Name = "DataGridViewAutoFilterTextBoxColumn5"
        '
        'frmDailyCashBook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1001, 548)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnTotalRevenue)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDailyCashBook"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Daily Cash Book"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dgvGeneralLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn1 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn2 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn3 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn4 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents dtpStartDate As DateTimePicker
    Friend WithEvents dtpEndDate As DateTimePicker
    Friend WithEvents dgvGeneralLedger As DataGridView
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ofdSelectPhoto As OpenFileDialog
    Friend WithEvents DataGridViewAutoFilterTextBoxColumn5 As DataGridViewAutoFilter.DataGridViewAutoFilterTextBoxColumn
    Friend WithEvents Label3 As Label
    Friend WithEvents btnTotalRevenue As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsbPrint As ToolStripButton
    Friend WithEvents tsbPrintPreview As ToolStripButton
    Friend WithEvents tsbHelp As ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents btnSearch As Button
    Private WithEvents MyPrintDocument As Printing.PrintDocument
    Friend WithEvents DataGridViewTextBoxColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents cboCategory As ComboBox
    Friend WithEvents DataGridViewTextBoxColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnTotalCash As Button
    Friend WithEvents btnChequeTotal As Button
    Friend WithEvents btnSlipAmount As Button
    Friend WithEvents btnTotalOrder As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents btnGrandTotal As Button
    Friend WithEvents DataGridViewTextBoxColumn16 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As DataGridViewTextBoxColumn
    Friend WithEvents lblSqlText As Label
    Friend WithEvents btnPrint As Button
    Friend WithEvents colID As DataGridViewTextBoxColumn
    Friend WithEvents colDate As DataGridViewTextBoxColumn
    Friend WithEvents colReceiptNo As DataGridViewTextBoxColumn
    Friend WithEvents colStudentID As DataGridViewTextBoxColumn
    Friend WithEvents colStudent As DataGridViewTextBoxColumn
    Friend WithEvents colClass As DataGridViewTextBoxColumn
    Friend WithEvents colParticulars As DataGridViewTextBoxColumn
    Friend WithEvents colAmount As DataGridViewTextBoxColumn
    Friend WithEvents colChequeAmount As DataGridViewTextBoxColumn
    Friend WithEvents colChequeNo As DataGridViewTextBoxColumn
    Friend WithEvents colCash As DataGridViewTextBoxColumn
    Friend WithEvents colSlip As DataGridViewTextBoxColumn
    Friend WithEvents colPayIn As DataGridViewTextBoxColumn
    Friend WithEvents colPOBO As DataGridViewTextBoxColumn
    Friend WithEvents colPostalOrder As DataGridViewTextBoxColumn
    Friend WithEvents colBankName As DataGridViewTextBoxColumn
    Friend WithEvents colBankBranch As DataGridViewTextBoxColumn
    Friend WithEvents colReceived As DataGridViewTextBoxColumn
End Class

Partial Class frmProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProduct))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.txtOriginalPath = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbSearchString = New System.Windows.Forms.RichTextBox()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbProducts = New System.Windows.Forms.ListView()
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lbkUncheckAll = New System.Windows.Forms.LinkLabel()
        Me.lbCheckAll = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lsbClass = New System.Windows.Forms.CheckedListBox()
        Me.nudCostPrice = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.nudUnitSellingPrice = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cboMonths = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOpeningStock = New System.Windows.Forms.TextBox()
        Me.lblItemCodeID = New System.Windows.Forms.Label()
        Me.lblSelectedID = New System.Windows.Forms.Label()
        Me.nudReorderQty = New System.Windows.Forms.NumericUpDown()
        Me.nudReorderLevel = New System.Windows.Forms.NumericUpDown()
        Me.lsbVendor = New System.Windows.Forms.CheckedListBox()
        Me.lblIUOM2 = New System.Windows.Forms.Label()
        Me.lblPUOM2 = New System.Windows.Forms.Label()
        Me.lblPUOM1 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.lblIUOM1 = New System.Windows.Forms.Label()
        Me.txtPSoM1 = New System.Windows.Forms.TextBox()
        Me.txtSUoM1 = New System.Windows.Forms.TextBox()
        Me.txtPUoM1 = New System.Windows.Forms.TextBox()
        Me.txtIUoM1 = New System.Windows.Forms.TextBox()
        Me.rtbRemarks = New System.Windows.Forms.RichTextBox()
        Me.rtbDescription = New System.Windows.Forms.RichTextBox()
        Me.txtItemName = New System.Windows.Forms.TextBox()
        Me.txtItemCode = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.cboStandardUoM = New System.Windows.Forms.ComboBox()
        Me.cboIssueUoM = New System.Windows.Forms.ComboBox()
        Me.cboReceivingUoM = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblQtyOnHand = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvLocation = New System.Windows.Forms.DataGridView()
        Me.colLocation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQuantity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOriQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvMovementHistory = New System.Windows.Forms.DataGridView()
        Me.colTransType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colWarehouse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRemark = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQtyBefore = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colQtyAfter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnMovementPrint = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.dtpToMovementDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromMovementDate = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.dgvOpeningStock = New System.Windows.Forms.DataGridView()
        Me.colStockID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJanOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFebOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMarOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAprOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMayOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJunOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJulOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAugOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSepOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOctOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNovOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDecOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnHistoryShow = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cboOrderStatus = New System.Windows.Forms.ComboBox()
        Me.cboVendor = New System.Windows.Forms.ComboBox()
        Me.rdoOrderStatus = New System.Windows.Forms.RadioButton()
        Me.rdoVendor = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dtpToOrder = New System.Windows.Forms.DateTimePicker()
        Me.From = New System.Windows.Forms.Label()
        Me.dtpFromOrder = New System.Windows.Forms.DateTimePicker()
        Me.dgvOrderHistory = New System.Windows.Forms.DataGridView()
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrder = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVendorName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrderDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrdeStatus = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOrderQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUnitPrice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.txtCost = New System.Windows.Forms.TextBox()
        Me.cboCurrency = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.txtWeight = New System.Windows.Forms.TextBox()
        Me.txtHeight = New System.Windows.Forms.TextBox()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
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
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJan = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colFeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colApr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMay = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colJul = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSep = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colOct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colNov = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDec = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colYear = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewComboBoxColumn1 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.GroupBox8.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.nudCostPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudUnitSellingPrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReorderQty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudReorderLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.dgvMovementHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvOpeningStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.dgvOrderHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFilePath
        '
        Me.txtFilePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFilePath.Location = New System.Drawing.Point(272, -2)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(238, 20)
        Me.txtFilePath.TabIndex = 213
        Me.txtFilePath.Visible = False
        '
        'txtOriginalPath
        '
        Me.txtOriginalPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOriginalPath.Location = New System.Drawing.Point(534, 3)
        Me.txtOriginalPath.Name = "txtOriginalPath"
        Me.txtOriginalPath.Size = New System.Drawing.Size(233, 20)
        Me.txtOriginalPath.TabIndex = 212
        Me.txtOriginalPath.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox8.Controls.Add(Me.cboSearch)
        Me.GroupBox8.Controls.Add(Me.btnSearchID)
        Me.GroupBox8.Controls.Add(Me.rtbSearchString)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(308, 65)
        Me.GroupBox8.TabIndex = 161
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search by"
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Name", "Item Code", "Category", "All"})
        Me.cboSearch.Location = New System.Drawing.Point(12, 28)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(79, 23)
        Me.cboSearch.TabIndex = 130
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = CType(resources.GetObject("btnSearchID.Image"), System.Drawing.Image)
        Me.btnSearchID.Location = New System.Drawing.Point(266, 25)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(29, 29)
        Me.btnSearchID.TabIndex = 129
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbSearchString
        '
        Me.rtbSearchString.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSearchString.Location = New System.Drawing.Point(93, 28)
        Me.rtbSearchString.Multiline = False
        Me.rtbSearchString.Name = "rtbSearchString"
        Me.rtbSearchString.Size = New System.Drawing.Size(167, 23)
        Me.rtbSearchString.TabIndex = 126
        Me.rtbSearchString.Text = ""
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lsbProducts, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox8, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 112.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(314, 550)
        Me.TableLayoutPanel1.TabIndex = 162
        '
        'lsbProducts
        '
        Me.lsbProducts.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbProducts.AllowColumnReorder = True
        Me.lsbProducts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader2})
        Me.lsbProducts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbProducts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbProducts.FullRowSelect = True
        Me.lsbProducts.HideSelection = False
        Me.lsbProducts.Location = New System.Drawing.Point(3, 113)
        Me.lsbProducts.MultiSelect = False
        Me.lsbProducts.Name = "lsbProducts"
        Me.lsbProducts.Size = New System.Drawing.Size(308, 434)
        Me.lsbProducts.TabIndex = 163
        Me.lsbProducts.UseCompatibleStateImageBehavior = False
        Me.lsbProducts.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Code"
        Me.ColumnHeader3.Width = 103
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Item"
        Me.ColumnHeader2.Width = 300
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnNext, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnPrevious, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button4, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 74)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(308, 33)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Black
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(234, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(71, 30)
        Me.Button1.TabIndex = 122
        Me.Button1.Text = ">>"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(157, 3)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(71, 30)
        Me.btnNext.TabIndex = 121
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(80, 3)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(71, 30)
        Me.btnPrevious.TabIndex = 120
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Black
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(3, 3)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(71, 30)
        Me.Button4.TabIndex = 118
        Me.Button4.Text = "<<"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 31.15079!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 68.84921!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TabControl1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1028, 556)
        Me.TableLayoutPanel3.TabIndex = 163
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControl1.Location = New System.Drawing.Point(323, 3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(702, 550)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.txtBarcode)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.lbkUncheckAll)
        Me.TabPage1.Controls.Add(Me.lbCheckAll)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lsbClass)
        Me.TabPage1.Controls.Add(Me.nudCostPrice)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.nudUnitSellingPrice)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.cboMonths)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtOpeningStock)
        Me.TabPage1.Controls.Add(Me.lblItemCodeID)
        Me.TabPage1.Controls.Add(Me.lblSelectedID)
        Me.TabPage1.Controls.Add(Me.nudReorderQty)
        Me.TabPage1.Controls.Add(Me.nudReorderLevel)
        Me.TabPage1.Controls.Add(Me.lsbVendor)
        Me.TabPage1.Controls.Add(Me.lblIUOM2)
        Me.TabPage1.Controls.Add(Me.lblPUOM2)
        Me.TabPage1.Controls.Add(Me.lblPUOM1)
        Me.TabPage1.Controls.Add(Me.Label51)
        Me.TabPage1.Controls.Add(Me.Label50)
        Me.TabPage1.Controls.Add(Me.lblIUOM1)
        Me.TabPage1.Controls.Add(Me.txtPSoM1)
        Me.TabPage1.Controls.Add(Me.txtSUoM1)
        Me.TabPage1.Controls.Add(Me.txtPUoM1)
        Me.TabPage1.Controls.Add(Me.txtIUoM1)
        Me.TabPage1.Controls.Add(Me.rtbRemarks)
        Me.TabPage1.Controls.Add(Me.rtbDescription)
        Me.TabPage1.Controls.Add(Me.txtItemName)
        Me.TabPage1.Controls.Add(Me.txtItemCode)
        Me.TabPage1.Controls.Add(Me.Label48)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.btnSave)
        Me.TabPage1.Controls.Add(Me.btnAdd)
        Me.TabPage1.Controls.Add(Me.cboStandardUoM)
        Me.TabPage1.Controls.Add(Me.cboIssueUoM)
        Me.TabPage1.Controls.Add(Me.cboReceivingUoM)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.lblQtyOnHand)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.cboType)
        Me.TabPage1.Controls.Add(Me.cboCategory)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.dgvLocation)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabPage1.ForeColor = System.Drawing.Color.White
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(694, 524)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Product Info"
        '
        'txtBarcode
        '
        Me.txtBarcode.Location = New System.Drawing.Point(130, 72)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(234, 20)
        Me.txtBarcode.TabIndex = 269
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(27, 75)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 270
        Me.Label30.Text = "Bar Code"
        '
        'lbkUncheckAll
        '
        Me.lbkUncheckAll.AutoSize = True
        Me.lbkUncheckAll.Location = New System.Drawing.Point(655, 72)
        Me.lbkUncheckAll.Name = "lbkUncheckAll"
        Me.lbkUncheckAll.Size = New System.Drawing.Size(65, 13)
        Me.lbkUncheckAll.TabIndex = 268
        Me.lbkUncheckAll.TabStop = True
        Me.lbkUncheckAll.Text = "Uncheck All"
        '
        'lbCheckAll
        '
        Me.lbCheckAll.AutoSize = True
        Me.lbCheckAll.Location = New System.Drawing.Point(586, 72)
        Me.lbCheckAll.Name = "lbCheckAll"
        Me.lbCheckAll.Size = New System.Drawing.Size(52, 13)
        Me.lbCheckAll.TabIndex = 267
        Me.lbCheckAll.TabStop = True
        Me.lbCheckAll.Text = "Check All"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label24.Location = New System.Drawing.Point(393, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(217, 13)
        Me.Label24.TabIndex = 266
        Me.Label24.Text = "Select Classes that uses this product"
        '
        'lsbClass
        '
        Me.lsbClass.CheckOnClick = True
        Me.lsbClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.lsbClass.FormattingEnabled = True
        Me.lsbClass.Location = New System.Drawing.Point(394, 93)
        Me.lsbClass.MultiColumn = True
        Me.lsbClass.Name = "lsbClass"
        Me.lsbClass.ScrollAlwaysVisible = True
        Me.lsbClass.Size = New System.Drawing.Size(328, 244)
        Me.lsbClass.TabIndex = 10
        '
        'nudCostPrice
        '
        Me.nudCostPrice.DecimalPlaces = 2
        Me.nudCostPrice.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudCostPrice.Location = New System.Drawing.Point(130, 254)
        Me.nudCostPrice.Margin = New System.Windows.Forms.Padding(2)
        Me.nudCostPrice.Name = "nudCostPrice"
        Me.nudCostPrice.Size = New System.Drawing.Size(234, 20)
        Me.nudCostPrice.TabIndex = 5
        Me.nudCostPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(26, 256)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(77, 13)
        Me.Label28.TabIndex = 263
        Me.Label28.Text = "Unit Cost Price"
        '
        'nudUnitSellingPrice
        '
        Me.nudUnitSellingPrice.DecimalPlaces = 2
        Me.nudUnitSellingPrice.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudUnitSellingPrice.Location = New System.Drawing.Point(130, 224)
        Me.nudUnitSellingPrice.Margin = New System.Windows.Forms.Padding(2)
        Me.nudUnitSellingPrice.Name = "nudUnitSellingPrice"
        Me.nudUnitSellingPrice.Size = New System.Drawing.Size(234, 20)
        Me.nudUnitSellingPrice.TabIndex = 4
        Me.nudUnitSellingPrice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(26, 226)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(87, 13)
        Me.Label27.TabIndex = 261
        Me.Label27.Text = "Unit Selling Price"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(580, 427)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 13)
        Me.Label26.TabIndex = 11
        Me.Label26.Text = "Month"
        '
        'cboMonths
        '
        Me.cboMonths.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMonths.FormattingEnabled = True
        Me.cboMonths.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.cboMonths.Location = New System.Drawing.Point(627, 423)
        Me.cboMonths.Name = "cboMonths"
        Me.cboMonths.Size = New System.Drawing.Size(90, 21)
        Me.cboMonths.TabIndex = 13
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(393, 429)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 258
        Me.Label15.Text = "Opening Stock"
        '
        'txtOpeningStock
        '
        Me.txtOpeningStock.Location = New System.Drawing.Point(504, 424)
        Me.txtOpeningStock.Name = "txtOpeningStock"
        Me.txtOpeningStock.Size = New System.Drawing.Size(52, 20)
        Me.txtOpeningStock.TabIndex = 12
        Me.txtOpeningStock.Text = "0"
        '
        'lblItemCodeID
        '
        Me.lblItemCodeID.AutoSize = True
        Me.lblItemCodeID.Location = New System.Drawing.Point(184, 35)
        Me.lblItemCodeID.Name = "lblItemCodeID"
        Me.lblItemCodeID.Size = New System.Drawing.Size(73, 13)
        Me.lblItemCodeID.TabIndex = 256
        Me.lblItemCodeID.Text = "lblItemCodeID"
        Me.lblItemCodeID.Visible = False
        '
        'lblSelectedID
        '
        Me.lblSelectedID.AutoSize = True
        Me.lblSelectedID.Location = New System.Drawing.Point(88, 31)
        Me.lblSelectedID.Name = "lblSelectedID"
        Me.lblSelectedID.Size = New System.Drawing.Size(70, 13)
        Me.lblSelectedID.TabIndex = 255
        Me.lblSelectedID.Text = "lblSelectedID"
        Me.lblSelectedID.Visible = False
        '
        'nudReorderQty
        '
        Me.nudReorderQty.Location = New System.Drawing.Point(288, 356)
        Me.nudReorderQty.Name = "nudReorderQty"
        Me.nudReorderQty.Size = New System.Drawing.Size(76, 20)
        Me.nudReorderQty.TabIndex = 254
        Me.nudReorderQty.Visible = False
        '
        'nudReorderLevel
        '
        Me.nudReorderLevel.Location = New System.Drawing.Point(130, 328)
        Me.nudReorderLevel.Name = "nudReorderLevel"
        Me.nudReorderLevel.Size = New System.Drawing.Size(234, 20)
        Me.nudReorderLevel.TabIndex = 7
        '
        'lsbVendor
        '
        Me.lsbVendor.CheckOnClick = True
        Me.lsbVendor.FormattingEnabled = True
        Me.lsbVendor.Location = New System.Drawing.Point(130, 358)
        Me.lsbVendor.Name = "lsbVendor"
        Me.lsbVendor.Size = New System.Drawing.Size(234, 94)
        Me.lsbVendor.TabIndex = 8
        '
        'lblIUOM2
        '
        Me.lblIUOM2.AutoSize = True
        Me.lblIUOM2.Location = New System.Drawing.Point(707, 499)
        Me.lblIUOM2.Name = "lblIUOM2"
        Me.lblIUOM2.Size = New System.Drawing.Size(10, 13)
        Me.lblIUOM2.TabIndex = 24
        Me.lblIUOM2.Text = "."
        Me.lblIUOM2.Visible = False
        '
        'lblPUOM2
        '
        Me.lblPUOM2.AutoSize = True
        Me.lblPUOM2.Location = New System.Drawing.Point(707, 457)
        Me.lblPUOM2.Name = "lblPUOM2"
        Me.lblPUOM2.Size = New System.Drawing.Size(10, 13)
        Me.lblPUOM2.TabIndex = 31
        Me.lblPUOM2.Text = "."
        Me.lblPUOM2.Visible = False
        '
        'lblPUOM1
        '
        Me.lblPUOM1.AutoSize = True
        Me.lblPUOM1.Location = New System.Drawing.Point(580, 539)
        Me.lblPUOM1.Name = "lblPUOM1"
        Me.lblPUOM1.Size = New System.Drawing.Size(10, 13)
        Me.lblPUOM1.TabIndex = 28
        Me.lblPUOM1.Text = "."
        Me.lblPUOM1.Visible = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label51.Location = New System.Drawing.Point(457, 539)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 13)
        Me.Label51.TabIndex = 251
        Me.Label51.Text = "Conversion"
        Me.Label51.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic)
        Me.Label50.Location = New System.Drawing.Point(457, 573)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 13)
        Me.Label50.TabIndex = 250
        Me.Label50.Text = "Conversion"
        Me.Label50.Visible = False
        '
        'lblIUOM1
        '
        Me.lblIUOM1.AutoSize = True
        Me.lblIUOM1.Location = New System.Drawing.Point(580, 574)
        Me.lblIUOM1.Name = "lblIUOM1"
        Me.lblIUOM1.Size = New System.Drawing.Size(10, 13)
        Me.lblIUOM1.TabIndex = 21
        Me.lblIUOM1.Text = "."
        Me.lblIUOM1.Visible = False
        '
        'txtPSoM1
        '
        Me.txtPSoM1.Location = New System.Drawing.Point(646, 535)
        Me.txtPSoM1.Name = "txtPSoM1"
        Me.txtPSoM1.Size = New System.Drawing.Size(58, 20)
        Me.txtPSoM1.TabIndex = 30
        Me.txtPSoM1.Visible = False
        '
        'txtSUoM1
        '
        Me.txtSUoM1.Location = New System.Drawing.Point(650, 570)
        Me.txtSUoM1.Name = "txtSUoM1"
        Me.txtSUoM1.Size = New System.Drawing.Size(58, 20)
        Me.txtSUoM1.TabIndex = 23
        Me.txtSUoM1.Visible = False
        '
        'txtPUoM1
        '
        Me.txtPUoM1.Location = New System.Drawing.Point(524, 535)
        Me.txtPUoM1.Name = "txtPUoM1"
        Me.txtPUoM1.Size = New System.Drawing.Size(52, 20)
        Me.txtPUoM1.TabIndex = 27
        Me.txtPUoM1.Visible = False
        '
        'txtIUoM1
        '
        Me.txtIUoM1.Location = New System.Drawing.Point(524, 569)
        Me.txtIUoM1.Name = "txtIUoM1"
        Me.txtIUoM1.Size = New System.Drawing.Size(52, 20)
        Me.txtIUoM1.TabIndex = 20
        Me.txtIUoM1.Visible = False
        '
        'rtbRemarks
        '
        Me.rtbRemarks.Location = New System.Drawing.Point(130, 465)
        Me.rtbRemarks.Name = "rtbRemarks"
        Me.rtbRemarks.Size = New System.Drawing.Size(233, 54)
        Me.rtbRemarks.TabIndex = 9
        Me.rtbRemarks.Text = ""
        '
        'rtbDescription
        '
        Me.rtbDescription.Location = New System.Drawing.Point(130, 283)
        Me.rtbDescription.Name = "rtbDescription"
        Me.rtbDescription.Size = New System.Drawing.Size(234, 34)
        Me.rtbDescription.TabIndex = 6
        Me.rtbDescription.Text = ""
        '
        'txtItemName
        '
        Me.txtItemName.Location = New System.Drawing.Point(129, 131)
        Me.txtItemName.Name = "txtItemName"
        Me.txtItemName.Size = New System.Drawing.Size(234, 20)
        Me.txtItemName.TabIndex = 1
        '
        'txtItemCode
        '
        Me.txtItemCode.Location = New System.Drawing.Point(129, 102)
        Me.txtItemCode.Name = "txtItemCode"
        Me.txtItemCode.Size = New System.Drawing.Size(234, 20)
        Me.txtItemCode.TabIndex = 0
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(628, 544)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "="
        Me.Label48.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(631, 576)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(13, 13)
        Me.Label25.TabIndex = 22
        Me.Label25.Text = "="
        Me.Label25.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(25, 462)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(49, 13)
        Me.Label47.TabIndex = 242
        Me.Label47.Text = "Remarks"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.Resources.BlueCheckICON
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(560, 464)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 55)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnAdd.ForeColor = System.Drawing.Color.Black
        Me.btnAdd.Image = My.Resources.Resources.add_sheet
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(641, 464)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 55)
        Me.btnAdd.TabIndex = 15
        Me.btnAdd.Text = "New"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'cboStandardUoM
        '
        Me.cboStandardUoM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboStandardUoM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStandardUoM.FormattingEnabled = True
        Me.cboStandardUoM.Items.AddRange(New Object() {"<Add New ...>"})
        Me.cboStandardUoM.Location = New System.Drawing.Point(448, -6)
        Me.cboStandardUoM.Name = "cboStandardUoM"
        Me.cboStandardUoM.Size = New System.Drawing.Size(214, 21)
        Me.cboStandardUoM.TabIndex = 18
        Me.cboStandardUoM.Visible = False
        '
        'cboIssueUoM
        '
        Me.cboIssueUoM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboIssueUoM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboIssueUoM.FormattingEnabled = True
        Me.cboIssueUoM.Items.AddRange(New Object() {"<Add New ...>"})
        Me.cboIssueUoM.Location = New System.Drawing.Point(503, 389)
        Me.cboIssueUoM.Name = "cboIssueUoM"
        Me.cboIssueUoM.Size = New System.Drawing.Size(214, 21)
        Me.cboIssueUoM.TabIndex = 11
        '
        'cboReceivingUoM
        '
        Me.cboReceivingUoM.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cboReceivingUoM.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReceivingUoM.FormattingEnabled = True
        Me.cboReceivingUoM.Items.AddRange(New Object() {"<Add New ...>"})
        Me.cboReceivingUoM.Location = New System.Drawing.Point(448, 15)
        Me.cboReceivingUoM.Name = "cboReceivingUoM"
        Me.cboReceivingUoM.Size = New System.Drawing.Size(214, 21)
        Me.cboReceivingUoM.TabIndex = 8
        Me.cboReceivingUoM.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label22.Location = New System.Drawing.Point(362, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(124, 13)
        Me.Label22.TabIndex = 235
        Me.Label22.Text = "Unit of Measurement"
        Me.Label22.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(370, 12)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 234
        Me.Label13.Text = "Receiving Unit"
        Me.Label13.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(370, -3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 13)
        Me.Label11.TabIndex = 233
        Me.Label11.Text = "Standard UoM"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(393, 393)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 232
        Me.Label10.Text = "Selling Unit"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(25, 325)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(74, 13)
        Me.Label17.TabIndex = 219
        Me.Label17.Text = "Reorder Level"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(181, 361)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Reorder Quantity"
        Me.Label16.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 369)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 217
        Me.Label14.Text = "Vendor"
        '
        'lblQtyOnHand
        '
        Me.lblQtyOnHand.AutoSize = True
        Me.lblQtyOnHand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblQtyOnHand.Location = New System.Drawing.Point(501, 358)
        Me.lblQtyOnHand.Name = "lblQtyOnHand"
        Me.lblQtyOnHand.Size = New System.Drawing.Size(14, 13)
        Me.lblQtyOnHand.TabIndex = 215
        Me.lblQtyOnHand.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(26, 285)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(60, 13)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "Description"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(130, 193)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(234, 21)
        Me.cboType.TabIndex = 3
        '
        'cboCategory
        '
        Me.cboCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(130, 161)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(234, 21)
        Me.cboCategory.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label9.Location = New System.Drawing.Point(6, 50)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Basic Info"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(396, 544)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Inventory"
        Me.Label7.Visible = False
        '
        'dgvLocation
        '
        Me.dgvLocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLocation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLocation, Me.colQuantity, Me.colID, Me.colOriQty})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLocation.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvLocation.Location = New System.Drawing.Point(488, 543)
        Me.dgvLocation.Name = "dgvLocation"
        Me.dgvLocation.ReadOnly = True
        Me.dgvLocation.Size = New System.Drawing.Size(214, 84)
        Me.dgvLocation.TabIndex = 16
        Me.dgvLocation.Visible = False
        '
        'colLocation
        '
        Me.colLocation.HeaderText = "Location"
        Me.colLocation.Name = "colLocation"
        Me.colLocation.ReadOnly = True
        Me.colLocation.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'colQuantity
        '
        Me.colQuantity.HeaderText = "Quantity"
        Me.colQuantity.Name = "colQuantity"
        Me.colQuantity.ReadOnly = True
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        Me.colID.Visible = False
        '
        'colOriQty
        '
        Me.colOriQty.HeaderText = "OriQty"
        Me.colOriQty.Name = "colOriQty"
        Me.colOriQty.ReadOnly = True
        Me.colOriQty.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(393, 358)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Quantity on Hand"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Category"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Item Name"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Item Code"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(694, 524)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Movement History"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.dgvMovementHistory, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.GroupBox2, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(688, 518)
        Me.TableLayoutPanel4.TabIndex = 162
        '
        'dgvMovementHistory
        '
        Me.dgvMovementHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMovementHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTransType, Me.colDate, Me.colWarehouse, Me.colRemark, Me.colQty, Me.colQtyBefore, Me.colQtyAfter})
        Me.dgvMovementHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMovementHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgvMovementHistory.Name = "dgvMovementHistory"
        Me.dgvMovementHistory.ReadOnly = True
        Me.dgvMovementHistory.Size = New System.Drawing.Size(682, 413)
        Me.dgvMovementHistory.TabIndex = 3
        '
        'colTransType
        '
        Me.colTransType.HeaderText = "#"
        Me.colTransType.Name = "colTransType"
        Me.colTransType.ReadOnly = True
        Me.colTransType.Width = 60
        '
        'colDate
        '
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.colDate.DefaultCellStyle = DataGridViewCellStyle5
        Me.colDate.HeaderText = "Date"
        Me.colDate.Name = "colDate"
        Me.colDate.ReadOnly = True
        '
        'colWarehouse
        '
        Me.colWarehouse.HeaderText = "Region"
        Me.colWarehouse.Name = "colWarehouse"
        Me.colWarehouse.ReadOnly = True
        Me.colWarehouse.Visible = False
        '
        'colRemark
        '
        Me.colRemark.HeaderText = "Customer"
        Me.colRemark.Name = "colRemark"
        Me.colRemark.ReadOnly = True
        Me.colRemark.Width = 200
        '
        'colQty
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colQty.DefaultCellStyle = DataGridViewCellStyle6
        Me.colQty.HeaderText = "Qty"
        Me.colQty.Name = "colQty"
        Me.colQty.ReadOnly = True
        Me.colQty.Width = 60
        '
        'colQtyBefore
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colQtyBefore.DefaultCellStyle = DataGridViewCellStyle10
        Me.colQtyBefore.HeaderText = "Qty Before"
        Me.colQtyBefore.Name = "colQtyBefore"
        Me.colQtyBefore.ReadOnly = True
        '
        'colQtyAfter
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colQtyAfter.DefaultCellStyle = DataGridViewCellStyle1
        Me.colQtyAfter.HeaderText = "Qty After"
        Me.colQtyAfter.Name = "colQtyAfter"
        Me.colQtyAfter.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Controls.Add(Me.cboClass)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.btnShow)
        Me.GroupBox2.Controls.Add(Me.btnMovementPrint)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Controls.Add(Me.Label52)
        Me.GroupBox2.Controls.Add(Me.dtpToMovementDate)
        Me.GroupBox2.Controls.Add(Me.dtpFromMovementDate)
        Me.GroupBox2.Controls.Add(Me.GroupBox3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 422)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(682, 93)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filter By"
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(22, 46)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(176, 21)
        Me.cboClass.TabIndex = 165
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(20, 24)
        Me.Label29.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 164
        Me.Label29.Text = "Class"
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.White
        Me.btnShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShow.Location = New System.Drawing.Point(636, 24)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(67, 29)
        Me.btnShow.TabIndex = 163
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'btnMovementPrint
        '
        Me.btnMovementPrint.BackColor = System.Drawing.Color.White
        Me.btnMovementPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMovementPrint.Location = New System.Drawing.Point(636, 55)
        Me.btnMovementPrint.Name = "btnMovementPrint"
        Me.btnMovementPrint.Size = New System.Drawing.Size(67, 29)
        Me.btnMovementPrint.TabIndex = 161
        Me.btnMovementPrint.Text = "Print"
        Me.btnMovementPrint.UseVisualStyleBackColor = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(277, 50)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(30, 13)
        Me.Label53.TabIndex = 9
        Me.Label53.Text = "From"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(440, 52)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(20, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "To"
        '
        'dtpToMovementDate
        '
        Me.dtpToMovementDate.Location = New System.Drawing.Point(470, 46)
        Me.dtpToMovementDate.Name = "dtpToMovementDate"
        Me.dtpToMovementDate.Size = New System.Drawing.Size(115, 20)
        Me.dtpToMovementDate.TabIndex = 6
        '
        'dtpFromMovementDate
        '
        Me.dtpFromMovementDate.Location = New System.Drawing.Point(316, 47)
        Me.dtpFromMovementDate.Name = "dtpFromMovementDate"
        Me.dtpFromMovementDate.Size = New System.Drawing.Size(114, 20)
        Me.dtpFromMovementDate.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(236, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(382, 70)
        Me.GroupBox3.TabIndex = 162
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sale Date"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgvOpeningStock)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(694, 524)
        Me.TabPage3.TabIndex = 7
        Me.TabPage3.Text = "Opening Stock"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgvOpeningStock
        '
        Me.dgvOpeningStock.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOpeningStock.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colStockID, Me.colJanOpen, Me.colFebOpen, Me.colMarOpen, Me.colAprOpen, Me.colMayOpen, Me.colJunOpen, Me.colJulOpen, Me.colAugOpen, Me.colSepOpen, Me.colOctOpen, Me.colNovOpen, Me.colDecOpen})
        Me.dgvOpeningStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOpeningStock.Location = New System.Drawing.Point(3, 3)
        Me.dgvOpeningStock.Name = "dgvOpeningStock"
        Me.dgvOpeningStock.ReadOnly = True
        Me.dgvOpeningStock.Size = New System.Drawing.Size(688, 518)
        Me.dgvOpeningStock.TabIndex = 4
        '
        'colStockID
        '
        Me.colStockID.HeaderText = "#"
        Me.colStockID.Name = "colStockID"
        Me.colStockID.ReadOnly = True
        '
        'colJanOpen
        '
        Me.colJanOpen.HeaderText = "Jan Open"
        Me.colJanOpen.Name = "colJanOpen"
        Me.colJanOpen.ReadOnly = True
        '
        'colFebOpen
        '
        Me.colFebOpen.HeaderText = "Feb Open"
        Me.colFebOpen.Name = "colFebOpen"
        Me.colFebOpen.ReadOnly = True
        '
        'colMarOpen
        '
        Me.colMarOpen.HeaderText = "Mar Open"
        Me.colMarOpen.Name = "colMarOpen"
        Me.colMarOpen.ReadOnly = True
        '
        'colAprOpen
        '
        Me.colAprOpen.HeaderText = "Apr Open"
        Me.colAprOpen.Name = "colAprOpen"
        Me.colAprOpen.ReadOnly = True
        '
        'colMayOpen
        '
        Me.colMayOpen.HeaderText = "May Open"
        Me.colMayOpen.Name = "colMayOpen"
        Me.colMayOpen.ReadOnly = True
        '
        'colJunOpen
        '
        Me.colJunOpen.HeaderText = "Jun Open"
        Me.colJunOpen.Name = "colJunOpen"
        Me.colJunOpen.ReadOnly = True
        '
        'colJulOpen
        '
        Me.colJulOpen.HeaderText = "Jul Open"
        Me.colJulOpen.Name = "colJulOpen"
        Me.colJulOpen.ReadOnly = True
        '
        'colAugOpen
        '
        Me.colAugOpen.HeaderText = "Aug Open"
        Me.colAugOpen.Name = "colAugOpen"
        Me.colAugOpen.ReadOnly = True
        '
        'colSepOpen
        '
        Me.colSepOpen.HeaderText = "Sep Open"
        Me.colSepOpen.Name = "colSepOpen"
        Me.colSepOpen.ReadOnly = True
        '
        'colOctOpen
        '
        Me.colOctOpen.HeaderText = "Oct Open"
        Me.colOctOpen.Name = "colOctOpen"
        Me.colOctOpen.ReadOnly = True
        '
        'colNovOpen
        '
        Me.colNovOpen.HeaderText = "Nov Open"
        Me.colNovOpen.Name = "colNovOpen"
        Me.colNovOpen.ReadOnly = True
        '
        'colDecOpen
        '
        Me.colDecOpen.HeaderText = "Dec Open"
        Me.colDecOpen.Name = "colDecOpen"
        Me.colDecOpen.ReadOnly = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.DimGray
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(694, 524)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.GroupBox1, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.dgvOrderHistory, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 101.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(694, 524)
        Me.TableLayoutPanel5.TabIndex = 161
        Me.TableLayoutPanel5.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox1.Controls.Add(Me.btnHistoryShow)
        Me.GroupBox1.Controls.Add(Me.btnPrint)
        Me.GroupBox1.Controls.Add(Me.cboOrderStatus)
        Me.GroupBox1.Controls.Add(Me.cboVendor)
        Me.GroupBox1.Controls.Add(Me.rdoOrderStatus)
        Me.GroupBox1.Controls.Add(Me.rdoVendor)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(3, 426)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(688, 95)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filter By"
        Me.GroupBox1.Visible = False
        '
        'btnHistoryShow
        '
        Me.btnHistoryShow.BackColor = System.Drawing.Color.White
        Me.btnHistoryShow.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHistoryShow.Location = New System.Drawing.Point(638, 22)
        Me.btnHistoryShow.Name = "btnHistoryShow"
        Me.btnHistoryShow.Size = New System.Drawing.Size(80, 33)
        Me.btnHistoryShow.TabIndex = 162
        Me.btnHistoryShow.Text = "Show"
        Me.btnHistoryShow.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.BackColor = System.Drawing.Color.White
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPrint.Location = New System.Drawing.Point(639, 58)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(80, 33)
        Me.btnPrint.TabIndex = 160
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'cboOrderStatus
        '
        Me.cboOrderStatus.Enabled = False
        Me.cboOrderStatus.FormattingEnabled = True
        Me.cboOrderStatus.Items.AddRange(New Object() {"New", "Closed"})
        Me.cboOrderStatus.Location = New System.Drawing.Point(8, 56)
        Me.cboOrderStatus.Name = "cboOrderStatus"
        Me.cboOrderStatus.Size = New System.Drawing.Size(85, 21)
        Me.cboOrderStatus.TabIndex = 4
        '
        'cboVendor
        '
        Me.cboVendor.Enabled = False
        Me.cboVendor.FormattingEnabled = True
        Me.cboVendor.Location = New System.Drawing.Point(112, 56)
        Me.cboVendor.Name = "cboVendor"
        Me.cboVendor.Size = New System.Drawing.Size(121, 21)
        Me.cboVendor.TabIndex = 3
        '
        'rdoOrderStatus
        '
        Me.rdoOrderStatus.AutoSize = True
        Me.rdoOrderStatus.ForeColor = System.Drawing.Color.White
        Me.rdoOrderStatus.Location = New System.Drawing.Point(6, 32)
        Me.rdoOrderStatus.Name = "rdoOrderStatus"
        Me.rdoOrderStatus.Size = New System.Drawing.Size(84, 17)
        Me.rdoOrderStatus.TabIndex = 1
        Me.rdoOrderStatus.Text = "Order Status"
        Me.rdoOrderStatus.UseVisualStyleBackColor = True
        '
        'rdoVendor
        '
        Me.rdoVendor.AutoSize = True
        Me.rdoVendor.Checked = True
        Me.rdoVendor.ForeColor = System.Drawing.Color.White
        Me.rdoVendor.Location = New System.Drawing.Point(109, 32)
        Me.rdoVendor.Name = "rdoVendor"
        Me.rdoVendor.Size = New System.Drawing.Size(59, 17)
        Me.rdoVendor.TabIndex = 0
        Me.rdoVendor.TabStop = True
        Me.rdoVendor.Text = "Vendor"
        Me.rdoVendor.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.dtpToOrder)
        Me.GroupBox4.Controls.Add(Me.From)
        Me.GroupBox4.Controls.Add(Me.dtpFromOrder)
        Me.GroupBox4.Location = New System.Drawing.Point(239, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(385, 73)
        Me.GroupBox4.TabIndex = 161
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Order Date"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.White
        Me.Label49.Location = New System.Drawing.Point(196, 42)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(20, 13)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "To"
        '
        'dtpToOrder
        '
        Me.dtpToOrder.Location = New System.Drawing.Point(230, 37)
        Me.dtpToOrder.Name = "dtpToOrder"
        Me.dtpToOrder.Size = New System.Drawing.Size(124, 20)
        Me.dtpToOrder.TabIndex = 6
        '
        'From
        '
        Me.From.AutoSize = True
        Me.From.ForeColor = System.Drawing.Color.White
        Me.From.Location = New System.Drawing.Point(14, 41)
        Me.From.Name = "From"
        Me.From.Size = New System.Drawing.Size(30, 13)
        Me.From.TabIndex = 7
        Me.From.Text = "From"
        '
        'dtpFromOrder
        '
        Me.dtpFromOrder.Location = New System.Drawing.Point(49, 37)
        Me.dtpFromOrder.Name = "dtpFromOrder"
        Me.dtpFromOrder.Size = New System.Drawing.Size(124, 20)
        Me.dtpFromOrder.TabIndex = 5
        '
        'dgvOrderHistory
        '
        Me.dgvOrderHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOrderHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colType, Me.colOrder, Me.colVendorName, Me.colOrderDate, Me.colOrdeStatus, Me.colOrderQty, Me.colUnitPrice, Me.colTotal})
        Me.dgvOrderHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOrderHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgvOrderHistory.Name = "dgvOrderHistory"
        Me.dgvOrderHistory.Size = New System.Drawing.Size(688, 417)
        Me.dgvOrderHistory.TabIndex = 1
        Me.dgvOrderHistory.Visible = False
        '
        'colType
        '
        Me.colType.HeaderText = "#"
        Me.colType.Name = "colType"
        Me.colType.Width = 70
        '
        'colOrder
        '
        Me.colOrder.HeaderText = "Activity No."
        Me.colOrder.Name = "colOrder"
        Me.colOrder.Width = 80
        '
        'colVendorName
        '
        Me.colVendorName.HeaderText = "Vendor"
        Me.colVendorName.Name = "colVendorName"
        Me.colVendorName.Width = 80
        '
        'colOrderDate
        '
        Me.colOrderDate.HeaderText = "Order Date"
        Me.colOrderDate.Name = "colOrderDate"
        Me.colOrderDate.Width = 80
        '
        'colOrdeStatus
        '
        Me.colOrdeStatus.HeaderText = "Order Status"
        Me.colOrdeStatus.Name = "colOrdeStatus"
        Me.colOrdeStatus.Width = 80
        '
        'colOrderQty
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colOrderQty.DefaultCellStyle = DataGridViewCellStyle11
        Me.colOrderQty.HeaderText = "Qty"
        Me.colOrderQty.Name = "colOrderQty"
        Me.colOrderQty.Width = 50
        '
        'colUnitPrice
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colUnitPrice.DefaultCellStyle = DataGridViewCellStyle2
        Me.colUnitPrice.HeaderText = "Unit Price"
        Me.colUnitPrice.Name = "colUnitPrice"
        Me.colUnitPrice.ReadOnly = True
        Me.colUnitPrice.Width = 70
        '
        'colTotal
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colTotal.DefaultCellStyle = DataGridViewCellStyle3
        Me.colTotal.HeaderText = "Total"
        Me.colTotal.Name = "colTotal"
        Me.colTotal.ReadOnly = True
        Me.colTotal.Width = 80
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtCost)
        Me.TabPage4.Controls.Add(Me.cboCurrency)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.btnClear)
        Me.TabPage4.Controls.Add(Me.btnBrowse)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.picPhoto)
        Me.TabPage4.Controls.Add(Me.txtWeight)
        Me.TabPage4.Controls.Add(Me.txtHeight)
        Me.TabPage4.Controls.Add(Me.txtLength)
        Me.TabPage4.Controls.Add(Me.txtWidth)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.Label19)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.Label12)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(694, 524)
        Me.TabPage4.TabIndex = 6
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtCost
        '
        Me.txtCost.Enabled = False
        Me.txtCost.Location = New System.Drawing.Point(201, 102)
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(147, 20)
        Me.txtCost.TabIndex = 245
        Me.txtCost.Text = "0"
        Me.txtCost.Visible = False
        '
        'cboCurrency
        '
        Me.cboCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCurrency.Enabled = False
        Me.cboCurrency.FormattingEnabled = True
        Me.cboCurrency.Items.AddRange(New Object() {"Stockable ", "Non Stockable"})
        Me.cboCurrency.Location = New System.Drawing.Point(115, 102)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.Size = New System.Drawing.Size(80, 21)
        Me.cboCurrency.TabIndex = 243
        Me.cboCurrency.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(28, 13)
        Me.Label6.TabIndex = 244
        Me.Label6.Text = "Cost"
        Me.Label6.Visible = False
        '
        'btnClear
        '
        Me.btnClear.ForeColor = System.Drawing.Color.Black
        Me.btnClear.Location = New System.Drawing.Point(604, 159)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(60, 27)
        Me.btnClear.TabIndex = 242
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        Me.btnClear.Visible = False
        '
        'btnBrowse
        '
        Me.btnBrowse.ForeColor = System.Drawing.Color.Black
        Me.btnBrowse.Location = New System.Drawing.Point(604, 130)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(60, 27)
        Me.btnBrowse.TabIndex = 241
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.UseVisualStyleBackColor = True
        Me.btnBrowse.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(371, 62)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 240
        Me.Label8.Text = "Picture"
        Me.Label8.Visible = False
        '
        'picPhoto
        '
        Me.picPhoto.BackColor = System.Drawing.Color.Transparent
        Me.picPhoto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPhoto.Location = New System.Drawing.Point(411, 78)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(187, 108)
        Me.picPhoto.TabIndex = 239
        Me.picPhoto.TabStop = False
        Me.picPhoto.Visible = False
        '
        'txtWeight
        '
        Me.txtWeight.Enabled = False
        Me.txtWeight.Location = New System.Drawing.Point(128, 319)
        Me.txtWeight.Name = "txtWeight"
        Me.txtWeight.Size = New System.Drawing.Size(232, 20)
        Me.txtWeight.TabIndex = 233
        Me.txtWeight.Visible = False
        '
        'txtHeight
        '
        Me.txtHeight.Enabled = False
        Me.txtHeight.Location = New System.Drawing.Point(127, 242)
        Me.txtHeight.Name = "txtHeight"
        Me.txtHeight.Size = New System.Drawing.Size(233, 20)
        Me.txtHeight.TabIndex = 230
        Me.txtHeight.Visible = False
        '
        'txtLength
        '
        Me.txtLength.Enabled = False
        Me.txtLength.Location = New System.Drawing.Point(127, 267)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(233, 20)
        Me.txtLength.TabIndex = 231
        Me.txtLength.Visible = False
        '
        'txtWidth
        '
        Me.txtWidth.Enabled = False
        Me.txtWidth.Location = New System.Drawing.Point(127, 293)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(233, 20)
        Me.txtWidth.TabIndex = 232
        Me.txtWidth.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label23.Location = New System.Drawing.Point(6, 226)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(86, 13)
        Me.Label23.TabIndex = 238
        Me.Label23.Text = " Measurement"
        Me.Label23.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(26, 296)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 237
        Me.Label20.Text = "Width"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(26, 245)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(38, 13)
        Me.Label19.TabIndex = 236
        Me.Label19.Text = "Height"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(26, 322)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(41, 13)
        Me.Label18.TabIndex = 235
        Me.Label18.Text = "Weight"
        Me.Label18.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 270)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 234
        Me.Label12.Text = "Length"
        Me.Label12.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"<Add New ...>"})
        Me.ComboBox1.Location = New System.Drawing.Point(115, 125)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox1.TabIndex = 33
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"<Add New ...>"})
        Me.ComboBox2.Location = New System.Drawing.Point(422, 52)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox2.TabIndex = 37
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"<Add New ...>"})
        Me.ComboBox3.Location = New System.Drawing.Point(422, 86)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox3.TabIndex = 36
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"<Add New ...>"})
        Me.ComboBox4.Location = New System.Drawing.Point(422, 122)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(157, 21)
        Me.ComboBox4.TabIndex = 35
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(325, 197)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 17)
        Me.Label33.TabIndex = 32
        Me.Label33.Text = "Remarks"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(12, 21)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 17)
        Me.Label34.TabIndex = 31
        Me.Label34.Text = "Storage Info"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(6, 197)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(110, 17)
        Me.Label35.TabIndex = 30
        Me.Label35.Text = " Measurement"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(325, 21)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(158, 17)
        Me.Label36.TabIndex = 29
        Me.Label36.Text = "Unit of Measurement"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(328, 225)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(251, 100)
        Me.RichTextBox1.TabIndex = 28
        Me.RichTextBox1.Text = ""
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(117, 327)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(155, 20)
        Me.TextBox1.TabIndex = 20
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(117, 230)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(155, 20)
        Me.TextBox2.TabIndex = 19
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(117, 262)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(155, 20)
        Me.TextBox3.TabIndex = 18
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(117, 295)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(155, 20)
        Me.TextBox4.TabIndex = 17
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(117, 90)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(155, 20)
        Me.TextBox5.TabIndex = 14
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(117, 54)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(157, 20)
        Me.TextBox6.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(12, 295)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(35, 13)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "Width"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(12, 233)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Height"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(12, 327)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(41, 13)
        Me.Label39.TabIndex = 9
        Me.Label39.Text = "Weight"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(12, 55)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(74, 13)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Reorder Level"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(12, 93)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(87, 13)
        Me.Label41.TabIndex = 7
        Me.Label41.Text = "Reorder Quantity"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(12, 128)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(41, 13)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "Vendor"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(325, 125)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(81, 13)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Receiving UoM"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(12, 265)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 13)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Length"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(325, 55)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(76, 13)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Standard UoM"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(325, 89)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(74, 13)
        Me.Label46.TabIndex = 1
        Me.Label46.Text = "Shipping UoM"
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Location"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Quantity"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Vendor"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Vendor's Price"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 230
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Vendor Product Code"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 250
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle7.Format = "d"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn6.HeaderText = "Trans Type"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 250
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Date"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "TransType"
        Me.DataGridViewTextBoxColumn8.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Location"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "ReceivedDate"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn9.FillWeight = 80.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Remarks"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Name"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn10.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn10.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Qty"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn11.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn11.HeaderText = "Qty Before"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 70
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "QtyBefore"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn12.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn12.HeaderText = "Qty After"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Width = 60
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "QtyAfter"
        DataGridViewCellStyle14.Format = "d"
        DataGridViewCellStyle14.NullValue = Nothing
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridViewTextBoxColumn13.FillWeight = 70.0!
        Me.DataGridViewTextBoxColumn13.HeaderText = "User"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Width = 60
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.DataPropertyName = "FullName"
        DataGridViewCellStyle15.Format = "d"
        DataGridViewCellStyle15.NullValue = Nothing
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn14.HeaderText = "Type"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 70
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn15.HeaderText = "Order No."
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 80
        '
        'DataGridViewTextBoxColumn16
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn16.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn16.HeaderText = "Vendor"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.ReadOnly = True
        Me.DataGridViewTextBoxColumn16.Width = 80
        '
        'DataGridViewTextBoxColumn17
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn17.DefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridViewTextBoxColumn17.HeaderText = "Order Date"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.ReadOnly = True
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn18.HeaderText = "Order Status"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 80
        '
        'DataGridViewTextBoxColumn19
        '
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn19.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn19.HeaderText = "Order Total"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 60
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn20.HeaderText = "Qty"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Width = 50
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle21.Format = "d"
        DataGridViewCellStyle21.NullValue = Nothing
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn21.HeaderText = "Unit Price"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Width = 70
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Sub Total"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 80
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Sub Total"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Width = 80
        '
        'DataGridViewTextBoxColumn24
        '
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn24.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn24.HeaderText = "Sub Total"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Width = 80
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn25.HeaderText = "#"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        Me.DataGridViewTextBoxColumn25.Width = 50
        '
        'DataGridViewTextBoxColumn26
        '
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn26.DefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridViewTextBoxColumn26.HeaderText = "Jun"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 50
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "Jul"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Width = 50
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "Sep"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Width = 50
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Oct"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Width = 50
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridViewTextBoxColumn30.HeaderText = "Nov"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Width = 50
        '
        'DataGridViewTextBoxColumn31
        '
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn31.DefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridViewTextBoxColumn31.HeaderText = "Dec"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Width = 50
        '
        'DataGridViewTextBoxColumn32
        '
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn32.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridViewTextBoxColumn32.HeaderText = "Year"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Width = 50
        '
        'colJan
        '
        DataGridViewCellStyle28.Format = "d"
        DataGridViewCellStyle28.NullValue = Nothing
        Me.colJan.DefaultCellStyle = DataGridViewCellStyle28
        Me.colJan.HeaderText = "Jan"
        Me.colJan.Name = "colJan"
        Me.colJan.ReadOnly = True
        Me.colJan.Width = 50
        '
        'colFeb
        '
        Me.colFeb.HeaderText = "Feb"
        Me.colFeb.Name = "colFeb"
        Me.colFeb.ReadOnly = True
        Me.colFeb.Width = 50
        '
        'colMar
        '
        Me.colMar.HeaderText = "Mar"
        Me.colMar.Name = "colMar"
        Me.colMar.ReadOnly = True
        Me.colMar.Width = 50
        '
        'colApr
        '
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colApr.DefaultCellStyle = DataGridViewCellStyle29
        Me.colApr.HeaderText = "Apr"
        Me.colApr.Name = "colApr"
        Me.colApr.ReadOnly = True
        Me.colApr.Width = 50
        '
        'colMay
        '
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colMay.DefaultCellStyle = DataGridViewCellStyle30
        Me.colMay.HeaderText = "May"
        Me.colMay.Name = "colMay"
        Me.colMay.ReadOnly = True
        Me.colMay.Width = 50
        '
        'colJun
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colJun.DefaultCellStyle = DataGridViewCellStyle31
        Me.colJun.HeaderText = "Jun"
        Me.colJun.Name = "colJun"
        Me.colJun.ReadOnly = True
        Me.colJun.Width = 50
        '
        'colJul
        '
        Me.colJul.HeaderText = "Jul"
        Me.colJul.Name = "colJul"
        Me.colJul.ReadOnly = True
        Me.colJul.Width = 50
        '
        'colSep
        '
        Me.colSep.HeaderText = "Sep"
        Me.colSep.Name = "colSep"
        Me.colSep.ReadOnly = True
        Me.colSep.Width = 50
        '
        'colOct
        '
        Me.colOct.HeaderText = "Oct"
        Me.colOct.Name = "colOct"
        Me.colOct.ReadOnly = True
        Me.colOct.Width = 50
        '
        'colNov
        '
        Me.colNov.HeaderText = "Nov"
        Me.colNov.Name = "colNov"
        Me.colNov.ReadOnly = True
        Me.colNov.Width = 50
        '
        'colDec
        '
        Me.colDec.HeaderText = "Dec"
        Me.colDec.Name = "colDec"
        Me.colDec.ReadOnly = True
        Me.colDec.Width = 50
        '
        'colYear
        '
        Me.colYear.HeaderText = "Year"
        Me.colYear.Name = "colYear"
        Me.colYear.ReadOnly = True
        Me.colYear.Width = 50
        '
        'DataGridViewComboBoxColumn1
        '
        Me.DataGridViewComboBoxColumn1.HeaderText = "Location"
        Me.DataGridViewComboBoxColumn1.Name = "DataGridViewComboBoxColumn1"
        Me.DataGridViewComboBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewComboBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.DataGridViewComboBoxColumn1.Width = 200
        '
        'frmProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 556)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.txtFilePath)
        Me.Controls.Add(Me.txtOriginalPath)
        Me.MaximizeBox = False
        Me.Name = "frmProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Products "
        Me.GroupBox8.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.nudCostPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudUnitSellingPrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReorderQty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudReorderLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        CType(Me.dgvMovementHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.dgvOpeningStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.dgvOrderHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

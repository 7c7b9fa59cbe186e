<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSale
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.tlp = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtReceiptNo = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtProductName = New System.Windows.Forms.TextBox()
        Me.btn50cedis = New System.Windows.Forms.Button()
        Me.btn5cedis = New System.Windows.Forms.Button()
        Me.btn1cedi = New System.Windows.Forms.Button()
        Me.btn2cedis = New System.Windows.Forms.Button()
        Me.btn10cedis = New System.Windows.Forms.Button()
        Me.btn20cedis = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBarcode = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btn200cedis = New System.Windows.Forms.Button()
        Me.btn100cedis = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTotalCost = New System.Windows.Forms.Label()
        Me.txtAmtReceived = New System.Windows.Forms.TextBox()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblItemCode = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.cboCustomerName = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tlp, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 58.70253!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 41.29747!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(972, 632)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'tlp
        '
        Me.tlp.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tlp.ColumnCount = 5
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 87.83151!))
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.16849!))
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tlp.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.tlp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlp.Location = New System.Drawing.Point(3, 3)
        Me.tlp.Name = "tlp"
        Me.tlp.RowCount = 1
        Me.tlp.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlp.Size = New System.Drawing.Size(966, 364)
        Me.tlp.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboClass)
        Me.Panel1.Controls.Add(Me.cboCustomerName)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtProductName)
        Me.Panel1.Controls.Add(Me.btn50cedis)
        Me.Panel1.Controls.Add(Me.btn5cedis)
        Me.Panel1.Controls.Add(Me.btn1cedi)
        Me.Panel1.Controls.Add(Me.btn2cedis)
        Me.Panel1.Controls.Add(Me.btn20cedis)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtBarcode)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(3, 373)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(966, 256)
        Me.Panel1.TabIndex = 0
        '
        'txtReceiptNo
        '
        Me.txtReceiptNo.Location = New System.Drawing.Point(203, 23)
        Me.txtReceiptNo.Name = "txtReceiptNo"
        Me.txtReceiptNo.Size = New System.Drawing.Size(100, 29)
        Me.txtReceiptNo.TabIndex = 28
        Me.txtReceiptNo.Visible = False
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(886, 10)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 31)
        Me.btnSearch.TabIndex = 27
        Me.btnSearch.Text = "Select"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(473, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 22)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Product"
        '
        'txtProductName
        '
        Me.txtProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtProductName.Location = New System.Drawing.Point(580, 9)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(302, 31)
        Me.txtProductName.TabIndex = 23
        '
        'btn50cedis
        '
        Me.btn50cedis.BackColor = System.Drawing.Color.CornflowerBlue
        Me.btn50cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn50cedis.ForeColor = System.Drawing.Color.White
        Me.btn50cedis.Location = New System.Drawing.Point(131, 185)
        Me.btn50cedis.Name = "btn50cedis"
        Me.btn50cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn50cedis.TabIndex = 22
        Me.btn50cedis.Text = "50"
        Me.btn50cedis.UseVisualStyleBackColor = False
        '
        'btn5cedis
        '
        Me.btn5cedis.BackColor = System.Drawing.Color.Blue
        Me.btn5cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5cedis.ForeColor = System.Drawing.Color.White
        Me.btn5cedis.Location = New System.Drawing.Point(228, 126)
        Me.btn5cedis.Name = "btn5cedis"
        Me.btn5cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn5cedis.TabIndex = 21
        Me.btn5cedis.Text = "5"
        Me.btn5cedis.UseVisualStyleBackColor = False
        '
        'btn1cedi
        '
        Me.btn1cedi.BackColor = System.Drawing.Color.Red
        Me.btn1cedi.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1cedi.ForeColor = System.Drawing.Color.White
        Me.btn1cedi.Location = New System.Drawing.Point(25, 128)
        Me.btn1cedi.Name = "btn1cedi"
        Me.btn1cedi.Size = New System.Drawing.Size(76, 50)
        Me.btn1cedi.TabIndex = 20
        Me.btn1cedi.Text = "1"
        Me.btn1cedi.UseVisualStyleBackColor = False
        '
        'btn2cedis
        '
        Me.btn2cedis.BackColor = System.Drawing.Color.Tomato
        Me.btn2cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2cedis.ForeColor = System.Drawing.Color.White
        Me.btn2cedis.Location = New System.Drawing.Point(131, 128)
        Me.btn2cedis.Name = "btn2cedis"
        Me.btn2cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn2cedis.TabIndex = 19
        Me.btn2cedis.Text = "2"
        Me.btn2cedis.UseVisualStyleBackColor = False
        '
        'btn10cedis
        '
        Me.btn10cedis.BackColor = System.Drawing.Color.Green
        Me.btn10cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn10cedis.ForeColor = System.Drawing.Color.White
        Me.btn10cedis.Location = New System.Drawing.Point(324, 28)
        Me.btn10cedis.Name = "btn10cedis"
        Me.btn10cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn10cedis.TabIndex = 17
        Me.btn10cedis.Text = "10"
        Me.btn10cedis.UseVisualStyleBackColor = False
        '
        'btn20cedis
        '
        Me.btn20cedis.BackColor = System.Drawing.Color.CadetBlue
        Me.btn20cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn20cedis.ForeColor = System.Drawing.Color.White
        Me.btn20cedis.Location = New System.Drawing.Point(25, 185)
        Me.btn20cedis.Name = "btn20cedis"
        Me.btn20cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn20cedis.TabIndex = 16
        Me.btn20cedis.Text = "20"
        Me.btn20cedis.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(9, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(77, 22)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Barcode"
        '
        'txtBarcode
        '
        Me.txtBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtBarcode.Location = New System.Drawing.Point(111, 9)
        Me.txtBarcode.Name = "txtBarcode"
        Me.txtBarcode.Size = New System.Drawing.Size(316, 31)
        Me.txtBarcode.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btn200cedis)
        Me.GroupBox1.Controls.Add(Me.btn100cedis)
        Me.GroupBox1.Controls.Add(Me.btn10cedis)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(417, 151)
        Me.GroupBox1.TabIndex = 25
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Currency"
        '
        'btn200cedis
        '
        Me.btn200cedis.BackColor = System.Drawing.Color.Crimson
        Me.btn200cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn200cedis.ForeColor = System.Drawing.Color.White
        Me.btn200cedis.Location = New System.Drawing.Point(324, 87)
        Me.btn200cedis.Name = "btn200cedis"
        Me.btn200cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn200cedis.TabIndex = 17
        Me.btn200cedis.Text = "200"
        Me.btn200cedis.UseVisualStyleBackColor = False
        '
        'btn100cedis
        '
        Me.btn100cedis.BackColor = System.Drawing.Color.Coral
        Me.btn100cedis.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn100cedis.ForeColor = System.Drawing.Color.White
        Me.btn100cedis.Location = New System.Drawing.Point(218, 87)
        Me.btn100cedis.Name = "btn100cedis"
        Me.btn100cedis.Size = New System.Drawing.Size(76, 50)
        Me.btn100cedis.TabIndex = 22
        Me.btn100cedis.Text = "100"
        Me.btn100cedis.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtReceiptNo)
        Me.GroupBox2.Controls.Add(Me.lblItemCode)
        Me.GroupBox2.Controls.Add(Me.btnSave)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblTotalCost)
        Me.GroupBox2.Controls.Add(Me.txtAmtReceived)
        Me.GroupBox2.Controls.Add(Me.lblBalance)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(477, 99)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(480, 148)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totals"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Green
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(327, 104)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(124, 40)
        Me.btnSave.TabIndex = 28
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(29, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Amt Received"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Total Cost"
        '
        'lblTotalCost
        '
        Me.lblTotalCost.AutoSize = True
        Me.lblTotalCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCost.ForeColor = System.Drawing.Color.Red
        Me.lblTotalCost.Location = New System.Drawing.Point(143, 33)
        Me.lblTotalCost.Name = "lblTotalCost"
        Me.lblTotalCost.Size = New System.Drawing.Size(24, 25)
        Me.lblTotalCost.TabIndex = 2
        Me.lblTotalCost.Text = "0"
        '
        'txtAmtReceived
        '
        Me.txtAmtReceived.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.txtAmtReceived.Location = New System.Drawing.Point(148, 67)
        Me.txtAmtReceived.Name = "txtAmtReceived"
        Me.txtAmtReceived.Size = New System.Drawing.Size(303, 31)
        Me.txtAmtReceived.TabIndex = 4
        Me.txtAmtReceived.Text = "0"
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!)
        Me.lblBalance.ForeColor = System.Drawing.Color.Blue
        Me.lblBalance.Location = New System.Drawing.Point(143, 111)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(24, 25)
        Me.lblBalance.TabIndex = 11
        Me.lblBalance.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(29, 111)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Balance"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'lblItemCode
        '
        Me.lblItemCode.Location = New System.Drawing.Point(309, 23)
        Me.lblItemCode.Name = "lblItemCode"
        Me.lblItemCode.Size = New System.Drawing.Size(100, 29)
        Me.lblItemCode.TabIndex = 29
        Me.lblItemCode.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 22)
        Me.Label5.TabIndex = 59
        Me.Label5.Text = "Class"
        '
        'cboClass
        '
        Me.cboClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(111, 53)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(316, 32)
        Me.cboClass.TabIndex = 58
        '
        'cboCustomerName
        '
        Me.cboCustomerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboCustomerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboCustomerName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustomerName.FormattingEnabled = True
        Me.cboCustomerName.Location = New System.Drawing.Point(580, 56)
        Me.cboCustomerName.Name = "cboCustomerName"
        Me.cboCustomerName.Size = New System.Drawing.Size(300, 32)
        Me.cboCustomerName.TabIndex = 57
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(473, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 22)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Student"
        '
        'frmSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(972, 632)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.KeyPreview = True
        Me.Name = "frmSale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sell"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAmtReceived As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalCost As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btn100cedis As System.Windows.Forms.Button
    Friend WithEvents btn50cedis As System.Windows.Forms.Button
    Friend WithEvents btn5cedis As System.Windows.Forms.Button
    Friend WithEvents btn1cedi As System.Windows.Forms.Button
    Friend WithEvents btn2cedis As System.Windows.Forms.Button
    Friend WithEvents btn200cedis As System.Windows.Forms.Button
    Friend WithEvents btn10cedis As System.Windows.Forms.Button
    Friend WithEvents btn20cedis As System.Windows.Forms.Button
    Friend WithEvents tlp As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtProductName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtReceiptNo As System.Windows.Forms.TextBox
    Friend WithEvents lblItemCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomerName As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
End Class

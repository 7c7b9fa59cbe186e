<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddVendor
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rtbCity = New System.Windows.Forms.RichTextBox()
        Me.rtbBizNature = New System.Windows.Forms.RichTextBox()
        Me.lsbIndustry = New System.Windows.Forms.CheckedListBox()
        Me.lblSuppierSite = New System.Windows.Forms.Label()
        Me.rtbSuppierSite = New System.Windows.Forms.RichTextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rtbVAT = New System.Windows.Forms.RichTextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rtbTIN = New System.Windows.Forms.RichTextBox()
        Me.rtbCellPhone = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbKClearForm = New System.Windows.Forms.LinkLabel()
        Me.rtbWebsite = New System.Windows.Forms.RichTextBox()
        Me.lblClientPrefixID = New System.Windows.Forms.TextBox()
        Me.rtbEmail2 = New System.Windows.Forms.RichTextBox()
        Me.rtbEmail1 = New System.Windows.Forms.RichTextBox()
        Me.txtRegion = New System.Windows.Forms.TextBox()
        Me.rtbFax = New System.Windows.Forms.RichTextBox()
        Me.txtClientID = New System.Windows.Forms.TextBox()
        Me.rtbTel2 = New System.Windows.Forms.RichTextBox()
        Me.rtbTel1 = New System.Windows.Forms.RichTextBox()
        Me.rtbPostalAddress = New System.Windows.Forms.RichTextBox()
        Me.rtbAddress = New System.Windows.Forms.RichTextBox()
        Me.rtbBusinessName = New System.Windows.Forms.RichTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblClientType = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cboRegion = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.grbAction = New System.Windows.Forms.GroupBox()
        Me.rdbAdd = New System.Windows.Forms.RadioButton()
        Me.rdbEdit = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLast = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnFirst = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lsbClients = New System.Windows.Forms.ListView()
        Me.colHeaderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colHeaderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.btnSearchID = New System.Windows.Forms.Button()
        Me.rtbIndexNo = New System.Windows.Forms.RichTextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnSearchName = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rtbFirstName = New System.Windows.Forms.RichTextBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.grbAction.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(916, 649)
        Me.Panel1.TabIndex = 160
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(916, 649)
        Me.TabControl1.TabIndex = 121
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1.Size = New System.Drawing.Size(908, 620)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Vendor Info"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DimGray
        Me.GroupBox2.Controls.Add(Me.rtbCity)
        Me.GroupBox2.Controls.Add(Me.rtbBizNature)
        Me.GroupBox2.Controls.Add(Me.lsbIndustry)
        Me.GroupBox2.Controls.Add(Me.lblSuppierSite)
        Me.GroupBox2.Controls.Add(Me.rtbSuppierSite)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.rtbVAT)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.rtbTIN)
        Me.GroupBox2.Controls.Add(Me.rtbCellPhone)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbKClearForm)
        Me.GroupBox2.Controls.Add(Me.rtbWebsite)
        Me.GroupBox2.Controls.Add(Me.lblClientPrefixID)
        Me.GroupBox2.Controls.Add(Me.rtbEmail2)
        Me.GroupBox2.Controls.Add(Me.rtbEmail1)
        Me.GroupBox2.Controls.Add(Me.txtRegion)
        Me.GroupBox2.Controls.Add(Me.rtbFax)
        Me.GroupBox2.Controls.Add(Me.txtClientID)
        Me.GroupBox2.Controls.Add(Me.rtbTel2)
        Me.GroupBox2.Controls.Add(Me.rtbTel1)
        Me.GroupBox2.Controls.Add(Me.rtbPostalAddress)
        Me.GroupBox2.Controls.Add(Me.rtbAddress)
        Me.GroupBox2.Controls.Add(Me.rtbBusinessName)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.lblClientType)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.cboRegion)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.White
        Me.GroupBox2.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(900, 612)
        Me.GroupBox2.TabIndex = 120
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Supplier Details"
        '
        'rtbCity
        '
        Me.rtbCity.BackColor = System.Drawing.Color.White
        Me.rtbCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbCity.Location = New System.Drawing.Point(536, 162)
        Me.rtbCity.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbCity.Multiline = False
        Me.rtbCity.Name = "rtbCity"
        Me.rtbCity.Size = New System.Drawing.Size(267, 30)
        Me.rtbCity.TabIndex = 256
        Me.rtbCity.Text = ""
        '
        'rtbBizNature
        '
        Me.rtbBizNature.BackColor = System.Drawing.Color.White
        Me.rtbBizNature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbBizNature.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbBizNature.Location = New System.Drawing.Point(532, 300)
        Me.rtbBizNature.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbBizNature.Multiline = False
        Me.rtbBizNature.Name = "rtbBizNature"
        Me.rtbBizNature.Size = New System.Drawing.Size(267, 30)
        Me.rtbBizNature.TabIndex = 255
        Me.rtbBizNature.Text = ""
        '
        'lsbIndustry
        '
        Me.lsbIndustry.CheckOnClick = True
        Me.lsbIndustry.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbIndustry.FormattingEnabled = True
        Me.lsbIndustry.Location = New System.Drawing.Point(176, 300)
        Me.lsbIndustry.Margin = New System.Windows.Forms.Padding(4)
        Me.lsbIndustry.Name = "lsbIndustry"
        Me.lsbIndustry.Size = New System.Drawing.Size(188, 94)
        Me.lsbIndustry.TabIndex = 254
        '
        'lblSuppierSite
        '
        Me.lblSuppierSite.AutoSize = True
        Me.lblSuppierSite.BackColor = System.Drawing.Color.Transparent
        Me.lblSuppierSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuppierSite.ForeColor = System.Drawing.Color.White
        Me.lblSuppierSite.Location = New System.Drawing.Point(416, 601)
        Me.lblSuppierSite.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSuppierSite.Name = "lblSuppierSite"
        Me.lblSuppierSite.Size = New System.Drawing.Size(104, 20)
        Me.lblSuppierSite.TabIndex = 200
        Me.lblSuppierSite.Text = "Supplier Site"
        '
        'rtbSuppierSite
        '
        Me.rtbSuppierSite.BackColor = System.Drawing.Color.White
        Me.rtbSuppierSite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbSuppierSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbSuppierSite.Location = New System.Drawing.Point(532, 593)
        Me.rtbSuppierSite.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbSuppierSite.Multiline = False
        Me.rtbSuppierSite.Name = "rtbSuppierSite"
        Me.rtbSuppierSite.Size = New System.Drawing.Size(269, 30)
        Me.rtbSuppierSite.TabIndex = 17
        Me.rtbSuppierSite.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(40, 593)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 20)
        Me.Label8.TabIndex = 198
        Me.Label8.Text = "Supplier VAT"
        '
        'rtbVAT
        '
        Me.rtbVAT.BackColor = System.Drawing.Color.White
        Me.rtbVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbVAT.Location = New System.Drawing.Point(176, 591)
        Me.rtbVAT.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbVAT.Multiline = False
        Me.rtbVAT.Name = "rtbVAT"
        Me.rtbVAT.Size = New System.Drawing.Size(189, 30)
        Me.rtbVAT.TabIndex = 16
        Me.rtbVAT.Text = ""
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(421, 555)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(101, 20)
        Me.Label7.TabIndex = 196
        Me.Label7.Text = "Supplier TIN"
        '
        'rtbTIN
        '
        Me.rtbTIN.BackColor = System.Drawing.Color.White
        Me.rtbTIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTIN.Location = New System.Drawing.Point(533, 551)
        Me.rtbTIN.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbTIN.Multiline = False
        Me.rtbTIN.Name = "rtbTIN"
        Me.rtbTIN.Size = New System.Drawing.Size(268, 30)
        Me.rtbTIN.TabIndex = 15
        Me.rtbTIN.Text = ""
        '
        'rtbCellPhone
        '
        Me.rtbCellPhone.Location = New System.Drawing.Point(176, 452)
        Me.rtbCellPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbCellPhone.Mask = "0000000000,0000000000"
        Me.rtbCellPhone.Name = "rtbCellPhone"
        Me.rtbCellPhone.Size = New System.Drawing.Size(188, 26)
        Me.rtbCellPhone.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(60, 454)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.TabIndex = 153
        Me.Label5.Text = "Cell Phone"
        '
        'lbKClearForm
        '
        Me.lbKClearForm.AutoSize = True
        Me.lbKClearForm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKClearForm.LinkColor = System.Drawing.Color.White
        Me.lbKClearForm.Location = New System.Drawing.Point(651, 41)
        Me.lbKClearForm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbKClearForm.Name = "lbKClearForm"
        Me.lbKClearForm.Size = New System.Drawing.Size(78, 18)
        Me.lbKClearForm.TabIndex = 148
        Me.lbKClearForm.TabStop = True
        Me.lbKClearForm.Text = "Clear form"
        '
        'rtbWebsite
        '
        Me.rtbWebsite.BackColor = System.Drawing.Color.White
        Me.rtbWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbWebsite.Location = New System.Drawing.Point(533, 502)
        Me.rtbWebsite.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbWebsite.Multiline = False
        Me.rtbWebsite.Name = "rtbWebsite"
        Me.rtbWebsite.Size = New System.Drawing.Size(268, 30)
        Me.rtbWebsite.TabIndex = 13
        Me.rtbWebsite.Text = ""
        '
        'lblClientPrefixID
        '
        Me.lblClientPrefixID.BackColor = System.Drawing.Color.White
        Me.lblClientPrefixID.Enabled = False
        Me.lblClientPrefixID.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientPrefixID.ForeColor = System.Drawing.Color.Black
        Me.lblClientPrefixID.Location = New System.Drawing.Point(176, 68)
        Me.lblClientPrefixID.Margin = New System.Windows.Forms.Padding(4)
        Me.lblClientPrefixID.Name = "lblClientPrefixID"
        Me.lblClientPrefixID.ReadOnly = True
        Me.lblClientPrefixID.Size = New System.Drawing.Size(191, 26)
        Me.lblClientPrefixID.TabIndex = 0
        Me.lblClientPrefixID.Text = "P/SomeCode/100001"
        '
        'rtbEmail2
        '
        Me.rtbEmail2.BackColor = System.Drawing.Color.White
        Me.rtbEmail2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbEmail2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbEmail2.Location = New System.Drawing.Point(176, 550)
        Me.rtbEmail2.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbEmail2.Multiline = False
        Me.rtbEmail2.Name = "rtbEmail2"
        Me.rtbEmail2.Size = New System.Drawing.Size(188, 30)
        Me.rtbEmail2.TabIndex = 14
        Me.rtbEmail2.Text = ""
        '
        'rtbEmail1
        '
        Me.rtbEmail1.BackColor = System.Drawing.Color.White
        Me.rtbEmail1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbEmail1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbEmail1.Location = New System.Drawing.Point(535, 452)
        Me.rtbEmail1.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbEmail1.Multiline = False
        Me.rtbEmail1.Name = "rtbEmail1"
        Me.rtbEmail1.Size = New System.Drawing.Size(267, 30)
        Me.rtbEmail1.TabIndex = 11
        Me.rtbEmail1.Text = ""
        '
        'txtRegion
        '
        Me.txtRegion.Location = New System.Drawing.Point(809, 602)
        Me.txtRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.Size = New System.Drawing.Size(132, 26)
        Me.txtRegion.TabIndex = 147
        Me.txtRegion.Visible = False
        '
        'rtbFax
        '
        Me.rtbFax.BackColor = System.Drawing.Color.White
        Me.rtbFax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFax.Location = New System.Drawing.Point(176, 501)
        Me.rtbFax.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbFax.Multiline = False
        Me.rtbFax.Name = "rtbFax"
        Me.rtbFax.Size = New System.Drawing.Size(188, 30)
        Me.rtbFax.TabIndex = 12
        Me.rtbFax.Text = ""
        '
        'txtClientID
        '
        Me.txtClientID.Location = New System.Drawing.Point(809, 587)
        Me.txtClientID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtClientID.Name = "txtClientID"
        Me.txtClientID.Size = New System.Drawing.Size(132, 26)
        Me.txtClientID.TabIndex = 146
        Me.txtClientID.Visible = False
        '
        'rtbTel2
        '
        Me.rtbTel2.BackColor = System.Drawing.Color.White
        Me.rtbTel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbTel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTel2.Location = New System.Drawing.Point(535, 406)
        Me.rtbTel2.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbTel2.Multiline = False
        Me.rtbTel2.Name = "rtbTel2"
        Me.rtbTel2.Size = New System.Drawing.Size(267, 30)
        Me.rtbTel2.TabIndex = 9
        Me.rtbTel2.Text = ""
        '
        'rtbTel1
        '
        Me.rtbTel1.BackColor = System.Drawing.Color.White
        Me.rtbTel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbTel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbTel1.Location = New System.Drawing.Point(176, 407)
        Me.rtbTel1.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbTel1.Multiline = False
        Me.rtbTel1.Name = "rtbTel1"
        Me.rtbTel1.Size = New System.Drawing.Size(188, 30)
        Me.rtbTel1.TabIndex = 8
        Me.rtbTel1.Text = ""
        '
        'rtbPostalAddress
        '
        Me.rtbPostalAddress.BackColor = System.Drawing.Color.White
        Me.rtbPostalAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbPostalAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbPostalAddress.Location = New System.Drawing.Point(175, 254)
        Me.rtbPostalAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbPostalAddress.Multiline = False
        Me.rtbPostalAddress.Name = "rtbPostalAddress"
        Me.rtbPostalAddress.Size = New System.Drawing.Size(627, 30)
        Me.rtbPostalAddress.TabIndex = 5
        Me.rtbPostalAddress.Text = ""
        '
        'rtbAddress
        '
        Me.rtbAddress.BackColor = System.Drawing.Color.White
        Me.rtbAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbAddress.Location = New System.Drawing.Point(175, 206)
        Me.rtbAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbAddress.Multiline = False
        Me.rtbAddress.Name = "rtbAddress"
        Me.rtbAddress.Size = New System.Drawing.Size(627, 30)
        Me.rtbAddress.TabIndex = 4
        Me.rtbAddress.Text = ""
        '
        'rtbBusinessName
        '
        Me.rtbBusinessName.BackColor = System.Drawing.Color.White
        Me.rtbBusinessName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.rtbBusinessName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbBusinessName.Location = New System.Drawing.Point(176, 113)
        Me.rtbBusinessName.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbBusinessName.Multiline = False
        Me.rtbBusinessName.Name = "rtbBusinessName"
        Me.rtbBusinessName.Size = New System.Drawing.Size(625, 30)
        Me.rtbBusinessName.TabIndex = 1
        Me.rtbBusinessName.Text = ""
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(85, 297)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 20)
        Me.Label3.TabIndex = 125
        Me.Label3.Text = "Industry"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(377, 300)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 20)
        Me.Label2.TabIndex = 124
        Me.Label2.Text = "Nature of Business"
        '
        'lblClientType
        '
        Me.lblClientType.AutoSize = True
        Me.lblClientType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientType.ForeColor = System.Drawing.Color.Red
        Me.lblClientType.Location = New System.Drawing.Point(173, 126)
        Me.lblClientType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblClientType.Name = "lblClientType"
        Me.lblClientType.Size = New System.Drawing.Size(92, 20)
        Me.lblClientType.TabIndex = 118
        Me.lblClientType.Text = "Corporate"
        Me.lblClientType.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(29, 118)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 20)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "Business Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(75, 71)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 20)
        Me.Label16.TabIndex = 109
        Me.Label16.Text = "Client ID"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(457, 508)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 20)
        Me.Label11.TabIndex = 121
        Me.Label11.Text = "Website"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(1065, 233)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(128, 26)
        Me.TextBox1.TabIndex = 111
        Me.TextBox1.WordWrap = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(423, 411)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "Telephone 2"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(397, 454)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(132, 20)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Email Address 1"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(47, 406)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 20)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Telephone 1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(23, 551)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(132, 20)
        Me.Label20.TabIndex = 27
        Me.Label20.Text = "Email Address 2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(32, 263)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(123, 20)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "Postal Address"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(87, 502)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 20)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Fax No."
        '
        'cboRegion
        '
        Me.cboRegion.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboRegion.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboRegion.BackColor = System.Drawing.Color.White
        Me.cboRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegion.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cboRegion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegion.FormattingEnabled = True
        Me.cboRegion.Items.AddRange(New Object() {"Ashanti", "Brong Ahafo", "Central", "Eastern", "Greater Accra", "Northern", "Upper East", "Upper West", "Volta", "Western"})
        Me.cboRegion.Location = New System.Drawing.Point(176, 160)
        Me.cboRegion.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRegion.Name = "cboRegion"
        Me.cboRegion.Size = New System.Drawing.Size(189, 28)
        Me.cboRegion.TabIndex = 2
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(17, 212)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 20)
        Me.Label23.TabIndex = 18
        Me.Label23.Text = "Physical Address"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(88, 164)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(61, 20)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Region"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(488, 165)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 20)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "City"
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.White
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnAdd.Image = My.Resources.Resources.add
        Me.btnAdd.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdd.Location = New System.Drawing.Point(4, 4)
        Me.btnAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(103, 49)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = "Add"
        Me.btnAdd.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.White
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSave.Image = My.Resources.Resources.save_on
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.Location = New System.Drawing.Point(115, 4)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(97, 49)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 83.43949!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.56051!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 350.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 2, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.grbAction, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(4, 661)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 65.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(916, 65)
        Me.TableLayoutPanel4.TabIndex = 161
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 51.17647!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 48.82353!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnDelete, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnSave, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(569, 4)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(343, 57)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.White
        Me.btnDelete.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDelete.Image = My.Resources.Resources.delete_on
        Me.btnDelete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.Location = New System.Drawing.Point(220, 4)
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(119, 49)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'grbAction
        '
        Me.grbAction.Controls.Add(Me.rdbAdd)
        Me.grbAction.Controls.Add(Me.rdbEdit)
        Me.grbAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbAction.Location = New System.Drawing.Point(4, 4)
        Me.grbAction.Margin = New System.Windows.Forms.Padding(4)
        Me.grbAction.Name = "grbAction"
        Me.grbAction.Padding = New System.Windows.Forms.Padding(4)
        Me.grbAction.Size = New System.Drawing.Size(205, 57)
        Me.grbAction.TabIndex = 145
        Me.grbAction.TabStop = False
        Me.grbAction.Text = "Mode"
        Me.grbAction.Visible = False
        '
        'rdbAdd
        '
        Me.rdbAdd.AutoSize = True
        Me.rdbAdd.ForeColor = System.Drawing.Color.Black
        Me.rdbAdd.Location = New System.Drawing.Point(36, 60)
        Me.rdbAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbAdd.Name = "rdbAdd"
        Me.rdbAdd.Size = New System.Drawing.Size(122, 24)
        Me.rdbAdd.TabIndex = 1
        Me.rdbAdd.TabStop = True
        Me.rdbAdd.Text = "New Record"
        Me.rdbAdd.UseVisualStyleBackColor = True
        '
        'rdbEdit
        '
        Me.rdbEdit.AutoSize = True
        Me.rdbEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbEdit.ForeColor = System.Drawing.Color.Black
        Me.rdbEdit.Location = New System.Drawing.Point(39, 28)
        Me.rdbEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbEdit.Name = "rdbEdit"
        Me.rdbEdit.Size = New System.Drawing.Size(118, 24)
        Me.rdbEdit.TabIndex = 0
        Me.rdbEdit.TabStop = True
        Me.rdbEdit.Text = "Edit Record"
        Me.rdbEdit.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 73.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(924, 730)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.Color.Black
        Me.btnLast.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnLast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLast.ForeColor = System.Drawing.Color.White
        Me.btnLast.Location = New System.Drawing.Point(256, 4)
        Me.btnLast.Margin = New System.Windows.Forms.Padding(4)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(79, 36)
        Me.btnLast.TabIndex = 122
        Me.btnLast.Text = ">>"
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Black
        Me.btnNext.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnNext.Enabled = False
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(172, 4)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(76, 36)
        Me.btnNext.TabIndex = 121
        Me.btnNext.Text = ">"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 4
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnLast, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnNext, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnPrevious, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnFirst, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(4, 195)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 44.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(339, 44)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.Color.Black
        Me.btnPrevious.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrevious.Enabled = False
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(88, 4)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(76, 36)
        Me.btnPrevious.TabIndex = 120
        Me.btnPrevious.Text = "<"
        Me.btnPrevious.UseVisualStyleBackColor = False
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.Color.Black
        Me.btnFirst.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFirst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFirst.ForeColor = System.Drawing.Color.White
        Me.btnFirst.Location = New System.Drawing.Point(4, 4)
        Me.btnFirst.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(76, 36)
        Me.btnFirst.TabIndex = 118
        Me.btnFirst.Text = "<<"
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.DimGray
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lsbClients, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.GroupBox5, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 106.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 52.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 41.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(347, 730)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lsbClients
        '
        Me.lsbClients.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.lsbClients.AllowColumnReorder = True
        Me.lsbClients.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colHeaderID, Me.colHeaderName})
        Me.lsbClients.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsbClients.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsbClients.ForeColor = System.Drawing.Color.Navy
        Me.lsbClients.FullRowSelect = True
        Me.lsbClients.GridLines = True
        Me.lsbClients.HideSelection = False
        Me.lsbClients.Location = New System.Drawing.Point(4, 247)
        Me.lsbClients.Margin = New System.Windows.Forms.Padding(4)
        Me.lsbClients.MultiSelect = False
        Me.lsbClients.Name = "lsbClients"
        Me.lsbClients.Size = New System.Drawing.Size(339, 479)
        Me.lsbClients.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lsbClients.TabIndex = 158
        Me.lsbClients.UseCompatibleStateImageBehavior = False
        Me.lsbClients.View = System.Windows.Forms.View.Details
        '
        'colHeaderID
        '
        Me.colHeaderID.Text = "ID"
        Me.colHeaderID.Width = 94
        '
        'colHeaderName
        '
        Me.colHeaderName.Text = "Supplier Name"
        Me.colHeaderName.Width = 300
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.Color.White
        Me.GroupBox8.Controls.Add(Me.btnSearchID)
        Me.GroupBox8.Controls.Add(Me.rtbIndexNo)
        Me.GroupBox8.Controls.Add(Me.Label61)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.ForeColor = System.Drawing.Color.Black
        Me.GroupBox8.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(339, 77)
        Me.GroupBox8.TabIndex = 156
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Search Supplier By ID"
        '
        'btnSearchID
        '
        Me.btnSearchID.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchID.ForeColor = System.Drawing.Color.White
        Me.btnSearchID.Image = My.Resources.Resources.Search_icon
        Me.btnSearchID.Location = New System.Drawing.Point(291, 27)
        Me.btnSearchID.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchID.Name = "btnSearchID"
        Me.btnSearchID.Size = New System.Drawing.Size(59, 36)
        Me.btnSearchID.TabIndex = 127
        Me.btnSearchID.UseVisualStyleBackColor = True
        '
        'rtbIndexNo
        '
        Me.rtbIndexNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbIndexNo.Location = New System.Drawing.Point(142, 38)
        Me.rtbIndexNo.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbIndexNo.Multiline = False
        Me.rtbIndexNo.Name = "rtbIndexNo"
        Me.rtbIndexNo.Size = New System.Drawing.Size(152, 25)
        Me.rtbIndexNo.TabIndex = 126
        Me.rtbIndexNo.Text = ""
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(11, 38)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(74, 20)
        Me.Label61.TabIndex = 125
        Me.Label61.Text = "Client ID"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.White
        Me.GroupBox5.Controls.Add(Me.btnSearchName)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.rtbFirstName)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Black
        Me.GroupBox5.Location = New System.Drawing.Point(4, 89)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(339, 98)
        Me.GroupBox5.TabIndex = 157
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Search Supplier By Name"
        '
        'btnSearchName
        '
        Me.btnSearchName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchName.ForeColor = System.Drawing.Color.White
        Me.btnSearchName.Image = My.Resources.Resources.Search_icon
        Me.btnSearchName.Location = New System.Drawing.Point(295, 39)
        Me.btnSearchName.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchName.Name = "btnSearchName"
        Me.btnSearchName.Size = New System.Drawing.Size(59, 36)
        Me.btnSearchName.TabIndex = 128
        Me.btnSearchName.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(2, 55)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 20)
        Me.Label6.TabIndex = 129
        Me.Label6.Text = "Supplier Name"
        '
        'rtbFirstName
        '
        Me.rtbFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbFirstName.Location = New System.Drawing.Point(142, 52)
        Me.rtbFirstName.Margin = New System.Windows.Forms.Padding(4)
        Me.rtbFirstName.Multiline = False
        Me.rtbFirstName.Name = "rtbFirstName"
        Me.rtbFirstName.Size = New System.Drawing.Size(152, 25)
        Me.rtbFirstName.TabIndex = 126
        Me.rtbFirstName.Text = ""
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Margin = New System.Windows.Forms.Padding(4)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.TableLayoutPanel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TableLayoutPanel3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1276, 730)
        Me.SplitContainer1.SplitterDistance = 347
        Me.SplitContainer1.SplitterWidth = 5
        Me.SplitContainer1.TabIndex = 3
        '
        'frmAddVendor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1276, 730)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmAddVendor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add & Modify Supplier"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.grbAction.ResumeLayout(False)
        Me.grbAction.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lsbClients As System.Windows.Forms.ListView
    Friend WithEvents colHeaderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHeaderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchID As System.Windows.Forms.Button
    Friend WithEvents rtbIndexNo As System.Windows.Forms.RichTextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchName As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents rtbFirstName As System.Windows.Forms.RichTextBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbKClearForm As System.Windows.Forms.LinkLabel
    Friend WithEvents rtbWebsite As System.Windows.Forms.RichTextBox
    Friend WithEvents lblClientPrefixID As System.Windows.Forms.TextBox
    Friend WithEvents rtbEmail2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbEmail1 As System.Windows.Forms.RichTextBox
    Friend WithEvents txtRegion As System.Windows.Forms.TextBox
    Friend WithEvents rtbFax As System.Windows.Forms.RichTextBox
    Friend WithEvents txtClientID As System.Windows.Forms.TextBox
    Friend WithEvents rtbTel2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbTel1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbPostalAddress As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbAddress As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbBusinessName As System.Windows.Forms.RichTextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblClientType As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents rtbCellPhone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents rtbTIN As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSuppierSite As System.Windows.Forms.Label
    Friend WithEvents rtbSuppierSite As System.Windows.Forms.RichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtbVAT As System.Windows.Forms.RichTextBox
    Friend WithEvents grbAction As System.Windows.Forms.GroupBox
    Friend WithEvents rdbAdd As System.Windows.Forms.RadioButton
    Friend WithEvents rdbEdit As System.Windows.Forms.RadioButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lsbIndustry As System.Windows.Forms.CheckedListBox
    Friend WithEvents rtbBizNature As System.Windows.Forms.RichTextBox
    Friend WithEvents rtbCity As System.Windows.Forms.RichTextBox
End Class

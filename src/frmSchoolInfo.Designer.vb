<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSchoolInfo
    Inherits BaseCodeForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSchoolInfo))
        Me.picPhoto = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtSchoolID = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdModify = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbUndo = New System.Windows.Forms.ToolStripButton()
        Me.stbRedo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.stbCut = New System.Windows.Forms.ToolStripButton()
        Me.stbCopy = New System.Windows.Forms.ToolStripButton()
        Me.stbPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.txtPostal = New System.Windows.Forms.RichTextBox()
        Me.txtWebAddress = New System.Windows.Forms.RichTextBox()
        Me.txtEmailAddress = New System.Windows.Forms.RichTextBox()
        Me.txtFax = New System.Windows.Forms.RichTextBox()
        Me.txtTel = New System.Windows.Forms.RichTextBox()
        Me.txtLocation = New System.Windows.Forms.RichTextBox()
        Me.txtSchoolName = New System.Windows.Forms.RichTextBox()
        Me.btnChangePix = New System.Windows.Forms.Button()
        Me.ofdSelectPhoto = New System.Windows.Forms.OpenFileDialog()
        Me.txtFilePath = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkPrimary = New System.Windows.Forms.CheckBox()
        Me.chkJHS = New System.Windows.Forms.CheckBox()
        Me.chkSHS = New System.Windows.Forms.CheckBox()
        Me.txtMotto = New System.Windows.Forms.RichTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'picPhoto
        '
        Me.picPhoto.ErrorImage = CType(resources.GetObject("picPhoto.ErrorImage"), System.Drawing.Image)
        Me.picPhoto.Image = CType(resources.GetObject("picPhoto.Image"), System.Drawing.Image)
        Me.picPhoto.Location = New System.Drawing.Point(131, 34)
        Me.picPhoto.Name = "picPhoto"
        Me.picPhoto.Size = New System.Drawing.Size(153, 121)
        Me.picPhoto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picPhoto.TabIndex = 39
        Me.picPhoto.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 217)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 14)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Location"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 381)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 14)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Postal Address"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(18, 355)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 14)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "Web Address"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 326)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 14)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Email Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 299)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Fax Nos."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(18, 188)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 14)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "School Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(18, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 14)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Telephone 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "ID"
        '
        'txtSchoolID
        '
        Me.txtSchoolID.Enabled = False
        Me.txtSchoolID.Location = New System.Drawing.Point(131, 161)
        Me.txtSchoolID.Name = "txtSchoolID"
        Me.txtSchoolID.Size = New System.Drawing.Size(63, 20)
        Me.txtSchoolID.TabIndex = 38
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdModify, Me.ToolStripSeparator2, Me.stbUndo, Me.stbRedo, Me.ToolStripSeparator4, Me.stbCut, Me.stbCopy, Me.stbPaste, Me.ToolStripSeparator7, Me.ToolStripButton9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(476, 25)
        Me.ToolStrip1.TabIndex = 40
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdModify
        '
        Me.cmdModify.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdModify.Image = CType(resources.GetObject("cmdModify.Image"), System.Drawing.Image)
        Me.cmdModify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(23, 22)
        Me.cmdModify.Text = "ToolStripButton1"
        Me.cmdModify.ToolTipText = "Save"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'stbUndo
        '
        Me.stbUndo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbUndo.Image = CType(resources.GetObject("stbUndo.Image"), System.Drawing.Image)
        Me.stbUndo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbUndo.Name = "stbUndo"
        Me.stbUndo.Size = New System.Drawing.Size(23, 22)
        Me.stbUndo.Text = "ToolStripButton3"
        Me.stbUndo.ToolTipText = "Undo"
        '
        'stbRedo
        '
        Me.stbRedo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbRedo.Image = CType(resources.GetObject("stbRedo.Image"), System.Drawing.Image)
        Me.stbRedo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbRedo.Name = "stbRedo"
        Me.stbRedo.Size = New System.Drawing.Size(23, 22)
        Me.stbRedo.Text = "ToolStripButton4"
        Me.stbRedo.ToolTipText = "Redo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'stbCut
        '
        Me.stbCut.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCut.Image = CType(resources.GetObject("stbCut.Image"), System.Drawing.Image)
        Me.stbCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCut.Name = "stbCut"
        Me.stbCut.Size = New System.Drawing.Size(23, 22)
        Me.stbCut.Text = "ToolStripButton5"
        Me.stbCut.ToolTipText = "Cut"
        '
        'stbCopy
        '
        Me.stbCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbCopy.Image = CType(resources.GetObject("stbCopy.Image"), System.Drawing.Image)
        Me.stbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbCopy.Name = "stbCopy"
        Me.stbCopy.Size = New System.Drawing.Size(23, 22)
        Me.stbCopy.Text = "ToolStripButton6"
        Me.stbCopy.ToolTipText = "Copy"
        '
        'stbPaste
        '
        Me.stbPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.stbPaste.Image = CType(resources.GetObject("stbPaste.Image"), System.Drawing.Image)
        Me.stbPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.stbPaste.Name = "stbPaste"
        Me.stbPaste.Size = New System.Drawing.Size(23, 22)
        Me.stbPaste.Text = "ToolStripButton7"
        Me.stbPaste.ToolTipText = "Paste"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        '
        'txtPostal
        '
        Me.txtPostal.Location = New System.Drawing.Point(131, 379)
        Me.txtPostal.Multiline = False
        Me.txtPostal.Name = "txtPostal"
        Me.txtPostal.Size = New System.Drawing.Size(313, 20)
        Me.txtPostal.TabIndex = 48
        Me.txtPostal.Text = ""
        '
        'txtWebAddress
        '
        Me.txtWebAddress.Location = New System.Drawing.Point(131, 350)
        Me.txtWebAddress.Multiline = False
        Me.txtWebAddress.Name = "txtWebAddress"
        Me.txtWebAddress.Size = New System.Drawing.Size(313, 20)
        Me.txtWebAddress.TabIndex = 47
        Me.txtWebAddress.Text = ""
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(131, 321)
        Me.txtEmailAddress.Multiline = False
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(313, 20)
        Me.txtEmailAddress.TabIndex = 46
        Me.txtEmailAddress.Text = ""
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(131, 294)
        Me.txtFax.Multiline = False
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(313, 20)
        Me.txtFax.TabIndex = 45
        Me.txtFax.Text = ""
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(131, 240)
        Me.txtTel.Multiline = False
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(313, 20)
        Me.txtTel.TabIndex = 44
        Me.txtTel.Text = ""
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(131, 213)
        Me.txtLocation.Multiline = False
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(313, 20)
        Me.txtLocation.TabIndex = 43
        Me.txtLocation.Text = ""
        '
        'txtSchoolName
        '
        Me.txtSchoolName.Location = New System.Drawing.Point(131, 186)
        Me.txtSchoolName.Multiline = False
        Me.txtSchoolName.Name = "txtSchoolName"
        Me.txtSchoolName.Size = New System.Drawing.Size(313, 20)
        Me.txtSchoolName.TabIndex = 42
        Me.txtSchoolName.Text = ""
        '
        'btnChangePix
        '
        Me.btnChangePix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangePix.Location = New System.Drawing.Point(290, 132)
        Me.btnChangePix.Name = "btnChangePix"
        Me.btnChangePix.Size = New System.Drawing.Size(75, 23)
        Me.btnChangePix.TabIndex = 49
        Me.btnChangePix.Text = "Change"
        Me.btnChangePix.UseVisualStyleBackColor = True
        '
        'ofdSelectPhoto
        '
        Me.ofdSelectPhoto.FileName = "OpenFileDialog1"
        '
        'txtFilePath
        '
        Me.txtFilePath.BackColor = System.Drawing.SystemColors.Control
        Me.txtFilePath.Location = New System.Drawing.Point(371, 134)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(69, 20)
        Me.txtFilePath.TabIndex = 130
        Me.txtFilePath.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 408)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 14)
        Me.Label9.TabIndex = 131
        Me.Label9.Text = "Institute Level"
        '
        'chkPrimary
        '
        Me.chkPrimary.AutoSize = True
        Me.chkPrimary.Location = New System.Drawing.Point(130, 410)
        Me.chkPrimary.Name = "chkPrimary"
        Me.chkPrimary.Size = New System.Drawing.Size(149, 17)
        Me.chkPrimary.TabIndex = 132
        Me.chkPrimary.Text = "PRE-SCHOOL/PRIMARY"
        Me.chkPrimary.UseVisualStyleBackColor = True
        '
        'chkJHS
        '
        Me.chkJHS.AutoSize = True
        Me.chkJHS.Location = New System.Drawing.Point(287, 410)
        Me.chkJHS.Name = "chkJHS"
        Me.chkJHS.Size = New System.Drawing.Size(46, 17)
        Me.chkJHS.TabIndex = 133
        Me.chkJHS.Text = "JHS"
        Me.chkJHS.UseVisualStyleBackColor = True
        '
        'chkSHS
        '
        Me.chkSHS.AutoSize = True
        Me.chkSHS.Location = New System.Drawing.Point(345, 410)
        Me.chkSHS.Name = "chkSHS"
        Me.chkSHS.Size = New System.Drawing.Size(98, 17)
        Me.chkSHS.TabIndex = 134
        Me.chkSHS.Text = "SHS/OTHERS"
        Me.chkSHS.UseVisualStyleBackColor = True
        '
        'txtMotto
        '
        Me.txtMotto.Location = New System.Drawing.Point(130, 268)
        Me.txtMotto.Multiline = False
        Me.txtMotto.Name = "txtMotto"
        Me.txtMotto.Size = New System.Drawing.Size(313, 20)
        Me.txtMotto.TabIndex = 136
        Me.txtMotto.Text = ""
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 274)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 14)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "Motto"
        '
        'frmSchoolInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(476, 436)
        Me.ControlBox = True
        Me.Controls.Add(Me.txtMotto)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkSHS)
        Me.Controls.Add(Me.chkJHS)
        Me.Controls.Add(Me.chkPrimary)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtFilePath)
        Me.Controls.Add(Me.btnChangePix)
        Me.Controls.Add(Me.txtPostal)
        Me.Controls.Add(Me.txtWebAddress)
        Me.Controls.Add(Me.txtEmailAddress)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txtSchoolName)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.picPhoto)
        Me.Controls.Add(Me.txtSchoolID)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.Name = "frmSchoolInfo"
        Me.Text = "School Details"
        CType(Me.picPhoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtSchoolID As System.Windows.Forms.TextBox
    Friend WithEvents picPhoto As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdModify As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbRedo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents stbCut As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents stbPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton9 As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtPostal As System.Windows.Forms.RichTextBox
    Friend WithEvents txtWebAddress As System.Windows.Forms.RichTextBox
    Friend WithEvents txtEmailAddress As System.Windows.Forms.RichTextBox
    Friend WithEvents txtFax As System.Windows.Forms.RichTextBox
    Friend WithEvents txtTel As System.Windows.Forms.RichTextBox
    Friend WithEvents txtLocation As System.Windows.Forms.RichTextBox
    Friend WithEvents txtSchoolName As System.Windows.Forms.RichTextBox
    Friend WithEvents btnChangePix As System.Windows.Forms.Button
    Friend WithEvents ofdSelectPhoto As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtFilePath As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkPrimary As System.Windows.Forms.CheckBox
    Friend WithEvents chkJHS As System.Windows.Forms.CheckBox
    Friend WithEvents chkSHS As System.Windows.Forms.CheckBox
    Friend WithEvents txtMotto As System.Windows.Forms.RichTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label


End Class

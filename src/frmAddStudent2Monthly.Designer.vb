Partial Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddStudent2Monthly))
        Me.txtmed20 = New System.Windows.Forms.TextBox()
        Me.cbomed20 = New System.Windows.Forms.ComboBox()
        Me.cbomed17 = New System.Windows.Forms.ComboBox()
        Me.cbomed18 = New System.Windows.Forms.ComboBox()
        Me.txtmed19 = New System.Windows.Forms.TextBox()
        Me.txtmed18 = New System.Windows.Forms.TextBox()
        Me.cbomed19 = New System.Windows.Forms.ComboBox()
        Me.txtmed17 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtmed16 = New System.Windows.Forms.TextBox()
        Me.cbomed16 = New System.Windows.Forms.ComboBox()
        Me.cbomed14 = New System.Windows.Forms.ComboBox()
        Me.txtmed14 = New System.Windows.Forms.TextBox()
        Me.txtParent_ID = New System.Windows.Forms.TextBox()
        Me.cbomed13 = New System.Windows.Forms.ComboBox()
        Me.txtmed15 = New System.Windows.Forms.TextBox()
        Me.cbomed15 = New System.Windows.Forms.ComboBox()
        Me.txtmed13 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtmed12 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtSpecify5 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cbomed12 = New System.Windows.Forms.ComboBox()
        Me.cbomed9 = New System.Windows.Forms.ComboBox()
        Me.cbomed10 = New System.Windows.Forms.ComboBox()
        Me.txtmed11 = New System.Windows.Forms.TextBox()
        Me.txtmed10 = New System.Windows.Forms.TextBox()
        Me.cbomed11 = New System.Windows.Forms.ComboBox()
        Me.txtmed9 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtmed8 = New System.Windows.Forms.TextBox()
        Me.cbomed8 = New System.Windows.Forms.ComboBox()
        Me.cbomed5 = New System.Windows.Forms.ComboBox()
        Me.cbomed6 = New System.Windows.Forms.ComboBox()
        Me.txtmed7 = New System.Windows.Forms.TextBox()
        Me.txtmed6 = New System.Windows.Forms.TextBox()
        Me.cbomed7 = New System.Windows.Forms.ComboBox()
        Me.txtmed5 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtmed4 = New System.Windows.Forms.TextBox()
        Me.cbomed4 = New System.Windows.Forms.ComboBox()
        Me.cbomed1 = New System.Windows.Forms.ComboBox()
        Me.cbomed2 = New System.Windows.Forms.ComboBox()
        Me.txtmed3 = New System.Windows.Forms.TextBox()
        Me.txtmed2 = New System.Windows.Forms.TextBox()
        Me.cbomed3 = New System.Windows.Forms.ComboBox()
        Me.txtmed1 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.cboSpecify4 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify5 = New System.Windows.Forms.ComboBox()
        Me.cboSpecify1 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify4 = New System.Windows.Forms.TextBox()
        Me.cboSpecify2 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify3 = New System.Windows.Forms.TextBox()
        Me.txtSpecify2 = New System.Windows.Forms.TextBox()
        Me.cboSpecify3 = New System.Windows.Forms.ComboBox()
        Me.txtSpecify1 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtFatherEduLevel = New System.Windows.Forms.TextBox()
        Me.txtMotherEduLevel = New System.Windows.Forms.TextBox()
        Me.txtMotherReligion = New System.Windows.Forms.TextBox()
        Me.txtMotherOccupation = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtFatherOccupation = New System.Windows.Forms.TextBox()
        Me.txtFatherEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtFatherReligion = New System.Windows.Forms.TextBox()
        Me.txtFatherResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherResidentialAddress = New System.Windows.Forms.TextBox()
        Me.cboMotherTitle = New System.Windows.Forms.ComboBox()
        Me.txtFatherPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherFirstName = New System.Windows.Forms.TextBox()
        Me.txtFatherLastName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboFatherTitle = New System.Windows.Forms.ComboBox()
        Me.txtMotherPhone = New System.Windows.Forms.TextBox()
        Me.txtFatherPhone = New System.Windows.Forms.TextBox()
        Me.txtMotherPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtMotherLastName = New System.Windows.Forms.TextBox()
        Me.txtFatherFirstName = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtGuardianEduLevel = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtGuardianRelationToStudent = New System.Windows.Forms.TextBox()
        Me.txtGuardianReligion = New System.Windows.Forms.TextBox()
        Me.txtGuardianOccupation = New System.Windows.Forms.TextBox()
        Me.txtGuardianEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardianResidentialAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardainPostalAddress = New System.Windows.Forms.TextBox()
        Me.txtGuardianLastName = New System.Windows.Forms.TextBox()
        Me.txtGuardianPhone = New System.Windows.Forms.TextBox()
        Me.cboGuardianTitle = New System.Windows.Forms.ComboBox()
        Me.txtGuardianFirstName = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtStudent_ID = New System.Windows.Forms.TextBox()
        Me.tsbHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtmed20
        '
        Me.txtmed20.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed20.Location = New System.Drawing.Point(129, 1348)
        Me.txtmed20.Name = "txtmed20"
        Me.txtmed20.Size = New System.Drawing.Size(356, 30)
        Me.txtmed20.TabIndex = 240
        '
        'cbomed20
        '
        Me.cbomed20.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed20.FormattingEnabled = True
        Me.cbomed20.Location = New System.Drawing.Point(129, 1318)
        Me.cbomed20.Name = "cbomed20"
        Me.cbomed20.Size = New System.Drawing.Size(356, 33)
        Me.cbomed20.TabIndex = 235
        '
        'cbomed17
        '
        Me.cbomed17.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed17.FormattingEnabled = True
        Me.cbomed17.Location = New System.Drawing.Point(129, 1108)
        Me.cbomed17.Name = "cbomed17"
        Me.cbomed17.Size = New System.Drawing.Size(356, 33)
        Me.cbomed17.TabIndex = 229
        '
        'cbomed18
        '
        Me.cbomed18.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed18.FormattingEnabled = True
        Me.cbomed18.Location = New System.Drawing.Point(129, 1178)
        Me.cbomed18.Name = "cbomed18"
        Me.cbomed18.Size = New System.Drawing.Size(356, 33)
        Me.cbomed18.TabIndex = 231
        '
        'txtmed19
        '
        Me.txtmed19.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed19.Location = New System.Drawing.Point(129, 1279)
        Me.txtmed19.Name = "txtmed19"
        Me.txtmed19.Size = New System.Drawing.Size(356, 30)
        Me.txtmed19.TabIndex = 234
        '
        'txtmed18
        '
        Me.txtmed18.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed18.Location = New System.Drawing.Point(129, 1209)
        Me.txtmed18.Name = "txtmed18"
        Me.txtmed18.Size = New System.Drawing.Size(356, 30)
        Me.txtmed18.TabIndex = 232
        '
        'cbomed19
        '
        Me.cbomed19.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed19.FormattingEnabled = True
        Me.cbomed19.Location = New System.Drawing.Point(129, 1248)
        Me.cbomed19.Name = "cbomed19"
        Me.cbomed19.Size = New System.Drawing.Size(356, 33)
        Me.cbomed19.TabIndex = 233
        '
        'txtmed17
        '
        Me.txtmed17.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed17.Location = New System.Drawing.Point(129, 1139)
        Me.txtmed17.Name = "txtmed17"
        Me.txtmed17.Size = New System.Drawing.Size(356, 30)
        Me.txtmed17.TabIndex = 230
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(42, 1253)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(105, 22)
        Me.Label54.TabIndex = 239
        Me.Label54.Text = "Other Info 15"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(41, 1183)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(105, 22)
        Me.Label55.TabIndex = 238
        Me.Label55.Text = "Other Info 14"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(42, 1323)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(105, 22)
        Me.Label56.TabIndex = 237
        Me.Label56.Text = "Other Info 16"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(41, 1113)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(105, 22)
        Me.Label57.TabIndex = 236
        Me.Label57.Text = "Other Info 13"
        '
        'txtmed16
        '
        Me.txtmed16.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed16.Location = New System.Drawing.Point(129, 1079)
        Me.txtmed16.Name = "txtmed16"
        Me.txtmed16.Size = New System.Drawing.Size(356, 30)
        Me.txtmed16.TabIndex = 228
        '
        'cbomed16
        '
        Me.cbomed16.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed16.FormattingEnabled = True
        Me.cbomed16.Location = New System.Drawing.Point(129, 1049)
        Me.cbomed16.Name = "cbomed16"
        Me.cbomed16.Size = New System.Drawing.Size(356, 33)
        Me.cbomed16.TabIndex = 223
        '
        'cbomed14
        '
        Me.cbomed14.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed14.FormattingEnabled = True
        Me.cbomed14.Location = New System.Drawing.Point(129, 909)
        Me.cbomed14.Name = "cbomed14"
        Me.cbomed14.Size = New System.Drawing.Size(356, 33)
        Me.cbomed14.TabIndex = 219
        '
        'txtmed14
        '
        Me.txtmed14.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed14.Location = New System.Drawing.Point(129, 940)
        Me.txtmed14.Name = "txtmed14"
        Me.txtmed14.Size = New System.Drawing.Size(356, 30)
        Me.txtmed14.TabIndex = 220
        '
        'txtParent_ID
        '
        Me.txtParent_ID.Location = New System.Drawing.Point(409, 59)
        Me.txtParent_ID.Name = "txtParent_ID"
        Me.txtParent_ID.Size = New System.Drawing.Size(100, 26)
        Me.txtParent_ID.TabIndex = 128
        Me.txtParent_ID.Visible = False
        '
        'cbomed13
        '
        Me.cbomed13.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed13.FormattingEnabled = True
        Me.cbomed13.Location = New System.Drawing.Point(129, 839)
        Me.cbomed13.Name = "cbomed13"
        Me.cbomed13.Size = New System.Drawing.Size(356, 33)
        Me.cbomed13.TabIndex = 217
        '
        'txtmed15
        '
        Me.txtmed15.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed15.Location = New System.Drawing.Point(129, 1010)
        Me.txtmed15.Name = "txtmed15"
        Me.txtmed15.Size = New System.Drawing.Size(356, 30)
        Me.txtmed15.TabIndex = 222
        '
        'cbomed15
        '
        Me.cbomed15.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed15.FormattingEnabled = True
        Me.cbomed15.Location = New System.Drawing.Point(129, 979)
        Me.cbomed15.Name = "cbomed15"
        Me.cbomed15.Size = New System.Drawing.Size(356, 33)
        Me.cbomed15.TabIndex = 221
        '
        'txtmed13
        '
        Me.txtmed13.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed13.Location = New System.Drawing.Point(129, 870)
        Me.txtmed13.Name = "txtmed13"
        Me.txtmed13.Size = New System.Drawing.Size(356, 30)
        Me.txtmed13.TabIndex = 218
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(42, 984)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(105, 22)
        Me.Label50.TabIndex = 227
        Me.Label50.Text = "Other Info 11"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(41, 914)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(105, 22)
        Me.Label51.TabIndex = 226
        Me.Label51.Text = "Other Info 10"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(42, 1054)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(105, 22)
        Me.Label52.TabIndex = 225
        Me.Label52.Text = "Other Info 12"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(41, 844)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(97, 22)
        Me.Label53.TabIndex = 224
        Me.Label53.Text = "Other Info 9"
        '
        'txtmed12
        '
        Me.txtmed12.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed12.Location = New System.Drawing.Point(129, 801)
        Me.txtmed12.Name = "txtmed12"
        Me.txtmed12.Size = New System.Drawing.Size(356, 30)
        Me.txtmed12.TabIndex = 216
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(19, 361)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(69, 24)
        Me.Label42.TabIndex = 105
        Me.Label42.Text = "Detail 5"
        '
        'txtSpecify5
        '
        Me.txtSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify5.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify5.Location = New System.Drawing.Point(288, 354)
        Me.txtSpecify5.Name = "txtSpecify5"
        Me.txtSpecify5.Size = New System.Drawing.Size(289, 31)
        Me.txtSpecify5.TabIndex = 9
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(19, 293)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(69, 24)
        Me.Label41.TabIndex = 103
        Me.Label41.Text = "Detail 4"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(19, 224)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(69, 24)
        Me.Label40.TabIndex = 102
        Me.Label40.Text = "Detail 3"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.Controls.Add(Me.txtmed20)
        Me.Panel2.Controls.Add(Me.cbomed20)
        Me.Panel2.Controls.Add(Me.cbomed17)
        Me.Panel2.Controls.Add(Me.cbomed18)
        Me.Panel2.Controls.Add(Me.txtmed19)
        Me.Panel2.Controls.Add(Me.txtmed18)
        Me.Panel2.Controls.Add(Me.cbomed19)
        Me.Panel2.Controls.Add(Me.txtmed17)
        Me.Panel2.Controls.Add(Me.Label54)
        Me.Panel2.Controls.Add(Me.Label55)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Controls.Add(Me.txtmed16)
        Me.Panel2.Controls.Add(Me.cbomed16)
        Me.Panel2.Controls.Add(Me.cbomed13)
        Me.Panel2.Controls.Add(Me.cbomed14)
        Me.Panel2.Controls.Add(Me.txtmed15)
        Me.Panel2.Controls.Add(Me.txtmed14)
        Me.Panel2.Controls.Add(Me.cbomed15)
        Me.Panel2.Controls.Add(Me.txtmed13)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.Label51)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.txtmed12)
        Me.Panel2.Controls.Add(Me.cbomed12)
        Me.Panel2.Controls.Add(Me.cbomed9)
        Me.Panel2.Controls.Add(Me.cbomed10)
        Me.Panel2.Controls.Add(Me.txtmed11)
        Me.Panel2.Controls.Add(Me.txtmed10)
        Me.Panel2.Controls.Add(Me.cbomed11)
        Me.Panel2.Controls.Add(Me.txtmed9)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.Label47)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.Label49)
        Me.Panel2.Controls.Add(Me.txtmed8)
        Me.Panel2.Controls.Add(Me.cbomed8)
        Me.Panel2.Controls.Add(Me.cbomed5)
        Me.Panel2.Controls.Add(Me.cbomed6)
        Me.Panel2.Controls.Add(Me.txtmed7)
        Me.Panel2.Controls.Add(Me.txtmed6)
        Me.Panel2.Controls.Add(Me.cbomed7)
        Me.Panel2.Controls.Add(Me.txtmed5)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.Label44)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.txtmed4)
        Me.Panel2.Controls.Add(Me.cbomed4)
        Me.Panel2.Controls.Add(Me.cbomed1)
        Me.Panel2.Controls.Add(Me.cbomed2)
        Me.Panel2.Controls.Add(Me.txtmed3)
        Me.Panel2.Controls.Add(Me.txtmed2)
        Me.Panel2.Controls.Add(Me.cbomed3)
        Me.Panel2.Controls.Add(Me.txtmed1)
        Me.Panel2.Controls.Add(Me.Label66)
        Me.Panel2.Controls.Add(Me.Label70)
        Me.Panel2.Controls.Add(Me.Label71)
        Me.Panel2.Controls.Add(Me.Label73)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(527, 546)
        Me.Panel2.TabIndex = 0
        '
        'cbomed12
        '
        Me.cbomed12.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed12.FormattingEnabled = True
        Me.cbomed12.Location = New System.Drawing.Point(129, 771)
        Me.cbomed12.Name = "cbomed12"
        Me.cbomed12.Size = New System.Drawing.Size(356, 33)
        Me.cbomed12.TabIndex = 211
        '
        'cbomed9
        '
        Me.cbomed9.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed9.FormattingEnabled = True
        Me.cbomed9.Location = New System.Drawing.Point(129, 561)
        Me.cbomed9.Name = "cbomed9"
        Me.cbomed9.Size = New System.Drawing.Size(356, 33)
        Me.cbomed9.TabIndex = 205
        '
        'cbomed10
        '
        Me.cbomed10.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed10.FormattingEnabled = True
        Me.cbomed10.Location = New System.Drawing.Point(129, 631)
        Me.cbomed10.Name = "cbomed10"
        Me.cbomed10.Size = New System.Drawing.Size(356, 33)
        Me.cbomed10.TabIndex = 207
        '
        'txtmed11
        '
        Me.txtmed11.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed11.Location = New System.Drawing.Point(129, 732)
        Me.txtmed11.Name = "txtmed11"
        Me.txtmed11.Size = New System.Drawing.Size(356, 30)
        Me.txtmed11.TabIndex = 210
        '
        'txtmed10
        '
        Me.txtmed10.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed10.Location = New System.Drawing.Point(129, 662)
        Me.txtmed10.Name = "txtmed10"
        Me.txtmed10.Size = New System.Drawing.Size(356, 30)
        Me.txtmed10.TabIndex = 208
        '
        'cbomed11
        '
        Me.cbomed11.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed11.FormattingEnabled = True
        Me.cbomed11.Location = New System.Drawing.Point(129, 701)
        Me.cbomed11.Name = "cbomed11"
        Me.cbomed11.Size = New System.Drawing.Size(356, 33)
        Me.cbomed11.TabIndex = 209
        '
        'txtmed9
        '
        Me.txtmed9.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed9.Location = New System.Drawing.Point(129, 592)
        Me.txtmed9.Name = "txtmed9"
        Me.txtmed9.Size = New System.Drawing.Size(356, 30)
        Me.txtmed9.TabIndex = 206
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(42, 706)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(97, 22)
        Me.Label46.TabIndex = 215
        Me.Label46.Text = "Other Info 7"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(41, 636)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(97, 22)
        Me.Label47.TabIndex = 214
        Me.Label47.Text = "Other Info 6"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(42, 776)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(97, 22)
        Me.Label48.TabIndex = 213
        Me.Label48.Text = "Other Info 8"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(41, 566)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(97, 22)
        Me.Label49.TabIndex = 212
        Me.Label49.Text = "Other Info 5"
        '
        'txtmed8
        '
        Me.txtmed8.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed8.Location = New System.Drawing.Point(129, 523)
        Me.txtmed8.Name = "txtmed8"
        Me.txtmed8.Size = New System.Drawing.Size(356, 30)
        Me.txtmed8.TabIndex = 204
        '
        'cbomed8
        '
        Me.cbomed8.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed8.FormattingEnabled = True
        Me.cbomed8.Location = New System.Drawing.Point(129, 493)
        Me.cbomed8.Name = "cbomed8"
        Me.cbomed8.Size = New System.Drawing.Size(356, 33)
        Me.cbomed8.TabIndex = 199
        '
        'cbomed5
        '
        Me.cbomed5.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed5.FormattingEnabled = True
        Me.cbomed5.Location = New System.Drawing.Point(129, 283)
        Me.cbomed5.Name = "cbomed5"
        Me.cbomed5.Size = New System.Drawing.Size(356, 33)
        Me.cbomed5.TabIndex = 193
        '
        'cbomed6
        '
        Me.cbomed6.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed6.FormattingEnabled = True
        Me.cbomed6.Location = New System.Drawing.Point(129, 353)
        Me.cbomed6.Name = "cbomed6"
        Me.cbomed6.Size = New System.Drawing.Size(356, 33)
        Me.cbomed6.TabIndex = 195
        '
        'txtmed7
        '
        Me.txtmed7.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed7.Location = New System.Drawing.Point(129, 454)
        Me.txtmed7.Name = "txtmed7"
        Me.txtmed7.Size = New System.Drawing.Size(356, 30)
        Me.txtmed7.TabIndex = 198
        '
        'txtmed6
        '
        Me.txtmed6.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed6.Location = New System.Drawing.Point(129, 384)
        Me.txtmed6.Name = "txtmed6"
        Me.txtmed6.Size = New System.Drawing.Size(356, 30)
        Me.txtmed6.TabIndex = 196
        '
        'cbomed7
        '
        Me.cbomed7.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed7.FormattingEnabled = True
        Me.cbomed7.Location = New System.Drawing.Point(129, 423)
        Me.cbomed7.Name = "cbomed7"
        Me.cbomed7.Size = New System.Drawing.Size(356, 33)
        Me.cbomed7.TabIndex = 197
        '
        'txtmed5
        '
        Me.txtmed5.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed5.Location = New System.Drawing.Point(129, 314)
        Me.txtmed5.Name = "txtmed5"
        Me.txtmed5.Size = New System.Drawing.Size(356, 30)
        Me.txtmed5.TabIndex = 194
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(42, 428)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(97, 22)
        Me.Label29.TabIndex = 203
        Me.Label29.Text = "Other Info 3"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(41, 358)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(97, 22)
        Me.Label43.TabIndex = 202
        Me.Label43.Text = "Other Info 2"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(42, 498)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(97, 22)
        Me.Label44.TabIndex = 201
        Me.Label44.Text = "Other Info 4"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(41, 288)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(97, 22)
        Me.Label45.TabIndex = 200
        Me.Label45.Text = "Other Info 1"
        '
        'txtmed4
        '
        Me.txtmed4.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed4.Location = New System.Drawing.Point(129, 254)
        Me.txtmed4.Name = "txtmed4"
        Me.txtmed4.Size = New System.Drawing.Size(356, 30)
        Me.txtmed4.TabIndex = 192
        '
        'cbomed4
        '
        Me.cbomed4.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed4.FormattingEnabled = True
        Me.cbomed4.Location = New System.Drawing.Point(129, 224)
        Me.cbomed4.Name = "cbomed4"
        Me.cbomed4.Size = New System.Drawing.Size(356, 33)
        Me.cbomed4.TabIndex = 183
        '
        'cbomed1
        '
        Me.cbomed1.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed1.FormattingEnabled = True
        Me.cbomed1.Location = New System.Drawing.Point(129, 14)
        Me.cbomed1.Name = "cbomed1"
        Me.cbomed1.Size = New System.Drawing.Size(356, 33)
        Me.cbomed1.TabIndex = 177
        '
        'cbomed2
        '
        Me.cbomed2.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed2.FormattingEnabled = True
        Me.cbomed2.Location = New System.Drawing.Point(129, 84)
        Me.cbomed2.Name = "cbomed2"
        Me.cbomed2.Size = New System.Drawing.Size(356, 33)
        Me.cbomed2.TabIndex = 179
        '
        'txtmed3
        '
        Me.txtmed3.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed3.Location = New System.Drawing.Point(129, 185)
        Me.txtmed3.Name = "txtmed3"
        Me.txtmed3.Size = New System.Drawing.Size(356, 30)
        Me.txtmed3.TabIndex = 182
        '
        'txtmed2
        '
        Me.txtmed2.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed2.Location = New System.Drawing.Point(129, 115)
        Me.txtmed2.Name = "txtmed2"
        Me.txtmed2.Size = New System.Drawing.Size(356, 30)
        Me.txtmed2.TabIndex = 180
        '
        'cbomed3
        '
        Me.cbomed3.BackColor = System.Drawing.SystemColors.Control
        Me.cbomed3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomed3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbomed3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbomed3.FormattingEnabled = True
        Me.cbomed3.Location = New System.Drawing.Point(129, 154)
        Me.cbomed3.Name = "cbomed3"
        Me.cbomed3.Size = New System.Drawing.Size(356, 33)
        Me.cbomed3.TabIndex = 181
        '
        'txtmed1
        '
        Me.txtmed1.BackColor = System.Drawing.SystemColors.Control
        Me.txtmed1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmed1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtmed1.Location = New System.Drawing.Point(129, 45)
        Me.txtmed1.Name = "txtmed1"
        Me.txtmed1.Size = New System.Drawing.Size(356, 30)
        Me.txtmed1.TabIndex = 178
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(42, 159)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(97, 22)
        Me.Label66.TabIndex = 191
        Me.Label66.Text = "Other Info 3"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(41, 89)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(97, 22)
        Me.Label70.TabIndex = 190
        Me.Label70.Text = "Other Info 2"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(42, 229)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(97, 22)
        Me.Label71.TabIndex = 189
        Me.Label71.Text = "Other Info 4"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(41, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(97, 22)
        Me.Label73.TabIndex = 187
        Me.Label73.Text = "Other Info 1"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(19, 155)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(69, 24)
        Me.Label39.TabIndex = 101
        Me.Label39.Text = "Detail 2"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(527, 546)
        Me.Panel1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.Label42)
        Me.TabPage4.Controls.Add(Me.txtSpecify5)
        Me.TabPage4.Controls.Add(Me.Label41)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label39)
        Me.TabPage4.Controls.Add(Me.Label38)
        Me.TabPage4.Controls.Add(Me.cboSpecify4)
        Me.TabPage4.Controls.Add(Me.cboSpecify5)
        Me.TabPage4.Controls.Add(Me.cboSpecify1)
        Me.TabPage4.Controls.Add(Me.txtSpecify4)
        Me.TabPage4.Controls.Add(Me.cboSpecify2)
        Me.TabPage4.Controls.Add(Me.txtSpecify3)
        Me.TabPage4.Controls.Add(Me.txtSpecify2)
        Me.TabPage4.Controls.Add(Me.cboSpecify3)
        Me.TabPage4.Controls.Add(Me.txtSpecify1)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Location = New System.Drawing.Point(4, 33)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(866, 544)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Other Info"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(19, 86)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 24)
        Me.Label38.TabIndex = 100
        Me.Label38.Text = "Detail 1"
        '
        'cboSpecify4
        '
        Me.cboSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify4.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify4.FormattingEnabled = True
        Me.cboSpecify4.Location = New System.Drawing.Point(289, 251)
        Me.cboSpecify4.Name = "cboSpecify4"
        Me.cboSpecify4.Size = New System.Drawing.Size(289, 32)
        Me.cboSpecify4.TabIndex = 6
        '
        'cboSpecify5
        '
        Me.cboSpecify5.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify5.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify5.FormattingEnabled = True
        Me.cboSpecify5.Location = New System.Drawing.Point(288, 320)
        Me.cboSpecify5.Name = "cboSpecify5"
        Me.cboSpecify5.Size = New System.Drawing.Size(289, 32)
        Me.cboSpecify5.TabIndex = 8
        '
        'cboSpecify1
        '
        Me.cboSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify1.FormattingEnabled = True
        Me.cboSpecify1.Location = New System.Drawing.Point(289, 44)
        Me.cboSpecify1.Name = "cboSpecify1"
        Me.cboSpecify1.Size = New System.Drawing.Size(289, 32)
        Me.cboSpecify1.TabIndex = 0
        '
        'txtSpecify4
        '
        Me.txtSpecify4.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify4.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify4.Location = New System.Drawing.Point(288, 286)
        Me.txtSpecify4.Name = "txtSpecify4"
        Me.txtSpecify4.Size = New System.Drawing.Size(289, 31)
        Me.txtSpecify4.TabIndex = 7
        '
        'cboSpecify2
        '
        Me.cboSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify2.FormattingEnabled = True
        Me.cboSpecify2.Location = New System.Drawing.Point(288, 113)
        Me.cboSpecify2.Name = "cboSpecify2"
        Me.cboSpecify2.Size = New System.Drawing.Size(289, 32)
        Me.cboSpecify2.TabIndex = 2
        '
        'txtSpecify3
        '
        Me.txtSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify3.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify3.Location = New System.Drawing.Point(290, 217)
        Me.txtSpecify3.Name = "txtSpecify3"
        Me.txtSpecify3.Size = New System.Drawing.Size(289, 31)
        Me.txtSpecify3.TabIndex = 5
        '
        'txtSpecify2
        '
        Me.txtSpecify2.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify2.Location = New System.Drawing.Point(289, 148)
        Me.txtSpecify2.Name = "txtSpecify2"
        Me.txtSpecify2.Size = New System.Drawing.Size(289, 31)
        Me.txtSpecify2.TabIndex = 3
        '
        'cboSpecify3
        '
        Me.cboSpecify3.BackColor = System.Drawing.SystemColors.Control
        Me.cboSpecify3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSpecify3.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSpecify3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSpecify3.FormattingEnabled = True
        Me.cboSpecify3.Location = New System.Drawing.Point(288, 182)
        Me.cboSpecify3.Name = "cboSpecify3"
        Me.cboSpecify3.Size = New System.Drawing.Size(289, 32)
        Me.cboSpecify3.TabIndex = 4
        '
        'txtSpecify1
        '
        Me.txtSpecify1.BackColor = System.Drawing.SystemColors.Control
        Me.txtSpecify1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSpecify1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSpecify1.Location = New System.Drawing.Point(288, 79)
        Me.txtSpecify1.Name = "txtSpecify1"
        Me.txtSpecify1.Size = New System.Drawing.Size(289, 31)
        Me.txtSpecify1.TabIndex = 1
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(19, 190)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(107, 24)
        Me.Label37.TabIndex = 99
        Me.Label37.Text = "Other Info 3"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(19, 121)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 24)
        Me.Label36.TabIndex = 98
        Me.Label36.Text = "Other Info 2"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(19, 259)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(107, 24)
        Me.Label35.TabIndex = 97
        Me.Label35.Text = "Other Info 4"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(19, 328)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 24)
        Me.Label34.TabIndex = 96
        Me.Label34.Text = "Other Info 5"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(19, 52)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(107, 24)
        Me.Label30.TabIndex = 95
        Me.Label30.Text = "Other Info 1"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Panel1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 33)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(866, 598)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Medical Information"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(17, 187)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(88, 22)
        Me.Label27.TabIndex = 79
        Me.Label27.Text = "Occupation"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(18, 156)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(132, 22)
        Me.Label26.TabIndex = 80
        Me.Label26.Text = "Home/Cell Phone"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(18, 125)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(147, 22)
        Me.Label25.TabIndex = 81
        Me.Label25.Text = "Residential Address"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(20, 246)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(123, 22)
        Me.Label32.TabIndex = 86
        Me.Label32.Text = "Eductional Level"
        '
        'txtFatherEduLevel
        '
        Me.txtFatherEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherEduLevel.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEduLevel.Location = New System.Drawing.Point(277, 245)
        Me.txtFatherEduLevel.Name = "txtFatherEduLevel"
        Me.txtFatherEduLevel.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherEduLevel.TabIndex = 6
        '
        'txtMotherEduLevel
        '
        Me.txtMotherEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherEduLevel.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherEduLevel.Location = New System.Drawing.Point(292, 239)
        Me.txtMotherEduLevel.Name = "txtMotherEduLevel"
        Me.txtMotherEduLevel.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherEduLevel.TabIndex = 6
        '
        'txtMotherReligion
        '
        Me.txtMotherReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherReligion.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherReligion.Location = New System.Drawing.Point(292, 341)
        Me.txtMotherReligion.Name = "txtMotherReligion"
        Me.txtMotherReligion.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherReligion.TabIndex = 9
        '
        'txtMotherOccupation
        '
        Me.txtMotherOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherOccupation.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherOccupation.Location = New System.Drawing.Point(292, 205)
        Me.txtMotherOccupation.Name = "txtMotherOccupation"
        Me.txtMotherOccupation.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherOccupation.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 248)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(123, 22)
        Me.Label31.TabIndex = 84
        Me.Label31.Text = "Eductional Level"
        '
        'txtFatherOccupation
        '
        Me.txtFatherOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherOccupation.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherOccupation.Location = New System.Drawing.Point(277, 211)
        Me.txtFatherOccupation.Name = "txtFatherOccupation"
        Me.txtFatherOccupation.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherOccupation.TabIndex = 5
        '
        'txtFatherEmailAddress
        '
        Me.txtFatherEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherEmailAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherEmailAddress.Location = New System.Drawing.Point(277, 312)
        Me.txtFatherEmailAddress.Name = "txtFatherEmailAddress"
        Me.txtFatherEmailAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherEmailAddress.TabIndex = 8
        '
        'txtMotherEmailAddress
        '
        Me.txtMotherEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherEmailAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherEmailAddress.Location = New System.Drawing.Point(292, 307)
        Me.txtMotherEmailAddress.Name = "txtMotherEmailAddress"
        Me.txtMotherEmailAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherEmailAddress.TabIndex = 8
        '
        'txtFatherReligion
        '
        Me.txtFatherReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherReligion.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherReligion.Location = New System.Drawing.Point(277, 344)
        Me.txtFatherReligion.Name = "txtFatherReligion"
        Me.txtFatherReligion.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherReligion.TabIndex = 9
        '
        'txtFatherResidentialAddress
        '
        Me.txtFatherResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherResidentialAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherResidentialAddress.Location = New System.Drawing.Point(277, 143)
        Me.txtFatherResidentialAddress.Name = "txtFatherResidentialAddress"
        Me.txtFatherResidentialAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherResidentialAddress.TabIndex = 3
        '
        'txtMotherResidentialAddress
        '
        Me.txtMotherResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherResidentialAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherResidentialAddress.Location = New System.Drawing.Point(292, 137)
        Me.txtMotherResidentialAddress.Name = "txtMotherResidentialAddress"
        Me.txtMotherResidentialAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherResidentialAddress.TabIndex = 3
        '
        'cboMotherTitle
        '
        Me.cboMotherTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboMotherTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboMotherTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboMotherTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMotherTitle.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMotherTitle.FormattingEnabled = True
        Me.cboMotherTitle.Location = New System.Drawing.Point(292, 35)
        Me.cboMotherTitle.Name = "cboMotherTitle"
        Me.cboMotherTitle.Size = New System.Drawing.Size(146, 30)
        Me.cboMotherTitle.TabIndex = 0
        '
        'txtFatherPostalAddress
        '
        Me.txtFatherPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherPostalAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPostalAddress.Location = New System.Drawing.Point(277, 278)
        Me.txtFatherPostalAddress.Name = "txtFatherPostalAddress"
        Me.txtFatherPostalAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherPostalAddress.TabIndex = 7
        '
        'txtMotherFirstName
        '
        Me.txtMotherFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherFirstName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherFirstName.Location = New System.Drawing.Point(292, 69)
        Me.txtMotherFirstName.Name = "txtMotherFirstName"
        Me.txtMotherFirstName.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherFirstName.TabIndex = 1
        '
        'txtFatherLastName
        '
        Me.txtFatherLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherLastName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherLastName.Location = New System.Drawing.Point(277, 110)
        Me.txtFatherLastName.Name = "txtFatherLastName"
        Me.txtFatherLastName.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherLastName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(20, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 22)
        Me.Label1.TabIndex = 84
        Me.Label1.Text = "Last Name"
        '
        'cboFatherTitle
        '
        Me.cboFatherTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboFatherTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboFatherTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboFatherTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFatherTitle.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFatherTitle.FormattingEnabled = True
        Me.cboFatherTitle.Location = New System.Drawing.Point(277, 40)
        Me.cboFatherTitle.Name = "cboFatherTitle"
        Me.cboFatherTitle.Size = New System.Drawing.Size(132, 30)
        Me.cboFatherTitle.TabIndex = 0
        '
        'txtMotherPhone
        '
        Me.txtMotherPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherPhone.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherPhone.Location = New System.Drawing.Point(292, 171)
        Me.txtMotherPhone.Name = "txtMotherPhone"
        Me.txtMotherPhone.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherPhone.TabIndex = 4
        '
        'txtFatherPhone
        '
        Me.txtFatherPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherPhone.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherPhone.Location = New System.Drawing.Point(277, 177)
        Me.txtFatherPhone.Name = "txtFatherPhone"
        Me.txtFatherPhone.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherPhone.TabIndex = 4
        '
        'txtMotherPostalAddress
        '
        Me.txtMotherPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherPostalAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherPostalAddress.Location = New System.Drawing.Point(292, 273)
        Me.txtMotherPostalAddress.Name = "txtMotherPostalAddress"
        Me.txtMotherPostalAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherPostalAddress.TabIndex = 7
        '
        'txtMotherLastName
        '
        Me.txtMotherLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtMotherLastName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotherLastName.Location = New System.Drawing.Point(292, 103)
        Me.txtMotherLastName.Name = "txtMotherLastName"
        Me.txtMotherLastName.Size = New System.Drawing.Size(280, 29)
        Me.txtMotherLastName.TabIndex = 2
        '
        'txtFatherFirstName
        '
        Me.txtFatherFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtFatherFirstName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFatherFirstName.Location = New System.Drawing.Point(277, 74)
        Me.txtFatherFirstName.Name = "txtFatherFirstName"
        Me.txtFatherFirstName.Size = New System.Drawing.Size(280, 29)
        Me.txtFatherFirstName.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.txtMotherEduLevel)
        Me.TabPage2.Controls.Add(Me.txtMotherReligion)
        Me.TabPage2.Controls.Add(Me.txtMotherOccupation)
        Me.TabPage2.Controls.Add(Me.txtMotherEmailAddress)
        Me.TabPage2.Controls.Add(Me.txtMotherResidentialAddress)
        Me.TabPage2.Controls.Add(Me.txtMotherPostalAddress)
        Me.TabPage2.Controls.Add(Me.txtMotherLastName)
        Me.TabPage2.Controls.Add(Me.txtMotherPhone)
        Me.TabPage2.Controls.Add(Me.cboMotherTitle)
        Me.TabPage2.Controls.Add(Me.txtMotherFirstName)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 33)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(866, 544)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Mother Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 22)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Postal Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 22)
        Me.Label3.TabIndex = 82
        Me.Label3.Text = "Email Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(20, 348)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 22)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "Religion"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(20, 76)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 22)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "First Name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(20, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 22)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Title"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(20, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(147, 22)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "Residential Address"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(20, 178)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 22)
        Me.Label8.TabIndex = 77
        Me.Label8.Text = "Home/Cell Phone"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(20, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 22)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "Occupation"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(19, 113)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 22)
        Me.Label10.TabIndex = 83
        Me.Label10.Text = "Last Name"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(874, 635)
        Me.TabControl1.TabIndex = 127
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.txtFatherEduLevel)
        Me.TabPage1.Controls.Add(Me.txtFatherReligion)
        Me.TabPage1.Controls.Add(Me.txtFatherOccupation)
        Me.TabPage1.Controls.Add(Me.txtFatherEmailAddress)
        Me.TabPage1.Controls.Add(Me.txtFatherResidentialAddress)
        Me.TabPage1.Controls.Add(Me.txtFatherPostalAddress)
        Me.TabPage1.Controls.Add(Me.txtFatherLastName)
        Me.TabPage1.Controls.Add(Me.txtFatherPhone)
        Me.TabPage1.Controls.Add(Me.cboFatherTitle)
        Me.TabPage1.Controls.Add(Me.txtFatherFirstName)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Location = New System.Drawing.Point(4, 33)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(866, 544)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Father Details"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(19, 281)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 22)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "Postal Address"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(19, 315)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 22)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "Email Address"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(19, 347)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 22)
        Me.Label13.TabIndex = 80
        Me.Label13.Text = "Religion"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(19, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 22)
        Me.Label14.TabIndex = 79
        Me.Label14.Text = "First Name"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(19, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 22)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "Title"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(19, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(147, 22)
        Me.Label16.TabIndex = 78
        Me.Label16.Text = "Residential Address"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(19, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(132, 22)
        Me.Label17.TabIndex = 77
        Me.Label17.Text = "Home/Cell Phone"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(19, 214)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 22)
        Me.Label18.TabIndex = 76
        Me.Label18.Text = "Occupation"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.txtGuardianEduLevel)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.txtGuardianRelationToStudent)
        Me.TabPage3.Controls.Add(Me.txtGuardianReligion)
        Me.TabPage3.Controls.Add(Me.txtGuardianOccupation)
        Me.TabPage3.Controls.Add(Me.txtGuardianEmailAddress)
        Me.TabPage3.Controls.Add(Me.txtGuardianResidentialAddress)
        Me.TabPage3.Controls.Add(Me.txtGuardainPostalAddress)
        Me.TabPage3.Controls.Add(Me.txtGuardianLastName)
        Me.TabPage3.Controls.Add(Me.txtGuardianPhone)
        Me.TabPage3.Controls.Add(Me.cboGuardianTitle)
        Me.TabPage3.Controls.Add(Me.txtGuardianFirstName)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, 33)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(866, 544)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Guidance Details"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(17, 249)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(123, 22)
        Me.Label33.TabIndex = 93
        Me.Label33.Text = "Eductional Level"
        '
        'txtGuardianEduLevel
        '
        Me.txtGuardianEduLevel.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianEduLevel.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianEduLevel.Location = New System.Drawing.Point(271, 246)
        Me.txtGuardianEduLevel.Name = "txtGuardianEduLevel"
        Me.txtGuardianEduLevel.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianEduLevel.TabIndex = 7
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(18, 218)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(149, 22)
        Me.Label28.TabIndex = 90
        Me.Label28.Text = "Relation To Student"
        '
        'txtGuardianRelationToStudent
        '
        Me.txtGuardianRelationToStudent.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianRelationToStudent.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianRelationToStudent.Location = New System.Drawing.Point(271, 215)
        Me.txtGuardianRelationToStudent.Name = "txtGuardianRelationToStudent"
        Me.txtGuardianRelationToStudent.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianRelationToStudent.TabIndex = 6
        '
        'txtGuardianReligion
        '
        Me.txtGuardianReligion.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianReligion.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianReligion.Location = New System.Drawing.Point(271, 339)
        Me.txtGuardianReligion.Name = "txtGuardianReligion"
        Me.txtGuardianReligion.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianReligion.TabIndex = 10
        '
        'txtGuardianOccupation
        '
        Me.txtGuardianOccupation.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianOccupation.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianOccupation.Location = New System.Drawing.Point(271, 184)
        Me.txtGuardianOccupation.Name = "txtGuardianOccupation"
        Me.txtGuardianOccupation.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianOccupation.TabIndex = 5
        '
        'txtGuardianEmailAddress
        '
        Me.txtGuardianEmailAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianEmailAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianEmailAddress.Location = New System.Drawing.Point(271, 308)
        Me.txtGuardianEmailAddress.Name = "txtGuardianEmailAddress"
        Me.txtGuardianEmailAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianEmailAddress.TabIndex = 9
        '
        'txtGuardianResidentialAddress
        '
        Me.txtGuardianResidentialAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianResidentialAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianResidentialAddress.Location = New System.Drawing.Point(271, 122)
        Me.txtGuardianResidentialAddress.Name = "txtGuardianResidentialAddress"
        Me.txtGuardianResidentialAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianResidentialAddress.TabIndex = 3
        '
        'txtGuardainPostalAddress
        '
        Me.txtGuardainPostalAddress.AcceptsReturn = True
        Me.txtGuardainPostalAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardainPostalAddress.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardainPostalAddress.Location = New System.Drawing.Point(271, 277)
        Me.txtGuardainPostalAddress.Name = "txtGuardainPostalAddress"
        Me.txtGuardainPostalAddress.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardainPostalAddress.TabIndex = 8
        '
        'txtGuardianLastName
        '
        Me.txtGuardianLastName.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianLastName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianLastName.Location = New System.Drawing.Point(271, 91)
        Me.txtGuardianLastName.Name = "txtGuardianLastName"
        Me.txtGuardianLastName.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianLastName.TabIndex = 2
        '
        'txtGuardianPhone
        '
        Me.txtGuardianPhone.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianPhone.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianPhone.Location = New System.Drawing.Point(271, 153)
        Me.txtGuardianPhone.Name = "txtGuardianPhone"
        Me.txtGuardianPhone.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianPhone.TabIndex = 4
        '
        'cboGuardianTitle
        '
        Me.cboGuardianTitle.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboGuardianTitle.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboGuardianTitle.BackColor = System.Drawing.SystemColors.Control
        Me.cboGuardianTitle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGuardianTitle.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGuardianTitle.FormattingEnabled = True
        Me.cboGuardianTitle.Location = New System.Drawing.Point(271, 29)
        Me.cboGuardianTitle.Name = "cboGuardianTitle"
        Me.cboGuardianTitle.Size = New System.Drawing.Size(137, 30)
        Me.cboGuardianTitle.TabIndex = 0
        '
        'txtGuardianFirstName
        '
        Me.txtGuardianFirstName.BackColor = System.Drawing.SystemColors.Control
        Me.txtGuardianFirstName.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuardianFirstName.Location = New System.Drawing.Point(271, 60)
        Me.txtGuardianFirstName.Name = "txtGuardianFirstName"
        Me.txtGuardianFirstName.Size = New System.Drawing.Size(280, 29)
        Me.txtGuardianFirstName.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(18, 94)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(83, 22)
        Me.Label19.TabIndex = 87
        Me.Label19.Text = "Last Name"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(17, 280)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(113, 22)
        Me.Label20.TabIndex = 86
        Me.Label20.Text = "Postal Address"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(17, 311)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 22)
        Me.Label21.TabIndex = 85
        Me.Label21.Text = "Email Address"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(17, 342)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(67, 22)
        Me.Label22.TabIndex = 84
        Me.Label22.Text = "Religion"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(17, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 22)
        Me.Label23.TabIndex = 83
        Me.Label23.Text = "First Name"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(17, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 22)
        Me.Label24.TabIndex = 82
        Me.Label24.Text = "Title"
        '
        'txtStudent_ID
        '
        Me.txtStudent_ID.Location = New System.Drawing.Point(312, 59)
        Me.txtStudent_ID.Name = "txtStudent_ID"
        Me.txtStudent_ID.Size = New System.Drawing.Size(100, 26)
        Me.txtStudent_ID.TabIndex = 129
        Me.txtStudent_ID.Visible = False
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'tsbSave
        '
        Me.tsbSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(24, 24)
        Me.tsbSave.Text = "Save"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.ToolStripSeparator4, Me.tsbHelp})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(874, 27)
        Me.ToolStrip1.TabIndex = 130
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'frmAddStudent2Monthly
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 669)
        Me.Controls.Add(Me.txtParent_ID)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtStudent_ID)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmAddStudent2Monthly"
        Me.Text = "Add Parent Details"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

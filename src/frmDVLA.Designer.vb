<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDVLA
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
        Me.cboMake = New System.Windows.Forms.ComboBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtBusName = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.label4 = New System.Windows.Forms.Label()
        Me.cboBodyType = New System.Windows.Forms.ComboBox()
        Me.dtpDVLA = New System.Windows.Forms.DateTimePicker()
        Me.dtpInsurance = New System.Windows.Forms.DateTimePicker()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboRegNo = New System.Windows.Forms.ComboBox()
        Me.cboModel = New System.Windows.Forms.ComboBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblID = New System.Windows.Forms.Label()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboMake
        '
        Me.cboMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMake.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMake.FormattingEnabled = True
        Me.cboMake.Location = New System.Drawing.Point(191, 36)
        Me.cboMake.Name = "cboMake"
        Me.cboMake.Size = New System.Drawing.Size(187, 24)
        Me.cboMake.TabIndex = 0
        '
        'groupBox2
        '
        Me.groupBox2.BackColor = System.Drawing.Color.White
        Me.groupBox2.Controls.Add(Me.txtBusName)
        Me.groupBox2.Controls.Add(Me.Label8)
        Me.groupBox2.Controls.Add(Me.btnSave)
        Me.groupBox2.Controls.Add(Me.button1)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Controls.Add(Me.cboBodyType)
        Me.groupBox2.Location = New System.Drawing.Point(0, 266)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(775, 69)
        Me.groupBox2.TabIndex = 17
        Me.groupBox2.TabStop = False
        '
        'txtBusName
        '
        Me.txtBusName.Location = New System.Drawing.Point(315, 23)
        Me.txtBusName.MaxLength = 100
        Me.txtBusName.Name = "txtBusName"
        Me.txtBusName.Size = New System.Drawing.Size(208, 22)
        Me.txtBusName.TabIndex = 10
        Me.txtBusName.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(171, 27)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Name"
        Me.Label8.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(529, 23)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 35)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(646, 23)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(104, 35)
        Me.button1.TabIndex = 1
        Me.button1.Text = "Clear"
        Me.button1.UseVisualStyleBackColor = True
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(25, 32)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(76, 17)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Body Type"
        Me.label4.Visible = False
        '
        'cboBodyType
        '
        Me.cboBodyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBodyType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBodyType.FormattingEnabled = True
        Me.cboBodyType.Location = New System.Drawing.Point(133, 28)
        Me.cboBodyType.Name = "cboBodyType"
        Me.cboBodyType.Size = New System.Drawing.Size(205, 24)
        Me.cboBodyType.TabIndex = 3
        Me.cboBodyType.Visible = False
        '
        'dtpDVLA
        '
        Me.dtpDVLA.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDVLA.Location = New System.Drawing.Point(551, 95)
        Me.dtpDVLA.Name = "dtpDVLA"
        Me.dtpDVLA.Size = New System.Drawing.Size(205, 22)
        Me.dtpDVLA.TabIndex = 5
        '
        'dtpInsurance
        '
        Me.dtpInsurance.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpInsurance.Location = New System.Drawing.Point(191, 157)
        Me.dtpInsurance.Name = "dtpInsurance"
        Me.dtpInsurance.Size = New System.Drawing.Size(187, 22)
        Me.dtpInsurance.TabIndex = 4
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.White
        Me.groupBox1.Controls.Add(Me.lblID)
        Me.groupBox1.Controls.Add(Me.cboRegNo)
        Me.groupBox1.Controls.Add(Me.cboModel)
        Me.groupBox1.Controls.Add(Me.cboMake)
        Me.groupBox1.Controls.Add(Me.dtpDVLA)
        Me.groupBox1.Controls.Add(Me.dtpInsurance)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(0, 55)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(769, 217)
        Me.groupBox1.TabIndex = 16
        Me.groupBox1.TabStop = False
        '
        'cboRegNo
        '
        Me.cboRegNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboRegNo.FormattingEnabled = True
        Me.cboRegNo.Location = New System.Drawing.Point(191, 95)
        Me.cboRegNo.Name = "cboRegNo"
        Me.cboRegNo.Size = New System.Drawing.Size(187, 24)
        Me.cboRegNo.TabIndex = 8
        '
        'cboModel
        '
        Me.cboModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Location = New System.Drawing.Point(551, 36)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(205, 24)
        Me.cboModel.TabIndex = 7
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(399, 99)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(120, 17)
        Me.label7.TabIndex = 6
        Me.label7.Text = "DVLA Expiry Date"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(19, 157)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(112, 17)
        Me.label5.TabIndex = 4
        Me.label5.Text = "Insurance Expiry"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(405, 39)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(46, 17)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Model"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(19, 97)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(138, 17)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Registration Number"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(19, 41)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(92, 17)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Vehicle Make"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(23, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(269, 29)
        Me.lblHeader.TabIndex = 18
        Me.lblHeader.Text = "Enter the details below"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(529, 165)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 17)
        Me.lblID.TabIndex = 9
        Me.lblID.Visible = False
        '
        'frmDVLA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(769, 330)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDVLA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents cboMake As System.Windows.Forms.ComboBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents dtpDVLA As System.Windows.Forms.DateTimePicker
    Private WithEvents dtpInsurance As System.Windows.Forms.DateTimePicker
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Private WithEvents cboRegNo As System.Windows.Forms.ComboBox
    Private WithEvents cboModel As System.Windows.Forms.ComboBox
    Private WithEvents cboBodyType As System.Windows.Forms.ComboBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtBusName As System.Windows.Forms.TextBox
    Friend WithEvents lblID As System.Windows.Forms.Label
End Class

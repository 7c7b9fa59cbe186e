<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHireBus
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
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.button1 = New System.Windows.Forms.Button
        Me.cboBodyType = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.lblHeader = New System.Windows.Forms.Label
        Me.dtpReceived = New System.Windows.Forms.DateTimePicker
        Me.label7 = New System.Windows.Forms.Label
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.lblID = New System.Windows.Forms.Label
        Me.nudCost = New System.Windows.Forms.NumericUpDown
        Me.lblCost = New System.Windows.Forms.Label
        Me.rtbDetails = New System.Windows.Forms.RichTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.nudGallon = New System.Windows.Forms.NumericUpDown
        Me.label5 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.txtMake = New System.Windows.Forms.TextBox
        Me.txtRegNo = New System.Windows.Forms.TextBox
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        CType(Me.nudCost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGallon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupBox2
        '
        Me.groupBox2.BackColor = System.Drawing.Color.White
        Me.groupBox2.Controls.Add(Me.btnSave)
        Me.groupBox2.Controls.Add(Me.button1)
        Me.groupBox2.Controls.Add(Me.cboBodyType)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Location = New System.Drawing.Point(0, 296)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(775, 69)
        Me.groupBox2.TabIndex = 23
        Me.groupBox2.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(529, 23)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(104, 35)
        Me.btnSave.TabIndex = 1
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.Location = New System.Drawing.Point(646, 23)
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(104, 35)
        Me.button1.TabIndex = 2
        Me.button1.Text = "Clear"
        Me.button1.UseVisualStyleBackColor = True
        '
        'cboBodyType
        '
        Me.cboBodyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBodyType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBodyType.FormattingEnabled = True
        Me.cboBodyType.Location = New System.Drawing.Point(182, 23)
        Me.cboBodyType.Name = "cboBodyType"
        Me.cboBodyType.Size = New System.Drawing.Size(187, 24)
        Me.cboBodyType.TabIndex = 0
        Me.cboBodyType.Visible = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(20, 29)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(85, 17)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Body Type"
        Me.label4.Visible = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(269, 29)
        Me.lblHeader.TabIndex = 24
        Me.lblHeader.Text = "Enter the details below"
        '
        'dtpReceived
        '
        Me.dtpReceived.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReceived.Location = New System.Drawing.Point(192, 139)
        Me.dtpReceived.Name = "dtpReceived"
        Me.dtpReceived.Size = New System.Drawing.Size(187, 22)
        Me.dtpReceived.TabIndex = 4
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(18, 139)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(114, 17)
        Me.label7.TabIndex = 6
        Me.label7.Text = "Date Received"
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.White
        Me.groupBox1.Controls.Add(Me.txtModel)
        Me.groupBox1.Controls.Add(Me.txtRegNo)
        Me.groupBox1.Controls.Add(Me.txtMake)
        Me.groupBox1.Controls.Add(Me.lblID)
        Me.groupBox1.Controls.Add(Me.nudCost)
        Me.groupBox1.Controls.Add(Me.lblCost)
        Me.groupBox1.Controls.Add(Me.rtbDetails)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.nudGallon)
        Me.groupBox1.Controls.Add(Me.dtpReceived)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(0, 55)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(775, 242)
        Me.groupBox1.TabIndex = 22
        Me.groupBox1.TabStop = False
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(387, 113)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 17)
        Me.lblID.TabIndex = 13
        Me.lblID.Visible = False
        '
        'nudCost
        '
        Me.nudCost.DecimalPlaces = 2
        Me.nudCost.Location = New System.Drawing.Point(192, 190)
        Me.nudCost.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudCost.Name = "nudCost"
        Me.nudCost.Size = New System.Drawing.Size(187, 22)
        Me.nudCost.TabIndex = 6
        '
        'lblCost
        '
        Me.lblCost.AutoSize = True
        Me.lblCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCost.Location = New System.Drawing.Point(20, 192)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(40, 17)
        Me.lblCost.TabIndex = 12
        Me.lblCost.Text = "Cost"
        '
        'rtbDetails
        '
        Me.rtbDetails.Location = New System.Drawing.Point(566, 139)
        Me.rtbDetails.Name = "rtbDetails"
        Me.rtbDetails.Size = New System.Drawing.Size(190, 77)
        Me.rtbDetails.TabIndex = 5
        Me.rtbDetails.Text = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(426, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Comments"
        '
        'nudGallon
        '
        Me.nudGallon.DecimalPlaces = 2
        Me.nudGallon.Location = New System.Drawing.Point(569, 82)
        Me.nudGallon.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.nudGallon.Name = "nudGallon"
        Me.nudGallon.Size = New System.Drawing.Size(187, 22)
        Me.nudGallon.TabIndex = 3
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(426, 82)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(107, 17)
        Me.label5.TabIndex = 4
        Me.label5.Text = "No of Gallons"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(426, 30)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(51, 17)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Model"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(18, 84)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(157, 17)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Registration Number"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(18, 27)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(104, 17)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Vehicle Make"
        '
        'txtMake
        '
        Me.txtMake.Location = New System.Drawing.Point(192, 25)
        Me.txtMake.Name = "txtMake"
        Me.txtMake.Size = New System.Drawing.Size(187, 22)
        Me.txtMake.TabIndex = 14
        '
        'txtRegNo
        '
        Me.txtRegNo.Location = New System.Drawing.Point(192, 79)
        Me.txtRegNo.Name = "txtRegNo"
        Me.txtRegNo.Size = New System.Drawing.Size(187, 22)
        Me.txtRegNo.TabIndex = 15
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(566, 27)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(187, 22)
        Me.txtModel.TabIndex = 16
        '
        'frmHireBus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(771, 365)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.groupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmHireBus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Hire Bus"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.nudCost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGallon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Private WithEvents cboBodyType As System.Windows.Forms.ComboBox
    Private WithEvents dtpReceived As System.Windows.Forms.DateTimePicker
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents nudGallon As System.Windows.Forms.NumericUpDown
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtbDetails As System.Windows.Forms.RichTextBox
    Private WithEvents lblCost As System.Windows.Forms.Label
    Friend WithEvents nudCost As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblID As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents txtRegNo As System.Windows.Forms.TextBox
    Friend WithEvents txtMake As System.Windows.Forms.TextBox
End Class

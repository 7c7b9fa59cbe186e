<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmmileage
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
        Me.rtbDetails = New System.Windows.Forms.RichTextBox
        Me.groupBox2 = New System.Windows.Forms.GroupBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.button1 = New System.Windows.Forms.Button
        Me.cboBodyType = New System.Windows.Forms.ComboBox
        Me.label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.nudMileage = New System.Windows.Forms.NumericUpDown
        Me.cboRegNo = New System.Windows.Forms.ComboBox
        Me.cboModel = New System.Windows.Forms.ComboBox
        Me.groupBox1 = New System.Windows.Forms.GroupBox
        Me.cboMake = New System.Windows.Forms.ComboBox
        Me.dtpEntered = New System.Windows.Forms.DateTimePicker
        Me.label7 = New System.Windows.Forms.Label
        Me.label5 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.label2 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lblID = New System.Windows.Forms.Label
        Me.groupBox2.SuspendLayout()
        CType(Me.nudMileage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtbDetails
        '
        Me.rtbDetails.Location = New System.Drawing.Point(529, 150)
        Me.rtbDetails.Name = "rtbDetails"
        Me.rtbDetails.Size = New System.Drawing.Size(221, 82)
        Me.rtbDetails.TabIndex = 11
        Me.rtbDetails.Text = ""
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
        Me.groupBox2.TabIndex = 26
        Me.groupBox2.TabStop = False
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
        'cboBodyType
        '
        Me.cboBodyType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBodyType.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboBodyType.FormattingEnabled = True
        Me.cboBodyType.Location = New System.Drawing.Point(182, 29)
        Me.cboBodyType.Name = "cboBodyType"
        Me.cboBodyType.Size = New System.Drawing.Size(187, 24)
        Me.cboBodyType.TabIndex = 3
        Me.cboBodyType.Visible = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(55, 32)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(85, 17)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Body Type"
        Me.label4.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(401, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Comments"
        '
        'nudMileage
        '
        Me.nudMileage.Location = New System.Drawing.Point(529, 86)
        Me.nudMileage.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.nudMileage.Name = "nudMileage"
        Me.nudMileage.Size = New System.Drawing.Size(221, 22)
        Me.nudMileage.TabIndex = 9
        '
        'cboRegNo
        '
        Me.cboRegNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboRegNo.FormattingEnabled = True
        Me.cboRegNo.Location = New System.Drawing.Point(182, 87)
        Me.cboRegNo.Name = "cboRegNo"
        Me.cboRegNo.Size = New System.Drawing.Size(187, 24)
        Me.cboRegNo.TabIndex = 8
        '
        'cboModel
        '
        Me.cboModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Location = New System.Drawing.Point(529, 32)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(221, 24)
        Me.cboModel.TabIndex = 7
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.White
        Me.groupBox1.Controls.Add(Me.lblID)
        Me.groupBox1.Controls.Add(Me.rtbDetails)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.nudMileage)
        Me.groupBox1.Controls.Add(Me.cboRegNo)
        Me.groupBox1.Controls.Add(Me.cboModel)
        Me.groupBox1.Controls.Add(Me.cboMake)
        Me.groupBox1.Controls.Add(Me.dtpEntered)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(0, 56)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(775, 242)
        Me.groupBox1.TabIndex = 25
        Me.groupBox1.TabStop = False
        '
        'cboMake
        '
        Me.cboMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMake.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMake.FormattingEnabled = True
        Me.cboMake.Location = New System.Drawing.Point(182, 33)
        Me.cboMake.Name = "cboMake"
        Me.cboMake.Size = New System.Drawing.Size(187, 24)
        Me.cboMake.TabIndex = 0
        '
        'dtpEntered
        '
        Me.dtpEntered.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEntered.Location = New System.Drawing.Point(182, 150)
        Me.dtpEntered.Name = "dtpEntered"
        Me.dtpEntered.Size = New System.Drawing.Size(187, 22)
        Me.dtpEntered.TabIndex = 5
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(12, 155)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(42, 17)
        Me.label7.TabIndex = 6
        Me.label7.Text = "Date"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(401, 91)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(64, 17)
        Me.label5.TabIndex = 4
        Me.label5.Text = "Mileage"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(401, 37)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(51, 17)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Model"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(10, 94)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(157, 17)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Registration Number"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(10, 39)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(104, 17)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Vehicle Make"
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(12, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(269, 29)
        Me.lblHeader.TabIndex = 27
        Me.lblHeader.Text = "Enter the details below"
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(387, 113)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 17)
        Me.lblID.TabIndex = 12
        Me.lblID.Visible = False
        '
        'frmmileage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(776, 364)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmmileage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Mileage"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        CType(Me.nudMileage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rtbDetails As System.Windows.Forms.RichTextBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Private WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents nudMileage As System.Windows.Forms.NumericUpDown
    Private WithEvents cboRegNo As System.Windows.Forms.ComboBox
    Private WithEvents cboModel As System.Windows.Forms.ComboBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents cboMake As System.Windows.Forms.ComboBox
    Private WithEvents cboBodyType As System.Windows.Forms.ComboBox
    Private WithEvents dtpEntered As System.Windows.Forms.DateTimePicker
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownTime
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
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboRegNo = New System.Windows.Forms.ComboBox()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        Me.cboBodyType = New System.Windows.Forms.ComboBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.rtbComments = New System.Windows.Forms.RichTextBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.dtpDownDate = New System.Windows.Forms.DateTimePicker()
        Me.cboModel = New System.Windows.Forms.ComboBox()
        Me.cboMake = New System.Windows.Forms.ComboBox()
        Me.dtpRepaired = New System.Windows.Forms.DateTimePicker()
        Me.label7 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(395, 146)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 17)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Comments"
        '
        'cboRegNo
        '
        Me.cboRegNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegNo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboRegNo.FormattingEnabled = True
        Me.cboRegNo.Location = New System.Drawing.Point(176, 86)
        Me.cboRegNo.Name = "cboRegNo"
        Me.cboRegNo.Size = New System.Drawing.Size(193, 24)
        Me.cboRegNo.TabIndex = 8
        '
        'groupBox2
        '
        Me.groupBox2.BackColor = System.Drawing.Color.White
        Me.groupBox2.Controls.Add(Me.btnSave)
        Me.groupBox2.Controls.Add(Me.button1)
        Me.groupBox2.Controls.Add(Me.cboBodyType)
        Me.groupBox2.Controls.Add(Me.label4)
        Me.groupBox2.Location = New System.Drawing.Point(1, 296)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(775, 69)
        Me.groupBox2.TabIndex = 29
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
        Me.cboBodyType.Location = New System.Drawing.Point(198, 29)
        Me.cboBodyType.Name = "cboBodyType"
        Me.cboBodyType.Size = New System.Drawing.Size(187, 24)
        Me.cboBodyType.TabIndex = 3
        Me.cboBodyType.Visible = False
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.Location = New System.Drawing.Point(36, 35)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(85, 17)
        Me.label4.TabIndex = 3
        Me.label4.Text = "Body Type"
        Me.label4.Visible = False
        '
        'rtbComments
        '
        Me.rtbComments.Location = New System.Drawing.Point(564, 146)
        Me.rtbComments.Name = "rtbComments"
        Me.rtbComments.Size = New System.Drawing.Size(187, 89)
        Me.rtbComments.TabIndex = 11
        Me.rtbComments.Text = ""
        '
        'groupBox1
        '
        Me.groupBox1.BackColor = System.Drawing.Color.White
        Me.groupBox1.Controls.Add(Me.lblID)
        Me.groupBox1.Controls.Add(Me.dtpDownDate)
        Me.groupBox1.Controls.Add(Me.rtbComments)
        Me.groupBox1.Controls.Add(Me.Label8)
        Me.groupBox1.Controls.Add(Me.cboRegNo)
        Me.groupBox1.Controls.Add(Me.cboModel)
        Me.groupBox1.Controls.Add(Me.cboMake)
        Me.groupBox1.Controls.Add(Me.dtpRepaired)
        Me.groupBox1.Controls.Add(Me.label7)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Location = New System.Drawing.Point(1, 55)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(775, 242)
        Me.groupBox1.TabIndex = 28
        Me.groupBox1.TabStop = False
        '
        'dtpDownDate
        '
        Me.dtpDownDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDownDate.Location = New System.Drawing.Point(564, 89)
        Me.dtpDownDate.Name = "dtpDownDate"
        Me.dtpDownDate.Size = New System.Drawing.Size(187, 22)
        Me.dtpDownDate.TabIndex = 12
        '
        'cboModel
        '
        Me.cboModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboModel.FormattingEnabled = True
        Me.cboModel.Location = New System.Drawing.Point(564, 30)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(187, 24)
        Me.cboModel.TabIndex = 7
        '
        'cboMake
        '
        Me.cboMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMake.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cboMake.FormattingEnabled = True
        Me.cboMake.Location = New System.Drawing.Point(176, 33)
        Me.cboMake.Name = "cboMake"
        Me.cboMake.Size = New System.Drawing.Size(193, 24)
        Me.cboMake.TabIndex = 0
        '
        'dtpRepaired
        '
        Me.dtpRepaired.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpRepaired.Location = New System.Drawing.Point(176, 144)
        Me.dtpRepaired.Name = "dtpRepaired"
        Me.dtpRepaired.Size = New System.Drawing.Size(193, 22)
        Me.dtpRepaired.TabIndex = 5
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(8, 149)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(113, 17)
        Me.label7.TabIndex = 6
        Me.label7.Text = "Date Repaired"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label5.Location = New System.Drawing.Point(395, 89)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(133, 17)
        Me.label5.TabIndex = 4
        Me.label5.Text = "Break Down Date"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.Location = New System.Drawing.Point(395, 33)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(51, 17)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Model"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.Location = New System.Drawing.Point(8, 89)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(157, 17)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Registration Number"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.Location = New System.Drawing.Point(8, 37)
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
        Me.lblHeader.Location = New System.Drawing.Point(13, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(269, 29)
        Me.lblHeader.TabIndex = 30
        Me.lblHeader.Text = "Enter the details below"
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(176, 86)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(193, 25)
        Me.ComboBox2.TabIndex = 8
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
        'frmDownTime
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(770, 363)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.lblHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDownTime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Down Time"
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents Label8 As System.Windows.Forms.Label
    Private WithEvents cboRegNo As System.Windows.Forms.ComboBox
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents btnSave As System.Windows.Forms.Button
    Private WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents rtbComments As System.Windows.Forms.RichTextBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents cboModel As System.Windows.Forms.ComboBox
    Private WithEvents cboMake As System.Windows.Forms.ComboBox
    Private WithEvents cboBodyType As System.Windows.Forms.ComboBox
    Private WithEvents dtpRepaired As System.Windows.Forms.DateTimePicker
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents lblHeader As System.Windows.Forms.Label
    Private WithEvents dtpDownDate As System.Windows.Forms.DateTimePicker
    Private WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblID As System.Windows.Forms.Label
End Class

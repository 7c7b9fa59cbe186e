<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegisterKey
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents BtnReg As System.Windows.Forms.Button
	Public WithEvents UName As System.Windows.Forms.TextBox
	Public WithEvents SerNo As System.Windows.Forms.TextBox
	Public WithEvents LKey As System.Windows.Forms.TextBox
	Public WithEvents Stat As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnReg = New System.Windows.Forms.Button()
        Me.UName = New System.Windows.Forms.TextBox()
        Me.SerNo = New System.Windows.Forms.TextBox()
        Me.LKey = New System.Windows.Forms.TextBox()
        Me.Stat = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnReg
        '
        Me.BtnReg.BackColor = System.Drawing.SystemColors.Control
        Me.BtnReg.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnReg.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnReg.Location = New System.Drawing.Point(58, 100)
        Me.BtnReg.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.BtnReg.Name = "BtnReg"
        Me.BtnReg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnReg.Size = New System.Drawing.Size(268, 23)
        Me.BtnReg.TabIndex = 4
        Me.BtnReg.Text = "Register"
        Me.BtnReg.UseVisualStyleBackColor = False
        '
        'UName
        '
        Me.UName.AcceptsReturn = True
        Me.UName.BackColor = System.Drawing.SystemColors.Window
        Me.UName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UName.Location = New System.Drawing.Point(87, 15)
        Me.UName.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.UName.MaxLength = 0
        Me.UName.Name = "UName"
        Me.UName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UName.Size = New System.Drawing.Size(155, 20)
        Me.UName.TabIndex = 0
        '
        'SerNo
        '
        Me.SerNo.AcceptsReturn = True
        Me.SerNo.BackColor = System.Drawing.SystemColors.Window
        Me.SerNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerNo.Location = New System.Drawing.Point(87, 37)
        Me.SerNo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.SerNo.MaxLength = 0
        Me.SerNo.Name = "SerNo"
        Me.SerNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerNo.Size = New System.Drawing.Size(155, 20)
        Me.SerNo.TabIndex = 1
        '
        'LKey
        '
        Me.LKey.AcceptsReturn = True
        Me.LKey.BackColor = System.Drawing.SystemColors.Window
        Me.LKey.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LKey.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LKey.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LKey.Location = New System.Drawing.Point(87, 59)
        Me.LKey.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.LKey.MaxLength = 0
        Me.LKey.Name = "LKey"
        Me.LKey.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LKey.Size = New System.Drawing.Size(268, 22)
        Me.LKey.TabIndex = 3
        Me.LKey.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Stat
        '
        Me.Stat.BackColor = System.Drawing.Color.Red
        Me.Stat.Cursor = System.Windows.Forms.Cursors.Default
        Me.Stat.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stat.ForeColor = System.Drawing.Color.White
        Me.Stat.Location = New System.Drawing.Point(-2, 126)
        Me.Stat.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Stat.Name = "Stat"
        Me.Stat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Stat.Size = New System.Drawing.Size(367, 23)
        Me.Stat.TabIndex = 39
        Me.Stat.Text = "Label3"
        Me.Stat.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 15)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Name"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(20, 37)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(61, 16)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Serial No."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(7, 59)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(74, 16)
        Me.Label21.TabIndex = 20
        Me.Label21.Text = "License Key"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmRegisterKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(5.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(365, 149)
        Me.Controls.Add(Me.BtnReg)
        Me.Controls.Add(Me.UName)
        Me.Controls.Add(Me.SerNo)
        Me.Controls.Add(Me.LKey)
        Me.Controls.Add(Me.Stat)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label21)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Nina", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "frmRegisterKey"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Enter Registration Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class

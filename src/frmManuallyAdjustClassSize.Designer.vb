<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManuallyAdjustClassSize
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPercentage1 = New System.Windows.Forms.Label()
        Me.lblPercentage2 = New System.Windows.Forms.Label()
        Me.btnChangeSize = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.txtClassSize = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtClassSize)
        Me.GroupBox1.Controls.Add(Me.lblPercentage1)
        Me.GroupBox1.Controls.Add(Me.lblPercentage2)
        Me.GroupBox1.Controls.Add(Me.btnChangeSize)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cboClass)
        Me.GroupBox1.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 98)
        Me.GroupBox1.TabIndex = 274
        Me.GroupBox1.TabStop = False
        '
        'lblPercentage1
        '
        Me.lblPercentage1.AutoSize = True
        Me.lblPercentage1.Location = New System.Drawing.Point(295, 29)
        Me.lblPercentage1.Name = "lblPercentage1"
        Me.lblPercentage1.Size = New System.Drawing.Size(10, 13)
        Me.lblPercentage1.TabIndex = 135
        Me.lblPercentage1.Text = "."
        Me.lblPercentage1.Visible = False
        '
        'lblPercentage2
        '
        Me.lblPercentage2.AutoSize = True
        Me.lblPercentage2.Location = New System.Drawing.Point(249, 29)
        Me.lblPercentage2.Name = "lblPercentage2"
        Me.lblPercentage2.Size = New System.Drawing.Size(10, 13)
        Me.lblPercentage2.TabIndex = 134
        Me.lblPercentage2.Text = "."
        Me.lblPercentage2.Visible = False
        '
        'btnChangeSize
        '
        Me.btnChangeSize.Location = New System.Drawing.Point(232, 59)
        Me.btnChangeSize.Name = "btnChangeSize"
        Me.btnChangeSize.Size = New System.Drawing.Size(86, 23)
        Me.btnChangeSize.TabIndex = 133
        Me.btnChangeSize.Text = "Change"
        Me.btnChangeSize.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Nina", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 14)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Class"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.0!)
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 14)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Class Size"
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(87, 21)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(123, 21)
        Me.cboClass.TabIndex = 38
        '
        'txtClassSize
        '
        Me.txtClassSize.Location = New System.Drawing.Point(89, 59)
        Me.txtClassSize.Name = "txtClassSize"
        Me.txtClassSize.Size = New System.Drawing.Size(123, 20)
        Me.txtClassSize.TabIndex = 136
        '
        'frmManuallyAdjustClassSize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(332, 90)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmManuallyAdjustClassSize"
        Me.Text = "Manually Adjust ClassSize"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPercentage1 As System.Windows.Forms.Label
    Friend WithEvents lblPercentage2 As System.Windows.Forms.Label
    Friend WithEvents btnChangeSize As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents txtClassSize As System.Windows.Forms.TextBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSelectMoveType
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cboYearGroup = New System.Windows.Forms.ComboBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.rdoClass = New System.Windows.Forms.RadioButton()
        Me.rdoSingleStudent = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnMove = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSelectType = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboYearGroup)
        Me.GroupBox1.Controls.Add(Me.lblTitle)
        Me.GroupBox1.Controls.Add(Me.rdoClass)
        Me.GroupBox1.Controls.Add(Me.rdoSingleStudent)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 65)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(297, 134)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cboYearGroup
        '
        Me.cboYearGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYearGroup.FormattingEnabled = True
        Me.cboYearGroup.Location = New System.Drawing.Point(132, 99)
        Me.cboYearGroup.Name = "cboYearGroup"
        Me.cboYearGroup.Size = New System.Drawing.Size(92, 24)
        Me.cboYearGroup.TabIndex = 3
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Location = New System.Drawing.Point(23, 102)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(103, 17)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "To Year Group"
        '
        'rdoClass
        '
        Me.rdoClass.AutoSize = True
        Me.rdoClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoClass.Location = New System.Drawing.Point(26, 64)
        Me.rdoClass.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoClass.Name = "rdoClass"
        Me.rdoClass.Size = New System.Drawing.Size(198, 22)
        Me.rdoClass.TabIndex = 1
        Me.rdoClass.TabStop = True
        Me.rdoClass.Text = "Move all students in class"
        Me.rdoClass.UseVisualStyleBackColor = True
        '
        'rdoSingleStudent
        '
        Me.rdoSingleStudent.AutoSize = True
        Me.rdoSingleStudent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSingleStudent.Location = New System.Drawing.Point(26, 23)
        Me.rdoSingleStudent.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoSingleStudent.Name = "rdoSingleStudent"
        Me.rdoSingleStudent.Size = New System.Drawing.Size(176, 22)
        Me.rdoSingleStudent.TabIndex = 0
        Me.rdoSingleStudent.TabStop = True
        Me.rdoSingleStudent.Text = "Move only this student"
        Me.rdoSingleStudent.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(1, 7)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(415, 54)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "You selected to move a student into the old student database. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Select the type of move you want to make and " &
    "click Move. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Or click Cancel to discontinue the operation."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMove
        '
        Me.btnMove.Location = New System.Drawing.Point(308, 96)
        Me.btnMove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(100, 28)
        Me.btnMove.TabIndex = 2
        Me.btnMove.Text = "Move"
        Me.btnMove.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(308, 129)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 28)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSelectType
        '
        Me.lblSelectType.AutoSize = True
        Me.lblSelectType.Location = New System.Drawing.Point(347, 64)
        Me.lblSelectType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSelectType.Name = "lblSelectType"
        Me.lblSelectType.Size = New System.Drawing.Size(51, 17)
        Me.lblSelectType.TabIndex = 4
        Me.lblSelectType.Text = "Label2"
        Me.lblSelectType.Visible = False
        '
        'frmSelectMoveType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkOrange
        Me.ClientSize = New System.Drawing.Size(417, 204)
        Me.Controls.Add(Me.lblSelectType)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnMove)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmSelectMoveType"
        Me.Text = "Move Type"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rdoClass As RadioButton
    Friend WithEvents rdoSingleStudent As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents btnMove As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblSelectType As Label
    Friend WithEvents cboYearGroup As ComboBox
    Friend WithEvents lblTitle As Label
End Class

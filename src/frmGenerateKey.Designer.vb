<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenerateKey
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents BtnChk As System.Windows.Forms.Button
    Public WithEvents KeyCode As System.Windows.Forms.TextBox
    Public WithEvents chkAccounts As System.Windows.Forms.CheckBox
    Public WithEvents chkLibrary As System.Windows.Forms.CheckBox
    Public WithEvents chkInventory As System.Windows.Forms.CheckBox
    Public WithEvents chkStaff As System.Windows.Forms.CheckBox
    Public WithEvents chkAcademics As System.Windows.Forms.CheckBox
    Public WithEvents chkStudents As System.Windows.Forms.CheckBox
    Public WithEvents ProdName As System.Windows.Forms.TextBox
    Public WithEvents UserName As System.Windows.Forms.TextBox
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnChk = New System.Windows.Forms.Button()
        Me.KeyCode = New System.Windows.Forms.TextBox()
        Me.chkAccounts = New System.Windows.Forms.CheckBox()
        Me.chkLibrary = New System.Windows.Forms.CheckBox()
        Me.chkInventory = New System.Windows.Forms.CheckBox()
        Me.chkStaff = New System.Windows.Forms.CheckBox()
        Me.chkAcademics = New System.Windows.Forms.CheckBox()
        Me.chkStudents = New System.Windows.Forms.CheckBox()
        Me.ProdName = New System.Windows.Forms.TextBox()
        Me.UserName = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BtnChk
        '
        Me.BtnChk.BackColor = System.Drawing.SystemColors.Control
        Me.BtnChk.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnChk.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnChk.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnChk.Location = New System.Drawing.Point(264, 209)
        Me.BtnChk.Name = "BtnChk"
        Me.BtnChk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnChk.Size = New System.Drawing.Size(107, 25)
        Me.BtnChk.TabIndex = 40
        Me.BtnChk.Text = "Check Key..."
        Me.BtnChk.UseVisualStyleBackColor = False
        '
        'KeyCode
        '
        Me.KeyCode.AcceptsReturn = True
        Me.KeyCode.BackColor = System.Drawing.SystemColors.Window
        Me.KeyCode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.KeyCode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyCode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.KeyCode.Location = New System.Drawing.Point(73, 179)
        Me.KeyCode.MaxLength = 0
        Me.KeyCode.Name = "KeyCode"
        Me.KeyCode.ReadOnly = True
        Me.KeyCode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.KeyCode.Size = New System.Drawing.Size(297, 22)
        Me.KeyCode.TabIndex = 38
        Me.KeyCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkAccounts
        '
        Me.chkAccounts.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAccounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAccounts.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccounts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAccounts.Location = New System.Drawing.Point(243, 148)
        Me.chkAccounts.Name = "chkAccounts"
        Me.chkAccounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAccounts.Size = New System.Drawing.Size(82, 18)
        Me.chkAccounts.TabIndex = 11
        Me.chkAccounts.Text = "Accounts"
        Me.chkAccounts.UseVisualStyleBackColor = False
        '
        'chkLibrary
        '
        Me.chkLibrary.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkLibrary.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLibrary.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLibrary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLibrary.Location = New System.Drawing.Point(243, 124)
        Me.chkLibrary.Name = "chkLibrary"
        Me.chkLibrary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLibrary.Size = New System.Drawing.Size(71, 17)
        Me.chkLibrary.TabIndex = 10
        Me.chkLibrary.Text = "Library"
        Me.chkLibrary.UseVisualStyleBackColor = False
        '
        'chkInventory
        '
        Me.chkInventory.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkInventory.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkInventory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInventory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkInventory.Location = New System.Drawing.Point(163, 148)
        Me.chkInventory.Name = "chkInventory"
        Me.chkInventory.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkInventory.Size = New System.Drawing.Size(74, 18)
        Me.chkInventory.TabIndex = 7
        Me.chkInventory.Text = "Inventory"
        Me.chkInventory.UseVisualStyleBackColor = False
        '
        'chkStaff
        '
        Me.chkStaff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkStaff.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkStaff.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStaff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkStaff.Location = New System.Drawing.Point(163, 124)
        Me.chkStaff.Name = "chkStaff"
        Me.chkStaff.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkStaff.Size = New System.Drawing.Size(74, 18)
        Me.chkStaff.TabIndex = 6
        Me.chkStaff.Text = "Staff"
        Me.chkStaff.UseVisualStyleBackColor = False
        '
        'chkAcademics
        '
        Me.chkAcademics.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkAcademics.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAcademics.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcademics.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcademics.Location = New System.Drawing.Point(75, 148)
        Me.chkAcademics.Name = "chkAcademics"
        Me.chkAcademics.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAcademics.Size = New System.Drawing.Size(82, 18)
        Me.chkAcademics.TabIndex = 3
        Me.chkAcademics.Text = "Academics"
        Me.chkAcademics.UseVisualStyleBackColor = False
        '
        'chkStudents
        '
        Me.chkStudents.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.chkStudents.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkStudents.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStudents.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkStudents.Location = New System.Drawing.Point(75, 124)
        Me.chkStudents.Name = "chkStudents"
        Me.chkStudents.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkStudents.Size = New System.Drawing.Size(67, 18)
        Me.chkStudents.TabIndex = 2
        Me.chkStudents.Text = "Student"
        Me.chkStudents.UseVisualStyleBackColor = False
        '
        'ProdName
        '
        Me.ProdName.AcceptsReturn = True
        Me.ProdName.BackColor = System.Drawing.SystemColors.Window
        Me.ProdName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ProdName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProdName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ProdName.Location = New System.Drawing.Point(72, 56)
        Me.ProdName.MaxLength = 0
        Me.ProdName.Name = "ProdName"
        Me.ProdName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProdName.Size = New System.Drawing.Size(185, 20)
        Me.ProdName.TabIndex = 1
        '
        'UserName
        '
        Me.UserName.AcceptsReturn = True
        Me.UserName.BackColor = System.Drawing.SystemColors.Window
        Me.UserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.UserName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.UserName.Location = New System.Drawing.Point(72, 32)
        Me.UserName.MaxLength = 0
        Me.UserName.Name = "UserName"
        Me.UserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UserName.Size = New System.Drawing.Size(185, 20)
        Me.UserName.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(3, 182)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(52, 29)
        Me.Label21.TabIndex = 39
        Me.Label21.Text = "Keycode"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(136, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(9, 1)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Nina", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(70, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(109, 19)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Enabled Features"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(2, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(58, 17)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Serial No."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Licensee"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmGenerateKey
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(372, 239)
        Me.Controls.Add(Me.BtnChk)
        Me.Controls.Add(Me.KeyCode)
        Me.Controls.Add(Me.chkAccounts)
        Me.Controls.Add(Me.chkLibrary)
        Me.Controls.Add(Me.chkInventory)
        Me.Controls.Add(Me.chkStaff)
        Me.Controls.Add(Me.chkAcademics)
        Me.Controls.Add(Me.chkStudents)
        Me.Controls.Add(Me.ProdName)
        Me.Controls.Add(Me.UserName)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frmGenerateKey"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Generate Key"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

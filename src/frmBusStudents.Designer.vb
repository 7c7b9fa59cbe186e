<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBusStudents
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
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblCapacity = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTotalonBus = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.lvwStudents = New System.Windows.Forms.ListView()
        Me.btnRemoveAll = New System.Windows.Forms.Button()
        Me.btnAddAll = New System.Windows.Forms.Button()
        Me.btnAddOne = New System.Windows.Forms.Button()
        Me.btnRemoveOne = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lvwStudBus = New System.Windows.Forms.ListView()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboClass = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboBus = New System.Windows.Forms.ComboBox()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblCapacity)
        Me.GroupBox10.Controls.Add(Me.Label3)
        Me.GroupBox10.Controls.Add(Me.lblTotalonBus)
        Me.GroupBox10.Controls.Add(Me.btnSave)
        Me.GroupBox10.Controls.Add(Me.lvwStudents)
        Me.GroupBox10.Controls.Add(Me.btnRemoveAll)
        Me.GroupBox10.Controls.Add(Me.btnAddAll)
        Me.GroupBox10.Controls.Add(Me.btnAddOne)
        Me.GroupBox10.Controls.Add(Me.btnRemoveOne)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.lvwStudBus)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Location = New System.Drawing.Point(1, 59)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1248, 720)
        Me.GroupBox10.TabIndex = 165
        Me.GroupBox10.TabStop = False
        '
        'lblCapacity
        '
        Me.lblCapacity.AutoSize = True
        Me.lblCapacity.Location = New System.Drawing.Point(1209, 17)
        Me.lblCapacity.Name = "lblCapacity"
        Me.lblCapacity.Size = New System.Drawing.Size(16, 17)
        Me.lblCapacity.TabIndex = 135
        Me.lblCapacity.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1189, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(12, 17)
        Me.Label3.TabIndex = 134
        Me.Label3.Text = "/"
        '
        'lblTotalonBus
        '
        Me.lblTotalonBus.AutoSize = True
        Me.lblTotalonBus.Location = New System.Drawing.Point(1161, 16)
        Me.lblTotalonBus.Name = "lblTotalonBus"
        Me.lblTotalonBus.Size = New System.Drawing.Size(16, 17)
        Me.lblTotalonBus.TabIndex = 133
        Me.lblTotalonBus.Text = "0"
        Me.lblTotalonBus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(1127, 678)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(112, 36)
        Me.btnSave.TabIndex = 132
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lvwStudents
        '
        Me.lvwStudents.AllowDrop = True
        Me.lvwStudents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvwStudents.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwStudents.Location = New System.Drawing.Point(7, 46)
        Me.lvwStudents.Margin = New System.Windows.Forms.Padding(4)
        Me.lvwStudents.Name = "lvwStudents"
        Me.lvwStudents.Size = New System.Drawing.Size(414, 625)
        Me.lvwStudents.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwStudents.TabIndex = 130
        Me.lvwStudents.UseCompatibleStateImageBehavior = False
        Me.lvwStudents.View = System.Windows.Forms.View.Details
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.BackColor = System.Drawing.Color.Black
        Me.btnRemoveAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveAll.ForeColor = System.Drawing.Color.White
        Me.btnRemoveAll.Location = New System.Drawing.Point(438, 132)
        Me.btnRemoveAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(100, 40)
        Me.btnRemoveAll.TabIndex = 120
        Me.btnRemoveAll.Text = "<<"
        Me.btnRemoveAll.UseVisualStyleBackColor = False
        '
        'btnAddAll
        '
        Me.btnAddAll.BackColor = System.Drawing.Color.Black
        Me.btnAddAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAll.ForeColor = System.Drawing.Color.White
        Me.btnAddAll.Location = New System.Drawing.Point(437, 265)
        Me.btnAddAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(100, 40)
        Me.btnAddAll.TabIndex = 119
        Me.btnAddAll.Text = ">>"
        Me.btnAddAll.UseVisualStyleBackColor = False
        Me.btnAddAll.Visible = False
        '
        'btnAddOne
        '
        Me.btnAddOne.BackColor = System.Drawing.Color.Black
        Me.btnAddOne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddOne.ForeColor = System.Drawing.Color.White
        Me.btnAddOne.Location = New System.Drawing.Point(438, 46)
        Me.btnAddOne.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddOne.Name = "btnAddOne"
        Me.btnAddOne.Size = New System.Drawing.Size(100, 40)
        Me.btnAddOne.TabIndex = 118
        Me.btnAddOne.Text = ">"
        Me.btnAddOne.UseVisualStyleBackColor = False
        '
        'btnRemoveOne
        '
        Me.btnRemoveOne.BackColor = System.Drawing.Color.Black
        Me.btnRemoveOne.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveOne.ForeColor = System.Drawing.Color.White
        Me.btnRemoveOne.Location = New System.Drawing.Point(438, 89)
        Me.btnRemoveOne.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveOne.Name = "btnRemoveOne"
        Me.btnRemoveOne.Size = New System.Drawing.Size(100, 40)
        Me.btnRemoveOne.TabIndex = 117
        Me.btnRemoveOne.Text = "<"
        Me.btnRemoveOne.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(7, 22)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 20)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Students"
        '
        'lvwStudBus
        '
        Me.lvwStudBus.AllowDrop = True
        Me.lvwStudBus.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lvwStudBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvwStudBus.Location = New System.Drawing.Point(555, 46)
        Me.lvwStudBus.Margin = New System.Windows.Forms.Padding(4)
        Me.lvwStudBus.Name = "lvwStudBus"
        Me.lvwStudBus.Size = New System.Drawing.Size(684, 625)
        Me.lvwStudBus.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvwStudBus.TabIndex = 131
        Me.lvwStudBus.UseCompatibleStateImageBehavior = False
        Me.lvwStudBus.View = System.Windows.Forms.View.Details
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(554, 23)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(94, 20)
        Me.Label18.TabIndex = 116
        Me.Label18.Text = "Student on "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cboClass
        '
        Me.cboClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(77, 25)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(331, 24)
        Me.cboClass.TabIndex = 133
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 20)
        Me.Label1.TabIndex = 134
        Me.Label1.Text = "Class"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(492, 25)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 20)
        Me.Label2.TabIndex = 167
        Me.Label2.Text = "Bus:"
        '
        'cboBus
        '
        Me.cboBus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBus.FormattingEnabled = True
        Me.cboBus.Location = New System.Drawing.Point(556, 25)
        Me.cboBus.Name = "cboBus"
        Me.cboBus.Size = New System.Drawing.Size(297, 24)
        Me.cboBus.TabIndex = 166
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Student ID"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 220
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Trip"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Location"
        Me.ColumnHeader4.Width = 150
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Student ID"
        Me.ColumnHeader5.Width = 120
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Name"
        Me.ColumnHeader6.Width = 250
        '
        'frmBusStudents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1258, 781)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboClass)
        Me.Controls.Add(Me.cboBus)
        Me.Controls.Add(Me.GroupBox10)
        Me.MaximizeBox = False
        Me.Name = "frmBusStudents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Student Bus"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents lvwStudents As System.Windows.Forms.ListView
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents btnAddAll As System.Windows.Forms.Button
    Friend WithEvents btnAddOne As System.Windows.Forms.Button
    Friend WithEvents btnRemoveOne As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lvwStudBus As System.Windows.Forms.ListView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboBus As System.Windows.Forms.ComboBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents lblTotalonBus As System.Windows.Forms.Label
    Friend WithEvents lblCapacity As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
End Class

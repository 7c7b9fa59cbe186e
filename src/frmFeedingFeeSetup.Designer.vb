<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeedingFeeSetup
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboAcademicYear = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboTerm = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.clbWeeks = New System.Windows.Forms.CheckedListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.clbClass = New System.Windows.Forms.CheckedListBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudAmount = New System.Windows.Forms.NumericUpDown()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.dgvSetup = New System.Windows.Forms.DataGridView()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.colWeek = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colClasses = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAmount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Academic Year"
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'cboAcademicYear
        '
        Me.cboAcademicYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAcademicYear.Location = New System.Drawing.Point(110, 16)
        Me.cboAcademicYear.Name = "cboAcademicYear"
        Me.cboAcademicYear.Size = New System.Drawing.Size(150, 21)
        Me.cboAcademicYear.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Term"
        Me.Label2.Location = New System.Drawing.Point(280, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'cboTerm
        '
        Me.cboTerm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTerm.Items.AddRange(New Object() {"First Term", "Second Term", "Third Term"})
        Me.cboTerm.Location = New System.Drawing.Point(330, 16)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.Size = New System.Drawing.Size(150, 21)
        Me.cboTerm.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Weeks"
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'clbWeeks
        '
        Me.clbWeeks.CheckOnClick = True
        Me.clbWeeks.Location = New System.Drawing.Point(12, 70)
        Me.clbWeeks.Name = "clbWeeks"
        Me.clbWeeks.Size = New System.Drawing.Size(200, 184)
        Me.clbWeeks.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Classes"
        Me.Label4.Location = New System.Drawing.Point(225, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'clbClass
        '
        Me.clbClass.CheckOnClick = True
        Me.clbClass.Location = New System.Drawing.Point(225, 70)
        Me.clbClass.Name = "clbClass"
        Me.clbClass.Size = New System.Drawing.Size(255, 184)
        Me.clbClass.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Text = "Amount per week"
        Me.Label5.Location = New System.Drawing.Point(12, 265)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'nudAmount
        '
        Me.nudAmount.DecimalPlaces = 2
        Me.nudAmount.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.nudAmount.Location = New System.Drawing.Point(110, 262)
        Me.nudAmount.Name = "nudAmount"
        Me.nudAmount.Size = New System.Drawing.Size(120, 20)
        Me.nudAmount.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnSave.Location = New System.Drawing.Point(390, 260)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 25)
        Me.btnSave.TabIndex = 10
        '
        'dgvSetup
        '
        Me.dgvSetup.AllowUserToAddRows = False
        Me.dgvSetup.AllowUserToDeleteRows = False
        Me.dgvSetup.ReadOnly = True
        Me.dgvSetup.MultiSelect = False
        Me.dgvSetup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetup.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colWeek, Me.colClasses, Me.colAmount, Me.colID})
        Me.dgvSetup.Location = New System.Drawing.Point(12, 295)
        Me.dgvSetup.Name = "dgvSetup"
        Me.dgvSetup.Size = New System.Drawing.Size(468, 200)
        Me.dgvSetup.TabIndex = 11
        '
        'btnDelete
        '
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Location = New System.Drawing.Point(390, 505)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(90, 25)
        Me.btnDelete.TabIndex = 12
        '
        'colWeek
        '
        Me.colWeek.HeaderText = "Week"
        Me.colWeek.Width = 90
        Me.colWeek.Name = "colWeek"
        '
        'colClasses
        '
        Me.colClasses.HeaderText = "Classes"
        Me.colClasses.Width = 230
        Me.colClasses.Name = "colClasses"
        '
        'colAmount
        '
        Me.colAmount.HeaderText = "Amount"
        Me.colAmount.Width = 90
        Me.colAmount.Name = "colAmount"
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Visible = False
        Me.colID.Name = "colID"
        '
        'frmFeedingFeeSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 540)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.dgvSetup)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.nudAmount)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.clbClass)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.clbWeeks)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboTerm)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboAcademicYear)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmFeedingFeeSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Feeding Fee Setup - Weekly"
        CType(Me.dgvSetup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAcademicYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboTerm As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents clbWeeks As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents clbClass As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents nudAmount As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents dgvSetup As System.Windows.Forms.DataGridView
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents colWeek As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colClasses As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAmount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

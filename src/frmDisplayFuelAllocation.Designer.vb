<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDisplayFuelAllocation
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
        Me.cboMake = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboModel = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboRegNo = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtpEnd = New System.Windows.Forms.DateTimePicker()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.dgvDisplay = New System.Windows.Forms.DataGridView()
        Me.colNum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMake = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colReg = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGallons = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCost = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colComments = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colDelete = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.colEdit = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.dgvDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Vehicle Make"
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'cboMake
        '
        Me.cboMake.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMake.Location = New System.Drawing.Point(100, 16)
        Me.cboMake.Name = "cboMake"
        Me.cboMake.Size = New System.Drawing.Size(160, 21)
        Me.cboMake.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Model"
        Me.Label2.Location = New System.Drawing.Point(280, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'cboModel
        '
        Me.cboModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboModel.Location = New System.Drawing.Point(330, 16)
        Me.cboModel.Name = "cboModel"
        Me.cboModel.Size = New System.Drawing.Size(160, 21)
        Me.cboModel.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "Reg No."
        Me.Label3.Location = New System.Drawing.Point(510, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 4
        '
        'cboRegNo
        '
        Me.cboRegNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegNo.Location = New System.Drawing.Point(570, 16)
        Me.cboRegNo.Name = "cboRegNo"
        Me.cboRegNo.Size = New System.Drawing.Size(160, 21)
        Me.cboRegNo.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Start"
        Me.Label4.Location = New System.Drawing.Point(12, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        '
        'dtpStart
        '
        Me.dtpStart.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpStart.Location = New System.Drawing.Point(100, 49)
        Me.dtpStart.Name = "dtpStart"
        Me.dtpStart.Size = New System.Drawing.Size(160, 20)
        Me.dtpStart.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Text = "End"
        Me.Label5.Location = New System.Drawing.Point(280, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        '
        'dtpEnd
        '
        Me.dtpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpEnd.Location = New System.Drawing.Point(330, 49)
        Me.dtpEnd.Name = "dtpEnd"
        Me.dtpEnd.Size = New System.Drawing.Size(160, 20)
        Me.dtpEnd.TabIndex = 9
        '
        'btnFilter
        '
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = True
        Me.btnFilter.Location = New System.Drawing.Point(570, 47)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(90, 25)
        Me.btnFilter.TabIndex = 10
        '
        'btnShow
        '
        Me.btnShow.Text = "Show All"
        Me.btnShow.UseVisualStyleBackColor = True
        Me.btnShow.Location = New System.Drawing.Point(750, 14)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(100, 25)
        Me.btnShow.TabIndex = 11
        '
        'btnAdd
        '
        Me.btnAdd.Text = "Add New"
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Location = New System.Drawing.Point(750, 47)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(100, 25)
        Me.btnAdd.TabIndex = 12
        '
        'dgvDisplay
        '
        Me.dgvDisplay.AllowUserToAddRows = False
        Me.dgvDisplay.AllowUserToDeleteRows = False
        Me.dgvDisplay.ReadOnly = True
        Me.dgvDisplay.MultiSelect = False
        Me.dgvDisplay.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDisplay.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDisplay.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNum, Me.colMake, Me.colModel, Me.colReg, Me.colGallons, Me.colCost, Me.colComments, Me.colDate, Me.colID, Me.colDelete, Me.colEdit})
        Me.dgvDisplay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDisplay.Location = New System.Drawing.Point(12, 84)
        Me.dgvDisplay.Name = "dgvDisplay"
        Me.dgvDisplay.Size = New System.Drawing.Size(840, 380)
        Me.dgvDisplay.TabIndex = 13
        '
        'colNum
        '
        Me.colNum.HeaderText = "#"
        Me.colNum.Width = 40
        Me.colNum.Name = "colNum"
        '
        'colMake
        '
        Me.colMake.HeaderText = "Make"
        Me.colMake.Width = 100
        Me.colMake.Name = "colMake"
        '
        'colModel
        '
        Me.colModel.HeaderText = "Model"
        Me.colModel.Width = 100
        Me.colModel.Name = "colModel"
        '
        'colReg
        '
        Me.colReg.HeaderText = "Reg No."
        Me.colReg.Width = 90
        Me.colReg.Name = "colReg"
        '
        'colGallons
        '
        Me.colGallons.HeaderText = "Gallons"
        Me.colGallons.Width = 70
        Me.colGallons.Name = "colGallons"
        '
        'colCost
        '
        Me.colCost.HeaderText = "Cost"
        Me.colCost.Width = 80
        Me.colCost.Name = "colCost"
        '
        'colComments
        '
        Me.colComments.HeaderText = "Comments"
        Me.colComments.Width = 170
        Me.colComments.Name = "colComments"
        '
        'colDate
        '
        Me.colDate.HeaderText = "Date Received"
        Me.colDate.Width = 90
        Me.colDate.Name = "colDate"
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Visible = False
        Me.colID.Name = "colID"
        '
        'colDelete
        '
        Me.colDelete.HeaderText = ""
        Me.colDelete.Text = "Delete"
        Me.colDelete.UseColumnTextForButtonValue = True
        Me.colDelete.Width = 60
        Me.colDelete.Name = "colDelete"
        '
        'colEdit
        '
        Me.colEdit.HeaderText = ""
        Me.colEdit.Text = "Edit"
        Me.colEdit.UseColumnTextForButtonValue = True
        Me.colEdit.Width = 60
        Me.colEdit.Name = "colEdit"
        '
        'frmDisplayFuelAllocation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 476)
        Me.Controls.Add(Me.dgvDisplay)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.dtpEnd)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpStart)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboRegNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboModel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboMake)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDisplayFuelAllocation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fuel Allocation"
        CType(Me.dgvDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboMake As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboModel As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboRegNo As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents dgvDisplay As System.Windows.Forms.DataGridView
    Friend WithEvents colNum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMake As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colReg As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGallons As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCost As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colComments As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colDelete As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents colEdit As System.Windows.Forms.DataGridViewButtonColumn
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGradeSystem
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGradeSystem))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GradeSysDataSet = New elneTec.GradeSysDataSet()
        Me.GradeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GradeTableAdapter = New elneTec.GradeSysDataSetTableAdapters.gradeTableAdapter()
        Me.TableAdapterManager = New elneTec.GradeSysDataSetTableAdapters.TableAdapterManager()
        Me.GradeBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GradeBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.dgvGradeSystem = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colGrade = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLowerLimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUpperLimit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRemarks = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.GradeSysDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradeBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradeBindingNavigator.SuspendLayout()
        CType(Me.dgvGradeSystem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradeSysDataSet
        '
        Me.GradeSysDataSet.DataSetName = "GradeSysDataSet"
        Me.GradeSysDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GradeBindingSource
        '
        Me.GradeBindingSource.DataMember = "grade"
        Me.GradeBindingSource.DataSource = Me.GradeSysDataSet
        '
        'GradeTableAdapter
        '
        Me.GradeTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.gradeTableAdapter = Me.GradeTableAdapter
        Me.TableAdapterManager.UpdateOrder = elneTec.GradeSysDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'GradeBindingNavigator
        '
        Me.GradeBindingNavigator.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.GradeBindingNavigator.BindingSource = Me.GradeBindingSource
        Me.GradeBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.GradeBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.GradeBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.GradeBindingNavigatorSaveItem})
        Me.GradeBindingNavigator.Location = New System.Drawing.Point(0, 0)
        Me.GradeBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.GradeBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.GradeBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.GradeBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.GradeBindingNavigator.Name = "GradeBindingNavigator"
        Me.GradeBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.GradeBindingNavigator.Size = New System.Drawing.Size(740, 27)
        Me.GradeBindingNavigator.TabIndex = 0
        Me.GradeBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorAddNewItem.Text = "Add new"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(45, 24)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorDeleteItem.Text = "Delete"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(65, 27)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'GradeBindingNavigatorSaveItem
        '
        Me.GradeBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.GradeBindingNavigatorSaveItem.Image = CType(resources.GetObject("GradeBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.GradeBindingNavigatorSaveItem.Name = "GradeBindingNavigatorSaveItem"
        Me.GradeBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 24)
        Me.GradeBindingNavigatorSaveItem.Text = "Save Data"
        '
        'dgvGradeSystem
        '
        Me.dgvGradeSystem.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvGradeSystem.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGradeSystem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGradeSystem.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.colGrade, Me.colLowerLimit, Me.colUpperLimit, Me.colRemarks, Me.DataGridViewTextBoxColumn6})
        Me.dgvGradeSystem.DataSource = Me.GradeBindingSource
        Me.dgvGradeSystem.GridColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.dgvGradeSystem.Location = New System.Drawing.Point(0, 34)
        Me.dgvGradeSystem.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvGradeSystem.Name = "dgvGradeSystem"
        Me.dgvGradeSystem.Size = New System.Drawing.Size(740, 418)
        Me.dgvGradeSystem.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "grade_ID"
        Me.DataGridViewTextBoxColumn1.HeaderText = "grade_ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'colGrade
        '
        Me.colGrade.DataPropertyName = "grade"
        Me.colGrade.HeaderText = "Grade"
        Me.colGrade.Name = "colGrade"
        '
        'colLowerLimit
        '
        Me.colLowerLimit.DataPropertyName = "lower_range"
        Me.colLowerLimit.HeaderText = "Lower Limit"
        Me.colLowerLimit.Name = "colLowerLimit"
        '
        'colUpperLimit
        '
        Me.colUpperLimit.DataPropertyName = "upper_range"
        Me.colUpperLimit.HeaderText = "Upper Limit"
        Me.colUpperLimit.Name = "colUpperLimit"
        '
        'colRemarks
        '
        Me.colRemarks.DataPropertyName = "comment"
        Me.colRemarks.HeaderText = "Remarks"
        Me.colRemarks.Name = "colRemarks"
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "name"
        Me.DataGridViewTextBoxColumn6.HeaderText = "System"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        '
        'frmGradeSystem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 453)
        Me.Controls.Add(Me.dgvGradeSystem)
        Me.Controls.Add(Me.GradeBindingNavigator)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "frmGradeSystem"
        Me.Text = "Grade System"
        CType(Me.GradeSysDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradeBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradeBindingNavigator.ResumeLayout(False)
        Me.GradeBindingNavigator.PerformLayout()
        CType(Me.dgvGradeSystem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GradeSysDataSet As elneTec.GradeSysDataSet
    Friend WithEvents GradeBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents GradeTableAdapter As elneTec.GradeSysDataSetTableAdapters.gradeTableAdapter
    Friend WithEvents TableAdapterManager As elneTec.GradeSysDataSetTableAdapters.TableAdapterManager
    Friend WithEvents GradeBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GradeBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgvGradeSystem As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGrade As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLowerLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUpperLimit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRemarks As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class

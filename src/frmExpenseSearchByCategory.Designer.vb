<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpenseSearchByCategory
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
        Me.byType = New System.Windows.Forms.GroupBox()
        Me.cboExpenseType = New System.Windows.Forms.ComboBox()
        Me.btnExpenseTypeSearch = New System.Windows.Forms.Button()
        Me.byType.SuspendLayout()
        Me.SuspendLayout()
        '
        'byType
        '
        Me.byType.Controls.Add(Me.cboExpenseType)
        Me.byType.Controls.Add(Me.btnExpenseTypeSearch)
        Me.byType.Location = New System.Drawing.Point(4, 8)
        Me.byType.Name = "byType"
        Me.byType.Size = New System.Drawing.Size(225, 114)
        Me.byType.TabIndex = 0
        Me.byType.TabStop = False
        Me.byType.Text = "Search By Expense Type"
        '
        'cboExpenseType
        '
        Me.cboExpenseType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboExpenseType.FormattingEnabled = True
        Me.cboExpenseType.Location = New System.Drawing.Point(26, 38)
        Me.cboExpenseType.Name = "cboExpenseType"
        Me.cboExpenseType.Size = New System.Drawing.Size(182, 21)
        Me.cboExpenseType.TabIndex = 0
        '
        'btnExpenseTypeSearch
        '
        Me.btnExpenseTypeSearch.Location = New System.Drawing.Point(135, 81)
        Me.btnExpenseTypeSearch.Name = "btnExpenseTypeSearch"
        Me.btnExpenseTypeSearch.Size = New System.Drawing.Size(73, 25)
        Me.btnExpenseTypeSearch.TabIndex = 1
        Me.btnExpenseTypeSearch.Text = "Search"
        Me.btnExpenseTypeSearch.UseVisualStyleBackColor = True
        '
        'frmExpenseSearchByCategory
        '
        Me.AcceptButton = Me.btnExpenseTypeSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(235, 126)
        Me.Controls.Add(Me.byType)
        Me.MaximizeBox = False
        Me.Name = "frmExpenseSearchByCategory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expense Search"
        Me.byType.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents byType As System.Windows.Forms.GroupBox
    Friend WithEvents cboExpenseType As System.Windows.Forms.ComboBox
    Friend WithEvents btnExpenseTypeSearch As System.Windows.Forms.Button
End Class

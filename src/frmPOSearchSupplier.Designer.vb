<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPOSearchSupplier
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
        Me.byType = New System.Windows.Forms.GroupBox()
        Me.btnExpenseTypeSearch = New System.Windows.Forms.Button()
        Me.cboSupplier = New System.Windows.Forms.ComboBox()
        Me.lblButtonClicked = New System.Windows.Forms.Label()
        Me.byType.SuspendLayout()
        Me.SuspendLayout()
        '
        'byType
        '
        Me.byType.Controls.Add(Me.btnExpenseTypeSearch)
        Me.byType.Controls.Add(Me.cboSupplier)
        Me.byType.Location = New System.Drawing.Point(4, 8)
        Me.byType.Name = "byType"
        Me.byType.Size = New System.Drawing.Size(225, 114)
        Me.byType.TabIndex = 1
        Me.byType.TabStop = False
        Me.byType.Text = "Search By Supplier"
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
        'cboSupplier
        '
        Me.cboSupplier.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSupplier.FormattingEnabled = True
        Me.cboSupplier.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cboSupplier.Location = New System.Drawing.Point(26, 38)
        Me.cboSupplier.Name = "cboSupplier"
        Me.cboSupplier.Size = New System.Drawing.Size(182, 21)
        Me.cboSupplier.TabIndex = 0
        '
        'lblButtonClicked
        '
        Me.lblButtonClicked.AutoSize = True
        Me.lblButtonClicked.Location = New System.Drawing.Point(238, 61)
        Me.lblButtonClicked.Name = "lblButtonClicked"
        Me.lblButtonClicked.Size = New System.Drawing.Size(39, 13)
        Me.lblButtonClicked.TabIndex = 4
        Me.lblButtonClicked.Text = "Label1"
        '
        'frmPOSearchSupplier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(235, 126)
        Me.Controls.Add(Me.lblButtonClicked)
        Me.Controls.Add(Me.byType)
        Me.MaximizeBox = False
        Me.Name = "frmPOSearchSupplier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LPO Search"
        Me.byType.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents byType As System.Windows.Forms.GroupBox
    Friend WithEvents btnExpenseTypeSearch As System.Windows.Forms.Button
    Friend WithEvents cboSupplier As System.Windows.Forms.ComboBox
    Friend WithEvents lblButtonClicked As System.Windows.Forms.Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpenseSearch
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
        Me.byAmount = New System.Windows.Forms.GroupBox()
        Me.btnSearchAmount = New System.Windows.Forms.Button()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.cboAmountType = New System.Windows.Forms.ComboBox()
        Me.byAmount.SuspendLayout()
        Me.SuspendLayout()
        '
        'byAmount
        '
        Me.byAmount.Controls.Add(Me.btnSearchAmount)
        Me.byAmount.Controls.Add(Me.txtAmount)
        Me.byAmount.Controls.Add(Me.cboAmountType)
        Me.byAmount.Location = New System.Drawing.Point(2, 8)
        Me.byAmount.Name = "byAmount"
        Me.byAmount.Size = New System.Drawing.Size(240, 100)
        Me.byAmount.TabIndex = 0
        Me.byAmount.TabStop = False
        Me.byAmount.Text = "Search By Amount:"
        '
        'cboAmountType
        '
        Me.cboAmountType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAmountType.FormattingEnabled = True
        Me.cboAmountType.Items.AddRange(New Object() {"Greater than", "Less than", "Equal to"})
        Me.cboAmountType.Location = New System.Drawing.Point(10, 30)
        Me.cboAmountType.Name = "cboAmountType"
        Me.cboAmountType.Size = New System.Drawing.Size(110, 21)
        Me.cboAmountType.TabIndex = 0
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(130, 30)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(99, 20)
        Me.txtAmount.TabIndex = 1
        '
        'btnSearchAmount
        '
        Me.btnSearchAmount.Location = New System.Drawing.Point(156, 65)
        Me.btnSearchAmount.Name = "btnSearchAmount"
        Me.btnSearchAmount.Size = New System.Drawing.Size(73, 25)
        Me.btnSearchAmount.TabIndex = 2
        Me.btnSearchAmount.Text = "Search"
        Me.btnSearchAmount.UseVisualStyleBackColor = True
        '
        'frmExpenseSearch
        '
        Me.AcceptButton = Me.btnSearchAmount
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(244, 112)
        Me.Controls.Add(Me.byAmount)
        Me.MaximizeBox = False
        Me.Name = "frmExpenseSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expense Search"
        Me.byAmount.ResumeLayout(False)
        Me.byAmount.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents byAmount As System.Windows.Forms.GroupBox
    Friend WithEvents btnSearchAmount As System.Windows.Forms.Button
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents cboAmountType As System.Windows.Forms.ComboBox
End Class

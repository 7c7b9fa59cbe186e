<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpenseSearchVoucher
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtVoucher = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.byType.SuspendLayout()
        Me.SuspendLayout()
        '
        'byType
        '
        Me.byType.Controls.Add(Me.Label2)
        Me.byType.Controls.Add(Me.txtVoucher)
        Me.byType.Controls.Add(Me.btnSearch)
        Me.byType.Location = New System.Drawing.Point(2, 7)
        Me.byType.Name = "byType"
        Me.byType.Size = New System.Drawing.Size(229, 107)
        Me.byType.TabIndex = 0
        Me.byType.TabStop = False
        Me.byType.Text = "Search By Voucher #:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.Text = "Voucher #"
        '
        'txtVoucher
        '
        Me.txtVoucher.Location = New System.Drawing.Point(71, 35)
        Me.txtVoucher.Name = "txtVoucher"
        Me.txtVoucher.Size = New System.Drawing.Size(148, 20)
        Me.txtVoucher.TabIndex = 0
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(146, 70)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(73, 25)
        Me.btnSearch.TabIndex = 1
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'frmExpenseSearchVoucher
        '
        Me.AcceptButton = Me.btnSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(233, 118)
        Me.Controls.Add(Me.byType)
        Me.MaximizeBox = False
        Me.Name = "frmExpenseSearchVoucher"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Search By Voucher #"
        Me.byType.ResumeLayout(False)
        Me.byType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents byType As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVoucher As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmptyFeeBillDetails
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
        Me.chkDeleteFees = New System.Windows.Forms.CheckBox()
        Me.chkDeleteBills = New System.Windows.Forms.CheckBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkDeleteFees
        '
        Me.chkDeleteFees.AutoSize = True
        Me.chkDeleteFees.Location = New System.Drawing.Point(24, 31)
        Me.chkDeleteFees.Name = "chkDeleteFees"
        Me.chkDeleteFees.Size = New System.Drawing.Size(121, 17)
        Me.chkDeleteFees.TabIndex = 0
        Me.chkDeleteFees.Text = "All Delete Fees Paid"
        Me.chkDeleteFees.UseVisualStyleBackColor = True
        '
        'chkDeleteBills
        '
        Me.chkDeleteBills.AutoSize = True
        Me.chkDeleteBills.Location = New System.Drawing.Point(24, 64)
        Me.chkDeleteBills.Name = "chkDeleteBills"
        Me.chkDeleteBills.Size = New System.Drawing.Size(156, 17)
        Me.chkDeleteBills.TabIndex = 1
        Me.chkDeleteBills.Text = "Delete All Billing Information"
        Me.chkDeleteBills.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(169, 108)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'frmEmptyFeeBillDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(253, 136)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.chkDeleteBills)
        Me.Controls.Add(Me.chkDeleteFees)
        Me.Name = "frmEmptyFeeBillDetails"
        Me.Text = "Empty Fee & Bill Details"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkDeleteFees As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeleteBills As System.Windows.Forms.CheckBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpenseSearchDate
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
        Me.byDate = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker()
        Me.btnDateSearch = New System.Windows.Forms.Button()
        Me.byDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'byDate
        '
        Me.byDate.Controls.Add(Me.Label1)
        Me.byDate.Controls.Add(Me.dtpStartDate)
        Me.byDate.Controls.Add(Me.Label2)
        Me.byDate.Controls.Add(Me.dtpEndDate)
        Me.byDate.Controls.Add(Me.btnDateSearch)
        Me.byDate.Location = New System.Drawing.Point(3, 3)
        Me.byDate.Name = "byDate"
        Me.byDate.Size = New System.Drawing.Size(244, 120)
        Me.byDate.TabIndex = 0
        Me.byDate.TabStop = False
        Me.byDate.Text = "Search By Date:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.Text = "From"
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Location = New System.Drawing.Point(66, 24)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(157, 20)
        Me.dtpStartDate.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.Text = "To"
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Location = New System.Drawing.Point(66, 52)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.Size = New System.Drawing.Size(157, 20)
        Me.dtpEndDate.TabIndex = 1
        '
        'btnDateSearch
        '
        Me.btnDateSearch.Location = New System.Drawing.Point(150, 84)
        Me.btnDateSearch.Name = "btnDateSearch"
        Me.btnDateSearch.Size = New System.Drawing.Size(73, 25)
        Me.btnDateSearch.TabIndex = 2
        Me.btnDateSearch.Text = "Search"
        Me.btnDateSearch.UseVisualStyleBackColor = True
        '
        'frmExpenseSearchDate
        '
        Me.AcceptButton = Me.btnDateSearch
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 128)
        Me.Controls.Add(Me.byDate)
        Me.MaximizeBox = False
        Me.Name = "frmExpenseSearchDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expense Search Date"
        Me.byDate.ResumeLayout(False)
        Me.byDate.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents byDate As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnDateSearch As System.Windows.Forms.Button
End Class

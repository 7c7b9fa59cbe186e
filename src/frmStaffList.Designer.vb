<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStaffList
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
        Me.lblSqlText = New System.Windows.Forms.Label()
        Me.lblSelectDepartment = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cboSelectDepartment = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblSqlText
        '
        Me.lblSqlText.AutoSize = True
        Me.lblSqlText.Location = New System.Drawing.Point(38, 71)
        Me.lblSqlText.Name = "lblSqlText"
        Me.lblSqlText.Size = New System.Drawing.Size(53, 13)
        Me.lblSqlText.TabIndex = 8
        Me.lblSqlText.Text = "lblSqlText"
        Me.lblSqlText.Visible = False
        '
        'lblSelectDepartment
        '
        Me.lblSelectDepartment.AutoSize = True
        Me.lblSelectDepartment.Location = New System.Drawing.Point(17, 34)
        Me.lblSelectDepartment.Name = "lblSelectDepartment"
        Me.lblSelectDepartment.Size = New System.Drawing.Size(95, 13)
        Me.lblSelectDepartment.TabIndex = 7
        Me.lblSelectDepartment.Text = "Select Department"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(283, 64)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(71, 27)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "Show"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboSelectDepartment
        '
        Me.cboSelectDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectDepartment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectDepartment.FormattingEnabled = True
        Me.cboSelectDepartment.Location = New System.Drawing.Point(127, 31)
        Me.cboSelectDepartment.Name = "cboSelectDepartment"
        Me.cboSelectDepartment.Size = New System.Drawing.Size(227, 21)
        Me.cboSelectDepartment.TabIndex = 5
        '
        'frmStaffList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 114)
        Me.Controls.Add(Me.lblSqlText)
        Me.Controls.Add(Me.lblSelectDepartment)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cboSelectDepartment)
        Me.Name = "frmStaffList"
        Me.Text = "Staff List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSqlText As System.Windows.Forms.Label
    Friend WithEvents lblSelectDepartment As System.Windows.Forms.Label
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cboSelectDepartment As System.Windows.Forms.ComboBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFather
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
        Me.lblSelectClass = New System.Windows.Forms.Label()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.cboSelectClass = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'lblSqlText
        '
        Me.lblSqlText.AutoSize = True
        Me.lblSqlText.Location = New System.Drawing.Point(38, 57)
        Me.lblSqlText.Name = "lblSqlText"
        Me.lblSqlText.Size = New System.Drawing.Size(53, 13)
        Me.lblSqlText.TabIndex = 12
        Me.lblSqlText.Text = "lblSqlText"
        Me.lblSqlText.Visible = False
        '
        'lblSelectClass
        '
        Me.lblSelectClass.AutoSize = True
        Me.lblSelectClass.Location = New System.Drawing.Point(17, 20)
        Me.lblSelectClass.Name = "lblSelectClass"
        Me.lblSelectClass.Size = New System.Drawing.Size(65, 13)
        Me.lblSelectClass.TabIndex = 11
        Me.lblSelectClass.Text = "Select Class"
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(283, 44)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(71, 27)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(127, 17)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(227, 21)
        Me.cboSelectClass.TabIndex = 9
        '
        'frmFather
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(376, 89)
        Me.Controls.Add(Me.lblSqlText)
        Me.Controls.Add(Me.lblSelectClass)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cboSelectClass)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmFather"
        Me.Text = "Father"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSqlText As Label
    Friend WithEvents lblSelectClass As Label
    Friend WithEvents btnPrint As Button
    Friend WithEvents cboSelectClass As ComboBox
End Class

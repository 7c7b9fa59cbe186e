<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintClassList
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
        Me.cboSelectClass = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSqlText = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(84, 35)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(227, 21)
        Me.cboSelectClass.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(238, 71)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(71, 27)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "Show"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Select Class"
        '
        'lblSqlText
        '
        Me.lblSqlText.AutoSize = True
        Me.lblSqlText.Location = New System.Drawing.Point(33, 77)
        Me.lblSqlText.Name = "lblSqlText"
        Me.lblSqlText.Size = New System.Drawing.Size(53, 13)
        Me.lblSqlText.TabIndex = 4
        Me.lblSqlText.Text = "lblSqlText"
        Me.lblSqlText.Visible = False
        '
        'frmPrintClassList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 105)
        Me.Controls.Add(Me.lblSqlText)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cboSelectClass)
        Me.Name = "frmPrintClassList"
        Me.Text = "Print Class List"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cboSelectClass As ComboBox
    Friend WithEvents btnPrint As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents lblSqlText As Label
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalculateNoOnRoll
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
        Me.btnAdjust = New System.Windows.Forms.Button()
        Me.cboSelectClass = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'btnAdjust
        '
        Me.btnAdjust.Location = New System.Drawing.Point(10, 51)
        Me.btnAdjust.Name = "btnAdjust"
        Me.btnAdjust.Size = New System.Drawing.Size(194, 30)
        Me.btnAdjust.TabIndex = 0
        Me.btnAdjust.Text = "Adjust Number on Roll"
        Me.btnAdjust.UseVisualStyleBackColor = True
        '
        'cboSelectClass
        '
        Me.cboSelectClass.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboSelectClass.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboSelectClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelectClass.FormattingEnabled = True
        Me.cboSelectClass.Location = New System.Drawing.Point(10, 12)
        Me.cboSelectClass.Name = "cboSelectClass"
        Me.cboSelectClass.Size = New System.Drawing.Size(190, 21)
        Me.cboSelectClass.TabIndex = 1
        '
        'frmCalculateNoOnRoll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(232, 87)
        Me.Controls.Add(Me.cboSelectClass)
        Me.Controls.Add(Me.btnAdjust)
        Me.Name = "frmCalculateNoOnRoll"
        Me.Text = "Adjust Number on Roll"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAdjust As System.Windows.Forms.Button
    Friend WithEvents cboSelectClass As System.Windows.Forms.ComboBox
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SystemValue
    Inherits elneTec.BaseCodeForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'SystemValue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(400, 121)
        Me.Name = "SystemValue"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ActCancel As System.Windows.Forms.Button
    Friend WithEvents ActOK As System.Windows.Forms.Button
    Friend WithEvents RecordFullName As System.Windows.Forms.TextBox
    Friend WithEvents LabelFullName As System.Windows.Forms.Label
    Friend WithEvents RecordData As System.Windows.Forms.TextBox
    Friend WithEvents LabelData As System.Windows.Forms.Label
End Class

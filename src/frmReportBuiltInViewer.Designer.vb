<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportBuiltInViewer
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
        Me.ReportContent = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.SuspendLayout()
        '
        'ReportContent
        '
        Me.ReportContent.Location = New System.Drawing.Point(0, 0)
        Me.ReportContent.Name = "ReportContent"
        Me.ReportContent.Size = New System.Drawing.Size(400, 250)
        Me.ReportContent.TabIndex = 0
        '
        'frmReportBuiltInViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 337)
        Me.Controls.Add(Me.ReportContent)
        Me.Name = "frmReportBuiltInViewer"
        Me.Text = "frmReportBuiltInViewer"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportContent As Microsoft.Reporting.WinForms.ReportViewer
End Class

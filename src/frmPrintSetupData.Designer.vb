<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSetupData
    Inherits System.Windows.Forms.Form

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportContent = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.SuspendLayout()
        '
        'ReportContent
        '
        Me.ReportContent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportContent.Location = New System.Drawing.Point(0, 0)
        Me.ReportContent.Name = "ReportContent"
        Me.ReportContent.ShowBackButton = False
        Me.ReportContent.ShowDocumentMapButton = False
        Me.ReportContent.Size = New System.Drawing.Size(700, 500)
        Me.ReportContent.TabIndex = 0
        '
        'frmPrintSetupData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.ReportContent)
        Me.Name = "frmPrintSetupData"
        Me.Text = "Report"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportContent As Global.Microsoft.Reporting.WinForms.ReportViewer
End Class

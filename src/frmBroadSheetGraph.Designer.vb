<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBroadSheetGraph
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
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ClassReportBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClassReportGraph = New elneTec.ClassReportGraph()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.ClassReportTableAdapter = New elneTec.ClassReportGraphTableAdapters.ClassReportTableAdapter()
        CType(Me.ClassReportBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClassReportGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ClassReportBindingSource
        '
        Me.ClassReportBindingSource.DataMember = "ClassReport"
        Me.ClassReportBindingSource.DataSource = Me.ClassReportGraph
        '
        'ClassReportGraph
        '
        Me.ClassReportGraph.DataSetName = "ClassReportGraph"
        Me.ClassReportGraph.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "ClassReportGraph_ClassReport"
        ReportDataSource1.Value = Me.ClassReportBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "ElneTec.BroadSheetGraphReport.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(489, 353)
        Me.ReportViewer1.TabIndex = 0
        '
        'ClassReportTableAdapter
        '
        Me.ClassReportTableAdapter.ClearBeforeFill = True
        '
        'frmBroadSheetGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(489, 353)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmBroadSheetGraph"
        Me.Text = "Broad Sheet"
        CType(Me.ClassReportBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClassReportGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents ClassReportBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClassReportGraph As elneTec.ClassReportGraph
    Friend WithEvents ClassReportTableAdapter As elneTec.ClassReportGraphTableAdapters.ClassReportTableAdapter
End Class

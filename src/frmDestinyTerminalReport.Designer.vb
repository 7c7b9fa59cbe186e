<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDestinyTerminalReport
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
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.tblDestinyGradeSystemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.welrelixDataSet = New elneTec.welrelixDataSet()
        Me.tblReportMergeBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tblDestinyRemarksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.tblDestinyGradeSystemTableAdapter = New elneTec.welrelixDataSetTableAdapters.tblDestinyGradeSystemTableAdapter()
        Me.tblReportMergeTableAdapter = New elneTec.welrelixDataSetTableAdapters.tblReportMergeTableAdapter()
        Me.tblDestinyRemarksTableAdapter = New elneTec.welrelixDataSetTableAdapters.tblDestinyRemarksTableAdapter()
        CType(Me.tblDestinyGradeSystemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.welrelixDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblReportMergeBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tblDestinyRemarksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tblDestinyGradeSystemBindingSource
        '
        Me.tblDestinyGradeSystemBindingSource.DataMember = "tblDestinyGradeSystem"
        Me.tblDestinyGradeSystemBindingSource.DataSource = Me.welrelixDataSet
        '
        'welrelixDataSet
        '
        Me.welrelixDataSet.DataSetName = "welrelixDataSet"
        Me.welrelixDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tblReportMergeBindingSource
        '
        Me.tblReportMergeBindingSource.DataMember = "tblReportMerge"
        Me.tblReportMergeBindingSource.DataSource = Me.welrelixDataSet
        '
        'tblDestinyRemarksBindingSource
        '
        Me.tblDestinyRemarksBindingSource.DataMember = "tblDestinyRemarks"
        Me.tblDestinyRemarksBindingSource.DataSource = Me.welrelixDataSet
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "elnetec_DestinyGradeSystem"
        ReportDataSource1.Value = Me.tblDestinyGradeSystemBindingSource
        ReportDataSource2.Name = "elneTec_DestinyScores"
        ReportDataSource2.Value = Me.tblReportMergeBindingSource
        ReportDataSource3.Name = "elnetec_DestinyTeacherRemark"
        ReportDataSource3.Value = Me.tblDestinyRemarksBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "elneTec.ReportDestiny.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(282, 255)
        Me.ReportViewer1.TabIndex = 0
        '
        'tblDestinyGradeSystemTableAdapter
        '
        Me.tblDestinyGradeSystemTableAdapter.ClearBeforeFill = True
        '
        'tblReportMergeTableAdapter
        '
        Me.tblReportMergeTableAdapter.ClearBeforeFill = True
        '
        'tblDestinyRemarksTableAdapter
        '
        Me.tblDestinyRemarksTableAdapter.ClearBeforeFill = True
        '
        'frmDestinyTerminalReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(282, 255)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "frmDestinyTerminalReport"
        Me.Text = "frmDestinyTerminalReport"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.tblDestinyGradeSystemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.welrelixDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblReportMergeBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tblDestinyRemarksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents tblDestinyGradeSystemBindingSource As BindingSource
    Friend WithEvents welrelixDataSet As welrelixDataSet
    Friend WithEvents tblReportMergeBindingSource As BindingSource
    Friend WithEvents tblDestinyRemarksBindingSource As BindingSource
    Friend WithEvents tblDestinyGradeSystemTableAdapter As welrelixDataSetTableAdapters.tblDestinyGradeSystemTableAdapter
    Friend WithEvents tblReportMergeTableAdapter As welrelixDataSetTableAdapters.tblReportMergeTableAdapter
    Friend WithEvents tblDestinyRemarksTableAdapter As welrelixDataSetTableAdapters.tblDestinyRemarksTableAdapter
End Class

' Displays an embedded local report: StartReport sets the report resource and one named data
' source, then shows the form, whose Load renders it in print layout at 100 percent; closing
' disposes the stored data when it is disposable.
Imports Microsoft.Reporting.WinForms

Public Class frmReportBuiltInViewer

    ' starting the report viewer form
    Dim StoreDataTable

    Private Sub frmReportBuiltInViewer_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'trying to avoid leak reports
        If TypeOf StoreDataTable Is IDisposable Then
            CType(StoreDataTable, IDisposable).Dispose()
        End If
    End Sub

    Private Sub frmReportBuiltInViewer_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Load fires on the first Show in StartReport, so the data is already attached.
        Me.ReportContent.RefreshReport()
        Me.ReportContent.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportContent.ZoomMode = ZoomMode.Percent
        Me.ReportContent.ZoomPercent = 100

    End Sub

    Public Sub StartReport(whichReport As String, whichDataSchema As String, whichData As Object)

        Dim ReportDataSource = New ReportDataSource
        Me.ReportContent.LocalReport.ReportEmbeddedResource = whichReport
        ReportDataSource.Name = whichDataSchema
        ReportDataSource.Value = whichData
        Me.ReportContent.LocalReport.DataSources.Add(ReportDataSource)
        ' Held only for disposal in FormClosing.
        StoreDataTable = whichData
        Me.Show()

    End Sub

End Class

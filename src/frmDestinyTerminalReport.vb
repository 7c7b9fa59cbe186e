''' <summary>
''' On form load, fills three dataset tables through their table adapters, then refreshes the report
''' viewer so it renders from the freshly loaded data.
''' </summary>
Public Class frmDestinyTerminalReport

    Private Sub frmDestinyTerminalReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.tblDestinyGradeSystemTableAdapter.Fill(Me.welrelixDataSet.tblDestinyGradeSystem)
        Me.tblReportMergeTableAdapter.Fill(welrelixDataSet.tblReportMerge)
        Me.tblDestinyRemarksTableAdapter.Fill(Me.welrelixDataSet.tblDestinyRemarks)

        Me.ReportViewer1.RefreshReport()
    End Sub
End Class

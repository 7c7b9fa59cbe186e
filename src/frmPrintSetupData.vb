Option Compare Text
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

''' <summary>
''' Prints one set-up list. The Tag set before Show names the list; each list is read into a
''' single Description column and shown with the same layout.
''' </summary>
Public Class frmPrintSetupData
    ''' <summary>
    ''' Logs exceptions caught while the list is loaded.
    ''' </summary>
    Dim el As New ErrorLogger

    Private Sub frmPrintSetupData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Try
            Dim sql As String
            ' CStr turns a missing Tag into "", which reaches Case Else; with Option Compare Text
            ' the cases ignore case, so "nationality" also picks the Nationality list.
            Select Case CStr(Me.Tag)
                ' Only this list sorts descending, so the latest year comes first.
                Case "Admission Year" : sql = "SELECT AcademicYear AS Description FROM tblAcademicYear ORDER BY AcademicYear DESC"
                Case "Attitude Values" : sql = "SELECT Attitude_Data AS Description FROM tblAttitudeValues ORDER BY Attitude_Data"
                Case "Conduct Values" : sql = "SELECT Conduct_Data AS Description FROM tblConductValues ORDER BY Conduct_Data"
                Case "Interest Values" : sql = "SELECT Interest_Data AS Description FROM tblInterestValues ORDER BY Interest_Data"
                Case "Remark Values" : sql = "SELECT Remark_Data AS Description FROM tblRemarkValues ORDER BY Remark_Data"
                Case "Department" : sql = "SELECT Deptname AS Description FROM Department ORDER BY Deptname"
                Case "Expense Type" : sql = "SELECT CategoryName AS Description FROM ExpenseType ORDER BY CategoryName"
                Case "Income Type" : sql = "SELECT CategoryName AS Description FROM tblIncomeType ORDER BY CategoryName"
                Case "Nationality" : sql = "SELECT Nationality AS Description FROM tblNationality ORDER BY Nationality"
                Case "Note" : sql = "SELECT Note AS Description FROM tblBillNote ORDER BY Note"
                Case "Residential Area" : sql = "SELECT AreaName AS Description FROM tblResidentialArea ORDER BY AreaName"
                Case "System Activities" : sql = "SELECT Fullname AS Description FROM Activity ORDER BY Fullname"
                ' This is the only query that uses @Type.
                Case "Teacher Remarks" : sql = "SELECT Remark_Data AS Description FROM tblTeacherRemark WHERE Remark_Type=@Type ORDER BY Remark_Data"
                Case "Vehicle Make" : sql = "SELECT MAKE AS Description FROM tblVehicleMake ORDER BY MAKE"
                Case "Weeks" : sql = "SELECT WeekName AS Description FROM tblWeeks ORDER BY WeekName"
                Case "Credit" : sql = "SELECT CreditName AS Description FROM tblCreditType ORDER BY CreditName"
                Case "Edulevel" : sql = "SELECT edulevel AS Description FROM tbleducationlevel ORDER BY edulevel"
                Case "Fee Name" : sql = "SELECT FeeName AS Description FROM tblFeeNames ORDER BY FeeName"
                Case "MedicalInfo" : sql = "SELECT otherinfo AS Description FROM medicalinfo ORDER BY otherinfo"
                Case "Receipt Description" : sql = "SELECT DescriptionText AS Description FROM ReceiptDescription ORDER BY DescriptionText"
                ' An unknown Tag leaves before the report is set up, so the viewer stays empty.
                Case Else : Exit Sub
            End Select

            Dim table As New DataTable
            Using cmd As New SqlCommand(sql, HyperplusDB)
                ' The read runs in the same HoldTransaction as the other commands on HyperplusDB.
                cmd.Transaction = HoldTransaction
                ' The remark area is the one the main menu last opened, as in frmTeacherRemark.
                cmd.Parameters.AddWithValue("@Type", frmMainForm.lblTeacherRemark.Text)
                ' @Type is added for every list, and SQL Server ignores parameters the query text
                ' does not use, so one command setup serves all the queries.
                Using adapter As New SqlDataAdapter(cmd)
                    ' A list with no rows still gives a table with the Description column, so the
                    ' report binds with no rows.
                    adapter.Fill(table)
                End Using
            End Using

            Dim Lc As LocalReport = Me.ReportContent.LocalReport
            Me.ReportContent.ProcessingMode = ProcessingMode.Local
            ' The resource name must match the embedded report's path in the assembly, or the
            ' report cannot be loaded.
            Lc.ReportEmbeddedResource = "elneTec.ReportSetupData.rdlc"
            Dim SchoolInfo As New List(Of ReportParameter)()
            SchoolInfo.Add(New ReportParameter("SchoolName", SchoolName))
            ' The heading is the Tag text, so it reads, for example, "Nationality".
            SchoolInfo.Add(New ReportParameter("Title", CStr(Me.Tag)))
            Lc.SetParameters(SchoolInfo)
            Dim ReportSource As New ReportDataSource
            ' This name must match the dataset name in the report, or the data is not bound.
            ReportSource.Name = "elneTec_ReportSchemaSetupData"
            ReportSource.Value = table
            ' Clearing first keeps only this list's table bound to the report.
            Lc.DataSources.Clear()
            Lc.DataSources.Add(ReportSource)
            Me.ReportContent.SetDisplayMode(DisplayMode.PrintLayout)
            Me.ReportContent.RefreshReport()
        Catch ex As Exception
            ' Errors are logged and emailed, and the form stays open with whatever the viewer
            ' already shows.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub
End Class

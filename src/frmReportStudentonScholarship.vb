' Lists students with credit records for a chosen term and academic year in a grid, totals their
' amounts and opens a built-in report viewer for printing. On load, the year combo box is filled
' from the Year table. A search clears the grid, reads the matching rows, numbers them and sums
' Amount into the total button's caption. Text comparison in this file ignores case, which affects
' how repeated years are skipped.
Option Compare Text

Public Class frmReportStudentonScholarship
    Dim el As ErrorLogger

    Private Sub frmReportStudentonScholarship_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetAcademicYear()
    End Sub
    Private Sub GetAcademicYear()
        Dim sql As String
        Dim rd As SqlClient.SqlDataReader
        Dim strXYear As String

        Try

            ' The list is cleared first so that loading it again does not duplicate entries.
            cboAcademicYear.Items.Clear()


            sql = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"

            rd = General.CreateReader(sql)

            Do While rd.Read
                ' This reads as (strXYear = year) = False, so a year is added only when it differs
                ' from the one added just before it. Because rows are ordered by id, only
                ' neighbouring repeats are skipped: years A, A, B give two items.
                If strXYear = rd.Item("academicyear").ToString = False Then
                    cboAcademicYear.Items.Add(New ListItemData(rd.Item("academicyear"), rd.Item("id")))
                    strXYear = rd.Item("academicyear").ToString
                End If
            Loop

            rd.Close()
            rd = Nothing

        Catch ex As Exception
            El.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try
    End Sub
    Private Sub GetStudentOnScholarship()
        Dim sql As String
        Dim rd As SqlClient.SqlDataReader
        Dim i As Integer = 1
        Dim TotalCash As Decimal

        Try

            ' Joins each credit row to its student and class. A null middle name becomes empty, so
            ' the full name still builds.
            sql = "SELECT Student.firstname + ' ' + ISNULL(Student.Middlenames , '')+' '+ Student.lastname AS StudentName,tblstudentcredit.*,class.classname FROM  dbo.Student INNER JOIN  tblstudentcredit ON dbo.Student.student_id = dbo.tblstudentcredit.studentid  INNER JOIN class ON CLASS.CLASSID = STUDENT.CLASS WHERE  Term=" + General.DBText(cboTerm.Text) + " AND AcademicYear=" + General.DBText(cboAcademicYear.Text) + " ORDER BY firstname ASC"
            ' Shows the generated query text on the form.
            lblSqlText.Text = sql


            rd = General.CreateReader(sql)
            Do While rd.Read
                btnPrint.Enabled = True

                Dim dr As New DataGridViewRow()
                dr.CreateCells(dgvGeneralLedger)

                With dr
                    ' i starts at 1, so rows are numbered 1, 2, 3 in the order they are read.
                    .Cells(0).Value = i
                    .Cells(1).Value = General.DBGetText(rd.Item("StudentID"))
                    .Cells(2).Value = General.DBGetText(rd.Item("StudentName"))
                    .Cells(3).Value = General.DBGetText(rd.Item("ClassName"))
                    .Cells(4).Value = General.DBGetDecimal(rd.Item("Amount"))
                    .Cells(5).Value = General.DBGetText(rd.Item("Term"))
                    .Cells(6).Value = General.DBGetText(rd.Item("AcademicYear"))

                    ' Amounts of 100 and 250.5 give a caption of "Grand Total: 350.5".
                    TotalCash += General.DBGetDecimal(rd.Item("Amount"))

                End With
                i += 1
                dgvGeneralLedger.Rows.Add(dr)
            Loop

            rd.Close()
            rd = Nothing

            btnTotalCash.Text = "Grand Total: " & TotalCash

        Catch ex As Exception
            El.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strError)
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing the grid first stops a new search from adding rows below the previous results.
        dgvGeneralLedger.Rows.Clear()

        GetStudentOnScholarship()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The Tag is set before Show, so it already holds the report name when the viewer appears.
        ReportBuiltinViewer.Tag = "StudentOnScholarship"
        ReportBuiltinViewer.Show()
    End Sub
End Class

' Moves continuous-assessment rows from one term and academic year to another. On load, both year
' lists are filled from the Year table, newest first, and the first source year is selected. The
' button then runs one UPDATE built from the four combo boxes' text. Failures are logged and
' emailed rather than shown.
Option Explicit On
Imports System.Data.SqlClient
Public Class frmChangeTermAcademicYearInCA
    Private el As ErrorLogger

    Private Sub btnPromote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPromote.Click

        UpdateCA()

    End Sub
    Private Sub UpdateCA()
        Dim strQuery As String
        Dim RdStd As SqlDataReader
        Try
            ' Rows matching the source pair (cboTerm, cboAcademicYear) get the target pair
            ' (cboToTerm, cboToYear), so picking the same pair for both changes nothing.
            strQuery = "UPDATE continuousassessment SET term=" & DBText(cboToTerm.Text) & ",AcademicYear=" & DBText(cboToYear.Text) & " WHERE term= " & DBText(cboTerm.Text) & " AND academicyear= " & DBText(cboAcademicYear.Text)
            ExecuteSQL(strQuery)

            ' Reached only when ExecuteSQL returns without throwing.
            MsgBox("Change Successful", vbInformation, "ElneTec")
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            If (RdStd IsNot Nothing) Then
                RdStd.Close()
                RdStd = Nothing
            End If
            ' The email body holds the same message, stack trace and tag as the log entry.
            Dim st As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(st)
        End Try
    End Sub

    Private Sub GetAcademicYear()
        Dim strQuery As String
        Dim RdStd As SqlDataReader

        ' Only cboAcademicYear is cleared, so each further call would append the years to
        ' cboToYear again.
        cboAcademicYear.BeginUpdate()
        cboAcademicYear.Items.Clear()
        strQuery = "SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC"
        RdStd = CreateReader(strQuery)

        While RdStd.Read()
            ' Each row feeds both lists, so source and target offer the same years in the same
            ' order.
            cboAcademicYear.Items.Add(RdStd("academicyear").ToString())
            cboToYear.Items.Add(RdStd("academicyear").ToString())
        End While


        RdStd.Close()
        RdStd = Nothing
        cboAcademicYear.EndUpdate()

        ' Nothing is selected if the Year table has no rows, because the list is then empty.
        If cboAcademicYear.Items.Count > 0 Then
            cboAcademicYear.SelectedIndex = 0
        End If
    End Sub

    Private Sub frmChangeCAClass_Load(sender As Object, e As EventArgs) Handles Me.Load
        GetAcademicYear()
    End Sub
End Class

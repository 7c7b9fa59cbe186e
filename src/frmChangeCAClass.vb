Imports System.Data.SqlClient

Public Class frmChangeCAClass
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Runs UpdateCA; the term and academic year selections limit which rows move.
    ''' </summary>
    Private Sub btnPromote_Click(sender As System.Object, e As System.EventArgs) Handles btnPromote.Click
        Call UpdateCA()
    End Sub
    ''' <summary>
    ''' Moves assessment records between classes with a single UPDATE built from the four
    ''' selections; on any exception it logs the error and emails the message and stack trace.
    ''' </summary>
    Private Sub UpdateCA()
        Try
            ' Only rows matching the source class, term and academic year together change class;
            ' rows from other terms or years keep their class.
            Dim strSQL As String = "UPDATE continuousassessment SET class =" & DBCombo(cboToClass) & _
                " WHERE class= " & DBCombo(cboFromClass) & " AND term= " & DBText(cboTerm.Text) & " AND academicyear= " & DBText(cboAcademicYear.Text)

            Call ExecuteSQL(strSQL)

            ' Shown whenever ExecuteSQL returns without throwing, even if no row matched.
            MsgBox("Change Successful", MsgBoxStyle.Information, "ElneTec")
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim rd As SqlDataReader
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim messageBody As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(messageBody)
        End Try
    End Sub
    ''' <summary>
    ''' Both combos are filled from one query, so source and target offer the same classes, each
    ''' item pairing className as display text with classID.
    ''' </summary>
    Private Sub GetClass()
        Dim blnHasRecords As Boolean = False
        Dim rd As SqlDataReader
        Try
            cboFromClass.Items.Clear()
            cboToClass.Items.Clear()

            cboFromClass.BeginUpdate()
            cboToClass.BeginUpdate()

            ' Classes with ID 233 or 234, or not flagged ISSHOW='Yes', are left out, and names are
            ' sorted alphabetically.
            Dim strSQL As String = "SELECT classID,className FROM Class WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY className"
            rd = CreateReader(strSQL)

            While rd.Read = True
                cboFromClass.Items.Add(New ListItemData(CStr(rd.Item("className")), CInt(rd.Item("classID"))))
                cboToClass.Items.Add(New ListItemData(CStr(rd.Item("className")), CInt(rd.Item("classID"))))
            End While
            rd.Close()
            rd = Nothing

            cboFromClass.EndUpdate()
            cboToClass.EndUpdate()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim messageBody As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(messageBody)
            ' rd is still Nothing if CreateReader threw, so closing is skipped in that case.
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Years come newest first, so selecting index 0 preselects the latest year when any exist.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.BeginUpdate()
        cboAcademicYear.Items.Clear()

        Dim strSQL As String = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        Dim rd As SqlDataReader = CreateReader(strSQL)

        While rd.Read = True
            cboAcademicYear.Items.Add(rd.Item("academicyear").ToString)
        End While
        rd.Close()
        rd = Nothing
        cboAcademicYear.EndUpdate()
        If cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0
    End Sub
    Private Sub frmChangeCAClass_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call GetClass()
        Call GetAcademicYear()
    End Sub
End Class

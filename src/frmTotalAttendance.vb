' Shows and saves one school-wide total attendance figure for a chosen term and academic year. On
' load the academic year list is filled first, then the stored total, term and year are read into
' the controls. Saving writes the one tblTotalAttendance row, updating it if any row exists and
' inserting one if not. It then copies the total into OutOf on every Attendance record of that
' term and year. Option Compare Text makes string comparisons here, such as the year check in
' GetAcademicYear, ignore case.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmTotalAttendance
    Dim el As ErrorLogger

    Private Sub GetTotalAttendance()
        On Error GoTo L0
        Dim dr As SqlDataReader
        Dim sqlqry As String
        sqlqry = "SELECT * FROM tblTotalAttendance"
        dr = CreateReader(sqlqry)
        ' If the table holds several rows, each Read overwrites the controls, so the last row read
        ' is what is shown.
        Do While dr.Read
            txtAttendance.Text = DBGetInteger(dr!Attendance)
            cboTerm.Text = dr!Term
            cboAcademicYear.Text = dr!Academicyear
        Loop
        dr.Close()
        dr = Nothing
L0:
        GeneralError("Get Total Attendance", Err.GetException)
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If

    End Sub

    Private Sub frmTotalAttendance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' The year list is loaded before the saved values so the combo already has its items when
        ' its text is set.
        GetAcademicYear()
        GetTotalAttendance()

    End Sub
    Private Sub GetAcademicYear()
        Dim drAcademicyear As SqlDataReader
        Dim ss As String
        Dim lastitem As String
        Try
            cboAcademicYear.Items.Clear()
            ss = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            drAcademicyear = CreateReader(ss)

            Do While drAcademicyear.Read
                ' Only a year equal to the one on the previous row is skipped, keeping the id of
                ' the first row of that run. For example, rows (2024,7), (2024,6), (2023,5) add
                ' 2024 with id 7 and 2023 with id 5.
                If lastitem <> drAcademicyear("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(drAcademicyear!academicyear, drAcademicyear!id))
                    lastitem = drAcademicyear("academicyear").ToString
                End If
            Loop
            drAcademicyear.Close()
            drAcademicyear = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim stMessageText As String
            stMessageText = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not drAcademicyear Is Nothing Then
                drAcademicyear.Close()
                drAcademicyear = Nothing
            End If

        End Try
    End Sub
    Private Function SaveFormEditedData() As Boolean
        On Error GoTo L0
        Dim ss As String

        Dim drExist As SqlDataReader
        Dim Exist As Boolean
        ss = "SELECT * FROM tblTotalAttendance"
        drExist = CreateReader(ss)
        ' Exist is True when the table has at least one row. The reader is closed before any
        ' further command runs.
        Exist = drExist.Read
        drExist.Close()
        drExist = Nothing
        If Exist = True Then
            ' This UPDATE has no WHERE clause, so every row in tblTotalAttendance takes the new
            ' values.
            ss = "UPDATE tblTotalAttendance SET attendance= " & DBNum(txtAttendance.Text) & _
            ",term=" & DBText(cboTerm.Text) & ",AcademicYear=" & DBText(cboAcademicYear.Text)
            ExecuteSQL(ss)
        Else
            ss = "INSERT INTO tblTotalAttendance (attendance,term,academicyear) VALUES (" & _
            DBNum(txtAttendance.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & ")"
            ExecuteSQLReturn(ss)
        End If
        ' OutOf changes for every student record of the chosen term and year, on the first save
        ' of a total as on later ones.
        ss = "UPDATE Attendance SET OutOf= " & DBNum(txtAttendance.Text) & " WHERE term=" & DBText(cboTerm.Text) & " AND " & _
        "AcademicYear=" & DBText(cboAcademicYear.Text)
        ExecuteSQL(ss)

        MsgBox("Update successful", vbOKOnly, "ElneTec")
        Return True
L0:
        Me.Cursor = Cursors.Default
        GeneralError("frmTotalAttendance.SaveFormEditedData", Err.GetException)
        SaveFormEditedData = False
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' On failure the error has already been reported, so no second message is shown. On
        ' success the user sees two messages.
        If SaveFormEditedData() = False Then Exit Sub
        MsgBox("Total Attendance save", vbOKOnly, "ElneTec")
    End Sub
End Class

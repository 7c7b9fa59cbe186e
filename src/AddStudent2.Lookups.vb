' Handles saving and lookups for a new-student form. GetBill reports whether a bill row already
' exists for a student in the current term and academic year. GetNationality loads the id of the
' 'Ghanaian' nationality row into the Ghanaian field. The save handler validates and saves, then
' asks whether to apply the current term's bill and runs the billing steps in a fixed order.
Imports System.Data.SqlClient

Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a matching row exists. Any exception is logged, emailed and returned
    ''' as False, so callers cannot tell a failure from a missing bill.
    ''' </summary>
    Private Function GetBill(ByVal StudentID As String) As Boolean
        Dim ds As SqlDataReader
        Try

            Dim SQL As String
            Dim TermID As String, AcademicYear As String

            TermID = General.CurrentTerm
            AcademicYear = General.CurrentAcademicYear

            SQL = "SELECT StudentID FROM tblStudentBill WHERE " & _
                  " StudentID=" & General.DBText(StudentID) & " AND " & _
                  "Term=" & General.DBText(TermID) & " AND " & _
                  "AcademicYear=" & General.DBText(AcademicYear)
            ds = General.CreateReader(SQL)
            Dim TempBool As Boolean
            TempBool = ds.HasRows
            ds.Close()
            ds = Nothing
            Return TempBool
        Catch ex As Exception
            ' ds is still Nothing if CreateReader threw before assigning it, so the reader is only
            ' closed when it exists.
            If Not ds Is Nothing Then
                ds.Close()
                ds = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim StrMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(StrMessage)
            Return False
        End Try
    End Function

    Private Sub TabPage2_Click(sender As Object, e As EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub GetNationality()
        Dim ds As SqlDataReader
        Try
            Dim SQL As String
            SQL = "SELECT id FROM tblNationality WHERE Nationality='Ghanaian'"
            ds = General.CreateReader(SQL)
            ' If several rows match, the last id read wins. If none match, Ghanaian keeps its
            ' previous value.
            While ds.Read
                Ghanaian = General.DBGetInteger(ds.Item("id"))
            End While

            ds.Close()
            ds = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not ds Is Nothing Then
                ds.Close()
                ds = Nothing
            End If
            Dim strMessage As String
            strMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(strMessage)
        End Try

    End Sub

    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        ' A failed validation stops before anything is saved. A failed save stops before the bill
        ' prompt appears.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Dim Dialog As MsgBoxResult

        Dialog = MsgBox("Do you want to apply the current term's bill to this new Student", MsgBoxStyle.YesNo, "ElneTec")
        If Dialog = MsgBoxResult.Yes Then
            ' If ApplyBillToStudents fails, the exit skips the total and update steps, the success
            ' message and closing the form.
            ArrayCount()
            GetGenderResidenceNationality()
            GetStudentFees()
            If Not ApplyBillToStudents() Then Exit Sub
            GetTotalBill()
            UpdateBill()
        End If

        ' Reached either when the user answers No or after the bill has been updated.
        MsgBox("Student Information added", MsgBoxStyle.Information, "ElneTec")
        Me.Close()

    End Sub

End Class

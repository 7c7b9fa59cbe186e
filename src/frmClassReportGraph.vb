Option Compare Text
Imports System.Data.SqlClient
Public Class frmClassReportGraph
    ' Every form will have this created for error logging
    Dim el As New ErrorLogger
    ''' <summary>
    ''' ReportArray holds the score in column 0 and the student name in column 1. The form-level
    ''' IntCounter keeps the row count that ArrayCount reads.
    ''' </summary>
    Dim ReportArray(0, 0) As Object, IntCounter As Integer, intPercentage As Integer = 30
    Dim grade1, grade2, grade3, grade4, grade5, grade6, grade7, grade8, grade9, grade10, grade11, grade12, grade13, grade14, grade15, grade16, grade17 As String
    Dim grade18, grade19, grade20 As String
    Dim lower1, lower2, lower3, lower4, lower5, lower6, lower7, lower8, lower9, lower10, lower11, lower12, lower13, lower14, lower15, lower16 As Object
    Dim lower17, lower18, lower19, lower20 As Object
    Dim upper1, upper2, upper3, upper4, upper5, upper6, upper7, upper8, upper9, upper10, upper11, upper12, upper13, upper14, upper15, upper16 As Object
    Dim upper17, upper18, upper19, upper20 As Object
    Dim blnCleared As Boolean

    Private Sub frmClassReportGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        ' Order matters: clear ClassReport, size the array from the count, fill it, insert its
        ' rows, then read ClassReport back. Otherwise stale rows or an unsized array would be
        ' used.
        DeleteRecords()
        If Not blnCleared Then Exit Sub
        ArrayCount()
        GetData()
        CreateReport()
        DisplayData()
    End Sub

    Private Sub DisplayData()
        ' ClearBeforeFill is set in the designer, so the dataset holds only the rows just
        ' inserted.
        ClassReportTableAdapter.Fill(Me.ClassReportGraph.ClassReport)
        Me.ReportViewer1.RefreshReport()

    End Sub
   
    Private Sub GetData()
        Dim MyReader As SqlDataReader = Nothing
        Try
            Dim StrSQL As String = "SELECT Overalltotalpercentage,FirstName,MiddleNames,LastName FROM vwStudentCA" & _
   " WHERE Class = " & DBNum(EditStudentInfo.cboClass.SelectedValue) & " AND Subject = " & DBCombo(frmSelectSubjectTermYear.cboSubject) & _
   " AND Academicyear = " & DBText(frmSelectSubjectTermYear.cboAcademicYear.Text) & _
   " AND Term = " & DBText(frmSelectSubjectTermYear.cboTerm.Text)
            MyReader = CreateReader(StrSQL)
            ' populate array 
            Dim IntCounter As Integer
            ' The local IntCounter shadows the form field and starts at zero. The field still
            ' holds the count that CreateReport loops over.
            While MyReader.Read
                ' changes cursor to a waiting one
                Cursor = System.Windows.Forms.Cursors.WaitCursor
                ReportArray(IntCounter, 0) = MyReader.Item("overalltotalpercentage").ToString
                ' Names are built as last, first, middle, separated by spaces. An empty middle
                ' name leaves a trailing space.
                ReportArray(IntCounter, 1) = MyReader.Item("LastName").ToString & " " & MyReader.Item("FirstName").ToString & " " & MyReader.Item("MiddleNames").ToString
                IntCounter += 1
            End While
            Cursor = System.Windows.Forms.Cursors.Default
            MyReader.Close()
            MyReader = Nothing
        Catch ex As Exception
            Cursor = System.Windows.Forms.Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Send via email error message - so users will be able to call me and explain what they were doing when they got this error message
            Dim MessageBody As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MessageBody)
            If Not MyReader Is Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
        End Try
    End Sub
    Private Sub CreateReport()
        ' now put this data into table so it can be used for the report
        Dim StrSQL As String
        Dim intFinLoop As Integer = IntCounter
        Dim intLoop As Integer = 0
        Try
            ' The loop bound is inclusive and matches the ReDim upper bound. For a count of 25,
            ' indexes 0 to 25 are visited.
            For intLoop = 0 To intFinLoop
                ' This skips rows GetData left unfilled. Because VB treats Nothing as equal to an
                ' empty string, it also skips an empty score.
                If ReportArray(intLoop, 0) <> Nothing Then

                    StrSQL = "INSERT INTO ClassReport(TotalScore,StudentName) VALUES (" & _
                        DBNum(ReportArray(intLoop, 0)) & "," & _
                    DBText(ReportArray(intLoop, 1)) & ")"
                    ExecuteSQLReturn(StrSQL)
                End If
            Next

        Catch ex As Exception
            ' Write error message to table in sql database
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Send via email error message - so users will be able to call me and explain what they were doing when they got this error message
            Dim MessageBody As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MessageBody)
        End Try
    End Sub
    Private Sub DeleteRecords()
        Try
            Dim strSQL As String = "DELETE FROM ClassReport"
            ExecuteSQLReturn(strSQL)
            blnCleared = True
        Catch ex As Exception
            ' Write error message to table in sql database
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Send via email error message - so users will be able to call me and explain what they were doing when they got this error message
            Dim MessageBody As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MessageBody)
        End Try
    End Sub
    Private Sub ArrayCount()
        ' checks the number of records in the continuous assessment table and creates an array
        Try
            Dim StrSQL As String = "SELECT Count(*) As IntCounter from Continuousassessment WHERE Subject=" & _
               DBCombo(frmSelectSubjectTermYear.cboSubject) & _
               " AND Term=" & DBText(frmSelectSubjectTermYear.cboTerm.Text) & _
               " AND Class=" & DBNum(EditStudentInfo.cboClass.SelectedValue) & _
               " AND AcademicYear=" & DBText(frmSelectSubjectTermYear.cboAcademicYear.Text)
            Dim MyReader As SqlDataReader = CreateReader(StrSQL)
            ' populate array 
            While MyReader.Read
                ' The count arrives as text and is converted into the Integer field.
                IntCounter = MyReader.Item("IntCounter").ToString
            End While
            MyReader.Close()
            MyReader = Nothing
            ' ReDim upper bounds are inclusive, so a count of 25 gives 26 rows of three slots
            ' each.
            ReDim ReportArray(IntCounter, 2)
        Catch ex As Exception
            ' Write error message to table in sql database
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Send via email error message - so users will be able to call me and explain what they were doing when they got this error message
            Dim MessageBody As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MessageBody)
        End Try
    End Sub
End Class

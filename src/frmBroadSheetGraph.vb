Option Compare Text

Imports DataGridViewAutoFilter

Public Class frmBroadSheetGraph
    ''' <summary>
    ''' Number of rows the class-report view returns for the chosen class, term and year. Because a
    ''' student can appear on several rows, this can be larger than the number of distinct students.
    ''' </summary>
    Private StudentCounter As Integer
    Private el As ErrorLogger
    ''' <summary>
    ''' One row per student slot: column 0 holds the summed score as a string, column 1 the display
    ''' name. The indices match StudentIDArray.
    ''' </summary>
    Private ReportArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' Row count from the continuous-assessment table. It sets ReportArray's upper bound and the
    ''' last index CreateReport visits.
    ''' </summary>
    Private IntCounter As Integer
    ''' <summary>
    ''' Column 0 holds the Student_ID, column 1 the "LastName FirstName MiddleNames" label. Slots
    ''' past the last distinct student stay Nothing.
    ''' </summary>
    Private StudentIDArray(,) As String = New String(0, 0) {}
    ''' <summary>
    ''' Subject count for each student, indexed the same way as StudentIDArray.
    ''' </summary>
    Private TotalSubjectTaken() As Integer

    ''' <summary>The class list of the student screen that opened frmSelectYearTerm (OldStudentInformation for a past student).</summary>
    Private ReadOnly Property StudentClass As ComboBox
        Get
            Return If(frmSelectYearTerm.PastStudent, OldStudentInformation.cboClass, EditStudentInfo.cboClass)
        End Get
    End Property

    ''' <summary>
    ''' The call order matters. GetStudentCount must size StudentIDArray and TotalSubjectTaken
    ''' before GetStudentInClass fills them. ArrayCount must size ReportArray before GetData writes
    ''' to it. CreateReport divides by the counts from GetStudentCourseCount. DisplayData reads only
    ''' what CreateReport has just inserted.
    ''' </summary>
    Private Sub frmBroadSheetGraph_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        DeleteRecords()
        GetStudentCount()
        GetStudentInClass()
        ArrayCount()
        GetStudentCourseCount()
        GetData()
        CreateReport()
        DisplayData()
    End Sub

    Private Sub DisplayData()
        ' Loads the freshly rebuilt ClassReport table into the dataset that the report viewer is
        ' bound to.
        Me.ClassReportTableAdapter.Fill(Me.ClassReportGraph.ClassReport)
        Me.ReportViewer1.RefreshReport()
    End Sub

    Private Sub GetData()
        Dim GetDataStr As String
        Dim GetDataReader As SqlClient.SqlDataReader
        Try
            ' Length counts every element of the two-column array, so halving it gives the number
            ' of rows. For example, 30 rows make Length 60, so the loop runs from 0 to 29.
            For x As Integer = 0 To (StudentIDArray.Length / 2) - 1
                ' Skips trailing slots that GetStudentInClass never filled.
                If Not StudentIDArray(x, 0) = Nothing Then
                    GetDataStr = "SELECT SUM(overalltotalpercentage) AS TotalScore FROM " & If(frmSelectYearTerm.PastStudent, "vwPastStudentCA", "vwClassReport") & " WHERE Class=" & DBNum(StudentClass.SelectedValue) & " AND Term=" & DBText(frmSelectYearTerm.cboTerm.Text) & " AND AcademicYear=" & DBText(frmSelectYearTerm.cboAcademicYear.Text) & " AND Student_ID=" & DBText(StudentIDArray(x, 0))
                    GetDataReader = CreateReader(GetDataStr)
                    While GetDataReader.Read()
                        ' A NULL sum becomes an empty string here, and CreateReport then skips
                        ' that entry.
                        ReportArray(x, 0) = GetDataReader("TotalScore").ToString
                        ReportArray(x, 1) = StudentIDArray(x, 1)
                    End While
                    Cursor = Cursors.Default
                    GetDataReader.Close()
                    GetDataReader = Nothing
                End If
            Next
        Catch ex As SqlClient.SqlException
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
            ' An exception stops the loop, so later students get no total.
            If Not GetDataReader Is Nothing Then
                GetDataReader.Close()
                GetDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub GetStudentCourseCount()
        Dim GetDataStr As String
        Dim GetDataReader As SqlClient.SqlDataReader
        Try
            ' Same row walk as in GetData. Each student's subject count is stored at the same
            ' index x.
            For x As Integer = 0 To (StudentIDArray.Length / 2) - 1
                If Not StudentIDArray(x, 0) = Nothing Then
                    GetDataStr = "SELECT COUNT(Subject) AS TotalSubject FROM " & If(frmSelectYearTerm.PastStudent, "vwPastStudentCA", "vwClassReport") & " WHERE Class=" & DBNum(StudentClass.SelectedValue) & " AND Term=" & DBText(frmSelectYearTerm.cboTerm.Text) & " AND AcademicYear=" & DBText(frmSelectYearTerm.cboAcademicYear.Text) & " AND Student_ID=" & DBText(StudentIDArray(x, 0))
                    GetDataReader = CreateReader(GetDataStr)
                    While GetDataReader.Read()
                        TotalSubjectTaken(x) = CInt(GetDataReader("TotalSubject").ToString)
                    End While
                    Cursor = Cursors.Default
                    GetDataReader.Close()
                    GetDataReader = Nothing
                End If
            Next
        Catch ex As SqlClient.SqlException
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
            If Not GetDataReader Is Nothing Then
                GetDataReader.Close()
                GetDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub GetStudentInClass()
        Dim GetDataStr As String
        Dim GetDataReader As SqlClient.SqlDataReader
        Dim StudentIDCheck As String
        Dim x As Integer
        Try
            GetDataStr = "SELECT FirstName,MiddleNames,LastName,Student_ID FROM " & If(frmSelectYearTerm.PastStudent, "vwPastStudentCA", "vwClassReport") & " WHERE Class=" & DBNum(StudentClass.SelectedValue) & " AND Term=" & DBText(frmSelectYearTerm.cboTerm.Text) & " AND AcademicYear=" & DBText(frmSelectYearTerm.cboAcademicYear.Text) & " ORDER BY Student_ID"
            GetDataReader = CreateReader(GetDataStr)
            While GetDataReader.Read()
                ' Rows arrive ordered by Student_ID, so comparing each row with the previous ID
                ' keeps only the first row of each student. That reduces the per-row data to one
                ' slot per distinct student.
                If Not StudentIDCheck = GetDataReader("Student_ID").ToString() Then
                    StudentIDArray(x, 0) = GetDataReader("Student_ID").ToString()
                    ' The name is built as last, first, then middle names, and this string becomes
                    ' StudentName in the report.
                    StudentIDArray(x, 1) = GetDataReader("LastName").ToString() & " " & GetDataReader("FirstName").ToString & " " & GetDataReader("MiddleNames").ToString
                    x += 1
                    StudentIDCheck = GetDataReader("Student_ID").ToString()
                End If
            End While
            Cursor = Cursors.Default
            GetDataReader.Close()
            GetDataReader = Nothing
        Catch ex As SqlClient.SqlException
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
            If Not GetDataReader Is Nothing Then
                GetDataReader.Close()
                GetDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub GetStudentCount()
        Dim GetDataStr As String
        Dim GetDataReader As SqlClient.SqlDataReader
        Try
            GetDataStr = "SELECT Count(*) AS StudentCounter FROM " & If(frmSelectYearTerm.PastStudent, "vwPastStudentCA", "vwClassReport") & " WHERE Class=" & DBNum(StudentClass.SelectedValue) & " AND Term=" & DBText(frmSelectYearTerm.cboTerm.Text) & " AND AcademicYear=" & DBText(frmSelectYearTerm.cboAcademicYear.Text)
            GetDataReader = CreateReader(GetDataStr)
            While GetDataReader.Read()
                StudentCounter = CInt(GetDataReader("StudentCounter").ToString())
            End While
            Cursor = Cursors.Default
            GetDataReader.Close()
            GetDataReader = Nothing

            ' This sets one slot per returned row, so the array may have more slots than there are
            ' distinct students; the extra slots stay empty.
            ReDim StudentIDArray(StudentCounter - 1, 1)
            ' The upper bound is StudentCounter, giving one more element than StudentIDArray has
            ' rows.
            ReDim TotalSubjectTaken(StudentCounter)

        Catch ex As SqlClient.SqlException
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
            If Not GetDataReader Is Nothing Then
                GetDataReader.Close()
                GetDataReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Writes one ClassReport row per student, with the average score per subject as TotalScore.
    ''' </summary>
    Private Sub CreateReport()
        ' To insert report data
        Dim DataToAdd = ""
        Dim IntCount As Integer
        IntCount = IntCounter
        Try
            ' The loop runs up to and including IntCount, matching ReportArray's upper bound of
            ' IntCounter.
            For x = 0 To IntCount
                ' VB treats Nothing and an empty string as equal, so both unset slots and NULL
                ' totals are skipped.
                If (ReportArray(x, 0)) <> Nothing Then
                    ' The average is the total divided by the subject count, then rounded. For
                    ' example, 450 over 6 subjects stores 75. Math.Round rounds halves to the even
                    ' number, so 72.5 becomes 72.
                    DataToAdd = "INSERT INTO ClassReport(TotalScore,StudentName) VALUES (" & DBNum(Math.Round(ReportArray(x, 0) / TotalSubjectTaken(x))) & "," & DBText(ReportArray(x, 1)) & ")"
                    ExecuteSQLReturn(DataToAdd)
                End If
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
        End Try
    End Sub

    ''' <summary>
    ''' Empties the whole ClassReport table so the graph shows only rows from this load.
    ''' </summary>
    Private Sub DeleteRecords()
        'to delete old report data
        Try
            Dim sSQL As String = "DELETE FROM ClassReport"
            ExecuteSQLReturn(sSQL)
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            Dim Str As String
            Str = Ex.Message & vbNewLine & Ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
        End Try
    End Sub

    Private Sub ArrayCount()
        Dim sSQL As String
        Dim rsEX As SqlClient.SqlDataReader
        Try
            ' This counts rows in the assessment table, not the view, choosing the past-student
            ' table to match the view the other queries use.
            sSQL = "SELECT Count(*) As IntCounter from " & If(frmSelectYearTerm.PastStudent, "CAPastStudents", "Continuousassessment") & " WHERE Term=" & DBText(frmSelectYearTerm.cboTerm.Text) & " AND Class=" & DBNum(StudentClass.SelectedValue) & " AND AcademicYear=" & DBText(frmSelectYearTerm.cboAcademicYear.Text)
            rsEX = CreateReader(sSQL)
            While rsEX.Read
                IntCounter = CInt(rsEX.Item("IntCounter").ToString)
            End While
            rsEX.Close()
            rsEX = Nothing
            ' Creates IntCounter + 1 rows, indexed 0 to IntCounter.
            ReDim ReportArray(IntCounter, 1)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Str As String
            Str = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Str)
        End Try
    End Sub

End Class

Public Class frmAttendance
    ''' <summary>
    ''' The form's one logger. Every catch block writes the exception's message and stack trace
    ''' through it, then emails the same text joined with "Error".
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Fills the class and year lists once at startup. Adding items selects nothing, so no
    ''' SelectedIndexChanged handler runs and the grid stays empty until the user picks a class.
    ''' </summary>
    Private Sub frmAttendance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = My.Settings.ColorSetting
        GetClass()
        GetAcademicYear()
    End Sub
    ''' <summary>
    ''' Reads the visible classes sorted by name, skipping two fixed class IDs, and adds each to
    ''' both the search combo and the entry combo as a name and ID pair. The lists aren't cleared
    ''' first, so a second call would add every class again.
    ''' </summary>
    Private Sub GetClass()
        Dim sql As String
        Dim rsClass As SqlClient.SqlDataReader

        sql = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        rsClass = CreateReader(sql)
        While rsClass.Read
            cboSearchClass.Items.Add(New ListItemData(CStr(rsClass("classname")), CInt(rsClass("classID"))))
            cboClass.Items.Add(New ListItemData(CStr(rsClass("classname")), CInt(rsClass("classID"))))
        End While
        rsClass.Close()
        rsClass = Nothing
    End Sub

    ''' <summary>
    ''' GetAttendance loads the roster first, so that saved attendance, if any, can fill in its days
    ''' for the chosen term, week and year.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        GetAttendance()
    End Sub

    ''' <summary>
    ''' Fills the year combo with each distinct year, newest first, as plain text; that text is what
    ''' the attendance queries filter on. Clearing first lets it be rerun without duplicates.
    ''' </summary>
    Private Sub GetAcademicYear()

        cboAcademicYear.Items.Clear()

        Dim sql As String
        Dim rsYear As SqlClient.SqlDataReader

        sql = "SELECT DISTINCT  academicyear FROM Year ORDER BY  AcademicYear DESC"
        rsYear = CreateReader(sql)

        While rsYear.Read
            cboAcademicYear.Items.Add(rsYear("academicyear").ToString)
        End While
        rsYear.Close()
        rsYear = Nothing

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the class roster: one row per student, with the ID in cell 0, the
    ''' full name in cell 1 and the day cells left empty. On error it logs and emails but shows
    ''' nothing, so the grid keeps whatever rows were added before the failure.
    ''' </summary>
    Private Sub GetStudentInClass()

        dgvAttendance.Rows.Clear()
        Dim sql As String

        Dim rsStudent As SqlClient.SqlDataReader = Nothing
        Try
            ' Sorted by first name descending, the same order GetAttendance uses for saved
            ' records.
            sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBCombo(cboClass) & " ORDER BY FirstName Desc"
            rsStudent = CreateReader(sql)

            While rsStudent.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvAttendance)

                With row
                    .Cells(0).Value = DBGetText(rsStudent!student_id)
                    .Cells(1).Value = DBGetText(rsStudent!FirstName) & " " & rsStudent!middlenames.ToString & " " & DBGetText(rsStudent!LastName)

                End With

                dgvAttendance.Rows.Add(row)
            End While
            rsStudent.Close()
            rsStudent = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDes As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrDes)
            If rsStudent IsNot Nothing Then
                rsStudent.Close()
                rsStudent = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Saves the whole grid inside one transaction and returns True only after the commit. For each
    ''' row with a student ID, FindAttendance checks for a record under the same term, week, class,
    ''' student and year. No record means an INSERT, and a found record means an UPDATE of its five
    ''' days. Any exception, from a row's SQL or rethrown by FindAttendance, rolls back every row,
    ''' shows the message and returns False, which btnSave_Click uses to decide whether to reload.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim sql As String
        Try
            Cursor = Cursors.WaitCursor
            TransactionBegin()

            Dim i As Integer
            For i = 0 To dgvAttendance.RowCount - 1
                ' Rows with no student ID, such as the grid's blank new row, are skipped.
                If Not dgvAttendance.Rows(i).Cells("colStudentID").Value Is Nothing Then
                    If FindAttendance(cboTerm.Text, CInt(DBCombo(cboClass)), cboWeek.Text, CType(dgvAttendance.Rows(i).Cells("colStudentID").Value, String), cboAcademicYear.Text) = False Then
                        ' Day1 to Day5 take the Monday to Friday cells in order. GetAttendance
                        ' reads them back into cells 2 to 6, so those grid columns must keep this
                        ' order.
                        sql = "INSERT INTO tblWeeklyAttendance(StudentID,WeekName,Term,Day1,Day2,Day3,Day4,Day5,AcademicYear,ClassID) " & _
                            "VALUES (" & _
                             DBText(CType(dgvAttendance.Rows(i).Cells("colStudentID").Value, String)) & "," & _
                             DBText(cboWeek.Text) & "," & _
                             DBText(cboTerm.Text) & "," & _
                             DBText(CType(dgvAttendance.Rows(i).Cells("colMonday").Value, String)) & "," & _
                              DBText(CType(dgvAttendance.Rows(i).Cells("colTuesday").Value, String)) & "," & _
                              DBText(CType(dgvAttendance.Rows(i).Cells("colWednesday").Value, String)) & "," & _
                               DBText(CType(dgvAttendance.Rows(i).Cells("colThursday").Value, String)) & "," & _
                                DBText(CType(dgvAttendance.Rows(i).Cells("colFriday").Value, String)) & "," & _
                             DBText(cboAcademicYear.Text) & "," & _
                             DBCombo(cboClass) & _
                             ")"

                        ExecuteSQLReturn(sql)
                    Else
                        ' The WHERE clause uses the same five values as the lookup, so it targets
                        ' the record FindAttendance found. Setting term, week, year and class
                        ' again writes the values they already hold.
                        sql = "UPDATE tblWeeklyAttendance SET " & _
                            "WeekName = " & DBText(cboWeek.Text) & ",Term = " & DBText(cboTerm.Text) & ",AcademicYear = " & DBText(cboAcademicYear.Text) & "," & _
                             "Day1 = " & DBText(CType(dgvAttendance.Rows(i).Cells("colMonday").Value, String)) & "," & _
                              "Day2 = " & DBText(CType(dgvAttendance.Rows(i).Cells("colTuesday").Value, String)) & "," & _
                              "Day3 = " & DBText(CType(dgvAttendance.Rows(i).Cells("colWednesday").Value, String)) & "," & _
                               "Day4 = " & DBText(CType(dgvAttendance.Rows(i).Cells("colThursday").Value, String)) & "," & _
                                "Day5 = " & DBText(CType(dgvAttendance.Rows(i).Cells("colFriday").Value, String)) & "," & _
                             "ClassID = " & DBCombo(cboClass) & _
                            " WHERE Term = " & DBText(cboTerm.Text) & " AND WeekName = " & DBText(cboWeek.Text) & " AND ClassID=" & DBCombo(cboClass) & _
                            " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND StudentID=" & _
                             DBText(CType(dgvAttendance.Rows(i).Cells("colStudentID").Value, String))

                        ExecuteSQL(sql)
                    End If
                End If


            Next
            ' Reached only if every row saved. The success message happens here, not on the
            ' failure path.
            TransactionCommit()
            MsgBox("Data Saved", MsgBoxStyle.Information, "ElneTec")
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Rollback comes first so no earlier row's insert or update survives. The cursor is
            ' reset on both paths so it doesn't stay as a wait cursor.
            TransactionRollback()
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDes As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrDes)
            MsgBox("Data not saved: " & ex.Message, MsgBoxStyle.Critical, "ElneTec")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Any error here is logged and passed on, so SaveFormData rolls back the whole save.
    ''' </summary>
    Private Function FindAttendance(Term As String, classID As Integer, WeekName As String, StudentID As String, AcademicYear As String) As Boolean
        Dim sql As String
        Dim rs As SqlClient.SqlDataReader = Nothing

        Dim FoundRecord As Boolean = False
        Try
            ' Example: if student S7 already has a record for Term 1, Week 3 in this class and
            ' year, HasRows is True and SaveFormData updates that record instead of inserting a
            ' second one.
            sql = "SELECT * from tblWeeklyAttendance where Term=" & DBText(Term) & " AND WeekName=" & DBText(WeekName) & " AND StudentID=" & DBText(StudentID) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) _
                & " AND ClassID=" & DBNum(CStr(classID))

            rs = CreateReader(sql)
            ' Only whether a row exists matters, so the reader is closed straight after HasRows
            ' without reading any columns.
            FoundRecord = rs.HasRows
            rs.Close()
            rs = Nothing

            Return FoundRecord
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            Dim ErrDes As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrDes)
            ' Throw with no argument rethrows the same exception with its original stack, which
            ' then reaches SaveFormData's catch and triggers the rollback.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The grid is reloaded from the database only if the save succeeded, so unsaved edits stay
    ''' on screen.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If SaveFormData() Then
            GetAttendance()
        End If
    End Sub
    ''' <summary>
    ''' Shows the saved attendance for the selected class, term, year and week. It runs from each of
    ''' the four selection handlers and after a successful save, and each run replaces whatever was
    ''' on screen.
    ''' </summary>
    Private Sub GetAttendance()

        Dim sql As String

        Dim rsAttendance As SqlClient.SqlDataReader = Nothing
        Try
            sql = "SELECT firstname,lastname,tblweeklyattendance.* FROM student  INNER JOIN tblweeklyattendance ON student.student_id=tblweeklyattendance.StudentID " & _
                " WHERE classID=" & DBCombo(cboClass) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND WeekName=" & DBText(cboWeek.Text) & " ORDER BY FirstName Desc"
            ' The roster is reloaded with all days unticked, then saved records fill in the days
            ' of matching students. Students with no saved record stay unticked.
            GetStudentInClass()
            rsAttendance = CreateReader(sql)

            ' Each saved record is matched to a roster row by comparing its student ID with the
            ' text in cell 0, scanning all rows per record, so the work grows with rows times
            ' records.
            While rsAttendance.Read
                Dim row As DataGridViewRow = Nothing
                For Each r As DataGridViewRow In dgvAttendance.Rows
                    If Not r.IsNewRow AndAlso CStr(r.Cells(0).Value) = DBGetText(rsAttendance!studentid) Then row = r
                Next
                ' A record with no matching roster row is appended as a new row holding its ID and
                ' the first and last name only. Saved attendance therefore still shows for a
                ' student who isn't in the current roster.
                Dim isNew As Boolean = row Is Nothing
                If isNew Then
                    row = New DataGridViewRow
                    row.CreateCells(dgvAttendance)
                End If

                With row
                    If isNew Then
                        .Cells(0).Value = DBGetText(rsAttendance!studentid)
                        .Cells(1).Value = DBGetText(rsAttendance!FirstName) & " " & DBGetText(rsAttendance!LastName)
                    End If

                    ' Cells 2 to 6 are Monday to Friday, filled from Day1 to Day5, the same order
                    ' SaveFormData writes them in.
                    .Cells(2).Value = DBGetInteger(rsAttendance!Day1)
                    .Cells(3).Value = DBGetInteger(rsAttendance!Day2)
                    .Cells(4).Value = DBGetInteger(rsAttendance!Day3)
                    .Cells(5).Value = DBGetInteger(rsAttendance!Day4)
                    .Cells(6).Value = DBGetInteger(rsAttendance!Day5)

                End With

                If isNew Then
                    dgvAttendance.Rows.Add(row)
                End If
            End While
            rsAttendance.Close()
            rsAttendance = Nothing

        Catch ex As Exception
            ' Errors are logged and emailed but not shown. The grid keeps the roster and any days
            ' filled before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDes As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrDes)
            If rsAttendance IsNot Nothing Then
                rsAttendance.Close()
                rsAttendance = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Changing the term, like the week or year below, reloads the grid at once, and any unsaved
    ''' ticks are lost.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTerm.SelectedIndexChanged
        GetAttendance()
    End Sub

    Private Sub cboWeek_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboWeek.SelectedIndexChanged
        GetAttendance()
    End Sub

    Private Sub cboAcademicYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        GetAttendance()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Tag is set before Show, so it already holds the report name when the viewer is
        ' displayed.
        ReportBuiltinViewer.Tag = "PrintClassAttendance"
        ReportBuiltinViewer.Show()
    End Sub
End Class

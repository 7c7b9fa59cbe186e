Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D

Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the Student rows whose class matches the class chosen on SelectCAOptions. The count
    ''' is stored in the form-level IntCounter before being returned, so any caller that relies on
    ''' IntCounter sees it overwritten.
    ''' </summary>
    Private Function GetStudentInClass() As Integer

        Dim sql As String
        Dim mycmd As SqlDataReader
        Try

            sql = "SELECT COUNT(*) AS counter from Student WHERE Class=" & DBCombo(SelectCAOptions.cboClass)
            mycmd = CreateReader(sql)
            While mycmd.Read
                ' A COUNT query yields one row, so the loop runs once; an empty class gives 0.
                IntCounter = General.DBGetInteger(mycmd("counter"))
            End While
            mycmd.Close() : mycmd = Nothing
            Return IntCounter
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If mycmd IsNot Nothing Then
                mycmd.Close() : mycmd = Nothing
            End If
            ' On failure the error is written to the log and emailed, never shown to the user.
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
            ' A failed query returns 0, which callers cannot tell apart from an empty class.
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Counts the students taking the subject in the class held in lblClassID who have no CA row
    ''' for the selected term and academic year. The rows are counted by reading them one by one
    ''' rather than with COUNT.
    ''' </summary>
    Private Function GetNewOrTranferedCount() As Integer
        Dim newOrTransferedCount As Integer
        Dim Sql, GetOldSql As String
        Dim mycmd As SqlDataReader

        ' Both subqueries end without a closing parenthesis. The term and year conditions appended
        ' below therefore land inside the subquery's WHERE clause, and the closing parenthesis
        ' comes after them.
        Dim results As String = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Dim GetOldStudents As String = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)

        Try

            ' This parses as (Me.Tag = "Find") = True. Option Compare Text makes the string test
            ' ignore case, so "find" also selects the past-student views.
            If Me.Tag = "Find" = True Then

                ' Find mode pairs vwOldStudentSubject with vwPastStudentCA. Otherwise the current
                ' views VW_StudentSubject and vwStudentCA are used.
                Sql = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & GetOldStudents & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"

            Else

                Sql = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & results & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"


            End If
            mycmd = CreateReader(Sql)
            While mycmd.Read
                newOrTransferedCount += 1
            End While
            mycmd.Close() : mycmd = Nothing
            Return newOrTransferedCount

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If mycmd IsNot Nothing Then
                mycmd.Close() : mycmd = Nothing
            End If
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Reports whether any CA rows exist for the subject, term, academic year and class. In Find
    ''' mode the subject and class come from frmFindCA; otherwise they come from SelectCAOptions.
    ''' </summary>
    Private Function GetCADetailsCount() As Boolean
        Try
            ' When the current term is first term but the third term is being viewed, lblClassID
            ' is overwritten with the class from SelectCAOptions. This happens before any query,
            ' and GetNewOrTranferedCount and GetNewOrTranferedStudents later read lblClassID.
            If General.CurrentTerm = "FIRST TERM" And cboTerm.Text = "THIRD TERM" Then
                lblClassID.Text = General.DBCombo(SelectCAOptions.cboClass)
            End If
            Dim Sql As String
            Dim myCmd As SqlDataReader
            Dim Results As Boolean

            If Me.Tag = "Find" = True Then
                Sql = "SELECT * from Continuousassessment where subject=" & DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(frmFindCA.cboClass)
            Else
                Sql = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If
            myCmd = CreateReader(Sql)

            ' Only the existence of rows matters, so no row is read.
            Results = myCmd.HasRows
            myCmd.Close() : myCmd = Nothing
            ' This also refreshes the number-on-roll label and, through GetStudentInClass,
            ' overwrites IntCounter.
            lblNumRoll.Text = GetStudentInClass()
            Return Results
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
            ' Nothing converts to False for a Boolean, so a failure reads as "no CA details".
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Counts the CA rows for the current selection and sizes PositionArray to match. It returns
    ''' the count through the shared IntCounter.
    ''' </summary>
    Private Function GetStudentCount() As Integer
        Dim Sql As String
        Dim myCmd As SqlDataReader


        Try

            If Me.Tag = "Find" = True Then
                ' In Find mode the subject still comes from SelectCAOptions, while the class comes
                ' from frmFindCA.
                Sql = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(frmFindCA.cboClass)
            Else
                Sql = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If
            myCmd = CreateReader(Sql)

            While myCmd.Read
                ' The count is turned into text and then implicitly converted back to the Integer
                ' IntCounter.
                IntCounter = myCmd("counter").ToString
            End While
            myCmd.Close() : myCmd = Nothing
            ' VB bounds are upper bounds, so 30 CA rows give a 31 by 6 array with indices 0 to 30
            ' and 0 to 5. ReDim without Preserve also discards any earlier contents.
            ReDim PositionArray(IntCounter, 5)
            Return IntCounter
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If myCmd IsNot Nothing Then
                myCmd.Close() : myCmd = Nothing
            End If
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Tells whether one student already has a CA row for the given term and year in the selected
    ''' class.
    ''' </summary>
    Private Function GetCAScore(Term As String, Subject As String, AcademicYear As String, Form As String, StudentID As String) As Boolean
        Dim Sql As String
        Dim myCmd As SqlDataReader
        Dim Results As Boolean = False


        Try

            ' Only Find mode uses the Subject argument. The other branch reads the subject from
            ' SelectCAOptions instead.
            If Me.Tag = "Find" = True Then
                Sql = "SELECT * from Continuousassessment where subject=" & DBText(Subject) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(frmFindCA.cboClass)
            Else
                Sql = "SELECT * from Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBCombo(SelectCAOptions.cboClass)
            End If
            myCmd = CreateReader(Sql)

            Results = myCmd.HasRows
            myCmd.Close() : myCmd = Nothing
            Return Results
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If myCmd IsNot Nothing Then
                myCmd.Close() : myCmd = Nothing
            End If
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills dgvCAs with every student taking the subject in the selected class, ordered by last
    ''' name. Only the row number, student ID and name are filled, so the score cells start empty.
    ''' </summary>
    Private Sub GetCADetails()
        Dim Sql As String
        Dim rowNumber As Short = 1

        ' The grid accepts new rows while loading, and the flag is switched off only on the
        ' success path. After an exception the grid is left allowing new rows.
        dgvCAs.AllowUserToAddRows = True
        Dim myCmd As SqlDataReader
        Try
            If Me.Tag = "Find" = True Then
                Sql = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(frmFindCA.cboClass) & " ORDER BY lastname asc"
            Else

                Sql = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"

            End If
            myCmd = CreateReader(Sql)


            While myCmd.Read
                Dim RowItem As New DataGridViewRow

                RowItem.CreateCells(dgvCAs)
                With RowItem

                    .Cells(0).Value = rowNumber
                    .Cells(2).Value = DBGetText(myCmd("Student_Id"))
                    ' Empty name parts still get their separators, so a first name "Ama", no
                    ' middle name and last name "Boateng" show as "Ama  Boateng".
                    .Cells(3).Value = DBGetText(myCmd("firstname")) & " " & DBGetText(myCmd("middlenames")) & " " & DBGetText(myCmd("lastname"))

                End With
                dgvCAs.Rows.Add(RowItem)

                rowNumber += 1
            End While
            ' The cursor is reset only when the load succeeds.
            Me.Cursor = Cursors.Default

            myCmd.Close() : myCmd = Nothing
            dgvCAs.AllowUserToAddRows = False
        Catch ex As Exception
            If myCmd IsNot Nothing Then
                myCmd.Close() : myCmd = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
        End Try

    End Sub
    ''' <summary>
    ''' Appends to dgvCAs the students in lblClassID's class who have no CA row for the selected
    ''' term and year. It is the row-building counterpart of GetNewOrTranferedCount.
    ''' </summary>
    Private Sub GetNewOrTranferedStudents()
        Dim Sql As String
        Dim myCmd As SqlDataReader

        Dim results As String = "SELECT Student_ID from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)
        Dim GetOldStudents As String = "SELECT Student_ID from vwPastStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text)

        Try
            ' Unlike GetNewOrTranferedCount, which switches on "Find", this method picks the
            ' past-student views when Tag is "ReadOnly".
            If Me.Tag = "ReadOnly" = True Then
                Sql = "SELECT * from vwOldStudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & GetOldStudents & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ") ORDER BY LastName ASC"


            Else

                Sql = "SELECT * from VW_StudentSubject WHERE subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Class= " & DBNum(lblClassID.Text) & " AND Student_ID Not IN (" & results & " AND TERM=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ") ORDER BY LastName ASC"
            End If
            myCmd = CreateReader(Sql)
            While myCmd.Read
                Dim RowItem As New DataGridViewRow
                RowItem.CreateCells(dgvCAs)
                With RowItem

                    ' Numbering continues from the form-level RowCounter, so these rows follow on
                    ' from any rows EditCA has already added.
                    .Cells(0).Value = RowCounter
                    .Cells(2).Value = DBGetText(myCmd("Student_Id"))
                    .Cells(3).Value = DBGetText(myCmd("firstname")) & " " & DBGetText(myCmd("middlenames")) & " " & DBGetText(myCmd("lastname"))

                End With
                dgvCAs.Rows.Add(RowItem)
                RowCounter += 1
            End While
            Me.Cursor = Cursors.Default

            myCmd.Close() : myCmd = Nothing
        Catch ex As Exception
            If myCmd IsNot Nothing Then
                myCmd.Close() : myCmd = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
        End Try


    End Sub
    ''' <summary>
    ''' Loads the existing CA records for the subject, term, year and class into dgvCAs, one row per
    ''' record, ordered by last name. RowCounter is not reset here, so the caller must set its
    ''' starting value first.
    ''' </summary>
    Private Sub EditCA()
        dgvCAs.AllowUserToAddRows = True

        Dim sql As String

        Dim myCmd As SqlDataReader

        ' This is the same third-term class adjustment made in GetCADetailsCount, applied again
        ' before the load.
        If General.CurrentTerm = "FIRST TERM" And cboTerm.Text = "THIRD TERM" Then
            lblClassID.Text = General.DBCombo(SelectCAOptions.cboClass)
        End If

        Try
            If Me.Tag = "Find" = True Then
                sql = "SELECT * from vwStudentCA where subject=" & DBText(frmFindCA.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(frmFindCA.cboClass) & " ORDER BY lastname asc"
            Else
                sql = "SELECT * from vwStudentCA where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) & " ORDER BY lastname asc"
            End If



            myCmd = CreateReader(sql)

            While myCmd.Read
                Dim RowItem As New DataGridViewRow
                RowItem.CreateCells(dgvCAs)
                With RowItem

                    ' Column layout: 1 holds the CA record Id, 4 to 7 the four CAE scores, 8 to 10
                    ' the class tests, 11 to 14 the projects and homework, 15 the end-of-term
                    ' score, 16 the overall percentage and 17 the remark.
                    .Cells(0).Value = RowCounter
                    .Cells(1).Value = DBGetInteger(myCmd("Id"))
                    .Cells(2).Value = DBGetText(myCmd("Student_Id"))
                    .Cells(3).Value = DBGetText(myCmd("firstname")) & " " & DBGetText(myCmd("middlenames")) & " " & DBGetText(myCmd("lastname"))
                    ' IIf always evaluates both branches, so DBGetText runs even when the column
                    ' is DBNull. A null score ends up as an empty cell.
                    .Cells(8).Value = String.Format("{0:0.##}", IIf((myCmd("classTest1") IsNot DBNull.Value = True), DBGetText(myCmd("classTest1")), ""))
                    .Cells(9).Value = String.Format("{0:0.##}", IIf((myCmd("classTest2") IsNot DBNull.Value = True), DBGetText(myCmd("classTest2")), ""))
                    .Cells(10).Value = String.Format("{0:0.##}", IIf((myCmd("classTest3") IsNot DBNull.Value = True), DBGetText(myCmd("classTest3")), ""))
                    .Cells(4).Value = String.Format("{0:0.##}", IIf((myCmd("cae1") IsNot DBNull.Value = True), DBGetText(myCmd("cae1")), ""))
                    .Cells(5).Value = String.Format("{0:0.##}", IIf((myCmd("cae2") IsNot DBNull.Value = True), DBGetText(myCmd("cae2")), ""))
                    .Cells(6).Value = String.Format("{0:0.##}", IIf((myCmd("cae3") IsNot DBNull.Value = True), DBGetText(myCmd("cae3")), ""))
                    .Cells(7).Value = String.Format("{0:0.##}", IIf((myCmd("cae4") IsNot DBNull.Value = True), DBGetText(myCmd("cae4")), ""))
                    .Cells(11).Value = String.Format("{0:0.##}", IIf((myCmd("project_homework1") IsNot DBNull.Value = True), DBGetText(myCmd("project_homework1")), ""))
                    .Cells(12).Value = String.Format("{0:0.##}", IIf((myCmd("project_homework2") IsNot DBNull.Value = True), DBGetText(myCmd("project_homework2")), ""))
                    .Cells(13).Value = String.Format("{0:0.##}", IIf((myCmd("project_homework3") IsNot DBNull.Value = True), DBGetText(myCmd("project_homework3")), ""))
                    .Cells(14).Value = String.Format("{0:0.##}", IIf((myCmd("project_homework4") IsNot DBNull.Value = True), DBGetText(myCmd("project_homework4")), ""))
                    .Cells(15).Value = String.Format("{0:0.##}", IIf((myCmd("Endoftermscore") IsNot DBNull.Value = True), DBGetText(myCmd("Endoftermscore")), ""))
                    .Cells(16).Value = String.Format("{0:0.##}", IIf((myCmd("OverAllTotalPercentage") IsNot DBNull.Value = True), DBGetText(myCmd("OverAllTotalPercentage")), ""))
                    ' The remark is read as text with no null check of its own.
                    .Cells(17).Value = DBGetText(myCmd("remark"))


                End With
                dgvCAs.Rows.Add(RowItem)
                RowCounter += 1

            End While
            Me.Cursor = Cursors.Default

            myCmd.Close() : myCmd = Nothing
            ' Turning the flag off removes the new-row placeholder, leaving only the loaded
            ' records in the grid.
            dgvCAs.AllowUserToAddRows = False
        Catch ex As Exception
            If myCmd IsNot Nothing Then
                myCmd.Close() : myCmd = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emailbody As String = ex.Message & Constants.vbNewLine & ex.StackTrace & Constants.vbNewLine & "Error"
            SendEmail(emailbody)
        End Try


    End Sub


End Class

' Performs mass promotion in a Windows form by moving every student in a source class to a target
' class. Loading fills both class combo boxes, and choosing a source class lists its students in
' lsbStudent. Clicking promote first checks that the target is empty. It then either reassigns the
' class in one UPDATE or, for an "Old Student(s)" target, copies the students into archive tables
' and deletes the originals. Finally it recounts both classes' roll numbers. A separate criteria
' path sizes PromoteArray (ArrayCount), fills it (GetPromoteCriteria) and applies it (UpdateCA),
' and each of those steps depends on the one before.
Option Compare Text
Public Class frmPromote
    Dim el As ErrorLogger
    ''' <summary>
    ''' Holds one row per promotion criterion, with column 0 as class, 1 as subject and 2 as mark,
    ''' all stored as strings; it stays 1 by 1 until ArrayCount resizes it.
    ''' </summary>
    Dim PromoteArray(0, 0) As Object
    Private Sub frmPromote_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Theme
        GetClass()
    End Sub

    Private Sub GetClass()
        'filling cbofromcass and cbotoclass combo boxes
        Dim strSQL As String
        Dim blnStudentExist As Boolean = False
        Dim oDataReader As SqlClient.SqlDataReader

        Try
            cboFromClass.Items.Clear()
            cboToClass.Items.Clear()

            ' Repainting of both combo boxes is suspended while items are added and resumes at the
            ' EndUpdate calls.
            cboFromClass.BeginUpdate()
            cboToClass.BeginUpdate()
            ' Only classes flagged ISSHOW='Yes' are offered, minus two specific class IDs, sorted
            ' by name so both lists share the same order.
            strSQL = "SELECT classID,className FROM Class WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY className"
            oDataReader = CreateReader(strSQL)

            While oDataReader.Read
                ' Each combo gets its own ListItemData built from the same row, so the two lists
                ' always hold identical classes.
                cboFromClass.Items.Add(New ListItemData(oDataReader("className"), oDataReader("classID")))
                cboToClass.Items.Add(New ListItemData(oDataReader("className"), oDataReader("classID")))
            End While
            oDataReader.Close()
            oDataReader = Nothing

            cboFromClass.EndUpdate()
            cboToClass.EndUpdate()

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)

            ' The reader is closed here only when the failure came after CreateReader had opened
            ' it.
            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub ArrayCount()
        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim intCount As Int16

        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT Count(*) As IntCounter From tblpromotecriteria"

            Reader = CreateReader(strSQL)
            While Reader.Read
                ' COUNT(*) yields one row, so the loop runs once, and the string is converted
                ' implicitly to Int16.
                intCount = Reader.Item("IntCounter").ToString()
            End While
            Reader.Close()
            Reader = Nothing

            ' The bounds are inclusive, so 5 criteria rows give indices 0..4 by 0..2; 0 rows give
            ' an upper bound of -1, so UpdateCA's loop runs zero times.
            ReDim PromoteArray(intCount - 1, 2)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
        End Try
    End Sub

    Private Sub GetPromoteCriteria()
        Dim strSQL As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim intIteration As Integer
        Try
            strSQL = "SELECT * FROM tblPromoteCriteria"
            oDataReader = CreateReader(strSQL)
            ' Rows are written from index 0 in reader order, which relies on ArrayCount having
            ' sized the array for the same row count; an extra row overruns the bounds and lands
            ' in the Catch.
            While oDataReader.Read
                PromoteArray(intIteration, 0) = oDataReader("class").ToString
                PromoteArray(intIteration, 1) = oDataReader("Subject").ToString
                PromoteArray(intIteration, 2) = oDataReader("mark").ToString
                intIteration = intIteration + 1
            End While
            oDataReader.Close()
            oDataReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)

            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
        End Try
    End Sub

    Private Sub UpdateCA()
        Dim strSQL As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim intIterationA As Integer
        Dim decPercentage As Decimal
        Dim decTotalPercentage As Decimal
        Try

            Dim intCount As Integer
            ' GetUpperBound returns the last index, not the count, which is why the For loop below
            ' runs to intCount inclusively.
            intCount = PromoteArray.GetUpperBound(0)

            For intIterationA = 0 To intCount
                ' For each criterion, only third-term rows of the current academic year scoring
                ' below the mark get PromoteEligible = 0; with a mark of 50, a 49.5 is cleared and
                ' a 50 is left unchanged, and nothing here ever sets the flag back on.
                strSQL = "UPDATE continuousassessment SET PromoteEligible = 0 WHERE " &
                         "class = " & DBText(CStr(PromoteArray(intIterationA, 0))) & " AND " &
                         "subject = " & DBText(CStr(PromoteArray(intIterationA, 1))) & " AND " &
                         "term = 'THIRD TERM' AND " &
                         "academicyear = " & DBText(CurrentAcademicYear) & " AND " &
                         "overalltotalpercentage < " & DBNum(CStr(PromoteArray(intIterationA, 2)))
                ExecuteSQL(strSQL)
            Next

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
        End Try


    End Sub

    Private Sub tsbPromote_Click(sender As Object, e As EventArgs) Handles btnPromote.Click
        'check if student exist in the class that you want to promote to
        If Not FindStudentsInClass() Then
            PromoteStudent(cboToClass.Text)
            ' Roll numbers are recounted after the move, so the target gains the moved students
            ' and the source normally drops to zero.
            UpdateNumberOnRoll()
        Else
            MsgBox("Student(s) already exist in the class that you want promote students of " & cboFromClass.Text & " to. This operation is not permitted when doing mass promotion. First move all the students out of this class and try again. Else try promoting students one at a time.", MsgBoxStyle.Information, "ElneTec")
        End If

    End Sub

    Private Sub PromoteStudent(ClassName As String)
        Try
            If (ClassName = "Old Student" Or ClassName = "Old Students") Then
                ' The archive copy must commit before anything is deleted, and a failed copy
                ' returns here without touching the originals.
                If Not MoveFormData() Then
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                DeleteRecordFormStudent()
            Else
                Dim strSQL As String
                ' A single UPDATE moves every row carrying the source class, independent of what
                ' lsbStudent currently shows.
                strSQL = "UPDATE Student SET Class=" & DBCombo(cboToClass) & " WHERE Class=" & DBCombo(cboFromClass)

                ExecuteSQL(strSQL)
            End If

            MsgBox("Student(s) promoted", vbInformation, "ElneTec")
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
        End Try
    End Sub

    Private Function MoveFormData() As Boolean
        Dim strSQL As String
        Dim intIteration As Integer
        Try
            ' All archive inserts share one transaction, so a failure on any student rolls back
            ' every copy made so far.
            TransactionBegin()
            ' Student rows are copied by class in one statement, while the related tables below
            ' are copied per ID from lsbStudent, so the list must match the source class; SELECT *
            ' also needs matching column layouts in each archive table.
            strSQL = "INSERT oldstudents SELECT * FROM student WHERE (class =" & DBCombo(cboFromClass) & ")"
            ExecuteSQLReturn(strSQL)

            For intIteration = 0 To lsbStudent.Items.Count - 1
                ' The list item's Text is the student ID that GetStudentInClass placed there.
                strSQL = "INSERT oldstudentotherinfo SELECT * FROM studentotherinfo WHERE (student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text) & ")"
                ExecuteSQLReturn(strSQL)

                strSQL = "INSERT oldstudentsubject SELECT * FROM studentsubject WHERE (student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text) & ")"
                ExecuteSQLReturn(strSQL)

                strSQL = "INSERT CAPastStudents SELECT * FROM ContinuousAssessment WHERE (student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text) & ")"
                ExecuteSQLReturn(strSQL)
            Next
            Me.Cursor = Cursors.Default
            TransactionCommit()
            Return True
        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
            Return False
        End Try
    End Function

    Private Sub UpdateNumberOnRoll()
        'also retrieve the number on roll and make sure they are updated
        'also make sure that the records from the other table was copied over before importing
        Dim strSQL As String

        Dim intNumberOnRollTo As Integer
        Dim intNumberOnRollFrom As Integer

        ' GetNumberOnRoll handles its own errors and returns 0, so these calls sit safely before
        ' On Error takes effect.
        intNumberOnRollTo = GetNumberOnRoll(DBCombo(cboToClass))
        intNumberOnRollFrom = GetNumberOnRoll(DBCombo(cboFromClass))
        On Error GoTo Error_Handler

        Me.Cursor = Cursors.WaitCursor

        'update the number on roll
        strSQL = "UPDATE Class SET no_on_roll =" & DBNum(intNumberOnRollTo) & " WHERE ClassID=" & DBCombo(cboToClass)
        ExecuteSQL(strSQL)

        strSQL = "UPDATE Class SET no_on_roll =" & DBNum(intNumberOnRollFrom) & " WHERE ClassID=" & DBCombo(cboFromClass)
        ExecuteSQL(strSQL)
        Me.Cursor = Cursors.Default
        Exit Sub
' Reached through On Error GoTo; the cursor is reset before the exception is passed to
' GeneralError.
Error_Handler:
        Me.Cursor = Cursors.Default
        GeneralError("AddStudent.UpdateStudentNo", Err.GetException)
    End Sub

    Private Function GetNumberOnRoll(ClassID As Integer) As Integer
        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        ' An Int16 holds at most 32767, which bounds the count this function can return.
        Dim intNumberOnRoll As Int16

        Try
            strSQL = "SELECT Count(*) As NumberOnRoll FROM Student WHERE Class=" & DBNum(ClassID)

            Reader = CreateReader(strSQL)
            While Reader.Read
                ' The aggregate returns one row, so the loop reads it once; if the query fails, 0
                ' is returned and later written to no_on_roll.
                intNumberOnRoll = DBGetInteger(Reader.Item("NumberOnRoll"))
            End While
            Reader.Close()
            Reader = Nothing

            Return intNumberOnRoll
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not Reader Is Nothing Then
                Reader.Close()
                Reader = Nothing
            End If
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
            Return 0
        End Try
    End Function

    Private Sub GetStudentInClass(classname As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim oListItem As ListViewItem
        Dim intIteration As Int16

        Try
            ' Names are sorted by first name in descending order.
            strSQL = "SELECT student_id,firstname,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"

            oDataReader = CreateReader(strSQL)

            While oDataReader.Read
                ' Student ID becomes the item text, which MoveFormData and DeleteRecordFormStudent
                ' read as the key, and the full name becomes a subitem.
                oListItem = lsbStudent.Items.Add(oDataReader("student_id").ToString)
                oListItem.SubItems.Add(oDataReader("FirstName").ToString & " " & oDataReader("LastName").ToString)
                intIteration = intIteration + 1
            End While
            oDataReader.Close()
            oDataReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)

            If Not oDataReader Is Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If
        End Try

    End Sub

    Private Sub DeleteRecordFormStudent()
        'delete record from the origin class
        Dim strSQL As String
        Dim intIteration As Integer
        Try
            ' Deletion runs in its own transaction after the archive copy has committed, so a
            ' failure here rolls back only the deletes and leaves the archive rows in place.
            TransactionBegin()
            Me.Cursor = Cursors.WaitCursor
            For intIteration = 0 To lsbStudent.Items.Count - 1
                ' Each student's rows in four tables are removed using the ID held in lsbStudent.
                strSQL = "DELETE FROM student where student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text)
                ExecuteSQL(strSQL)

                strSQL = "DELETE FROM studentsubject where student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text)
                ExecuteSQL(strSQL)

                strSQL = "DELETE FROM studentotherinfo where student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text)
                ExecuteSQL(strSQL)

                strSQL = "DELETE FROM ContinuousAssessment where student_id =" & DBText(lsbStudent.Items.Item(intIteration).Text)
                ExecuteSQL(strSQL)
            Next
            Me.Cursor = Cursors.Default
            TransactionCommit()
        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
        End Try
    End Sub

    Private Function FindStudentsInClass() As Boolean
        Dim strSQL As String
        Dim Reader As SqlClient.SqlDataReader
        Dim blnStudentExist As Boolean = False
        Try
            ' The target is queried only when it is not an Old Student(s) class, since archiving
            ' deletes rather than merges into that class.
            If (Not cboToClass.Text.ToUpper = "Old Student".ToUpper And Not cboToClass.Text.ToUpper = "Old Students".ToUpper) Then

                strSQL = "SELECT Student_ID FROM Student WHERE Class=" & DBCombo(cboToClass)
                Reader = CreateReader(strSQL)
                ' HasRows reports whether at least one student exists without reading any row.
                blnStudentExist = Reader.HasRows

                Reader.Close()
                Reader = Nothing

                Return blnStudentExist
            Else
                Return False
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strEmailBody As String

            strEmailBody = ex.Message & vbNewLine &
            ex.StackTrace & vbNewLine & "Error"

            SendEmail(strEmailBody)
            Return False
        End Try
    End Function

    Private Sub cboFromClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFromClass.SelectedIndexChanged
        ' Keeps lsbStudent synchronised with the source class, which the archive and delete steps
        ' depend on.
        GetStudentInClass(DBCombo(cboFromClass))
    End Sub

    Private Sub ChkEligibility()

    End Sub
End Class

' Option Compare Text makes string comparisons here ignore case, including the Me.Tag = "ReadOnly"
' test and the empty-text checks. The code serves the continuous-assessment class view in five
' ways: it counts students per subject, validates the selection fields, loads the two percentage
' weights, searches for students, and reacts to changes in term, year and class. Nine count
' functions share one pattern. Each builds a COUNT query against the past-students table or the
' live assessment table, depending on the form's Tag, stores the count in its own form-level
' counter and resizes its own position array to match. The term, year and class handlers each
' clear scores and then call EditCA. Percentage selection loads weights into shared fields before
' the labels read them.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts rows for the first subject combo in the chosen term, academic year and class. It
    ''' leaves the count in Intcounter1, sizes PositionArraySubject1 to match and returns the count.
    ''' On any failure it returns 0 and leaves Intcounter1 and the array as they were.
    ''' </summary>
    Private Function GetStudentCount1() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            ' Tag "ReadOnly" switches the count to CAPastStudents; any other Tag counts
            ' Continuousassessment. Both queries use the same subject, term, year and class
            ' filter.
            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject1) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject1) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            ' COUNT(*) always yields one row, so the loop body runs once. The count is read as
            ' text and converted when it is assigned to the form-level counter that Return hands
            ' back.
            rd = CreateReader(SQL)
            While rd.Read
                Intcounter1 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ' ReDim without Preserve discards earlier contents, and the count becomes the upper
            ' bound. For example, 25 students gives rows 0 to 25 and columns 0 to 6, which is 26
            ' by 7. This subject has one more column than subjects 2 to 9.
            ReDim PositionArraySubject1(Intcounter1, 6)
            Return Intcounter1
        Catch Ex As Exception
            ' The error is logged and emailed. The reader is closed only if CreateReader had
            ' already returned it. Returning 0 lets callers carry on without an exception.
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same steps as GetStudentCount1, for the second subject combo. The result goes to Intcounter2
    ''' and PositionArraySubject2, whose column bound is 5, so a count of 25 gives a 26 by 6 array.
    ''' </summary>
    Private Function GetStudentCount2() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject2) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject2) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            ' Reads the single COUNT row, taking the table chosen by the ReadOnly test above.
            rd = CreateReader(SQL)
            While rd.Read
                Intcounter2 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject2(Intcounter2, 5)
            Return Intcounter2
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the third subject combo, filling Intcounter3 and
    ''' PositionArraySubject3. Returns 0 after logging and emailing on failure.
    ''' </summary>
    Private Function GetStudentCount3() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject3) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject3) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter3 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ' Sized from the fresh count. A count of 0 still leaves row 0, giving a 1 by 6 array.
            ReDim PositionArraySubject3(Intcounter3, 5)
            Return Intcounter3
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the fourth subject combo, using Intcounter4 and
    ''' PositionArraySubject4.
    ''' </summary>
    Private Function GetStudentCount4() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject4) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject4) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter4 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject4(Intcounter4, 5)
            Return Intcounter4
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the fifth subject combo, using Intcounter5 and
    ''' PositionArraySubject5.
    ''' </summary>
    Private Function GetStudentCount5() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject5) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject5) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter5 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject5(Intcounter5, 5)
            Return Intcounter5
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the sixth subject combo, using Intcounter6 and
    ''' PositionArraySubject6.
    ''' </summary>
    Private Function GetStudentCount6() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject6) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject6) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter6 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject6(Intcounter6, 5)
            Return Intcounter6
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the seventh subject combo, using Intcounter7 and
    ''' PositionArraySubject7.
    ''' </summary>
    Private Function GetStudentCount7() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject7) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject7) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter7 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject7(Intcounter7, 5)
            Return Intcounter7
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the eighth subject combo, using Intcounter8 and
    ''' PositionArraySubject8.
    ''' </summary>
    Private Function GetStudentCount8() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject8) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject8) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter8 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject8(Intcounter8, 5)
            Return Intcounter8
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same count-and-resize sequence for the ninth subject combo, using Intcounter9 and
    ''' PositionArraySubject9. Together with the other eight it covers subjects one to nine, each
    ''' with its own counter and array.
    ''' </summary>
    Private Function GetStudentCount9() As Integer
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        Try

            If Me.Tag = "ReadOnly" Then
                SQL = "SELECT COUNT(*) AS counter from CAPastStudents where subject=" & General.DBCombo(cboSubject9) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            Else
                SQL = "SELECT COUNT(*) AS counter from Continuousassessment where subject=" & General.DBCombo(cboSubject9) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Class=" & General.DBCombo(cboStudentClass)
            End If

            rd = CreateReader(SQL)
            While rd.Read
                Intcounter9 = rd("counter").ToString
            End While

            rd.Close()
            rd = Nothing
            ReDim PositionArraySubject9(Intcounter9, 5)
            Return Intcounter9
        Catch Ex As Exception
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Checks the selection fields in a fixed order: class, student, term, percentage type,
    ''' academic year. The first failure shows a message and returns False, so the user sees one
    ''' problem at a time. Any runtime error also returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo ErrTrap

        ' The class check uses SelectedIndex, so a list item must be chosen. The later checks only
        ' test for empty text. Class is also the only field that receives focus on failure.
        If cboStudentClass.SelectedIndex = -1 Then
            MsgBox("Please select class for continuous assessment.", MsgBoxStyle.Exclamation, "ElneTec")
            cboStudentClass.Focus()
            Return False
        End If

        ' The student check reads the name label rather than an input box, so it passes once
        ' another part of the form has filled that label.
        If lblStudentName.Text = "" Then
            MsgBox("Please select student.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If

        'Test to ensure term has been entered
        If cboTerm.Text = "" Then
            MsgBox("Please select term.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If

        'Test to ensure percentage has been entered
        If cboPercentageType.Text = "" Then
            MsgBox("Please select percentage to use.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If

        'Test to ensure academic year has been entered
        If cboAcademicYear.Text = "" Then
            MsgBox("Please select academic year.", MsgBoxStyle.Exclamation, "ElneTec")
            Return False
        End If

        'If all the validations have been passed returns true
        Return True

        Exit Function
ErrTrap:
        ' GeneralError reports the error under this method's label, and the function then returns
        ' False so callers treat it as invalid input.
        GeneralError("Student View Continuous Assessment.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Changing the term resets the displayed scores and reloads through EditCA. Year and class
    ''' changes use the same three steps. The panel is only ever enabled here, never disabled, and
    ''' only when cboSelectClass has text.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTerm.SelectedIndexChanged
        If cboSelectClass.Text <> String.Empty Then TableLayoutPanel4.Enabled = True
        Call ClearScores()
        Call EditCA()
    End Sub

    ''' <summary>
    ''' Same reset-and-reload sequence as the term handler, triggered by a change of academic year.
    ''' </summary>
    Private Sub cboAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAcademicYear.SelectedIndexChanged
        If cboSelectClass.Text <> String.Empty Then TableLayoutPanel4.Enabled = True
        Call ClearScores()
        Call EditCA()
    End Sub

    ''' <summary>
    ''' Loads both weights for the selected percentage type into the form fields Percentage1 and
    ''' Percentage2. If no row matches, the loop never runs and both fields keep their earlier
    ''' values.
    ''' </summary>
    Private Sub GetCAPercentage1()
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing

        On Error GoTo ErrTrap

        ' DBCombo supplies the selected combo value as the Percentage_ID filter.
        SQL = "SELECT Percentage1,percentage2 FROM percentage" &
                " WHERE Percentage_ID=" & General.DBCombo(cboPercentageType)
        rd = CreateReader(SQL)
        While rd.Read
            Percentage1 = DBGetDecimal(rd("percentage1"))
            Percentage2 = DBGetDecimal(rd("percentage2"))
        End While
        rd.Close()
        rd = Nothing

        Exit Sub
ErrTrap:
        GeneralError("EnterCA.GetCAPercentage1", Err.GetException)

        ' Resume Next stops a failure while closing the reader from re-entering the error handler.
        On Error Resume Next
        If rd IsNot Nothing Then
            rd.Close()
            rd = Nothing
        End If
    End Sub


    ''' <summary>
    ''' GetCAPercentage1 must run before the labels are set, because the labels read the shared
    ''' fields it fills. For example, stored weights of 30 and 70 produce "30% of Class Score" and
    ''' "70% of Exam Score".
    ''' </summary>
    Private Sub cboPercentageType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPercentageType.SelectedIndexChanged
        GetCAPercentage1()
        lblClassTest.Text = Percentage1 & "% of Class Score"
        lblExam.Text = Percentage2 & "% of Exam Score"
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    ''' <summary>
    ''' Fills lsbStudent with matching students, each shown as an ID plus first, middle and last
    ''' names joined by spaces. The list is cleared before the query, so a failed search leaves it
    ''' empty or partly filled. StudentType "StudentID" searches by index number; any other value
    ''' searches by name.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SQL As String
        Dim rd As SqlDataReader = Nothing
        Dim itmx As ListViewItem

        lsbStudent.Items.Clear()

        Try

            ' This default is replaced in both branches below; it only guarantees SQL is assigned.
            SQL = "SELECT student_id,firstname,middlenames,lastname" & " FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                SQL = "SELECT student_id,firstname,middlenames,lastname" & " FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            Else
                ' With both names filled, both must match. With only the first name filled, only
                ' it is used. Every other case, including both names empty, searches on last name
                ' alone. Any wildcards come only from the text as passed through DBText.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then  'Search by both first name and last name
                    SQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf (rtbFirstName.Text <> "" And rtbLastName.Text = "") Then  'Search only by first name
                    SQL = "SELECT student_id,firstname,middlenames,lastname" &
                        " FROM student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    SQL = "SELECT student_id,firstname,middlenames,lastname" &
                        " FROM student WHERE LastName like " & General.DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If

            rd = CreateReader(SQL)
            While rd.Read
                itmx = lsbStudent.Items.Add(rd("student_id").ToString)
                ' An empty middle name leaves two spaces between first and last name.
                itmx.SubItems.Add(rd("FirstName").ToString & " " & rd("middlenames").ToString & " " & rd("LastName").ToString)
            End While

            ' HasRows still reports whether the query returned anything after the read loop has
            ' finished, so the message appears only for an empty result.
            If rd.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            rd.Close()
            rd = Nothing
        Catch Ex As Exception
            ' Failures are logged and emailed but not shown to the user. The reader is closed if
            ' it was opened.
            el.WriteToErrorLog(Ex.Message, Ex.StackTrace, "Error")
            Dim strerr As String
            strerr = Ex.Message & vbCrLf & Ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strerr)
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Same reset-and-reload sequence as the term handler, triggered by a change of class.
    ''' </summary>
    Private Sub cboStudentClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStudentClass.SelectedIndexChanged
        If cboSelectClass.Text <> String.Empty Then TableLayoutPanel4.Enabled = True
        Call ClearScores()
        Call EditCA()
    End Sub

End Class

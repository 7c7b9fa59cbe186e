' Checks each class-score and exam-score box when it loses focus, and persists and ranks results
' for nine subjects when Save is clicked. Each score box handler rejects non-numeric or over-limit
' entries and puts the cursor back in the box. Otherwise it calls the matching CalculateScoresN
' routine for that row. btnSave_Click runs validation, the nine saves, the nine student counts,
' the nine position arrangements and the nine position writes, strictly in that order. Option
' Compare Text makes the string comparisons here, including the Tag test against "ReadOnly",
' case-insensitive.
Option Compare Text
Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Class-score boxes are capped by General.Percentage1, and a valid entry recalculates row 3.
    ''' The handlers for rows 4 to 9 follow the same shape, each calling its own CalculateScoresN.
    ''' </summary>
    Private Sub rtbClassScore3_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore3.LostFocus
        ' An empty box is let through without any message, so the user can leave a score blank and
        ' move on.
        If rtbClassScore3.Text = String.Empty Then Exit Sub
        ' ValidateFormData is called for its side effects only, and its return value is ignored
        ' here, so the checks below still run whatever it reports.
        ValidateFormData()
        ' IsNumeric runs first so that Val is only compared against the limit for text that parses
        ' as a number.
        If Not IsNumeric(rtbClassScore3.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            ' Putting focus back in the box keeps the user on the bad entry. Exit Sub then skips
            ' the recalculation, so the totals are not rebuilt from an invalid score.
            rtbClassScore3.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore3.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore3.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore3.Focus()
            Exit Sub
        End If
        ' CalculateScores3 is reached only when the text is numeric and within the limit.
        CalculateScores3()
    End Sub
    ''' <summary>
    ''' Row 4 class score uses the same Percentage1 bound as the other class-score boxes. Only the
    ''' wording of its message differs.
    ''' </summary>
    Private Sub rtbClassScore4_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore4.LostFocus
        If rtbClassScore4.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore4.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore4.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore4.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater 30. You entered " & rtbClassScore4.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore4.Focus()
            Exit Sub
        End If
        CalculateScores4()
    End Sub
    ''' <summary>
    ''' Class-score handler for row 5, with the same empty, numeric and Percentage1 checks before
    ''' CalculateScores5.
    ''' </summary>
    Private Sub rtbClassScore5_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore5.LostFocus
        If rtbClassScore5.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore5.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore5.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore5.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore5.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore5.Focus()
            Exit Sub
        End If
        CalculateScores5()
    End Sub
    ''' <summary>
    ''' Class-score handler for row 6, with the same checks before CalculateScores6.
    ''' </summary>
    Private Sub rtbClassScore6_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore6.LostFocus
        If rtbClassScore6.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore6.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore6.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore6.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore6.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore6.Focus()
            Exit Sub
        End If
        CalculateScores6()
    End Sub
    ''' <summary>
    ''' Class-score handler for row 7, with the same checks before CalculateScores7.
    ''' </summary>
    Private Sub rtbClassScore7_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore7.LostFocus
        If rtbClassScore7.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore7.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore7.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore7.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore7.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore7.Focus()
            Exit Sub
        End If
        CalculateScores7()
    End Sub
    ''' <summary>
    ''' Class-score handler for row 8, with the same checks before CalculateScores8.
    ''' </summary>
    Private Sub rtbClassScore8_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore8.LostFocus
        If rtbClassScore8.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore8.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore8.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore8.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore8.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore8.Focus()
            Exit Sub
        End If
        CalculateScores8()
    End Sub
    ''' <summary>
    ''' Class-score handler for row 9, with the same checks before CalculateScores9.
    ''' </summary>
    Private Sub rtbClassScore9_LostFocus(sender As Object, e As EventArgs) Handles rtbClassScore9.LostFocus
        If rtbClassScore9.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbClassScore9.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore9.Focus()
            Exit Sub
        ElseIf Val(rtbClassScore9.Text) > General.Percentage1 Then
            MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore9.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbClassScore9.Focus()
            Exit Sub
        End If
        CalculateScores9()
    End Sub
    ''' <summary>
    ''' Exam-score boxes use the same pattern as the class-score boxes but are capped by
    ''' General.Percentage2. Each one recalculates the same row as its class-score partner, so exam
    ''' box 1 and class box 1 both feed CalculateScores1.
    ''' </summary>
    Private Sub rtbExamScore1_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore1.LostFocus
        If rtbExamScore1.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore1.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore1.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore1.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore1.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore1.Focus()
            Exit Sub
        End If
        ' Row 1 has no class-score handler in this file, so this exam box is the only caller of
        ' CalculateScores1 shown here.
        CalculateScores1()
    End Sub
    ''' <summary>
    ''' Exam handler for row 2; on success it calls CalculateScores2.
    ''' </summary>
    Private Sub rtbExamScore2_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore2.LostFocus
        If rtbExamScore2.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore2.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore2.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore2.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore2.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore2.Focus()
            Exit Sub
        End If
        CalculateScores2()
    End Sub
    ''' <summary>
    ''' Exam handler for row 3; it shares CalculateScores3 with rtbClassScore3_LostFocus.
    ''' </summary>
    Private Sub rtbExamScore3_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore3.LostFocus
        If rtbExamScore3.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore3.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore3.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore3.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore3.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore3.Focus()
            Exit Sub
        End If
        CalculateScores3()
    End Sub
    Private Sub rtbExamScore4_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore4.LostFocus
        If rtbExamScore4.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore4.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore4.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore4.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore4.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore4.Focus()
            Exit Sub
        End If
        CalculateScores4()
    End Sub
    Private Sub rtbExamScore5_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore5.LostFocus
        If rtbExamScore5.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore5.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore5.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore5.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore5.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore5.Focus()
            Exit Sub
        End If
        CalculateScores5()
    End Sub
    Private Sub rtbExamScore6_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore6.LostFocus
        If rtbExamScore6.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore6.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore6.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore6.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore6.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore6.Focus()
            Exit Sub
        End If
        CalculateScores6()
    End Sub
    Private Sub rtbExamScore7_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore7.LostFocus
        If rtbExamScore7.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore7.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore7.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore7.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore7.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore7.Focus()
            Exit Sub
        End If
        CalculateScores7()
    End Sub
    Private Sub rtbExamScore8_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore8.LostFocus
        If rtbExamScore8.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore8.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore8.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore8.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore8.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore8.Focus()
            Exit Sub
        End If
        CalculateScores8()
    End Sub
    Private Sub rtbExamScore9_LostFocus(sender As Object, e As EventArgs) Handles rtbExamScore9.LostFocus
        If rtbExamScore9.Text = String.Empty Then Exit Sub
        ValidateFormData()
        If Not IsNumeric(rtbExamScore9.Text) Then
            MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore9.Focus()
            Exit Sub
        ElseIf Val(rtbExamScore9.Text) > General.Percentage2 Then
            MsgBox("Class score cannot be greater " & General.Percentage2 & ". You entered " & rtbExamScore9.Text, MsgBoxStyle.OkOnly, "ElneTec")
            rtbExamScore9.Focus()
            Exit Sub
        End If
        CalculateScores9()
    End Sub
    ''' <summary>
    ''' Saving is all-or-stop. Each step returns Boolean, and the first False ends the handler
    ''' before any later subject is saved or any ranking runs.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Unlike the LostFocus handlers, Save honours the result of ValidateFormData and does
        ' nothing at all if it returns False.
        If ValidateFormData() = False Then Exit Sub
        ' SaveFormData1 to SaveFormData9 run one after another. If, say, SaveFormData4 fails,
        ' subjects 1 to 3 are already saved, and 4 to 9 plus every count and position step are
        ' skipped.
        If SaveFormData1() = False Then Exit Sub
        If SaveFormData2() = False Then Exit Sub
        If SaveFormData3() = False Then Exit Sub
        If SaveFormData4() = False Then Exit Sub
        If SaveFormData5() = False Then Exit Sub
        If SaveFormData6() = False Then Exit Sub
        If SaveFormData7() = False Then Exit Sub
        If SaveFormData8() = False Then Exit Sub
        If SaveFormData9() = False Then Exit Sub
        ' Student counts are gathered for all nine subjects before any ranking starts.
        GetStudentCount1()
        GetStudentCount2()
        GetStudentCount3()
        GetStudentCount4()
        GetStudentCount5()
        GetStudentCount6()
        GetStudentCount7()
        GetStudentCount8()
        GetStudentCount9()
        ' Positions are arranged for every subject only after the saves and counts have completed.
        ArrangeSubject1Positions()
        ArrangeSubject2Positions()
        ArrangeSubject3Positions()
        ArrangeSubject4Positions()
        ArrangeSubject5Positions()
        ArrangeSubject6Positions()
        ArrangeSubject7Positions()
        ArrangeSubject8Positions()
        ArrangeSubject9Positions()
        ' The position writes come last because UpdateSubjectPositionsN reads IntcounterN and
        ' PositionArraySubjectN and writes them straight to the database.
        UpdateSubjectPositions1()
        UpdateSubjectPositions2()
        UpdateSubjectPositions3()
        UpdateSubjectPositions4()
        UpdateSubjectPositions5()
        UpdateSubjectPositions6()
        UpdateSubjectPositions7()
        UpdateSubjectPositions8()
        UpdateSubjectPositions9()
        ' The success message appears whenever the saves succeed. The UpdateSubjectPositions
        ' routines trap their own exceptions, so a failed position write does not stop it.
        MsgBox("Scores Saved", MsgBoxStyle.OkOnly, "ElneTec")
    End Sub
    ''' <summary>
    ''' Writes each ranked position for subject 1 back to its assessment row, one UPDATE per
    ''' student, using the rows held in PositionArraySubject1.
    ''' </summary>
    Private Sub UpdateSubjectPositions1()
        Dim strSQL As String
        Dim I1 As Integer
        ' IntcounterN is treated as a row count, so the loop covers rows 0 to count minus 1. A
        ' count of 0 gives I1 = -1 and the loop body never runs.
        I1 = Intcounter1 - 1
        Try
            'Update CA marks sheet
            For X = 0 To I1
                ' The form's Tag picks the target table. "ReadOnly" sends updates to
                ' CAPastStudents, and any other Tag value updates continuousassessment.
                If Me.Tag = "ReadOnly" Then
                    ' Column layout of PositionArraySubject1: 0 Student_ID, 1 Term, 2
                    ' AcademicYear, 3 Class, 4 Positions, 5 subject. Class and Positions go
                    ' through DBNum, and the key text fields go through DBText. The fullname
                    ' column receives noonroll1 on every row.
                    strSQL = "UPDATE CAPastStudents SET Positions =" & General.DBNum(PositionArraySubject1(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject1(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject1(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject1(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject1(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject1(X, 0))
                    ' The value returned by ExecuteSQLReturn is not checked, so an update that
                    ' matches no row passes silently.
                    General.ExecuteSQLReturn(strSQL)
                Else
                    strSQL = "UPDATE continuousassessment SET Positions=" & General.DBNum(PositionArraySubject1(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject1(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject1(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject1(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject1(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject1(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                End If
            Next X
        Catch ex As Exception
            ' One Try surrounds the whole loop, so an exception on one student stops the updates
            ' for the remaining rows of this subject. It is logged, emailed through
            ' General.SendEmail and not rethrown.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDetails As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrDetails)
        End Try
    End Sub
    ''' <summary>
    ''' Same position write-back as subject 1, driven by Intcounter2 and PositionArraySubject2, with
    ''' the same table choice by Tag.
    ''' </summary>
    Private Sub UpdateSubjectPositions2()
        Dim strSQL As String
        Dim I2 As Integer
        ' Zero students for subject 2 gives I2 = -1, so no UPDATE is issued.
        I2 = Intcounter2 - 1
        Try
            'Update CA marks sheet
            For X = 0 To I2
                If Me.Tag = "ReadOnly" Then
                    strSQL = "UPDATE CAPastStudents SET Positions =" & General.DBNum(PositionArraySubject2(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject2(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject2(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject2(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject2(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject2(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                Else
                    strSQL = "UPDATE continuousassessment SET Positions=" & General.DBNum(PositionArraySubject2(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject2(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject2(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject2(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject2(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject2(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                End If
            Next X
        Catch ex As Exception
            ' The failure is logged and emailed and then swallowed, so btnSave_Click continues
            ' with UpdateSubjectPositions3.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDetails As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrDetails)
        End Try
    End Sub
    ''' <summary>
    ''' Position write-back for subject 3 from PositionArraySubject3, looping Intcounter3 times.
    ''' </summary>
    Private Sub UpdateSubjectPositions3()
        Dim strSQL As String
        Dim I3 As Integer
        I3 = Intcounter3 - 1
        Try
            'Update CA marks sheet
            For X = 0 To I3
                ' The same case-insensitive Tag test decides between the past-students table and
                ' the current assessment table.
                If Me.Tag = "ReadOnly" Then
                    strSQL = "UPDATE CAPastStudents SET Positions =" & General.DBNum(PositionArraySubject3(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject3(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject3(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject3(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject3(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject3(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                Else
                    strSQL = "UPDATE continuousassessment SET Positions=" & General.DBNum(PositionArraySubject3(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject3(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject3(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject3(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject3(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject3(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                End If
            Next X
        Catch ex As Exception
            ' An exception ends this subject's loop only; the later subjects still run.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDetails As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrDetails)
        End Try
    End Sub
    ''' <summary>
    ''' Position write-back for subject 4 from PositionArraySubject4, looping Intcounter4 times.
    ''' </summary>
    Private Sub UpdateSubjectPositions4()
        Dim strSQL As String
        Dim I4 As Integer
        ' Intcounter4 must hold this subject's row count when Save reaches this call, or the loop
        ' bounds will not match the array contents.
        I4 = Intcounter4 - 1
        Try
            'Update CA marks sheet
            For X = 0 To I4
                ' "ReadOnly" in any letter case selects CAPastStudents; otherwise rows in
                ' continuousassessment are updated.
                If Me.Tag = "ReadOnly" Then
                    strSQL = "UPDATE CAPastStudents SET Positions =" & General.DBNum(PositionArraySubject4(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject4(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject4(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject4(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject4(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject4(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                Else
                    strSQL = "UPDATE continuousassessment SET Positions=" & General.DBNum(PositionArraySubject4(X, 4)) & ", fullname = " & General.DBNum(noonroll1) & " WHERE subject=" & General.DBText(PositionArraySubject4(X, 5)) & " AND Term=" & General.DBText(PositionArraySubject4(X, 1)) & " AND AcademicYear=" & General.DBText(PositionArraySubject4(X, 2)) & " AND Class=" & General.DBNum(PositionArraySubject4(X, 3)) & " AND Student_ID=" & General.DBText(PositionArraySubject4(X, 0))
                    General.ExecuteSQLReturn(strSQL)
                End If
            Next X
        Catch ex As Exception
            ' The error path is identical to the other subjects: write to the error log, email the
            ' details, then return normally.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrDetails As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(ErrDetails)
        End Try
    End Sub
End Class

Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form


#Region "Save Subject Data"

    ''' <summary>
    ''' Saves one subject line of the form, the controls suffixed 7, into ContinuousAssessment
    ''' inside one transaction. It turns the exam and class score boxes into strings and derives the
    ''' student total. It then asks GetCAScore whether a row already exists for this term, subject,
    ''' year, class and student, and inserts or updates accordingly. Returns True after commit; any
    ''' exception rolls back, is logged and emailed, and yields False, so the caller learns success
    ''' or failure only from the return value.
    ''' </summary>
    Private Function SaveFormData7() As Boolean
        Try
            ' The wait cursor is set back to default separately on the success path and in the
            ' Catch block, since there is no Finally.
            Me.Cursor = Cursors.WaitCursor
            ' The transaction opens before any SQL, so the existence check and the write both run
            ' while it is open; TransactionCommit or TransactionRollback must follow on every path
            ' out of this method.
            TransactionBegin()
            ' Every working value is a String: numeric results assigned to them become text, and
            ' EmptyStringToZero turns them back into numbers wherever they are summed.
            Dim sql, TotalClassScore, StudentTotalScore, TotalClassScore1, TotalClassScore2,
                TotalClassScore3, TotalClassScore4, TotalTermScore1, TotalTermScore2, TotalTermScore3,
                ScoreTotal1, ScoreTotal2, ScoreTotal3, ScoreTotal4, ClassTotal1, ClassTotal2, ClassTotal3,
                TotalExamScore, CATotal, ExamTotalPercentage As String

            ' In Visual Basic a string comparison treats Nothing as equal to String.Empty, so an
            ' empty box and a Nothing Text both leave TotalExamScore as Nothing.
            If rtbExamScore7.Text <> String.Empty Then
                ' The "N" format with the invariant culture gives two decimals and a comma group
                ' separator, so an entry of 45 is stored as "45.00".
                TotalExamScore = EmptyStringToZero(rtbExamScore7.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                ' Scales the exam mark as a share of 70: an entry of 35 gives 100 * 35 / 70 = 50,
                ' formatted "50.00".
                ExamTotalPercentage = Val(100 * EmptyStringToZero(rtbExamScore7.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                TotalExamScore = Nothing
            End If

            ' An empty or Nothing class score box skips all the derived values below and clears
            ' them in the Else branch.
            If rtbClassScore7.Text <> String.Empty Then
                ' TotalClassScore keeps the class score as entered, converted to text, without the
                ' "N" formatting given to the exam score.
                TotalClassScore = EmptyStringToZero(rtbClassScore7.Text)

                ' The outer If already guarantees non-empty text here, so in this block and the
                ' next two the first branch is the one that runs.
                If rtbClassScore7.Text IsNot Nothing Then
                    If rtbClassScore7.Text <> String.Empty Then
                        ' Splits the class score into thirds and repeats the third four times;
                        ' with a class score of 30 each part is 10, and TotalTermScore1 is 40,
                        ' four thirds of the entry.
                        TotalClassScore1 = EmptyStringToZero(rtbClassScore7.Text) / 3
                        TotalClassScore2 = TotalClassScore1
                        TotalClassScore3 = TotalClassScore1
                        TotalClassScore4 = TotalClassScore1
                        ' The parts are Strings at this point, so each goes back through
                        ' EmptyStringToZero before being added.
                        TotalTermScore1 = EmptyStringToZero(TotalClassScore1) + EmptyStringToZero(TotalClassScore2) +
                            EmptyStringToZero(TotalClassScore3) + EmptyStringToZero(TotalClassScore4)
                    Else
                        TotalClassScore1 = Nothing
                        TotalClassScore2 = Nothing
                        TotalClassScore3 = Nothing
                        TotalClassScore4 = Nothing
                        TotalTermScore1 = Nothing
                    End If
                Else
                    TotalClassScore1 = Nothing
                    TotalClassScore2 = Nothing
                    TotalClassScore3 = Nothing
                    TotalClassScore4 = Nothing
                    TotalTermScore1 = Nothing
                End If

                If rtbClassScore7.Text IsNot Nothing Then
                    If rtbClassScore7.Text <> String.Empty Then
                        ' The same split under different names: a class score of 30 again gives 10
                        ' per part and TotalTermScore2 = 40.
                        ScoreTotal1 = EmptyStringToZero(rtbClassScore7.Text) / 3
                        ScoreTotal2 = ScoreTotal1
                        ScoreTotal3 = ScoreTotal1
                        ScoreTotal4 = ScoreTotal1
                        TotalTermScore2 = EmptyStringToZero(ScoreTotal1) + EmptyStringToZero(ScoreTotal2) +
                            EmptyStringToZero(ScoreTotal3) + EmptyStringToZero(ScoreTotal4)
                    Else
                        ScoreTotal1 = Nothing
                        ScoreTotal2 = Nothing
                        ScoreTotal3 = Nothing
                        ScoreTotal4 = Nothing
                        TotalTermScore2 = Nothing
                    End If
                Else
                    ScoreTotal1 = Nothing
                    ScoreTotal2 = Nothing
                    ScoreTotal3 = Nothing
                    ScoreTotal4 = Nothing
                    TotalTermScore2 = Nothing
                End If

                If rtbClassScore7.Text IsNot Nothing Then
                    If rtbClassScore7.Text <> String.Empty Then
                        ' Two thirds plus one doubled third: for 30 this is 10 + 10 + 20, so
                        ' TotalTermScore3 = 40.
                        ClassTotal1 = EmptyStringToZero(rtbClassScore7.Text) / 3
                        ClassTotal2 = ClassTotal1
                        ClassTotal3 = ClassTotal1 * 2
                        TotalTermScore3 = EmptyStringToZero(ClassTotal1) + EmptyStringToZero(ClassTotal2) + EmptyStringToZero(ClassTotal3)
                    Else
                        ClassTotal1 = Nothing
                        ClassTotal2 = Nothing
                        ClassTotal3 = Nothing
                        TotalTermScore3 = Nothing
                    End If
                Else
                    ClassTotal1 = Nothing
                    ClassTotal2 = Nothing
                    ClassTotal3 = Nothing
                    TotalTermScore3 = Nothing
                End If

                ' Or evaluates all three operands; any one term total being set is enough to build
                ' CATotal.
                If TotalTermScore1 IsNot Nothing Or TotalTermScore3 IsNot Nothing Or TotalTermScore2 IsNot Nothing Then
                    ' With a class score of 30 each term total is 40, so CATotal is 120, four
                    ' times the entry.
                    CATotal = EmptyStringToZero(TotalTermScore3) + EmptyStringToZero(TotalTermScore2) + EmptyStringToZero(TotalTermScore1)
                Else
                    CATotal = Nothing
                End If
            Else
                ' Reached when the class score box is empty or Nothing; every derived value,
                ' including CATotal, becomes Nothing.
                TotalClassScore = Nothing
                CATotal = Nothing
                TotalClassScore1 = Nothing
                TotalClassScore2 = Nothing
                TotalClassScore3 = Nothing
                TotalClassScore4 = Nothing
                ScoreTotal1 = Nothing
                ScoreTotal2 = Nothing
                ScoreTotal3 = Nothing
                ScoreTotal4 = Nothing
                ClassTotal1 = Nothing
                ClassTotal2 = Nothing
                ClassTotal3 = Nothing
                TotalTermScore3 = Nothing
                TotalTermScore2 = Nothing
                TotalTermScore1 = Nothing
            End If


            ' The total is built if either score is present, and the absent one reaches
            ' EmptyStringToZero as Nothing; a class score of 30 plus an exam score stored as
            ' "45.00" gives 75.
            If TotalClassScore IsNot Nothing Or TotalExamScore IsNot Nothing Then
                StudentTotalScore = EmptyStringToZero(TotalClassScore) + EmptyStringToZero(TotalExamScore)
            Else
                ' The overall total stays Nothing only when both score boxes are empty.
                StudentTotalScore = Nothing
            End If

            ' The lookup uses the subject in lblOriginalSubject7 when that label has text,
            ' otherwise the current cboSubject7 choice, so a row saved under a subject later
            ' changed in the combo is still found. The class is passed through DBCombo here and
            ' then through DBText inside GetCAScore.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject7.Text <> String.Empty, DBNum(lblOriginalSubject7.Text), DBCombo(cboSubject7)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then

                ' New row: the subject written is the current combo choice and Program takes
                ' cboPercentageType; every value is spliced into the SQL text through DBText or
                ' DBCombo.
                sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear," _
                      & "Class,Program,student_id) VALUES (" & DBText(TotalClassScore) & "," _
                      & DBText(TotalExamScore) & "," _
                      & DBText(StudentTotalScore) & "," _
                      & DBText(Remark7.Text) & "," _
                      & DBCombo(cboSubject7) & "," _
                      & DBText(cboTerm.Text) & "," _
                      & DBText(cboAcademicYear.Text) & "," _
                      & DBCombo(cboStudentClass) & "," _
                      & DBCombo(cboPercentageType) & "," _
                      & DBText(lblStudentID.Text) & ")"

                ' Inserts run through ExecuteSQLReturn, while the update below runs through
                ' ExecuteSQL.
                ExecuteSQLReturn(sql)

            Else

                ' SET may change subject to the current cboSubject7 choice while WHERE finds the
                ' row by the original subject in lblOriginalSubject7, so a changed subject moves
                ' the stored scores instead of adding a second row. WHERE filters on term,
                ' subject, academic year and student but not class, and OverAllTotalPercentage
                ' goes through DBNum here rather than DBText as in the INSERT.
                sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScore) _
                      & ",EndofTermScorePercentage = " & DBText(TotalExamScore) _
                      & ",OverAllTotalPercentage = " & DBNum(StudentTotalScore) _
                      & ",Remark = " & DBText(Remark7.Text) _
                      & ",Class = " & DBCombo(cboStudentClass) _
                      & ",AcademicYear = " & DBText(cboAcademicYear.Text) _
                      & ",Term = " & DBText(cboTerm.Text) _
                      & ",subject = " & DBCombo(cboSubject7) _
                      & ",Program = " & DBCombo(cboPercentageType) _
                      & " WHERE Term = " & DBText(cboTerm.Text) _
                      & " AND subject = " & DBNum(lblOriginalSubject7.Text) _
                      & " AND AcademicYear=" & DBText(cboAcademicYear.Text) _
                      & " AND Student_ID=" & DBText(lblStudentID.Text)

                ExecuteSQL(sql)

            End If

            TotalTermScore3 = Nothing
            TotalTermScore2 = Nothing
            TotalTermScore1 = Nothing
            TotalExamScore = Nothing
            TotalClassScore = Nothing
            TotalClassScore1 = Nothing
            TotalClassScore2 = Nothing
            TotalClassScore3 = Nothing
            TotalClassScore4 = Nothing
            ScoreTotal1 = Nothing
            ScoreTotal2 = Nothing
            ScoreTotal3 = Nothing
            ScoreTotal4 = Nothing
            ClassTotal1 = Nothing
            ClassTotal2 = Nothing
            ClassTotal3 = Nothing

            ' The commit comes only after the INSERT or UPDATE has returned; an exception in any
            ' earlier step jumps to the Catch with the transaction still open.
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' The rollback comes first; the error is then written through el and sent by SendEmail
            ' as the message, the stack trace and the word Error on separate lines.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorlog As String
            errorlog = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorlog)
            Me.Cursor = Cursors.Default
            ' False tells the caller this subject line was not saved.
            Return False

        End Try
    End Function


    ''' <summary>
    ''' Runs the same save sequence as SaveFormData7 for the controls suffixed 8: score strings,
    ''' derived totals, the GetCAScore existence check, then INSERT or UPDATE in one transaction,
    ''' returning True on commit and False after rollback.
    ''' </summary>
    Private Function SaveFormData8() As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()
            Dim sql, TotalClassScore, StudentTotalScore, TotalClassScore1, TotalClassScore2,
                TotalClassScore3, TotalClassScore4, TotalTermScore1, TotalTermScore2, TotalTermScore3,
                ScoreTotal1, ScoreTotal2, ScoreTotal3, ScoreTotal4, ClassTotal1, ClassTotal2, ClassTotal3,
                TotalExamScore, CATotal, ExamTotalPercentage As String

            ' An empty or Nothing exam box leaves TotalExamScore as Nothing; an entry of 80 is
            ' stored as "80.00", and ExamTotalPercentage gets 100 * 80 / 70, shown as "114.29".
            If rtbExamScore8.Text <> String.Empty Then
                TotalExamScore = EmptyStringToZero(rtbExamScore8.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                ExamTotalPercentage = Val(100 * EmptyStringToZero(rtbExamScore8.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                TotalExamScore = Nothing
            End If

            ' Everything derived from the class score is computed only inside this branch; the
            ' Else clears it all.
            If rtbClassScore8.Text <> String.Empty Then
                TotalClassScore = EmptyStringToZero(rtbClassScore8.Text)

                If rtbClassScore8.Text IsNot Nothing Then
                    ' Is compares references, not text; the outer If already ensured non-empty
                    ' text, so Text is never the String.Empty instance here and this branch runs.
                    If Not rtbClassScore8.Text Is String.Empty Then
                        TotalClassScore1 = EmptyStringToZero(rtbClassScore8.Text) / 3
                        TotalClassScore2 = TotalClassScore1
                        TotalClassScore3 = TotalClassScore1
                        TotalClassScore4 = TotalClassScore1
                        ' Four thirds of the entry: a class score of 15 gives parts of 5 and
                        ' TotalTermScore1 = 20.
                        TotalTermScore1 = EmptyStringToZero(TotalClassScore1) + EmptyStringToZero(TotalClassScore2) +
                            EmptyStringToZero(TotalClassScore3) + EmptyStringToZero(TotalClassScore4)
                    Else
                        TotalClassScore1 = Nothing
                        TotalClassScore2 = Nothing
                        TotalClassScore3 = Nothing
                        TotalClassScore4 = Nothing
                        TotalTermScore1 = Nothing
                    End If
                Else
                    TotalClassScore1 = Nothing
                    TotalClassScore2 = Nothing
                    TotalClassScore3 = Nothing
                    TotalClassScore4 = Nothing
                    TotalTermScore1 = Nothing
                End If

                If rtbClassScore8.Text IsNot Nothing Then
                    If rtbClassScore8.Text <> String.Empty Then
                        ScoreTotal1 = EmptyStringToZero(rtbClassScore8.Text) / 3
                        ScoreTotal2 = ScoreTotal1
                        ScoreTotal3 = ScoreTotal1
                        ScoreTotal4 = ScoreTotal1
                        ' Same four-thirds result as TotalTermScore1, so 15 again gives 20.
                        TotalTermScore2 = EmptyStringToZero(ScoreTotal1) + EmptyStringToZero(ScoreTotal2) +
                            EmptyStringToZero(ScoreTotal3) + EmptyStringToZero(ScoreTotal4)
                    Else
                        ScoreTotal1 = Nothing
                        ScoreTotal2 = Nothing
                        ScoreTotal3 = Nothing
                        ScoreTotal4 = Nothing
                        TotalTermScore2 = Nothing
                    End If
                Else
                    ScoreTotal1 = Nothing
                    ScoreTotal2 = Nothing
                    ScoreTotal3 = Nothing
                    ScoreTotal4 = Nothing
                    TotalTermScore2 = Nothing
                End If

                If rtbClassScore8.Text IsNot Nothing Then
                    If rtbClassScore8.Text <> String.Empty Then
                        ' For 15 this is 5 + 5 + 10, so TotalTermScore3 = 20.
                        ClassTotal1 = EmptyStringToZero(rtbClassScore8.Text) / 3
                        ClassTotal2 = ClassTotal1
                        ClassTotal3 = ClassTotal1 * 2
                        TotalTermScore3 = EmptyStringToZero(ClassTotal1) + EmptyStringToZero(ClassTotal2) + EmptyStringToZero(ClassTotal3)
                    Else
                        ClassTotal1 = Nothing
                        ClassTotal2 = Nothing
                        ClassTotal3 = Nothing
                        TotalTermScore3 = Nothing
                    End If
                Else
                    ClassTotal1 = Nothing
                    ClassTotal2 = Nothing
                    ClassTotal3 = Nothing
                    TotalTermScore3 = Nothing
                End If

                If TotalTermScore1 IsNot Nothing Or TotalTermScore3 IsNot Nothing Or TotalTermScore2 IsNot Nothing Then
                    ' With a class score of 15 the three term totals are 20 each, giving CATotal =
                    ' 60.
                    CATotal = EmptyStringToZero(TotalTermScore3) + EmptyStringToZero(TotalTermScore2) + EmptyStringToZero(TotalTermScore1)
                Else
                    CATotal = Nothing
                End If
            Else
                TotalClassScore = Nothing
                CATotal = Nothing
                TotalClassScore1 = Nothing
                TotalClassScore2 = Nothing
                TotalClassScore3 = Nothing
                TotalClassScore4 = Nothing
                ScoreTotal1 = Nothing
                ScoreTotal2 = Nothing
                ScoreTotal3 = Nothing
                ScoreTotal4 = Nothing
                ClassTotal1 = Nothing
                ClassTotal2 = Nothing
                ClassTotal3 = Nothing
                TotalTermScore3 = Nothing
                TotalTermScore2 = Nothing
                TotalTermScore1 = Nothing
            End If


            ' A class score of 15 and an exam score stored as "50.00" give a student total of 65.
            If TotalClassScore IsNot Nothing Or TotalExamScore IsNot Nothing Then
                StudentTotalScore = EmptyStringToZero(TotalClassScore) + EmptyStringToZero(TotalExamScore)
            Else
                StudentTotalScore = Nothing
            End If

            ' The lookup subject is lblOriginalSubject8 when it has text, otherwise cboSubject8,
            ' matching the subject used in the UPDATE's WHERE clause below when the label is
            ' filled.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject8.Text <> String.Empty, DBNum(lblOriginalSubject8.Text), DBCombo(cboSubject8)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then

                ' A new row records Remark8, the current cboSubject8 choice and cboPercentageType
                ' as Program.
                sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear," _
                      & "Class,Program,student_id) VALUES (" & DBText(TotalClassScore) & "," _
                      & DBText(TotalExamScore) & "," _
                      & DBText(StudentTotalScore) & "," _
                      & DBText(Remark8.Text) & "," _
                      & DBCombo(cboSubject8) & "," _
                      & DBText(cboTerm.Text) & "," _
                      & DBText(cboAcademicYear.Text) & "," _
                      & DBCombo(cboStudentClass) & "," _
                      & DBCombo(cboPercentageType) & "," _
                      & DBText(lblStudentID.Text) & ")"

                ExecuteSQLReturn(sql)

            Else

                ' Updates locate the row by lblOriginalSubject8 and can rewrite its subject to the
                ' current cboSubject8 choice; class, year and term are also rewritten from the
                ' shared combos.
                sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScore) _
                      & ",EndofTermScorePercentage = " & DBText(TotalExamScore) _
                      & ",OverAllTotalPercentage = " & DBNum(StudentTotalScore) _
                      & ",Remark = " & DBText(Remark8.Text) _
                      & ",Class = " & DBCombo(cboStudentClass) _
                      & ",AcademicYear = " & DBText(cboAcademicYear.Text) _
                      & ",Term = " & DBText(cboTerm.Text) _
                      & ",subject = " & DBCombo(cboSubject8) _
                      & ",Program = " & DBCombo(cboPercentageType) _
                      & " WHERE Term = " & DBText(cboTerm.Text) _
                      & " AND subject = " & DBNum(lblOriginalSubject8.Text) _
                      & " AND AcademicYear=" & DBText(cboAcademicYear.Text) _
                      & " AND Student_ID=" & DBText(lblStudentID.Text)

                ExecuteSQL(sql)

            End If

            TotalTermScore3 = Nothing
            TotalTermScore2 = Nothing
            TotalTermScore1 = Nothing
            TotalExamScore = Nothing
            TotalClassScore = Nothing
            TotalClassScore1 = Nothing
            TotalClassScore2 = Nothing
            TotalClassScore3 = Nothing
            TotalClassScore4 = Nothing
            ScoreTotal1 = Nothing
            ScoreTotal2 = Nothing
            ScoreTotal3 = Nothing
            ScoreTotal4 = Nothing
            ClassTotal1 = Nothing
            ClassTotal2 = Nothing
            ClassTotal3 = Nothing

            ' Commit follows the successful write; from here the cursor is reset and True
            ' returned.
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Rollback undoes whatever ran since TransactionBegin before the error is logged and
            ' emailed.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorlog As String
            errorlog = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorlog)
            Me.Cursor = Cursors.Default
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Runs the same save sequence as SaveFormData7 for the controls suffixed 9, using Remark9,
    ''' cboSubject9 and lblOriginalSubject9 for the subject-specific values and the shared term,
    ''' year, class, program and student controls for the rest.
    ''' </summary>
    Private Function SaveFormData9() As Boolean
        Try
            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()
            Dim sql, TotalClassScore, StudentTotalScore, TotalClassScore1, TotalClassScore2,
                TotalClassScore3, TotalClassScore4, TotalTermScore1, TotalTermScore2, TotalTermScore3,
                ScoreTotal1, ScoreTotal2, ScoreTotal3, ScoreTotal4, ClassTotal1, ClassTotal2, ClassTotal3,
                TotalExamScore, CATotal, ExamTotalPercentage As String

            ' An exam entry of 56 is stored as "56.00", and ExamTotalPercentage gets 100 * 56 / 70
            ' = 80, shown as "80.00".
            If rtbExamScore9.Text <> String.Empty Then
                TotalExamScore = EmptyStringToZero(rtbExamScore9.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                ExamTotalPercentage = Val(100 * EmptyStringToZero(rtbExamScore9.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                TotalExamScore = Nothing
            End If

            ' An empty or Nothing class score box sends control to the Else that clears every
            ' derived value.
            If rtbClassScore9.Text <> String.Empty Then
                TotalClassScore = EmptyStringToZero(rtbClassScore9.Text)

                If rtbClassScore9.Text IsNot Nothing Then
                    ' As in SaveFormData8, Is tests reference identity, and the text is already
                    ' known to be non-empty, so this branch is taken.
                    If Not rtbClassScore9.Text Is String.Empty Then
                        ' A class score of 24 gives parts of 8 and TotalTermScore1 = 32.
                        TotalClassScore1 = EmptyStringToZero(rtbClassScore9.Text) / 3
                        TotalClassScore2 = TotalClassScore1
                        TotalClassScore3 = TotalClassScore1
                        TotalClassScore4 = TotalClassScore1
                        TotalTermScore1 = EmptyStringToZero(TotalClassScore1) + EmptyStringToZero(TotalClassScore2) +
                            EmptyStringToZero(TotalClassScore3) + EmptyStringToZero(TotalClassScore4)
                    Else
                        TotalClassScore1 = Nothing
                        TotalClassScore2 = Nothing
                        TotalClassScore3 = Nothing
                        TotalClassScore4 = Nothing
                        TotalTermScore1 = Nothing
                    End If
                Else
                    TotalClassScore1 = Nothing
                    TotalClassScore2 = Nothing
                    TotalClassScore3 = Nothing
                    TotalClassScore4 = Nothing
                    TotalTermScore1 = Nothing
                End If

                If rtbClassScore9.Text IsNot Nothing Then
                    If rtbClassScore9.Text <> String.Empty Then
                        ScoreTotal1 = EmptyStringToZero(rtbClassScore9.Text) / 3
                        ScoreTotal2 = ScoreTotal1
                        ScoreTotal3 = ScoreTotal1
                        ScoreTotal4 = ScoreTotal1
                        TotalTermScore2 = EmptyStringToZero(ScoreTotal1) + EmptyStringToZero(ScoreTotal2) +
                            EmptyStringToZero(ScoreTotal3) + EmptyStringToZero(ScoreTotal4)
                    Else
                        ScoreTotal1 = Nothing
                        ScoreTotal2 = Nothing
                        ScoreTotal3 = Nothing
                        ScoreTotal4 = Nothing
                        TotalTermScore2 = Nothing
                    End If
                Else
                    ScoreTotal1 = Nothing
                    ScoreTotal2 = Nothing
                    ScoreTotal3 = Nothing
                    ScoreTotal4 = Nothing
                    TotalTermScore2 = Nothing
                End If

                If rtbClassScore9.Text IsNot Nothing Then
                    If rtbClassScore9.Text <> String.Empty Then
                        ' For 24 this is 8 + 8 + 16, so TotalTermScore3 = 32.
                        ClassTotal1 = EmptyStringToZero(rtbClassScore9.Text) / 3
                        ClassTotal2 = ClassTotal1
                        ClassTotal3 = ClassTotal1 * 2
                        TotalTermScore3 = EmptyStringToZero(ClassTotal1) + EmptyStringToZero(ClassTotal2) + EmptyStringToZero(ClassTotal3)
                    Else
                        ClassTotal1 = Nothing
                        ClassTotal2 = Nothing
                        ClassTotal3 = Nothing
                        TotalTermScore3 = Nothing
                    End If
                Else
                    ClassTotal1 = Nothing
                    ClassTotal2 = Nothing
                    ClassTotal3 = Nothing
                    TotalTermScore3 = Nothing
                End If

                If TotalTermScore1 IsNot Nothing Or TotalTermScore3 IsNot Nothing Or TotalTermScore2 IsNot Nothing Then
                    ' With a class score of 24 each term total is 32, so CATotal = 96.
                    CATotal = EmptyStringToZero(TotalTermScore3) + EmptyStringToZero(TotalTermScore2) + EmptyStringToZero(TotalTermScore1)
                Else
                    CATotal = Nothing
                End If
            Else
                TotalClassScore = Nothing
                CATotal = Nothing
                TotalClassScore1 = Nothing
                TotalClassScore2 = Nothing
                TotalClassScore3 = Nothing
                TotalClassScore4 = Nothing
                ScoreTotal1 = Nothing
                ScoreTotal2 = Nothing
                ScoreTotal3 = Nothing
                ScoreTotal4 = Nothing
                ClassTotal1 = Nothing
                ClassTotal2 = Nothing
                ClassTotal3 = Nothing
                TotalTermScore3 = Nothing
                TotalTermScore2 = Nothing
                TotalTermScore1 = Nothing
            End If


            If TotalClassScore IsNot Nothing Or TotalExamScore IsNot Nothing Then
                ' A class score of 24 and an exam score stored as "56.00" give a student total of
                ' 80.
                StudentTotalScore = EmptyStringToZero(TotalClassScore) + EmptyStringToZero(TotalExamScore)
            Else
                StudentTotalScore = Nothing
            End If

            ' True means a row already exists and is updated; False, including a failed lookup,
            ' leads to an INSERT.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject9.Text <> String.Empty, DBNum(lblOriginalSubject9.Text), DBCombo(cboSubject9)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then

                sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear," _
                      & "Class,Program,student_id) VALUES (" & DBText(TotalClassScore) & "," _
                      & DBText(TotalExamScore) & "," _
                      & DBText(StudentTotalScore) & "," _
                      & DBText(Remark9.Text) & "," _
                      & DBCombo(cboSubject9) & "," _
                      & DBText(cboTerm.Text) & "," _
                      & DBText(cboAcademicYear.Text) & "," _
                      & DBCombo(cboStudentClass) & "," _
                      & DBCombo(cboPercentageType) & "," _
                      & DBText(lblStudentID.Text) & ")"

                ExecuteSQLReturn(sql)

            Else

                ' WHERE uses lblOriginalSubject9, so the row found is the one saved under the
                ' subject shown when the record was loaded.
                sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScore) _
                      & ",EndofTermScorePercentage = " & DBText(TotalExamScore) _
                      & ",OverAllTotalPercentage = " & DBNum(StudentTotalScore) _
                      & ",Remark = " & DBText(Remark9.Text) _
                      & ",Class = " & DBCombo(cboStudentClass) _
                      & ",AcademicYear = " & DBText(cboAcademicYear.Text) _
                      & ",Term = " & DBText(cboTerm.Text) _
                      & ",subject = " & DBCombo(cboSubject9) _
                      & ",Program = " & DBCombo(cboPercentageType) _
                      & " WHERE Term = " & DBText(cboTerm.Text) _
                      & " AND subject = " & DBNum(lblOriginalSubject9.Text) _
                      & " AND AcademicYear=" & DBText(cboAcademicYear.Text) _
                      & " AND Student_ID=" & DBText(lblStudentID.Text)

                ExecuteSQL(sql)

            End If

            TotalTermScore3 = Nothing
            TotalTermScore2 = Nothing
            TotalTermScore1 = Nothing
            TotalExamScore = Nothing
            TotalClassScore = Nothing
            TotalClassScore1 = Nothing
            TotalClassScore2 = Nothing
            TotalClassScore3 = Nothing
            TotalClassScore4 = Nothing
            ScoreTotal1 = Nothing
            ScoreTotal2 = Nothing
            ScoreTotal3 = Nothing
            ScoreTotal4 = Nothing
            ClassTotal1 = Nothing
            ClassTotal2 = Nothing
            ClassTotal3 = Nothing

            ' Only reached when the write raised no exception.
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Same failure handling as the other save methods: rollback, log through el, email
            ' through SendEmail, reset the cursor, return False.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorlog As String
            errorlog = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorlog)
            Me.Cursor = Cursors.Default
            Return False

        End Try
    End Function


#End Region

#Region "Check Score"
    'Returns true if data already exist in ContinuousAssessment
    Private Function GetCAScore(ByVal Term As String, ByVal Subject As String, ByVal AcademicYear As String, ByVal Form As String, ByVal StudentID As String) As Boolean
        Dim sql As String
        ' dr starts as Nothing so the Catch block can tell whether a reader was opened before the
        ' failure.
        Dim dr As SqlDataReader = Nothing
        ' Starts False, so a record is reported only when the query returns rows.
        Dim Recordexists As Boolean = False

        Try
            ' Under Option Compare Text the tag test ignores case. A form tagged ReadOnly checks
            ' CAPastStudents with the subject passed through DBText; any other tag checks
            ' Continuousassessment with the subject passed through DBNum.
            If Me.Tag = "ReadOnly" Then
                sql = "SELECT * from CAPastStudents where subject=" & DBText(Subject) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) _
                    & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBText(Form)
            Else
                sql = "SELECT * from Continuousassessment where subject=" & DBNum(Subject) & " AND Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) _
                    & " AND Student_ID=" & DBText(StudentID) & " AND Class=" & DBText(Form)
            End If

            ' Only HasRows is read and no row content is fetched, so the query serves purely as an
            ' existence test.
            dr = CreateReader(sql)
            Recordexists = dr.HasRows
            ' The reader is closed before returning, ahead of the INSERT or UPDATE that the caller
            ' runs next.
            dr.Close()
            dr = Nothing
            Return Recordexists
        Catch ex As Exception
            ' Errors are logged and emailed rather than raised, so the SaveFormData callers never
            ' receive an exception from this lookup.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Close the reader only if CreateReader returned one before the failure.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim errorlog As String
            errorlog = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorlog)
            ' A failed lookup reports no record, which sends the SaveFormData methods down their
            ' INSERT branch.
            Return False
        End Try

    End Function
#End Region


    ''' <summary>
    ''' Checks the first class score box when it loses focus. An empty box is ignored, so clearing
    ''' it skips both validation and recalculation. For any other entry ValidateFormData runs first.
    ''' A non-numeric entry, or one above General.Percentage1, shows a message and takes focus back;
    ''' a valid entry triggers CalculateScores1.
    ''' </summary>
    Private Sub rtbClassScore1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbClassScore1.LostFocus
        If rtbClassScore1.Text <> String.Empty Then
            ValidateFormData()
            ' IsNumeric guards the Val call below, since Val reads only leading digits and turns
            ' text such as "abc" into 0 without complaint.
            If Not IsNumeric(rtbClassScore1.Text) Then
                MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
                rtbClassScore1.Focus()
            Else
                ' Upper bound from General.Percentage1: with a limit of 30, an entry of 35 shows
                ' "Class score cannot be greater 30. You entered 35" and returns focus, while an
                ' entry of exactly 30 passes.
                If Val(rtbClassScore1.Text) > General.Percentage1 Then
                    MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore1.Text, MsgBoxStyle.OkOnly, "ElneTec")
                    rtbClassScore1.Focus()
                Else
                    ' Recalculation runs only after the entry has passed both the numeric and the
                    ' range checks.
                    CalculateScores1()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Applies the same checks to the second class score box, against the same General.Percentage1
    ''' limit, ending in CalculateScores2.
    ''' </summary>
    Private Sub rtbClassScore2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtbClassScore2.LostFocus
        If rtbClassScore2.Text <> String.Empty Then
            ValidateFormData()
            If Not IsNumeric(rtbClassScore2.Text) Then
                MsgBox("Enter a valid number", MsgBoxStyle.OkOnly, "ElneTec")
                rtbClassScore2.Focus()
            Else
                ' Also compared with General.Percentage1, so both class score boxes share one
                ' maximum.
                If Val(rtbClassScore2.Text) > General.Percentage1 Then
                    MsgBox("Class score cannot be greater " & General.Percentage1 & ". You entered " & rtbClassScore2.Text, MsgBoxStyle.OkOnly, "ElneTec")
                    rtbClassScore2.Focus()
                Else
                    CalculateScores2()
                End If
            End If
        End If

    End Sub


End Class

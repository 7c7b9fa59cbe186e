Option Compare Text
Imports System.Data.OleDb
Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Backend Functions"

    ''' <summary>
    ''' Saves the fourth subject row of the form into ContinuousAssessment for the selected term,
    ''' academic year, class, program and student. That row is made of the exam score box
    ''' rtbExamScore4, the class score box rtbClassScore4, Remark4 and cboSubject4. The work runs
    ''' inside one transaction. The method returns True after the commit, and False when any step
    ''' throws after the transaction has started, so the caller can tell from the result whether the
    ''' row was written.
    ''' </summary>
    Private Function SaveFormData4() As Boolean
        Try
            ' The wait cursor is set before any work starts and is put back to Cursors.Default on
            ' both the success path and the catch path, so a failed save does not leave the form
            ' showing the busy cursor.
            Me.Cursor = Cursors.WaitCursor
            ' Opens the transaction that the INSERT or UPDATE below runs in. The commit at the end
            ' or the rollback in the catch closes it, so the call order Begin, then SQL, then
            ' Commit or Rollback must be kept when adding further statements.
            General.TransactionBegin()

            Dim Sql As String
            Dim TotalClassScorePercentage As String
            Dim ExamScorePercentage As String
            Dim TotalScoreTerm4PercentPF As String
            Dim OverTotalClassScorePercentage As String
            Dim OverTotalExamScorePercentage As String
            Dim TotalScoreTerm4Percent As String
            Dim ScorePercentage As String
            Dim OverTotalScorePercentage As String

            Dim Term1ClassScorePercentage As String
            Dim Term2ClassScorePercentage As String
            Dim Term3ClassScorePercentage As String

            Dim Term1Percentage As String
            Dim Term2Percentage As String
            Dim Term3Percentage As String
            Dim Term4Percentage As String

            Dim Term1OverPercentageCA As String
            Dim Term2OverPercentageCA As String
            Dim Term3OverPercentageCA As String
            Dim Term4OverPercentageCA As String

            ' An exam score is taken only when the box has text. The number is formatted with "N"
            ' under the invariant culture, so an entry of 45 becomes "45.00", always with a dot as
            ' decimal separator whatever the machine's regional settings. An empty box leaves
            ' ExamScorePercentage as Nothing, and the term total below tests for that.
            If rtbExamScore4.Text <> String.Empty Then
                ExamScorePercentage = EmptyStringToZero(rtbExamScore4.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                TotalScoreTerm4PercentPF = Val(100 * EmptyStringToZero(rtbExamScore4.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                ExamScorePercentage = Nothing
            End If
            If rtbClassScore4.Text <> String.Empty Then
                ' The class score is kept as entered, not rescaled or formatted. The numeric
                ' result of EmptyStringToZero is turned into a String by plain assignment, so a
                ' box holding 30 gives "30", while the exam score above gets two fixed decimals.
                TotalClassScorePercentage = EmptyStringToZero(rtbClassScore4.Text)
                If rtbClassScore4.Text IsNot Nothing Then
                    If rtbClassScore4.Text <> String.Empty Then
                        Term1Percentage = EmptyStringToZero(rtbClassScore4.Text) / 3
                        Term2Percentage = Term1Percentage
                        Term3Percentage = Term1Percentage
                        Term4Percentage = Term1Percentage

                        OverTotalClassScorePercentage = EmptyStringToZero(Term1Percentage) _
                                + EmptyStringToZero(Term2Percentage) _
                                + EmptyStringToZero(Term3Percentage) _
                                + EmptyStringToZero(Term4Percentage)
                    Else
                        Term1Percentage = Nothing
                        Term2Percentage = Nothing
                        Term3Percentage = Nothing
                        Term4Percentage = Nothing

                        OverTotalClassScorePercentage = Nothing
                    End If
                Else
                    Term1Percentage = Nothing
                    Term2Percentage = Nothing
                    Term3Percentage = Nothing
                    Term4Percentage = Nothing

                    OverTotalClassScorePercentage = Nothing
                End If

                If rtbClassScore4.Text IsNot Nothing Then
                    If rtbClassScore4.Text IsNot String.Empty Then
                        Term1OverPercentageCA = EmptyStringToZero(rtbClassScore4.Text) / 3
                        Term2OverPercentageCA = Term1OverPercentageCA
                        Term3OverPercentageCA = Term1OverPercentageCA
                        Term4OverPercentageCA = Term1OverPercentageCA

                        OverTotalExamScorePercentage = EmptyStringToZero(Term1OverPercentageCA) _
                                                       + EmptyStringToZero(Term2OverPercentageCA) _
                                                       + EmptyStringToZero(Term3OverPercentageCA) _
                                                       + EmptyStringToZero(Term4OverPercentageCA)
                    Else
                        Term1OverPercentageCA = Nothing
                        Term2OverPercentageCA = Nothing
                        Term3OverPercentageCA = Nothing
                        Term4OverPercentageCA = Nothing

                        OverTotalExamScorePercentage = Nothing
                    End If
                Else
                    Term1OverPercentageCA = Nothing
                    Term2OverPercentageCA = Nothing
                    Term3OverPercentageCA = Nothing
                    Term4OverPercentageCA = Nothing

                    OverTotalExamScorePercentage = Nothing
                End If

                If rtbClassScore4.Text IsNot Nothing Then
                    If rtbClassScore4.Text <> String.Empty Then
                        Term1ClassScorePercentage = EmptyStringToZero(rtbClassScore4.Text) / 3
                        Term2ClassScorePercentage = Term1ClassScorePercentage
                        Term3ClassScorePercentage = CDbl(Term1ClassScorePercentage) * 2
                        OverTotalScorePercentage = EmptyStringToZero(Term1ClassScorePercentage) + EmptyStringToZero(Term2ClassScorePercentage) + EmptyStringToZero(Term3ClassScorePercentage)
                    Else
                        Term1ClassScorePercentage = Nothing
                        Term2ClassScorePercentage = Nothing
                        Term3ClassScorePercentage = Nothing
                        OverTotalScorePercentage = Nothing
                    End If
                Else
                    Term1ClassScorePercentage = Nothing
                    Term2ClassScorePercentage = Nothing
                    Term3ClassScorePercentage = Nothing
                    OverTotalScorePercentage = Nothing
                End If

                If OverTotalClassScorePercentage IsNot Nothing Or OverTotalScorePercentage IsNot Nothing Or OverTotalExamScorePercentage IsNot Nothing Then
                    ScorePercentage = EmptyStringToZero(OverTotalScorePercentage) + EmptyStringToZero(OverTotalExamScorePercentage) + EmptyStringToZero(OverTotalClassScorePercentage)
                Else
                    ScorePercentage = Nothing
                End If

            Else
                ' With the class score box empty, every intermediate value is reset to Nothing.
                ' TotalClassScorePercentage therefore reaches the term total and the SQL as
                ' Nothing rather than as a zero, so an empty box and a typed 0 are stored
                ' differently.
                TotalClassScorePercentage = Nothing
                ScorePercentage = Nothing

                Term1Percentage = Nothing
                Term2Percentage = Nothing
                Term3Percentage = Nothing
                Term4Percentage = Nothing

                Term1OverPercentageCA = Nothing
                Term2OverPercentageCA = Nothing
                Term3OverPercentageCA = Nothing
                Term4OverPercentageCA = Nothing

                Term1ClassScorePercentage = Nothing
                Term2ClassScorePercentage = Nothing
                Term3ClassScorePercentage = Nothing
                OverTotalScorePercentage = Nothing

                OverTotalExamScorePercentage = Nothing
                OverTotalClassScorePercentage = Nothing
            End If

            ' The term total is the class score plus the exam score, and it is built when at least
            ' one of the two is present. For a class score of 30 and an exam score of "45.00" it
            ' is 75, stored in the String as "75". The side that is absent is passed to
            ' EmptyStringToZero as Nothing. When both boxes are empty the total stays Nothing
            ' instead of becoming 0.
            If TotalClassScorePercentage IsNot Nothing Or ExamScorePercentage IsNot Nothing Then
                TotalScoreTerm4Percent = EmptyStringToZero(TotalClassScorePercentage) + EmptyStringToZero(ExamScorePercentage)
            Else
                TotalScoreTerm4Percent = Nothing
            End If

            ' GetCAScore picks INSERT or UPDATE by checking for a record with this term, subject,
            ' academic year, class and student ID. When lblOriginalSubject4 has text, its value is
            ' the subject used for the lookup. Only when the label is empty is the current choice
            ' in cboSubject4 used, so the label, not the combo, identifies the record looked for.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject4.Text <> String.Empty, DBNum(lblOriginalSubject4.Text), DBCombo(cboSubject4)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then
                ' No matching record was found, so all ten columns go into one INSERT. The subject
                ' comes from the combo and the program from cboPercentageType. The outputs of
                ' DBText, DBCombo and DBNum are concatenated directly into the statement text, and
                ' the column order in the list must match the order of the values.
                Sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear,Class,Program,student_id) VALUES (" & DBText(TotalClassScorePercentage) & "," & DBText(ExamScorePercentage) & "," & DBText(TotalScoreTerm4Percent) & "," & DBText(Remark4.Text) & "," & DBCombo(cboSubject4) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBCombo(cboStudentClass) & "," & DBCombo(cboPercentageType) & "," & DBText(lblStudentID.Text) & ")"
                ExecuteSQLReturn(Sql)
            Else
                'Update
                Sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScorePercentage) & ",EndofTermScorePercentage = " & DBText(ExamScorePercentage) _
                    & ",OverAllTotalPercentage = " & DBNum(TotalScoreTerm4Percent) _
                    & ",Remark = " & DBText(Remark4.Text) _
                    & ",Class = " & DBCombo(cboStudentClass) _
                    & ",AcademicYear = " & DBText(cboAcademicYear.Text) & ",Term = " & DBText(cboTerm.Text) _
                    & ",subject = " & DBCombo(cboSubject4) _
                    & ",Program = " & DBCombo(cboPercentageType) _
                    & " WHERE Term = " & DBText(cboTerm.Text) _
                    & " AND subject = " & DBNum(lblOriginalSubject4.Text) _
                    & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Student_ID=" & DBText(lblStudentID.Text)
                ' The UPDATE finds its record by Term, AcademicYear, Student_ID and the subject
                ' held in lblOriginalSubject4, while its SET list writes the subject chosen in
                ' cboSubject4. Picking a different subject in the combo therefore moves the
                ' existing record to that subject rather than adding a second one. Class, Program,
                ' Remark and the three score columns are overwritten with the current form values.
                ExecuteSQL(Sql)
            End If

            OverTotalScorePercentage = Nothing
            OverTotalExamScorePercentage = Nothing
            OverTotalClassScorePercentage = Nothing

            ExamScorePercentage = Nothing
            TotalClassScorePercentage = Nothing

            Term1Percentage = Nothing
            Term2Percentage = Nothing
            Term3Percentage = Nothing
            Term4Percentage = Nothing

            Term1OverPercentageCA = Nothing
            Term2OverPercentageCA = Nothing
            Term3OverPercentageCA = Nothing
            Term4OverPercentageCA = Nothing

            Term1ClassScorePercentage = Nothing
            Term2ClassScorePercentage = Nothing
            Term3ClassScorePercentage = Nothing

            ' The commit is reached only when the INSERT or UPDATE ran without throwing. The
            ' cursor is then restored and True is returned to the caller.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' On any exception the cursor is reset first, so the form does not stay busy even if
            ' the rollback or logging throws in turn. The transaction is then rolled back, and the
            ' message and stack trace are written to the error log with the category "Error".
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The message, the stack trace and the word "Error" are joined one per line and handed
            ' to General.SendEmail. The method then returns False, telling the caller that this
            ' subject row was not saved.
            Dim errormessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(errormessage)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works the same way as SaveFormData4, but bound to the fifth subject row: rtbExamScore5,
    ''' rtbClassScore5, Remark5, cboSubject5 and lblOriginalSubject5. The term, academic year,
    ''' class, program and student ID come from the same shared controls, so all six row methods
    ''' write records for the same student and term.
    ''' </summary>
    Private Function SaveFormData5() As Boolean
        Try
            ' The cursor and transaction are handled as in the fourth row. This call opens a
            ' separate transaction of its own, which is committed or rolled back before the method
            ' returns.
            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()
            Dim Sql As String
            Dim TotalClassScorePercentage As String
            Dim ExamScorePercentage As String
            Dim TotalScoreTerm5PercentPF As String
            Dim OverTotalClassScorePercentage As String
            Dim OverTotalExamScorePercentage As String
            Dim TotalScoreTerm5Percent As String
            Dim ScorePercentage As String
            Dim OverTotalScorePercentage As String

            Dim Term1ClassScorePercentage As String
            Dim Term2ClassScorePercentage As String
            Dim Term3ClassScorePercentage As String

            Dim Term1Percentage As String
            Dim Term2Percentage As String
            Dim Term3Percentage As String
            Dim Term4Percentage As String

            Dim Term1OverPercentageCA As String
            Dim Term2OverPercentageCA As String
            Dim Term3OverPercentageCA As String
            Dim Term4OverPercentageCA As String

            ' An exam entry of 52.5 is kept as "52.50", with two decimals and an invariant dot
            ' separator. An empty box gives Nothing rather than "0.00".
            If rtbExamScore5.Text <> String.Empty Then
                ExamScorePercentage = EmptyStringToZero(rtbExamScore5.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                TotalScoreTerm5PercentPF = Val(100 * EmptyStringToZero(rtbExamScore5.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                ExamScorePercentage = Nothing
            End If
            If rtbClassScore5.Text <> String.Empty Then
                ' The class score passes through unchanged apart from the conversion to String,
                ' for example 18 stays "18". This is the value written to
                ' TotalclassscorePercentage.
                TotalClassScorePercentage = EmptyStringToZero(rtbClassScore5.Text)
                If rtbClassScore5.Text IsNot Nothing Then
                    If rtbClassScore5.Text <> String.Empty Then
                        Term1Percentage = EmptyStringToZero(rtbClassScore5.Text) / 3
                        Term2Percentage = Term1Percentage
                        Term3Percentage = Term1Percentage
                        Term4Percentage = Term1Percentage

                        OverTotalClassScorePercentage = EmptyStringToZero(Term1Percentage) _
                                + EmptyStringToZero(Term2Percentage) _
                                + EmptyStringToZero(Term3Percentage) _
                                + EmptyStringToZero(Term4Percentage)
                    Else
                        Term1Percentage = Nothing
                        Term2Percentage = Nothing
                        Term3Percentage = Nothing
                        Term4Percentage = Nothing

                        OverTotalClassScorePercentage = Nothing
                    End If
                Else
                    Term1Percentage = Nothing
                    Term2Percentage = Nothing
                    Term3Percentage = Nothing
                    Term4Percentage = Nothing

                    OverTotalClassScorePercentage = Nothing
                End If

                If rtbClassScore5.Text IsNot Nothing Then
                    If rtbClassScore5.Text <> String.Empty Then
                        Term1OverPercentageCA = EmptyStringToZero(rtbClassScore5.Text) / 3
                        Term2OverPercentageCA = Term1OverPercentageCA
                        Term3OverPercentageCA = Term1OverPercentageCA
                        Term4OverPercentageCA = Term1OverPercentageCA

                        OverTotalExamScorePercentage = EmptyStringToZero(Term1OverPercentageCA) _
                                                       + EmptyStringToZero(Term2OverPercentageCA) _
                                                       + EmptyStringToZero(Term3OverPercentageCA) _
                                                       + EmptyStringToZero(Term4OverPercentageCA)
                    Else
                        Term1OverPercentageCA = Nothing
                        Term2OverPercentageCA = Nothing
                        Term3OverPercentageCA = Nothing
                        Term4OverPercentageCA = Nothing

                        OverTotalExamScorePercentage = Nothing
                    End If
                Else
                    Term1OverPercentageCA = Nothing
                    Term2OverPercentageCA = Nothing
                    Term3OverPercentageCA = Nothing
                    Term4OverPercentageCA = Nothing

                    OverTotalExamScorePercentage = Nothing
                End If

                If rtbClassScore5.Text IsNot Nothing Then
                    If rtbClassScore5.Text <> String.Empty Then
                        Term1ClassScorePercentage = EmptyStringToZero(rtbClassScore5.Text) / 3
                        Term2ClassScorePercentage = Term1ClassScorePercentage
                        Term3ClassScorePercentage = CDbl(Term1ClassScorePercentage) * 2
                        OverTotalScorePercentage = EmptyStringToZero(Term1ClassScorePercentage) + EmptyStringToZero(Term2ClassScorePercentage) + EmptyStringToZero(Term3ClassScorePercentage)
                    Else
                        Term1ClassScorePercentage = Nothing
                        Term2ClassScorePercentage = Nothing
                        Term3ClassScorePercentage = Nothing
                        OverTotalScorePercentage = Nothing
                    End If
                Else
                    Term1ClassScorePercentage = Nothing
                    Term2ClassScorePercentage = Nothing
                    Term3ClassScorePercentage = Nothing
                    OverTotalScorePercentage = Nothing
                End If

                If OverTotalClassScorePercentage IsNot Nothing Or OverTotalScorePercentage IsNot Nothing Or OverTotalExamScorePercentage IsNot Nothing Then
                    ScorePercentage = EmptyStringToZero(OverTotalScorePercentage) + EmptyStringToZero(OverTotalExamScorePercentage) + EmptyStringToZero(OverTotalClassScorePercentage)
                Else
                    ScorePercentage = Nothing
                End If

            Else
                ' An empty class score box clears every derived value, so only the exam score can
                ' feed the term total in this case.
                TotalClassScorePercentage = Nothing
                ScorePercentage = Nothing

                Term1Percentage = Nothing
                Term2Percentage = Nothing
                Term3Percentage = Nothing
                Term4Percentage = Nothing

                Term1OverPercentageCA = Nothing
                Term2OverPercentageCA = Nothing
                Term3OverPercentageCA = Nothing
                Term4OverPercentageCA = Nothing

                Term1ClassScorePercentage = Nothing
                Term2ClassScorePercentage = Nothing
                Term3ClassScorePercentage = Nothing
                OverTotalScorePercentage = Nothing

                OverTotalExamScorePercentage = Nothing
                OverTotalClassScorePercentage = Nothing
            End If

            ' Example: a class score of "18" and an exam score of "52.50" add to 70.5, which the
            ' String holds as "70.5". When both boxes are empty the total is Nothing and is passed
            ' on as such to the INSERT or UPDATE.
            If TotalClassScorePercentage IsNot Nothing Or ExamScorePercentage IsNot Nothing Then
                TotalScoreTerm5Percent = EmptyStringToZero(TotalClassScorePercentage) + EmptyStringToZero(ExamScorePercentage)
            Else
                TotalScoreTerm5Percent = Nothing
            End If

            ' The existence check uses lblOriginalSubject5 when it has text and cboSubject5
            ' otherwise. The same term, year, class and student values feed the lookup and the
            ' statements below.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject5.Text <> String.Empty, DBNum(lblOriginalSubject5.Text), DBCombo(cboSubject5)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then
                ' The INSERT writes the fifth row's remark and subject together with the shared
                ' term, year, class, program and student ID. The column list here is the same as
                ' in the other row methods, so a column change must be made in all of them.
                Sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear,Class,Program,student_id) VALUES (" & DBText(TotalClassScorePercentage) & "," & DBText(ExamScorePercentage) & "," & DBText(TotalScoreTerm5Percent) & "," & DBText(Remark5.Text) & "," & DBCombo(cboSubject5) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBCombo(cboStudentClass) & "," & DBCombo(cboPercentageType) & "," & DBText(lblStudentID.Text) & ")"
                ExecuteSQLReturn(Sql)
            Else
                'Update
                Sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScorePercentage) & ",EndofTermScorePercentage = " & DBText(ExamScorePercentage) _
                    & ",OverAllTotalPercentage = " & DBNum(TotalScoreTerm5Percent) _
                    & ",Remark = " & DBText(Remark5.Text) _
                    & ",Class = " & DBCombo(cboStudentClass) _
                    & ",AcademicYear = " & DBText(cboAcademicYear.Text) & ",Term = " & DBText(cboTerm.Text) _
                    & ",subject = " & DBCombo(cboSubject5) _
                    & ",Program = " & DBCombo(cboPercentageType) _
                    & " WHERE Term = " & DBText(cboTerm.Text) _
                    & " AND subject = " & DBNum(lblOriginalSubject5.Text) _
                    & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Student_ID=" & DBText(lblStudentID.Text)
                ' The UPDATE keys on lblOriginalSubject5 and sets the subject from cboSubject5. As
                ' in the fourth row, changing the combo moves the existing record to the new
                ' subject instead of adding another one.
                ExecuteSQL(Sql)
            End If

            OverTotalScorePercentage = Nothing
            OverTotalExamScorePercentage = Nothing
            OverTotalClassScorePercentage = Nothing

            ExamScorePercentage = Nothing
            TotalClassScorePercentage = Nothing

            Term1Percentage = Nothing
            Term2Percentage = Nothing
            Term3Percentage = Nothing
            Term4Percentage = Nothing

            Term1OverPercentageCA = Nothing
            Term2OverPercentageCA = Nothing
            Term3OverPercentageCA = Nothing
            Term4OverPercentageCA = Nothing

            Term1ClassScorePercentage = Nothing
            Term2ClassScorePercentage = Nothing
            Term3ClassScorePercentage = Nothing

            ' This is reached only after the statement succeeded. The commit makes the fifth row's
            ' write final, then the cursor is restored and True returned.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' On failure the steps are the same as in the fourth row: reset the cursor, roll back,
            ' log, email the details and return False.
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errormessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(errormessage)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Works the same way as the other row methods, but bound to the sixth subject row:
    ''' rtbExamScore6, rtbClassScore6, Remark6, cboSubject6 and lblOriginalSubject6. It shares the
    ''' term, year, class, program and student controls with them.
    ''' </summary>
    Private Function SaveFormData6() As Boolean
        Try
            ' The busy cursor and the transaction are opened here. Both are closed on the commit
            ' path and again in the catch.
            Me.Cursor = Cursors.WaitCursor
            General.TransactionBegin()
            Dim Sql As String
            Dim TotalClassScorePercentage As String
            Dim ExamScorePercentage As String
            Dim TotalScoreTerm6PercentPF As String
            Dim OverTotalClassScorePercentage As String
            Dim OverTotalExamScorePercentage As String
            Dim TotalScoreTerm6Percent As String
            Dim ScorePercentage As String
            Dim OverTotalScorePercentage As String

            Dim Term1ClassScorePercentage As String
            Dim Term2ClassScorePercentage As String
            Dim Term3ClassScorePercentage As String

            Dim Term1Percentage As String
            Dim Term2Percentage As String
            Dim Term3Percentage As String
            Dim Term4Percentage As String

            Dim Term1OverPercentageCA As String
            Dim Term2OverPercentageCA As String
            Dim Term3OverPercentageCA As String
            Dim Term4OverPercentageCA As String

            ' A typed 0 counts as an entry, because the box is not empty, and is kept as "0.00".
            ' Only a truly empty box makes ExamScorePercentage Nothing.
            If rtbExamScore6.Text <> String.Empty Then
                ExamScorePercentage = EmptyStringToZero(rtbExamScore6.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                TotalScoreTerm6PercentPF = Val(100 * EmptyStringToZero(rtbExamScore6.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Else
                ExamScorePercentage = Nothing
            End If
            If rtbClassScore6.Text <> String.Empty Then
                ' The class score is kept unformatted, for example 22.75 becomes "22.75". It is
                ' written as is to TotalclassscorePercentage.
                TotalClassScorePercentage = EmptyStringToZero(rtbClassScore6.Text)
                If rtbClassScore6.Text IsNot Nothing Then
                    If rtbClassScore6.Text <> String.Empty Then
                        Term1Percentage = EmptyStringToZero(rtbClassScore6.Text) / 3
                        Term2Percentage = Term1Percentage
                        Term3Percentage = Term1Percentage
                        Term4Percentage = Term1Percentage

                        OverTotalClassScorePercentage = EmptyStringToZero(Term1Percentage) _
                                + EmptyStringToZero(Term2Percentage) _
                                + EmptyStringToZero(Term3Percentage) _
                                + EmptyStringToZero(Term4Percentage)
                    Else
                        Term1Percentage = Nothing
                        Term2Percentage = Nothing
                        Term3Percentage = Nothing
                        Term4Percentage = Nothing

                        OverTotalClassScorePercentage = Nothing
                    End If
                Else
                    Term1Percentage = Nothing
                    Term2Percentage = Nothing
                    Term3Percentage = Nothing
                    Term4Percentage = Nothing

                    OverTotalClassScorePercentage = Nothing
                End If

                If rtbClassScore6.Text IsNot Nothing Then
                    If rtbClassScore6.Text <> String.Empty Then
                        Term1OverPercentageCA = EmptyStringToZero(rtbClassScore6.Text) / 3
                        Term2OverPercentageCA = Term1OverPercentageCA
                        Term3OverPercentageCA = Term1OverPercentageCA
                        Term4OverPercentageCA = Term1OverPercentageCA

                        OverTotalExamScorePercentage = EmptyStringToZero(Term1OverPercentageCA) _
                                                       + EmptyStringToZero(Term2OverPercentageCA) _
                                                       + EmptyStringToZero(Term3OverPercentageCA) _
                                                       + EmptyStringToZero(Term4OverPercentageCA)
                    Else
                        Term1OverPercentageCA = Nothing
                        Term2OverPercentageCA = Nothing
                        Term3OverPercentageCA = Nothing
                        Term4OverPercentageCA = Nothing

                        OverTotalExamScorePercentage = Nothing
                    End If
                Else
                    Term1OverPercentageCA = Nothing
                    Term2OverPercentageCA = Nothing
                    Term3OverPercentageCA = Nothing
                    Term4OverPercentageCA = Nothing

                    OverTotalExamScorePercentage = Nothing
                End If

                If rtbClassScore6.Text IsNot Nothing Then
                    If rtbClassScore6.Text <> String.Empty Then
                        Term1ClassScorePercentage = EmptyStringToZero(rtbClassScore6.Text) / 3
                        Term2ClassScorePercentage = Term1ClassScorePercentage
                        Term3ClassScorePercentage = CDbl(Term1ClassScorePercentage) * 2
                        OverTotalScorePercentage = EmptyStringToZero(Term1ClassScorePercentage) + EmptyStringToZero(Term2ClassScorePercentage) + EmptyStringToZero(Term3ClassScorePercentage)
                    Else
                        Term1ClassScorePercentage = Nothing
                        Term2ClassScorePercentage = Nothing
                        Term3ClassScorePercentage = Nothing
                        OverTotalScorePercentage = Nothing
                    End If
                Else
                    Term1ClassScorePercentage = Nothing
                    Term2ClassScorePercentage = Nothing
                    Term3ClassScorePercentage = Nothing
                    OverTotalScorePercentage = Nothing
                End If

                If OverTotalClassScorePercentage IsNot Nothing Or OverTotalScorePercentage IsNot Nothing Or OverTotalExamScorePercentage IsNot Nothing Then
                    ScorePercentage = EmptyStringToZero(OverTotalScorePercentage) + EmptyStringToZero(OverTotalExamScorePercentage) + EmptyStringToZero(OverTotalClassScorePercentage)
                Else
                    ScorePercentage = Nothing
                End If

            Else
                ' An empty class score box leaves TotalClassScorePercentage and every derived
                ' value as Nothing. The term total then depends on the exam score alone.
                TotalClassScorePercentage = Nothing
                ScorePercentage = Nothing

                Term1Percentage = Nothing
                Term2Percentage = Nothing
                Term3Percentage = Nothing
                Term4Percentage = Nothing

                Term1OverPercentageCA = Nothing
                Term2OverPercentageCA = Nothing
                Term3OverPercentageCA = Nothing
                Term4OverPercentageCA = Nothing

                Term1ClassScorePercentage = Nothing
                Term2ClassScorePercentage = Nothing
                Term3ClassScorePercentage = Nothing
                OverTotalScorePercentage = Nothing

                OverTotalExamScorePercentage = Nothing
                OverTotalClassScorePercentage = Nothing
            End If

            ' With both boxes holding 0, the condition is true and the total is 0, stored as "0"
            ' rather than Nothing. With class "22.75" and exam "60.00" the total is 82.75. Only
            ' two empty boxes give Nothing.
            If TotalClassScorePercentage IsNot Nothing Or ExamScorePercentage IsNot Nothing Then
                TotalScoreTerm6Percent = EmptyStringToZero(TotalClassScorePercentage) + EmptyStringToZero(ExamScorePercentage)
            Else
                TotalScoreTerm6Percent = Nothing
            End If

            ' The lookup key for the subject is lblOriginalSubject6 when it has text, falling back
            ' to cboSubject6. The result of GetCAScore decides whether the sixth row is inserted
            ' or updated.
            If GetCAScore(cboTerm.Text, If(lblOriginalSubject6.Text <> String.Empty, DBNum(lblOriginalSubject6.Text), DBCombo(cboSubject6)), cboAcademicYear.Text, DBCombo(cboStudentClass), lblStudentID.Text) = False Then
                ' New record for the sixth row. Its remark and subject come from Remark6 and
                ' cboSubject6, while the other key columns come from the shared controls.
                Sql = "INSERT INTO ContinuousAssessment(TotalclassscorePercentage,EndofTermScorePercentage,OverAllTotalPercentage,Remark,Subject,Term,AcademicYear,Class,Program,student_id) VALUES (" & DBText(TotalClassScorePercentage) & "," & DBText(ExamScorePercentage) & "," & DBText(TotalScoreTerm6Percent) & "," & DBText(Remark6.Text) & "," & DBCombo(cboSubject6) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBCombo(cboStudentClass) & "," & DBCombo(cboPercentageType) & "," & DBText(lblStudentID.Text) & ")"
                ExecuteSQLReturn(Sql)
            Else
                'Update
                Sql = "UPDATE continuousassessment SET TotalclassscorePercentage = " & DBText(TotalClassScorePercentage) & ",EndofTermScorePercentage = " & DBText(ExamScorePercentage) _
                    & ",OverAllTotalPercentage = " & DBNum(TotalScoreTerm6Percent) _
                    & ",Remark = " & DBText(Remark6.Text) _
                    & ",Class = " & DBCombo(cboStudentClass) _
                    & ",AcademicYear = " & DBText(cboAcademicYear.Text) & ",Term = " & DBText(cboTerm.Text) _
                    & ",subject = " & DBCombo(cboSubject6) _
                    & ",Program = " & DBCombo(cboPercentageType) _
                    & " WHERE Term = " & DBText(cboTerm.Text) _
                    & " AND subject = " & DBNum(lblOriginalSubject6.Text) _
                    & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Student_ID=" & DBText(lblStudentID.Text)
                ' The record is matched on term, year, student ID and the subject from
                ' lblOriginalSubject6. It is rewritten with the current scores, remark, class,
                ' program and the subject chosen in cboSubject6.
                ExecuteSQL(Sql)
            End If

            OverTotalScorePercentage = Nothing
            OverTotalExamScorePercentage = Nothing
            OverTotalClassScorePercentage = Nothing

            ExamScorePercentage = Nothing
            TotalClassScorePercentage = Nothing

            Term1Percentage = Nothing
            Term2Percentage = Nothing
            Term3Percentage = Nothing
            Term4Percentage = Nothing

            Term1OverPercentageCA = Nothing
            Term2OverPercentageCA = Nothing
            Term3OverPercentageCA = Nothing
            Term4OverPercentageCA = Nothing

            Term1ClassScorePercentage = Nothing
            Term2ClassScorePercentage = Nothing
            Term3ClassScorePercentage = Nothing

            ' The commit follows the successful statement, then the cursor is reset and True
            ' signals that the sixth row was saved.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' The error path is the same as in the other row methods: restore the cursor, roll
            ' back, write the error log, send the email and return False.
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errormessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(errormessage)
            Return False
        End Try
    End Function

#End Region

End Class

Option Compare Text

Imports elneTec.General

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

#Region "Subjects"

''' <summary>
''' Saves one student's continuous-assessment marks for subject slots 1, 2 and 3, one function per
''' slot. Each function reads its slot's class-score box, exam-score box, remark and subject combo,
''' plus the term, academic year, class, program and student ID controls that every slot shares. It
''' opens a transaction, works out the stored totals from the two score boxes, then calls
''' GetCAScore: a False result builds an INSERT into ContinuousAssessment, any other result builds
''' an UPDATE of the existing row, and the transaction is committed. Any exception rolls the
''' transaction back, writes the error log, emails the message with its stack trace and makes the
''' function return False, so the caller learns of the outcome only through the Boolean.
''' </summary>
Private Function SaveFormData1() As Boolean
    ' Everything after TransactionBegin sits inside this Try, so a failure in the arithmetic, in
    ' GetCAScore or in the SQL call reaches the Catch, which rolls back and restores the cursor;
    ' True is returned only after TransactionCommit has run.
    Try
        'Start the wait cursor
        Me.Cursor = Cursors.WaitCursor
        ' The transaction opened here is closed either by TransactionCommit at the end of the Try
        ' or by TransactionRollback in the Catch; any new exit path added between them has to
        ' close it as well.
        TransactionBegin()
        Dim SQLCA As String
        ' Every score value is held as a String, with Nothing meaning that no value was entered;
        ' the IsNot Nothing tests further down depend on that, so assigning an empty string
        ' instead would change which branch runs.
        Dim TotalClassscorePercentage As String
        Dim EndofTermScorePercentage As String
        Dim Percentage As String
        Dim Percentage2 As String
        Dim FirstTermClassScore As String
        Dim NewFirstTermClassScorePercent1 As String
        Dim NewFirstTermClassScorePercent2 As String
        Dim NewFirstTermClassScorePercent3 As String
        Dim NewFirstTermClassScorePercent4 As String
        Dim NewFirstTermClassScorePercent5 As String
        Dim NewFirstTermClassScorePercent6 As String
        Dim NewFirstTermClassScorePercent7 As String
        Dim NewFirstTermClassScorePercent8 As String
        Dim NewFirstTermClassScorePercent9 As String
        Dim NewSecondTermClassScorePercent4 As String
        Dim NewThirdTermClassScorePercent1 As String
        Dim NewThirdTermClassScorePercent2 As String
        Dim NewThirdTermClassScorePercent3 As String
        Dim NewThirdTermClassScorePercent6 As String

        ' The exam score is processed only when its box has text; otherwise
        ' EndofTermScorePercentage stays Nothing, which keeps it out of the overall-total test
        ' below and passes Nothing to General.DBText in the SQL.
        If rtbExamScore1.Text <> String.Empty Then
            ' EmptyStringToZero returns a number here, since it is formatted with ToString; the
            ' "N" format under the invariant culture gives two decimals and comma group
            ' separators, so an entry of 50 is stored as "50.00" and 1234.5 as "1,234.50".
            EndofTermScorePercentage = EmptyStringToZero(rtbExamScore1.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Percentage2 = Val(100 * EmptyStringToZero(rtbExamScore1.Text) / General.Percentage2).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
        Else
            EndofTermScorePercentage = Nothing
        End If
        ' A non-empty class-score box drives this whole branch: the score is kept as
        ' TotalClassscorePercentage and split into three groups of parts below, while an empty box
        ' takes the Else at the bottom, which sets every derived value to Nothing.
        If rtbClassScore1.Text <> String.Empty Then
            ' The number goes into the String without the "N" formatting used for the exam score,
            ' so 25 is stored as "25" and not "25.00".
            TotalClassscorePercentage = EmptyStringToZero(rtbClassScore1.Text)
            If rtbClassScore1.Text IsNot Nothing Then
                If rtbClassScore1.Text <> String.Empty Then
                    ' The class score is split into equal thirds; because the result is assigned
                    ' to a String, a score of 30 gives "10", while 10 gives the full-precision
                    ' text of 3.333…, which EmptyStringToZero turns back into a number on the next
                    ' line.
                    NewFirstTermClassScorePercent1 = EmptyStringToZero(rtbClassScore1.Text) / 3
                    NewFirstTermClassScorePercent2 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent3 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent4 = NewFirstTermClassScorePercent1
                    ' Four copies of the third are added, so this group total is four thirds of
                    ' the class score: 30 gives 10 + 10 + 10 + 10 = 40.
                    NewFirstTermClassScorePercent7 = EmptyStringToZero(NewFirstTermClassScorePercent1) + EmptyStringToZero(NewFirstTermClassScorePercent2) + EmptyStringToZero(NewFirstTermClassScorePercent3) + EmptyStringToZero(NewFirstTermClassScorePercent4)
                Else
                    NewFirstTermClassScorePercent1 = Nothing
                    NewFirstTermClassScorePercent2 = Nothing
                    NewFirstTermClassScorePercent3 = Nothing
                    NewFirstTermClassScorePercent4 = Nothing
                    NewFirstTermClassScorePercent7 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent1 = Nothing
                NewFirstTermClassScorePercent2 = Nothing
                NewFirstTermClassScorePercent3 = Nothing
                NewFirstTermClassScorePercent4 = Nothing
                NewFirstTermClassScorePercent7 = Nothing
            End If
            If rtbClassScore1.Text IsNot Nothing Then
                If rtbClassScore1.Text <> String.Empty Then
                    ' The second group uses the same one-third split over four parts, so it also
                    ' comes to four thirds of the class score: 30 gives 40.
                    NewFirstTermClassScorePercent5 = EmptyStringToZero(rtbClassScore1.Text) / 3
                    NewFirstTermClassScorePercent6 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent8 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent9 = NewFirstTermClassScorePercent5
                    NewSecondTermClassScorePercent4 = EmptyStringToZero(NewFirstTermClassScorePercent5) + EmptyStringToZero(NewFirstTermClassScorePercent6) + EmptyStringToZero(NewFirstTermClassScorePercent8) + EmptyStringToZero(NewFirstTermClassScorePercent9)
                Else
                    NewFirstTermClassScorePercent5 = Nothing
                    NewFirstTermClassScorePercent6 = Nothing
                    NewFirstTermClassScorePercent8 = Nothing
                    NewFirstTermClassScorePercent9 = Nothing
                    NewSecondTermClassScorePercent4 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent5 = Nothing
                NewFirstTermClassScorePercent6 = Nothing
                NewFirstTermClassScorePercent8 = Nothing
                NewFirstTermClassScorePercent9 = Nothing
                NewSecondTermClassScorePercent4 = Nothing
            End If

            If rtbClassScore1.Text IsNot Nothing Then
                If rtbClassScore1.Text <> String.Empty Then
                    ' The third group gives a third to each of two parts and two thirds to the
                    ' last part.
                    NewThirdTermClassScorePercent1 = EmptyStringToZero(rtbClassScore1.Text) / 3
                    NewThirdTermClassScorePercent2 = NewThirdTermClassScorePercent1
                    NewThirdTermClassScorePercent3 = NewThirdTermClassScorePercent1 * 2
                    ' The sum is again four thirds of the class score: 30 gives 10 + 10 + 20 = 40.
                    NewThirdTermClassScorePercent6 = EmptyStringToZero(NewThirdTermClassScorePercent1) + EmptyStringToZero(NewThirdTermClassScorePercent2) + EmptyStringToZero(NewThirdTermClassScorePercent3)
                Else
                    NewThirdTermClassScorePercent1 = Nothing
                    NewThirdTermClassScorePercent2 = Nothing
                    NewThirdTermClassScorePercent3 = Nothing
                    NewThirdTermClassScorePercent6 = Nothing
                End If
            Else
                NewThirdTermClassScorePercent1 = Nothing
                NewThirdTermClassScorePercent2 = Nothing
                NewThirdTermClassScorePercent3 = Nothing
                NewThirdTermClassScorePercent6 = Nothing
            End If
            If NewFirstTermClassScorePercent7 IsNot Nothing Or NewThirdTermClassScorePercent6 IsNot Nothing Or NewSecondTermClassScorePercent4 IsNot Nothing Then
                ' Adding the three group totals gives four times the class score: 30 gives 40 + 40
                ' + 40 = 120, and a group left as Nothing counts as zero through
                ' EmptyStringToZero.
                FirstTermClassScore = EmptyStringToZero(NewThirdTermClassScorePercent6) + EmptyStringToZero(NewSecondTermClassScorePercent4) + EmptyStringToZero(NewFirstTermClassScorePercent7)
            Else
                FirstTermClassScore = Nothing
            End If
        Else
            ' With no class score, every split value is Nothing, so below only the exam score can
            ' make Percentage non-empty.
            TotalClassscorePercentage = Nothing
            FirstTermClassScore = Nothing
            NewFirstTermClassScorePercent1 = Nothing
            NewFirstTermClassScorePercent2 = Nothing
            NewFirstTermClassScorePercent3 = Nothing
            NewFirstTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent5 = Nothing
            NewFirstTermClassScorePercent6 = Nothing
            NewFirstTermClassScorePercent8 = Nothing
            NewFirstTermClassScorePercent9 = Nothing
            NewThirdTermClassScorePercent1 = Nothing
            NewThirdTermClassScorePercent2 = Nothing
            NewThirdTermClassScorePercent3 = Nothing
            NewThirdTermClassScorePercent6 = Nothing
            NewSecondTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent7 = Nothing
        End If
        ' The overall total exists when at least one box was filled, and the missing side counts
        ' as zero: class 25 with exam 50 gives 75, and exam 50 alone gives 50. Both operands of Or
        ' are plain null tests, so evaluating both has no side effect.
        If TotalClassscorePercentage IsNot Nothing Or EndofTermScorePercentage IsNot Nothing Then
            Percentage = EmptyStringToZero(TotalClassscorePercentage) + EmptyStringToZero(EndofTermScorePercentage)
        Else
            Percentage = Nothing
        End If

        ' GetCAScore gets the subject the row was loaded with (lblOriginalSubject1 through DBNum)
        ' when that label has text, and otherwise the subject picked in cboSubject1 (through
        ' DBCombo). A False result leads to the INSERT, and any other result to the UPDATE.
        If GetCAScore(cboTerm.Text, If(lblOriginalSubject1.Text <> String.Empty, General.DBNum(lblOriginalSubject1.Text), General.DBCombo(cboSubject1)), cboAcademicYear.Text, General.DBCombo(cboStudentClass), lblStudentID.Text) = False Then
            ' The column list and the VALUES list are matched by position, so a new column needs
            ' its value at the same place in both. The subject written is the current cboSubject1
            ' selection, and the Program column takes cboPercentageType.
            SQLCA = "INSERT INTO ContinuousAssessment(" +
                        "TotalclassscorePercentage," +
                        "EndofTermScorePercentage," +
                        "OverAllTotalPercentage," +
                        "Remark," +
                        "Subject," +
                        "Term," +
                        "AcademicYear," +
                        "Class," +
                        "Program," +
                        "student_id" +
                         ") " +
                        "VALUES (" +
                        General.DBText(TotalClassscorePercentage) + "," +
                         General.DBText(EndofTermScorePercentage) + "," +
                         General.DBText(Percentage) + "," +
                        General.DBText(Remark1.Text) + "," +
                        General.DBCombo(cboSubject1) + "," +
                         General.DBText(cboTerm.Text) + "," +
                         General.DBText(cboAcademicYear.Text) + "," +
                         General.DBCombo(cboStudentClass) + "," +
                        General.DBCombo(cboPercentageType) + "," +
                        General.DBText(lblStudentID.Text) + ")"
            ' If this call throws, control goes to the Catch and the open transaction is rolled
            ' back.
            ExecuteSQLReturn(SQLCA)

        Else
            ' The UPDATE rewrites every column, including Term, AcademicYear and subject, but
            ' finds the row by term, the originally loaded subject, academic year and student ID.
            ' A change of subject in the combo therefore moves the existing row to the new subject
            ' rather than adding a second one. Class and program are set but not matched, so a
            ' changed class or program updates the same row.
            SQLCA = "UPDATE continuousassessment SET " +
                                  "TotalclassscorePercentage = " + General.DBText(TotalClassscorePercentage) +
                                  ",EndofTermScorePercentage = " + General.DBText(EndofTermScorePercentage) +
                                  ",OverAllTotalPercentage = " + General.DBNum(Percentage) +
                                  ",Remark = " + General.DBText(Remark1.Text) +
                                  ",Class = " + General.DBCombo(cboStudentClass) +
                                 ",AcademicYear = " + General.DBText(cboAcademicYear.Text) +
                                  ",Term = " + General.DBText(cboTerm.Text) +
                                  ",subject = " + General.DBCombo(cboSubject1) +
                                  ",Program = " + General.DBCombo(cboPercentageType) +
                                  " WHERE Term = " + General.DBText(cboTerm.Text) + " AND subject = " + General.DBNum(lblOriginalSubject1.Text) +
                                  " AND AcademicYear=" + General.DBText(cboAcademicYear.Text) +
                                " AND Student_ID=" + General.DBText(lblStudentID.Text)
            ExecuteSQL(SQLCA)
        End If
        NewThirdTermClassScorePercent6 = Nothing
        NewSecondTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent7 = Nothing
        EndofTermScorePercentage = Nothing
        TotalClassscorePercentage = Nothing
        NewFirstTermClassScorePercent1 = Nothing
        NewFirstTermClassScorePercent2 = Nothing
        NewFirstTermClassScorePercent3 = Nothing
        NewFirstTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent5 = Nothing
        NewFirstTermClassScorePercent6 = Nothing
        NewFirstTermClassScorePercent8 = Nothing
        NewFirstTermClassScorePercent9 = Nothing
        NewThirdTermClassScorePercent1 = Nothing
        NewThirdTermClassScorePercent2 = Nothing
        NewThirdTermClassScorePercent3 = Nothing

        ' The commit runs only after the statement finished without an exception; the cursor is
        ' restored afterwards, and True tells the caller the row was written.
        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True
    Catch ex As Exception
        ' The cursor is restored first, so the form is usable again even if the rollback, logging
        ' or email below throw.
        Me.Cursor = Cursors.Default
        ' Rolling back undoes the INSERT or UPDATE if it ran before the failure.
        TransactionRollback()
        ' The same message and stack trace are written to the local error log and then emailed,
        ' both tagged "Error".
        el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
        Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
        SendEmail(message)
        ' False lets the caller decide how to react; nothing escapes this function unless the
        ' Catch itself throws.
        Return False
    End Try
End Function
''' <summary>
''' Same steps as SaveFormData1 for subject slot 2, reading rtbExamScore2, rtbClassScore2, Remark2,
''' cboSubject2 and lblOriginalSubject2. The term, year, class, program and student controls are
''' shared, so every subject of one student is keyed the same way.
''' </summary>
Private Function SaveFormData2() As Boolean
    Try
        'Start the wait cursor
        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()
        Dim SQLCA As String
        Dim TotalClassscorePercentage As String
        Dim EndofTermScorePercentage As String
        Dim Percentage As String
        Dim Percentage2 As String
        Dim FirstTermClassScore As String
        Dim NewFirstTermClassScorePercent1 As String
        Dim NewFirstTermClassScorePercent2 As String
        Dim NewFirstTermClassScorePercent3 As String
        Dim NewFirstTermClassScorePercent4 As String
        Dim NewFirstTermClassScorePercent5 As String
        Dim NewFirstTermClassScorePercent6 As String
        Dim NewFirstTermClassScorePercent7 As String
        Dim NewFirstTermClassScorePercent8 As String
        Dim NewFirstTermClassScorePercent9 As String
        Dim NewSecondTermClassScorePercent4 As String
        Dim NewThirdTermClassScorePercent1 As String
        Dim NewThirdTermClassScorePercent2 As String
        Dim NewThirdTermClassScorePercent3 As String
        Dim NewThirdTermClassScorePercent6 As String

        ' An empty exam box leaves EndofTermScorePercentage as Nothing; a filled one is stored in
        ' the invariant "N" format, so 42 becomes "42.00".
        If rtbExamScore2.Text <> String.Empty Then
            EndofTermScorePercentage = EmptyStringToZero(rtbExamScore2.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            ' This slot divides by the literal 70, so an exam score of 35 gives 100 × 35 / 70 =
            ' 50, formatted "50.00".
            Percentage2 = Val(100 * EmptyStringToZero(rtbExamScore2.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
        Else
            EndofTermScorePercentage = Nothing
        End If
        ' The class score goes through the same three group splits as slot 1: each group totals
        ' four thirds of the score, and the three together four times it, so 15 gives 20 per group
        ' and 60 in all.
        If rtbClassScore2.Text <> String.Empty Then
            TotalClassscorePercentage = EmptyStringToZero(rtbClassScore2.Text)
            If rtbClassScore2.Text IsNot Nothing Then
                If rtbClassScore2.Text <> String.Empty Then
                    ' Each part is one third of the slot-2 class score, held as text; 15 gives
                    ' "5".
                    NewFirstTermClassScorePercent1 = EmptyStringToZero(rtbClassScore2.Text) / 3
                    NewFirstTermClassScorePercent2 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent3 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent4 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent7 = EmptyStringToZero(NewFirstTermClassScorePercent1) + EmptyStringToZero(NewFirstTermClassScorePercent2) + EmptyStringToZero(NewFirstTermClassScorePercent3) + EmptyStringToZero(NewFirstTermClassScorePercent4)
                Else
                    NewFirstTermClassScorePercent1 = Nothing
                    NewFirstTermClassScorePercent2 = Nothing
                    NewFirstTermClassScorePercent3 = Nothing
                    NewFirstTermClassScorePercent4 = Nothing
                    NewFirstTermClassScorePercent7 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent1 = Nothing
                NewFirstTermClassScorePercent2 = Nothing
                NewFirstTermClassScorePercent3 = Nothing
                NewFirstTermClassScorePercent4 = Nothing
                NewFirstTermClassScorePercent7 = Nothing
            End If
            If rtbClassScore2.Text IsNot Nothing Then
                If rtbClassScore2.Text <> String.Empty Then
                    ' This second group mirrors the first: four parts of one third each, so 15
                    ' gives a group total of 20.
                    NewFirstTermClassScorePercent5 = EmptyStringToZero(rtbClassScore2.Text) / 3
                    NewFirstTermClassScorePercent6 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent8 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent9 = NewFirstTermClassScorePercent5
                    NewSecondTermClassScorePercent4 = EmptyStringToZero(NewFirstTermClassScorePercent5) + EmptyStringToZero(NewFirstTermClassScorePercent6) + EmptyStringToZero(NewFirstTermClassScorePercent8) + EmptyStringToZero(NewFirstTermClassScorePercent9)
                Else
                    NewFirstTermClassScorePercent5 = Nothing
                    NewFirstTermClassScorePercent6 = Nothing
                    NewFirstTermClassScorePercent8 = Nothing
                    NewFirstTermClassScorePercent9 = Nothing
                    NewSecondTermClassScorePercent4 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent5 = Nothing
                NewFirstTermClassScorePercent6 = Nothing
                NewFirstTermClassScorePercent8 = Nothing
                NewFirstTermClassScorePercent9 = Nothing
                NewSecondTermClassScorePercent4 = Nothing
            End If

            If rtbClassScore2.Text IsNot Nothing Then
                If Not rtbClassScore2.Text Is String.Empty Then
                    NewThirdTermClassScorePercent1 = EmptyStringToZero(rtbClassScore2.Text) / 3
                    NewThirdTermClassScorePercent2 = NewThirdTermClassScorePercent1
                    ' The doubled part makes this group 1/3 + 1/3 + 2/3 of the score: 15 gives 5 +
                    ' 5 + 10 = 20.
                    NewThirdTermClassScorePercent3 = NewThirdTermClassScorePercent1 * 2
                    NewThirdTermClassScorePercent6 = EmptyStringToZero(NewThirdTermClassScorePercent1) + EmptyStringToZero(NewThirdTermClassScorePercent2) + EmptyStringToZero(NewThirdTermClassScorePercent3)
                Else
                    NewThirdTermClassScorePercent1 = Nothing
                    NewThirdTermClassScorePercent2 = Nothing
                    NewThirdTermClassScorePercent3 = Nothing
                    NewThirdTermClassScorePercent6 = Nothing
                End If
            Else
                NewThirdTermClassScorePercent1 = Nothing
                NewThirdTermClassScorePercent2 = Nothing
                NewThirdTermClassScorePercent3 = Nothing
                NewThirdTermClassScorePercent6 = Nothing
            End If
            If NewFirstTermClassScorePercent7 IsNot Nothing Or NewThirdTermClassScorePercent6 IsNot Nothing Or NewSecondTermClassScorePercent4 IsNot Nothing Then
                ' With 20 from each group, 15 gives a total of 60, four times the class score.
                FirstTermClassScore = EmptyStringToZero(NewThirdTermClassScorePercent6) + EmptyStringToZero(NewSecondTermClassScorePercent4) + EmptyStringToZero(NewFirstTermClassScorePercent7)
            Else
                FirstTermClassScore = Nothing
            End If
        Else
            ' An empty slot-2 class box clears every derived value, so the overall total below
            ' rests on the exam score alone.
            TotalClassscorePercentage = Nothing
            FirstTermClassScore = Nothing
            NewFirstTermClassScorePercent1 = Nothing
            NewFirstTermClassScorePercent2 = Nothing
            NewFirstTermClassScorePercent3 = Nothing
            NewFirstTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent5 = Nothing
            NewFirstTermClassScorePercent6 = Nothing
            NewFirstTermClassScorePercent8 = Nothing
            NewFirstTermClassScorePercent9 = Nothing
            NewThirdTermClassScorePercent1 = Nothing
            NewThirdTermClassScorePercent2 = Nothing
            NewThirdTermClassScorePercent3 = Nothing
            NewThirdTermClassScorePercent6 = Nothing
            NewSecondTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent7 = Nothing
        End If
        ' Class 18 with exam 42 gives 18 + 42 = 60; with only the class box filled the total is
        ' 18, and with both empty Percentage stays Nothing.
        If TotalClassscorePercentage IsNot Nothing Or EndofTermScorePercentage IsNot Nothing Then
            Percentage = EmptyStringToZero(TotalClassscorePercentage) + EmptyStringToZero(EndofTermScorePercentage)
        Else
            Percentage = Nothing
        End If

        ' For the UPDATE to reach the row that GetCAScore found, lblOriginalSubject2 has to hold
        ' that row's subject, because the UPDATE's WHERE clause uses only the label and never
        ' cboSubject2.
        If GetCAScore(cboTerm.Text, If(lblOriginalSubject2.Text <> String.Empty, General.DBNum(lblOriginalSubject2.Text), General.DBCombo(cboSubject2)), cboAcademicYear.Text, General.DBCombo(cboStudentClass), lblStudentID.Text) = False Then
            ' The column and value lists line up by position as in slot 1, with Remark2 and
            ' cboSubject2 in place of the slot-1 controls.
            SQLCA = "INSERT INTO ContinuousAssessment(" +
                         "TotalclassscorePercentage," +
                         "EndofTermScorePercentage," +
                         "OverAllTotalPercentage," +
                         "Remark," +
                         "Subject," +
                         "Term," +
                         "AcademicYear," +
                         "Class," +
                         "Program," +
                         "student_id" +
                          ") " +
                         "VALUES (" +
                         General.DBText(TotalClassscorePercentage) + "," +
                          General.DBText(EndofTermScorePercentage) + "," +
                          General.DBText(Percentage) + "," +
                         General.DBText(Remark2.Text) + "," +
                         General.DBCombo(cboSubject2) + "," +
                          General.DBText(cboTerm.Text) + "," +
                          General.DBText(cboAcademicYear.Text) + "," +
                          General.DBCombo(cboStudentClass) + "," +
                         General.DBCombo(cboPercentageType) + "," +
                         General.DBText(lblStudentID.Text) + ")"
            ExecuteSQLReturn(SQLCA)

        Else
            ' Only Remark2, cboSubject2 and lblOriginalSubject2 differ from the slot-1 UPDATE; the
            ' WHERE clause leaves out class and program, so those columns take the current form
            ' selection.
            SQLCA = "UPDATE continuousassessment SET " +
                                  "TotalclassscorePercentage = " + General.DBText(TotalClassscorePercentage) +
                                  ",EndofTermScorePercentage = " + General.DBText(EndofTermScorePercentage) +
                                  ",OverAllTotalPercentage = " + General.DBNum(Percentage) +
                                  ",Remark = " + General.DBText(Remark2.Text) +
                                  ",Class = " + General.DBCombo(cboStudentClass) +
                                 ",AcademicYear = " + General.DBText(cboAcademicYear.Text) +
                                  ",Term = " + General.DBText(cboTerm.Text) +
                                  ",subject = " + General.DBCombo(cboSubject2) +
                                  ",Program = " + General.DBCombo(cboPercentageType) +
                                  " WHERE Term = " + General.DBText(cboTerm.Text) + " AND subject = " + General.DBNum(lblOriginalSubject2.Text) +
                                  " AND AcademicYear=" + General.DBText(cboAcademicYear.Text) +
                                " AND Student_ID=" + General.DBText(lblStudentID.Text)
            ' This runs inside the same transaction, so an exception here is undone by the
            ' rollback in the Catch.
            ExecuteSQL(SQLCA)
        End If
        NewThirdTermClassScorePercent6 = Nothing
        NewSecondTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent7 = Nothing
        EndofTermScorePercentage = Nothing
        TotalClassscorePercentage = Nothing
        NewFirstTermClassScorePercent1 = Nothing
        NewFirstTermClassScorePercent2 = Nothing
        NewFirstTermClassScorePercent3 = Nothing
        NewFirstTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent5 = Nothing
        NewFirstTermClassScorePercent6 = Nothing
        NewFirstTermClassScorePercent8 = Nothing
        NewFirstTermClassScorePercent9 = Nothing
        NewThirdTermClassScorePercent1 = Nothing
        NewThirdTermClassScorePercent2 = Nothing
        NewThirdTermClassScorePercent3 = Nothing

        ' Committing here ends the transaction opened at the top of this function; nothing after
        ' it touches the database.
        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True
    Catch ex As Exception
        ' Failure handling matches slot 1: restore the cursor, roll back, log, email, then return
        ' False.
        Me.Cursor = Cursors.Default
        TransactionRollback()
        el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
        Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
        SendEmail(message)
        Return False
    End Try
End Function
''' <summary>
''' Slot-3 version of the same save, using rtbExamScore3, rtbClassScore3, Remark3, cboSubject3 and
''' lblOriginalSubject3; the arithmetic, the choice between INSERT and UPDATE and the transaction
''' handling follow SaveFormData1 step for step.
''' </summary>
Private Function SaveFormData3() As Boolean
    Try
        'Start the wait cursor
        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()
        Dim SQLCA As String
        Dim TotalClassscorePercentage As String
        Dim EndofTermScorePercentage As String
        Dim Percentage As String
        Dim Percentage2 As String
        Dim FirstTermClassScore As String
        Dim NewFirstTermClassScorePercent1 As String
        Dim NewFirstTermClassScorePercent2 As String
        Dim NewFirstTermClassScorePercent3 As String
        Dim NewFirstTermClassScorePercent4 As String
        Dim NewFirstTermClassScorePercent5 As String
        Dim NewFirstTermClassScorePercent6 As String
        Dim NewFirstTermClassScorePercent7 As String
        Dim NewFirstTermClassScorePercent8 As String
        Dim NewFirstTermClassScorePercent9 As String
        Dim NewSecondTermClassScorePercent4 As String
        Dim NewThirdTermClassScorePercent1 As String
        Dim NewThirdTermClassScorePercent2 As String
        Dim NewThirdTermClassScorePercent3 As String
        Dim NewThirdTermClassScorePercent6 As String

        ' An exam score of 63 is stored as "63.00"; an empty box gives Nothing, and the overall
        ' total then depends on the class score alone.
        If rtbExamScore3.Text <> String.Empty Then
            EndofTermScorePercentage = EmptyStringToZero(rtbExamScore3.Text).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
            Percentage2 = Val(100 * EmptyStringToZero(rtbExamScore3.Text) / 70).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
        Else
            EndofTermScorePercentage = Nothing
        End If
        ' An empty class box takes the Else further down, which clears every split value and
        ' leaves TotalClassscorePercentage as Nothing.
        If rtbClassScore3.Text <> String.Empty Then
            TotalClassscorePercentage = EmptyStringToZero(rtbClassScore3.Text)
            If rtbClassScore3.Text IsNot Nothing Then
                If Not rtbClassScore3.Text Is String.Empty Then
                    ' Each part is one third of the slot-3 class score: 9 gives "3".
                    NewFirstTermClassScorePercent1 = EmptyStringToZero(rtbClassScore3.Text) / 3
                    NewFirstTermClassScorePercent2 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent3 = NewFirstTermClassScorePercent1
                    NewFirstTermClassScorePercent4 = NewFirstTermClassScorePercent1
                    ' Four thirds of the score: 9 gives 3 + 3 + 3 + 3 = 12.
                    NewFirstTermClassScorePercent7 = EmptyStringToZero(NewFirstTermClassScorePercent1) + EmptyStringToZero(NewFirstTermClassScorePercent2) + EmptyStringToZero(NewFirstTermClassScorePercent3) + EmptyStringToZero(NewFirstTermClassScorePercent4)
                Else
                    NewFirstTermClassScorePercent1 = Nothing
                    NewFirstTermClassScorePercent2 = Nothing
                    NewFirstTermClassScorePercent3 = Nothing
                    NewFirstTermClassScorePercent4 = Nothing
                    NewFirstTermClassScorePercent7 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent1 = Nothing
                NewFirstTermClassScorePercent2 = Nothing
                NewFirstTermClassScorePercent3 = Nothing
                NewFirstTermClassScorePercent4 = Nothing
                NewFirstTermClassScorePercent7 = Nothing
            End If
            If rtbClassScore3.Text IsNot Nothing Then
                If rtbClassScore3.Text <> String.Empty Then
                    NewFirstTermClassScorePercent5 = EmptyStringToZero(rtbClassScore3.Text) / 3
                    NewFirstTermClassScorePercent6 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent8 = NewFirstTermClassScorePercent5
                    NewFirstTermClassScorePercent9 = NewFirstTermClassScorePercent5
                    ' The second group splits the same way, so a class score of 9 again gives 12.
                    NewSecondTermClassScorePercent4 = EmptyStringToZero(NewFirstTermClassScorePercent5) + EmptyStringToZero(NewFirstTermClassScorePercent6) + EmptyStringToZero(NewFirstTermClassScorePercent8) + EmptyStringToZero(NewFirstTermClassScorePercent9)
                Else
                    NewFirstTermClassScorePercent5 = Nothing
                    NewFirstTermClassScorePercent6 = Nothing
                    NewFirstTermClassScorePercent8 = Nothing
                    NewFirstTermClassScorePercent9 = Nothing
                    NewSecondTermClassScorePercent4 = Nothing
                End If
            Else
                NewFirstTermClassScorePercent5 = Nothing
                NewFirstTermClassScorePercent6 = Nothing
                NewFirstTermClassScorePercent8 = Nothing
                NewFirstTermClassScorePercent9 = Nothing
                NewSecondTermClassScorePercent4 = Nothing
            End If

            If rtbClassScore3.Text IsNot Nothing Then
                If rtbClassScore3.Text <> String.Empty Then
                    NewThirdTermClassScorePercent1 = EmptyStringToZero(rtbClassScore3.Text) / 3
                    NewThirdTermClassScorePercent2 = NewThirdTermClassScorePercent1
                    ' Doubling one third gives the two-thirds part, so 9 gives 3 + 3 + 6 = 12 for
                    ' this group.
                    NewThirdTermClassScorePercent3 = NewThirdTermClassScorePercent1 * 2
                    NewThirdTermClassScorePercent6 = EmptyStringToZero(NewThirdTermClassScorePercent1) + EmptyStringToZero(NewThirdTermClassScorePercent2) + EmptyStringToZero(NewThirdTermClassScorePercent3)
                Else
                    NewThirdTermClassScorePercent1 = Nothing
                    NewThirdTermClassScorePercent2 = Nothing
                    NewThirdTermClassScorePercent3 = Nothing
                    NewThirdTermClassScorePercent6 = Nothing
                End If
            Else
                NewThirdTermClassScorePercent1 = Nothing
                NewThirdTermClassScorePercent2 = Nothing
                NewThirdTermClassScorePercent3 = Nothing
                NewThirdTermClassScorePercent6 = Nothing
            End If
            If NewFirstTermClassScorePercent7 IsNot Nothing Or NewThirdTermClassScorePercent6 IsNot Nothing Or NewSecondTermClassScorePercent4 IsNot Nothing Then
                ' Group totals of 12 each add up to 36, four times a class score of 9.
                FirstTermClassScore = EmptyStringToZero(NewThirdTermClassScorePercent6) + EmptyStringToZero(NewSecondTermClassScorePercent4) + EmptyStringToZero(NewFirstTermClassScorePercent7)
            Else
                FirstTermClassScore = Nothing
            End If
        Else
            TotalClassscorePercentage = Nothing
            FirstTermClassScore = Nothing
            NewFirstTermClassScorePercent1 = Nothing
            NewFirstTermClassScorePercent2 = Nothing
            NewFirstTermClassScorePercent3 = Nothing
            NewFirstTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent5 = Nothing
            NewFirstTermClassScorePercent6 = Nothing
            NewFirstTermClassScorePercent8 = Nothing
            NewFirstTermClassScorePercent9 = Nothing
            NewThirdTermClassScorePercent1 = Nothing
            NewThirdTermClassScorePercent2 = Nothing
            NewThirdTermClassScorePercent3 = Nothing
            NewThirdTermClassScorePercent6 = Nothing
            NewSecondTermClassScorePercent4 = Nothing
            NewFirstTermClassScorePercent7 = Nothing
        End If
        ' Class 9 with exam 63 gives 72. When both boxes are empty, Percentage stays Nothing and
        ' reaches General.DBText in the INSERT and General.DBNum in the UPDATE.
        If TotalClassscorePercentage IsNot Nothing Or EndofTermScorePercentage IsNot Nothing Then
            Percentage = EmptyStringToZero(TotalClassscorePercentage) + EmptyStringToZero(EndofTermScorePercentage)
        Else
            Percentage = Nothing
        End If

        ' The existence check uses the term text, the original or else the selected slot-3
        ' subject, the academic year, the selected class and the student ID; False picks the
        ' INSERT, and anything else the UPDATE.
        If GetCAScore(cboTerm.Text, If(lblOriginalSubject3.Text <> String.Empty, General.DBNum(lblOriginalSubject3.Text), General.DBCombo(cboSubject3)), cboAcademicYear.Text, General.DBCombo(cboStudentClass), lblStudentID.Text) = False Then
            ' The values follow the column order above, with Remark3 and cboSubject3 supplying the
            ' slot-specific fields.
            SQLCA = "INSERT INTO ContinuousAssessment(" +
                         "TotalclassscorePercentage," +
                         "EndofTermScorePercentage," +
                         "OverAllTotalPercentage," +
                         "Remark," +
                         "Subject," +
                         "Term," +
                         "AcademicYear," +
                         "Class," +
                         "Program," +
                         "student_id" +
                          ") " +
                         "VALUES (" +
                         General.DBText(TotalClassscorePercentage) + "," +
                          General.DBText(EndofTermScorePercentage) + "," +
                          General.DBText(Percentage) + "," +
                         General.DBText(Remark3.Text) + "," +
                         General.DBCombo(cboSubject3) + "," +
                          General.DBText(cboTerm.Text) + "," +
                          General.DBText(cboAcademicYear.Text) + "," +
                          General.DBCombo(cboStudentClass) + "," +
                         General.DBCombo(cboPercentageType) + "," +
                         General.DBText(lblStudentID.Text) + ")"
            ExecuteSQLReturn(SQLCA)

        Else
            ' The SET list writes the current cboSubject3 selection while the WHERE clause finds
            ' the row by lblOriginalSubject3, so a change of subject in the combo relabels the
            ' stored row instead of adding one.
            SQLCA = "UPDATE continuousassessment SET " +
                                  "TotalclassscorePercentage = " + General.DBText(TotalClassscorePercentage) +
                                  ",EndofTermScorePercentage = " + General.DBText(EndofTermScorePercentage) +
                                  ",OverAllTotalPercentage = " + General.DBNum(Percentage) +
                                  ",Remark = " + General.DBText(Remark3.Text) +
                                  ",Class = " + General.DBCombo(cboStudentClass) +
                                 ",AcademicYear = " + General.DBText(cboAcademicYear.Text) +
                                  ",Term = " + General.DBText(cboTerm.Text) +
                                  ",subject = " + General.DBCombo(cboSubject3) +
                                  ",Program = " + General.DBCombo(cboPercentageType) +
                                  " WHERE Term = " + General.DBText(cboTerm.Text) + " AND subject = " + General.DBNum(lblOriginalSubject3.Text) +
                                  " AND AcademicYear=" + General.DBText(cboAcademicYear.Text) +
                                " AND Student_ID=" + General.DBText(lblStudentID.Text)
            ExecuteSQL(SQLCA)
        End If
        NewThirdTermClassScorePercent6 = Nothing
        NewSecondTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent7 = Nothing
        EndofTermScorePercentage = Nothing
        TotalClassscorePercentage = Nothing
        NewFirstTermClassScorePercent1 = Nothing
        NewFirstTermClassScorePercent2 = Nothing
        NewFirstTermClassScorePercent3 = Nothing
        NewFirstTermClassScorePercent4 = Nothing
        NewFirstTermClassScorePercent5 = Nothing
        NewFirstTermClassScorePercent6 = Nothing
        NewFirstTermClassScorePercent8 = Nothing
        NewFirstTermClassScorePercent9 = Nothing
        NewThirdTermClassScorePercent1 = Nothing
        NewThirdTermClassScorePercent2 = Nothing
        NewThirdTermClassScorePercent3 = Nothing

        ' The commit is reached only when the statement ran without an exception; True follows
        ' once the cursor is restored.
        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True
    Catch ex As Exception
        ' As in the other slots, the cursor is restored before the rollback, the log entry and the
        ' email, and the function then returns False.
        Me.Cursor = Cursors.Default
        TransactionRollback()
        el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
        Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
        SendEmail(message)
        Return False
    End Try
End Function
#End Region


End Class

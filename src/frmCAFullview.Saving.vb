' Saves a grid of continuous-assessment scores and ranks the students of one class by overall
' percentage. SaveFormData turns each grid row into component subtotals, a weighted class-score
' percentage and an exam percentage, then inserts or updates that student's continuousassessment
' row. Ranking goes through the shared PositionArray: ArrayCount must size it from IntCounter
' before ArrangePositions fills it, and UpdatePositions then writes the stored positions back. The
' form's Tag picks the table for ranking: "Find" uses CAPastStudents, and any other value uses
' continuousassessment. Option Compare Text makes the file's string comparisons case-insensitive,
' including the Tag and term tests.
Option Compare Text

Partial Public Class frmCAFullview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyPress filter for numeric text boxes: sender must be a TextBox, or the DirectCast on a
    ''' period throws. Setting Handled to True discards the key, so only digits, backspace and a
    ''' single decimal point reach the box.
    ''' </summary>
    Protected Sub ValidateNumbers(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Asc 8 is backspace and Asc 46 is the period; both are let through along with digits so
        ' the user can edit and enter decimals.
        If Char.IsDigit(e.KeyChar) Or (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46) Then
            If Asc(e.KeyChar) = 46 Then
                ' A period is rejected once the text already holds one, so "12.5" can be typed but
                ' a second "." is swallowed.
                If DirectCast(sender, TextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            ' Any other character, such as a letter, minus sign or space, is discarded.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes the positions that ArrangePositions computed back to the database, one UPDATE per
    ''' PositionArray row from 0 to IntCounter - 1. Each row is matched on subject, term, academic
    ''' year, class and student ID.
    ''' </summary>
    Private Sub UpdatePositions()
        Dim SQLValues As String
        Dim Count As Integer = (IntCounter - 1)
        Try
            For i = 0 To Count
                ' With Option Compare Text, a Tag of "find" or "FIND" also selects the
                ' past-students table.
                If Tag = "Find" Then
                    ' Column mapping used by both branches: 0 student ID, 1 term, 2 academic year,
                    ' 3 class, 4 position, 5 subject. fullname receives the current noonroll
                    ' count, which ArrangePositions raises once per row it reads.
                    SQLValues = "UPDATE CAPastStudents " &
                        "SET Positions =" & DBNum(PositionArray(i, 4)) &
                        ", fullname = " & noonroll &
                        " WHERE subject=" & DBText(PositionArray(i, 5)) &
                        " AND Term=" & DBText(PositionArray(i, 1)) &
                        " AND AcademicYear=" & DBText(PositionArray(i, 2)) &
                        " AND Class=" & DBNum(PositionArray(i, 3)) &
                        " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ' Each statement runs on its own, so the rows updated before a failure stay
                    ' updated.
                    ExecuteSQLReturn(SQLValues)
                Else
                    SQLValues = "UPDATE continuousassessment " &
                        "SET Positions=" & DBNum(PositionArray(i, 4)) &
                        ", fullname = " & noonroll &
                        " WHERE subject=" & DBText(PositionArray(i, 5)) &
                        " AND Term=" & DBText(PositionArray(i, 1)) &
                        " AND AcademicYear=" & DBText(PositionArray(i, 2)) &
                        " AND Class=" & DBNum(PositionArray(i, 3)) &
                        " AND Student_ID=" & DBText(PositionArray(i, 0))
                    ExecuteSQLReturn(SQLValues)
                End If
            Next
        Catch ex As Exception
            ' The first failing row ends the loop and later rows are not updated; the error is
            ' logged and emailed but not rethrown, so the caller cannot tell that it failed.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strFormTag As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strFormTag)
        End Try

    End Sub

    ''' <summary>
    ''' Must run before ArrangePositions. It gives PositionArray IntCounter rows and six columns
    ''' (indexes 0 to 5), matching the column mapping used by the other two methods.
    ''' </summary>
    Private Sub ArrayCount()
        ' ReDim without Preserve throws away any positions from an earlier run.
        ReDim PositionArray(IntCounter - 1, 5)
    End Sub

    ''' <summary>
    ''' Ranks the class using competition ranking: equal overall percentages share a position and
    ''' the next distinct score skips ahead. The results go into PositionArray for UpdatePositions
    ''' to write.
    ''' </summary>
    Private Sub ArrangePositions()
        'This arranges the students in the class and assign them positions
        Dim SelectStudent As String
        Dim readerObject As SqlClient.SqlDataReader
        Dim curr_overall, last_overall As Decimal
        Dim curr_term, curr_academicyear, curr_class, curr_studentid As String
        Dim Index2 As Integer
        ' last_overall holds the previous distinct score. A first score of 0 matches it, but still
        ' ranks 1 because Second starts at 1.
        last_overall = 0
        Dim First, Second As Integer

        ' First is the 1-based count of ranked rows so far, and Second is the position shared by
        ' the current group of equal scores.
        First = 1
        Second = 1
        Try
            If Tag = "Find" Then
                ' Ranking depends on the ORDER BY ... DESC. The loop only compares each score with
                ' the one before it, so unsorted rows would give wrong positions.
                SelectStudent = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage" &
                                           " FROM CAPastStudents where subject=" & DBText(frmFindCA.txtSubjectID.Text) &
                                           " AND Term=" & DBText(cboTerm.Text) &
                                           " AND AcademicYear=" & DBText(cboAcademicYear.Text) &
                                           " AND Class=" & DBCombo(frmFindCA.cboClass) &
                                           " ORDER BY OverAllTotalPercentage DESC"

            Else
                'Datasorting is now applied in the select statement
                SelectStudent = "SELECT Student_ID,Term,AcademicYear,Class,Overalltotalpercentage" &
                                             " FROM Continuousassessment where subject=" & DBText(SelectCAOptions.txtSubjectID.Text) &
                                             " AND Term=" & DBText(cboTerm.Text) &
                                             " AND AcademicYear=" & DBText(cboAcademicYear.Text) &
                                             " AND Class=" & DBCombo(SelectCAOptions.cboClass) &
                                             " ORDER BY OverAllTotalPercentage DESC"
            End If

            ' Reads the sorted rows one at a time; only rows with a percentage are placed in
            ' PositionArray.
            readerObject = CreateReader(SelectStudent)
            Do While readerObject.Read
                ' Rows with a NULL percentage get no position and do not use up a rank, but they
                ' still add to noonroll below.
                If (Not readerObject.Item("OverAllTotalPercentage") Is DBNull.Value) Then
                    curr_overall = CDec(readerObject.Item("OverAllTotalPercentage"))
                    curr_term = DBGetText(readerObject.Item("Term"))
                    curr_academicyear = DBGetText(readerObject.Item("AcademicYear"))
                    curr_class = DBGetText(readerObject.Item("Class"))
                    curr_studentid = DBGetText(readerObject.Item("Student_ID"))
                    ' Worked example: scores 90, 85, 85, 70 give positions 1, 2, 2, 4. The second
                    ' 85 takes Second (2), while First has already moved on to 4 for the 70.
                    If curr_overall = last_overall Then
                        PositionArray(Index2, 0) = curr_studentid
                        PositionArray(Index2, 1) = curr_term
                        PositionArray(Index2, 2) = curr_academicyear
                        PositionArray(Index2, 3) = curr_class
                        PositionArray(Index2, 4) = Second
                        ' In both branches the subject column comes from
                        ' SelectCAOptions.txtSubjectID.Text, and UpdatePositions matches rows on
                        ' that value.
                        PositionArray(Index2, 5) = SelectCAOptions.txtSubjectID.Text
                    Else
                        PositionArray(Index2, 0) = curr_studentid
                        PositionArray(Index2, 1) = curr_term
                        PositionArray(Index2, 2) = curr_academicyear
                        PositionArray(Index2, 3) = curr_class
                        PositionArray(Index2, 4) = First
                        PositionArray(Index2, 5) = SelectCAOptions.txtSubjectID.Text
                        ' A new distinct score starts a new tie group, so Second becomes this
                        ' row's position for any equal scores that follow.
                        last_overall = curr_overall
                        Second = First
                    End If
                    ' First advances on every ranked row, tied or not, which creates the gap after
                    ' a tie.
                    First = First + 1
                    ' Index2 starts at 0 and must stay below IntCounter. More ranked rows than
                    ' ArrayCount allowed for raises an index error, which the Catch below handles.
                    Index2 += 1
                End If
                ' noonroll is not reset in this method, so it keeps counting across calls; it
                ' counts every row read, including rows with no percentage.
                noonroll += 1
            Loop
            readerObject.Close()
            readerObject = Nothing


        Catch ex As Exception
            ' Closes the reader on failure so the connection is not left with an open reader; the
            ' error is then logged and emailed.
            If readerObject IsNot Nothing Then readerObject.Close() : readerObject = Nothing
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strFormTag As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strFormTag)
        End Try

    End Sub

    ''' <summary>
    ''' Saves every grid row that has a student ID and returns True after the whole loop finishes.
    ''' It returns False if any exception occurs, and rows saved before the failure stay saved.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim EducationLevel As String = txtEducationLevel.Text 'Retrieves studnets' educationlevel
        Try
            Dim SQLStatement As String
            Dim percentage As String

            Dim i As Integer

            ' Wait cursor for the duration of the save; both the success path and the Catch reset
            ' it.
            Cursor = Cursors.WaitCursor

            'Introducing this code here so as to be able to retain scores (between term 1 and 3) LEVEL OF DIFFICULTY - Easy
            If CurrentTerm = "FIRST TERM" And cboTerm.Text = "THIRD TERM" Then
                ' This runs only when the current term is the first term and the user is saving
                ' third-term scores; with Option Compare Text the term names match in any case.
                lblClassID.Text = DBCombo(SelectCAOptions.cboClass)
            End If

            ' The loop covers every grid row; rows without a student ID are filtered out below.
            Dim dtgRowCount As Integer = dgvCAs.RowCount - 1
            Dim strStudentNumber As String
            For i = 0 To dtgRowCount
                ' An empty student ID cell skips the row. A cell holding Nothing also compares
                ' equal to an empty string in VB, so blank rows are skipped too.
                If dgvCAs.Rows(i).Cells("colStudentID").Value <> String.Empty Then
                    strStudentNumber = dgvCAs.Rows(i).Cells("colStudentID").Value
                    Dim housename As String
                    Dim programme As String
                    ' Looks up the student's house and programme so they can be stored on the
                    ' assessment row.
                    SQLStatement = "SELECT housename,program_name from vwStudentDetails WHERE student_id=" & DBText(strStudentNumber)
                    Dim readerObject As SqlClient.SqlDataReader
                    readerObject = CreateReader(SQLStatement)
                    ' If several detail rows match, the last one read supplies housename and
                    ' programme.
                    Do While readerObject.Read
                        housename = DBGetText(readerObject.Item("housename"))
                        programme = DBGetText(readerObject.Item("program_name"))
                    Loop

                    ' The reader is closed before the insert or update, so a new command can run
                    ' on the connection.
                    readerObject.Close()
                    readerObject = Nothing

                    'carries out the calculation only if the data fields have values
                    If dgvCAs.Rows(i).Cells("colProject1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colProject2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colProject3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colProject4").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork4").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colExamination").Value IsNot Nothing _
                        Then
                        ' The exam percentage is worked out whenever any score cell is filled. For
                        ' example, an exam of 80 with Percentage2 of 70 gives 80 * 70 / 100 = 56.
                        percentage = CStr(EmptyStringToZero(dgvCAs.Rows(i).Cells("colExamination").Value) * CDbl(Percentage2) / 100)
                    Else
                        ' When every score cell is empty the exam percentage is stored as an empty
                        ' string, not 0.
                        percentage = String.Empty
                    End If

                    Dim TotalClassScorePercent As String
                    Dim TotalClassScorePercent2 As String
                    Dim ClassTest As String
                    Dim HwProSubTotal As String
                    Dim HomeWorkSubTotal As String

                    If dgvCAs.Rows(i).Cells("colProject1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colProject2").Value IsNot Nothing _
                        Or dgvCAs.Rows(i).Cells("colProject3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colProject4").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork3").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colHomeWork4").Value IsNot Nothing _
                        Then


                        ' Raw class score: the plain sum of all four projects, three class tests
                        ' and four homeworks. The exam is left out.
                        TotalClassScorePercent2 = CStr(EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject1").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject2").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject3").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject4").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest1").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest2").Value) _
                                                  + EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest3").Value) _
                                                 + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork1").Value) _
                                                 + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork2").Value) _
                                                 + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork3").Value) _
                                                 + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork4").Value))

                        ' Scales the raw sum by Percentage1 over 120. For example, a sum of 60
                        ' with Percentage1 of 30 gives 30 * 60 / 120 = 15.
                        TotalClassScorePercent = CStr(CDbl(Percentage1) * CDbl(TotalClassScorePercent2) / 120)

                    Else
                        TotalClassScorePercent = String.Empty
                    End If

                    If dgvCAs.Rows(i).Cells("colProject1").Value IsNot Nothing _
                        Or dgvCAs.Rows(i).Cells("colProject2").Value IsNot Nothing _
                        Or dgvCAs.Rows(i).Cells("colProject3").Value IsNot Nothing _
                        Or dgvCAs.Rows(i).Cells("colProject4").Value IsNot Nothing _
                        Then

                        ' The project subtotal is written to Pro_Home_SubTotal, and the four
                        ' project values go to Project_HomeWork1 to Project_HomeWork4.
                        HwProSubTotal = CStr(EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject1").Value) _
                                                       + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject2").Value) _
                                                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject3").Value) _
                                                         + EmptyStringToZero(dgvCAs.Rows(i).Cells("colProject4").Value))
                    Else
                        HwProSubTotal = String.Empty
                    End If

                    If dgvCAs.Rows(i).Cells("colClassTest1").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest2").Value IsNot Nothing _
                       Or dgvCAs.Rows(i).Cells("colClassTest3").Value IsNot Nothing _
                        Then

                        ' The class test subtotal is written to ClassTest_SubTotal.
                        ClassTest = CStr(EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest1").Value) _
                                                           + EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest2").Value) _
                                                            + EmptyStringToZero(dgvCAs.Rows(i).Cells("colClassTest3").Value))
                    Else
                        ClassTest = String.Empty
                    End If

                    ' Unlike the other subtotals, this test uses a non-zero sum instead of
                    ' non-Nothing cells, so homeworks that add up to 0 store an empty subtotal.
                    ' The result goes to cae_SubTotal.
                    If EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork1").Value) _
                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork2").Value) _
                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork3").Value) _
                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork4").Value) <> 0 Then

                        HomeWorkSubTotal = CStr(EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork1").Value) _
                                                                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork2").Value) _
                                                                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork3").Value) _
                                                                        + EmptyStringToZero(dgvCAs.Rows(i).Cells("colHomeWork4").Value))

                    Else
                        HomeWorkSubTotal = String.Empty
                    End If

                    Dim TotalCAScorePercentage As Decimal
                    ' The overall percentage is the weighted class score plus the exam percentage,
                    ' with empty parts counted as zero. For example, 15 + 56 = 71.
                    ' ArrangePositions ranks students by this value.
                    TotalCAScorePercentage = CDec(EmptyStringToZero(TotalClassScorePercent) + EmptyStringToZero(percentage))

                    'Here the HWs,Class Tests, Projects etc are checked to determine if they have valuesand are then written to the DB
                    Dim CAE_HW1 As String
                    ' Raw cell values are stored as text exactly as entered, with "" for untouched
                    ' cells. The homework cells go to cae1 to cae4.
                    If dgvCAs.Rows(i).Cells("colHomeWork1").Value IsNot Nothing Then
                        CAE_HW1 = dgvCAs.Rows(i).Cells("colHomeWork1").Value.ToString()
                    Else
                        CAE_HW1 = ""
                    End If

                    '===============================================================================
                    Dim CAE_HW2 As String
                    If dgvCAs.Rows(i).Cells("colHomeWork2").Value IsNot Nothing Then
                        CAE_HW2 = dgvCAs.Rows(i).Cells("colHomeWork2").Value.ToString()
                    Else
                        CAE_HW2 = ""
                    End If

                    '===============================================================================
                    Dim CAE_HW3 As String
                    If dgvCAs.Rows(i).Cells("colHomeWork3").Value IsNot Nothing Then
                        CAE_HW3 = dgvCAs.Rows(i).Cells("colHomeWork3").Value.ToString()
                    Else
                        CAE_HW3 = ""
                    End If

                    '===============================================================================
                    Dim CAE_HW4 As String
                    If dgvCAs.Rows(i).Cells("colHomeWork4").Value IsNot Nothing Then
                        CAE_HW4 = dgvCAs.Rows(i).Cells("colHomeWork4").Value.ToString()
                    Else
                        CAE_HW4 = ""
                    End If

                    '===============================================================================
                    Dim ClassTest1 As String
                    If dgvCAs.Rows(i).Cells("colClassTest1").Value IsNot Nothing Then
                        ClassTest1 = dgvCAs.Rows(i).Cells("colClassTest1").Value.ToString()
                    Else
                        ClassTest1 = ""
                    End If

                    '===============================================================================
                    Dim ClassTest2 As String
                    If dgvCAs.Rows(i).Cells("colClassTest2").Value IsNot Nothing Then
                        ClassTest2 = dgvCAs.Rows(i).Cells("colClassTest2").Value.ToString()
                    Else
                        ClassTest2 = ""
                    End If

                    '===============================================================================
                    Dim ClassTest3 As String
                    If dgvCAs.Rows(i).Cells("colClassTest3").Value IsNot Nothing Then
                        ClassTest3 = dgvCAs.Rows(i).Cells("colClassTest3").Value.ToString()
                    Else
                        ClassTest3 = ""
                    End If

                    '===============================================================================
                    Dim Project1 As String
                    If dgvCAs.Rows(i).Cells("colProject1").Value IsNot Nothing Then
                        Project1 = dgvCAs.Rows(i).Cells("colProject1").Value.ToString()
                    Else
                        Project1 = ""
                    End If

                    '===============================================================================
                    Dim Project2 As String
                    If dgvCAs.Rows(i).Cells("colProject2").Value IsNot Nothing Then
                        Project2 = dgvCAs.Rows(i).Cells("colProject2").Value.ToString()
                    Else
                        Project2 = ""
                    End If

                    '===============================================================================
                    Dim Project3 As String
                    If dgvCAs.Rows(i).Cells("colProject3").Value IsNot Nothing Then
                        Project3 = dgvCAs.Rows(i).Cells("colProject3").Value.ToString()
                    Else
                        Project3 = ""
                    End If

                    '===============================================================================
                    Dim Project4 As String
                    If dgvCAs.Rows(i).Cells("colProject4").Value IsNot Nothing Then
                        Project4 = dgvCAs.Rows(i).Cells("colProject4").Value.ToString()
                    Else
                        Project4 = ""
                    End If

                    '===============================================================================
                    Dim Examination As String
                    If dgvCAs.Rows(i).Cells("colExamination").Value IsNot Nothing Then
                        Examination = dgvCAs.Rows(i).Cells("colExamination").Value.ToString()
                    Else
                        Examination = ""
                    End If

                    '===============================================================================
                    Dim Remark As String
                    ' The remark is saved alongside the scores, with "" when the cell is empty.
                    If dgvCAs.Rows(i).Cells("colRemarks").Value IsNot Nothing Then
                        Remark = dgvCAs.Rows(i).Cells("colRemarks").Value.ToString()
                    Else
                        Remark = ""
                    End If

                    '===============================================================================

                    If Not GetCAScore(cboTerm.Text, SelectCAOptions.txtSubjectID.Text, cboAcademicYear.Text, SelectCAOptions.cboClass.Text, dgvCAs.Rows(i).Cells("colStudentID").Value) Then
                        ' A new row is inserted only when GetCAScore returns False for this term,
                        ' subject, year, class and student. The column list and value list must
                        ' stay in the same order, since the values are matched by position.
                        SQLStatement = "INSERT INTO continuousassessment" &
                                       "(cae1,cae2,cae3,cae4,cae_SubTotal,ClassTest1,ClassTest2,ClassTest3,ClassTest_SubTotal,Project_HomeWork1,Project_HomeWork2,Project_HomeWork3,Project_HomeWork4,Pro_Home_SubTotal,TotalClassScore,TotalclassscorePercentage,EndofTermScore,EndofTermScorePercentage,OverAllTotalPercentage,Subject,Term,AcademicYear,Class,Program,Remark,Enteredby,subjecttype,house,programme,student_id)" &
                                       " VALUES (" &
                                        DBText(CAE_HW1) & "," &
                                        DBText(CAE_HW2) & "," &
                                        DBText(CAE_HW3) & "," &
                                        DBText(CAE_HW4) & "," &
                                        DBText(HomeWorkSubTotal) & "," &
                                        DBText(ClassTest1) & "," &
                                        DBText(ClassTest2) & "," &
                                        DBText(ClassTest3) & "," &
                                        DBText(ClassTest) & "," &
                                        DBText(Project1) & "," &
                                        DBText(Project2) & "," &
                                        DBText(Project3) & "," &
                                        DBText(Project4) & "," &
                                        DBText(HwProSubTotal) & "," &
                                        DBText(TotalClassScorePercent2) & "," &
                                        DBText(TotalClassScorePercent) & "," &
                                        DBText(Examination) & "," &
                                        DBText(percentage) & "," &
                                        DBText(CStr(TotalCAScorePercentage)) & "," &
                                        DBText(SelectCAOptions.txtSubjectID.Text) & "," &
                                        DBText(cboTerm.Text) & "," &
                                        DBText(cboAcademicYear.Text) & "," &
                                        DBCombo(SelectCAOptions.cboClass) & "," &
                                        DBCombo(cboPercentageType) & "," &
                                        DBText(Remark) & "," &
                                        DBText(LoggedInUserName) & "," &
                                        DBText(SelectCAOptions.lblsubjecttype.Text) & "," &
                                        DBText(housename) & "," &
                                        DBText(programme) & "," &
                                        DBText(dgvCAs.Rows(i).Cells("colStudentID").Value) & ")"
                        ' Each student's statement runs on its own as the loop goes, not as one
                        ' batch.
                        ExecuteSQL(SQLStatement)

                    Else 'an insert to the database is done, so when there's scores for a particular subject and deleted and the saved again
                        ' This rewrites every score, subtotal and percentage on the existing row
                        ' for the same term, subject, year, class and student, so clearing a cell
                        ' and saving again stores an empty value.
                        SQLStatement = "UPDATE continuousassessment SET " &
                                       "cae1 = " & DBText(CAE_HW1) & "," &
                                       "cae2 = " & DBText(CAE_HW2) & "," &
                                       "cae3 = " & DBText(CAE_HW3) & "," &
                                       "cae4 = " & DBText(CAE_HW4) & "," &
                                       "cae_SubTotal = " & DBText(HomeWorkSubTotal) & "," &
                                       "ClassTest1 = " & DBText(ClassTest1) & "," &
                                       "ClassTest2 = " & DBText(ClassTest2) & "," &
                                       "ClassTest3 = " & DBText(ClassTest3) & "," &
                                       "ClassTest_SubTotal = " & DBText(ClassTest) & "," &
                                       "Project_HomeWork1 = " & DBText(Project1) & "," &
                                       "Project_HomeWork2 = " & DBText(Project2) & "," &
                                       "Project_HomeWork3 = " & DBText(Project3) & "," &
                                       "Project_HomeWork4 = " & DBText(Project4) & "," &
                                       "Pro_Home_SubTotal = " & DBText(HwProSubTotal) & "," &
                                       "Totalclassscore = " & DBText(TotalClassScorePercent2) & "," &
                                       "subjecttype = " & DBText(SelectCAOptions.lblsubjecttype.Text) & "," &
                                       "TotalclassscorePercentage = " & DBText(TotalClassScorePercent) & "," &
                                       "EndofTermScore= " & DBText(Examination) & "," &
                                       "EndofTermScorePercentage = " & DBText(percentage) & "," &
                                       "OverAllTotalPercentage = " & DBText(CStr(TotalCAScorePercentage)) & "," &
                                       "Class = " & DBCombo(SelectCAOptions.cboClass) & "," &
                                       "Program = " & DBCombo(cboPercentageType) & "," &
                                       "EnteredBy = " & DBText(LoggedInUserName) & "," &
                                       "Remark = " & DBText(Remark) & "," &
                                       "House = " & DBText(housename) & "," &
                                       "Programme = " & DBText(programme) & "," &
                                       "AcademicYear = " & DBText(cboAcademicYear.Text) & "," &
                                       "Term = " & DBText(cboTerm.Text) &
                                       " WHERE Term = " & DBText(cboTerm.Text) & " AND subject = " &
                                               DBText(SelectCAOptions.txtSubjectID.Text) & " AND AcademicYear=" &
                                               DBText(cboAcademicYear.Text) & " AND Class=" & DBCombo(SelectCAOptions.cboClass) &
                                               " AND Student_ID=" & DBText(dgvCAs.Rows(i).Cells("colStudentID").Value)
                        ExecuteSQL(SQLStatement)
                    End If
                End If
            Next i

            ' The confirmation is shown only once every row has been written.
            MsgBox("Scores saved", vbOKOnly, "ElneTec")
            Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            ' The cursor is restored first, so it is not left as a wait cursor after the error is
            ' logged and emailed; returning False tells the caller the save did not finish.
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strFormTag As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strFormTag)
            Return False
        End Try

    End Function

End Class

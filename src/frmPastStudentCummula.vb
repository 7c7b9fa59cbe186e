' Shows a past student's cumulative results in a grid with one row per subject, covering up to
' four academic years. For each year the grid holds the term scores and a weighted year total, and
' it ends with an overall figure. The student comes from the selection forms when the form's Tag
' is "Individual" at load, or from the search list, where a change of selection triggers a
' rebuild. Each rebuild follows a fixed order: count the subjects to size SubjectArray, fill it,
' load the distinct years into AcademicYear, clear the grid, then query each subject and place its
' scores by year and term. Option Compare Text makes every string comparison here
' case-insensitive, including the Tag, the move direction, the term names and the year matches.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmPastStudentCummula
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Subject IDs of the current student, sized by StudentSubjectCount and filled by
    ''' StudentSubject; GetCummulativeRecord runs one query per element, in array order, and adds
    ''' grid rows in that order.
    ''' </summary>
    Private SubjectArray() As Integer
    ''' <summary>
    ''' Four slots, indices 0 to 3, for the student's distinct academic years. The slot a record's
    ''' year matches picks its grid columns: slot 0 uses cells 1 to 4, slot 1 cells 5 to 8, slot 2
    ''' cells 9 to 12 and slot 3 cells 13 to 15.
    ''' </summary>
    Dim AcademicYear(3) As String
    Dim SubjectCount As Integer
    ''' <summary>
    ''' Weight applied to every year total, read from the Percentage table at load; it stays 0 if
    ''' that table returns no rows, which makes every year total and the overall cell 0.
    ''' </summary>
    Dim Percentage As Decimal

    Private Sub frmPastStudentCummulative_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Runs before the Tag check, so the column headers carry the weight even when the student
        ' is picked later from the search list.
        GetCummulativePercentage()
        ' The call order below matters: StudentSubject fills the array that StudentSubjectCount
        ' sizes, and GetCummulativeRecord reads both SubjectArray and AcademicYear after the grid
        ' has been cleared.
        If Me.Tag = "Individual" Then
            lblStudentID.Text = frmSelectYearTerm.lblStudentID.Text
            lblStudentName.Text = OldStudentInformation.txtLastName.Text & " " & OldStudentInformation.txtFirstname.Text
            lblClass.Text = frmSelectYearTerm.lblClass.Text
            StudentSubjectCount(frmSelectYearTerm.lblStudentID.Text)
            StudentSubject(frmSelectYearTerm.lblStudentID.Text)
            GetDistinctAcademicYear(frmSelectYearTerm.lblStudentID.Text)
            ClearDataGridViewContent()
            GetCummulativeRecord(frmSelectYearTerm.lblStudentID.Text)
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one item up or down in lsbStudent, which raises SelectedIndexChanged and
    ''' rebuilds the grid. The direction arrives untyped and is compared as text, and only the first
    ''' selected index counts. Example: with 5 items and index 4 selected, "next" does nothing and
    ''' "previous" selects index 3; with index 0 selected, "previous" does nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim FirstItemOnList As Integer
        Dim selectedIndex As Integer
        Dim MyNewIndex As Integer
        Dim NextItem As Integer

        If lsbStudent.SelectedItems.Count <> 0 Then
            selectedIndex = CInt(lsbStudent.SelectedIndices(0).ToString())

            If selectedIndex <> -1 Then
                If selectedIndex <> 0 Then
                    If move = "previous" Then
                        MyNewIndex = selectedIndex - 1
                        FirstItemOnList = MyNewIndex
                        lsbStudent.Items(FirstItemOnList).Selected = True
                    End If
                End If
                If selectedIndex <> lsbStudent.Items.Count - 1 Then
                    If move = "next" Then
                        MyNewIndex = selectedIndex + 1
                        NextItem = MyNewIndex
                        lsbStudent.Items(NextItem).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the last item raises SelectedIndexChanged, so the grid is rebuilt for that
    ''' student.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim intTemp As Integer

        intTemp = lsbStudent.Items.Count - 1
        lsbStudent.Items(intTemp).Selected = True
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Selecting the first item likewise raises SelectedIndexChanged and rebuilds the grid for
        ' that student.
        lsbStudent.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Reads the weight and writes it into the summary column headers; for example a weight of 30
    ''' gives "30% of Summation" and "30% of Total".
    ''' </summary>
    Private Sub GetCummulativePercentage()
        Dim SQL As String
        Dim reader As SqlDataReader
        Try
            SQL = "SELECT Percentage1 FROM Percentage"
            reader = General.CreateReader(SQL)

            ' If the table holds several rows, each read overwrites Percentage, so the last row
            ' read wins.
            While reader.Read
                Percentage = CDbl(reader("Percentage1"))
            End While

            reader.Close()
            reader = Nothing

            colPercentageSummative.HeaderText = CStr(Percentage) & "% of Summation"
            colTotal.HeaderText = CStr(Percentage) & "% of Total"
            colYear2Total.HeaderText = CStr(Percentage) & "% of Total"
            colYear3Total.HeaderText = CStr(Percentage) & "% of Total"
            colYear4Total.HeaderText = CStr(Percentage) & "% of Total"
        Catch ex As Exception
            ' On failure the error is logged and e-mailed and the reader closed; Percentage and
            ' the headers keep whatever values they had reached.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Counts the student's rows in oldstudentsubject and sizes SubjectArray to match, so that
    ''' StudentSubject, using the same WHERE clause, can fill it index by index. Example: 6 subjects
    ''' give SubjectArray(5), indices 0 to 5. With 0 subjects, ReDim SubjectArray(-1) gives an empty
    ''' array and GetCummulativeRecord adds no rows.
    ''' </summary>
    Private Sub StudentSubjectCount(ByVal StudentID As String)
        Dim rst As SqlDataReader
        Dim SQL As String
        Dim MaxSubject As Integer
        Try

            SQL = "SELECT count(*) AS SubjectCount FROM oldstudentsubject WHERE student_id=" & General.DBText(StudentID)
            rst = General.CreateReader(SQL)

            While rst.Read
                MaxSubject = CInt(rst("SubjectCount").ToString)
                SubjectCount = MaxSubject
            End While

            rst.Close()
            rst = Nothing

            ' ReDim without Preserve discards the previous student's subject IDs.
            ReDim SubjectArray(MaxSubject - 1)

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Builds the grid one subject at a time. The first record returned for a subject adds a grid
    ''' row at index ROW, and all of that subject's records write into it. A record's AcademicYear
    ''' picks a column group through the AcademicYear slots, and its Term picks the cell within that
    ''' group. After each cell is set, the year total and overall cell 16 are recomputed from the
    ''' cells, so records may arrive in any term order.
    ''' </summary>
    Private Sub GetCummulativeRecord(ByVal StudentID As String)
        Dim SQL As String
        Dim rst As SqlDataReader
        Dim ROW As Short
        Dim hasRows As Boolean
        Dim SubjectName As String
        Try
            ' ROW advances only after a subject returned at least one record, so subjects with no
            ' records in the view leave no row and the rows stay contiguous.
            For i As Integer = 0 To SubjectArray.Length - 1
                SQL = "SELECT RTrim(AcademicYear) As AcademicYear,RTrim(Subjectname) As SubjectName,OverAllTotalPercentage,RTrim(Term) AS Term" &
                      " FROM vwPastStudentCummulative" &
                      " WHERE student_id=" & General.DBText(StudentID) & " AND Subject=" & General.DBNum(CStr(SubjectArray(i))) & " ORDER BY Subject"
                rst = General.CreateReader(SQL)
                While rst.Read()
                    ' hasRows is False before the first record of each subject, so exactly one
                    ' grid row is added per subject that has records.
                    If hasRows = False Then
                        dgvCummulative.Rows.Add(1)
                    End If
                    hasRows = rst.HasRows
                    SubjectName = rst.Item("subjectname").ToString
                    ' Every record of the subject writes the same name into cell 0.
                    dgvCummulative.Rows(ROW).Cells(0).Value = SubjectName
                    'gets the first year
                    If AcademicYear(0) IsNot Nothing Then

                        ' First-year scores go to cells 1, 2 and 3, and cell 4 holds their average
                        ' scaled by Percentage. Example: 60, 70 and 80 with Percentage 30 give
                        ' (210 / 3) * 30 / 100 = 21.00.
                        If AcademicYear(0).ToString = DBGetText(rst.Item("AcademicYear")) Then
                            If DBGetText(Trim(rst.Item("Term"))) = "FIRST TERM" Then

                                dgvCummulative.Rows(ROW).Cells(1).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(4).Value =
                                    dgvCummulative.Rows(ROW).Cells(1).Value + dgvCummulative.Rows(ROW).Cells(2).Value + dgvCummulative.Rows(ROW).Cells(3).Value

                                ' FormatNumber rounds the scaled average to two decimal places
                                ' before it is stored back in cell 4.
                                dgvCummulative.Rows(ROW).Cells(4).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(ROW).Cells(4).Value / 3) * Percentage / 100, 2))
                                ' Cell 16 is the sum of the year totals in cells 4, 8, 12 and 15,
                                ' divided by 3 and rounded to two places; for example, totals of
                                ' 21, 24, 27 and 18 give 90 / 3 = 30.00.
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value

                                dgvCummulative.Rows(ROW).Cells(16).Value = DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If


                            If DBGetText(rst.Item("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(ROW).Cells(2).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))

                                dgvCummulative.Rows(ROW).Cells(4).Value =
                                    dgvCummulative.Rows(ROW).Cells(1).Value + dgvCummulative.Rows(ROW).Cells(2).Value + dgvCummulative.Rows(ROW).Cells(3).Value
                                dgvCummulative.Rows(ROW).Cells(4).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(ROW).Cells(4).Value / 3) * Percentage / 100, 2))

                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value

                                dgvCummulative.Rows(ROW).Cells(16).Value = DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))

                            End If
                            If DBGetText(Trim(rst.Item("Term"))) = "THIRD TERM" Then
                                dgvCummulative.Rows(ROW).Cells(3).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))

                                dgvCummulative.Rows(ROW).Cells(4).Value =
                                    dgvCummulative.Rows(ROW).Cells(1).Value + dgvCummulative.Rows(ROW).Cells(2).Value + dgvCummulative.Rows(ROW).Cells(3).Value

                                dgvCummulative.Rows(ROW).Cells(4).Value = DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(4).Value / 3 * Percentage / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value

                                dgvCummulative.Rows(ROW).Cells(16).Value = DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                        End If

                    End If
                    If AcademicYear(1) IsNot Nothing Then
                        'gets the second year
                        If AcademicYear(1).ToString = DBGetText(rst.Item("AcademicYear")) Then
                            If DBGetText(rst.Item("Term")) = "FIRST TERM" Then
                                ' Second-year scores use cells 5, 6 and 7, with the year total in
                                ' cell 8, computed the same way as cell 4.
                                dgvCummulative.Rows(ROW).Cells(5).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    dgvCummulative.Rows(ROW).Cells(5).Value + dgvCummulative.Rows(ROW).Cells(6).Value + dgvCummulative.Rows(ROW).Cells(7).Value
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    DBGetDecimal(FormatNumber((((dgvCummulative.Rows(ROW).Cells(8).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                            If DBGetText(rst.Item("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(ROW).Cells(6).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    dgvCummulative.Rows(ROW).Cells(5).Value + dgvCummulative.Rows(ROW).Cells(6).Value + dgvCummulative.Rows(ROW).Cells(7).Value
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    DBGetDecimal(FormatNumber((dgvCummulative.Rows(ROW).Cells(8).Value / 3) * Percentage / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                            If DBGetText(rst.Item("Term")) = "THIRD TERM" Then
                                dgvCummulative.Rows(ROW).Cells(7).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    dgvCummulative.Rows(ROW).Cells(5).Value + dgvCummulative.Rows(ROW).Cells(6).Value + dgvCummulative.Rows(ROW).Cells(7).Value
                                dgvCummulative.Rows(ROW).Cells(8).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(8).Value / 3) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                        End If
                    End If
                    If AcademicYear(2) IsNot Nothing Then
                        'gets the third year
                        If AcademicYear(2).ToString = DBGetText(rst.Item("AcademicYear")) Then
                            If DBGetText(rst.Item("Term")) = "FIRST TERM" Then
                                ' Third-year scores use cells 9, 10 and 11, with the year total in
                                ' cell 12, computed the same way as cell 4.
                                dgvCummulative.Rows(ROW).Cells(9).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                                    dgvCummulative.Rows(ROW).Cells(9).Value + dgvCummulative.Rows(ROW).Cells(10).Value + dgvCummulative.Rows(ROW).Cells(11).Value
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(12).Value / 3) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                            If DBGetText(rst.Item("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(ROW).Cells(10).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                               dgvCummulative.Rows(ROW).Cells(9).Value + dgvCummulative.Rows(ROW).Cells(10).Value + dgvCummulative.Rows(ROW).Cells(11).Value
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(12).Value / 3) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                               dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                     DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                            If DBGetText(rst.Item("Term")) = "THIRD TERM" Then
                                dgvCummulative.Rows(ROW).Cells(11).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                                    dgvCummulative.Rows(ROW).Cells(9).Value + dgvCummulative.Rows(ROW).Cells(10).Value + dgvCummulative.Rows(ROW).Cells(11).Value
                                dgvCummulative.Rows(ROW).Cells(12).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(12).Value / 3) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                  dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                        End If
                    End If
                    If AcademicYear(3) IsNot Nothing Then
                        'gets the fourth year
                        If AcademicYear(3).ToString = DBGetText(rst.Item("AcademicYear")) Then
                            If DBGetText(rst.Item("Term")) = "FIRST TERM" Then
                                ' The fourth year has only two term cells, 13 and 14, so its total
                                ' in cell 15 divides by 2. Example: 60 and 80 with Percentage 30
                                ' give (140 / 2) * 30 / 100 = 21.00. A THIRD TERM record for this
                                ' year matches no branch and does not appear.
                                dgvCummulative.Rows(ROW).Cells(13).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(15).Value =
                                    dgvCummulative.Rows(ROW).Cells(13).Value + dgvCummulative.Rows(ROW).Cells(14).Value
                                dgvCummulative.Rows(ROW).Cells(15).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(15).Value / 2) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                 DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                            If DBGetText(rst.Item("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(ROW).Cells(14).Value = DBGetDecimal(rst.Item("OverAllTotalPercentage"))
                                dgvCummulative.Rows(ROW).Cells(15).Value =
                                    dgvCummulative.Rows(ROW).Cells(13).Value + dgvCummulative.Rows(ROW).Cells(14).Value
                                dgvCummulative.Rows(ROW).Cells(15).Value =
                                    DBGetDecimal(FormatNumber(((dgvCummulative.Rows(ROW).Cells(15).Value / 2) * Percentage) / 100, 2))
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                    dgvCummulative.Rows(ROW).Cells(4).Value + dgvCummulative.Rows(ROW).Cells(8).Value + dgvCummulative.Rows(ROW).Cells(12).Value + dgvCummulative.Rows(ROW).Cells(15).Value
                                dgvCummulative.Rows(ROW).Cells(16).Value =
                                 DBGetDecimal(FormatNumber(dgvCummulative.Rows(ROW).Cells(16).Value / 3, 2))
                            End If
                        End If
                    End If
                End While
                ' Each subject opens its own reader, so it is closed here before the next
                ' iteration issues a new query.
                rst.Close()
                rst = Nothing

                ' Resetting hasRows lets the next subject's first record add its own row at the
                ' new ROW index.
                If hasRows = True Then
                    ROW = ROW + 1
                    hasRows = False
                End If

            Next
        Catch ex As Exception
            ' A failure ends the loop, so the grid keeps only the subjects finished before the
            ' error.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills the AcademicYear slots in year order, earliest first. A fifth distinct
    ''' year would index past slot 3 and throw. The catch logs it, and the first four slots keep
    ''' their values.
    ''' </summary>
    Private Sub GetDistinctAcademicYear(ByVal StudentID As String)
        Dim SQL As String
        Dim rst As SqlDataReader
        Dim i As Integer
        Try
            ' Years sort as text, ascending, and that order fixes which column group each year
            ' fills in GetCummulativeRecord: the first year returned fills cells 1 to 4 and the
            ' second fills cells 5 to 8.
            SQL = "SELECT Distinct RTrim(AcademicYear) AS AcademicYear FROM vwPastStudentCummulative WHERE student_id=" & General.DBText(StudentID) & " ORDER BY AcademicYear"
            rst = General.CreateReader(SQL)

            While rst.Read
                AcademicYear(i) = rst.Item("AcademicYear").ToString
                i = i + 1
            End While

            rst.Close()
            rst = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills SubjectArray with the student's subject IDs in the order the query returns them. The
    ''' array must already be sized for the same student by StudentSubjectCount. A row beyond the
    ''' array's length throws into the catch, and the IDs stored before it stay in place.
    ''' </summary>
    Private Sub StudentSubject(ByVal StudentID As String)
        Dim objSQL As String
        Dim objRst As SqlDataReader
        Dim i As Integer
        Try
            i = 0
            objSQL = "SELECT subject FROM oldstudentsubject WHERE student_id=" & General.DBText(StudentID)
            objRst = General.CreateReader(objSQL)

            While objRst.Read
                ' CInt needs numeric subject text; a non-numeric value throws, and the catch logs
                ' and e-mails it.
                SubjectArray(i) = CInt(objRst.Item("subject").ToString)
                i = i + 1
            End While

            objRst.Close()
            objRst = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            If objRst IsNot Nothing Then
                objRst.Close()
                objRst = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fills lsbStudent from the old students table by ID or by name. Each row becomes an item
    ''' whose text is student_id and whose subitem is the first name plus the last name. The list is
    ''' cleared first, so a search with no match leaves it empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SQL As String
        Dim reader As SqlDataReader
        Dim item As System.Windows.Forms.ListViewItem
        lsbStudent.Items.Clear()
        Try
            SQL = "SELECT student_id,firstname,middlenames,lastname FROM oldstudents WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then

                SQL = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE student_id=" & General.DBText(rtbIndexNo.Text)

            Else 'StudentName

                ' With both names filled in, both LIKE conditions apply; with only the first name,
                ' only it is matched; in every other case, including both boxes empty, only the
                ' last name is matched.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    ' This query selects OtherNames where the others select middlenames; only
                    ' student_id, FirstName and LastName are read below, so either column list
                    ' fills the list.
                    SQL = "SELECT student_id,FirstName,LastName,OtherNames FROM OldStudents" &
                            " WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY student_id"

                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents" &
                        " WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM Oldstudents WHERE" &
                        " LastName like " & General.DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If

            End If

            reader = General.CreateReader(SQL)

            While reader.Read
                ' Add the items to the list. 
                item = Me.lsbStudent.Items.Add(reader("student_id").ToString)
                item.SubItems.Add(reader("FirstName").ToString & " " & reader("LastName").ToString)
            End While

            ' HasRows still reflects the query after all rows are read, so the message appears
            ' only when nothing matched.
            If reader.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Populateform must run first, because it reloads the subjects and sets lblStudentID, which
    ''' the later calls read. When no item is selected it changes nothing, and the grid is rebuilt
    ''' for the ID already in the label.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Populateform()
        GetDistinctAcademicYear(lblStudentID.Text)
        ClearDataGridViewContent()
        GetCummulativeRecord(lblStudentID.Text)
    End Sub

    ''' <summary>
    ''' Called before each rebuild so that GetCummulativeRecord, whose ROW starts at 0, writes into
    ''' new rows from index 0 and not into the previous student's rows.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            If dgvCummulative.RowCount > 0 Then
                dgvCummulative.Rows.Clear()
                dgvCummulative.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(msg)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subject IDs and the ID label for the selected student; with several items
    ''' selected, each pass overwrites the previous one, so the last item in the collection wins.
    ''' </summary>
    Private Sub Populateform()
        Dim item As System.Windows.Forms.ListViewItem
        Dim selectedItems As ListView.SelectedListViewItemCollection = Me.lsbStudent.SelectedItems
        If selectedItems.Count > 0 Then
            For Each item In selectedItems

                StudentSubjectCount(item.Text)
                StudentSubject(item.Text)
                lblStudentID.Text = item.Text

            Next
        End If
    End Sub

    ''' <summary>
    ''' Lists the students of one class sorted by last name, showing first, middle and last name;
    ''' unlike GetStudent, it shows no message when nothing matches and does not e-mail errors.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim SQL As String
        Dim reader As SqlDataReader
        Dim item As System.Windows.Forms.ListViewItem
        Dim i As Short
        lsbStudent.Items.Clear()
        Try
            SQL = "SELECT student_id,firstname,lastname,middlenames FROM Oldstudents" & " WHERE class=" & General.DBNum(classname) & " ORDER BY lastname asc"
            reader = General.CreateReader(SQL)

            While reader.Read
                ' Add the items to the list. 
                item = lsbStudent.Items.Add(reader("student_id").ToString)

                item.SubItems.Add(reader("FirstName").ToString & " " & reader("middlenames").ToString _
                & " " & reader("LastName").ToString)
                i = i + 1
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String
            msg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Pressing Enter in the ID box runs the same ID search as the search button.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter here only moves focus to the last-name box, so both names can be typed before the
    ''' search runs from there.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown

        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        ' Enter in the last-name box starts the name search, which uses whichever of the two name
        ' boxes are filled in.
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

End Class

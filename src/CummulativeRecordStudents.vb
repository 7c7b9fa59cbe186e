' Shows one student's cumulative results: a percentage-weighted score for each academic year and
' an overall figure for every subject the student takes, with printing and print preview of that
' grid. A student comes either from the EditStudentInfo form when Tag is "Individual", or from the
' list filled by a class choice or a search. Each load runs in a fixed order: count the subjects
' and size SubjectArray, fill it, collect up to four distinct academic years, clear the grid, then
' build one row per subject. Option Compare Text makes string equality here case-insensitive, so
' term names such as "first term" still match "FIRST TERM".
Option Compare Text
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Public Class CummulativeRecordStudents
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Subject IDs of the current student, sized by StudentSubjectCount and filled by
    ''' StudentSubject; GetCummulativeRecord runs one query per element.
    ''' </summary>
    Dim SubjectArray() As Integer
    ''' <summary>
    ''' Up to four distinct academic years, earliest first. Slot 0 feeds grid columns 1 to 4, slot 1
    ''' columns 5 to 8, slot 2 columns 9 to 12 and slot 3 columns 13 to 15.
    ''' </summary>
    Dim AcademicYear(3) As String
    Dim SubjectCount As Integer
    ''' <summary>
    ''' Weighting read from the Percentage table; it scales every yearly total and appears in the
    ''' column headers.
    ''' </summary>
    Dim Percentage As Decimal
    ''' <summary>
    ''' Built fresh by SetupThePrinting before each print or preview and then read by the PrintPage
    ''' handler.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    ''' <summary>
    ''' Loads the percentage first because the header text and every later calculation depend on it.
    ''' The class list is always filled; a student is loaded only when the form was opened for one
    ''' student.
    ''' </summary>
    Private Sub CummulativeRecordStudents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = General.Theme
        GetCummulativePercentage()
        GetClass()
        ' In this mode the name, ID and class are copied from the open EditStudentInfo form rather
        ' than queried, and the steps follow the same order as lsbStudent_SelectedIndexChanged.
        If Me.Tag = "Individual" Then
            lblStudentName.Text = EditStudentInfo.txtFirstname.Text & " " & EditStudentInfo.txtLastName.Text
            lblStudentID.Text = EditStudentInfo.txtStudent_ID.Text
            lblClass.Text = EditStudentInfo.cboClass.Text
            StudentSubjectCount(EditStudentInfo.txtStudent_ID.Text)
            StudentSubject(EditStudentInfo.txtStudent_ID.Text)
            GetDistinctAcademicYear(EditStudentInfo.txtStudent_ID.Text)
            ClearDataGridViewContent()
            GetCummulativeRecord(EditStudentInfo.txtStudent_ID.Text)
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one item up or down from the first selected item. At the top "previous"
    ''' does nothing, and at the bottom "next" does nothing. The new selection raises
    ''' SelectedIndexChanged, which reloads the grid.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim intPosition As Integer
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        ' SelectedIndices(0) is the lowest selected index, so with several items selected the move
        ' starts from the topmost one.
        intPosition = lsbStudent.SelectedIndices(0)
        If intPosition = -1 Then Exit Sub
        If intPosition <> 0 Then
            If move = "previous" Then
                Dim intPrevStudent As Integer = intPosition - 1
                ' Marks the neighbour as selected without clearing the current item; what the list
                ' then shows depends on its MultiSelect setting.
                lsbStudent.Items(intPrevStudent).Selected = True
            End If
        End If
        If intPosition <> lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                Dim intNextStudent As Integer = intPosition + 1
                lsbStudent.Items(intNextStudent).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the last student in the list, which triggers a reload through SelectedIndexChanged.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim IntLastStudent As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items(IntLastStudent).Selected = True
    End Sub
    ''' <summary>
    ''' Selects the first student, which triggers a reload in the same way.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        lsbStudent.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Fills the class combo with name and ID pairs, sorted by name. Only classes marked Isshow =
    ''' 'Yes' are included, and two class IDs are excluded.
    ''' </summary>
    Private Sub GetClass()
        Dim SQL As String
        Dim sdr As SqlDataReader
        SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> '233' AND ClassID <> '234' AND Isshow='Yes' ORDER BY CLASSNAME asc"
        sdr = General.CreateReader(SQL)
        While sdr.Read
            cboClass.Items.Add(New ListItemData(sdr("classname"), sdr("classID")))
        End While
        sdr.Close()
        sdr = Nothing
    End Sub
    ''' <summary>
    ''' Reads the weighting and writes it into the five percentage column headers. If the table has
    ''' several rows, the last one read wins. If it has none, Percentage keeps its earlier value,
    ''' which is zero on the first load.
    ''' </summary>
    Private Sub GetCummulativePercentage()
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Try
            SQL = "SELECT Percentage1 FROM Percentage"
            sdr = General.CreateReader(SQL)
            While sdr.Read
                Percentage = CDbl(sdr("Percentage1"))
            End While
            sdr.Close()
            sdr = Nothing
            ' A value of 40 gives headers such as "40% of Summation" and "40% of Total".
            colPercentageSummative.HeaderText = Percentage & "% of Summation"
            colTotal.HeaderText = Percentage & "% of Total"
            colYear2Total.HeaderText = Percentage & "% of Total"
            colYear3Total.HeaderText = Percentage & "% of Total"
            colYear4Total.HeaderText = Percentage & "% of Total"
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Counts the student's subject rows, keeps the count in SubjectCount and resizes SubjectArray
    ''' to match. This must run before StudentSubject, which writes into the array by position.
    ''' </summary>
    Private Sub StudentSubjectCount(ByVal StudentID As String)
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Dim Count As Integer
        Try
            SQL = "SELECT count(*) AS SubjectCount FROM studentsubject WHERE student_id=" & DBText(StudentID)
            sdr = General.CreateReader(SQL)
            While sdr.Read()
                ' The count comes back as a string and is converted implicitly when it is assigned
                ' to the Integer.
                Count = sdr("SubjectCount").ToString
                SubjectCount = Count
            End While
            sdr.Close()
            sdr = Nothing
            ' A count of 3 gives indices 0 to 2. A count of 0 gives ReDim SubjectArray(-1), an
            ' empty array, so GetCummulativeRecord adds no rows.
            ReDim SubjectArray(Count - 1)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds one grid row per subject that has data. For each subject in SubjectArray it reads the
    ''' term percentages in academic-year order, places each value by matching its year to an
    ''' AcademicYear slot and its term to a column, and recomputes that year's weighted total and
    ''' the overall column after every value. AcademicYear must already be filled and the grid
    ''' cleared, because row index s starts at zero.
    ''' </summary>
    Private Sub GetCummulativeRecord(ByVal StudentID As String)
        Dim SQL, SubjectName As String
        Dim sdr As SqlDataReader
        Dim s As Short
        Dim HasContent As Boolean
        Try
            ' The window title is also the title printed on the report by SetupThePrinting.
            Me.Text = "Cummulative Record : " & lblStudentName.Text & " (" & lblClass.Text & ")"
            For i = 0 To SubjectArray.Length - 1
                SQL = "SELECT RTrim(AcademicYear) As AcademicYear,RTrim(Subjectname) As SubjectName,OverAllTotalPercentage,RTrim(Term)As Term FROM vwCummulative WHERE student_id=" & DBText(StudentID) & " AND Subject=" & DBNum(CStr(SubjectArray(i))) & " ORDER BY AcademicYear ASC"
                sdr = General.CreateReader(SQL)
                While sdr.Read
                    ' A row is added only when the first record of a subject arrives. A subject
                    ' with no records therefore gets no row, and the next subject reuses the same
                    ' row index.
                    If Not HasContent Then dgvCummulative.Rows.Add(1)
                    ' Once a record has been read, HasRows is True, so later records of the same
                    ' subject go into the same row.
                    HasContent = sdr.HasRows
                    SubjectName = sdr("subjectname").ToString()
                    dgvCummulative.Rows(s).Cells(0).Value = SubjectName
                    ' Each of the four blocks checks whether its year slot is filled and whether
                    ' the row's year equals it. A row whose year matches none of the four slots is
                    ' read but leaves no values in the grid.
                    If Not AcademicYear(0) Is Nothing Then
                        If AcademicYear(0).ToString = DBGetText(sdr("AcademicYear")) Then
                            If DBGetText(Trim(sdr("Term"))) = "FIRST TERM" Then
                                dgvCummulative.Rows(s).Cells(1).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                ' Year totals are recalculated after each term value arrives, so a
                                ' partial year shows a running figure. Terms 60, 70 and 80 sum to
                                ' 210; 210 / 3 = 70, and 70 × 40 / 100 = 28.00 when Percentage is
                                ' 40.
                                dgvCummulative.Rows(s).Cells(4).Value = dgvCummulative.Rows(s).Cells(1).Value + dgvCummulative.Rows(s).Cells(2).Value + dgvCummulative.Rows(s).Cells(3).Value
                                dgvCummulative.Rows(s).Cells(4).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(4).Value / 3) * Percentage) / 100), 2))
                                ' Overall column 16 adds the four year totals and divides by 3.
                                ' For example, 28 + 30 + 32 + 0 = 90, and 90 / 3 = 30.00.
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(s).Cells(2).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(4).Value = dgvCummulative.Rows(s).Cells(1).Value + dgvCummulative.Rows(s).Cells(2).Value + dgvCummulative.Rows(s).Cells(3).Value
                                dgvCummulative.Rows(s).Cells(4).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(4).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(Trim(sdr("Term"))) = "THIRD TERM" Then
                                dgvCummulative.Rows(s).Cells(3).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(4).Value = dgvCummulative.Rows(s).Cells(1).Value + dgvCummulative.Rows(s).Cells(2).Value + dgvCummulative.Rows(s).Cells(3).Value
                                dgvCummulative.Rows(s).Cells(4).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(4).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                        End If
                    End If
                    ' Second year: the terms go into columns 5 to 7 and the weighted total into
                    ' column 8, computed the same way as the first year.
                    If Not AcademicYear(1) Is Nothing Then
                        If AcademicYear(1).ToString = DBGetText(sdr("AcademicYear")) Then
                            If DBGetText(sdr("Term")) = "FIRST TERM" Then
                                dgvCummulative.Rows(s).Cells(5).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(8).Value = dgvCummulative.Rows(s).Cells(5).Value + dgvCummulative.Rows(s).Cells(6).Value + dgvCummulative.Rows(s).Cells(7).Value
                                dgvCummulative.Rows(s).Cells(8).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(8).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(s).Cells(6).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(8).Value = dgvCummulative.Rows(s).Cells(5).Value + dgvCummulative.Rows(s).Cells(6).Value + dgvCummulative.Rows(s).Cells(7).Value
                                dgvCummulative.Rows(s).Cells(8).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(8).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "THIRD TERM" Then
                                dgvCummulative.Rows(s).Cells(7).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(8).Value = dgvCummulative.Rows(s).Cells(5).Value + dgvCummulative.Rows(s).Cells(6).Value + dgvCummulative.Rows(s).Cells(7).Value
                                dgvCummulative.Rows(s).Cells(8).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(8).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                        End If
                    End If
                    ' Third year: the terms go into columns 9 to 11 and the weighted total into
                    ' column 12.
                    If Not AcademicYear(2) Is Nothing Then
                        If AcademicYear(2).ToString = DBGetText(sdr("AcademicYear")) Then
                            If DBGetText(sdr("Term")) = "FIRST TERM" Then
                                dgvCummulative.Rows(s).Cells(9).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(12).Value = dgvCummulative.Rows(s).Cells(9).Value + dgvCummulative.Rows(s).Cells(10).Value + dgvCummulative.Rows(s).Cells(11).Value
                                dgvCummulative.Rows(s).Cells(12).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(12).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(s).Cells(10).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(12).Value = dgvCummulative.Rows(s).Cells(9).Value + dgvCummulative.Rows(s).Cells(10).Value + dgvCummulative.Rows(s).Cells(11).Value
                                dgvCummulative.Rows(s).Cells(12).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(12).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "THIRD TERM" Then
                                dgvCummulative.Rows(s).Cells(11).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(12).Value = dgvCummulative.Rows(s).Cells(9).Value + dgvCummulative.Rows(s).Cells(10).Value + dgvCummulative.Rows(s).Cells(11).Value
                                dgvCummulative.Rows(s).Cells(12).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(12).Value / 3) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                        End If
                    End If
                    ' Fourth year: only the first and second terms are handled, in columns 13 and
                    ' 14. A third-term row for this year is not placed anywhere.
                    If Not AcademicYear(3) Is Nothing Then
                        If AcademicYear(3).ToString = DBGetText(sdr("AcademicYear")) Then
                            If DBGetText(sdr("Term")) = "FIRST TERM" Then
                                dgvCummulative.Rows(s).Cells(13).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                ' Here the sum is divided by 2 because there are only two terms.
                                ' Terms 60 and 80 give 140; 140 / 2 = 70, and 70 × 40 / 100 =
                                ' 28.00.
                                dgvCummulative.Rows(s).Cells(15).Value = dgvCummulative.Rows(s).Cells(13).Value + dgvCummulative.Rows(s).Cells(14).Value
                                dgvCummulative.Rows(s).Cells(15).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(15).Value / 2) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                            If DBGetText(sdr("Term")) = "SECOND TERM" Then
                                dgvCummulative.Rows(s).Cells(14).Value = DBGetDecimal(sdr("OverAllTotalPercentage"))
                                dgvCummulative.Rows(s).Cells(15).Value = dgvCummulative.Rows(s).Cells(13).Value + dgvCummulative.Rows(s).Cells(14).Value
                                dgvCummulative.Rows(s).Cells(15).Value = DBGetDecimal(FormatNumber((((dgvCummulative.Rows(s).Cells(15).Value / 2) * Percentage) / 100), 2))
                                dgvCummulative.Rows(s).Cells(16).Value = dgvCummulative.Rows(s).Cells(4).Value + dgvCummulative.Rows(s).Cells(8).Value + dgvCummulative.Rows(s).Cells(12).Value + dgvCummulative.Rows(s).Cells(15).Value
                                dgvCummulative.Rows(s).Cells(16).Value = DBGetDecimal(FormatNumber((dgvCummulative.Rows(s).Cells(16).Value / 3), 2))
                            End If
                        End If
                    End If
                End While
                sdr.Close()
                sdr = Nothing
                ' Moves to the next grid row only if this subject produced one. Resetting the flag
                ' lets the next subject add its own row.
                If HasContent = True Then
                    s = s + 1
                    HasContent = False
                End If
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim STT As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(STT)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Collects the student's distinct academic years in ascending text order into the four
    ''' AcademicYear slots. Those slots fix which column group each year uses in the grid.
    ''' </summary>
    Private Sub GetDistinctAcademicYear(ByVal StudentID As String)
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Dim i As Integer
        Try
            ' Clearing the slots first stops years from a previously viewed student from matching
            ' this student's rows.
            AcademicYear(0) = Nothing
            AcademicYear(1) = Nothing
            AcademicYear(2) = Nothing
            AcademicYear(3) = Nothing
            SQL = "SELECT Distinct RTrim(AcademicYear) AS AcademicYear FROM vwCummulative WHERE student_id=" & DBText(StudentID) & " ORDER BY AcademicYear ASC"
            sdr = General.CreateReader(SQL)
            While sdr.Read()
                ' A fifth distinct year would index past the array. The exception is caught and
                ' logged, and the first four years stay in place.
                AcademicYear(i) = sdr("AcademicYear").ToString
                i = i + 1
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim STT As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Fills SubjectArray with the student's subject IDs in reader order. It relies on
    ''' StudentSubjectCount having sized the array for the same student just before.
    ''' </summary>
    Private Sub StudentSubject(ByVal StudentID As String)
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Try
            Dim x As Integer = 0
            SQL = "SELECT subject FROM studentsubject WHERE student_id=" & DBText(StudentID)
            sdr = General.CreateReader(SQL)
            While sdr.Read()
                ' The subject value is read as a string and converted implicitly to Integer when
                ' it is stored in the array.
                SubjectArray(x) = sdr("subject").ToString
                x = x + 1
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills the student list from the search boxes. "StudentID" searches by index number. Any
    ''' other value searches by name: first and last name together, first name only, or otherwise
    ''' last name only. The last case also covers both boxes being empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Try
            ' Sets the ID query as the default; the branch below either sets it again or replaces
            ' it with a name query.
            SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    ' LIKE is applied to whatever DBText returns for the typed text; any wildcards
                    ' would have to come from that text or that helper.
                    SQL = "SELECT student_id,FirstName,LastName,OtherNames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            Dim lstRow As ListViewItem
            sdr = General.CreateReader(SQL)
            While sdr.Read()
                ' Column 0 holds the student ID, which Populateform later reads back through the
                ' item's Text.
                lstRow = lsbStudent.Items.Add(sdr("student_id").ToString)
                lstRow.SubItems.Add(sdr("FirstName").ToString & " " & sdr("LastName").ToString)
            End While
            ' HasRows is still valid after the read loop, so the message appears only when the
            ' query returned nothing.
            If Not sdr.HasRows Then
                MsgBox("No Records found", vbInformation, "ElneTec")
            End If
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads everything for the newly selected student. Populateform sets lblStudentID, which the
    ''' following steps use, so it must run first.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Populateform()
        GetDistinctAcademicYear(lblStudentID.Text)
        ClearDataGridViewContent()
        GetCummulativeRecord(lblStudentID.Text)
    End Sub
    ''' <summary>
    ''' Removes old rows before a rebuild so that GetCummulativeRecord can write from row 0. An
    ''' empty grid is left as it is.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            If dgvCummulative.RowCount > 0 Then
                dgvCummulative.Rows.Clear()
                dgvCummulative.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the subjects and details for each selected item. With several items selected, the last
    ''' one processed decides the labels and SubjectArray.
    ''' </summary>
    Private Sub Populateform()
        Dim drcCurrent As ListViewItem
        With lsbStudent.SelectedItems
            If .Count > 0 Then
                For Each drcCurrent In lsbStudent.SelectedItems
                    StudentSubjectCount(drcCurrent.Text)
                    StudentSubject(drcCurrent.Text)
                    GetStudentDetails(drcCurrent.Text)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets the ID, name and class labels from vwStudentClass. If the view returns several rows,
    ''' the last one read wins.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim SQL As String
        Dim sdr As SqlDataReader = Nothing
        Try
            SQL = "SELECT * FROM vwStudentClass WHERE student_id=" & DBText(StudentID)
            sdr = General.CreateReader(SQL)
            While sdr.Read
                lblStudentID.Text = sdr("student_id").ToString
                ' The name is shown in the order last, first, middle names, unlike the
                ' first-then-last order used in the student list.
                lblStudentName.Text = sdr("LastName").ToString & " " & sdr("FirstName").ToString & " " & sdr("middlenames").ToString
                lblClass.Text = sdr("ClassName").ToString
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stt As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(stt)
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the student list whenever a class is chosen, passing along the value General.DBCombo
    ''' returns for the combo.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim ClassName As String
        ClassName = General.DBCombo(cboClass)
        GetStudentInClass(ClassName)
    End Sub
    ''' <summary>
    ''' Lists the students of one class sorted by last name, showing the ID and the full name with
    ''' middle names. Errors here are logged but not mailed.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim SQL As String
        Dim sdr As SqlDataReader
        Dim lstRow As ListViewItem
        Dim s As Short
        Try
            ' The class value is inserted through DBNum, so it is compared as a number with the
            ' student table's class column.
            SQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            sdr = General.CreateReader(SQL)
            While sdr.Read()
                lstRow = lsbStudent.Items.Add(sdr("student_id").ToString)
                lstRow.SubItems.Add(sdr("FirstName").ToString & " " & sdr("middlenames").ToString & " " & sdr("LastName").ToString)
                s = s + 1
            End While
            sdr.Close()
            sdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim STT As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If Not sdr Is Nothing Then
                sdr.Close()
                sdr = Nothing
            End If
        End Try
    End Sub
    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then GetStudent("StudentID")
    End Sub

    Private Sub rtbFirstName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

#Region "Print"
    ''' <summary>
    ''' Shows the print dialog and, only if the user confirms, applies the chosen printer, sets
    ''' 40-hundredths-of-an-inch margins and builds a new grid printer for dgvCummulative. It
    ''' returns False on cancel so that neither the print nor the preview runs.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If
        MyPrintDocument.DocumentName = "Cummulative Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        ' Me.Text supplies the report title, so it carries the student name and class set in
        ' GetCummulativeRecord.
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvCummulative, MyPrintDocument, True, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Return True
    End Function
    ''' <summary>
    ''' Previews only after the setup succeeds. The dialog is disposed once it closes.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Prints straight to the printer chosen in SetupThePrinting; each page is produced by the
    ''' PrintPage handler.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then

            MyPrintDocument.Print()
        End If
    End Sub
    ''' <summary>
    ''' Draws one page per call. Setting HasMorePages when the grid printer reports more content
    ''' makes the print system call this handler again for the next page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As _
      System.Drawing.Printing.PrintPageEventArgs) _
       Handles MyPrintDocument.PrintPage
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub
#End Region

End Class

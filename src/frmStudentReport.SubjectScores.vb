' Drives the student list and the subject-score grid of the terminal report form. Selecting a
' student loads their details and photo, clears the grid, loads the grade system, optionally adds
' a core-subjects header row, then adds one row per subject before loading attendance, conduct and
' CA percentage. Column clicks sort the list and record the direction as a "> " or "< " prefix on
' the header held in m_SortingColumn. Grades and remarks come from matching a score against twenty
' lower/upper bands with their grade and remark fields. Option Compare Text makes the = and <>
' string tests below, such as the "Elective" check, case-insensitive.
Option Compare Text

Partial Public Class frmStudentReport
    Inherits System.Windows.Forms.Form

#Region "3.0 Variable Declarations"
#End Region
#Region "10.0 Report Procedures"
    ''' <summary>
    ''' The header text itself stores the sort state. For example, a first click on "Subject" sorts
    ''' ascending and shows "&gt; Subject". A second click on it finds the "&gt; " prefix, strips it
    ''' and shows "&lt; Subject" sorted descending. Clicking another column sorts that column
    ''' ascending and removes the prefix from the old header.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = _
            lsbStudent.Columns(e.Column)
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If

            ' Removes the two-character prefix added below, which assumes every header stored in
            ' m_SortingColumn got one at the branches that follow.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column

        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " + m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " + m_SortingColumn.Text
        End If


        ' A new sorter is built from the column index and direction on each click, and Sort
        ' applies it straight away.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()

    End Sub

    ''' <summary>
    ''' Each selected item loads details and photo in turn, so with several selected the last one
    ''' wins. The clearing and loading that follow run even with nothing selected.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        If lsbStudent.SelectedItems.Count > 0 Then
            For Each lsbitem As ListViewItem In lsbStudent.SelectedItems
                GetStudentDetails(lsbitem.Text)
                GetImage(lsbitem.Text)
            Next lsbitem
        End If

        ' Order matters: the grid is emptied and the grade bands are loaded before GetReport uses
        ' them. CreateCoreEntry must add its header before GetReport, which writes "CORE" into
        ' Rows(0).
        ClearContent()
        ClearDataGridViewContent()
        GetGradeSystem("")
        If SHS Then
            CreateCoreEntry()
        End If
        GetReport()
        GetAttendance()
        GetConduct()
        GetCAPercentage()
    End Sub

    ''' <summary>
    ''' Reads the student's photo bytes and shows them in picPhoto. A NULL column clears the
    ''' picture, and no matching row leaves the previous picture in place. Errors are logged and
    ''' emailed, and the reader is closed.
    ''' </summary>
    Private Sub GetImage(ByVal StudentID As String)
        Dim query As String
        Dim dr As SqlClient.SqlDataReader
        Try
            query = "SELECT Image FROM Student WHERE Student_ID=" & DBText(StudentID)
            dr = CreateReader(query)
            While dr.Read
                Dim oldImage As Image = picPhoto.Image
                If Not dr("Image") Is DBNull.Value Then
                    Dim imgbyte As Byte() = CType(dr("Image"), Byte())
                    ' The stream is left open because GDI+ needs the source stream for the
                    ' lifetime of an image created with Image.FromStream.
                    Dim ms As New System.IO.MemoryStream(imgbyte)
                    picPhoto.Image = Image.FromStream(ms)
                Else
                    picPhoto.Image = Nothing
                End If
                ' The previous image is disposed only after the PictureBox points to the new one,
                ' so the control never shows a disposed image.
                If Not oldImage Is Nothing Then oldImage.Dispose()
            End While
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_string As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(error_string)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Parses cboClass by fixed positions: three characters of grade name, one digit of class
    ''' number at index 4, and the section from index 6. For example, "ABC 2 X" gives "ABC", 2 and
    ''' "X", and lblClass shows "ABC 3 X". Text shorter than six characters or a non-digit at index
    ''' 4 throws here, because there is no Try block.
    ''' </summary>
    Private Sub GetPreviousClass()
        Dim CurrentClass As String = cboClass.Text
        Dim NewClass As String
        Dim GradeName As String
        Dim ClassNo As Int16
        Dim Section As String

        GradeName = CurrentClass.Substring(0, 3)
        ClassNo = CurrentClass.Substring(4, 1)
        Section = CurrentClass.Substring(6)
        ClassNo += 1
        NewClass = GradeName & " " & ClassNo & " " & Section
        lblClass.Text = NewClass
    End Sub

    ''' <summary>
    ''' Appends a frozen 26-pixel image column showing the delete icon through DefaultImageCell
    ''' cells. It stays visible only for the administrator group.
    ''' </summary>
    Private Sub GetIcons()
        Try
            Dim EditColumn As DataGridViewImageColumn = New DataGridViewImageColumn
            EditColumn.ImageLayout = DataGridViewImageCellLayout.Normal
            EditColumn.Image = My.Resources.delete_on
            EditColumn.CellTemplate = New DefaultImageCell
            dgvStudentReport.Columns.Add(EditColumn)
            EditColumn.Width = 26


            EditColumn.Frozen = True
            If Not General.LoggedInGroupID = enGroupID.Group_Administrator Then
                EditColumn.Visible = False
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_string As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(error_string)
        End Try
    End Sub


    ''' <summary>
    ''' Appends a "CORE SUBJECTS" header row with blank cells. CreateCells takes the grid's columns,
    ''' so the grid needs at least eight columns for indexes 0 to 7.
    ''' </summary>
    Private Sub CreateCoreEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim row As New DataGridViewRow
            row.CreateCells(Me.dgvStudentReport)
            With row
                .Cells(0).Value = ""
                .Cells(1).Value = "CORE SUBJECTS"
                .Cells(2).Value = ""
                .Cells(3).Value = ""
                .Cells(4).Value = ""
                .Cells(5).Value = ""
                .Cells(6).Value = ""
                .Cells(7).Value = ""
            End With
            Me.dgvStudentReport.Rows.Add(row)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_string As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(error_string)
        End Try
    End Sub


    ''' <summary>
    ''' Appends the "ELECTIVE SUBJECTS" header row. GetReport calls it once, just before the first
    ''' elective subject row is added.
    ''' </summary>
    Private Sub CreateElectiveEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim row As New DataGridViewRow
            row.CreateCells(Me.dgvStudentReport)
            With row
                .Cells(0).Value = ""
                .Cells(1).Value = "ELECTIVE SUBJECTS"
                .Cells(2).Value = ""
                .Cells(3).Value = ""
                .Cells(4).Value = ""
                .Cells(5).Value = ""
                .Cells(6).Value = ""
                .Cells(7).Value = ""
            End With
            Me.dgvStudentReport.Rows.Add(row)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_string As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(error_string)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid with one row per subject for the selected student, year and term. It picks
    ''' each row's grade and remark from the bands, and it sets the average score, class position
    ''' and the shared ClassName and PercentageUsed fields.
    ''' </summary>
    Private Sub GetReport()
        Dim query As String
        Dim dr As SqlClient.SqlDataReader
        Dim Grade As String
        Dim grandtotal As Decimal
        Dim OA As Decimal
        Dim subjectcount As Int16
        Dim tempgrade As Int16 = 1
        ' One-shot flag: 1 until the elective header has been inserted, then 0.
        Dim tempelectivegrade As Int16 = 1
        dgvStudentReport.AllowUserToAddRows = True
        ' When SHS is set, Rows(0) is the core header added by CreateCoreEntry, and its first cell
        ' is labelled "CORE".
        dgvStudentReport.Rows(0).Cells(0).Value = "CORE"
        Try
            Me.Text = cboTerm.Text & " - " & cboAcademicYear.Text & " Terminal Report : " & Me.lblStudentName.Text & " (" & cboClass.Text & ")"
            ' Rows are ordered by category, so all core subjects come before elective ones. That
            ' order is what lets a single elective header be inserted at the point where the
            ' categories change.
            query = "SELECT dbo.continuousassessment.AcademicYear, dbo.continuousassessment.Term,dbo.continuousassessment.Class, dbo.continuousassessment.Remark,dbo.continuousassessment.Totalclassscore,dbo.continuousassessment.ID,dbo.continuousassessment.overalltotalpercentage,dbo.continuousassessment.endoftermscorepercentage,dbo.continuousassessment.TotalClassScorePercentage,dbo.continuousassessment.Program,dbo.continuousassessment.positions,dbo.continuousassessment.classposition,dbo.subject.subjectname,dbo.subject.category,dbo.Student.student_ID FROM dbo.continuousassessment INNER JOIN dbo.Student ON dbo.continuousassessment.Student_ID = dbo.Student.student_ID INNER JOIN dbo.subject ON dbo.continuousassessment.Subject = dbo.subject.subjectID WHERE dbo.Student.student_id = " & DBText(Me.lblStudentID.Text) & " AND academicyear = " & DBText(cboAcademicYear.Text) & " AND term = " & DBText(Me.cboTerm.Text) & " order by category asc"
            dr = CreateReader(query)
            While dr.Read
                ' A NULL overall percentage becomes 0 here, so that row gets no recomputed total
                ' below.
                Dim overalltotaltemp As Decimal = Math.Round(IIf(Not dr("overalltotalpercentage") Is DBNull.Value, dr("overalltotalpercentage"), 0))
                If Not overalltotaltemp = 0 Then
                    With dr
                        Dim exampercentage As Decimal = DBGetDecimal(.Item("endoftermscorepercentage"))
                        Dim cournotpercentage As Decimal = DBGetDecimal(.Item("totalclassscorepercentage"))
                        ' The grade score is the exam percentage plus the rounded class-score
                        ' percentage, stored as an Integer. For example, 45.6 + Round(27.4) =
                        ' 72.6, which becomes 73. The grid still shows the stored overall
                        ' percentage, not this value.
                        Dim intTotal As Integer = exampercentage + Math.Round(cournotpercentage)
                        overalltotaltemp = intTotal
                    End With
                End If
                Me.lblAverageScore.Text = ""
                ' Every band is tested with no early exit, so if bands overlap, the last matching
                ' band sets Grade.
                If Not dr("overalltotalpercentage") Is DBNull.Value Then
                    If overalltotaltemp >= lower1 And overalltotaltemp <= upper1 Then
                        Grade = grade1
                    End If
                    If overalltotaltemp >= lower2 And overalltotaltemp <= upper2 Then
                        Grade = grade2
                    End If
                    If overalltotaltemp >= lower3 And overalltotaltemp <= upper3 Then
                        Grade = grade3
                    End If
                    If overalltotaltemp >= lower4 And overalltotaltemp <= upper4 Then
                        Grade = grade4
                    End If
                    If overalltotaltemp >= lower5 And overalltotaltemp <= upper5 Then
                        Grade = grade5
                    End If
                    If overalltotaltemp >= lower6 And overalltotaltemp <= upper6 Then
                        Grade = grade6
                    End If
                    If overalltotaltemp >= lower7 And overalltotaltemp <= upper7 Then
                        Grade = grade7
                    End If
                    If overalltotaltemp >= lower8 And overalltotaltemp <= upper8 Then
                        Grade = grade8
                    End If
                    If overalltotaltemp >= lower9 And overalltotaltemp <= upper9 Then
                        Grade = grade9
                    End If

                    If overalltotaltemp >= lower10 And overalltotaltemp <= upper10 Then
                        Grade = grade10
                    End If
                    If overalltotaltemp >= lower11 And overalltotaltemp <= upper11 Then
                        Grade = grade11
                    End If
                    If overalltotaltemp >= lower12 And overalltotaltemp <= upper12 Then
                        Grade = grade12
                    End If
                    If overalltotaltemp >= lower13 And overalltotaltemp <= upper13 Then
                        Grade = grade13
                    End If
                    If overalltotaltemp >= lower14 And overalltotaltemp <= upper14 Then
                        Grade = grade14
                    End If
                    If overalltotaltemp >= lower15 And overalltotaltemp <= upper15 Then
                        Grade = grade15
                    End If
                    If overalltotaltemp >= lower16 And overalltotaltemp <= upper16 Then
                        Grade = grade16
                    End If
                    If overalltotaltemp >= lower17 And overalltotaltemp <= upper17 Then
                        Grade = grade17
                    End If
                    If overalltotaltemp >= lower18 And overalltotaltemp <= upper18 Then
                        Grade = grade18
                    End If
                    If overalltotaltemp >= lower19 And overalltotaltemp <= upper19 Then
                        Grade = grade19
                    End If
                    If overalltotaltemp >= lower20 And overalltotaltemp <= upper20 Then
                        Grade = grade20
                    End If
                Else
                    ' A NULL overall percentage gives a blank grade, and because of the check at
                    ' the remark step it also gives a blank remark.
                    Grade = ""
                End If


                Me.dgvStudentReport.AllowUserToAddRows = True
                Dim row As New DataGridViewRow
                row.CreateCells(Me.dgvStudentReport)
                With row
                    .Cells(0).Value = DBGetInteger(dr("ID"))
                    .Cells(1).Value = DBGetText(dr("subjectname"))
                    ' The "0.##" format drops trailing zeros, so 72.50 shows as "72.5". A NULL
                    ' value passes "" through and shows blank.
                    .Cells(2).Value = String.Format("{0:0.##}", IIf(Not dr("TotalClassScorePercentage") Is DBNull.Value, DBGetDecimal(dr("TotalClassScorePercentage")), ""))
                    .Cells(3).Value = String.Format("{0:0.##}", IIf(Not dr("Endoftermscorepercentage") Is DBNull.Value, DBGetDecimal(dr("Endoftermscorepercentage")), ""))
                    .Cells(4).Value = String.Format("{0:0.##}", IIf(Not dr("OverAllTotalPercentage") Is DBNull.Value, DBGetDecimal(dr("OverAllTotalPercentage")), ""))
                    .Cells(5).Value = IIf(Grade = String.Empty, "", Grade)
                    .Cells(6).Value = DBGetText(dr("positions"))
                    ' Only numeric overall cells add to grandtotal, while subjectcount counts
                    ' every row. For example, 70, 80 and a blank give 150 / 3 = 50.
                    If IsNumeric(.Cells(4).Value) Then
                        grandtotal += .Cells(4).Value
                    End If

                    ' The remark uses the displayed overall percentage, converted back from the
                    ' cell text, while Grade came from the recomputed total.
                    If Grade <> String.Empty Then .Cells(7).Value = GetRemark(.Cells(4).Value)
                    ' The header is added before this subject's row, which is added after the With
                    ' block, so it sits above the first elective subject.
                    If DBGetText(dr("Category")) = "Elective" Then
                        If tempelectivegrade = 1 Then
                            CreateElectiveEntry()
                            tempelectivegrade = 0
                        End If
                    End If
                    ' Both shared fields are overwritten on every row, so they end with the last
                    ' row's values. PercentageUsed falls back to 5 when Program is NULL.
                    ClassName = DBGetInteger(dr("Class"))
                    PercentageUsed = IIf(Not dr("Program") Is DBNull.Value, DBGetDecimal(dr("Program")), "5")
                End With
                Me.dgvStudentReport.Rows.Add(row)
                ' Overwritten on every row, so the label shows the last row's class position.
                lblPosition.Text = DBGetInteger(dr("classposition"))
                subjectcount += 1
            End While
            ' Adding rows is switched off only after a successful fill. The error path leaves the
            ' setting as it was.
            Me.dgvStudentReport.AllowUserToAddRows = False
            dr.Close()
            dr = Nothing
            If subjectcount > 0 Then
                ' The average is rounded to two places and is shown only when at least one subject
                ' row was read. Otherwise the label stays blank from the loop's reset or its
                ' previous text.
                Me.lblAverageScore.Text = Math.Round(grandtotal / subjectcount, 2)
            End If
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim error_string As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(error_string)
            ' The reader is closed if the failure happened after it was opened.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Tests the bands in order and returns the remark of the first match, whereas GetReport lets
    ''' the last matching band win. Any exception returns an empty string.
    ''' </summary>
    Private Function GetRemark(ByVal Score As Decimal) As String
        Dim Remark As String
        Try
            If Score >= lower1 And Score <= upper1 Then
                Remark = Remark1
                Return Remark
            End If
            If Score >= lower2 And Score <= upper2 Then
                Remark = Remark2
                Return Remark
            End If
            If Score >= lower3 And Score <= upper3 Then
                Remark = Remark3
                Return Remark
            End If
            If Score >= lower4 And Score <= upper4 Then
                Remark = Remark4
                Return Remark
            End If
            If Score >= lower5 And Score <= upper5 Then
                Remark = Remark5
                Return Remark
            End If
            If Score >= lower6 And Score <= upper6 Then
                Remark = Remark6
                Return Remark
            End If
            If Score >= lower7 And Score <= upper7 Then
                Remark = Remark7
                Return Remark
            End If
            If Score >= lower8 And Score <= upper8 Then
                Remark = Remark8
                Return Remark
            End If
            If Score >= lower9 And Score <= upper9 Then
                Remark = Remark9
                Return Remark
            End If

            If Score >= lower10 And Score <= upper10 Then
                Remark = Remark10
                Return Remark
            End If
            If Score >= lower11 And Score <= upper11 Then
                Remark = Remark11
                Return Remark
            End If
            If Score >= lower12 And Score <= upper12 Then
                Remark = Remark12
                Return Remark
            End If
            If Score >= lower13 And Score <= upper13 Then
                Remark = Remark13
                Return Remark
            End If
            If Score >= lower14 And Score <= upper14 Then
                Remark = Remark14
                Return Remark
            End If
            If Score >= lower15 And Score <= upper15 Then
                Remark = Remark15
                Return Remark
            End If
            If Score >= lower16 And Score <= upper16 Then
                Remark = Remark16
                Return Remark
            End If
            If Score >= lower17 And Score <= upper17 Then
                Remark = Remark17
                Return Remark
            End If
            If Score >= lower18 And Score <= upper18 Then
                Remark = Remark18
                Return Remark
            End If
            If Score >= lower19 And Score <= upper19 Then
                Remark = Remark19
                Return Remark
            End If
            If Score >= lower20 And Score <= upper20 Then
                Remark = Remark20
                Return Remark
            End If
            ' Reached only when no band matches. Remark was never assigned, so Nothing is
            ' returned.
            Return Remark
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

#End Region


End Class

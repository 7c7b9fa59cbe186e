Option Compare Text
''' <summary>
''' Form for looking up a past student and showing one term's report. A search fills lsbStudent, and
''' selecting a student fills the header labels and rebuilds dgvStudentReport. Printing copies the
''' grid into PrintStudentReport. The grade band fields below are state shared across methods:
''' GetGradeSystem must fill them before GetReport and GetRemark read them, and every rebuild path
''' calls it first.
''' </summary>
Public Class frmFindPastStudentReport

    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Used by every catch block in the form to log the exception message and stack trace before
    ''' the same text is passed to General.SendEmail.
    ''' </summary>
    Dim el As ErrorLogger
    ''' <summary>
    ''' Grade letters for twenty bands. GetGradeSystem fills band n from the n-th row the grade
    ''' table returns, and rows past the twentieth are ignored. A band with no row keeps its earlier
    ''' value, which is Nothing before the first load.
    ''' </summary>
    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String
    ''' <summary>
    ''' Inclusive lower bounds of the bands, compared with &gt;=. Bands that were never loaded stay
    ''' at 0, so they only match a score of exactly 0.
    ''' </summary>
    Dim lower1 As Decimal
    Dim lower2 As Decimal
    Dim lower3 As Decimal
    Dim lower4 As Decimal
    Dim lower5 As Decimal
    Dim lower6 As Decimal
    Dim lower7 As Decimal
    Dim lower8 As Decimal
    Dim lower9 As Decimal
    Dim lower10 As Decimal
    Dim lower11 As Decimal
    Dim lower12 As Decimal
    Dim lower13 As Decimal
    Dim lower14 As Decimal
    Dim lower15 As Decimal
    Dim lower16 As Decimal
    Dim lower17 As Decimal
    Dim lower18 As Decimal
    Dim lower19 As Decimal
    Dim lower20 As Decimal

    ''' <summary>
    ''' Inclusive upper bounds, compared with &lt;=. A score equal to one band's upper and the next
    ''' band's lower matches both. GetReport keeps the later band's grade in that case.
    ''' </summary>
    Dim upper1 As Decimal
    Dim upper2 As Decimal
    Dim upper3 As Decimal
    Dim upper4 As Decimal
    Dim upper5 As Decimal
    Dim upper6 As Decimal
    Dim upper7 As Decimal
    Dim upper8 As Decimal
    Dim upper9 As Decimal
    Dim upper10 As Decimal
    Dim upper11 As Decimal
    Dim upper12 As Decimal
    Dim upper13 As Decimal
    Dim upper14 As Decimal
    Dim upper15 As Decimal
    Dim upper16 As Decimal
    Dim upper17 As Decimal
    Dim upper18 As Decimal
    Dim upper19 As Decimal
    Dim upper20 As Decimal

    ''' <summary>
    ''' Comment text for each band. GetRemark returns it for the remark column, while
    ''' grade1..grade20 feed the grade column.
    ''' </summary>
    Dim Remark1 As String
    Dim Remark2 As String
    Dim Remark3 As String
    Dim Remark4 As String
    Dim Remark5 As String
    Dim Remark6 As String
    Dim Remark7 As String
    Dim Remark8 As String
    Dim Remark9 As String
    Dim Remark10 As String
    Dim Remark11 As String
    Dim Remark12 As String
    Dim Remark13 As String
    Dim Remark14 As String
    Dim Remark15 As String
    Dim Remark16 As String
    Dim Remark17 As String
    Dim Remark18 As String
    Dim Remark19 As String
    Dim Remark20 As String
    ''' <summary>
    ''' Header currently sorted on. Its text carries a two-character "&gt; " or "&lt; " prefix,
    ''' which lsbStudent_ColumnClick strips before moving the marker to another column.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Years must be loaded before the current academic year is written into the combo text. The
    ''' delete image column is added once here, so it exists before any report row is created with
    ''' CreateCells.
    ''' </summary>
    Private Sub frmFindPastStudentReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetIcons()
        cboTerm.Text = General.CurrentTerm
        cboAcademicYear.Text = General.CurrentAcademicYear
    End Sub

    ''' <summary>
    ''' Empties the grid before a rebuild. When rows exist it clears them and turns the new-row
    ''' placeholder back on, because GetReport turns it off when it finishes.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvStudentReport.Visible = True
            If dgvStudentReport.RowCount > 0 Then
                dgvStudentReport.Rows.Clear()
                dgvStudentReport.AllowUserToAddRows = True
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the students of one class from the student table, not OldStudents. Each item shows the
    ''' id, plus first, middle and last names, ordered by last name.
    ''' </summary>
    Private Sub GetStudentInClass(classname As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim dtrStudents As SqlClient.SqlDataReader
        Dim itmX As ListViewItem
        'Populate list of students in class
        Try
            strSQL = "SELECT studentid,firstname,lastname,middlenames FROM student " &
            "WHERE class=" & General.DBNum(classname) & " ORDER BY lastname asc"
            dtrStudents = General.CreateReader(strSQL)

            Do Until dtrStudents.Read = False

                ' The item text is the id, which lsbStudent_SelectedIndexChanged passes on to
                ' GetStudentDetails. The full name goes in the second column.
                itmX = lsbStudent.Items.Add(dtrStudents("studentid").ToString)
                itmX.SubItems.Add(dtrStudents("FirstName").ToString & " " & dtrStudents("middlenames").ToString & " " & dtrStudents("LastName").ToString)
            Loop
            dtrStudents.Close()
            dtrStudents = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If dtrStudents IsNot Nothing Then
                dtrStudents.Close()
                dtrStudents = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Fills the year combo with one ListItemData per academic year, newest id first. Only runs of
    ''' the same year in consecutive rows are collapsed. Example: rows Y2/5, Y2/4, Y1/3 give two
    ''' items, Y2 carrying id 5 and Y1 carrying id 3.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim strSQL As String
        Dim objDataReader As SqlClient.SqlDataReader
        Dim academicyear As String
        Try
            cboAcademicYear.Items.Clear()
            strSQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            objDataReader = General.CreateReader(strSQL)
            Do Until objDataReader.Read = False


                ' academicyear starts as Nothing, which VB compares as an empty string. The first
                ' row is therefore added unless its year text is blank.
                If academicyear <> objDataReader("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(objDataReader("academicyear"), objDataReader("id")))
                    academicyear = objDataReader("academicyear").ToString
                End If
            Loop
            objDataReader.Close()
            objDataReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Searches OldStudents either by exact id from rtbIndexNo or by name patterns passed to LIKE.
    ''' Each hit is listed as the id, plus last, first and middle names.
    ''' </summary>
    Private Sub GetStudent(StudentType As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim oDataReader As SqlClient.SqlDataReader
        Dim itmX As ListViewItem
        'Populate list of students in class
        Try
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM OldStudents WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname FROM OldStudents WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            Else
                ' If both name boxes are filled, both names are matched. If only the first name is
                ' filled, that name alone is matched. In every other case, including both boxes
                ' empty, the last-name query runs.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames FROM OldStudents WHERE FirstName like " _
                & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY student_id"

                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM OldStudents WHERE FirstName like " _
                    & General.DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM OldStudents WHERE LastName like " _
                    & General.DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If

            End If
            ' The returned reader must be closed on both paths, so it is released at the end of
            ' the loop and again in the catch block if it was opened.
            oDataReader = General.CreateReader(strSQL)

            Do Until oDataReader.Read = False

                itmX = lsbStudent.Items.Add(oDataReader("student_id").ToString)
                ' The name order here is last, first, middle, unlike GetStudentInClass, which
                ' shows first, middle, last.
                itmX.SubItems.Add(oDataReader("LastName").ToString & " " & oDataReader("FirstName").ToString & " " & oDataReader("middlenames").ToString)
            Loop

            ' HasRows reports whether the result had any rows regardless of how many were read. It
            ' is checked after the loop, so the message shows only for an empty result.
            If oDataReader.HasRows = False Then

                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            oDataReader.Close()
            oDataReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)


            If oDataReader IsNot Nothing Then
                oDataReader.Close()
                oDataReader = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Fills the header labels for one past student. It then picks a contact: the father if
    ''' tblFather has a row for the ParentID, otherwise the mother, otherwise the guardian,
    ''' otherwise blanks.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim strsql As String

        Dim objDataReader As SqlClient.SqlDataReader
        Dim rr1 As Boolean
        Dim rr2 As Boolean
        Dim rr3 As Boolean
        Dim objvalue As Object
        Try
            ' A past student is in OldStudents, with the class and programme the student left with.
            Dim cmd As New SqlClient.SqlCommand("SELECT student_ID AS studentid,LastName,FirstName,middlenames,ClassName,no_on_roll,Program_name,ParentID FROM OldStudents" &
                " INNER JOIN class ON OldStudents.class=class.classID LEFT OUTER JOIN programs ON OldStudents.program=programs.id WHERE student_ID=@id", General.HyperplusDB, General.HoldTransaction)
            ' The id is sent as a command parameter rather than spliced into the SQL. The command
            ' runs on General's shared connection and transaction.
            cmd.Parameters.AddWithValue("@id", StudentID)
            ' The class join is inner, so a student whose class id has no class row is not found.
            ' The programme join is outer, so a missing programme only leaves that label blank.
            objDataReader = cmd.ExecuteReader()

            ' If several rows match, the labels end with the last row's values. If none match,
            ' they keep the previous student's values, including lblParentID, which the parent
            ' lookups below then use.
            Do Until objDataReader.Read = False

                objvalue = objDataReader("studentid")
                lblStudentID.Text = General.DBGetText(objvalue)

                lblStudentName.Text = General.DBGetText(objDataReader("LastName")) & " " _
                & General.DBGetText(objDataReader("FirstName")) & " " & General.DBGetText(objDataReader("middlenames"))

                lblClass.Text = General.DBGetText(objDataReader("ClassName"))
                lblClassSize.Text = General.DBGetText(objDataReader("no_on_roll"))
                lblProgramme.Text = General.DBGetText(objDataReader("Program_name"))
                lblParentID.Text = General.DBGetText(objDataReader("ParentID"))
            Loop

            objDataReader.Close()
            objDataReader = Nothing

            ' Three existence checks, one per contact table, run against lblParentID before any
            ' details are read. Their results decide which table the branch below reads.
            strsql = "SELECT Stu_ParentID FROM tblFather WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
            objDataReader = General.CreateReader(strsql)
            rr1 = objDataReader.HasRows
            objDataReader.Close()
            objDataReader = Nothing

            strsql = "SELECT Stu_ParentID FROM tblMother WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
            objDataReader = General.CreateReader(strsql)
            rr2 = objDataReader.HasRows
            objDataReader.Close()
            objDataReader = Nothing

            strsql = "SELECT Stu_ParentID FROM tblGuardian WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
            objDataReader = General.CreateReader(strsql)
            rr3 = objDataReader.HasRows
            objDataReader.Close()
            objDataReader = Nothing

            ' The father takes precedence over the mother and the guardian when several exist. If
            ' the chosen table has several rows for the ParentID, the last row's name and address
            ' remain.
            If rr1 Then
                strsql = "SELECT F_Title,FatherFirstName,FatherLastName,F_PostalAddress FROM tblFather WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
                objDataReader = General.CreateReader(strsql)
                Do Until objDataReader.Read = False

                    objvalue = objDataReader("FatherFirstName")
                    lblParentName.Text = General.DBGetText(objvalue) & " " & General.DBGetText(objDataReader("FatherLastName"))
                    objvalue = objDataReader("F_PostalAddress")
                    lblPostalAddress.Text = General.DBGetText(objvalue)
                Loop

                objDataReader.Close()
                objDataReader = Nothing
            ElseIf rr2 Then
                strsql = "SELECT M_Title,MotherFirstName,MotherLastName,M_PostalAddress FROM tblMother WHERE Stu_ParentID=" & General.DBText(lblParentID.Text)
                objDataReader = General.CreateReader(strsql)
                Do Until objDataReader.Read = False

                    objvalue = objDataReader("MotherFirstName")
                    lblParentName.Text = General.DBGetText(objvalue) & " " & General.DBGetText(objDataReader("MOtherLastName"))
                    objvalue = objDataReader("M_PostalAddress")
                    lblPostalAddress.Text = General.DBGetText(objvalue)
                Loop

                objDataReader.Close()
                objDataReader = Nothing
            ElseIf rr3 Then
                ' The guardian lookup uses Receipt.Query, with the ParentID as the value for @p0,
                ' and loops over the returned DataTable rows. The two other branches use a reader
                ' instead.
                For Each guardian As DataRow In Receipt.Query("SELECT G_FirstName,G_LastName,G_PostAddress FROM tblGuardian WHERE Stu_ParentID=@p0", lblParentID.Text).Rows
                    lblParentName.Text = General.DBGetText(guardian("G_FirstName")) & " " & General.DBGetText(guardian("G_LastName"))
                    lblPostalAddress.Text = General.DBGetText(guardian("G_PostAddress"))
                Next
            Else
                ' Clearing both labels stops the previous student's contact from showing for
                ' someone with no contact row.
                lblParentName.Text = ""
                lblPostalAddress.Text = ""
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)

            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If

        End Try
    End Sub

    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        ' MoveNext takes the direction as a string and acts only on the exact values "previous"
        ' and "next".
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Moves the selection one place from the first selected item. It does nothing when nothing is
    ''' selected or when the selection is already at the end it would move past. Selecting raises
    ''' lsbStudent_SelectedIndexChanged, which reloads the report.
    ''' </summary>
    Private Sub MoveNext(move)
        With lsbStudent
            If .SelectedItems.Count = 0 Then
                Exit Sub
            End If
            ' SelectedIndices(0) goes through ToString and back to Integer by implicit conversion.
            ' The index value is unchanged by this round trip.
            Dim indx As Integer = .SelectedIndices(0).ToString
            If indx = -1 Then Exit Sub

            ' The empty branch means "previous" at index 0 does nothing. Example: with 5 items and
            ' index 4 selected, "next" does nothing and "previous" selects index 3.
            If indx = 0 Then

            Else
                If move = "previous" Then
                    Dim indxPrev As Integer = indx - 1
                    .Items.Item(indxPrev).Selected = True
                End If
            End If
            ' The same pattern applies at the end: with the last item selected, "next" is ignored.
            If indx = .Items.Count - 1 Then

            Else
                If move = "next" Then
                    Dim indxNext As Integer = indx + 1
                    .Items.Item(indxNext).Selected = True
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Selects the last item, which raises lsbStudent_SelectedIndexChanged and loads that student.
    ''' An empty list is skipped to avoid indexing -1.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim indx As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items(indx).Selected = True
    End Sub

    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        ' The guard keeps Items(0) from being read on an empty list.
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
    End Sub

    Private Sub btnSearchName_Click(sender As Object, e As EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the id box runs the id search directly.
            GetStudent("StudentID")
        End If
    End Sub
    Private Sub rtbFirstName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the first-name box only moves focus to the last-name box. Typing both names
            ' and pressing Enter in each runs the name search once.
            rtbLastName.Focus()
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then

            GetStudent("StudentName")

        End If
    End Sub

    ''' <summary>
    ''' Clicking the sorted column again flips its direction, and clicking a different column starts
    ''' ascending. Example: Name becomes "&gt; Name" (ascending), a second click gives "&lt; Name"
    ''' (descending), and a third click gives "&gt; Name" again.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' The direction is read back from the header's own prefix, so the header text must
                ' keep exactly that two-character marker.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If

            ' The old marker is removed with Substring(2) before any new prefix is added. This
            ' stops prefixes piling up when the same column is clicked again.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column

        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' Create a comparer.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort.
        lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Loads the selected student's details, then rebuilds the grid in a fixed order. It clears the
    ''' grid, loads the grade bands, adds the CORE SUBJECTS header, then adds the report rows. When
    ''' nothing is selected the rebuild still runs for whatever id is already in lblStudentID.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim itmX As ListViewItem
        Dim objCollection As ListView.SelectedListViewItemCollection


        objCollection = lsbStudent.SelectedItems
        If objCollection.Count > 0 Then
            For Each itmX In objCollection
                lblStudentID.Text = itmX.Text
                GetStudentDetails(itmX.Text)
            Next
        End If
        ClearDataGridViewContent()
        GetGradeSystem("")
        CreateCoreEntry()
        GetReport()

    End Sub
    ''' <summary>
    ''' Adds the image column used for deleting a report row. Its cell template is DefaultImageCell,
    ''' so the new-row placeholder shows the add image rather than the delete image.
    ''' </summary>
    Private Sub GetIcons()
        Try


            Dim ImageCol As New DataGridViewImageColumn


            ImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
            ImageCol.Image = My.Resources.delete_on
            ImageCol.CellTemplate = New DefaultImageCell
            dgvStudentReport.Columns.Add(ImageCol)
            ImageCol.Width = 26
            ' Freezing keeps the column in view during horizontal scrolling. Non-administrators
            ' get it hidden, so they see no delete icon.
            ImageCol.Frozen = True
            If General.LoggedInGroupID <> enGroupID.Group_Administrator Then
                ImageCol.Visible = False
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the header row labelled CORE SUBJECTS, with the other cells blank. GetReport later
    ''' writes CORE into cell 0 of row 0. The delete handler skips any row whose cell 1 holds this
    ''' label.
    ''' </summary>
    Private Sub CreateCoreEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim row As New DataGridViewRow()
            ' CreateCells builds one cell per grid column, including the image column, so the row
            ' matches the grid's layout.
            row.CreateCells(dgvStudentReport)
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
            dgvStudentReport.Rows.Add(row)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Same as CreateCoreEntry but with the label ELECTIVE SUBJECTS. GetReport calls it once,
    ''' before adding the first Elective subject row, so the header sits above that group.
    ''' </summary>
    Private Sub CreateElectiveEntry()
        dgvStudentReport.AllowUserToAddRows = True
        Try
            Dim row As New DataGridViewRow()
            row.CreateCells(dgvStudentReport)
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
            dgvStudentReport.Rows.Add(row)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the student's CAPastStudents scores for the chosen year and term and appends one grid
    ''' row per subject. The grade comes from the band fields and the remark from GetRemark, so
    ''' GetGradeSystem must run first.
    ''' </summary>
    Private Sub GetReport()

        Dim remarks As String
        Dim dtrStudentsPrimary As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim SummativeScore As Decimal
        Dim corecount As Short = 1
        Dim electivecount As Short = 1

        dgvStudentReport.AllowUserToAddRows = True
        ' Writes into whatever row 0 is at this point. That is the CORE SUBJECTS header when
        ' CreateCoreEntry has just run.
        dgvStudentReport.Rows(0).Cells(0).Value = "CORE"
        Try
            Me.Text = cboTerm.Text & " - " & cboAcademicYear.Text & " Terminal Report : " & lblStudentName.Text
            ' Rows come back ascending by category, so each category's rows are adjacent. This
            ' lets a single elective header be inserted at the first Elective row.
            strSQL = "SELECT dbo.CAPastStudents.AcademicYear, dbo.CAPastStudents.Term,dbo.CAPastStudents.Class, dbo.CAPastStudents.Remark,dbo.CAPastStudents.Totalclassscore,dbo.CAPastStudents.ID,dbo.CAPastStudents.overalltotalpercentage,dbo.CAPastStudents.endoftermscorepercentage,dbo.CAPastStudents.TotalClassScorePercentage,dbo.CAPastStudents.positions,dbo.subject.subjectname,dbo.subject.category,dbo.OldStudents.student_id" _
            & " FROM dbo.CAPastStudents INNER JOIN dbo.OldStudents ON dbo.CAPastStudents.student_id = dbo.oldStudents.student_id INNER JOIN dbo.subject ON dbo.CAPastStudents.Subject = dbo.subject.subjectID WHERE dbo.OldStudents.student_id = " & General.DBText(lblStudentID.Text) & " AND academicyear = " & General.DBText(cboAcademicYear.Text) & " AND term = " & General.DBText(cboTerm.Text) & " order by category asc"

            dtrStudentsPrimary = General.CreateReader(strSQL)

            Do Until dtrStudentsPrimary.Read = False
                ' A null overall percentage becomes 0. Otherwise it is rounded, and if non-zero it
                ' is replaced by the end-of-term percentage plus the rounded class percentage,
                ' passed through CInt. Example: 45.4 + Round(28.4) = 73.4 → 73. An overall value
                ' of 0.4 rounds to 0, so the sum is skipped.
                SummativeScore = Math.Round(IIf(dtrStudentsPrimary("overalltotalpercentage") Is System.DBNull.Value, 0, dtrStudentsPrimary("overalltotalpercentage")))
                If SummativeScore <> 0 Then

                    SummativeScore = CInt(General.DBGetDecimal(dtrStudentsPrimary("endoftermscorepercentage")) + Math.Round(General.DBGetDecimal(dtrStudentsPrimary("totalclassscorepercentage"))))
                End If

                ' A null overall percentage gives a blank grade. Otherwise all twenty bands are
                ' tested and the last band containing the score wins. If none contains it, remarks
                ' keeps the previous row's grade, or Nothing on the first row.
                If dtrStudentsPrimary("overalltotalpercentage") IsNot System.DBNull.Value Then
                    If SummativeScore >= lower1 And SummativeScore <= upper1 Then
                        remarks = grade1
                    End If
                    If SummativeScore >= lower2 And SummativeScore <= upper2 Then
                        remarks = grade2
                    End If
                    If SummativeScore >= lower3 And SummativeScore <= upper3 Then
                        remarks = grade3
                    End If
                    If SummativeScore >= lower4 And SummativeScore <= upper4 Then
                        remarks = grade4
                    End If
                    If SummativeScore >= lower5 And SummativeScore <= upper5 Then
                        remarks = grade5
                    End If
                    If SummativeScore >= lower6 And SummativeScore <= upper6 Then
                        remarks = grade6
                    End If
                    If SummativeScore >= lower7 And SummativeScore <= upper7 Then
                        remarks = grade7
                    End If
                    If SummativeScore >= lower8 And SummativeScore <= upper8 Then
                        remarks = grade8
                    End If
                    If SummativeScore >= lower9 And SummativeScore <= upper9 Then
                        remarks = grade9
                    End If
                    If SummativeScore >= lower10 And SummativeScore <= upper10 Then
                        remarks = grade10
                    End If
                    If SummativeScore >= lower11 And SummativeScore <= upper11 Then
                        remarks = grade11
                    End If

                    If SummativeScore >= lower12 And SummativeScore <= upper12 Then
                        remarks = grade12
                    End If
                    If SummativeScore >= lower13 And SummativeScore <= upper13 Then
                        remarks = grade13
                    End If
                    If SummativeScore >= lower14 And SummativeScore <= upper14 Then
                        remarks = grade14
                    End If
                    If SummativeScore >= lower15 And SummativeScore <= upper15 Then
                        remarks = grade15
                    End If
                    If SummativeScore >= lower16 And SummativeScore <= upper16 Then
                        remarks = grade16
                    End If

                    If SummativeScore >= lower17 And SummativeScore <= upper17 Then
                        remarks = grade17
                    End If
                    If SummativeScore >= lower18 And SummativeScore <= upper18 Then
                        remarks = grade18
                    End If
                    If SummativeScore >= lower19 And SummativeScore <= upper19 Then
                        remarks = grade19
                    End If
                    If SummativeScore >= lower20 And SummativeScore <= upper20 Then
                        remarks = grade20
                    End If
                Else
                    remarks = ""
                End If

                dgvStudentReport.AllowUserToAddRows = True
                Dim row As New DataGridViewRow()
                row.CreateCells(dgvStudentReport)
                With row
                    ' Cell layout: 0 is the CAPastStudents ID, used for deletion, and 1 is the
                    ' subject. Cells 2 to 4 hold the class, exam and total percentages, 5 the
                    ' grade, 6 the position and 7 the remark.
                    .Cells(0).Value = General.DBGetInteger(dtrStudentsPrimary("ID"))
                    .Cells(1).Value = General.DBGetText(dtrStudentsPrimary("subjectname"))
                    ' The format {0:0.##} shows up to two decimals without trailing zeros. For
                    ' example, 28.40 shows as 28.4 and 70.00 as 70.
                    .Cells(2).Value = String.Format("{0:0.##}", General.DBGetDecimal(dtrStudentsPrimary("totalclassscorepercentage")))
                    .Cells(3).Value = String.Format("{0:0.##}", General.DBGetDecimal(dtrStudentsPrimary("endoftermscorepercentage")))

                    ' The displayed total is the unrounded sum, so it can differ from the score
                    ' used for the grade. Example: 45.4 and 28.4 show 73.8, while the grade was
                    ' chosen for 73.
                    .Cells(4).Value = String.Format("{0:0.##}", General.DBGetDecimal(dtrStudentsPrimary("endoftermscorepercentage")) + General.DBGetDecimal(dtrStudentsPrimary("totalclassscorepercentage")))

                    ' In VB, Nothing = String.Empty is True, so a grade that was never set is
                    ' shown as an empty cell.
                    .Cells(5).Value = IIf(remarks = String.Empty, "", remarks)

                    .Cells(6).Value = General.DBGetInteger(dtrStudentsPrimary("positions"))
                    ' The remark uses the displayed total text, converted back to Decimal. In the
                    ' example above, 73.8 is looked up rather than 73.
                    .Cells(7).Value = GetRemark(.Cells(4).Value)
                    If General.DBGetText(dtrStudentsPrimary("Category")) = "Elective" Then
                        ' electivecount acts as a one-shot flag. The elective header is added
                        ' before this row joins the grid, so it appears above the first elective
                        ' subject.
                        If electivecount = 1 Then
                            CreateElectiveEntry()
                            electivecount = 0
                        End If


                    End If
                End With
                dgvStudentReport.Rows.Add(row)

            Loop
            ' The new-row placeholder is turned off once the build finishes. After that the grid
            ' holds only header and subject rows, which SaveFormDataForPrint copies row by row.
            dgvStudentReport.AllowUserToAddRows = False
            Me.Cursor = Cursors.Default
            dtrStudentsPrimary.Close()
            dtrStudentsPrimary = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)

            If dtrStudentsPrimary IsNot Nothing Then
                dtrStudentsPrimary.Close()
                dtrStudentsPrimary = Nothing
            End If

        End Try
    End Sub
    ''' <summary>
    ''' Maps a score to the comment of a band containing it, testing bands 1 to 20 in order and
    ''' returning when a test matches. With no match at all the result is Nothing, and any exception
    ''' yields an empty string.
    ''' </summary>
    Private Function GetRemark(Score As Decimal) As String
        Try


            Dim remarks As String

            If Score >= lower1 And Score <= upper1 Then
                remarks = Remark1
                Return remarks
            End If
            If Score >= lower2 And Score <= upper2 Then
                remarks = Remark2
                Return remarks
            End If
            If Score >= lower3 And Score <= upper3 Then
                remarks = Remark3
                Return remarks
            End If
            If Score >= lower4 And Score <= upper4 Then
                remarks = Remark4
                Return remarks
            End If
            If Score >= lower5 And Score <= upper5 Then
                remarks = Remark5
                Return remarks
            End If
            If Score >= lower6 And Score <= upper6 Then
                remarks = Remark6
                Return remarks
            End If
            If Score >= lower7 And Score <= upper7 Then
                remarks = Remark7
                Return remarks
            End If
            If Score >= lower8 And Score <= upper8 Then
                remarks = Remark8
                Return remarks
            End If
            If Score >= lower9 And Score <= upper9 Then
                remarks = Remark9
                Return remarks
            End If
            If Score >= lower10 And Score <= upper10 Then
                remarks = Remark10
                Return remarks
            End If
            If Score >= lower11 And Score <= upper11 Then
                remarks = Remark11
                Return remarks
            End If

            If Score >= lower12 And Score <= upper12 Then
                remarks = Remark12
                Return remarks
            End If
            If Score >= lower13 And Score <= upper13 Then
                remarks = Remark13
                Return remarks
            End If
            If Score >= lower14 And Score <= upper14 Then
                remarks = Remark14
            End If
            If Score >= lower15 And Score <= upper15 Then
                remarks = Remark15
                Return remarks
            End If
            If Score >= lower16 And Score <= upper16 Then
                remarks = Remark16
                Return remarks
            End If

            If Score >= lower17 And Score <= upper17 Then
                remarks = Remark17
                Return remarks
            End If
            If Score >= lower18 And Score <= upper18 Then
                remarks = Remark18
                Return remarks
            End If
            If Score >= lower19 And Score <= upper19 Then
                remarks = Remark19
                Return remarks
            End If
            If Score >= lower20 And Score <= upper20 Then
                remarks = Remark20
                Return remarks

            End If

            Return remarks

        Catch
            Return String.Empty

        End Try
    End Function

    ''' <summary>
    ''' Loads the grade table into bands 1 to 20 by arrival order. Band numbering therefore follows
    ''' the order in which the grade table returns its rows.
    ''' </summary>
    Private Sub GetGradeSystem(studentclass As String)
        Dim strsql As String
        Dim objDataReader As SqlClient.SqlDataReader
        Dim count As Integer = 1
        ' On Error jumps to ErrorHandler. A failed conversion, such as a null lower_range assigned
        ' to a Decimal, stops the load. Bands already filled stay filled, and later bands keep
        ' their old values.
        On Error GoTo ErrorHandler
        'Get Grades to assign to subjects before searching
        strsql = "SELECT * FROM grade"
        objDataReader = General.CreateReader(strsql)
        Do Until objDataReader.Read = False
            If count = 1 Then
                ' Each column is converted implicitly to the field's type: text for grade and
                ' Comment, Decimal for the ranges.
                grade1 = objDataReader("grade")
                Remark1 = objDataReader("Comment")
                lower1 = objDataReader("lower_range")
                upper1 = objDataReader("upper_range")
            End If
            If count = 2 Then
                grade2 = objDataReader("grade")
                Remark2 = objDataReader("Comment")
                lower2 = objDataReader("lower_range")
                upper2 = objDataReader("upper_range")
            End If
            If count = 3 Then
                Remark3 = objDataReader("Comment")
                grade3 = objDataReader("grade")
                lower3 = objDataReader("lower_range")
                upper3 = objDataReader("upper_range")
            End If
            If count = 4 Then
                grade4 = objDataReader("grade")
                Remark4 = objDataReader("Comment")
                lower4 = objDataReader("lower_range")
                upper4 = objDataReader("upper_range")
            End If
            If count = 5 Then
                grade5 = objDataReader("grade")
                Remark5 = objDataReader("Comment")
                lower5 = objDataReader("lower_range")
                upper5 = objDataReader("upper_range")
            End If
            If count = 6 Then
                grade6 = objDataReader("grade")
                Remark6 = objDataReader("Comment")
                lower6 = objDataReader("lower_range")
                upper6 = objDataReader("upper_range")
            End If
            If count = 7 Then
                grade7 = objDataReader("grade")
                Remark7 = objDataReader("Comment")
                lower7 = objDataReader("lower_range")
                upper7 = objDataReader("upper_range")
            End If
            If count = 8 Then
                grade8 = objDataReader("grade")
                Remark8 = objDataReader("Comment")
                lower8 = objDataReader("lower_range")
                upper8 = objDataReader("upper_range")
            End If
            If count = 9 Then
                grade9 = objDataReader("grade")
                Remark9 = objDataReader("Comment")
                lower9 = objDataReader("lower_range")
                upper9 = objDataReader("upper_range")
            End If
            If count = 10 Then
                grade10 = objDataReader("grade")
                Remark10 = objDataReader("Comment")
                lower10 = objDataReader("lower_range")
                upper10 = objDataReader("upper_range")
            End If
            If count = 11 Then
                grade11 = objDataReader("grade")
                Remark11 = objDataReader("Comment")
                lower11 = objDataReader("lower_range")
                upper11 = objDataReader("upper_range")
            End If


            If count = 12 Then
                grade12 = objDataReader("grade")
                Remark12 = objDataReader("Comment")
                lower12 = objDataReader("lower_range")
                upper12 = objDataReader("upper_range")
            End If
            If count = 13 Then
                grade13 = objDataReader("grade")
                Remark13 = objDataReader("Comment")
                lower13 = objDataReader("lower_range")
                upper13 = objDataReader("upper_range")
            End If
            If count = 14 Then
                grade14 = objDataReader("grade")
                Remark14 = objDataReader("Comment")
                lower14 = objDataReader("lower_range")
                upper14 = objDataReader("upper_range")
            End If
            If count = 15 Then
                grade15 = objDataReader("grade")
                Remark15 = objDataReader("Comment")
                lower15 = objDataReader("lower_range")
                upper15 = objDataReader("upper_range")
            End If
            If count = 16 Then
                grade16 = objDataReader("grade")
                Remark16 = objDataReader("Comment")
                lower16 = objDataReader("lower_range")
                upper16 = objDataReader("upper_range")
            End If

            If count = 17 Then
                grade17 = objDataReader("grade")
                Remark17 = objDataReader("Comment")
                lower17 = objDataReader("lower_range")
                upper17 = objDataReader("upper_range")
            End If
            If count = 18 Then
                grade18 = objDataReader("grade")
                Remark18 = objDataReader("Comment")
                lower18 = objDataReader("lower_range")
                upper18 = objDataReader("upper_range")
            End If
            If count = 19 Then
                grade19 = objDataReader("grade")
                Remark19 = objDataReader("Comment")
                lower19 = objDataReader("lower_range")
                upper19 = objDataReader("upper_range")
            End If
            If count = 20 Then
                grade20 = objDataReader("grade")
                Remark20 = objDataReader("Comment")
                lower20 = objDataReader("lower_range")
                upper20 = objDataReader("upper_range")
            End If

            ' count advances for every row, so the sixth row always fills band 6 whatever its
            ' range.
            count = count + 1
        Loop

        Me.Cursor = Cursors.Default
        objDataReader.Close()
        objDataReader = Nothing
        Exit Sub
' Reports through General.GeneralError. On Error Resume Next then lets the reader be closed even
' if closing itself raises.
ErrorHandler:
        General.GeneralError("AddStudent.FillFormWithSubjects", Err.GetException)
        On Error Resume Next
        If objDataReader IsNot Nothing Then
            objDataReader.Close()
            objDataReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the year and term now in the combos, for the student already shown in
    ''' lblStudentID. The header labels are not reloaded.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click


        ClearDataGridViewContent()
        GetGradeSystem("")
        GetReport()

    End Sub

    ''' <summary>
    ''' Replaces the contents of PrintStudentReport with one row per grid row, all inside one
    ''' transaction. A failure rolls back the delete as well and returns False, so btnPrint_Click
    ''' does not open the viewer.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Dim strSQL As String
        Dim dtrStudentsPrimary As SqlClient.SqlDataReader

        Dim nofscores As Integer
        Dim k As Integer
        Dim s1 As String
        Dim s2 As String
        Dim s3 As String
        Dim s4 As String
        Dim s5 As String
        Dim s6 As String
        Dim remark As String = Nothing
        Try
            Cursor = Cursors.WaitCursor
            General.TransactionBegin()
            ' This clears the whole table, not just this student's rows, before the grid is
            ' written.
            General.ExecuteSQLReturn("DELETE FROM PrintStudentReport")

            ' nofscores is the last row index. With the placeholder turned off by GetReport, every
            ' grid row is a header or subject row.
            nofscores = dgvStudentReport.Rows.Count - 1

            For k = 0 To nofscores
                ' Cells are read by their designer column names rather than by index. A header row
                ' contributes its label as the subject and empty strings for the other columns.
                s1 = IIf(dgvStudentReport.Rows(k).Cells("colSubject").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colSubject").Value)
                s2 = IIf(dgvStudentReport.Rows(k).Cells("colClassTest").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colClassTest").Value)
                s3 = IIf(dgvStudentReport.Rows(k).Cells("colExams").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colExams").Value.ToString)
                s4 = IIf(dgvStudentReport.Rows(k).Cells("colTotalScore").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colTotalScore").Value)
                s5 = IIf(dgvStudentReport.Rows(k).Cells("colGrade").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colGrade").Value.ToString)
                s6 = IIf(dgvStudentReport.Rows(k).Cells("colPosition").Value Is Nothing, "", dgvStudentReport.Rows(k).Cells("colPosition").Value)

                ' remark is reset on every pass so a row without a remark does not inherit the
                ' previous row's.
                remark = Nothing
                If dgvStudentReport.Rows(k).Cells("colRemark").Value IsNot Nothing Then
                    remark = dgvStudentReport.Rows(k).Cells("colRemark").Value

                End If


                ' Each inserted row repeats the student, term, year, programme, class size and
                ' contact fields from the labels, alongside that row's subject values.
                strSQL = "INSERT INTO PrintStudentReport " _
                & "(StudentName,StudentID,StudentClass,Term,AcademicYear,Subject,ClassScore,ExamSource,TotalScore,Grade,Position,Remark,Programme,ClassSize,PostalAddress,ParentName) " _
                & "VALUES (" & General.DBText(lblStudentName.Text) & "," & General.DBText(lblStudentID.Text) & "," & General.DBText(lblClass.Text) _
                & "," & General.DBText(cboTerm.Text) & "," & General.DBText(cboAcademicYear.Text) & "," & General.DBText(s1) _
                & "," & General.DBText(s2) & "," & General.DBText(s3) & "," & General.DBText(s4) & "," & General.DBText(s5) _
                & "," & General.DBText(s6) & "," & General.DBText(remark) & "," & General.DBText(lblProgramme.Text) & "," & General.DBText(lblClassSize.Text) _
                & "," & General.DBText(lblPostalAddress.Text) & "," & General.DBText(lblParentName.Text) & ")"


                General.ExecuteSQLReturn(strSQL)

            Next
            Cursor = Cursors.Default
            ' The commit runs only after every insert has succeeded. Any exception along the way
            ' reaches the rollback instead.
            General.TransactionCommit()
            Return True

        Catch ex As Exception
            Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dtrStudentsPrimary IsNot Nothing Then
                dtrStudentsPrimary.Close()
                dtrStudentsPrimary = Nothing
            End If
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' The grid is written to PrintStudentReport before the viewer opens. The viewer receives the
    ''' report name through Tag before it is shown.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click

        If Not SaveFormDataForPrint() Then Exit Sub
        ReportBuiltinViewer.Tag = "StudentTerminalReport"
        ReportBuiltinViewer.Show()

    End Sub

    ''' <summary>
    ''' Acts only on clicks in the column at index 8, and never on the two header rows. After a
    ''' confirmed delete it reloads the details and rebuilds the grid in the same order as selecting
    ''' a student.
    ''' </summary>
    Private Sub dgvStudentReport_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvStudentReport.CellContentClick
        Dim k As Integer
        Try


            If dgvStudentReport.Columns(e.ColumnIndex).Index = 8 Then
                ' Option Compare Text makes these label comparisons case-insensitive.
                If dgvStudentReport.CurrentRow.Cells(1).Value <> "CORE SUBJECTS" And dgvStudentReport.CurrentRow.Cells(1).Value <> "ELECTIVE SUBJECTS" Then

                    ' DefaultButton2 makes No the default, so pressing Enter on the prompt does
                    ' not delete.
                    k = MsgBox("You have selected to delete subject: " & dgvStudentReport.CurrentRow.Cells(1).Value & " To continue click Yes otherwise click No. Note: This action is irreversible !!!.", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "ElneTec")

                    If k = MsgBoxResult.Yes Then

                        ' Cell 0 holds the CAPastStudents ID that GetReport stored for this row.
                        DeleteScores(dgvStudentReport.CurrentRow.Cells(0).Value)
                        GetStudentDetails(lblStudentID.Text)
                        ClearDataGridViewContent()
                        GetGradeSystem("")
                        CreateCoreEntry()
                        GetReport()
                    End If

                End If
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one CAPastStudents row by ID. colNo receives the value from grid cell 0.
    ''' </summary>
    Private Sub DeleteScores(colNo As String)
        Dim strsql As String
        Dim objDataReader As SqlClient.SqlDataReader
        Try
            strsql = "DELETE FROM CAPastStudents WHERE ID =" & General.DBNum(colNo)
            General.ExecuteSQL(strsql)
        Catch ex As Exception
            If objDataReader IsNot Nothing Then
                objDataReader.Close()
                objDataReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim emessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(emessage)
        End Try
    End Sub

    ''' <summary>
    ''' Image cell whose value in the new-row placeholder is the add image. On that empty row the
    ''' delete column shows add instead of delete.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property

    End Class
End Class

' Records weekly feeding-fee payments for one student per term and academic year. On load the form
' fills the year, class and term selectors. Picking a class, or searching by ID or name, fills
' lsbStudent; clicking a student copies its details into the header labels, and LoadFees then
' builds dgvFees from the class's fee setup, from the student's saved weeks, or from both.
' Entering a day cell asks for a date, and validating the cell checks the amount against the
' week's total; ending the edit recomputes paid and balance and saves. SaveFormData writes the
' grid to tblFeedingFee in one transaction, then InsertFeeData rebuilds the student's per-day
' payment records in a second. Option Compare Text makes string comparisons in this file ignore
' case, so "Next" equals "next".
Option Compare Text

Imports DataGridViewAutoFilter
Imports System.Deployment.Application

Public Class frmFeedingFee

    ''' <summary>
    ''' Shared by every catch block in the form to write the exception message and stack trace
    ''' before the error is emailed.
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Header of the column last sorted, whose text carries a "&gt; " or "&lt; " marker. It is
    ''' Nothing until the first column click, which is how ColumnClick knows there is no old marker
    ''' to strip.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' The labels filled here are the key the rest of the form reads: LoadFees, FindFeePaid,
    ''' SaveFormData and InsertFeeData all take the student, class and period from these labels or
    ''' the combos. If several items are selected, the last one in the loop wins. The navigation
    ''' buttons are enabled even when nothing is selected.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.Click
        Dim slv As ListView.SelectedListViewItemCollection = Me.lsbStudent.SelectedItems
        Dim StudentID As String
        btnNext.Enabled = True
        btnPrevious.Enabled = True

        If slv.Count > 0 Then
            For Each lvi As ListViewItem In slv
                StudentID = lvi.Text
                lblStudentID.Text = StudentID
                lblStudentName.Text = lvi.SubItems(1).Text
                lblClassID.Text = lvi.SubItems(2).Text
                ' This is only a fallback; GetStudentDetails below overwrites lblClass with the
                ' class name from vwStudentClass when the student has a row there.
                lblClass.Text = cboClass.Text
                lblAcademicYear.Text = cboAcademicYear.Text
                lblTerm.Text = cboTerm.Text

            Next
            ' The labels must be filled before these calls, because LoadFees builds its queries
            ' from lblStudentID and lblClassID.
            GetStudentDetails(lblStudentID.Text)
            LoadFees()

        End If
    End Sub

    ''' <summary>
    ''' Toggles the sort on each click. Example: the first click on Name sorts ascending and shows
    ''' "&gt; Name"; a second click sees the "&gt; " prefix and sorts descending as "&lt; Name"; a
    ''' third click goes back to ascending. Clicking a different column strips the marker from the
    ''' old header and starts the new column ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim clickedCol As ColumnHeader = lsbStudent.Columns(e.Column)

        Dim SortingOrder As SortOrder
        If m_SortingColumn Is Nothing Then
            SortingOrder = SortOrder.Ascending
        Else
            If clickedCol.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    SortingOrder = SortOrder.Descending
                Else
                    SortingOrder = SortOrder.Ascending
                End If
            Else
                SortingOrder = SortOrder.Ascending
            End If
            ' Removes the two-character marker from the previous header. The marker is always
            ' present here because it is added at the end of every earlier click.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = clickedCol
        If SortingOrder = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' A new sorter is built with the clicked column's index and the chosen order, and Sort
        ' applies it at once.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, SortingOrder)
        Me.lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Appends each visible class to cboClass as a ListItemData holding the name and the class ID;
    ''' classes with ISSHOW other than 'Yes' and the two listed IDs are left out. Items are added
    ''' without clearing the combo first. On failure the reader is closed, and the error is logged
    ''' and emailed.
    ''' </summary>
    Private Sub GetClasses()
        Dim sqlSearch As String
        Dim datRecordSet As SqlClient.SqlDataReader
        Dim ClassName As String
        Dim ClassID As Integer
        'load classes

        Try
            sqlSearch = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

            datRecordSet = CreateReader(sqlSearch)

            Do While datRecordSet.Read = True
                ClassName = DBGetText(datRecordSet.Item("classname"))
                ClassID = DBGetInteger(datRecordSet.Item("classID"))
                cboClass.Items.Add(New ListItemData(ClassName, ClassID))
            Loop

            datRecordSet.Close()
            datRecordSet = Nothing

        Catch ex As Exception
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
        End Try

    End Sub

    ''' <summary>
    ''' The value DBCombo returns for the selected class is passed on as the filter that
    ''' GetStudentInClass matches against student.class.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboClass.SelectedIndexChanged
        Dim classID As String = DBCombo(cboClass)
        Call GetStudentInClass(classID)
    End Sub

    ''' <summary>
    ''' Rebuilds lsbStudent with the students of one class, ordered by last name. Each item has the
    ''' ID as its text, the full name as sub-item 1 and the class as an integer string in sub-item
    ''' 2. lsbStudent_Click later copies that third column into lblClassID.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname)
        Dim sqlSearch As String
        Dim lvi As ListViewItem
        Dim Student_ID As Object
        Dim datRecordSet As SqlClient.SqlDataReader
        Try
            lsbStudent.Items.Clear()
            ' The value is trimmed and its single quotes are doubled so that it stays inside the
            ' SQL literal.
            sqlSearch = "SELECT student_id,firstname,middlenames,lastname,class FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "' ORDER BY lastname asc"
            datRecordSet = CreateReader(sqlSearch)
            Do While datRecordSet.Read = True
                Student_ID = datRecordSet.Item("student_id")
                lvi = lsbStudent.Items.Add(DBGetText(Student_ID))
                ' The name parts are joined with single spaces, so an empty middle name leaves two
                ' spaces between the first and last names.
                lvi.SubItems.Add(DBGetText(datRecordSet.Item("FirstName")) & " " & DBGetText(datRecordSet.Item("MiddleNames")) & " " & DBGetText(datRecordSet.Item("LastName")))
                lvi.SubItems.Add(CStr(DBGetInteger(datRecordSet.Item("Class"))))

            Loop

            datRecordSet.Close()
            datRecordSet = Nothing

        Catch ex As Exception
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
        End Try
    End Sub

    ''' <summary>
    ''' Sets lblClass from vwStudentClass for the given student. If the view returns several rows,
    ''' the last one read wins; if it returns none, lblClass keeps the combo text set by the click
    ''' handler.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim sqlSearch As String
        Dim datRecordSet As SqlClient.SqlDataReader
        Dim ClassTitle As String

        'load class
        Try
            sqlSearch = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(StudentID)
            datRecordSet = CreateReader(sqlSearch)

            Do While datRecordSet.Read = True
                ClassTitle = DBGetText(datRecordSet.Item("ClassName"))
                lblClass.Text = ClassTitle
            Loop
            datRecordSet.Close()
            datRecordSet = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)

            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If

        End Try
    End Sub

#Region "Student search"
    'GROUP TO SEARCH STUDENT BY ID

    Private Sub btnSearchName_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchName.Click
        'search by name
        Call GetStudent("StudentName")

    End Sub

    ''' <summary>
    ''' Both this button and Enter in the index box run the same ID search on rtbIndexNo.
    ''' </summary>
    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchID.Click
        'search by student id
        Call GetStudent("StudentID")

    End Sub

    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first-name box only moves focus on, so the name search runs from the last-name
    ''' box with both names available.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown

        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown

        If e.KeyCode = Keys.Enter Then
            'search by name
            Call GetStudent("StudentName")
        End If
    End Sub


#Region "Move Records"
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        Call MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        Call MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one item up or down and reloads the student. The move argument is
    ''' compared as text, case-insensitively under Option Compare Text. Example: with five items and
    ''' index 2 selected, "next" selects index 3, while "next" at index 4 or "previous" at index 0
    ''' does nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim index As Integer
        Dim nextIndex As Integer
        Dim prevIndex As Integer


        ' Selecting an item in code does not raise lsbStudent.Click, so the handler is called
        ' directly after each move to reload the labels and fees.
        If Me.lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The first selected index is the position the move is measured from.
        index = CInt(lsbStudent.SelectedIndices.Item(0).ToString())

        If index = -1 Then
            'nothing selected
        Else
            If index <> 0 Then ' not the first record
                If move = "previous" Then
                    prevIndex = index - 1
                    lsbStudent.Items.Item(prevIndex).Selected = True
                    lsbStudent_Click(lsbStudent, EventArgs.Empty)
                End If

            End If


            If index <> lsbStudent.Items.Count - 1 Then ' not the last record
                If move = "next" Then
                    nextIndex = index + 1
                    lsbStudent.Items.Item(nextIndex).Selected = True
                    lsbStudent_Click(lsbStudent, EventArgs.Empty)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' On an empty list, listCount becomes -1 and the Items indexer throws for that index.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLast.Click
        Dim listCount As Integer

        listCount = lsbStudent.Items.Count - 1
        lsbStudent.Items.Item(listCount).Selected = True
    End Sub

    ''' <summary>
    ''' Selecting in code does not raise lsbStudent.Click, so this only changes the highlight.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        lsbStudent.Items.Item(0).Selected = True
    End Sub

#End Region

    ''' <summary>
    ''' Fills lsbStudent with the search result. ID search reads rtbIndexNo. Name search uses both
    ''' names when both are filled, the first name alone when only it is filled, and otherwise the
    ''' last name, which includes the case where both boxes are empty. The list is cleared before
    ''' the query, so a failed or empty search leaves it empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim sqlSearch As String
        Dim lvi As ListViewItem
        Dim datRecordSet As SqlClient.SqlDataReader

        lsbStudent.Items.Clear()


        Try
            ' This default is replaced by every branch below.
            sqlSearch = "SELECT student_id,firstname,middlenames,lastname,class FROM student WHERE student_id=" & DBText(rtbIndexNo.Text) & ""
            If StudentType = "StudentID" Then
                sqlSearch = "SELECT student_id,firstname,middlenames,lastname,class FROM student WHERE student_id=" & DBText(rtbIndexNo.Text) & ""
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    sqlSearch = "SELECT student_id,FirstName,LastName,middlenames,class FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"

                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    sqlSearch = "SELECT student_id,firstname,middlenames,lastname,class FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    sqlSearch = "SELECT student_id,firstname,middlenames,lastname,class FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            datRecordSet = CreateReader(sqlSearch)
            Do While datRecordSet.Read = True
                ' Values are read by column name, so the different column order in the two-name
                ' query does not change what lands in each sub-item.
                lvi = lsbStudent.Items.Add(datRecordSet.Item("student_id").ToString())
                lvi.SubItems.Add(datRecordSet.Item("FirstName").ToString() & " " & DBGetText(datRecordSet.Item("MiddleNames")) & " " & datRecordSet.Item("LastName").ToString())
                lvi.SubItems.Add(CStr(DBGetInteger(datRecordSet.Item("Class"))))
            Loop
            ' HasRows still reports whether the query returned rows after the loop has consumed
            ' them, so the message shows only for an empty result.
            If (datRecordSet.HasRows = False) Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            datRecordSet.Close()
            datRecordSet = Nothing

        Catch ex As Exception
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)

        End Try
    End Sub


#End Region

#Region "Get Academic Year"

    'SETUP ACADEMIC NAME
    Private Sub GetAcademicYear()
        ' Lists the distinct academic years newest first and selects the first, so the form opens
        ' on the latest year. There is no Try here: an empty Year table makes SelectedIndex = 0
        ' throw, and any error surfaces in the Load handler.
        Dim strSql As String
        Dim objData As SqlClient.SqlDataReader

        cboAcademicYear.Items.Clear()
        strSql = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        objData = CreateReader(strSql)

        Do While objData.Read = True

            cboAcademicYear.Items.Add(objData.Item("academicyear").ToString())
        Loop
        objData.Close()
        objData = Nothing

        cboAcademicYear.SelectedIndex = 0

    End Sub
    'END ACCADEMIC YEAR

#End Region
#Region "Load Fees"

    ''' <summary>
    ''' Rebuilds dgvFees for the current student, term and year. The cells are set by position: 0 is
    ''' the week name, 1 to 5 are the Monday to Friday amounts, 6 the total, 7 the amount paid, 8
    ''' the balance, 9 the stored row ID, 10 to 14 the dates for each day, and 15 the week ID. The
    ''' grid is cleared first, so an error part-way leaves only the rows added before it.
    ''' </summary>
    Private Sub LoadFees()
        Dim strsql As String
        Dim datRecordSet As SqlClient.SqlDataReader

        Dim Weeks As String
        Dim z As Short
        dgvFees.Rows.Clear()
        Try
            ' When the student has no saved row for the period, every week comes from the fee
            ' setup for the class. Otherwise the saved weeks are shown first, followed by any
            ' setup weeks not yet saved.
            If FindFeePaid() = False Then

                ' The class ID must match a whole comma-separated entry of ClassID, so 5 does not
                ' match 15. Quotes are doubled so the ID stays inside the literal.
                strsql = "SELECT * FROM tblFeedingFeeSetup WHERE ',' + REPLACE(CAST(ClassID AS VARCHAR(MAX)), ' ', '') + ',' LIKE '%," & Replace(lblClassID.Text, "'", "''") & ",%' " & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                ' Spaces are removed from ClassID before the match, so a stored list "3, 5"
                ' becomes ",3,5," and still matches class 5.
                datRecordSet = CreateReader(strsql)
                Dim NewDataRow As DataGridViewRow
                Do While datRecordSet.Read = True

                    NewDataRow = New DataGridViewRow()
                    NewDataRow.CreateCells(dgvFees)

                    With NewDataRow
                        .Cells(0).Value = DBGetText(datRecordSet.Item("WeekName"))
                        ' Day amounts and dates start as empty strings rather than Nothing, which
                        ' lets CellEnter and SaveFormData call ToString on them safely.
                        .Cells(1).Value = ""
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        .Cells(4).Value = ""
                        .Cells(5).Value = ""
                        .Cells(6).Value = DBGetDecimal(datRecordSet.Item("Amt"))
                        .Cells(7).Value = ""
                        .Cells(8).Value = ""
                        ' An empty ID cell marks the row as not yet stored, which makes
                        ' SaveFormData insert it rather than update it.
                        .Cells(9).Value = ""
                        .Cells(10).Value = ""
                        .Cells(11).Value = ""
                        .Cells(12).Value = ""
                        .Cells(13).Value = ""
                        .Cells(14).Value = ""
                        .Cells(15).Value = DBGetText(datRecordSet.Item("WeekID"))

                    End With
                    dgvFees.Rows.Add(NewDataRow)
                Loop

                datRecordSet.Close()
                datRecordSet = Nothing

                ' Turning off the new-row placeholder keeps the grid to the loaded weeks, so the
                ' save loops never meet an empty trailing row.
                dgvFees.AllowUserToAddRows = False
            Else

                strsql = "SELECT * FROM tblFeedingFee WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                datRecordSet = CreateReader(strsql)
                Dim NewDataRow As DataGridViewRow
                Do While datRecordSet.Read = True

                    NewDataRow = New DataGridViewRow()
                    NewDataRow.CreateCells(dgvFees)

                    With NewDataRow
                        .Cells(0).Value = DBGetText(datRecordSet.Item("WeekName"))
                        ' Comparing a Decimal with Nothing compares it with zero, so a stored 0
                        ' shows as a blank cell; IIf evaluates both branches, which reads the
                        ' column twice. Example: Mon 0 shows "", Mon 12.5 shows 12.5.
                        .Cells(1).Value = IIf(DBGetDecimal(datRecordSet.Item("Mon")) = Nothing, "", DBGetDecimal(datRecordSet.Item("Mon")))
                        .Cells(2).Value = IIf(DBGetDecimal(datRecordSet.Item("Tue")) = Nothing, "", DBGetDecimal(datRecordSet.Item("Tue")))
                        .Cells(3).Value = IIf(DBGetDecimal(datRecordSet.Item("Wed")) = Nothing, "", DBGetDecimal(datRecordSet.Item("Wed")))
                        .Cells(4).Value = IIf(DBGetDecimal(datRecordSet.Item("Thur")) = Nothing, "", DBGetDecimal(datRecordSet.Item("Thur")))
                        .Cells(5).Value = IIf(DBGetDecimal(datRecordSet.Item("Fri")) = Nothing, "", DBGetDecimal(datRecordSet.Item("Fri")))
                        .Cells(6).Value = IIf(DBGetDecimal(datRecordSet.Item("TotalFee")) = Nothing, "", DBGetDecimal(datRecordSet.Item("TotalFee")))
                        .Cells(7).Value = IIf(DBGetDecimal(datRecordSet.Item("AmtPaid")) = Nothing, "", DBGetDecimal(datRecordSet.Item("AmtPaid")))
                        ' The balance is recomputed from the stored columns: TotalFee 25 and
                        ' AmtPaid 10 give 15.
                        .Cells(8).Value = DBGetDecimal(datRecordSet.Item("TotalFee")) - DBGetDecimal(datRecordSet.Item("AmtPaid"))
                        ' A non-empty ID here makes later saves update this row by its key.
                        .Cells(9).Value = DBGetDecimal(datRecordSet.Item("ID"))
                        .Cells(10).Value = DBGetText(datRecordSet.Item("Date1"))
                        .Cells(11).Value = DBGetText(datRecordSet.Item("Date2"))
                        .Cells(12).Value = DBGetText(datRecordSet.Item("Date3"))
                        .Cells(13).Value = DBGetText(datRecordSet.Item("Date4"))
                        .Cells(14).Value = DBGetText(datRecordSet.Item("Date5"))
                        .Cells(15).Value = DBGetInteger(datRecordSet.Item("WeekID"))

                        ' z counts the saved rows, and Weeks collects their week IDs into a list
                        ' such as "3,4,7" for the NOT IN filter below.
                        If z = 0 Then
                            Weeks = DBGetText(datRecordSet.Item("WeekID"))
                        Else
                            Weeks = Weeks & "," & DBGetText(datRecordSet.Item("WeekID"))
                        End If

                        z = z + 1

                    End With
                    dgvFees.Rows.Add(NewDataRow)
                Loop

                datRecordSet.Close()
                datRecordSet = Nothing

                dgvFees.AllowUserToAddRows = False


                ' Adds setup weeks for the class that the student has no saved row for, so weeks
                ' added to the setup after the first save still appear, as blank template rows.
                strsql = "SELECT * FROM tblFeedingFeesetup WHERE ',' + REPLACE(CAST(ClassID AS VARCHAR(MAX)), ' ', '') + ',' LIKE '%," & Replace(lblClassID.Text, "'", "''") & ",%' AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND WeekID NOT IN (" & Weeks & ")"
                datRecordSet = CreateReader(strsql)

                Do While datRecordSet.Read = True

                    NewDataRow = New DataGridViewRow()
                    NewDataRow.CreateCells(dgvFees)

                    With NewDataRow
                        .Cells(0).Value = DBGetText(datRecordSet.Item("WeekName"))
                        .Cells(1).Value = ""
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        .Cells(4).Value = ""
                        .Cells(5).Value = ""
                        .Cells(6).Value = DBGetDecimal(datRecordSet.Item("Amt"))
                        .Cells(7).Value = ""
                        .Cells(8).Value = ""
                        .Cells(9).Value = ""
                        .Cells(10).Value = ""
                        .Cells(11).Value = ""
                        .Cells(12).Value = ""
                        .Cells(13).Value = ""
                        .Cells(14).Value = ""
                        .Cells(15).Value = DBGetText(datRecordSet.Item("WeekID"))

                    End With
                    dgvFees.Rows.Add(NewDataRow)
                Loop

                datRecordSet.Close()
                datRecordSet = Nothing
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The academic years and classes are loaded before the term is set. The cboClass selection
    ''' event fires only once the user picks a class.
    ''' </summary>
    Private Sub frmFeedingFee_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme

        GetAcademicYear()
        GetClass()
        cboTerm.Text = CurrentTerm
    End Sub

#Region "Get Classes"
    '//Load classes

    Private Sub GetClass()
        ' Fills cboClass with the same class list as GetClasses, but without error handling, and
        ' converts with CStr and CInt, so a null name or ID throws into the Load handler.
        Dim datRecordSet As SqlClient.SqlDataReader
        Dim sqlSearch As String
        'load classes

        sqlSearch = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        datRecordSet = CreateReader(sqlSearch)

        Do While datRecordSet.Read = True
            cboClass.Items.Add(New ListItemData(CStr(datRecordSet.Item("classname")), CInt(datRecordSet.Item("classID"))))
        Loop
        datRecordSet.Close()
        datRecordSet = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' After any edit outside the week-name column, paid and balance are recomputed for the edited
    ''' row. The save then runs after every finished cell edit, whichever column it was in, so each
    ''' change is written straight away.
    ''' </summary>
    Private Sub dgvFees_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellEndEdit

        If dgvFees.CurrentCell.ColumnIndex <> 0 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWeek").Value IsNot Nothing Then
                CalculateBalance(dgvFees.CurrentRow.Index)

            End If
        End If

        btnSave.PerformClick()
    End Sub

    ''' <summary>
    ''' Sums the five day cells of one row into paid and sets the balance to the total minus paid.
    ''' Blank or Nothing cells count as zero. Example: total 25, Mon 5, Tue 5, the rest blank gives
    ''' paid 10 and balance 15. When every day is blank, paid becomes the text "0.00" and the
    ''' balance equals the total.
    ''' </summary>
    Private Sub CalculateBalance(ByVal RowID As Integer)
        Dim moNDAY, tuESDAY, wedNESDAY, tHURSDAY, fridaY As Decimal
        Dim strMon, strTue, strWed, strThur, strFri As String

        ' The strMon to strFri variables stay Nothing unless their cell held text, and the final
        ' test uses them to tell "no amounts at all" from "amounts that sum to zero".
        If dgvFees.Rows(RowID).Cells("colMonday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colMonday").Value.ToString() <> String.Empty Then
                moNDAY = CDec(dgvFees.Rows(RowID).Cells("colMonday").Value)
                strMon = CStr(moNDAY)
            Else
                moNDAY = 0
            End If
        Else
            moNDAY = 0
            strMon = ""
        End If

        If dgvFees.Rows(RowID).Cells("colTuesday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colTuesday").Value.ToString() <> String.Empty Then
                tuESDAY = CDec(dgvFees.Rows(RowID).Cells("colTuesday").Value)
                strTue = CStr(tuESDAY)
            Else
                tuESDAY = 0
            End If
        Else
            tuESDAY = 0
            strTue = ""
        End If

        If dgvFees.Rows(RowID).Cells("colWednesday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colWednesday").Value.ToString() <> String.Empty Then
                wedNESDAY = CDec(dgvFees.Rows(RowID).Cells("colWednesday").Value)
                strWed = CStr(wedNESDAY)
            Else
                wedNESDAY = 0
            End If
        Else
            wedNESDAY = 0
            strWed = ""
        End If

        If dgvFees.Rows(RowID).Cells("colThursday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colThursday").Value.ToString() <> String.Empty Then
                tHURSDAY = CDec(dgvFees.Rows(RowID).Cells("colThursday").Value)
                strThur = CStr(tHURSDAY)
            Else
                tHURSDAY = 0
            End If
        Else
            tHURSDAY = 0
            strThur = ""
        End If

        If dgvFees.Rows(RowID).Cells("colFriday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colFriday").Value.ToString() <> String.Empty Then
                fridaY = CDec(dgvFees.Rows(RowID).Cells("colFriday").Value)
                strFri = CStr(fridaY)
            Else
                fridaY = 0
            End If
        Else
            fridaY = 0
            strFri = ""
        End If

        If String.IsNullOrEmpty(strMon) = False Or String.IsNullOrEmpty(strTue) = False Or String.IsNullOrEmpty(strWed) = False Or String.IsNullOrEmpty(strThur) = False Or String.IsNullOrEmpty(strFri) = False Then
            dgvFees.Rows(RowID).Cells("colAmtPaid").Value = moNDAY + tuESDAY + wedNESDAY + tHURSDAY + fridaY
            dgvFees.Rows(RowID).Cells("colBalance").Value = dgvFees.Rows(RowID).Cells("colTotal").Value - (moNDAY + tuESDAY + wedNESDAY + tHURSDAY + fridaY)
        Else
            dgvFees.Rows(RowID).Cells("colAmtPaid").Value = "0.00"
            dgvFees.Rows(RowID).Cells("colBalance").Value = dgvFees.Rows(RowID).Cells("colTotal").Value

        End If
    End Sub

    ''' <summary>
    ''' Checks a proposed amount in a day column before it is committed. The stored values of the
    ''' other days are read first, then the day being edited is replaced with the typed text.
    ''' Non-numeric text cancels the edit, as does a week sum above colTotal. Example with a total
    ''' of 25: Mon 10 and Tue 10 plus 6 on Wed gives 26 and is refused, while 5 gives 25 and is
    ''' accepted. Clearing a cell is always allowed.
    ''' </summary>
    Private Sub dgvFees_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvFees.CellValidating
        Dim strMon As String
        Dim strTue As String
        Dim strWed As String
        Dim strThur As String
        Dim strFri As String
        Dim TotalDays As Decimal

        If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWeek").Value IsNot Nothing Then

            If dgvFees.CurrentCell.ColumnIndex = 1 Or dgvFees.CurrentCell.ColumnIndex = 2 Or dgvFees.CurrentCell.ColumnIndex = 3 Or dgvFees.CurrentCell.ColumnIndex = 4 Or dgvFees.CurrentCell.ColumnIndex = 5 Then

                strMon = EmptyStringToZero(CStr(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonday").Value))
                strTue = EmptyStringToZero(CStr(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesday").Value))
                strWed = EmptyStringToZero(CStr(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWednesday").Value))
                strThur = EmptyStringToZero(CStr(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThursday").Value))
                strFri = EmptyStringToZero(CStr(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriday").Value))

                ' A new row has no fee to check against, so validation stops there.
                If dgvFees.Rows(e.RowIndex).IsNewRow Then
                    Exit Sub
                End If

                If dgvFees.CurrentCell.ColumnIndex = 1 Then
                    strMon = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 2 Then
                    strTue = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 3 Then
                    strWed = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 4 Then
                    strThur = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 5 Then
                    strFri = e.FormattedValue.ToString
                End If

                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                    Else
                        TotalDays = CDec(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTotal").Value)
                        ' Val reads the leading number from each string, and the zeros from
                        ' EmptyStringToZero keep blank days out of the sum.
                        Dim GrandTotal As Decimal = Val(strMon) + Val(strTue) + Val(strWed) + Val(strThur) + Val(strFri)

                        If (GrandTotal > TotalDays) Then
                            e.Cancel = True
                            MsgBox("Daily Feeding Fee cannot be greater " & CStr(TotalDays) & ". Please spread the Amount over other days. " & e.FormattedValue.ToString(), MsgBoxStyle.OkOnly, "ElneTec")
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 for an empty string, and in VB also for Nothing, which compares equal to
    ''' String.Empty. Any other text is converted to Double through the Object, so text that is not
    ''' a number throws an InvalidCastException.
    ''' </summary>
    Public Function EmptyStringToZero(ByVal arg1 As String) As Double
        Dim s As Object

        s = 0
        If arg1 <> String.Empty Then
            s = arg1
        End If
        Return s
    End Function

    ''' <summary>
    ''' Only formatting and preferred-size errors are explicitly marked here as not to be thrown;
    ''' other contexts are left as the event delivers them.
    ''' </summary>
    Private Sub dgvFees_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvFees.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Returns True when tblFeedingFee has at least one row for the student, term and year in the
    ''' labels and combos. Any error is logged and treated as "no rows", which sends LoadFees down
    ''' the template path.
    ''' </summary>
    Private Function FindFeePaid() As Boolean
        Dim strQry As String
        Dim datRecordSet As SqlClient.SqlDataReader
        Dim blnHasRows As Boolean

        Try
            strQry = "SELECT ID FROM tblFeedingFee WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            datRecordSet = CreateReader(strQry)
            blnHasRows = datRecordSet.HasRows

            datRecordSet.Close()
            datRecordSet = Nothing
            Return blnHasRows

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If
            Return False

        End Try
    End Function

    ''' <summary>
    ''' Returns "" for blank text or text IsDate cannot parse in the current culture. Otherwise it
    ''' re-formats the date as the day without a leading zero, the abbreviated month name and a
    ''' four-digit year, which is the form stored in the Date1 to Date5 columns and passed to
    ''' DBDate.
    ''' </summary>
    Public Function ConvertToDate(ByVal origText As String) As String
        If Trim(origText) = "" Then
            Return ""
        ElseIf IsDate(origText) Then
            Return Format(CDate(origText), "d-MMM-yyyy")
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Writes every grid row inside one transaction: a row with an empty colID is inserted and
    ''' takes its new ID, any other row is updated by ID. A day's date is stored only when that
    ''' day has an amount; otherwise an empty string is stored.
    ''' </summary>
    Private Sub SaveFormData()
        Dim strsql As String
        Dim dateMon, dateTue, dateWed, dateThur, dateFri As String

        ' Collects the rows given a new ID in this pass, so that the catch block knows which rows
        ' to blank after a rollback.
        Dim inserted As New List(Of DataGridViewRow)
        TransactionBegin()
        Try

        For R = 0 To dgvFees.Rows.Count - 1
            ' Cell values are Objects. A Decimal converts to its text and counts as non-empty,
            ' while "" and Nothing both count as empty, so no date is stored for a day without an
            ' amount.
            If (String.IsNullOrEmpty(dgvFees.Rows(R).Cells("colMonday").Value) = True) Then
                dateMon = String.Empty
            Else
                dateMon = ConvertToDate(dgvFees.Rows(R).Cells("colMonDate").Value)
            End If

            If (String.IsNullOrEmpty(dgvFees.Rows(R).Cells("colTuesday").Value) = True) Then
                dateTue = String.Empty
            Else
                dateTue = ConvertToDate(dgvFees.Rows(R).Cells("colTuesDate").Value)
            End If

            If (String.IsNullOrEmpty(dgvFees.Rows(R).Cells("colWednesday").Value) = True) Then
                dateWed = String.Empty
            Else
                dateWed = ConvertToDate(dgvFees.Rows(R).Cells("colWedDate").Value)
            End If

            If (String.IsNullOrEmpty(dgvFees.Rows(R).Cells("colThursday").Value) = True) Then
                dateThur = String.Empty
            Else
                dateThur = ConvertToDate(dgvFees.Rows(R).Cells("colThurDate").Value)
            End If

            If (String.IsNullOrEmpty(dgvFees.Rows(R).Cells("colFriday").Value) = True) Then
                dateFri = String.Empty
            Else
                dateFri = ConvertToDate(dgvFees.Rows(R).Cells("colFriDate").Value)
            End If

            ' Rows built from the fee setup carry "" in colID, while rows read from tblFeedingFee
            ' carry their stored ID.
            If (dgvFees.Rows(R).Cells("colID").Value.ToString() = String.Empty) Then
                strsql = "INSERT INTO tblFeedingFee (StudentID,StudentName,Term,AcademicYear,Mon,Tue,Wed,Thur,Fri,Date1,Date2,Date3,Date4,Date5," &
                "TotalFee,AmtPaid,WeekName,Balance,WeekID,EnteredBy) OUTPUT INSERTED.ID " &
                "VALUES (" & DBText(lblStudentID.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBNum(dgvFees.Rows(R).Cells("colMonday").Value) & "," & DBNum(dgvFees.Rows(R).Cells("colTuesday").Value) & "," & DBNum(dgvFees.Rows(R).Cells("colWednesday").Value) & "," & DBNum(dgvFees.Rows(R).Cells("colThursday").Value) & "," & DBNum(dgvFees.Rows(R).Cells("colFriday").Value) & "," & DBText(dateMon) & "," & DBText(dateTue) & "," & DBText(dateWed) & "," & DBText(dateThur) & "," & DBText(dateFri) & "," & DBNum(dgvFees.Rows(R).Cells("colTotal").Value) & "," & DBNum(dgvFees.Rows(R).Cells("colAmtPaid").Value) & "," & DBText(dgvFees.Rows(R).Cells("colWeek").Value) & "," & DBText(dgvFees.Rows(R).Cells("colBalance").Value) & "," & DBText(dgvFees.Rows(R).Cells("colWeekID").Value) & "," & DBText(LoggedInUserName) & ")"
                ' OUTPUT INSERTED.ID returns the new key. Putting it in colID makes the next save,
                ' which follows every cell edit, update this row instead of inserting it again.
                dgvFees.Rows(R).Cells("colID").Value = ExecuteSQLReturn(strsql)
                inserted.Add(dgvFees.Rows(R))

            Else
                strsql = "UPDATE tblFeedingFee SET " &
                    "StudentID=" & DBText(lblStudentID.Text) & "," &
                    "StudentName=" & DBText(lblStudentName.Text) & "," &
                    "Term=" & DBText(cboTerm.Text) & "," &
                    "AcademicYear=" & DBText(cboAcademicYear.Text) & "," &
                    "Mon=" & DBNum(dgvFees.Rows(R).Cells("colMonday").Value) & "," &
                    "Tue=" & DBNum(dgvFees.Rows(R).Cells("colTuesday").Value) & "," &
                    "Wed=" & DBNum(dgvFees.Rows(R).Cells("colWednesday").Value) & "," &
                    "Thur=" & DBNum(dgvFees.Rows(R).Cells("colThursday").Value) & "," &
                    "Fri=" & DBNum(dgvFees.Rows(R).Cells("colFriday").Value) & "," &
                    "Date1=" & DBText(dateMon) & "," &
                    "Date2=" & DBText(dateTue) & "," &
                    "Date3=" & DBText(dateWed) & "," &
                    "Date4=" & DBText(dateThur) & "," &
                    "Date5=" & DBText(dateFri) & "," &
                    "TotalFee=" & DBNum(dgvFees.Rows(R).Cells("colTotal").Value) & "," &
                    "AmtPaid=" & DBNum(dgvFees.Rows(R).Cells("colAmtPaid").Value) & "," &
                    "WeekName=" & DBText(dgvFees.Rows(R).Cells("colWeek").Value) & "," &
                    "Balance=" & DBText(dgvFees.Rows(R).Cells("colBalance").Value) & "," &
                    "WeekID=" & DBText(dgvFees.Rows(R).Cells("colWeekID").Value) & "," &
                    "EnteredBy=" & DBText(LoggedInUserName) & " " &
                    "WHERE ID=" & DBNum(dgvFees.Rows(R).Cells("colID").Value)
                ExecuteSQL(strsql)
            End If
        Next
        ' The commit is reached only after every row has been written, so a failure on any row
        ' rolls back the whole grid.
        TransactionCommit()
        Catch ex As Exception
            TransactionRollback()
            ' The rolled-back rows are not stored, so they lose the IDs they were given.
            For Each row As DataGridViewRow In inserted
                row.Cells("colID").Value = ""
            Next
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
            MsgBox("Feeding Fee not saved", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End Try

        ' Runs only after the first commit, in its own transaction, so a failure here leaves the
        ' week rows stored while the per-day payment records are rolled back.
        If InsertFeeData() = False Then
            MsgBox("Feeding Fee payments not saved", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        MsgBox("Feeding Fee Save", MsgBoxStyle.Information, "ElneTec")

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        SaveFormData()

    End Sub

    ''' <summary>
    ''' On entering a day column whose date cell is still empty, the modal date dialog is shown and
    ''' its picker value is stored as that day's date. Once a date is set, entering the cell again
    ''' does not ask again. The ToString calls rely on the date cells holding "" rather than
    ''' Nothing, as LoadFees sets them.
    ''' </summary>
    Private Sub dgvFees_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellEnter
        If dgvFees.CurrentCell.ColumnIndex = 1 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonDate").Value.ToString() = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

        If dgvFees.CurrentCell.ColumnIndex = 2 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesDate").Value.ToString() = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

        If dgvFees.CurrentCell.ColumnIndex = 3 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWedDate").Value.ToString() = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWedDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

        If dgvFees.CurrentCell.ColumnIndex = 4 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThurDate").Value.ToString() = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThurDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

        If dgvFees.CurrentCell.ColumnIndex = 5 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriDate").Value.ToString() = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Sets the viewer's Tag to "FeedingFee" and then shows it.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        ReportBuiltinViewer.Tag = "FeedingFee"
        ReportBuiltinViewer.Show()
    End Sub


    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Grid image cell whose placeholder value for a new row is the edit image from the resources.
    ''' </summary>
    Public Class DefaultImageCell : Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.edit
            End Get
        End Property
    End Class

#Region "Transaction to books"

    ''' <summary>
    ''' Replaces all tblFeedingFeePaid rows for the student, term and year: it deletes them, then
    ''' inserts one row for each non-empty day cell in every grid row, carrying that day's amount
    ''' and date. Because of the delete first, repeated saves do not duplicate payments. Example:
    ''' week 1 with Mon and Wed filled and week 2 with Fri filled gives three rows. Returns False
    ''' after rolling back on any error.
    ''' </summary>
    Private Function InsertFeeData() As Boolean

        Dim strsql As String
        Dim datRecordSet As SqlClient.SqlDataReader
        Dim datePaid, datePaid2, datePaid3, datePaid4, datePaid5 As String

        Try

            TransactionBegin()
            ' The delete runs inside the same transaction as the inserts, so a failed insert
            ' restores the old payment rows.
            strsql = "DELETE FROM tblFeedingFeePaid WHERE studentid=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            ExecuteSQL(strsql)
            'get fee paid by student_ID

            For X = 0 To dgvFees.Rows.Count - 1
                If String.IsNullOrEmpty(dgvFees.Rows(X).Cells("colMonday").Value) = False Then
                    ' The date comes from the matching date cell through ConvertToDate, so a blank
                    ' or unparseable date reaches DBDate as an empty string.
                    datePaid = ConvertToDate(dgvFees.Rows(X).Cells("colMonDate").Value)

                    strsql = "INSERT INTO tblFeedingFeePaid (FeeAmt,ClassName,StudentName,StudentID,PaidDate,Narration,Term,AcademicYear,Receivedby) " &
                    "VALUES (" & DBNum(dgvFees.Rows(X).Cells("colMonday").Value.ToString()) & "," & DBText(lblClass.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(lblStudentID.Text) & "," & DBDate(datePaid) & "," & DBText("Feeding Fee for " & lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strsql)
                End If

                If String.IsNullOrEmpty(dgvFees.Rows(X).Cells("colTuesday").Value) = False Then
                    datePaid2 = ConvertToDate(dgvFees.Rows(X).Cells("colTuesDate").Value)

                    strsql = "INSERT INTO tblFeedingFeePaid (FeeAmt,ClassName,StudentName,StudentID,PaidDate,Narration,Term,AcademicYear,Receivedby) " &
                    "VALUES (" & DBNum(dgvFees.Rows(X).Cells("colTuesday").Value.ToString()) & "," & DBText(lblClass.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(lblStudentID.Text) & "," & DBDate(datePaid2) & "," & DBText("Feeding Fee for " & lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strsql)
                End If

                If String.IsNullOrEmpty(dgvFees.Rows(X).Cells("colWednesday").Value) = False Then
                    datePaid3 = ConvertToDate(dgvFees.Rows(X).Cells("colWedDate").Value)

                    strsql = "INSERT INTO tblFeedingFeePaid (FeeAmt,ClassName,StudentName,StudentID,PaidDate,Narration,Term,AcademicYear,Receivedby) " &
                    "VALUES (" & DBNum(dgvFees.Rows(X).Cells("colWednesday").Value.ToString()) & "," & DBText(lblClass.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(lblStudentID.Text) & "," & DBDate(datePaid3) & "," & DBText("Feeding Fee for " & lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strsql)
                End If

                If String.IsNullOrEmpty(dgvFees.Rows(X).Cells("colThursday").Value) = False Then
                    datePaid4 = ConvertToDate(dgvFees.Rows(X).Cells("colThurDate").Value)

                    strsql = "INSERT INTO tblFeedingFeePaid (FeeAmt,ClassName,StudentName,StudentID,PaidDate,Narration,Term,AcademicYear,Receivedby) " &
                   "VALUES (" & DBNum(dgvFees.Rows(X).Cells("colThursday").Value.ToString()) & "," & DBText(lblClass.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(lblStudentID.Text) & "," & DBDate(datePaid4) & "," & DBText("Feeding Fee for " & lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strsql)
                End If

                If String.IsNullOrEmpty(dgvFees.Rows(X).Cells("colFriday").Value) = False Then

                    datePaid5 = ConvertToDate(dgvFees.Rows(X).Cells("colFriDate").Value)

                    strsql = "INSERT INTO tblFeedingFeePaid (FeeAmt,ClassName,StudentName,StudentID,PaidDate,Narration,Term,AcademicYear,Receivedby) " &
                    "VALUES (" & DBNum(dgvFees.Rows(X).Cells("colFriday").Value.ToString()) & "," & DBText(lblClass.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(lblStudentID.Text) & "," & DBDate(datePaid5) & "," & DBText("Feeding Fee for " & lblStudentName.Text) & "," & DBText(cboTerm.Text) & "," & DBText(cboAcademicYear.Text) & "," & DBText(LoggedInUserName) & ")"
                    ExecuteSQL(strsql)
                End If
            Next

            TransactionCommit()
            Return True

        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not datRecordSet Is Nothing Then
                datRecordSet.Close()
                datRecordSet = Nothing
            End If
            Dim strErr As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            Call SendEmail(strErr)
            Return False
        End Try
    End Function
#End Region
End Class

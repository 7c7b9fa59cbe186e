Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Imports System.Deployment
Imports System.Data.OleDb
''' <summary>
''' Form for recording a student's daily transportation payments. A student is picked from a class
''' list or a search, and the form then builds a grid of weekly fee rows for the chosen term and
''' academic year. Day-by-day amounts are entered and checked against each week's fee. Saving writes
''' the weekly rows to tblTransportationFee and rebuilds the student's per-day payment records in
''' tblTransportationFeePaid.
''' </summary>
Public Class frmTransportationFee
    ''' <summary>
    ''' Every Catch block in the form writes to this logger and also emails the same message through
    ''' SendEmail. Errors are never rethrown to the caller.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' This is the header the student list is currently sorted on. Its text carries a two-character
    ''' "&gt; " or "&lt; " prefix. It stays Nothing until the first column click.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
#Region "Student Classes"
    ''' <summary>
    ''' Copies the selected student's ID, name and location from the list item into the labels, and
    ''' the class, year and term from the combos. It then refreshes the class and loads the fee
    ''' grid. MoveNext calls it directly because selecting an item in code does not raise Click.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click

        Dim selectedCollection As ListView.SelectedListViewItemCollection
        Dim objlistitem As ListViewItem
        Dim StudentID As String

        selectedCollection = lsbStudent.SelectedItems
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        If selectedCollection.Count > 0 Then

            ' If several items are selected, each pass overwrites the labels, so the labels end up
            ' holding the last selected item.
            For Each objlistitem In selectedCollection

                StudentID = objlistitem.Text
                lblStudentID.Text = StudentID
                lblStudentName.Text = (objlistitem.SubItems(1).Text)
                ' Sub-item 2 holds the ResidentialArea number loaded by both list fillers.
                ' LoadFees uses it as the LocationID when it reads the fee setup.
                lbllocationID.Text = (objlistitem.SubItems(2).Text)
                ' The class is first taken from the combo, which can be blank after a search.
                ' GetStudentDetails then replaces it with the class recorded for the student.
                lblClass.Text = cboClass.Text
                lblAcademicYear.Text = cboAcademicYear.Text
                lblTerm.Text = cboTerm.Text

            Next objlistitem

            ' The order matters here. LoadFees and the later save read lblStudentID,
            ' lbllocationID, lblClass and the term and year combos, so all of them must be set
            ' before the grid is built.
            GetStudentDetails(lblStudentID.Text)
            LoadFees()

        End If

    End Sub
    ''' <summary>
    ''' Each column click toggles the sort order. For example, the first click on the ID column
    ''' sorts ascending and shows "&gt; ID". A second click sees the "&gt; " prefix and sorts
    ''' descending as "&lt; ID". A third click sorts ascending again. Clicking a different column
    ''' always starts at ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        Dim clickedCol As ColumnHeader = Me.lsbStudent.Columns(e.Column)
        Dim SortingOrder As SortOrder

        If m_SortingColumn Is Nothing Then
            SortingOrder = SortOrder.Ascending
        Else
            If clickedCol.Equals(m_SortingColumn) Then
                ' Only the "> " prefix leads to descending. A "< " header goes back to ascending,
                ' which gives the toggle.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    SortingOrder = SortOrder.Descending
                Else
                    SortingOrder = SortOrder.Ascending
                End If
            Else
                SortingOrder = SortOrder.Ascending
            End If
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = clickedCol
        If SortingOrder = Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' A new sorter is built for the clicked column index and chosen order. Sort is then called
        ' so the list reorders at once.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, SortingOrder)
        Me.lsbStudent.Sort()

    End Sub
    ''' <summary>
    ''' Fills the class combo with name and ID pairs, sorted by name. It lists only classes flagged
    ''' ISSHOW='Yes' and excludes two fixed class IDs. Failures are logged and emailed, and the
    ''' combo may be left partly filled.
    ''' </summary>
    Private Sub GetClasses()
        Dim StrSQL As String
        Dim Classreader As SqlDataReader
        Try

            StrSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            Classreader = General.CreateReader(StrSQL)
            Do While Classreader.Read
                cboClass.Items.Add(New ListItemData(General.DBGetText(Classreader("classname")), General.DBGetInteger(Classreader("classID"))))
            Loop
            ' The reader is closed as soon as the rows are read, so another query can run later.
            Classreader.Close()
            Classreader = Nothing

        Catch ex As Exception
            ' If CreateReader itself threw, the reader is still Nothing, so this check is needed
            ' before Close.
            If Not Classreader Is Nothing Then
                Classreader.Close()
                Classreader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
        End Try

    End Sub
    ''' <summary>
    ''' Each change of class reloads the student list for the value that DBCombo returns for the
    ''' selected combo item.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged

        GetStudentInClass(DBCombo(cboClass))

    End Sub
    ''' <summary>
    ''' Replaces the student list with every student whose class column equals the trimmed argument,
    ''' ordered by last name. The parameter is untyped, so any value DBCombo returns is accepted and
    ''' then converted to text by Trim.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname)
        Dim StrSQL As String
        Dim classreader As SqlDataReader
        Try

            lsbStudent.Items.Clear()
            ' Single quotes are doubled so a quote inside the value stays inside the SQL literal.
            ' For example, O'Neil is sent as 'O''Neil'.
            StrSQL = "SELECT student_id,firstname,middlenames,lastname,ResidentialArea FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "' ORDER BY lastname asc"
            classreader = General.CreateReader(StrSQL)
            Do While classreader.Read
                ' The item text is the student ID, which lsbStudent_Click reads back as the item's
                ' Text.
                Dim lsbStudentID As ListViewItem = lsbStudent.Items.Add(General.DBGetText(classreader("student_id")))
                ' The full name is built as first, middle and last name joined by single spaces. A
                ' blank middle name therefore leaves two spaces between the first and last names.
                lsbStudentID.SubItems.Add(String.Concat(New String() {General.DBGetText(classreader("FirstName")), " ", General.DBGetText(classreader("MiddleNames")), " ", General.DBGetText(classreader("LastName"))}))
                ' The location number is added as sub-item 2, in the same position GetStudent
                ' uses. This lets lsbStudent_Click read either list the same way.
                lsbStudentID.SubItems.Add(General.DBGetInteger(classreader("ResidentialArea")))
            Loop

            classreader.Close()
            classreader = Nothing

        Catch ex As Exception
            If Not classreader Is Nothing Then
                classreader.Close()
                classreader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the student's class name in vwStudentClass and writes it to lblClass. If several
    ''' rows come back, the last one wins. If none come back, lblClass keeps the value copied from
    ''' the class combo.
    ''' </summary>
    Private Sub GetStudentDetails(ByVal StudentID As String)
        Dim StrSQL As String
        Dim classreader As SqlDataReader

        Try

            StrSQL = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(StudentID)
            classreader = General.CreateReader(StrSQL)
            Do While classreader.Read

                lblClass.Text = General.DBGetText(classreader("ClassName"))

            Loop
            classreader.Close()
            classreader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
            If Not classreader Is Nothing Then
                classreader.Close()
                classreader = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Runs a name search using the first and last name boxes.
    ''' </summary>
    Private Sub btnSearchName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchName.Click

        GetStudent("StudentName")

    End Sub
    ''' <summary>
    ''' Runs a search on the exact student ID typed in the index box.
    ''' </summary>
    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchID.Click

        GetStudent("StudentID")

    End Sub
    ''' <summary>
    ''' Pressing Enter in the ID box runs the same ID search as the button.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown

        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")

        End If

    End Sub
    ''' <summary>
    ''' Pressing Enter in the first name box only moves focus to the last name box. A further Enter
    ''' there runs the name search.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown

        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Pressing Enter in the last name box runs the name search with whatever is in both name
    ''' boxes.
    ''' </summary>
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown

        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")

        End If

    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Steps the selection one item up or down and reloads that student. The argument is untyped
    ''' and is compared to the literal strings "previous" and "next". It works from the first
    ''' selected index. At the first item, "previous" does nothing. At the last item, "next" does
    ''' nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim CurrentSelectedIndex As Integer
        Dim PreviousSelectedIndex As Integer
        Dim NextSelectedIndex As Integer
        If lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' The index is turned into text and back into an Integer by implicit conversion. The count
        ' check above ensures that SelectedIndices has an entry.
        CurrentSelectedIndex = lsbStudent.SelectedIndices(0).ToString()
        If CurrentSelectedIndex = -1 Then
            Exit Sub
        End If
        If CurrentSelectedIndex <> 0 Then
            If move = "previous" Then
                PreviousSelectedIndex = CurrentSelectedIndex - 1
                lsbStudent.Items(PreviousSelectedIndex).Selected = True
                lsbStudent_Click(lsbStudent, EventArgs.Empty)
            End If
        End If
        ' For example, with 5 items and the current index at 4, the test 4 <> 4 is false, so Next
        ' leaves the selection unchanged.
        If CurrentSelectedIndex <> lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                NextSelectedIndex = CurrentSelectedIndex + 1
                lsbStudent.Items(NextSelectedIndex).Selected = True
                ' Setting Selected alone does not reload the labels or the grid, so the click
                ' handler is called by hand with empty event arguments.
                lsbStudent_Click(lsbStudent, EventArgs.Empty)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Selects the last student in the list. Unlike MoveNext, it does not call lsbStudent_Click, so
    ''' the labels and fee grid stay on the previous student until the item is clicked.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim Last As Integer
        Last = lsbStudent.Items.Count - 1

        lsbStudent.Items(Last).Selected = True
    End Sub
    ''' <summary>
    ''' Selects the first student in the list without reloading the labels or the grid.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        lsbStudent.Items(0).Selected = True

    End Sub
    ''' <summary>
    ''' Fills the student list from a search. "StudentID" matches the index box exactly. Any other
    ''' mode searches names with LIKE: first and last name together when both are filled, first name
    ''' alone when only it is filled, and otherwise last name alone, including when both boxes are
    ''' empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim StrSQL As String
        Dim Reader As SqlDataReader

        lsbStudent.Items.Clear()
        Try
            ' This default is the ID query. The branch below always replaces it, so the mode
            ' string alone decides the query.
            StrSQL = "SELECT student_id,firstname,middlenames,lastname,ResidentialArea FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                StrSQL = "SELECT student_id,firstname,middlenames,lastname,ResidentialArea FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    StrSQL = "SELECT student_id,FirstName,LastName,middlenames,ResidentialArea FROM Student" & " " & _
                                   "WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"

                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    StrSQL = "SELECT student_id,firstname,middlenames,lastname,ResidentialArea FROM student" & " " & _
                                "WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    StrSQL = "SELECT student_id,firstname,middlenames,lastname,ResidentialArea FROM student" & " " & _
                                "WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If

            Reader = General.CreateReader(StrSQL)
            Do While Reader.Read
                ' Items use the same layout as GetStudentInClass: the ID as text, then the full
                ' name, then the location. lsbStudent_Click depends on those positions.
                Dim lsbStudentID As ListViewItem = lsbStudent.Items.Add((Reader.Item("student_id").ToString()))
                lsbStudentID.SubItems.Add(Reader.Item("FirstName").ToString() & " " & General.DBGetText(Reader.Item("MiddleNames")) & " " & Reader.Item("LastName").ToString())
                lsbStudentID.SubItems.Add(General.DBGetInteger(Reader.Item("ResidentialArea")))
            Loop

            ' HasRows still reports whether the query returned anything after the loop has
            ' consumed the rows. The user is told when the search found no student.
            If Not Reader.HasRows Then
                MsgBox("No Records found", vbInformation, "ElneTec")
            End If

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            If Not Reader Is Nothing Then
                Reader.Close()
                Reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
        End Try

    End Sub
    ''' <summary>
    ''' Loads the distinct academic years, newest first, and preselects index 0, which is the latest
    ''' year. There is no Try here, so a database error surfaces in the form's Load handler.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim StrSQL As String
        Dim AYreader As SqlDataReader

        cboAcademicYear.Items.Clear()
        StrSQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        AYreader = General.CreateReader(StrSQL)
        Do While AYreader.Read
            cboAcademicYear.Items.Add((AYreader.Item("academicyear").ToString()))
        Loop

        AYreader.Close()
        AYreader = Nothing
        cboAcademicYear.SelectedIndex = 0
    End Sub
#End Region
#Region "Transportation Functions"
    ''' <summary>
    ''' Builds the fee grid for the selected student, term and year. Columns are filled by index: 0
    ''' is the week name, 1 to 5 are the Monday to Friday amounts, 6 is the week total, 7 is the
    ''' amount paid, 8 is the balance, 9 is the saved ID, 10 to 14 are the Monday to Friday dates,
    ''' and 15 is the WeekID. With no saved rows, the grid shows the setup weeks blank. Otherwise it
    ''' shows the saved weeks followed by the remaining setup weeks.
    ''' </summary>
    Private Sub LoadFees()
        Dim StrSQL As String
        Dim Reader As SqlDataReader
        Dim TotalFee As Decimal
        Dim NarrativeSummary As String
        Dim T1Om As String
        Dim T2Att As String
        Dim T2Beh As String
        Dim T2Om As String
        Dim rowcounter As Short
        Dim WeekIDs As String

        rowcounter = 0
        dgvFees.Rows.Clear()
        Try
            'First Check whether there is any entry in tblTransportationFee for the Selected Term
            If FindFeePaid() = False Then
                ' No saved payments exist yet, so one blank row is created per setup week for the
                ' student's location, term and year. Only the week's fee from Amt and its WeekID
                ' are filled in.
                StrSQL = "SELECT * FROM tblTransportationFeeSetupBK WHERE LocationID=" & DBNum(lbllocationID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
                Reader = General.CreateReader(StrSQL)
                Do While Reader.Read
                    Dim dgvTransRow As New DataGridViewRow
                    dgvTransRow.CreateCells(dgvFees)
                    With dgvTransRow
                        .Cells(0).Value = General.DBGetText(Reader("WeekName"))
                        ' Cells are set to empty strings rather than left Nothing.
                        ' CalculateBalance and SaveFormData treat an empty string as an unpaid
                        ' day, and CellEnter calls ToString on the date cells, which needs a
                        ' value.
                        .Cells(1).Value = ""
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        .Cells(4).Value = ""
                        .Cells(5).Value = ""
                        .Cells(6).Value = General.DBGetDecimal(Reader("Amt"))
                        ' The ID cell stays empty. SaveFormData uses that to INSERT this week
                        ' instead of updating it.
                        .Cells(7).Value = ""
                        .Cells(8).Value = ""
                        .Cells(9).Value = ""
                        .Cells(10).Value = ""
                        .Cells(11).Value = ""
                        .Cells(12).Value = ""
                        .Cells(13).Value = ""
                        .Cells(14).Value = ""
                        .Cells(15).Value = General.DBGetInteger(Reader("WeekID"))
                    End With
                    dgvFees.Rows.Add(dgvTransRow)
                Loop

                Reader.Close()
                Reader = Nothing
                ' Turning off the new-row placeholder means every grid row comes from setup or
                ' saved data. The save loop can then walk all rows without skipping a blank row.
                dgvFees.AllowUserToAddRows = False

            Else
                'Get entries in tblTransportationFee for the Selected Term
                StrSQL = "SELECT * FROM tblTransportationFee WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
                ' Saved weeks are shown with their stored amounts and dates. A zero amount is
                ' displayed as an empty cell, so it reads as unpaid in the other handlers. For
                ' example, a stored Mon of 0 shows blank while a Tue of 5 shows 5.
                Reader = General.CreateReader(StrSQL)
                Do While Reader.Read
                    Dim dgvTransRow As New DataGridViewRow
                    dgvTransRow.CreateCells(dgvFees)
                    With dgvTransRow
                        .Cells(0).Value = General.DBGetText(Reader("WeekName"))
                        .Cells(1).Value = IIf(General.DBGetDecimal(Reader("Mon")) = 0, "", General.DBGetDecimal(Reader("Mon")))
                        .Cells(2).Value = IIf(General.DBGetDecimal(Reader("Tue")) = 0, "", General.DBGetDecimal(Reader("Tue")))
                        .Cells(3).Value = IIf(General.DBGetDecimal(Reader("Wed")) = 0, "", General.DBGetDecimal(Reader("Wed")))
                        .Cells(4).Value = IIf(General.DBGetDecimal(Reader("Thur")) = 0, "", General.DBGetDecimal(Reader("Thur")))
                        .Cells(5).Value = IIf(General.DBGetDecimal(Reader("Fri")) = 0, "", General.DBGetDecimal(Reader("Fri")))
                        .Cells(6).Value = IIf(General.DBGetDecimal(Reader("TotalFee")) = 0, "", General.DBGetDecimal(Reader("TotalFee")))
                        .Cells(7).Value = IIf(General.DBGetDecimal(Reader("AmtPaid")) = 0, "", General.DBGetDecimal(Reader("AmtPaid")))
                        ' The balance is always shown, even when it is zero. For example, a
                        ' TotalFee of 50 with AmtPaid of 20 shows a balance of 30.
                        .Cells(8).Value = General.DBGetDecimal(Reader("TotalFee")) - General.DBGetDecimal(Reader("AmtPaid"))
                        ' The saved row ID fills the ID column, so saving this row later runs an
                        ' UPDATE rather than an INSERT.
                        .Cells(9).Value = General.DBGetDecimal(Reader("ID"))
                        .Cells(10).Value = General.DBGetText(Reader("Date1"))
                        .Cells(11).Value = General.DBGetText(Reader("Date2"))
                        .Cells(12).Value = General.DBGetText(Reader("Date3"))
                        .Cells(13).Value = General.DBGetText(Reader("Date4"))
                        .Cells(14).Value = General.DBGetText(Reader("Date5"))
                        .Cells(15).Value = General.DBNum(Reader("WeekID"))
                        ' Builds a comma list of the saved WeekIDs for the NOT IN filter below.
                        ' For example, saved weeks 3, 4 and 7 give "3,4,7". FindFeePaid matched at
                        ' least one row with this same filter, so the list normally has at least
                        ' one entry.
                        If rowcounter = 0 Then
                            WeekIDs = CStr(General.DBGetInteger(Reader("WeekID")))
                        Else
                            WeekIDs = WeekIDs + "," + CStr(General.DBGetInteger(Reader("WeekID")))
                        End If
                        rowcounter = rowcounter + 1
                    End With
                    dgvFees.Rows.Add(dgvTransRow)
                Loop

                Reader.Close()
                Reader = Nothing
                dgvFees.AllowUserToAddRows = False

                'Get records from the Transportation Fee Setup Table for weeks not in the Transportation Fee Paid Table
                StrSQL = "SELECT * FROM tblTransportationFeeSetupBK WHERE LocationID=" & DBNum(lbllocationID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND WeekID NOT IN (" & WeekIDs & ")"
                Reader = General.CreateReader(StrSQL)
                Do While Reader.Read
                    Dim dgvTransRow As New DataGridViewRow
                    dgvTransRow.CreateCells(dgvFees)
                    With dgvTransRow
                        .Cells(0).Value = General.DBGetText(Reader("WeekName"))
                        .Cells(1).Value = ""
                        .Cells(2).Value = ""
                        .Cells(3).Value = ""
                        .Cells(4).Value = ""
                        .Cells(5).Value = ""
                        .Cells(6).Value = General.DBGetDecimal(Reader("Amt"))
                        .Cells(7).Value = ""
                        .Cells(8).Value = ""
                        .Cells(9).Value = ""
                        .Cells(10).Value = ""
                        .Cells(11).Value = ""
                        .Cells(12).Value = ""
                        .Cells(13).Value = ""
                        .Cells(14).Value = ""
                        .Cells(15).Value = General.DBGetInteger(Reader("WeekID"))
                    End With
                    dgvFees.Rows.Add(dgvTransRow)
                Loop

                Reader.Close()
                Reader = Nothing

            End If

        Catch ex As Exception
            ' An error can leave the grid holding only the rows added before the failure.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
            If Not Reader Is Nothing Then
                Reader.Close()
                Reader = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Sets up the form's icon and background, then fills the academic year and class combos. It
    ''' sets the term to the current term so a student click loads fees for that term straight away.
    ''' </summary>
    Private Sub frmTransportationFee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetAcademicYear()
        GetClass()
        cboTerm.Text = General.CurrentTerm

    End Sub
    ''' <summary>
    ''' Fills the class combo with the same filter and order as GetClasses. The raw field values go
    ''' straight to ListItemData, and there is no error handling, so a failure here reaches the Load
    ''' handler.
    ''' </summary>
    Private Sub GetClass()

        Dim sreader As SqlDataReader
        Dim strsql As String

        strsql = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        sreader = General.CreateReader(strsql)

        Do While sreader.Read = True
            cboClass.Items.Add(New ListItemData(sreader("classname"), sreader("classID")))
        Loop
        sreader.Close()
        sreader = Nothing
    End Sub
#End Region
#Region "DataGrid Functions"
    ''' <summary>
    ''' After any edit outside the week name column, the row's paid amount and balance are
    ''' recalculated, but only for rows that have a week name.
    ''' </summary>
    Private Sub dgvFees_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellEndEdit

        If dgvFees.CurrentCell.ColumnIndex <> 0 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWeek").Value IsNot Nothing Then
                CalculateBalance(dgvFees.CurrentRow.Index)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Recalculates one row from its five day cells. Each non-empty day is converted with CDec and
    ''' summed into the amount paid, and the balance is set to the total minus that sum. For
    ''' example, a total of 50 with Mon 10 and Wed 15 gives a paid amount of 25 and a balance of 25.
    ''' If every day is blank, both cells are left as they were.
    ''' </summary>
    Private Sub CalculateBalance(ByVal RowID As Integer)
        Dim MonAmt As Decimal
        Dim TueAmt As Decimal
        Dim WedAmt As Decimal
        Dim ThurAmt As Decimal
        Dim FriAmt As Decimal
        Dim MonAmtP As String
        Dim TueAmtP As String
        Dim WedAmtP As String
        Dim ThurAmtP As String
        Dim FriAmtP As String

        ' A day cell can hold Nothing, an empty string or a number. Only the last case adds to the
        ' sum.
        If dgvFees.Rows(RowID).Cells("colMonday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colMonday").Value.ToString <> String.Empty Then
                MonAmt = CDec(dgvFees.Rows(RowID).Cells("colMonday").Value)
                MonAmtP = CStr(MonAmt)
            Else
                MonAmt = 0
                MonAmtP = ""
            End If
        Else
            MonAmt = 0
        End If
        If dgvFees.Rows(RowID).Cells("colTuesday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colTuesday").Value.ToString <> String.Empty Then
                TueAmt = CDec(dgvFees.Rows(RowID).Cells("colTuesday").Value)
                TueAmtP = CStr(TueAmt)
            Else
                TueAmt = 0
            End If
        Else
            TueAmt = 0
            TueAmtP = ""
        End If

        If dgvFees.Rows(RowID).Cells("colWednesday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colWednesday").Value.ToString <> String.Empty Then
                WedAmt = CDec(dgvFees.Rows(RowID).Cells("colWednesday").Value)
                WedAmtP = CStr(WedAmt)
            Else
                WedAmt = 0
            End If
        Else
            WedAmt = 0
            WedAmtP = ""
        End If

        If dgvFees.Rows(RowID).Cells("colThursday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colThursday").Value.ToString <> String.Empty Then
                ThurAmt = CDec(dgvFees.Rows(RowID).Cells("colThursday").Value)
                ThurAmtP = CStr(ThurAmt)
            Else
                ThurAmt = 0
            End If
        Else
            ThurAmt = 0
            ThurAmtP = ""
        End If

        If dgvFees.Rows(RowID).Cells("colFriday").Value IsNot Nothing Then
            If dgvFees.Rows(RowID).Cells("colFriday").Value.ToString <> String.Empty Then
                FriAmt = CDec(dgvFees.Rows(RowID).Cells("colFriday").Value)
                FriAmtP = CStr(FriAmt)
            Else
                FriAmt = 0
            End If
        Else
            FriAmt = 0
            FriAmtP = ""
        End If

        ' In VB a String left as Nothing compares equal to "", so a day whose flag was never set
        ' counts as blank here.
        If MonAmtP <> "" Or TueAmtP <> "" Or WedAmtP <> "" Or ThurAmtP <> "" Or FriAmtP <> "" Then
            dgvFees.Rows(RowID).Cells("colAmtPaid").Value() = MonAmt + TueAmt + WedAmt + ThurAmt + FriAmt
            ' The total cell holds an object, so this subtraction is late-bound and uses whatever
            ' number LoadFees stored there.
            dgvFees.Rows(RowID).Cells("colBalance").Value() = dgvFees.Rows(RowID).Cells("colTotal").Value - (MonAmt + TueAmt + WedAmt + ThurAmt + FriAmt)
        End If

    End Sub
    ''' <summary>
    ''' Rejects an edit to a day column (index 1 to 5) before it is committed. It combines the
    ''' pending text of the edited cell with the stored values of the other four days. A non-numeric
    ''' entry, or a sum above the week's total, cancels the edit and shows a message. For example,
    ''' with a total of 50, Mon 20 and Tue 20, entering 15 for Wed gives 55, which is refused.
    ''' </summary>
    Private Sub dgvFees_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvFees.CellValidating

        If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWeek").Value IsNot Nothing Then
            If dgvFees.CurrentCell.ColumnIndex = 1 Or dgvFees.CurrentCell.ColumnIndex = 2 Or dgvFees.CurrentCell.ColumnIndex = 3 Or _
               dgvFees.CurrentCell.ColumnIndex = 4 Or dgvFees.CurrentCell.ColumnIndex = 5 Then
                Dim MonAmt As String
                Dim TueAmt As String
                Dim WedAmt As String
                Dim ThurAmt As String
                Dim FriAmt As String
                Dim TotalTransFee As Decimal
                Dim TotalInputFee As Decimal
                ' EmptyStringToZero returns a Double that is stored back into a String. A blank
                ' cell becomes "0" and a cell holding 5 becomes "5".
                MonAmt = EmptyStringToZero(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonday").Value)
                TueAmt = EmptyStringToZero(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesday").Value)
                WedAmt = EmptyStringToZero(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWednesday").Value)
                ThurAmt = EmptyStringToZero(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThursday").Value)
                FriAmt = EmptyStringToZero(dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriday").Value)

                ' The new-row placeholder has nothing to check, so validation stops here for it.
                If dgvFees.Rows(e.RowIndex).IsNewRow Then Return
                If dgvFees.CurrentCell.ColumnIndex = 1 Then
                    ' e.FormattedValue is the text being typed, which the cell will not hold until
                    ' validation passes. It replaces the stored value for the edited day only.
                    MonAmt = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 2 Then
                    TueAmt = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 3 Then
                    WedAmt = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 4 Then
                    ThurAmt = e.FormattedValue.ToString
                ElseIf dgvFees.CurrentCell.ColumnIndex = 5 Then
                    FriAmt = e.FormattedValue.ToString
                End If

                ' An empty entry is always accepted, so a day can be cleared.
                If e.FormattedValue.ToString <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", vbOKOnly, "ElneTec")
                    Else
                        TotalTransFee = dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTotal").Value
                        ' Val reads each day's string as a number, so all five are summed on one
                        ' scale. The edited value has already passed IsNumeric above.
                        TotalInputFee = CDec(Val(MonAmt) + Val(TueAmt) + Val(WedAmt) + Val(ThurAmt) + Val(FriAmt))
                        If TotalInputFee > TotalTransFee Then
                            e.Cancel = True
                            MsgBox("Daily Transportation Fee cannot be greater" & " " & TotalTransFee & ". Please spread the Amount over other days. " & e.FormattedValue.ToString, vbOKOnly, "ElneTec")
                        End If
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Turns an empty string into 0. Any other text is returned through the Double result type, so
    ''' numeric text converts and other text raises a cast error. A Nothing argument equals "" in VB
    ''' and so also gives 0.
    ''' </summary>
    Public Function EmptyStringToZero(ByVal arg1 As String) As Double
        Dim strReturnValue As Object = 0

        If arg1 <> String.Empty Then
            strReturnValue = arg1
        End If

        Return strReturnValue

    End Function
    ''' <summary>
    ''' Grid data errors raised while formatting a cell or measuring its preferred size are marked
    ''' not to throw. Errors in other contexts are left as the grid reports them.
    ''' </summary>
    Private Sub dgvFees_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvFees.DataError

        If e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize Then
            e.ThrowException = False
        End If

    End Sub
    ''' <summary>
    ''' Returns True when the student already has at least one saved transportation row for the
    ''' selected term and year. On error it logs, emails and returns False, so LoadFees falls back
    ''' to the blank setup weeks.
    ''' </summary>
    Private Function FindFeePaid() As Boolean
        Dim StrSQL As String
        Dim Found As Boolean
        Dim Reader As SqlDataReader

        Try
            StrSQL = "SELECT ID FROM tblTransportationFee WHERE StudentID=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            Reader = General.CreateReader(StrSQL)
            Found = Reader.HasRows

            Reader.Close()
            Reader = Nothing
            Return Found

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
            If Not Reader Is Nothing Then
                Reader.Close()
                Reader = Nothing
            End If
            Return False
        End Try

    End Function
    ''' <summary>
    ''' For example, a text that IsDate accepts comes back with the day number, the abbreviated
    ''' month name and a four-digit year, separated by hyphens. Blank or unparseable text comes back
    ''' as an empty string.
    ''' </summary>
    Public Function ConvertToDate(ByVal origText As String) As String
        'This function checks if origText is a date and if it is
        'Return formatted as day-month-year with the month in words.
        'If not a date Return an empty string

        If Trim(origText) = "" Then
            Return ""
        ElseIf IsDate(origText) Then
            Return Format(CDate(origText), "d-MMM-yyyy")
        Else
            Return ""
        End If

    End Function
    ''' <summary>
    ''' Saves every grid row to tblTransportationFee inside one transaction. Rows without an ID are
    ''' inserted and rows with an ID are updated. If anything fails, the whole transaction is rolled
    ''' back. After commit, InsertFeeData rebuilds the per-day payment records in a second, separate
    ''' transaction. A failure there does not undo the weekly rows already committed here.
    ''' </summary>
    Private Sub SaveFormData()
        Dim StrSQL As String
        Dim MonDate As String
        Dim TuesDate As String
        Dim WedDate As String
        Dim ThurDate As String
        Dim FriDate As String
        Dim rowCount As Integer
        ' This list collects the rows that received a new ID in this pass, so the Catch block can
        ' clear those IDs after a rollback.
        Dim inserted As New List(Of DataGridViewRow)

        General.TransactionBegin()
        Try

        ' This is the last row index. Rows are only loaded by LoadFees with the add row turned
        ' off, so every index is a real week.
        rowCount = dgvFees.Rows.Count - 1
        For i As Integer = 0 To rowCount
            ' A date is stored only for a day that has an amount. A day with no amount gets an
            ' empty date even if a date was picked when the cell was entered.
            If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colMonday").Value)) Then
                MonDate = String.Empty
            Else
                MonDate = ConvertToDate(dgvFees.Rows(i).Cells("colMonDate").Value)
            End If
            If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colTuesday").Value)) Then
                TuesDate = String.Empty
            Else
                TuesDate = ConvertToDate(dgvFees.Rows(i).Cells("colTuesDate").Value)
            End If
            If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colWednesday").Value)) Then
                WedDate = String.Empty
            Else
                WedDate = ConvertToDate(dgvFees.Rows(i).Cells("colWedDate").Value)
            End If
            If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colThursday").Value)) Then
                ThurDate = String.Empty
            Else
                ThurDate = ConvertToDate(dgvFees.Rows(i).Cells("colThurDate").Value)
            End If
            If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colFriday").Value)) Then
                FriDate = String.Empty
            Else
                FriDate = ConvertToDate(dgvFees.Rows(i).Cells("colFriDate").Value)
            End If
            ' An empty ID means the week was never saved. OUTPUT INSERTED.ID returns the new
            ' identity value, which is written into the row, so a second Save on the same grid
            ' updates that record instead of inserting it again.
            If dgvFees.Rows(i).Cells("colID").Value.ToString = String.Empty Then
                StrSQL = "INSERT INTO tblTransportationFee (StudentID,StudentName,Term,AcademicYear,Mon,Tue,Wed,Thur," & _
                         "Fri,Date1,Date2,Date3,Date4,Date5,TotalFee,AmtPaid,WeekName,Balance,WeekID,EnteredBy)" & _
                         " OUTPUT INSERTED.ID VALUES (" & _
                                  General.DBText(lblStudentID.Text) & "," & _
                                  General.DBText(lblStudentName.Text) & "," & _
                                  General.DBText(cboTerm.Text) & "," & _
                                  General.DBText(cboAcademicYear.Text) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colMonday").Value) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colTuesday").Value) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colWednesday").Value) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colThursday").Value) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colFriday").Value) & "," & _
                                  General.DBText(MonDate) & "," & _
                                  General.DBText(TuesDate) & "," & _
                                  General.DBText(WedDate) & "," & _
                                  General.DBText(ThurDate) & "," & _
                                  General.DBText(FriDate) & "," & _
                                  General.DBNum(dgvFees.Rows(i).Cells("colTotal").Value) & "," &
                                  General.DBNum(dgvFees.Rows(i).Cells("colAmtPaid").Value) & "," &
                                  General.DBText(dgvFees.Rows(i).Cells("colWeek").Value) & "," &
                                  General.DBText(dgvFees.Rows(i).Cells("colBalance").Value) & "," &
                                  General.DBText(dgvFees.Rows(i).Cells("colWeekID").Value) & "," &
                                  General.DBText(LoggedInUserName) & ")"
                dgvFees.Rows(i).Cells("colID").Value = General.ExecuteSQLReturn(StrSQL)
                inserted.Add(dgvFees.Rows(i))
            Else
                ' The existing record is rewritten in full by its ID, including EnteredBy, which
                ' becomes the current user on every save.
                StrSQL = "UPDATE tblTransportationFee SET WeekID=" & DBText(dgvFees.Rows(i).Cells("colWeekID").Value) & "," & _
                         "StudentID=" & General.DBText(lblStudentID.Text) & "," & _
                         "StudentName=" & General.DBText(lblStudentName.Text) & "," & _
                         "Term=" & General.DBText(cboTerm.Text) & "," & _
                         "AcademicYear=" & General.DBText(cboAcademicYear.Text) & "," & _
                         "Mon=" & General.DBNum(dgvFees.Rows(i).Cells("colMonday").Value) & "," & _
                         "Tue=" & General.DBNum(dgvFees.Rows(i).Cells("colTuesday").Value) & "," & _
                         "Wed=" & General.DBNum(dgvFees.Rows(i).Cells("colWednesday").Value) & "," & _
                         "Thur=" & General.DBNum(dgvFees.Rows(i).Cells("colThursday").Value) & "," & _
                         "Fri=" & General.DBNum(dgvFees.Rows(i).Cells("colFriday").Value) & "," & _
                         "Date1=" & General.DBText(MonDate) & "," & _
                         "Date2=" & General.DBText(TuesDate) & "," & _
                         "Date3=" & General.DBText(WedDate) & "," & _
                         "Date4=" & General.DBText(ThurDate) & "," & _
                         "Date5=" & General.DBText(FriDate) & "," & _
                         "TotalFee=" & General.DBNum(dgvFees.Rows(i).Cells("colTotal").Value) & "," & _
                         "AmtPaid=" & General.DBNum(dgvFees.Rows(i).Cells("colAmtPaid").Value) & "," & _
                         "WeekName=" & General.DBText(dgvFees.Rows(i).Cells("colWeek").Value) & "," & _
                         "Balance=" & General.DBText(dgvFees.Rows(i).Cells("colBalance").Value) & "," & _
                         "EnteredBy=" & General.DBText(LoggedInUserName) & _
                         " WHERE ID=" & General.DBNum(dgvFees.Rows(i).Cells("colID").Value)
                General.ExecuteSQL(StrSQL)
            End If
        Next

        ' The commit happens only after every row has succeeded. One failed row rolls back all the
        ' rows written before it.
        General.TransactionCommit()
        Catch ex As Exception
            General.TransactionRollback()
            ' The rolled-back rows are not stored, so they lose the IDs they were given.
            For Each row As DataGridViewRow In inserted
                row.Cells("colID").Value = ""
            Next
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
            MsgBox("Transportation fee not saved", vbExclamation, "ElneTec")
            Exit Sub
        End Try
#Region "Insert Fees Paid"
        ' This runs only after the weekly rows are committed. A failure shows the same "not saved"
        ' message, but the weekly rows stay stored.
        If Not InsertFeeData() Then
            MsgBox("Transportation fee not saved", vbExclamation, "ElneTec")
            Exit Sub
        End If
#End Region

        MsgBox("Transportation fee Save", vbInformation, "ElneTec")

    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        SaveFormData()

    End Sub
    ''' <summary>
    ''' Entering a day column whose matching date cell is empty opens the date dialog modally. The
    ''' picked date is copied into that date cell. Once a date is filled in, entering the same day
    ''' again does not ask again. This relies on LoadFees having put empty strings rather than
    ''' Nothing in the date cells, so ToString can be called on them.
    ''' </summary>
    Private Sub dgvFees_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellEnter

        If dgvFees.CurrentCell.ColumnIndex = 1 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonDate").Value.ToString = String.Empty Then
                ' ShowDialog blocks until the dialog closes. The date is read from its picker
                ' afterwards, whichever way the dialog was closed.
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colMonDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If
        If dgvFees.CurrentCell.ColumnIndex = 2 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesDate").Value.ToString = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colTuesDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If
        If dgvFees.CurrentCell.ColumnIndex = 3 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWedDate").Value.ToString = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colWedDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If
        If dgvFees.CurrentCell.ColumnIndex = 4 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThurDate").Value.ToString = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colThurDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If
        If dgvFees.CurrentCell.ColumnIndex = 5 Then
            If dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriDate").Value.ToString = String.Empty Then
                frmConfirmDate.ShowDialog()
                dgvFees.Rows(dgvFees.CurrentRow.Index).Cells("colFriDate").Value = frmConfirmDate.dtpTodayDate.Value
            End If
        End If

    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        ' Tags the shared viewer instance with the report key before showing it.
        ReportBuiltinViewer.Tag = "TransportationFee"
        ReportBuiltinViewer.Show()

    End Sub

    ''' <summary>
    ''' Rewrites the student's payment records for the selected term and year in one transaction. It
    ''' deletes all existing records, then inserts one record per day cell that has an amount. Each
    ''' record carries the class, name, ID, date, term, year, user and a narration built from the
    ''' student's name. For example, a week with Mon 10 and Thu 5 yields two records. It returns
    ''' True on commit and False after a rollback.
    ''' </summary>
    Private Function InsertFeeData() As Boolean

        Dim strSQL As String
        Dim i As Integer
        Dim MonDate As String = ""
        Dim TuesDate As String = ""
        Dim WedDate As String = ""
        Dim ThurDate As String = ""
        Dim FriDate As String = ""
        Dim Reader As SqlDataReader

        Try

            General.TransactionBegin()

            'Remove the resident fees paid so it doesn't pile up
            strSQL = "DELETE FROM tblTransportationFeePaid WHERE studentid=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            General.ExecuteSQL(strSQL)
            ' Every row is processed, including weeks saved on earlier visits, because the delete
            ' above removed their records too.
            For i = 0 To dgvFees.Rows.Count - 1
                If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colMonday").Value)) Then
                Else
                    ' The paid date comes from the day's date cell, converted by ConvertToDate. It
                    ' is then formatted for SQL by DBDate.
                    MonDate = ConvertToDate(dgvFees.Rows(i).Cells("colMonDate").Value)
                    strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt," & _
                                                           "ClassName," & _
                                                           "StudentName," & _
                                                           "StudentID," & _
                                                           "PaidDate," & _
                                                           "Narration," & _
                                                           "Term," & _
                                                           "AcademicYear," & _
                                                           "Receivedby)" & " " & _
                                    "VALUES" & " " & "(" & _
                                                        General.DBNum(dgvFees.Rows(i).Cells("colMonday").Value) & "," & _
                                                        General.DBText(lblClass.Text) & "," & _
                                                        General.DBText(lblStudentName.Text) & "," & _
                                                        General.DBText(lblStudentID.Text) & "," & _
                                                        General.DBDate(MonDate) & "," & _
                                                        General.DBText("Transportation Fee for" & " " & lblStudentName.Text) & "," & _
                                                        General.DBText(cboTerm.Text) & "," & _
                                                        General.DBText(cboAcademicYear.Text) & "," & _
                                                        General.DBText(LoggedInUserName) & ")"
                    ' All statements run under the transaction opened at the start, so the delete
                    ' and the inserts commit or roll back together.
                    General.ExecuteSQL(strSQL)
                End If
                If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colTuesday").Value)) Then
                Else
                    TuesDate = ConvertToDate(dgvFees.Rows(i).Cells("colTuesDate").Value)
                    strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt," & _
                                                           "ClassName," & _
                                                           "StudentName," & _
                                                           "StudentID," & _
                                                           "PaidDate," & _
                                                           "Narration," & _
                                                           "Term," & _
                                                           "AcademicYear," & _
                                                           "Receivedby)" & " " & _
                                    "VALUES" & " " & "(" & _
                                                        General.DBNum(dgvFees.Rows(i).Cells("colTuesday").Value) & "," & _
                                                        General.DBText(lblClass.Text) & "," & _
                                                        General.DBText(lblStudentName.Text) & "," & _
                                                        General.DBText(lblStudentID.Text) & "," & _
                                                        General.DBDate(TuesDate) & "," & _
                                                        General.DBText("Transportation Fee for" & " " & lblStudentName.Text) & "," & _
                                                        General.DBText(cboTerm.Text) & "," & _
                                                        General.DBText(cboAcademicYear.Text) & "," & _
                                                        General.DBText(LoggedInUserName) & ")"
                    General.ExecuteSQL(strSQL)
                End If
                If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colWednesday").Value)) Then
                Else
                    WedDate = ConvertToDate(dgvFees.Rows(i).Cells("colWedDate").Value)
                    strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt," & _
                                                           "ClassName," & _
                                                           "StudentName," & _
                                                           "StudentID," & _
                                                           "PaidDate," & _
                                                           "Narration," & _
                                                           "Term," & _
                                                           "AcademicYear," & _
                                                           "Receivedby)" & " " & _
                                    "VALUES" & " " & "(" & _
                                                        General.DBNum(dgvFees.Rows(i).Cells("colWednesday").Value) & "," & _
                                                        General.DBText(lblClass.Text) & "," & _
                                                        General.DBText(lblStudentName.Text) & "," & _
                                                        General.DBText(lblStudentID.Text) & "," & _
                                                        General.DBDate(WedDate) & "," & _
                                                        General.DBText("Transportation Fee for" & " " & lblStudentName.Text) & "," & _
                                                        General.DBText(cboTerm.Text) & "," & _
                                                        General.DBText(cboAcademicYear.Text) & "," & _
                                                        General.DBText(LoggedInUserName) & ")"
                    General.ExecuteSQL(strSQL)
                End If
                If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colThursday").Value)) Then
                Else
                    ThurDate = ConvertToDate(dgvFees.Rows(i).Cells("colThurDate").Value)
                    strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt," & _
                                                           "ClassName," & _
                                                           "StudentName," & _
                                                           "StudentID," & _
                                                           "PaidDate," & _
                                                           "Narration," & _
                                                           "Term," & _
                                                           "AcademicYear," & _
                                                           "Receivedby)" & " " & _
                                    "VALUES" & " " & "(" & _
                                                        General.DBNum(dgvFees.Rows(i).Cells("colThursday").Value) & "," & _
                                                        General.DBText(lblClass.Text) & "," & _
                                                        General.DBText(lblStudentName.Text) & "," & _
                                                        General.DBText(lblStudentID.Text) & "," & _
                                                        General.DBDate(ThurDate) & "," & _
                                                        General.DBText("Transportation Fee for" & " " & lblStudentName.Text) & "," & _
                                                        General.DBText(cboTerm.Text) & "," & _
                                                        General.DBText(cboAcademicYear.Text) & "," & _
                                                        General.DBText(LoggedInUserName) & ")"
                    General.ExecuteSQL(strSQL)
                End If
                If String.IsNullOrEmpty(CStr(dgvFees.Rows(i).Cells("colFriday").Value)) Then
                Else
                    FriDate = ConvertToDate(dgvFees.Rows(i).Cells("colFriDate").Value)
                    strSQL = "INSERT INTO tblTransportationFeePaid (FeeAmt," & _
                                                           "ClassName," & _
                                                           "StudentName," & _
                                                           "StudentID," & _
                                                           "PaidDate," & _
                                                           "Narration," & _
                                                           "Term," & _
                                                           "AcademicYear," & _
                                                           "Receivedby)" & " " & _
                                    "VALUES" & " " & "(" & _
                                                        General.DBNum(dgvFees.Rows(i).Cells("colFriday").Value) & "," & _
                                                        General.DBText(lblClass.Text) & "," & _
                                                        General.DBText(lblStudentName.Text) & "," & _
                                                        General.DBText(lblStudentID.Text) & "," & _
                                                        General.DBDate(FriDate) & "," & _
                                                        General.DBText("Transportation Fee for" & " " & lblStudentName.Text) & "," & _
                                                        General.DBText(cboTerm.Text) & "," & _
                                                        General.DBText(cboAcademicYear.Text) & "," & _
                                                        General.DBText(LoggedInUserName) & ")"
                    General.ExecuteSQL(strSQL)
                End If
            Next

            ' The commit makes the delete and all the inserts visible together.
            General.TransactionCommit()
            Return True

        Catch ex As Exception
            ' A rollback also undoes the delete, so the student's earlier payment records remain
            ' in place when any insert fails.
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not Reader Is Nothing Then
                Reader.Close()
                Reader = Nothing
            End If
            Dim exMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine & "Error"
            SendEmail(exMessage)
            Return False
        End Try


    End Function
#End Region

    Private Sub dgvFees_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFees.CellContentClick
    End Sub

    ''' <summary>
    ''' A change of selection alone does not reload anything. Labels and fees are loaded by the
    ''' Click handler and by MoveNext.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

    End Sub

    Private Sub lsbStudent_SystemColorsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lsbStudent.SystemColorsChanged

    End Sub
End Class

' Lets a user find a student by class, ID or name, view that student's monthly fee history rows in
' a grid, and edit paid amounts. Picking a class or running a search fills lsbStudent. Selecting a
' student writes the ID into lblStudentID and calls LoadFees, which filters on that label,
' PaymentTerm (set by the term checkboxes), the date pickers and the academic year combo. Editing
' the paid column recalculates balances, and clicking column 9 saves the row to several tables
' inside one transaction, then reloads. Option Compare Text makes every string comparison here
' case-insensitive, including the "previous"/"next" checks in MoveNext.
Option Compare Text
Public Class frmMonthlyPaymentHistory
    ''' <summary>
    ''' The column whose header currently carries the "&gt; " or "&lt; " sort marker. It is Nothing
    ''' until the first column click, which is how the first click knows there is no old marker to
    ''' strip.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Shared by every catch block in the form to write the exception message and stack trace to
    ''' the error log before the same text is emailed.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Resets the input fields, then fills the academic year combo and then the class combo.
    ''' GetAcademicYear has no error handling of its own, so if its query throws, the exception
    ''' leaves Load before GetClasses runs.
    ''' </summary>
    Private Sub frmMonthlyPaymentHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
        ClearControlsOnForm()
        GetAcademicYear()
        GetClasses()
        ' Builds a 20x20 bitmap filled with a fully transparent brush and keeps it in the
        ' transparentImage field. The Graphics object is disposed once the fill is done.
        transparentImage = New Bitmap(20, 20)
        Dim g As Graphics = Graphics.FromImage(transparentImage)
        g.FillRectangle(Brushes.Transparent, 0, 0, 20, 20)
        g.Dispose()
    End Sub
    ''' <summary>
    ''' Empties the student list, the search boxes and the selected-student labels. The fee grid and
    ''' the combos keep their contents.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        lsbStudent.Items.Clear()
        rtbFirstName.Text = ""
        rtbLastName.Text = ""
        rtbIndexNo.Text = ""
        lblStudentName.Text = ""
        lblStudentID.Text = ""
        lblClass.Text = ""
    End Sub
    ''' <summary>
    ''' The header text doubles as the sort state: "&gt; " means ascending and "&lt; " means
    ''' descending. Clicking the column that already shows "&gt; " sorts it descending. Any other
    ''' click sorts ascending, whether it is a new column or the same column showing "&lt; ". For
    ''' example, three clicks on "Name" give "&gt; Name", then "&lt; Name", then "&gt; Name".
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)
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
            ' Strips the two-character marker from the previously sorted column before the new
            ' marker is added. Without this, repeated clicks would pile up prefixes such as "> <
            ' Name", and the StartsWith test would stop reflecting the real order.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text

        End If
        ' A new sorter is built with the clicked column index and chosen order and installed on
        ' the list. Sort then reorders the existing items; it does not reload them.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()
    End Sub
    ''' <summary>
    ''' Adds each visible class (ISSHOW='Yes', minus class IDs 233 and 234) to cboClass as a
    ''' ListItemData that holds the name and the ID, sorted by name. The combo is not cleared first,
    ''' so a second call would add every class again.
    ''' </summary>
    Private Sub GetClasses()
        Dim mySQL As String
        Dim RdrClasses As SqlClient.SqlDataReader = Nothing
        Try
            mySQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            RdrClasses = CreateReader(mySQL)
            Do While RdrClasses.Read
                Dim item As New ListItemData(DBGetText(RdrClasses.Item("classname")), DBGetInteger(RdrClasses.Item("classID")))
                cboClass.Items.Add(item)
            Loop
            RdrClasses.Close()
            RdrClasses = Nothing
        Catch ex As Exception
            If Not IsNothing(RdrClasses) Then
                RdrClasses.Close()
                RdrClasses = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
        End Try
    End Sub
    ''' <summary>
    ''' Whatever DBCombo returns for the selected entry is used as the class value when filtering
    ''' students.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboClass.SelectedIndexChanged
        Dim strClasses As String = DBCombo(cboClass)
        GetStudentInClass(strClasses)
    End Sub
    ''' <summary>
    ''' Repopulates lsbStudent with every student whose class column equals the given value, ordered
    ''' by last name. Each item's text is the student ID and its first subitem is the full name.
    ''' SelectedIndexChanged and the navigation buttons depend on that layout.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As Object)
        Dim mySQL As String = ""
        Dim RdrSibling As SqlClient.SqlDataReader = Nothing
        Try
            lsbStudent.Items.Clear()
            ' The class value is trimmed and each single quote is doubled so that a name with an
            ' apostrophe stays inside the SQL string literal. For example, O'Neil becomes O''Neil.
            mySQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "' ORDER BY lastname asc"
            RdrSibling = CreateReader(mySQL)
            Do While RdrSibling.Read
                Dim itmX As ListViewItem
                itmX = lsbStudent.Items.Add(DBGetText(RdrSibling.Item("student_id")))
                ' First, middle and last names are joined with single spaces, so a student with no
                ' middle name shows two spaces between first and last name.
                itmX.SubItems.Add(DBGetText(RdrSibling.Item("FirstName")) & " " & DBGetText(RdrSibling.Item("MiddleNames")) & " " & DBGetText(RdrSibling.Item("LastName")))
            Loop
            RdrSibling.Close()
            RdrSibling = Nothing
        Catch ex As Exception
            If Not IsNothing(RdrSibling) Then
                RdrSibling.Close()
                RdrSibling = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
        End Try
    End Sub
    ''' <summary>
    ''' This event also fires when the selection is cleared. In that case nothing is loaded and the
    ''' grid keeps its previous rows. The Next and Previous buttons are enabled either way.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim mysql As String
        Dim itmX As ListViewItem
        Dim selectedIndexes As System.Windows.Forms.ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        If selectedIndexes.Count > 0 Then
            ' With several items selected, each pass overwrites the labels, so the last selected
            ' item wins. LoadFees filters on lblStudentID.Text rather than on its argument, so the
            ' label has to be set before the call, as this loop does.
            For Each itmX In selectedIndexes
                mysql = itmX.Text
                lblStudentID.Text = mysql
                lblStudentName.Text = itmX.SubItems(1).Text
            Next
            LoadFees(mysql)
        End If
    End Sub
    ''' <summary>
    ''' Lists the students linked to a parent ID in the same ID/name layout as the other loaders.
    ''' The list is cleared only when the query returns rows, so a parent with no students leaves
    ''' the current list as it is.
    ''' </summary>
    Private Sub GetStudentRelatedToParent(ByVal parentID As String)
        Try
            Dim mysql = "SELECT student_id, firstname,lastname,middlenames FROM student WHERE parentID=" & DBText(parentID) & " ORDER BY lastname asc"
            Dim RdrSibling As SqlClient.SqlDataReader = CreateReader(mysql)
            If RdrSibling.HasRows Then
                lsbStudent.Items.Clear()
            End If
            Do While RdrSibling.Read
                Dim itmX As ListViewItem
                itmX = lsbStudent.Items.Add(DBGetText(RdrSibling.Item("student_id")))
                itmX.SubItems.Add(DBGetText(RdrSibling.Item("FirstName")) & " " & DBGetText(RdrSibling.Item("MiddleNames")) & " " & DBGetText(RdrSibling.Item("LastName")))
            Loop
            RdrSibling.Close()
            RdrSibling = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the list using the combo's display text directly, not the DBCombo value. Nothing
    ''' happens when the combo text is empty.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs)
        If cboClass.Text <> "" Then
            GetStudentInClass(cboClass.Text)
        End If
    End Sub
    Private Sub btnSearchName_Click(sender As Object, e As EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub
    ''' <summary>
    ''' Pressing Enter in the index box runs the same ID search as the Search ID button.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub
    ''' <summary>
    ''' Pressing Enter in the first-name box moves focus on to the last-name box, so that typing
    ''' both names and pressing Enter twice runs a name search.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub
    Private Sub btnPrevious_Click(sender As Object, e As EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Selects the item next to the first selected one. Setting Selected raises
    ''' SelectedIndexChanged, which loads that student's fees. With items at indexes 0 to 2 and
    ''' index 2 selected, "next" fails the bounds check and nothing changes. At index 0, "previous"
    ''' does nothing in the same way.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        ' Comparing the count with Nothing is a comparison with 0 for an integer, so this exits
        ' when nothing is selected.
        If lsbStudent.SelectedItems.Count = Nothing Then Exit Sub
        Dim index As Integer = CInt(lsbStudent.SelectedIndices.Item(0).ToString)
        If index = -1 Then Exit Sub
        If index <> 0 Then
            If move = "previous" Then
                Dim j As Integer = index - 1
                lsbStudent.Items.Item(j).Selected = True
            End If
        End If
        If index <> lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                Dim j As Integer = index + 1
                lsbStudent.Items.Item(j).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selecting the last item raises SelectedIndexChanged, so its fees load just as if it had been
    ''' clicked.
    ''' </summary>
    Private Sub btnLast_Click(sender As Object, e As EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim Last As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items(Last).Selected = True
    End Sub

    ''' <summary>
    ''' Selecting the first item raises SelectedIndexChanged, so its fees load just as if it had
    ''' been clicked.
    ''' </summary>
    Private Sub btnFirst_Click(sender As Object, e As EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
    End Sub
    ''' <summary>
    ''' The list is cleared before the query runs, so a failed or empty search leaves it blank. In
    ''' the name search, both boxes filled matches on both names, only the first name filled matches
    ''' on first name, and every other case, including both boxes empty, matches on last name only.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim mySQL As String = ""
        Dim RdrStud As SqlClient.SqlDataReader = Nothing
        Try
            Dim itmX As ListViewItem
            mySQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                mySQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                'Get Students only on Name
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    mySQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    mySQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    mySQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            RdrStud = CreateReader(mySQL)
            Do While RdrStud.Read
                ' ID, first name and last name go through ToString instead of DBGetText, but the
                ' item text and subitem layout match the other loaders.
                itmX = lsbStudent.Items.Add(RdrStud.Item("student_id").ToString)
                itmX.SubItems.Add(RdrStud.Item("FirstName").ToString & " " & DBGetText(RdrStud.Item("MiddleNames")) & " " & RdrStud.Item("LastName").ToString)
            Loop
            ' HasRows still reports whether the query returned rows after the loop has read them
            ' all, so the message appears only for an empty result.
            If RdrStud.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            RdrStud.Close()
            RdrStud = Nothing
        Catch ex As Exception
            If Not IsNothing(RdrStud) Then
                RdrStud.Close()
                RdrStud = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the year combo with distinct academic years in descending order, so selecting index 0
    ''' picks the highest value under the column's sort order.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()
        Dim academicYear As String
        academicYear = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        Dim RdrAcademicYear As SqlClient.SqlDataReader = CreateReader(academicYear)
        Do While RdrAcademicYear.Read
            cboAcademicYear.Items.Add(RdrAcademicYear.Item("academicyear").ToString)
        Loop
        RdrAcademicYear.Close()
        RdrAcademicYear = Nothing
        ' If the Year table returns no rows, no year is selected.
        If cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from tblHistoryMonthlyFeeReceived for the student in lblStudentID,
    ''' filtered by PaymentTerm, the academic year text and the date-picker range. The date range is
    ''' applied whether or not chkUseDate is checked, because that checkbox only enables the
    ''' controls.
    ''' </summary>
    Private Sub LoadFees(Text As String)
        Dim RdrLedger As SqlClient.SqlDataReader = Nothing
        Dim recordCount As Short = 0
        dgvGeneralLedger.Rows.Clear()
        Try
            Dim mySQL As String
            mySQL = "SELECT * FROM tblHistoryMonthlyFeeReceived WHERE StudentID=" & DBText(lblStudentID.Text) & " AND Term=" & DBText(PaymentTerm) & " AND (PaymentDate BETWEEN" & " " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ")" & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
            RdrLedger = CreateReader(mySQL)
            Do While RdrLedger.Read()
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)
                With row
                    ' Cells are filled by index: 0 date, 1 receipt, 2 fee name, 3 currency, 4
                    ' amount due, 5 paid, 6 balance, 7 row ID, 8 a second copy of the paid amount.
                    ' The cell-name lookups in the save and balance code depend on this order.
                    .Cells(0).Value = DBGetText(RdrLedger.Item("PaymentDate"))
                    .Cells(1).Value = DBGetText(RdrLedger.Item("ReceiptNo"))
                    .Cells(2).Value = DBGetText(RdrLedger.Item("feename"))
                    .Cells(3).Value = DBGetText(RdrLedger.Item("feecurrency"))
                    .Cells(4).Value = DBGetDecimal(RdrLedger.Item("amtdue"))
                    .Cells(5).Value = DBGetDecimal(RdrLedger.Item("AmtPaid"))
                    .Cells(6).Value = DBGetDecimal(RdrLedger.Item("Balance"))
                    .Cells(7).Value = DBGetInteger(RdrLedger.Item("ID"))
                    ' Index 8 gets the same AmtPaid as index 5. It keeps the loaded value while
                    ' index 5 is edited, so the save can compare the amount before the edit with
                    ' the amount after it.
                    .Cells(8).Value = DBGetDecimal(RdrLedger.Item("AmtPaid"))
                End With
                dgvGeneralLedger.Rows.Add(row)
            Loop
            RdrLedger.Close()
            RdrLedger = Nothing
            ' Turning off the blank new row after loading keeps the row count equal to the number
            ' of loaded records when CalculateBalance loops over it.
            dgvGeneralLedger.AllowUserToAddRows = False
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
            If Not IsNothing(RdrLedger) Then
                RdrLedger.Close()
                RdrLedger = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Only formatting and preferred-size errors are silenced. Any other context, such as a failed
    ''' commit of an edited value, keeps the grid's default error handling.
    ''' </summary>
    Private Sub dgvGeneralLedger_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        If e.Context = DataGridViewDataErrorContexts.Formatting Or _
                    e.Context = DataGridViewDataErrorContexts.PreferredSize Then
            e.ThrowException = False
        End If
    End Sub
    ''' <summary>
    ''' Column 9 works as a per-row save button. Inside one transaction the receipt's feesPaid rows
    ''' get the new date, one feesPaid row and Totalbill are shifted by the difference between the
    ''' original and edited paid amounts, and then the history and monthly rows get the new paid
    ''' amount, date and balance. After the commit the grid reloads, so column 8 catches up with the
    ''' saved value and a second click shifts the totals by zero.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick
        If dgvGeneralLedger.CurrentCell IsNot Nothing AndAlso dgvGeneralLedger.CurrentCell.ColumnIndex = 9 Then
            Try
                TransactionBegin()
                ' A row without an ID gets no updates, and the transaction opened above is rolled
                ' back.
                If dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value IsNot Nothing Then
                    'Update FeePaid Date on Fees Paid
                    UpdateFeePaidDate(CStr(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colReceiptNo").Value), CDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value))
                End If
                If dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value IsNot Nothing Then
                    'Update AmountPaid on FeesPaid
                    UpdateFeePaid(CStr(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colReceiptNo").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colAmtPaid").Value), CDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginal").Value))
                    'Update Amount Paid On Totalbill 
                    UpdateTotalBill(CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginal").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colAmtPaid").Value))
                    'UpdateMonthlyPayment
                    UpdateHistoryMonthlyPayment(CStr(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colAmtPaid").Value), CDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colBalance").Value))
                    ' The monthly row is matched by fee name and receipt number rather than by the
                    ' history row's ID.
                    UpdateMonthlyPayment(CStr(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colFeeName").Value), CStr(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colReceiptNo").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colAmtPaid").Value), CDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value), CDec(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colBalance").Value))
                    TransactionCommit()
                    dgvGeneralLedger.Rows.Clear()
                    LoadFees(lblStudentID.Text)
                Else
                    TransactionRollback()
                End If
            Catch ex As Exception
                ' UpdateTotalBill sets a wait cursor before its UPDATE runs, so a failure there
                ' would leave that cursor showing unless it is reset here.
                Me.Cursor = Cursors.Default
                TransactionRollback()
                MsgBox("The changes could not be saved.", MsgBoxStyle.Critical, "ElneTec")
                ' Reloading throws away the unsaved edits in the grid, so the rows shown again
                ' match the database after the rollback.
                LoadFees(lblStudentID.Text)
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
                SendEmail(errs)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Overwrites the paid amount, payment date and balance of one history row, matched by its
    ''' numeric ID. Errors propagate to the caller, which rolls back the transaction.
    ''' </summary>
    Private Sub UpdateHistoryMonthlyPayment(ByVal ID As String, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date, ByVal Balance As Decimal)
        Dim mySQL As String
        mySQL = "UPDATE tblHistoryMonthlyFeeReceived SET AmtPaid = " & DBNum(CStr(AmtPaid)) &
            ",PaymentDate = " & DBDate(PaymentDate) &
            ",Balance=" & DBNum(CStr(Balance)) &
            " WHERE ID = " & DBNum(ID)
        ExecuteSQL(mySQL)
    End Sub
    ''' <summary>
    ''' Applies the same paid amount, date and balance to every tblMonthlyFeeReceived row that has
    ''' this fee name and receipt number.
    ''' </summary>
    Private Sub UpdateMonthlyPayment(ByVal FeeName As String, ByVal ReceiptNo As String, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date, ByVal Balance As Decimal)
        Dim mySQL As String
        mySQL = "UPDATE tblMonthlyFeeReceived SET AmtPaid = " & DBNum(CStr(AmtPaid)) &
            ",PaymentDate = " & DBDate(PaymentDate) &
            ",Balance=" & DBNum(CStr(Balance)) &
            " WHERE FeeName = " & DBText(FeeName) & " AND ReceiptNo = " & DBText(ReceiptNo)
        ExecuteSQL(mySQL)
    End Sub
    ''' <summary>
    ''' Holds the term used by LoadFees. Each checkbox sets it when checked and clears it when
    ''' unchecked, so the last event wins. For example, checking first and then second term gives
    ''' "SECOND TERM", and unchecking the first box afterwards sets it back to "" even though second
    ''' term is still checked.
    ''' </summary>
    Private PaymentTerm As String
    Private Sub chk2ndTerm_CheckedChanged(sender As Object, e As EventArgs) Handles chk2ndTerm.CheckedChanged
        If chk2ndTerm.Checked Then PaymentTerm = "SECOND TERM" Else PaymentTerm = ""
    End Sub
    Private Sub chk3rdTerm_CheckedChanged(sender As Object, e As EventArgs) Handles chk3rdTerm.CheckedChanged
        If chk3rdTerm.Checked Then PaymentTerm = "THIRD TERM" Else PaymentTerm = ""
    End Sub
    Private Sub chk1stTerm_CheckedChanged(sender As Object, e As EventArgs) Handles chk1stTerm.CheckedChanged
        If chk1stTerm.Checked Then PaymentTerm = "FIRST TERM" Else PaymentTerm = ""
    End Sub
    ''' <summary>
    ''' Returns True when a monthly payment row exists for the given term, academic year and bill
    ''' month of the student in lblStudentID. A query failure also returns False, after logging, so
    ''' a failure looks the same as no match.
    ''' </summary>
    Private Function FindFeePaid(ByVal Term As String, ByVal AcademicYear As String, ByVal BillMonth As String) As Boolean
        Dim strSQL As String
        Dim RdrFeesPaid As SqlClient.SqlDataReader = Nothing
        Try
            strSQL = "SELECT ID FROM tblMonthlyFeeReceived WHERE Term=" & DBText(Term) & " AND AcademicYear=" & DBText(AcademicYear) & " AND StudentID=" & DBText(lblStudentID.Text) & " AND BillMonth=" & DBText(BillMonth)
            RdrFeesPaid = CreateReader(strSQL)
            Dim found As Boolean = RdrFeesPaid.HasRows
            RdrFeesPaid.Close()
            RdrFeesPaid = Nothing
            Return found
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
            If Not IsNothing(RdrFeesPaid) Then
                RdrFeesPaid.Close()
                RdrFeesPaid = Nothing
            End If
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Only enables or disables the date pickers and the Search button; it changes no filter on its
    ''' own.
    ''' </summary>
    Private Sub chkUseDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseDate.CheckedChanged
        If chkUseDate.Checked Then
            dtpStartDate.Enabled = True
            dtpEndDate.Enabled = True
            btnSearch.Enabled = True
        Else
            dtpStartDate.Enabled = False
            dtpEndDate.Enabled = False
            btnSearch.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reloads the selected student's fees using the current term, year and date range.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        dgvGeneralLedger.Rows.Clear()
        LoadFees(lblStudentID.Text)
    End Sub
    ''' <summary>
    ''' Adds the difference between the edited and original paid amounts to one unpaid bill row for
    ''' the student. Both branches equal stored minus original plus paid: with 1200 stored, original
    ''' 500 and edited 450, the new value is 1150, and with 600 paid it is 1300. If no unpaid row
    ''' exists, ID stays 0. A failure rolls back the caller's transaction and returns False.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill(ByVal AmtPaid As Decimal, ByVal OriginalAmt As Decimal) As Boolean
        Dim strSQL As String
        Dim RdrFeesPaid As SqlClient.SqlDataReader = Nothing
        Try
            Dim NewAmountPaid As Integer
            Dim CalculateAmtPaid As Decimal
            Dim CalculateOriginalAmt As Decimal
            Dim ID As Integer
            strSQL = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentbill where (Totalbill <> AmountPaid) AND StudentID=" & DBText(lblStudentID.Text)
            RdrFeesPaid = CreateReader(strSQL)
            Do While RdrFeesPaid.Read()
                NewAmountPaid = DBGetDecimal(RdrFeesPaid.Item("amountpaid"))
                ID = DBGetInteger(RdrFeesPaid.Item("ID"))
            Loop
            RdrFeesPaid.Close()
            RdrFeesPaid = Nothing

            CalculateAmtPaid = (OriginalAmt - AmtPaid)
            If OriginalAmt > AmtPaid Then
                CalculateOriginalAmt = NewAmountPaid - CalculateAmtPaid
            Else
                CalculateOriginalAmt = NewAmountPaid + Math.Abs(CalculateAmtPaid)
            End If
            Me.Cursor = Cursors.WaitCursor
            strSQL = "UPDATE tblStudentBill SET AmountPaid =" & DBNum(CStr(CalculateOriginalAmt)) & " where ID=" & DBNum(CStr(ID)) & " AND StudentID=" & DBText(lblStudentID.Text)
            ExecuteSQL(strSQL)
            Me.Cursor = Cursors.Default

            Return True
        Catch ex As Exception
            TransactionRollback()
            If Not IsNothing(RdrFeesPaid) Then
                RdrFeesPaid.Close()
                RdrFeesPaid = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Shifts the student's Totalbill amountpaid by the paid-amount difference. If several rows
    ''' match, the last one read supplies the starting value, and the UPDATE writes the result to
    ''' every row for the student. With 3000 stored, original 500 and edited 450, it writes 2950.
    ''' Errors propagate to the caller.
    ''' </summary>
    Private Sub UpdateTotalBill(ByVal OriginAmt As Decimal, ByVal AmtPaid As Decimal)
        Dim mysql As String
        mysql = "SELECT amountpaid FROM Totalbill where studentid=" & DBText(lblStudentID.Text)
        Dim RdrTotalBill As SqlClient.SqlDataReader = CreateReader(mysql)
        Dim AmtPaidOnFeesPaid As Decimal
        Dim NewAmountPaid As Decimal
        Dim newOriginalAmount As Decimal
        Do While RdrTotalBill.Read
            AmtPaidOnFeesPaid = DBGetDecimal(RdrTotalBill.Item("amountpaid"))
        Loop
        RdrTotalBill.Close()
        RdrTotalBill = Nothing

        newOriginalAmount = (OriginAmt - AmtPaid)
        If OriginAmt > AmtPaid Then
            NewAmountPaid = AmtPaidOnFeesPaid - newOriginalAmount
        Else
            NewAmountPaid = AmtPaidOnFeesPaid + Math.Abs(newOriginalAmount)
        End If
        Me.Cursor = Cursors.WaitCursor

        mysql = "UPDATE Totalbill SET amountpaid =" & DBNum(CStr(NewAmountPaid)) & " where studentid=" & DBText(lblStudentID.Text)
        ExecuteSQL(mysql)
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Stamps the new payment date and the logged-in user on every feesPaid row of the receipt. It
    ''' returns True whenever it finishes; errors propagate to the caller's catch, which rolls back.
    ''' </summary>
    Private Function UpdateFeePaidDate(ByVal ReceiptNo As String, ByVal PaymentDate As Date) As Boolean
        Dim mySQL As String
        mySQL = "UPDATE feesPaid SET paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ReceiptNo=" & DBText(ReceiptNo)
        ExecuteSQL(mySQL)
        Me.Cursor = Cursors.Default
        Return True
    End Function
    ''' <summary>
    ''' unitprice is adjusted by the same difference as the totals. For example, with unitprice 500,
    ''' original 500 and new 450, the result is 450. Only the feesPaid row the value was read from
    ''' changes; other rows on that receipt keep their amounts.
    ''' </summary>
    Private Function UpdateFeePaid(ByVal ReceiptNo As String, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date, ByVal OriginalAmt As Decimal) As Boolean
        Dim mysql As String
        'Get TotalAmount Paid
        mysql = "SELECT ID,unitprice FROM Feespaid where ReceiptNo=" & DBText(ReceiptNo)
        Dim RdrFeesPaid As SqlClient.SqlDataReader = CreateReader(mysql)
        Dim AmtPaidOnFeesPaid As Decimal
        Dim NewAmountPaid As Decimal
        Dim newOriginalAmount As Decimal
        Dim FeesPaidID As Integer
        ' With several rows on the receipt, the last one read supplies the starting value and is
        ' the row updated.
        Do While RdrFeesPaid.Read
            AmtPaidOnFeesPaid = DBGetDecimal(RdrFeesPaid.Item("unitprice"))
            FeesPaidID = DBGetInteger(RdrFeesPaid.Item("ID"))
        Loop
        RdrFeesPaid.Close()
        RdrFeesPaid = Nothing

        newOriginalAmount = (OriginalAmt - AmtPaid)
        If OriginalAmt > AmtPaid Then
            NewAmountPaid = AmtPaidOnFeesPaid - newOriginalAmount
        Else
            NewAmountPaid = AmtPaidOnFeesPaid + Math.Abs(newOriginalAmount)
        End If
        ' Besides unitprice, this repeats the date and ReceivedBy on the selected row, which
        ' UpdateFeePaidDate has already set for all rows on the receipt.
        mysql = "UPDATE feesPaid SET unitprice=" & DBNum(CStr(NewAmountPaid)) & ",paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(CStr(FeesPaidID))
        ExecuteSQL(mysql)
        Me.Cursor = Cursors.Default
        Return True
    End Function
    ''' <summary>
    ''' Opens its own transaction, takes the student's last-read monthly amtpaid as the starting
    ''' value, and applies the same difference rule as the other total updates to unitprice of the
    ''' monthly row with the given ID. The history row with that ID gets the edited amount. On error
    ''' it restores the cursor, rolls back and returns False after logging.
    ''' </summary>
    Private Function UpdateMonthlyFees(ByVal ID As Integer, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date, ByVal OriginalAmt As Decimal) As Boolean
        Try
            TransactionBegin()
            Dim mysql As String
            'Get TotalAmount Paid
            mysql = "SELECT amtpaid FROM tblMonthlyFeeReceived where StudentID=" & DBText(lblStudentID.Text)
            Dim RdrFee As SqlClient.SqlDataReader = CreateReader(mysql)
            Dim AmtPaidOnFeesPaid As Decimal
            Dim NewAmountPaid As Decimal
            Dim newOriginalAmount As Decimal
            Do While RdrFee.Read
                AmtPaidOnFeesPaid = DBGetDecimal(RdrFee.Item("amtpaid"))
            Loop
            RdrFee.Close()
            RdrFee = Nothing

            newOriginalAmount = (OriginalAmt - AmtPaid)
            If OriginalAmt > AmtPaid Then
                NewAmountPaid = AmtPaidOnFeesPaid - newOriginalAmount
            Else
                NewAmountPaid = AmtPaidOnFeesPaid + Math.Abs(newOriginalAmount)
            End If
            mysql = "UPDATE tblMonthlyFeeReceived SET unitprice=" & DBNum(CStr(NewAmountPaid)) & ",paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(CStr(ID))
            ExecuteSQL(mysql)

            'Update in tblHistoryMonthlyFeeReceived
            mysql = "UPDATE tblHistoryMonthlyFeeReceived SET AmtPaid=" & DBNum(CStr(AmtPaid)) & ",paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(CStr(ID))
            ExecuteSQL(mysql)
            Me.Cursor = Cursors.Default

            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errs As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(errs)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Only edits to column 5, the paid amount, trigger a recalculation, and only on rows that have
    ''' a fee name.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellEndEdit
        If dgvGeneralLedger.CurrentCell.ColumnIndex = 5 Then
            If dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colFeeName").Value IsNot Nothing Then
                CalculateBalance()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recalculates every row with a non-empty paid value as amount due minus paid. For example,
    ''' due 500 and paid 450 give 50, and a paid amount above the amount due gives a negative
    ''' balance. The save handler sends this balance to the history and monthly tables.
    ''' </summary>
    Private Sub CalculateBalance()
        Dim i As Integer
        For i = 0 To dgvGeneralLedger.Rows.Count - 1
            If dgvGeneralLedger.Rows(i).Cells("colAmtPaid").Value IsNot Nothing Then
                If dgvGeneralLedger.Rows(i).Cells("colAmtPaid").Value.ToString <> String.Empty Then
                    dgvGeneralLedger.Rows(i).Cells("colBalance").Value = CDec(dgvGeneralLedger.Rows(i).Cells("colAmount").Value) - CDec(dgvGeneralLedger.Rows(i).Cells("colAmtPaid").Value)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' The transparent 20x20 bitmap built in Load.
    ''' </summary>
    Private transparentImage As Bitmap
    Private TotalAmtPaid As Decimal
    ''' <summary>
    ''' An image cell whose value on the grid's new-row placeholder is the add image from resources
    ''' instead of the default blank image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The grid reads this property to fill the new-row placeholder, so that row shows the add
        ''' image until it becomes a real row.
        ''' </summary>
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
End Class

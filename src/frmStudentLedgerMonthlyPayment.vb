' Shows one student's fee ledger. Students are found by class, ID or name, and a grid lists each
' bill as a debit row, each fee payment as a credit row, and a final balance row. Every refresh
' runs ClearDataGridViewContent, GetDebit, GetCredit and CalculateBalance in that order, because
' the two readers add to the shared TotalDebit and TotalCredit fields, which CalculateBalance
' turns into the balance row and then zeroes. Clicking the button cell of a payment row writes the
' edited amount and date back to feesPaid. It then shifts the paid amounts in tblStudentBill and
' Totalbill by the change from the original amount, reloads the grid and opens the receipt form.
' Option Compare Text makes the string comparisons here case-insensitive, including the Tag, term
' and move checks.
Option Compare Text
Imports System.Data.sqlclient
Public Class frmStudentLedgerMonthlyPayment
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Goes up by one for each ledger row that GetDebit or GetCredit adds, and is set back to zero
    ''' when CalculateBalance finds a credit balance.
    ''' </summary>
    Dim intCounter As Integer = 0
    Dim Term, Term1, Term2, Term3 As String
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Holds the column the list is currently sorted on; its header text carries a two-character
    ''' "&gt; " or "&lt; " prefix that lsbStudent_ColumnClick strips and replaces.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Running totals kept as text. GetDebit and GetCredit add to them row by row through
    ''' late-bound conversion, and CalculateBalance reads them with Val and then resets them to 0 so
    ''' the next refresh starts from nothing.
    ''' </summary>
    Dim TotalDebit, TotalCredit As String
    Dim transparentImage As Bitmap

    Private Sub frmStudentLedgerMonthlyPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        BackColor = Theme
        GetAcademicYear()
        GetClass()

        ' The Tag names the form that opened this one and so which text box supplies the student
        ' ID. Any other Tag, or none, skips the preload and leaves the ledger empty until a
        ' student is picked.
        If Tag = "AccountRecord" Or Tag = "FromBill" Or Tag = "FullPayment" Then
            Dim lst As ListViewItem
            Dim strSQlStudent As String
            Dim strStudentID As String
            Dim drData As SqlDataReader
            Try
                ' "AccountRecord" reads EditStudentInfo, "FullPayment" reads frmFullPayment, and
                ' the only remaining case here, "FromBill", reads Bill; each copies the ID into
                ' lblStudentID, which the ledger queries below use.
                If Tag = "AccountRecord" Then
                    strStudentID = EditStudentInfo.txtStudent_ID.Text
                    lblStudentID.Text = strStudentID
                ElseIf Tag = "FullPayment" Then
                    strStudentID = frmFullPayment.txtStudent_ID.Text
                    lblStudentID.Text = strStudentID
                Else
                    strStudentID = Bill.lblStudentID.Text
                    lblStudentID.Text = strStudentID
                End If
                strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(strStudentID) & " ORDER BY lastname"
                drData = CreateReader(strSQlStudent)
                ' The query matches one ID, so at most the rows for that ID are listed, and
                ' lblStudentName ends up with the name from the last row read, shown as last,
                ' first, middle.
                Do While drData.Read
                    lst = lsbStudent.Items.Add(drData("student_id").ToString)
                    lst.SubItems.Add(drData("LastName").ToString & " " & drData("FirstName").ToString & " " & drData("middlenames").ToString)
                    lblStudentName.Text = (drData("LastName").ToString & " " & drData("FirstName").ToString & " " & drData("middlenames").ToString)
                Loop
                ' HasRows reports whether the result had any rows even after the loop has read
                ' them all, so the message appears only when the ID matched nothing.
                If Not drData.HasRows Then
                    MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
                End If
                drData.Close()
                drData = Nothing
                ' The ledger is built even when no student row was found, so an unknown ID still
                ' gets a grid with just a zero balance row.
                ClearDataGridViewContent()
                GetDebit(lblStudentID.Text)
                GetCredit(lblStudentID.Text)
                CalculateBalance(lblStudentID.Text)
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(ErrMsg)
                If drData IsNot Nothing Then
                    drData.Close()
                    drData = Nothing
                End If
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Toggles sorting on a header click. A first click on any column sorts ascending, and clicking
    ''' the same column again flips the order. For example, "Name" becomes "&gt; Name" (ascending),
    ''' a second click reads the "&gt; " prefix and gives "&lt; Name" (descending), and a third
    ''' gives "&gt; Name" again.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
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
            ' Strips the two-character arrow from the old column before the new one gets its own;
            ' without this, headers would pile up prefixes such as "> > Name".
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' clsListviewSorter receives the clicked column index and the chosen order, and Sort
        ' applies it to the current items at once.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()
    End Sub
    ''' <summary>
    ''' Fills the class combo with ListItemData entries pairing each class name with its numeric ID.
    ''' Class IDs 233 and 234 are left out, and so is any class whose ISSHOW is not 'Yes', sorted by
    ''' name.
    ''' </summary>
    Private Sub GetClass()
        Dim strSQlClass As String = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        Dim drClass As SqlDataReader = CreateReader(strSQlClass)

        Do While drClass.Read
            cboClassName.Items.Add(New ListItemData(CStr(drClass("classname")), CInt(drClass("classID"))))
        Loop
        drClass.Close()
        drClass = Nothing
    End Sub
    ''' <summary>
    ''' Replaces the student list with every student of one class, sorted by last name. The value
    ''' from DBCombo passes through DBNum, so the class column is matched as a number, and names
    ''' here are shown first, middle, last, unlike the other lists.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim drData As SqlDataReader
        Try
            Dim strSQlStudent As String
            strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            Dim lst As ListViewItem
            drData = CreateReader(strSQlStudent)
            Do While drData.Read
                lst = lsbStudent.Items.Add(drData("student_id").ToString)
                lst.SubItems.Add(drData("FirstName").ToString & " " & drData("middlenames").ToString & " " & drData("LastName").ToString)
            Loop
            drData.Close()
            drData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs the ID search or the name search into the student list, clearing it first. Any
    ''' StudentType other than "StudentID" takes the name path, which chooses its query by which
    ''' name boxes hold text.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim drData As SqlDataReader
        Try
            Dim strSQlStudent As String
            ' This default ID query is always replaced by one of the branches below.
            strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                ' With both names filled, both must match LIKE; with only a first name, only it is
                ' tested; otherwise the last-name box is used, even if it is empty. The first
                ' query lists its columns in a different order, which does not matter because the
                ' loop reads them by name.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    strSQlStudent = "SELECT student_id,FirstName,LastName,MiddleNames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQlStudent = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            Dim lst As ListViewItem
            drData = CreateReader(strSQlStudent)
            Do While drData.Read
                lst = lsbStudent.Items.Add(drData("student_id").ToString)
                lst.SubItems.Add(drData("LastName").ToString & " " & drData("FirstName").ToString & " " & drData("middlenames").ToString)
            Loop
            If Not drData.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            drData.Close()
            drData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
        End Try
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub
    ''' <summary>
    ''' Moves the selection one step in the student list. At the first item "previous" does nothing,
    ''' and at the last item "next" exits early. For example, with five items and index 4 selected,
    ''' "next" returns without selecting anything. Setting Selected raises the list's selection
    ''' events; the ledger itself reloads from the list's Click handler.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStudent.SelectedItems.Count <> 0 Then
            Dim NxtNo, PrevNo, CurNo As Integer
            ' Only the first selected index is used, so with several items selected the move is
            ' relative to the topmost one.
            CurNo = CInt(lsbStudent.SelectedIndices(0).ToString)
            If CurNo = -1 Then Exit Sub
            If CurNo <> 0 Then
                If move = "previous" Then
                    PrevNo = CurNo - 1
                    lsbStudent.Items(PrevNo).Selected = True
                End If
            End If
            If CurNo = lsbStudent.Items.Count - 1 Then Exit Sub
            If move = "next" Then
                NxtNo = CurNo + 1
                lsbStudent.Items(NxtNo).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both jump buttons do nothing on an empty list, avoiding an index out of range on Items.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim lastID As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items.Item(lastID).Selected = True
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items.Item(0).Selected = True
    End Sub
    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub
    ''' <summary>
    ''' Enter in the first-name box only moves focus, so the search runs from the last-name box,
    ''' where both fields are read together.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub
    ''' <summary>
    ''' Loads the clicked student's ledger. With several items selected, the labels keep the last
    ''' one in the loop, and that ID drives the refresh and the class lookup that follow.
    ''' </summary>
    Private Sub lsbStudent_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Dim Item As ListViewItem
        Dim list As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        If list.Count > 0 Then
            For Each Item In list
                lblStudentID.Text = Item.Text
                lblStudentName.Text = Item.SubItems(1).Text
            Next
        End If
        ClearDataGridViewContent()
        GetDebit(lblStudentID.Text)
        GetCredit(lblStudentID.Text)
        CalculateBalance(lblStudentID.Text)
        GetStudentDetail(lblStudentID.Text)
    End Sub
    ''' <summary>
    ''' Puts the student's class name from vwStudentClass into lblClass. If several rows come back
    ''' the last one wins, and if none come back the label keeps whatever it showed for the previous
    ''' student.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)
        Try
            Dim strSQL As String = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(CStr(stud_ID))
            Dim drData As SqlDataReader
            drData = CreateReader(strSQL)
            Dim TempData As Object
            Do While drData.Read
                'Class
                TempData = drData("ClassName")
                lblClass.Text = DBGetText(TempData)
            Loop
            drData.Close()
            drData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Adds the closing balance row, so it must run after GetDebit and GetCredit have filled the
    ''' totals. Debit minus credit gives the balance. For example, bills of 1500 and payments of
    ''' 1800 give -300, shown as "300 CR" in cell 5, while bills of 2000 and payments of 1500 show
    ''' 500.
    ''' </summary>
    Private Sub CalculateBalance(ByVal StudentID As String)
        Dim Balance As Decimal = 0
        Dim strSQL As String
        Dim drData As SqlDataReader
        Try
            'TotalCredit, TotalDebit variables set in GetDebit and GetCredit
            If TotalCredit = String.Empty Then
                TotalCredit = 0
            End If
            If TotalDebit = String.Empty Then
                TotalDebit = 0
            End If
            Balance = Val(TotalDebit) - Val(TotalCredit)
            ' Mono drops values set on the new-row line, so the balance gets a row of its own.
            dgvGeneralLedger.AllowUserToAddRows = False
            ' With new rows turned off just before this, the added row is the grid's last, so
            ' RowCount - 1 addresses it rather than the placeholder line.
            dgvGeneralLedger.Rows.Add("")
            If Balance < 0 Then
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = Math.Abs(Balance) & " CR"
                '''CREDIT BALANCE
                intCounter = 0
                ' Every cell of the balance row except column 1 is made read-only, so only that
                ' column of the row can still be typed into.
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            Else
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = Balance
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            End If
            ' Zeroing here is what stops the next refresh from adding the new student's amounts to
            ' the old ones.
            TotalCredit = 0
            TotalDebit = 0
            Balance = 0
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds one debit row per bill from vwTotalStudentBill, in bill ID order, with the amount in
    ''' cell 3. When chkUseDate is ticked, only bills dated between the two pickers are included,
    ''' both ends counting, since BETWEEN is inclusive.
    ''' </summary>
    Private Sub GetDebit(ByVal StudentID As String)
        Dim strSQL As String
        Dim drData As SqlDataReader
        Try
            If chkUseDate.Checked Then
                strSQL = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate " & _
                        " FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID) & " AND (BillDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") ORDER BY ID ASC"
            Else
                strSQL = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate " & _
                    "FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID) & " ORDER BY ID ASC"
            End If
            drData = CreateReader(strSQL)
            Do While drData.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)
                With row
                    .Cells(0).Value = drData("BillDate").ToString
                    ' Builds a description from the upper-cased label, the term and the academic
                    ' year of the bill.
                    .Cells(2).Value = UCase("Total Fee Amount Due for ") & DBGetText(drData("Term")) & " - " & DBGetText(drData("AcademicYear"))
                    .Cells(3).Value = DBGetDecimal(drData("TotalBill"))
                    .Cells(4).Value = ""
                    .Cells(5).Value = "" 'Balance
                    .Cells(6).Value = ""
                    ' An empty tag marks a debit row; dgvGeneralLedger_CellFormatting blanks the
                    ' button cell for such rows.
                    .Cells(8).Tag = ""
                    TotalDebit += DBGetDecimal(drData("TotalBill"))
                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(row)
                ' The credit cell is locked after the row is added, so amounts on bill rows cannot
                ' be edited.
                row.Cells("colCredit").ReadOnly = True
            Loop
            drData.Close()
            drData = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds one credit row per payment from feesPaid, newest first. The receipt number goes in cell
    ''' 1, the amount in cell 4, the payment ID in cell 6, an untouched copy of the amount in cell
    ''' 7, and the "Credit" tag on cell 8 that shows its button.
    ''' </summary>
    Private Sub GetCredit(ByVal StudentID As String)
        Dim strSQL As String
        Dim drData As SqlDataReader
        Try
            If chkUseDate.Checked Then
                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID" & _
                " FROM FeesPaid WHERE StudentID=" & DBText(StudentID) & " AND (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") ORDER BY PaymentDate DESC"
            Else
                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID" & _
                    " FROM FeesPaid WHERE StudentID=" & DBText(StudentID) & " ORDER BY PaymentDate DESC"
            End If
            drData = CreateReader(strSQL)
            Do While drData.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)
                With row
                    .Cells(0).Value = drData("PaymentDate").ToString
                    .Cells(1).Value = drData("ReceiptNo").ToString 'ReceiptNo
                    .Cells(2).Value = UCase(drData("Itemname").ToString) 'ItemName
                    .Cells(3).Value = ""
                    .Cells(4).Value = DBGetDecimal(drData("UnitPrice"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = DBNum(CStr(drData("ID")))
                    ' Cell 7 keeps the amount as loaded, so that after the user edits the credit
                    ' cell the click handler can tell how much the payment changed.
                    .Cells(7).Value = DBGetDecimal(drData("UnitPrice"))
                    .Cells(8).Tag = "Credit"
                    TotalCredit += DBGetDecimal(drData("UnitPrice"))
                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(row)
            Loop
            drData.Close()
            drData = Nothing
            ' Turns the new-row line back on, and CalculateBalance turns it off again before
            ' adding the balance.
            dgvGeneralLedger.AllowUserToAddRows = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Empties the grid before a reload and shows it. Once rows exist, this also turns the new-row
    ''' line back on, because CalculateBalance left it off.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvGeneralLedger.Visible = True
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Only enables the pickers and Search. GetDebit and GetCredit read the checkbox themselves, so
    ''' while it is ticked, every refresh, including a click on a student, is limited to the date
    ''' range.
    ''' </summary>
    Private Sub chkUseDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDate.CheckedChanged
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
    ''' Allows only numeric input in column 4 of rows that have a date, which excludes the balance
    ''' row. Empty input is accepted, and the new-row line is skipped. Cancelling keeps the user in
    ''' the cell until a number is typed.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvGeneralLedger.CellValidating
        If (dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value) IsNot Nothing Then
            If dgvGeneralLedger.CurrentCell.ColumnIndex = 4 Then
                If dgvGeneralLedger.Rows(e.RowIndex).IsNewRow Then
                    Exit Sub
                End If
                If e.FormattedValue.ToString <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the payment in the clicked row when its button column is clicked. The date and the
    ''' amount are written first, then both bill tables are shifted by the change in amount. Only
    ''' after that is the grid reloaded, because clearing it earlier would lose the edited cell
    ''' values these calls read. The receipt form is then opened with this form as its Ledger, even
    ''' when no payment ID was present.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick
        If dgvGeneralLedger.CurrentCell.ColumnIndex = 8 Then
            Dim paidOn As Date
            If (dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value) IsNot Nothing Then
                ' The date is the ledger's dd-mm-yyyy text (CONVERT style 105), read as the other ledgers read it, not in the machine's culture.
                paidOn = DateTime.ParseExact(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value, {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}, System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)
                UpdateFeePaidDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, paidOn)
            End If
            If (dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value) IsNot Nothing Then
                UpdateFeePaid(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, paidOn)
                UpdateBillIntblStudentBill(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value)
                UpdateTotalBill(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value, dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value)
                ClearDataGridViewContent()
                GetDebit(lblStudentID.Text)
                GetCredit(lblStudentID.Text)
                CalculateBalance(lblStudentID.Text)
            End If
            ' The receipt form is given this form and the payment table name before it is shown.
            frmPrintReceiptForStudentLedger.Ledger = Me
            frmPrintReceiptForStudentLedger.PaymentTable = "feesPaid"
            frmPrintReceiptForStudentLedger.Show()
        End If
    End Sub
    ''' <summary>
    ''' Silences grid exceptions that arise only while formatting or measuring cells; errors in any
    ''' other context are left to the grid's default handling.
    ''' </summary>
    Private Sub dgvGeneralLedger_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting) Or (e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
        End If
    End Sub
    ''' <summary>
    ''' Applies the change in one payment to the first tblStudentBill row not yet fully paid. Both
    ''' branches amount to adding the new amount minus the original one. For example, with 800
    ''' already paid on that bill, cutting a payment from 500 to 300 gives 600, and raising it to
    ''' 700 gives 1000.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill(ByVal AmtPaid As Decimal, ByVal OriginalAmt As Decimal) As Boolean
        Dim PreviousTerm As String = GetPreviousTerm()
        Dim strSQl As String
        Dim drData As SqlDataReader
        Dim intAmtPaid As Decimal
        Dim intBillID As Integer
        Dim AmtPayable As Decimal

        Try
            ' TOP 1 without ORDER BY leaves which unpaid bill is adjusted to the database's row
            ' order. If none is found, the ID stays 0 and the update below matches no row.
            strSQl = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentbill where (Totalbill <> AmountPaid) AND StudentID=" & DBText(lblStudentID.Text)
            drData = CreateReader(strSQl)
            Do While drData.Read
                intAmtPaid = DBGetDecimal(drData("amountpaid"))
                intBillID = DBGetInteger(drData("ID"))
            Loop
            drData.Close()
            drData = Nothing
            AmtPayable = Decimal.Subtract(OriginalAmt, AmtPaid)
            Dim TotalAmtPyble As Decimal
            If OriginalAmt > AmtPaid Then
                TotalAmtPyble = Decimal.Subtract(intAmtPaid, AmtPayable)
            Else
                TotalAmtPyble = Decimal.Add(intAmtPaid, Math.Abs(AmtPayable))
            End If
            Dim sql As String
            Me.Cursor = Cursors.WaitCursor
            sql = "UPDATE tblStudentBill SET AmountPaid =" & DBNum(CStr(TotalAmtPyble)) & " where ID=" & DBNum(CStr(intBillID)) & " AND StudentID=" & DBText(lblStudentID.Text)
            ExecuteSQL(sql)
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            TransactionRollback()
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Applies the same change in amount to the student's Totalbill row, using the same
    ''' subtract-or-add rule as UpdateBillIntblStudentBill; if several rows match, the last one read
    ''' sets the starting amount.
    ''' </summary>
    Private Sub UpdateTotalBill(ByVal OriginAmt As Decimal, ByVal AmtPaid As Decimal)
        Dim amtPayable As Decimal
        Dim strSQl As String
        Dim drData As SqlDataReader
        Dim AmountPaid As Decimal
        Try
            strSQl = "SELECT amountpaid FROM Totalbill where studentid=" & DBText(lblStudentID.Text)
            drData = CreateReader(strSQl)
            Do While drData.Read
                AmountPaid = DBGetDecimal(drData("amountpaid"))
            Loop
            drData.Close()
            drData = Nothing
            amtPayable = Decimal.Subtract(OriginAmt, AmtPaid)
            Dim TotalAmtPaid As Decimal
            If OriginAmt > AmtPaid Then
                TotalAmtPaid = Decimal.Subtract(AmountPaid, amtPayable)
            Else
                TotalAmtPaid = Decimal.Add(AmountPaid, Math.Abs(amtPayable))
            End If
            Dim sql As String
            Me.Cursor = Cursors.WaitCursor
            sql = "UPDATE Totalbill SET amountpaid =" & DBNum(CStr(TotalAmtPaid)) & " where studentid=" & DBText(lblStudentID.Text)
            ExecuteSQL(sql)
            sql = "UPDATE Totalbill SET amountpaid =" & DBNum(CStr(TotalAmtPaid)) & " where studentid=" & DBText(lblStudentID.Text)
            ExecuteSQL(sql)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            TransactionRollback()
            If drData IsNot Nothing Then
                drData.Close()
                drData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Inside its own transaction, sets the payment's date and records the logged-in user as
    ''' receiver. It stores the payment ID in lblFeeID and returns False after rolling back if the
    ''' update fails.
    ''' </summary>
    Private Function UpdateFeePaidDate(ByVal ID As Integer, ByVal PaymentDate As Date) As Boolean
        Try
            TransactionBegin()
            Dim sql As String
            sql = "UPDATE feesPaid SET paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(CStr(ID))
            ExecuteSQL(sql)
            lblFeeID.Text = CStr(ID)
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Inside its own transaction, writes the edited amount and date to the payment and stamps the
    ''' receiver; it returns whether the update committed.
    ''' </summary>
    Private Function UpdateFeePaid(ByVal ID As Integer, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date) As Boolean
        Try
            TransactionBegin()
            Dim sql As Object
            sql = "UPDATE feesPaid SET unitprice=" & DBNum(CStr(AmtPaid)) & ",paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(CStr(ID))
            ExecuteSQL(CStr(sql))
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrMsg)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Maps the current term to the one before it, wrapping from FIRST TERM back to THIRD TERM.
    ''' Because of Option Compare Text, the match ignores case, and any other term value returns
    ''' Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim PreviousTerm As String
        If CurrentTerm = "FIRST TERM" Then
            PreviousTerm = "THIRD TERM"
        End If
        If CurrentTerm = "SECOND TERM" Then
            PreviousTerm = "FIRST TERM"
        End If
        If CurrentTerm = "THIRD TERM" Then
            PreviousTerm = "SECOND TERM"
        End If
        Return PreviousTerm
    End Function
    ''' <summary>
    ''' Reloads the current student's ledger with the same four steps as a student click, so the
    ''' date range takes effect.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        GetDebit(lblStudentID.Text)
        GetCredit(lblStudentID.Text)
        CalculateBalance(lblStudentID.Text)
    End Sub
    Private Sub dgvGeneralLedger_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvGeneralLedger.CellFormatting
        'Make the VIEW button column invisible when the Tag property of the cell is empty
        If e.ColumnIndex = 8 Then
            ' A Nothing tag also equals String.Empty under VB string comparison, so the balance
            ' row, which never gets a tag, is blanked along with the debit rows.
            If dgvGeneralLedger(e.ColumnIndex, e.RowIndex).Tag = String.Empty Then
                e.Value = transparentImage
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each change of class reloads the student list for the newly selected class.
    ''' </summary>
    Private Sub cboClassName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClassName.SelectedIndexChanged
        Dim CLassName As String = DBCombo(cboClassName)
        GetStudentInClass(CLassName)
    End Sub
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
    End Sub
End Class

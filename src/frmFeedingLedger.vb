' Shows one student's feeding-fee ledger and lets payment amounts be corrected. Students are found
' by class, ID or name. Selecting one rebuilds the grid in a fixed order: clear it, add bill rows
' (debits), add payment rows (credits), then add one balance row. GetDebit and GetCredit add up
' their amounts in the shared TotalDebit and TotalCredit strings. CalculateBalance reads those
' totals and resets them, so it must run after both. Clicking column 8 of a payment row writes the
' edited amount and date back inside a transaction, rebuilds the grid and opens the receipt form.
' Option Compare Text makes every "=" string test below case-insensitive.
Option Compare Text
Public Class frmFeedingLedger
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Every Catch block logs through this logger and also passes the message and stack trace to
    ''' SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Raised once for each bill or payment row added. Only the negative-balance branch of
    ''' CalculateBalance sets it back to zero.
    ''' </summary>
    Dim intCounter As Integer = 0
    Dim Term As String
    Dim Term1 As String
    Dim Term2 As String
    Dim Term3 As String
    Private MyDataGridViewPrinter As DataGridViewPrinter
    Private m_SortingColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Running totals kept as strings. GetDebit and GetCredit convert them to Double, add an amount
    ''' and store the sum back as text. CalculateBalance reads them with Val and sets them to 0 for
    ''' the next student.
    ''' </summary>
    Dim TotalDebit As String
    Dim TotalCredit As String
    ''' <summary>
    ''' CellFormatting shows this image in column 8 for rows whose Tag is empty.
    ''' </summary>
    Private transparentImage As Bitmap

    ''' <summary>
    ''' Fills the class list at load, so picking a class can list its students straight away.
    ''' </summary>
    Private Sub frmFeedingLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetClass()
    End Sub

    ''' <summary>
    ''' The sort direction is stored in the header text itself. A "&gt; " prefix means ascending and
    ''' "&lt; " means descending. Example: the first click on "Name" shows "&gt; Name", ascending. A
    ''' second click sees "&gt; ", strips it and shows "&lt; Name", descending. A third click sees
    ''' no "&gt; " and goes back to ascending. Clicking a different column always starts ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        Dim sort_order As System.Windows.Forms.SortOrder

        ' No column has been sorted yet, so no prefix has to be removed.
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
            ' Any column held in m_SortingColumn always carries a two-character prefix, because
            ' one is added each time it is assigned below. That makes stripping two characters
            ' here exact.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column

        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' The sorter gets the clicked column index and the chosen order. Sort() then reorders the
        ' existing items without querying again.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()

    End Sub
    ''' <summary>
    ''' Each entry keeps the class name for display and the class ID as its value. Two fixed class
    ''' IDs are excluded, and only classes with ISSHOW='Yes' are listed, ordered by name.
    ''' </summary>
    Private Sub GetClass()
        Dim Sql As String
        Dim myReader As SqlClient.SqlDataReader
        Sql = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"


        myReader = CreateReader(Sql)
        While myReader.Read()
            cboSelectClass.Items.Add(New ListItemData(myReader.Item("classname"), myReader.Item("classID")))
        End While
        myReader.Close()
        myReader = Nothing

    End Sub

    ''' <summary>
    ''' Lists the students of one class with the ID as item text. Sub-item 1 holds the full name as
    ''' first, middle, last. GetStudent builds it as last, first, middle instead. lsbStudent_click
    ''' copies sub-item 1 into the name label.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim Sql As String
        Dim Item As ListViewItem
        Dim myReader As SqlClient.SqlDataReader


        Try
            Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            myReader = CreateReader(Sql)
            While (myReader.Read())
                Item = lsbStudent.Items.Add(myReader.Item("student_id").ToString)
                Item.SubItems.Add(myReader.Item("FirstName").ToString & " " & myReader.Item("middlenames").ToString & " " & myReader.Item("LastName").ToString)

            End While
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)

            ' The reader is still Nothing when CreateReader itself threw, so it is closed only if
            ' it was opened.
            If (Not myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' StudentType "StudentID" searches for the exact ID typed in rtbIndexNo. Any other value runs
    ''' a name search. Both names filled uses both LIKE filters, and only a first name uses that
    ''' one. Every other case filters on last name, including both fields empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim Sql As String
        Dim Item As ListViewItem
        Dim myReader As SqlClient.SqlDataReader

        Try
            Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If Not rtbFirstName.Text = "" And Not rtbLastName.Text = "" Then
                    Sql = "SELECT student_id,FirstName,LastName,MiddleNames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf Not rtbFirstName.Text = "" And rtbLastName.Text = "" Then
                    Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    Sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            myReader = CreateReader(Sql)
            While (myReader.Read())
                Item = lsbStudent.Items.Add(myReader.Item("student_id").ToString)
                ' Results show the name as last, first, middle, unlike the class listing.
                Item.SubItems.Add(myReader.Item("LastName").ToString & " " & myReader.Item("FirstName").ToString & " " & myReader.Item("middlenames").ToString)
            End While
            ' HasRows reports whether the result had any rows at all, even after they have all
            ' been read. The message appears only for an empty result.
            If Not myReader.HasRows Then
                MsgBox("No Records found", vbInformation, "ElneTec")
            End If
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)

            If (Not myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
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
    ''' The selection moves one item and stops at either end; with MultiSelect off, the old item is
    ''' deselected. Setting Selected does not raise Click, so the click handler is called to reload the ledger.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        ' Row is SelectedIndices(0), the lowest selected index. Example with 5 items: "next" on
        ' index 4 and "previous" on index 0 change nothing. "next" on index 2 selects index 3 and
        ' reloads the ledger.
        Dim Row As Integer, iprev As Integer, inext As Integer
        If Not lsbStudent.SelectedItems.Count = 0 Then
            Row = CType(lsbStudent.SelectedIndices(0).ToString, Integer)
            If Not Row = -1 Then

                'Move Up
                If Not Row = 0 Then
                    ' Under Option Compare Text this test is case-insensitive, so "Previous" would
                    ' also match.
                    If move = "previous" Then
                        iprev = Row - 1
                        lsbStudent.Items(iprev).Selected = True
                        lsbStudent_click(lsbStudent, EventArgs.Empty)
                    End If
                End If
                'Move Down
                If Not Row = lsbStudent.Items.Count - 1 Then
                    If move = "next" Then
                        inext = Row + 1
                        lsbStudent.Items(inext).Selected = True
                        lsbStudent_click(lsbStudent, EventArgs.Empty)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' These first and last handlers do nothing while the student list is empty.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim Row As Integer
        ' The last item's index is Count - 1. The empty check above keeps it from becoming -1.
        Row = lsbStudent.Items.Count - 1
        lsbStudent.Items(Row).Selected = True
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items(0).Selected = True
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
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the first-name box only moves focus. Enter in the last-name box then runs
            ' the search with both fields.
            rtbLastName.Focus()
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        ' The combo's stored value goes to GetStudentInClass, which embeds it in the query with
        ' DBNum.
        Dim strClass As String = DBCombo(cboSelectClass)
        GetStudentInClass(strClass)
    End Sub


    ''' <summary>
    ''' The loop leaves the labels holding the last selected item. With nothing selected, the labels
    ''' keep the previous student and that ledger is rebuilt. The calls below must stay in this
    ''' order, because CalculateBalance needs the totals that GetDebit and GetCredit have just
    ''' summed.
    ''' </summary>
    Private Sub lsbStudent_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Dim lItem As ListViewItem
        Dim lList As System.Windows.Forms.ListView.SelectedListViewItemCollection

        lList = lsbStudent.SelectedItems
        If lList.Count > 0 Then
            For Each lItem In lList
                lblStudentID.Text = lItem.Text
                lblStudentName.Text = lItem.SubItems(1).Text
            Next lItem
        End If
        ClearDataGridViewContent()
        GetDebit(lblStudentID.Text)
        GetCredit(lblStudentID.Text)
        CalculateBalance(lblStudentID.Text)
        GetStudentDetail(lblStudentID.Text)

    End Sub
    ''' <summary>
    ''' Looks up the student's class name in vwStudentClass. With several rows the last one read
    ''' wins. With none, lblClass keeps its previous text.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID As Object)

        Try
            Dim Sql As String
            Dim myReader As SqlClient.SqlDataReader

            Sql = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(CType(stud_ID, String))
            myReader = CreateReader(Sql)
            While (myReader.Read())
                Me.lblClass.Text = DBGetText(myReader.Item("ClassName"))
            End While
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
        End Try

    End Sub
    ''' <summary>
    ''' Adds the closing balance row from the summed totals. Debit minus credit below zero is shown
    ''' as its absolute value with "CR"; zero or more is shown as a plain number. Example: bills of
    ''' 500 and 300 against payments of 900 give 800 - 900 = -100, shown as "100 CR". Payments of
    ''' 700 would show 100.
    ''' </summary>
    Private Sub CalculateBalance(ByVal StudentID As String)
        Dim myReader As SqlClient.SqlDataReader
        Dim intbalance As Decimal
        Try
            ' A Nothing string also equals String.Empty in VB. A student with no bills or payments
            ' therefore gets "0", and Val returns 0 for it.
            If TotalCredit = String.Empty Then
                TotalCredit = 0
            End If
            If TotalDebit = String.Empty Then
                TotalDebit = 0
            End If

            intbalance = Val(TotalDebit) - Val(TotalCredit)
            ' Mono drops values set on the new-row line, so the balance gets a row of its own.
            dgvGeneralLedger.AllowUserToAddRows = False
            ' With the new-row line turned off, RowCount - 1 always points at this freshly added
            ' balance row.
            dgvGeneralLedger.Rows.Add("")

            If intbalance < 0 Then

                ' Cell 5 holds the balance. The other cells except cell 1 are made read-only so
                ' the balance row cannot be edited like a payment.
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = Math.Abs(intbalance) & " " & "CR"
                intCounter = 0
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            Else
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = intbalance
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            End If

            ' GetDebit and GetCredit add to whatever is stored here. Without this reset the next
            ' student's balance would include this student's amounts.
            TotalCredit = 0
            TotalDebit = 0
            intbalance = 0

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If Not myReader Is Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Adds one row per feeding bill. Cell 0 holds the bill date, cell 2 the description built from
    ''' term and academic year, and cell 3 the amount. NULL amounts become 0 in SQL through the
    ''' CASE. When chkUseDate is ticked, only bills with BillDate between the two pickers,
    ''' inclusive, are taken, ordered by bill ID.
    ''' </summary>
    Private Sub GetDebit(ByVal StudentID As String)
        Dim Sql As String
        Dim myReader As SqlClient.SqlDataReader
        Try
            If chkUseDate.Checked Then
                ' Style 105 in Convert gives dd-mm-yyyy, one of the formats the cell-click handler
                ' accepts when it parses the date back.
                Sql = "SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END AS TotalBill,AcademicYear,Term,Convert(varchar(11), BillDate, 105) AS BillDate FROM tblStudentFeedingBill WHERE StudentID=" & _
                      DBText(StudentID) & " AND (BillDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & _
                      DBDate(dtpEndDate.Value) & ") ORDER BY ID ASC"

            Else
                Sql = "SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END  AS TotalBill,AcademicYear,Term,Convert(varchar(11), BillDate, 105) AS BillDate FROM tblStudentFeedingBill WHERE StudentID=" & DBText(StudentID)


            End If
            myReader = CreateReader(Sql)
            While myReader.Read
                Dim dgvGeneralLedgerRow As New DataGridViewRow
                dgvGeneralLedgerRow.CreateCells(dgvGeneralLedger)
                With dgvGeneralLedgerRow
                    .Cells(0).Value = myReader("BillDate").ToString
                    .Cells(2).Value = UCase("Feeding Fee Amount Due for ") & DBGetText(myReader("Term")) & " - " & DBGetText(myReader("AcademicYear"))
                    .Cells(3).Value = DBGetDecimal(myReader("TotalBill"))
                    .Cells(4).Value = ""
                    .Cells(5).Value = ""
                    .Cells(6).Value = ""
                    ' An empty Tag marks a bill row. CellFormatting uses it to replace the column
                    ' 8 content with transparentImage.
                    .Cells(8).Tag = ""
                    TotalDebit = CType(TotalDebit, Double) + DBGetDecimal(myReader("TotalBill"))

                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(dgvGeneralLedgerRow)
                ' On bill rows the credit cell is read-only, so only payment rows take an amount
                ' edit.
                dgvGeneralLedgerRow.Cells("colCredit").ReadOnly = True
            End While

            myReader.Close()
            myReader = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If (Not myReader Is Nothing) Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds one row per payment, newest first, after all bill rows. Cell 1 holds the receipt number
    ''' and cell 2 the item name. Cells 4 and 7 both get the paid amount. The cell-click handler
    ''' later reads the edited credit cell and the untouched copy as the original amount. Cell 6
    ''' keeps the payment ID used to update the record.
    ''' </summary>
    Private Sub GetCredit(ByVal StudentID As String)
        Dim Sql As String
        Dim myReader As SqlClient.SqlDataReader
        Try

            If chkUseDate.Checked Then
                Sql = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM tblFeedingfeesPaid WHERE StudentID=" & DBText(StudentID) & " AND (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & _
                      DBDate(dtpEndDate.Value) & ") ORDER BY PaymentDate DESC"
            Else

                Sql = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM tblFeedingfeesPaid WHERE StudentID=" & DBText(StudentID) & " ORDER BY PaymentDate DESC"
            End If

            myReader = CreateReader(Sql)
            While myReader.Read
                Dim dgvGeneralLedgerRow As New DataGridViewRow
                dgvGeneralLedgerRow.CreateCells(dgvGeneralLedger)
                With dgvGeneralLedgerRow
                    .Cells(0).Value = myReader("PaymentDate").ToString
                    .Cells(1).Value = myReader("ReceiptNo").ToString
                    .Cells(2).Value = UCase(myReader("Itemname").ToString)
                    .Cells(3).Value = ""
                    .Cells(4).Value = DBGetDecimal(myReader("UnitPrice"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = DBNum(CType(myReader("ID"), String))
                    .Cells(7).Value = DBGetDecimal(myReader("UnitPrice"))
                    ' The "Credit" tag marks a payment row. CellFormatting then leaves its column
                    ' 8 content alone.
                    .Cells(8).Tag = "Credit"
                    TotalCredit = CType(TotalCredit, Double) + DBGetDecimal(myReader("UnitPrice"))

                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(dgvGeneralLedgerRow)

            End While

            myReader.Close()
            myReader = Nothing
            ' The new-row line is turned back on after payments are listed. CalculateBalance turns
            ' it off again before adding the balance row.
            dgvGeneralLedger.AllowUserToAddRows = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            If Not myReader Is Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Clears rows only when any exist. It also restores AllowUserToAddRows, which CalculateBalance
    ''' leaves off.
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
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
        End Try

    End Sub
    ''' <summary>
    ''' The date pickers and the search button are usable only while the date filter is ticked.
    ''' GetDebit and GetCredit read the same checkbox to decide whether to filter.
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
    ''' Empties the whole tblStudentFeedingLedger table with no WHERE clause, then inserts one row
    ''' per grid row whose date cell is not Nothing. The new-row line has a Nothing date and is
    ''' skipped. The balance row was added with "" in cell 0, so it is saved. Missing cell values
    ''' are passed as "".
    ''' </summary>
    Private Sub SaveLedgerInfo()
        General.ExecuteSQL("DELETE FROM tblStudentFeedingLedger")
        Dim Sql As String
        For intRows As Integer = 0 To dgvGeneralLedger.Rows.Count - 1
            If Not dgvGeneralLedger.Rows(intRows).Cells("colDate").Value Is Nothing Then
                Sql = "INSERT INTO tblStudentFeedingLedger (StudentID,StudentName,TransDate,ReceiptNo,Particulars,Debit,Credit,Balance) VALUES (" & _
                      DBText(lblStudentID.Text) & "," & DBText(lblStudentName.Text) & "," & _
                      DBText(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colDate").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colDate").Value), String)) & "," & _
                      DBText(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colReceiptNo").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colReceiptNo").Value), String)) & "," & _
                      DBText(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colParticulars").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colParticulars").Value), String)) & "," & _
                      DBNum(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colDebit").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colDebit").Value), String)) & "," & _
                      DBNum(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colCredit").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colCredit").Value), String)) & "," & _
                      DBNum(CType(IIf(dgvGeneralLedger.Rows(intRows).Cells("colBalance").Value Is Nothing, "", dgvGeneralLedger.Rows(intRows).Cells("colBalance").Value), String)) & ")"
                ExecuteSQL(Sql)

            End If
        Next
    End Sub

    Private Sub dgvGeneralLedger_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Checks only the credit column (index 4) on rows that have a date. An empty entry is
    ''' accepted. A non-numeric one cancels validation, which keeps the user in the cell until it is
    ''' corrected.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvGeneralLedger.CellValidating
        If Not dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value Is Nothing Then
            If dgvGeneralLedger.CurrentCell.ColumnIndex = 4 Then
                If dgvGeneralLedger.Rows(e.RowIndex).IsNewRow Then Exit Sub
                If Not e.FormattedValue.ToString() = String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Column 8 acts as the save button for a payment row. Inside one transaction the handler
    ''' parses the row's date, updates the payment's date and amount, then shifts the AmountPaid of
    ''' a bill and of the student total by the edit. After that it rebuilds the grid, opens the
    ''' receipt form and commits. Rows without an ID skip the updates but still open the form and
    ''' commit. Any exception rolls back, including a date that matches none of the formats, such as
    ''' the balance row's "".
    ''' </summary>
    Private Sub dgvGeneralLedger_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick

        If dgvGeneralLedger.CurrentCell.ColumnIndex = 8 Then
            Try

                TransactionBegin()
                Dim formats() As String = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}

                Dim date2 As DateTime

                date2 = DateTime.ParseExact(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value, formats, System.Globalization.DateTimeFormatInfo.InvariantInfo, System.Globalization.DateTimeStyles.None)

                If Not String.IsNullOrEmpty(Convert.ToString(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    UpdateFeePaidDate(CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, Integer), date2)

                End If
                If Not String.IsNullOrEmpty(Convert.ToString(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    ' UpdateFeePaid has already rolled back when it returns False. Exiting here
                    ' then skips the commit and the receipt form.
                    If Not UpdateFeePaid(CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, Integer), CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, Decimal), date2) Then Exit Sub
                    ' Passes the edited credit and the original amount, so the bill's AmountPaid
                    ' moves by their difference.
                    UpdateBillIntblStudentBill(CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, Decimal), _
                                      CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value, Decimal))
                    ' This call takes the original amount first and the edited credit second, the
                    ' reverse of the bill call above.
                    UpdateTotalBill(CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value, Decimal), CType(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, Decimal))

                    ' Rebuilds the grid from the database so the rows and balance show the saved
                    ' amounts.
                    ClearDataGridViewContent()
                    GetDebit(lblStudentID.Text)
                    GetCredit(lblStudentID.Text)
                    CalculateBalance(lblStudentID.Text)
                End If
                frmPrintReceiptForStudentLedger.Ledger = Me
                frmPrintReceiptForStudentLedger.PaymentTable = "tblFeedingfeesPaid"
                frmPrintReceiptForStudentLedger.Show()
                TransactionCommit()
            Catch ex As Exception
                Cursor = Cursors.Default
                TransactionRollback()
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(ErrorMessage)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Formatting and preferred-size errors are swallowed so a bad cell value does not raise a
    ''' dialog. All other contexts keep the grid's default handling.
    ''' </summary>
    Private Sub dgvGeneralLedger_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        If e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize Then
            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' Both branches reduce to amountpaid - OriginalAmt + AmtPaid. Example: original 500 edited to
    ''' 300 with AmountPaid 800 gives 800 - 200 = 600. Edited to 700 gives 800 + 200 = 1000. The
    ''' bill changed is the first row returned for this student whose Totalbill differs from
    ''' AmountPaid. The function always returns True.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill(ByVal AmtPaid As Decimal, ByVal OriginalAmt As Decimal) As Boolean
        Dim Term As String = GetPreviousTerm()

        Dim Sql As String
        Dim myReader As SqlClient.SqlDataReader
        Sql = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentFeedingbill where (Totalbill <> AmountPaid) AND StudentID=" & DBText(lblStudentID.Text)
        myReader = CreateReader(Sql)
        Dim amountpaid As Decimal
        Dim studentbill As Object
        Dim billID As Integer
        Dim Originalamount As Decimal
        Dim balance As Decimal
        ' If no bill matches, amountpaid and billID stay 0, and the UPDATE below then targets ID
        ' 0.
        While myReader.Read
            studentbill = myReader.Item("amountpaid")
            amountpaid = DBGetDecimal(studentbill)
            studentbill = myReader.Item("ID")
            billID = DBGetInteger(studentbill)
        End While
        myReader.Close()
        myReader = Nothing

        Originalamount = OriginalAmt - AmtPaid
        If OriginalAmt > AmtPaid Then
            balance = amountpaid - Originalamount

        Else
            balance = amountpaid + Math.Abs(Originalamount)
        End If
        Me.Cursor = Cursors.WaitCursor
        Sql = "UPDATE tblStudentFeedingBill SET AmountPaid =" & DBNum(CType(balance, String)) & " where ID=" & DBNum(CType(billID, String)) & " AND StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(Sql)
        Me.Cursor = Cursors.Default
        Return True

    End Function

    ''' <summary>
    ''' Same adjustment as the bill update, applied to the student's row in tblTotalFeedingBill. The
    ''' new amount paid is the stored amount minus OriginAmt plus AmtPaid. If several rows come
    ''' back, the last one read is used.
    ''' </summary>
    Private Sub UpdateTotalBill(ByVal OriginAmt As Decimal, ByVal AmtPaid As Decimal)

        Dim Sql As String
        Dim myReader As SqlClient.SqlDataReader
        Sql = "SELECT amountpaid FROM tblTotalFeedingBill where studentid=" & DBText(lblStudentID.Text)
        myReader = CreateReader(Sql)
        Dim amountpaid As Decimal
        Dim studentbill As Object
        Dim balance As Decimal
        Dim Originalamount As Decimal

        While myReader.Read
            studentbill = myReader.Item("amountpaid")
            amountpaid = DBGetDecimal(studentbill)
        End While
        myReader.Close()
        myReader = Nothing

        Originalamount = OriginAmt - AmtPaid
        If OriginAmt > AmtPaid Then
            balance = amountpaid - Originalamount

        Else
            balance = amountpaid + Math.Abs(Originalamount)
        End If

        Me.Cursor = Cursors.WaitCursor

        Sql = "UPDATE tblTotalFeedingBill SET amountpaid =" & DBNum(CType(balance, String)) & " where studentid=" & DBText(lblStudentID.Text)
        ExecuteSQL(Sql)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets the payment date and records the logged-in user as receiver. The ID is also put in
    ''' lblFeeID. It always returns True; a failed ExecuteSQL surfaces as an exception in the
    ''' caller's Catch block.
    ''' </summary>
    Private Function UpdateFeePaidDate(ByVal ID As Integer, ByVal PaymentDate As Date) As Boolean

        Dim Sql As String
        Sql = "UPDATE tblFeedingfeesPaid SET paymentdate=" & DBDate(PaymentDate) & _
              ",ReceivedBy=" & DBText(LoggedInUserName) & _
              " WHERE ID=" & DBNum(CType(ID, String))

        ExecuteSQL(Sql)
        lblFeeID.Text = CType(ID, String)
        Me.Cursor = Cursors.Default
        Return True

    End Function
    ''' <summary>
    ''' Sets the amount, date and receiver in one statement inside the caller's transaction. On
    ''' failure it rolls that transaction back, logs the error and returns False.
    ''' </summary>
    Private Function UpdateFeePaid(ByVal ID As Integer, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date) As Boolean

        Try
            Dim Sql As String
            Sql = "UPDATE tblFeedingfeesPaid SET unitprice=" & DBNum(CType(AmtPaid, String)) & _
                ",paymentdate=" & DBDate(PaymentDate) & _
                ",ReceivedBy=" & DBText(LoggedInUserName) & _
                " WHERE ID=" & DBNum(CType(ID, String))

            ExecuteSQL(Sql)
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Cursor = Cursors.Default
            ' The caller's transaction is rolled back here, so the caller must not commit after a
            ' False result.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim ErrorMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorMessage)
            Return False

        End Try

    End Function


    ''' <summary>
    ''' Steps back one term in a cycle: first goes to third, second to first, third to second. The
    ''' test ignores case under Option Compare Text. Any other CurrentTerm value returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim Term As String
        If CurrentTerm = "FIRST TERM" Then
            Term = "THIRD TERM"
        End If
        If CurrentTerm = "SECOND TERM" Then
            Term = "FIRST TERM"
        End If
        If CurrentTerm = "THIRD TERM" Then
            Term = "SECOND TERM"
        End If

        Return Term
    End Function

    ''' <summary>
    ''' Rebuilds the ledger for the student already shown, using the date range, without refreshing
    ''' the class label. The button is enabled only while chkUseDate is ticked.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        GetDebit(lblStudentID.Text)
        GetCredit(lblStudentID.Text)
        CalculateBalance(lblStudentID.Text)
    End Sub
    ''' <summary>
    ''' Column 8 cells whose Tag equals String.Empty show transparentImage. Under VB string rules
    ''' that covers bill rows tagged "" and also rows whose Tag is Nothing, such as the balance row.
    ''' Payment rows are tagged "Credit" and keep their normal content.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If e.ColumnIndex = 8 Then
            If dgvGeneralLedger(e.ColumnIndex, e.RowIndex).Tag = String.Empty Then
                e.Value = transparentImage
            End If
        End If
    End Sub
End Class

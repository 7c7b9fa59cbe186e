Option Compare Text

Imports System.Drawing.Printing
Imports System.Data.Common
Imports System.ComponentModel

Imports System.Data.OleDb
Imports System.Data.SqlClient

''' <summary>
''' Shows one student's transport fees as a ledger: a list of students, found by class, by ID or by
''' name, drives a grid of bill rows (debits), payment rows (credits) and one closing balance row.
''' Reloading must run ClearDataGridViewContent, GetDebit, GetCredit and CalculateBalance in that
''' order, because the two Get methods add to the shared TotalDebit and TotalCredit fields and
''' CalculateBalance reads them and then resets them. Clicking column 8 of a payment row writes the
''' edited amount and date back to tblTransportfeesPaid and shifts AmountPaid in the bill tables by
''' the change, all inside one transaction. The grid is then reloaded and the receipt form is
''' opened.
''' </summary>
Public Class frmTransportLedger
    ''' <summary>
    ''' Every catch block in the form writes to this logger and then emails the same message through
    ''' SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Goes up by one for each debit or credit row added, and is set back to 0 only when the
    ''' balance comes out in credit.
    ''' </summary>
    Dim intCounter As Integer = 0

    Dim Term, Term1, Term2, Term3 As String

    ''' <summary>
    ''' Holds the header of the column currently sorted. Its text carries a two-character "&gt; " or
    ''' "&lt; " prefix, which lsbStudent_ColumnClick removes again with Substring(2).
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    Private m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Running totals are kept as text. Each `+` in GetDebit and GetCredit converts the value to a
    ''' number and back, and CalculateBalance turns the result into a number with Val.
    ''' </summary>
    Dim TotalDebit, TotalCredit As String

    ''' <summary>
    ''' Shown in column 8 for rows whose Tag is empty, so only credit rows show that column's own
    ''' content.
    ''' </summary>
    Private transparentImage As Bitmap
    ''' <summary>
    ''' Sets the icon and theme colour, then fills the academic-year data and the class combo.
    ''' </summary>
    Private Sub frmTransportLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elneTec
        BackColor = Theme
        BackColor = Theme
        Call GetAcademicYear()
        Call GetClass()

    End Sub
    ''' <summary>
    ''' Toggles sorting on a clicked column. The first click on "Name" gives "&gt; Name" and sorts
    ''' ascending. A second click sees the "&gt; " prefix, sorts descending and shows "&lt; Name".
    ''' Clicking a different column strips the old prefix and sorts the new column ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles lsbStudent.ColumnClick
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
            ' Removes the arrow from the previous header before m_SortingColumn is reassigned.
            ' Without this, the old column would keep its prefix and gain another on its next
            ' click.
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If
        ' The sorter is built from the column index and the chosen order, and Sort applies it
        ' straight away.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()
    End Sub
    ''' <summary>
    ''' Fills the class combo with name/ID pairs for classes marked ISSHOW='Yes', leaving out two
    ''' fixed class IDs. Items are appended without clearing, so this expects to run once, from
    ''' Load.
    ''' </summary>
    Private Sub GetClass()
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader


        strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        dtrSQL = CreateReader(strSQL)
        Do While dtrSQL.Read = True
            cboSelectClass.Items.Add(New ListItemData(dtrSQL("classname"), dtrSQL("classID")))
        Loop
        dtrSQL.Close()
        dtrSQL = Nothing

    End Sub

    ''' <summary>
    ''' Lists the students of one class as "first middle last". The value from the combo goes
    ''' through DBNum, so the class column is compared as a number.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader = Nothing
        Try
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"
            dtrSQL = CreateReader(strSQL)

            Do While dtrSQL.Read = True
                Dim itm As ListViewItem
                itm = lsbStudent.Items.Add(dtrSQL("student_id").ToString)
                itm.SubItems.Add(dtrSQL("FirstName").ToString & " " & dtrSQL("middlenames").ToString & " " & dtrSQL("LastName").ToString)
            Loop
            dtrSQL.Close()
            dtrSQL = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
            If dtrSQL IsNot Nothing Then
                dtrSQL.Close()
                dtrSQL = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Fills the student list either from an exact ID match on rtbIndexNo or from a LIKE search on
    ''' the name boxes. The name branch uses first and last name together, first name alone, or else
    ''' last name alone, and that last case also covers both boxes being empty. Rows here show "last
    ''' first middle", which is the reverse of the class listing. Columns are read by name, so their
    ''' order in the SELECT does not matter.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)

        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader = Nothing
        Try

            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)

            If StudentType = "StudentID" Then

                strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)

            Else

                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then

                    strSQL = "SELECT student_id,FirstName,LastName,MiddleNames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"

                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then

                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"

                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            dtrSQL = CreateReader(strSQL)
            Do While dtrSQL.Read = True
                Dim itm As ListViewItem
                itm = lsbStudent.Items.Add(dtrSQL("student_id").ToString)
                itm.SubItems.Add(dtrSQL("LastName").ToString & " " & dtrSQL("FirstName").ToString & " " & dtrSQL("middlenames").ToString)

            Loop

            ' HasRows still reflects the result after the loop has read every row, so an empty
            ' search shows the message.
            If dtrSQL.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            dtrSQL.Close()
            dtrSQL = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
            If dtrSQL IsNot Nothing Then
                dtrSQL.Close()
                dtrSQL = Nothing
            End If
        End Try
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Call MoveNext("previous")

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one row up or down, based on SelectedIndices(0), the lowest selected
    ''' index. With 5 items and index 2 selected, "next" selects index 3 and reloads the ledger. At
    ''' index 4, "next" does nothing, and at index 0, "previous" does nothing. Because of Option
    ''' Compare Text, the move string is compared without regard to case.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStudent.SelectedItems.Count = 0 Then Exit Sub
        Dim intSelctedIndex As Integer
        Dim intPreviousIndex As Integer
        Dim intNextIndex As Integer
        intSelctedIndex = lsbStudent.SelectedIndices(0).ToString
        If intSelctedIndex = -1 Then Exit Sub
        If intSelctedIndex = 0 Then
        Else
            If move = "previous" Then
                intPreviousIndex = intSelctedIndex - 1

                lsbStudent.Items.Item(intPreviousIndex).Selected = True
                ' Setting Selected from code does not raise Click, so the handler is called
                ' directly to load the newly selected student.
                Call lsbStudent_click(lsbStudent, EventArgs.Empty)
            End If

        End If
        If intSelctedIndex = lsbStudent.Items.Count - 1 Then
        Else
            If move = "next" Then
                intNextIndex = intSelctedIndex + 1

                lsbStudent.Items.Item(intNextIndex).Selected = True
                Call lsbStudent_click(lsbStudent, EventArgs.Empty)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only selects the last row. The ledger is not reloaded until the list is clicked or MoveNext
    ''' runs.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        Dim intLast As Integer = lsbStudent.Items.Count - 1
        lsbStudent.Items.Item(intLast).Selected = True
    End Sub

    ''' <summary>
    ''' Only selects the first row, with the same effect on the ledger as btnLast.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If lsbStudent.Items.Count = 0 Then Exit Sub
        lsbStudent.Items.Item(0).Selected = True
    End Sub

    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        Call GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        Call GetStudent("StudentID")
    End Sub
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter in the first-name box moves focus to the last-name box, and Enter there runs the name
    ''' search.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then rtbLastName.Focus()
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentName")
        End If
    End Sub
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        Dim strSelectedClass As String

        ' DBCombo turns the selected combo entry into the value that GetStudentInClass puts into
        ' its SQL.
        strSelectedClass = DBCombo(cboSelectClass)
        GetStudentInClass(strSelectedClass)

    End Sub
    ''' <summary>
    ''' Copies the selected student into the labels and rebuilds the ledger from lblStudentID. If
    ''' several items are selected, the last one in SelectedItems wins. If none is selected, the
    ''' labels keep the previous student and that student's ledger is reloaded.
    ''' </summary>
    Private Sub lsbStudent_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click

        Dim itmTemp As ListViewItem
        With lsbStudent
            Dim k As Windows.Forms.ListView.SelectedListViewItemCollection = .SelectedItems
            If k.Count > 0 Then
                With k
                    For Each itmTemp In k
                        lblStudentID.Text = itmTemp.Text
                        lblStudentName.Text = itmTemp.SubItems(1).Text
                    Next
                End With
            End If
        End With

        ' Order matters: the grid is emptied first, the totals are built by GetDebit and
        ' GetCredit, and CalculateBalance reads the totals and then resets them.
        Call ClearDataGridViewContent()
        Call GetDebit(lblStudentID.Text)
        Call GetCredit(lblStudentID.Text)
        Call CalculateBalance(lblStudentID.Text)
        Call GetStudentDetail(lblStudentID.Text)

    End Sub
    ''' <summary>
    ''' Shows the student's class from vwStudentClass. With several rows the last one is shown, and
    ''' with no rows lblClass keeps its old text.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)

        Dim strSQL As String
        Dim dtrSQL As SqlDataReader
        Dim MyVal, YrOfStudy As Object

        Try
            strSQL = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(stud_ID)
            dtrSQL = CreateReader(strSQL)

            Do While dtrSQL.Read = True
                lblClass.Text = DBGetText(dtrSQL("ClassName"))
            Loop

            dtrSQL.Close()
            dtrSQL = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
        End Try


    End Sub
    ''' <summary>
    ''' Appends the balance row, debit total minus credit total, in cell 5. For example, bills of
    ''' 500 and 300 against payments of 1000 give -200, shown as "200 CR". Bills of 800 against
    ''' payments of 500 give 300, shown as a plain number. Every other cell except cell 1 is made
    ''' read-only.
    ''' </summary>
    Private Sub CalculateBalance(ByVal StudentID As String)
        Dim dtrSQL As SqlDataReader = Nothing
        Try
            ' On the first load the field is Nothing, which VB's = treats as equal to
            ' String.Empty, so it becomes "0" before Val reads it.
            If TotalCredit = String.Empty Then
                TotalCredit = 0
            End If
            If TotalDebit = String.Empty Then
                TotalDebit = 0
            End If
            Dim MyAmount, TotalAmt As Decimal
            TotalAmt = Val(TotalDebit) - Val(TotalCredit)
            ' Mono drops values set on the new-row line, so the balance gets a row of its own.
            dgvGeneralLedger.AllowUserToAddRows = False
            ' The row is appended after AllowUserToAddRows is turned off, so it is the last row
            ' and RowCount - 1 addresses it.
            dgvGeneralLedger.Rows.Add("")
            If TotalAmt < 0 Then
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = CType(System.Math.Abs(TotalAmt), String) & " CR"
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
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = TotalAmt
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            End If
            ' Resets the totals so the next reload starts from zero. Calling GetDebit or GetCredit
            ' again without this step would add onto old sums.
            TotalCredit = (0)
            TotalDebit = (0)
            TotalAmt = (0)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
            If dtrSQL IsNot Nothing Then
                dtrSQL.Close()
                dtrSQL = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Adds one debit row per transport bill. The six Col columns are summed with each NULL treated
    ''' as 0, so a bill with Col1 = 200, Col2 = NULL and Col3 = 50 shows 250. While chkUseDate is
    ''' checked, only bills dated within the two pickers are included and they are ordered by ID;
    ''' otherwise the server chooses the order.
    ''' </summary>
    Private Sub GetDebit(ByVal StudentID As String)
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader = Nothing
        Try
            If chkUseDate.Checked = True Then
                strSQL = "SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + " & _
                      "CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + " & _
                      "CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END + " & _
                      "CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + " & _
                      "CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + " & _
                      "CASE WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END AS TotalBill,AcademicYear,Term," & _
                      "Convert(varchar(11), BillDate, 105) AS BillDate " & _
                      "FROM tblStudentTransportBill " & _
                      "WHERE StudentID=" & DBText(StudentID) & " " & _
                      "AND (BillDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") " & _
                      "ORDER BY ID ASC"
            Else

                strSQL = "SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + " & _
                      "CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + " & _
                      "CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END + " & _
                      "CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + " & _
                      "CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + " & _
                      "CASE WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END AS TotalBill,AcademicYear,Term," & _
                      "Convert(varchar(11), BillDate, 105) AS BillDate " & _
                      "FROM tblStudentTransportBill " & _
                      "WHERE StudentID=" & DBText(StudentID)
            End If
            dtrSQL = CreateReader(strSQL)
            Do While dtrSQL.Read = True
                Dim row As New DataGridViewRow()
                row.CreateCells(dgvGeneralLedger)
                With row
                    ' Style 105 gives dd-mm-yyyy text, which the "dd-MM-yyyy" format in
                    ' dgvGeneralLedger_CellClick can parse back.
                    .Cells(0).Value = dtrSQL("BillDate").ToString
                    .Cells(2).Value = UCase("Transport Fee Amount Due for ") & DBGetText(dtrSQL("Term")) & " - " & DBGetText(dtrSQL("AcademicYear"))
                    .Cells(3).Value = DBGetDecimal(dtrSQL("TotalBill"))
                    .Cells(4).Value = ""
                    .Cells(5).Value = ""
                    .Cells(6).Value = ""
                    ' An empty Tag marks the row as a non-payment row, so CellFormatting shows the
                    ' transparent image in column 8.
                    .Cells(8).Tag = ("")
                    TotalDebit = TotalDebit + Convert.ToDouble(DBGetDecimal(dtrSQL("TotalBill")))
                End With

                intCounter += 1

                dgvGeneralLedger.Rows.Add(row)
                ' Applied after the row is added, so a credit amount cannot be typed into a bill
                ' row.
                row.Cells("colCredit").ReadOnly = True
            Loop

            dtrSQL.Close()
            dtrSQL = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
            If dtrSQL IsNot Nothing Then
                dtrSQL.Close()
                dtrSQL = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Adds one credit row per transport payment, newest first, filtered by the same date range
    ''' when chkUseDate is checked. Cell 6 keeps the payment ID and cell 7 keeps the amount as
    ''' loaded. When a payment is saved from column 8, that stored amount is compared with the
    ''' edited credit to find the change.
    ''' </summary>
    Private Sub GetCredit(ByVal StudentID As String)
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader = Nothing
        Try

            If chkUseDate.Checked = True Then
                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo," & _
                       "Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID " & _
                       "FROM tblTransportfeesPaid " & _
                       "WHERE StudentID=" & DBText(StudentID) & " " & _
                       "AND (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") " & _
                       "ORDER BY PaymentDate DESC"
            Else

                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo," & _
                       "Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID " & _
                       "FROM tblTransportfeesPaid " & _
                       "WHERE StudentID=" & DBText(StudentID) & " " & _
                       "ORDER BY PaymentDate DESC"
            End If

            dtrSQL = CreateReader(strSQL)

            Do While dtrSQL.Read = True

                Dim row As New DataGridViewRow()
                row.CreateCells(dgvGeneralLedger)
                With row
                    .Cells(0).Value = dtrSQL("PaymentDate").ToString
                    .Cells(1).Value = dtrSQL("ReceiptNo").ToString
                    .Cells(2).Value = UCase(dtrSQL("Itemname").ToString)
                    .Cells(3).Value = ""
                    .Cells(4).Value = DBGetDecimal(dtrSQL("UnitPrice"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = DBNum(dtrSQL("ID"))
                    .Cells(7).Value = DBGetDecimal(dtrSQL("UnitPrice"))
                    ' The "Credit" tag marks payment rows, and only these rows are exempt from the
                    ' transparent image in column 8.
                    .Cells(8).Tag = ("Credit")
                    TotalCredit = TotalCredit + Convert.ToDouble(DBGetDecimal(dtrSQL("UnitPrice")))
                End With

                intCounter += 1

                dgvGeneralLedger.Rows.Add(row)
            Loop

            dtrSQL.Close()
            dtrSQL = Nothing

            ' Re-enables the new-row line after the credits are loaded. CalculateBalance turns it
            ' off again before adding the balance row, so the balance still ends up last.
            dgvGeneralLedger.AllowUserToAddRows = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
            If dtrSQL IsNot Nothing Then
                dtrSQL.Close()
                dtrSQL = Nothing
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Empties the grid and turns the new-row line back on, but only if there are rows to remove.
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
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)
        End Try

    End Sub
    ''' <summary>
    ''' The date pickers and the Search button are usable only while the filter is on. GetDebit and
    ''' GetCredit read chkUseDate themselves, so the filter also applies when a student is clicked.
    ''' </summary>
    Private Sub chkUseDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDate.CheckedChanged
        If chkUseDate.Checked = True Then
            Me.dtpStartDate.Enabled = True
            Me.dtpEndDate.Enabled = True
            Me.btnSearch.Enabled = True
        Else
            Me.dtpStartDate.Enabled = False
            Me.dtpEndDate.Enabled = False
            Me.btnSearch.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rewrites tblTransportLedger from the grid. Every row of the table is deleted first, whatever
    ''' the student, and then one row is inserted for each grid row whose colDate is not Nothing.
    ''' Empty cells go through DBText or DBNum as "".
    ''' </summary>
    Private Sub SaveLedgerInfo()
        Dim strSQL As String

        ExecuteSQL("DELETE FROM tblTransportLedger")

        For i = 0 To dgvGeneralLedger.Rows.Count - 1

            If dgvGeneralLedger.Rows(i).Cells("colDate").Value IsNot Nothing Then
                strSQL = "INSERT INTO tblTransportLedger (StudentID,StudentName,TransDate,ReceiptNo,Particulars,Debit,Credit,Balance) " & _
                    "VALUES (" & DBText(lblStudentID.Text) & "," & _
                    DBText(lblStudentName.Text) & "," & _
                    DBText(IIf(dgvGeneralLedger.Rows(i).Cells("colDate").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colDate").Value)) & "," & _
                    DBText(IIf(dgvGeneralLedger.Rows(i).Cells("colReceiptNo").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colReceiptNo").Value)) & "," & _
                    DBText(IIf(dgvGeneralLedger.Rows(i).Cells("colParticulars").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colParticulars").Value)) & "," & _
                    DBNum(IIf(dgvGeneralLedger.Rows(i).Cells("colDebit").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colDebit").Value)) & "," & _
                    DBNum(IIf(dgvGeneralLedger.Rows(i).Cells("colCredit").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colCredit").Value)) & "," & _
                    DBNum(IIf(dgvGeneralLedger.Rows(i).Cells("colBalance").Value Is Nothing, "", dgvGeneralLedger.Rows(i).Cells("colBalance").Value)) & ")"
                ExecuteSQL(strSQL)
            End If

        Next

    End Sub
    Private Sub dgvGeneralLedger_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
    End Sub
    ''' <summary>
    ''' Rejects non-numeric text in column 4 by cancelling validation, which keeps focus in the
    ''' cell. Empty text is allowed, and rows without a date, or the new-row line, are skipped.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvGeneralLedger.CellValidating
        If dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value IsNot Nothing Then
            If dgvGeneralLedger.CurrentCell.ColumnIndex = 4 Then
                If dgvGeneralLedger.Rows(e.RowIndex).IsNewRow Then Return
                If e.FormattedValue.ToString() <> String.Empty Then
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves an edited payment when column 8 is clicked. The transaction opens before any write and
    ''' is committed only at the end. Any exception, including a date that matches none of the three
    ''' formats (the balance row's empty date, for one), rolls everything back. If colID is empty,
    ''' as on a bill row, no table is changed but the receipt form still opens and the transaction
    ''' is committed.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick

        If dgvGeneralLedger.CurrentCell.ColumnIndex = 8 Then
            Try

                TransactionBegin()
                ' "dd-MM-yyyy" matches the style-105 text produced by GetDebit and GetCredit. The
                ' other two formats accept slash dates typed in by hand.
                Dim formats() As String = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}
                Dim ddate As DateTime = DateTime.ParseExact(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value,
                                                                                                    formats,
                                                                                                    System.Globalization.DateTimeFormatInfo.InvariantInfo,
                                                                                                    System.Globalization.DateTimeStyles.None)

                If Not String.IsNullOrEmpty(Convert.ToString(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    Call UpdateFeePaidDate(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, ddate)

                End If

                If Not String.IsNullOrEmpty(Convert.ToString(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    ' UpdateFeePaid rolls back on its own failure and returns False, so the method
                    ' exits here without committing.
                    If Not UpdateFeePaid(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value,
                                                        dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, ddate) Then Exit Sub

                    'caculate the amt paid for tblStudentBill per Year & Term...The total bill changes based on the amt he pays on Credit
                    Call UpdateBillIntblStudentBill(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value)
                    ' UpdateBillIntblStudentBill takes (credit, original) but UpdateTotalBill
                    ' takes (original, credit), so the arguments are swapped on purpose and both
                    ' receive the same change.
                    Call UpdateTotalBill(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value, dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value)

                    ' Reloads the grid so it shows the saved amount and a fresh balance before the
                    ' receipt form opens.
                    Call ClearDataGridViewContent()
                    Call GetDebit(lblStudentID.Text)
                    Call GetCredit(lblStudentID.Text)
                    Call CalculateBalance(lblStudentID.Text)

                End If

                frmPrintReceiptForStudentLedger.Ledger = Me
                frmPrintReceiptForStudentLedger.PaymentTable = "tblTransportfeesPaid"
                frmPrintReceiptForStudentLedger.Show()

                TransactionCommit()
            Catch ex As Exception

                Cursor = Cursors.Default
                TransactionRollback()
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim myMsg As String
                myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                SendEmail(myMsg)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Suppresses grid exceptions only for formatting and preferred-size errors. Errors in any
    ''' other context are still raised.
    ''' </summary>
    Private Sub dgvGeneralLedger_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting) Or
                (e.Context = DataGridViewDataErrorContexts.PreferredSize) Then

            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' Shifts AmountPaid on one unsettled bill (Totalbill &lt;&gt; AmountPaid) by the change in a
    ''' payment. Both branches come to PaidBill + (AmtPaid - OriginalAmt): with 1000 paid, a payment
    ''' edited from 500 to 300 gives 800, and from 300 to 500 gives 1200. TOP 1 has no ORDER BY, so
    ''' the server picks which bill. With no unsettled bill, ID stays 0. Errors are not caught here,
    ''' so they reach the caller's rollback.
    ''' </summary>
    Private Function UpdateBillIntblStudentBill(ByVal AmtPaid As Decimal, ByVal OriginalAmt As Decimal) As Boolean
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader
        Dim MyVal As Object
        Dim PaidBill, NewBal, ActualAmtToDeduct, DiffAmt As Decimal
        Dim ID As Integer
        Dim LastTerm As String = GetPreviousTerm()

        strSQL = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentTranportbill where (Totalbill <> AmountPaid) AND StudentID=" & DBText(lblStudentID.Text)
        dtrSQL = CreateReader(strSQL)
        Do While dtrSQL.Read = True
            MyVal = dtrSQL("amountpaid")
            PaidBill = DBGetDecimal(MyVal)

            MyVal = dtrSQL("ID")
            ID = DBGetInteger(MyVal)
        Loop
        dtrSQL.Close()
        dtrSQL = Nothing

        DiffAmt = OriginalAmt - AmtPaid

        If OriginalAmt > AmtPaid Then
            NewBal = PaidBill - DiffAmt
        Else
            NewBal = PaidBill + Math.Abs(DiffAmt)
        End If

        Me.Cursor = Cursors.WaitCursor

        strSQL = "UPDATE tblStudentTransportBill SET AmountPaid =" & DBNum(NewBal) & " where ID=" & DBNum(ID) & " AND StudentID=" & DBText(lblStudentID.Text)
        ExecuteSQL(strSQL)

        Me.Cursor = Cursors.Default
        Return True

    End Function

    ''' <summary>
    ''' Applies the same change to the student's running total in tblTotalTransportBill. For
    ''' example, 2000 paid with a payment cut from 500 to 450 becomes 1950. If the student has
    ''' several rows, the last one read supplies PaidBill and the UPDATE writes the result to all of
    ''' them. If there are none, PaidBill is 0 and nothing is updated.
    ''' </summary>
    Private Sub UpdateTotalBill(ByVal OriginAmt As Decimal, ByVal AmtPaid As Decimal)
        Dim strSQL As String
        Dim dtrSQL As SqlDataReader
        Dim MyVal As Object
        Dim PaidBill, NewBal, ActualAmtToDeduct, DiffAmt As Decimal
        Dim ID As Integer

        strSQL = "SELECT amountpaid FROM tblTotalTransportBill where studentid=" & DBText(lblStudentID.Text)
        dtrSQL = CreateReader(strSQL)
        Do While dtrSQL.Read = True
            MyVal = dtrSQL("amountpaid")
            PaidBill = DBGetDecimal(MyVal)
        Loop
        dtrSQL.Close()
        dtrSQL = Nothing
        DiffAmt = OriginAmt - AmtPaid

        If OriginAmt > AmtPaid Then
            NewBal = PaidBill - DiffAmt
        Else
            NewBal = PaidBill + Math.Abs(DiffAmt)
        End If

        Me.Cursor = Cursors.WaitCursor

        strSQL = "UPDATE tblTotalTransportBill SET amountpaid =" & DBNum(NewBal) & " where studentid=" & DBText(lblStudentID.Text)
        ExecuteSQL(strSQL)

        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Writes the payment date and the logged-in receiver for one payment, and leaves its ID in
    ''' lblFeeID. Errors are left to the caller's transaction handling.
    ''' </summary>
    Private Function UpdateFeePaidDate(ByVal ID As Integer, ByVal PaymentDate As Date) As Boolean
        Dim strSQL As String

        strSQL = "UPDATE tblTransportfeesPaid SET paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(ID)


        ExecuteSQL(strSQL)
        lblFeeID.Text = ID
        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Writes the edited amount, date and receiver. On failure it rolls back the open transaction
    ''' itself, logs the error and returns False, so the caller must not commit.
    ''' </summary>
    Private Function UpdateFeePaid(ByVal ID As Integer, ByVal AmtPaid As Decimal, ByVal PaymentDate As Date) As Boolean

        Dim strSQL As String

        Try
            strSQL = "UPDATE tblTransportfeesPaid SET unitprice=" & DBNum(AmtPaid) & ",paymentdate=" & DBDate(PaymentDate) & ",ReceivedBy=" & DBText(LoggedInUserName) & " WHERE ID=" & DBNum(ID)
            ExecuteSQL(strSQL)

            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception

            Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim myMsg As String
            myMsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myMsg)

            Return False
        End Try


    End Function

    ''' <summary>
    ''' Returns the term before CurrentTerm, wrapping from FIRST back to THIRD. Option Compare Text
    ''' makes the matches ignore case. Any other value returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim LastTerm As String

        If CurrentTerm = "FIRST TERM" Then
            LastTerm = "THIRD TERM"
        End If

        If CurrentTerm = "SECOND TERM" Then
            LastTerm = "FIRST TERM"
        End If

        If CurrentTerm = "THIRD TERM" Then
            LastTerm = "SECOND TERM"
        End If

        Return LastTerm

    End Function

    ''' <summary>
    ''' Rebuilds the ledger for the student in lblStudentID with the current date filter. Unlike a
    ''' list click, it does not refresh the class label.
    ''' </summary>
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Call ClearDataGridViewContent()
        Call GetDebit(lblStudentID.Text)
        Call GetCredit(lblStudentID.Text)
        Call CalculateBalance(lblStudentID.Text)
    End Sub

    ''' <summary>
    ''' Shows transparentImage in column 8 when a cell's Tag is empty. A Tag of Nothing on the
    ''' balance row counts as empty here, so only rows tagged "Credit" show the column's own value.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
        If e.ColumnIndex = 8 Then

            If Me.dgvGeneralLedger(e.ColumnIndex, e.RowIndex).Tag = String.Empty Then
                e.Value = transparentImage
            End If


        End If
    End Sub
End Class

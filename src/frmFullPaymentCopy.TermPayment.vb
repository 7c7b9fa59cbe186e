' Lists students by ID, name or class in lsbStudent and fills dgvArrears with each student's bill,
' amount paid, bursary and balance, either for a chosen term or for a chosen payment status. On
' the term path, the year and term combos lead to GetTermPayment. It rebuilds tblTempTermPayment
' from vwTotalFeeAndBursary, stages each student's payment sum in dgvPayment, writes those sums
' back to the table, then reads the table into dgvArrears while adding to the form-level _Total*
' fields. On the status path, cboStatus leads to GetFeePaymentStatus, which zeroes the same totals
' and hands off to the payment loaders. Every catch block logs through el, mails the message and
' stack trace with SendEmail, then returns a default or stops.
Option Compare Text
Imports System.Data.SqlClient
Partial Public Class frmFullPaymentCopy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sums colTotalBill but stops at Rows.Count - 2, so the last grid row is left out; that is the
    ''' blank new-entry row when the grid allows adding rows. With 4 rows, rows 0 to 2 are added;
    ''' with 0 or 1 rows the loop never runs and 0 is returned. A cell holding DBNull or non-numeric
    ''' text makes CType throw, and the catch then returns 0 instead of a partial sum.
    ''' </summary>
    Private Function CalculateTotalBill() As Decimal
        Try
            Dim var As New Decimal(0)
            For intRow As Integer = 0 To dgvArrears.Rows.Count - 2
                var = var + CType(dgvArrears.Rows(intRow).Cells("colTotalBill").Value(), Decimal)
            Next
            Return var
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Same row range and failure handling as CalculateTotalBill, applied to colBursary.
    ''' </summary>
    Private Function CalculateTotalBursary() As Decimal
        Try
            Dim var As New Decimal(0)
            For intRow As Integer = 0 To dgvArrears.Rows.Count - 2
                var = var + CType(dgvArrears.Rows(intRow).Cells("colBursary").Value(), Decimal)
            Next
            Return var
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            Return 0

        End Try
    End Function
    ''' <summary>
    ''' Same row range and failure handling as CalculateTotalBill, applied to colAmtPaid.
    ''' </summary>
    Private Function CalculateTotalAmountPaid() As Decimal
        Try
            Dim var As New Decimal(0)
            For intRow As Integer = 0 To dgvArrears.Rows.Count - 2
                var = var + CType(dgvArrears.Rows(intRow).Cells("colAmtPaid").Value(), Decimal)
            Next
            Return var
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            Return 0

        End Try
    End Function

    ''' <summary>
    ''' Adds up colBalance over the same rows, then takes the absolute value of the whole sum, so
    ''' balances of -150 and 50 give -100, which is returned as 100. GetTermPayment and
    ''' GetFeePaymentStatus put this figure in notworking.
    ''' </summary>
    Private Function CalculateTotalBalance() As Decimal
        Try
            Dim var As New Decimal(0)
            For intRow As Integer = 0 To dgvArrears.Rows.Count - 2
                var += CType(dgvArrears.Rows(intRow).Cells("colBalance").Value(), Decimal)
            Next
            Return Math.Abs(var)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Clears the class selection and enables chkShow before reloading by status. Resetting
    ''' cboStatus in rdbStatus_CheckedChanged also runs this handler, which is why that method
    ''' disables chkShow after the reset.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        cboSelectClass.SelectedIndex = -1
        chkShow.Enabled = True
        GetFeePaymentStatus()
    End Sub

    ''' <summary>
    ''' Both a click and a selection change lead to Populateform, so the selected student's payments
    ''' load from either event.
    ''' </summary>
    Private Sub lsbStudent_Click(sender As Object, e As EventArgs) Handles lsbStudent.Click
        Populateform()
    End Sub

    Private Sub lsbStudent_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        ' The clicked column header's text carries the sort state as a two-character prefix: "> "
        ' for ascending and "< " for descending.
        Dim clickedCol As ColumnHeader = Me.lsbStudent.Columns(e.Column)  ' Get the clicked column
        Dim new_sorting_order As SortOrder

        ' Example on one column: the first click shows "> Name" (ascending), the second "< Name"
        ' (descending), the third "> Name" again. Clicking a different column always starts
        ' ascending and strips the prefix from the old header.
        If Me.m_SortingColumn Is Nothing Then
            ' New column. Sort ascending.
            new_sorting_order = SortOrder.Ascending
        Else
            ' See if this is the same column.
            If clickedCol.Equals(Me.m_SortingColumn) Then
                ' Same column. Switch the sort order.
                If Me.m_SortingColumn.Text.StartsWith("> ") Then
                    new_sorting_order = SortOrder.Descending
                Else
                    new_sorting_order = SortOrder.Ascending
                End If
            Else
                ' New column. Sort ascending.
                new_sorting_order = SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            Me.m_SortingColumn.Text = _
                Me.m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order.
        Me.m_SortingColumn = clickedCol
        ' Substring(2) above assumes the previous sorting column has exactly one such prefix, so
        ' m_SortingColumn must only ever be a header changed here.
        If new_sorting_order = SortOrder.Ascending Then
            Me.m_SortingColumn.Text = "> " & _
                Me.m_SortingColumn.Text
        Else
            Me.m_SortingColumn.Text = "< " & _
                Me.m_SortingColumn.Text
        End If

        ' Create a comparer.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, new_sorting_order)

        ' Sort.
        Me.lsbStudent.Sort()

    End Sub

    ''' <summary>
    ''' Clears the SQL label, the balance label and the bill and paid totals before loading the
    ''' newly selected student, so figures from the previous view are not left on screen.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles lsbStudent.SelectedIndexChanged
        lblSqlText.Text = ""
        btnNext.Enabled = True
        btnPrevious.Enabled = True
        notworking.Text = ""
        btnTotalBill.Text = ""
        btnTotalPaid.Text = ""
        Populateform()
    End Sub

    Private Sub btnSearchName_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the index box searches by ID. Enter in the first-name box only moves focus to the
    ''' last-name box, and Enter there runs the name search.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    Private Sub rtbFirstName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    ''' <summary>
    ''' Fills lsbStudent with matches. Each item's text is the student ID and its one subitem is the
    ''' first and last name; Populateform later reads the ID from the item text.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim rdrStudent As SqlDataReader
        Dim lsvStud As ListViewItem

        Try
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text & "")
            ' The query built just above is only a starting value. Any StudentType other than
            ' "StudentID" takes the name branch.
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text & "")
            Else
                ' Both names filled uses both LIKE terms; only the first name uses FirstName.
                ' Every other case, including both boxes empty, uses the LastName query, so first
                ' empty and last "Smith" searches by last name only.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE " & _
                        "FirstName like " & General.DBText(rtbFirstName.Text & "") & _
                        " AND LastName like " & General.DBText(rtbLastName.Text & "") & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE " & _
                        "FirstName like " & General.DBText(rtbFirstName.Text & "") & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE " & _
                        "LastName like " & General.DBText(rtbLastName.Text & "") & " ORDER BY student_id"
                End If
            End If
            rdrStudent = General.CreateReader(strSQL)
            While rdrStudent.Read
                lsvStud = lsbStudent.Items.Add(rdrStudent.Item("student_id").ToString)
                lsvStud.SubItems.Add(rdrStudent.Item("FirstName").ToString & " " & rdrStudent.Item("LastName").ToString)
            End While
            ' HasRows still reports whether the query returned rows after the loop has read them
            ' all, so the message appears only for an empty result.
            If rdrStudent.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            rdrStudent.Close()
            rdrStudent = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            ' The reader may be unassigned if CreateReader itself failed, hence the Nothing check
            ' before closing.
            If rdrStudent IsNot Nothing Then
                rdrStudent.Close()
                rdrStudent = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Stores no_on_roll for the class chosen in cboSelectClass into NoOnRoll. If several rows come
    ''' back, the last one read wins; with none, NoOnRoll is left as it was.
    ''' </summary>
    Private Function GetNumberOnRoll() As Short
        Dim strSQL As String
        Dim rdrStudent As SqlDataReader
        Try
            strSQL = "SELECT no_on_roll FROM Class WHERE ClassID=" & General.DBCombo(cboSelectClass)
            rdrStudent = General.CreateReader(strSQL)
            While rdrStudent.Read
                NoOnRoll = rdrStudent.Item("no_on_roll").ToString
            End While
            rdrStudent.Close()
            rdrStudent = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            If rdrStudent IsNot Nothing Then
                rdrStudent.Close()
                rdrStudent = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' With several items selected, GetStudentPayment runs once per selected student ID, in
    ''' selection order.
    ''' </summary>
    Private Sub Populateform()
        ' get details of Selected Student
        Dim objSelectedItem As ListViewItem
        Dim colSelectedItems As ListView.SelectedListViewItemCollection
        colSelectedItems = lsbStudent.SelectedItems
        If colSelectedItems.Count > 0 Then
            For Each objSelectedItem In colSelectedItems
                GetStudentPayment(objSelectedItem.Text)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hands the selection to frmStudentGeneralLedger through txtStudent_ID and the ledger form's
    ''' Tag instead of arguments, so both must be set before Show.
    ''' </summary>
    Private Sub dgvArrears_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvArrears.CellContentDoubleClick
        ' to show row data from dgvArrears in frmStudentGeneralLedger
        If dgvArrears.CurrentRow.Cells("colStudentID").Value IsNot Nothing Then
            txtStudent_ID.Text = dgvArrears.CurrentRow.Cells("colStudentID").Value()
            frmStudentGeneralLedger.Tag = "FullPayment"
            frmStudentGeneralLedger.Show()
        End If
    End Sub

    ''' <summary>
    ''' Lists every student whose class column matches, sorted by first name descending and showing
    ''' middle names, unlike the name search.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim rdrStudent As SqlDataReader
        Dim lsvStudent As ListViewItem
        Dim varNumberOFStudents As Short
        Try
            strSQL = "SELECT student_id,firstname,lastname,middlenames FROM student WHERE class=" & General.DBNum(classname) & " ORDER BY FirstName Desc"
            rdrStudent = General.CreateReader(strSQL)
            While rdrStudent.Read
                lsvStudent = lsbStudent.Items.Add(rdrStudent.Item("student_id").ToString)
                lsvStudent.SubItems.Add(rdrStudent.Item("FirstName").ToString & " " & rdrStudent.Item("middlenames").ToString & " " & rdrStudent.Item("LastName").ToString)
                varNumberOFStudents += 1
            End While
            rdrStudent.Close()
            rdrStudent = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            If rdrStudent IsNot Nothing Then
                rdrStudent.Close()
                rdrStudent = Nothing
            End If
        End Try
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        ' The combo's value from DBCombo is passed on as the class value that GetStudentInClass
        ' puts into its query through DBNum.
        GetStudentInClass(General.DBCombo(cboClass))
    End Sub

    Private Sub chkShow_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkShow.CheckedChanged
        GetFeePaymentStatus()
    End Sub

    ''' <summary>
    ''' Zeroes the four running totals; only the loaders called in the matching branch can change
    ''' them before they are shown at the end.
    ''' </summary>
    Private Sub GetFeePaymentStatus()

        _TotalBill = New Decimal(0)
        _TotalBursary = New Decimal(0)
        _TotalPaid = New Decimal(0)
        _TotalBalance = New Decimal(0)
        ' Option Compare Text makes these string tests ignore case. Since cboStatus.Text matches
        ' at most one label, at most one branch runs; with no selection none runs, and all four
        ' totals show 0.00.
        If cboStatus.Text = "Full Payment" Then
            GetFullPayment("")
            notworking.Text = 0.00
            TotalPayment = New Decimal(0)

        End If
        ' The counter is reset to 1 before loading. When chkShow is ticked, a second loader adds
        ' the old students' rows to the same view.
        If cboStatus.Text = "Part Payment (Arrears)" Then
            intCounterPartPayment = 1
            GetPartPayment("")
            If chkShow.Checked = True Then
                GetPartPaymentOldStudents()
            End If

            ' FormatNumber with -1 digits uses the regional default number of decimal places.
            notworking.Text = FormatNumber(CalculateTotalBalance(), -1)
            TotalPayment = New Decimal(0)
        End If

        If cboStatus.Text = "Over Payment (Credit)" Then
            intCounterOverPayment = 1
            GetOverPayment("")
            If chkShow.Checked = True Then
                GetOverPaymentOldStudents()
            End If
            notworking.Text = FormatNumber(CalculateTotalBalance(), -1)
            TotalPayment = New Decimal(0)
        End If
        ' Two decimals with digit grouping, so 12345.5 is shown as "12,345.50" under a culture
        ' that groups with commas.
        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)

        cboSelectClass.Enabled = True


        Exit Sub
    End Sub

    ''' <summary>
    ''' The term box and chkNoFee are enabled before the -1 check, so resetting the year from
    ''' rdbStatus_CheckedChanged still runs this code; that method disables them again afterwards.
    ''' </summary>
    Private Sub cboacadyear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboacadyear.SelectedIndexChanged
        cboterm.Enabled = True
        chkNoFee.Enabled = True
        If cboacadyear.SelectedIndex = -1 Then Exit Sub
        ' Nothing loads until a term is also chosen. A selected class switches GetTermPayment to
        ' its class filter.
        If cboterm.Text <> String.Empty Then
            If cboSelectClass.SelectedIndex <> -1 Then
                GetTermPayment("Filter")
            Else
                GetTermPayment("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing a term disables the status combo, keeping the term and status views apart. The -1
    ''' exit covers programmatic resets.
    ''' </summary>
    Private Sub cboterm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboterm.SelectedIndexChanged
        cboStatus.Enabled = False
        cboSelectClass.Enabled = True
        chkNoFee.Enabled = True
        If cboterm.SelectedIndex = -1 Then Exit Sub
        If cboSelectClass.SelectedIndex <> -1 Then
            GetTermPayment("Filter")
        Else
            GetTermPayment("")
        End If

    End Sub
    ''' <summary>
    ''' Works in fixed steps, each relying on the one before: read the term's dates, rebuild
    ''' tblTempTermPayment for those dates, sum payments per student into dgvPayment, write the sums
    ''' back, then read the table into dgvArrears and add to the totals.
    ''' </summary>
    Private Sub GetTermPayment(ByVal Filter As String)
        dgvArrears.Rows.Clear()
        Dim strstartDate As String
        Dim strenddate As String
        Dim strSQL As String
        Dim rdrStudentList As SqlDataReader

        Dim intCounter As Integer = 0
        _TotalBill = New Decimal(0)
        _TotalBursary = New Decimal(0)
        _TotalPaid = New Decimal(0)
        _TotalBalance = New Decimal(0)
        Dim Totalbill As Decimal
        Dim AmountPaid As Decimal

        Try
            ' get the Start and endate of the selected term in year ifself

            Me.Cursor = Cursors.WaitCursor
            ' If several year rows match, the last dates read are used. intCounter counts the
            ' matching rows and later becomes the first row number in the grid.
            strSQL = "SELECT startdate, enddate FROM year WHERE term = " & General.DBText(cboterm.Text) & " AND academicyear = " & General.DBText(cboacadyear.Text)
            rdrStudentList = General.CreateReader(strSQL)

            While rdrStudentList.Read
                strstartDate = General.DBGetText(rdrStudentList("startdate"))
                strenddate = General.DBGetText(rdrStudentList("enddate"))
                intCounter += 1
            End While

            rdrStudentList.Close()
            rdrStudentList = Nothing

            ' The table is emptied first so that only the selected term's fee and bursary rows
            ' from the view are left in it before payments are applied.
            ExecuteSQL("DELETE FROM tblTempTermPayment")

            strSQL = "INSERT tblTempTermPayment (feedue,bursary,Term,AcademicYear,StudentID,firstname,middlenames,lastname,classname,ID,classID,enddate,startdate)" &
                " SELECT totalbill,totalbursary,Term,AcademicYear,StudentID,firstname,middlenames,lastname,classname,ID,classID,enddate,startdate" &
                " FROM vwTotalFeeAndBursary WHERE startDate=" & General.DBDate(strstartDate) & " AND endDate =" & General.DBDate(strenddate)
            ExecuteSQL(strSQL)

            dgvPayment.Rows.Clear()
            ' BETWEEN includes both end dates, so payments made on the term's first and last day
            ' both count.
            strSQL = "SELECT StudentID,sum(unitprice) AmtPaid FROM feesPaid" &
                 " WHERE paymentdate BETWEEN " & General.DBDate(strstartDate) & " and " & General.DBDate(strenddate) & " GROUP BY StudentID ORDER BY StudentID"

            rdrStudentList = General.CreateReader(strSQL)

            While rdrStudentList.Read()
                ' creating dgvPayment row
                Dim rowPayment As New DataGridViewRow
                rowPayment.CreateCells(dgvPayment)

                With rowPayment
                    ' Cells are filled by index, while the loop below reads them by name, so
                    ' colPaid must be the first column of dgvPayment and colStud_id the second.
                    .Cells(0).Value = General.DBGetDecimal(rdrStudentList("AmtPaid"))
                    .Cells(1).Value = General.DBGetText(rdrStudentList("StudentID"))
                End With

                dgvPayment.Rows.Add(rowPayment)
            End While

            rdrStudentList.Close()
            rdrStudentList = Nothing

            ' Only students with at least one payment row get an AmountPaid. The rest keep NULL,
            ' which the chkNoFee filter below relies on to find students who paid nothing.
            For i As Integer = 0 To dgvPayment.RowCount - 1

                    If dgvPayment.Rows(i).Cells("colStud_id").Value IsNot Nothing Then
                    Dim AmountPaidx As Decimal = dgvPayment.Rows(i).Cells("colPaid").Value()
                    Dim Studlistx As String = dgvPayment.Rows(i).Cells("colStud_id").Value()

                    Dim strSQLx = "UPDATE tblTempTermPayment SET AmountPaid=" & General.DBNum(AmountPaidx) &
                        " WHERE StudentID=" & General.DBText(Studlistx)
                    General.ExecuteSQL(strSQLx)
                    End If
            Next

            dgvArrears.Rows.Clear()

            Me.Cursor = Cursors.WaitCursor

            ' An empty Filter shows every student for the term. "Filter" limits the rows to the
            ' class in cboSelectClass, and with chkNoFee ticked only to rows whose AmountPaid is
            ' still NULL.
            If Filter = "" Then
                strSQL = "SELECT * FROM tblTempTermPayment"

            ElseIf Filter = "Filter" Then
                If chkNoFee.Checked = False Then
                    strSQL = "SELECT * FROM tblTempTermPayment WHERE ClassID=" & General.DBCombo(cboSelectClass)

                Else
                    strSQL = "SELECT * FROM tblTempTermPayment WHERE ClassID=" & General.DBCombo(cboSelectClass) & " AND AmountPaid IS NULL"
                End If
            End If

            rdrStudentList = General.CreateReader(strSQL)

            While rdrStudentList.Read()
                Totalbill = General.DBGetDecimal(rdrStudentList("feedue"))
                AmountPaid = General.DBGetDecimal(rdrStudentList("AmountPaid"))

                ' creating dgvArrears row
                Dim row As New DataGridViewRow
                row.CreateCells(dgvArrears)

                With row
                    ' With one matching year row, intCounter is 1 here, so the rows are numbered
                    ' 1, 2, 3 and so on.
                    .Cells(0).Value = intCounter
                    .Cells(1).Value = General.DBGetText(rdrStudentList("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = General.DBGetText(rdrStudentList("FirstName")) & " " & General.DBGetText(rdrStudentList("MiddleNames")) & " " & General.DBGetText(rdrStudentList("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = General.DBGetText(rdrStudentList("ClassName"))
                    .Cells(4).Value = General.DBGetDecimal(rdrStudentList("feedue"))
                    .Cells(5).Value = General.DBGetDecimal(rdrStudentList("AmountPaid"))
                    .Cells(6).Value = General.DBGetDecimal(rdrStudentList("bursary"))
                    ' Balance is |feedue - AmountPaid + bursary|. For a fee of 1000, 600 paid and
                    ' a 200 bursary: |1000 - 600 + 200| = 600. For a fee of 500 with 800 paid and
                    ' no bursary: |-300| = 300. Both arrears and credit therefore show as
                    ' positive.
                    .Cells(7).Value = Math.Abs(General.DBGetDecimal(rdrStudentList("feedue")) - General.DBGetDecimal(rdrStudentList("AmountPaid")) + General.DBGetDecimal(rdrStudentList("bursary")))

                    ' The running totals use the same reader values as the cells, and the balance
                    ' total adds the already absolute cell 7.
                    _TotalBill = _TotalBill + General.DBGetDecimal(rdrStudentList("feedue"))
                    _TotalPaid = _TotalPaid + General.DBGetDecimal(rdrStudentList("AmountPaid"))
                    _TotalBursary = _TotalBursary + General.DBGetDecimal(rdrStudentList("bursary"))
                    _TotalBalance = _TotalBalance + CType(.Cells(7).Value, Decimal)
                End With

                dgvArrears.Rows.Add(row)
                intCounter += 1

                cboSelectClass.Enabled = True
            End While


            rdrStudentList.Close()
            rdrStudentList = Nothing

            ' Shows the final query that filled the grid.
            lblSqlText.Text = strSQL

            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' On failure the method leaves before the labels below are refreshed, so the total
            ' buttons keep their earlier text even though the totals were zeroed at the start.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strError)

            If rdrStudentList IsNot Nothing Then
                rdrStudentList.Close()
                rdrStudentList = Nothing
            End If

            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Runs only on success. The grid's absolute balance sum goes to notworking, and the
        ' running totals fill the four buttons.
        notworking.Text = FormatNumber(CalculateTotalBalance(), -1)
        Totalbill = CalculateTotalBill()
        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)

    End Sub

    ''' <summary>
    ''' Switches between the status view and the term view, clearing every selection in both. Each
    ''' reset to -1 that changes an index raises that combo's own handler.
    ''' </summary>
    Private Sub rdbStatus_CheckedChanged(sender As Object, e As EventArgs) Handles rdbStatus.CheckedChanged
        If rdbStatus.Checked Then
            cboacadyear.Enabled = False
            cboacadyear.SelectedIndex = -1
            cboterm.Enabled = False
            cboterm.SelectedIndex = -1
            cboSelectClass.Enabled = False
            cboSelectClass.SelectedIndex = -1
            cboStatus.Enabled = True
            ' The Enabled settings come after the resets because the reset handlers enable
            ' controls: resetting cboStatus enables chkShow, and resetting the year enables
            ' cboterm and chkNoFee.
            cboStatus.SelectedIndex = -1
            chkShow.Enabled = False
            dgvArrears.Columns("colBursary").Width = 100
            chkNoFee.Checked = False
            chkNoFee.Enabled = False
        Else
            cboacadyear.Enabled = True
            cboacadyear.SelectedIndex = -1
            cboterm.Enabled = False
            cboterm.SelectedIndex = -1
            cboSelectClass.Enabled = False
            cboSelectClass.SelectedIndex = -1
            cboStatus.Enabled = False
            cboStatus.SelectedIndex = -1
            chkShow.Enabled = False
            dgvArrears.Columns("colBursary").Width = 100
            chkNoFee.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ticking reloads the grid limited to the selected class and to students with no payment in
    ''' the term.
    ''' </summary>
    Private Sub chkNoFee_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoFee.CheckedChanged
        If chkNoFee.Checked = True Then
            GetTermPayment("Filter")

        Else
            ' Unticking clears cboClass, which reloads lsbStudent through its handler, but
            ' dgvArrears is not reloaded. Setting Checked to False again does not raise the event
            ' a second time, because the value does not change.
            cboClass.SelectedIndex = -1
            chkNoFee.Checked = False
        End If

    End Sub


End Class

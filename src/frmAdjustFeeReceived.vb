' Shows one student's fee ledger in a grid and lets fee-paid rows be reopened for correction in
' frmChangeReceipt. A student is picked from lsbStudent, which is filled by class, by index number
' or by name. Clicking a student clears the grid, adds one row per payment and shows the class.
' Loader methods add rows with fixed cell positions and tags, and the grid's event handlers rely
' on those positions. Running totals, the sort column and the print helper are held in fields
' shared between methods, and Option Compare Text makes every string comparison here ignore case.
Option Compare Text
Imports System.Globalization
Imports System.Drawing.Printing
Imports elneTec.General

Public Class frmAdjustFeeReceived
    ''' <summary>
    ''' Receives every caught exception's message and stack trace before the same text is emailed.
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Incremented once per row added by the ledger loaders; CalculateBalance resets it only when
    ''' the balance is a credit.
    ''' </summary>
    Private intCounter As Integer = 0
    Private Term As String
    Private Term1 As String
    Private Term2 As String
    Private Term3 As String
    ''' <summary>
    ''' Built by SetupThePrinting and then read page by page in MyPrintDocument_PrintPage, so setup
    ''' must run before printing starts.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' The list column whose header currently carries the "&gt; " or "&lt; " sort prefix, or
    ''' Nothing before the first sort.
    ''' </summary>
    Dim m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Running totals kept as strings, added to by the loaders and read through Val by
    ''' CalculateBalance.
    ''' </summary>
    Dim TotalDebit As String
    Dim TotalCredit As String
    ''' <summary>
    ''' Drawn in the action column in place of the icon for rows whose action cell has an empty tag.
    ''' </summary>
    Dim transparentImage As Bitmap
    Private Sub frmAdjustFeeReceived_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Both combos are filled before the year text is set, so the current year can match an
        ' item already in the list.
        GetAcademicYear()
        GetClass()
        cboAcademicYear.Text = General.CurrentAcademicYear
    End Sub

    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        ' Get the new sorting column.
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)

        ' Figure out the new sorting order.
        Dim sort_order As System.Windows.Forms.SortOrder
        ' The sort direction is encoded in the header text. Clicking the same column again toggles
        ' it, and a new column starts ascending. Example: the first click on Name shows "> Name"
        ' ascending, the second shows "< Name" descending, and the third shows "> Name" again.
        If m_SortingColumn Is Nothing Then
            'New Column selected, sort Ascending
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            ' See if this is the same column.
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' Same column. Switch The sort order.
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                'New Column selected, sort Ascending
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Remove the old sort indicator.
            m_SortingColumn.Text = _
                m_SortingColumn.Text.Substring(2)

        End If

        ' Display the new sort order.
        m_SortingColumn = new_sorting_column
        ' The old two-character prefix has already been cut off, so the new one is never stacked
        ' on top of it.
        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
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
    ''' Has no Try, so a failed query here propagates into the form's Load handler.
    ''' </summary>
    Private Sub GetClass()
        Dim strSql As String
        Dim drIP As SqlClient.SqlDataReader


        ' Only classes marked ISSHOW='Yes' are listed, two class IDs are left out, and names are
        ' sorted alphabetically.
        strSql = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

        drIP = CreateReader(strSql)

        While drIP.Read
           ' Each item keeps the class name for display and the class ID as its value.
           cboSelectClass.Items.Add(New ListItemData(drIP("classname"), drIP("classID")))
        End While

        drIP.Close()
        drIP = Nothing

    End Sub

    ''' <summary>
    ''' The argument is the selected class value, passed through DBNum, so the query compares it
    ''' with the class column as a number.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        lsbStudent.Items.Clear()
        Dim strSql As String
        Dim drIP As SqlClient.SqlDataReader


        Try
            strSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & DBNum(classname) & " ORDER BY lastname asc"

            drIP = CreateReader(strSql)

            While drIP.Read
                Dim x As ListViewItem
                x = lsbStudent.Items.Add(drIP("student_id").ToString)
                ' In the class view the name reads first, middle, last.
                x.SubItems.Add(drIP("FirstName").ToString & " " & drIP("middlenames").ToString & " " & drIP("LastName").ToString)
            End While

            drIP.Close()
            drIP = Nothing
        Catch ex As Exception
            ' Every loader uses the same failure path: log, email the message with its stack
            ' trace, then close the reader if it was opened, and leave the list as filled so far.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drIP Is Nothing Then
                drIP.Close()
                drIP = Nothing
            End If
        End Try
    End Sub

    Private Sub GetAcademicYear()
        Dim strSql As String
        Dim drIP As SqlClient.SqlDataReader
        Dim previousAcademicyear As String
        Try
            cboAcademicYear.Items.Clear()
            ' DISTINCT applies to the year and ID pair, so one year can come back on several rows.
            strSql = "SELECT DISTINCT academicyear,id FROM Year"

            drIP = CreateReader(strSql)

            While drIP.Read
                ' Skips a row only when its year equals the one just added, so duplicates are
                ' dropped only when they arrive next to each other.
                If previousAcademicyear <> drIP("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(drIP("academicyear"), drIP("id")))
                    previousAcademicyear = drIP("academicyear").ToString
                End If

            End While

            drIP.Close()
            drIP = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drIP Is Nothing Then
                drIP.Close()
                drIP = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' "StudentID" searches by the index-number box; any other value searches by the name boxes.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        lsbStudent.Items.Clear()
        Dim strSql As String
        Dim drIP As SqlClient.SqlDataReader

        Try
            strSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                ' Both names given searches on both, only a first name searches on it, and every
                ' other case, including both boxes empty, searches on last name alone.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    strSql = "SELECT student_id,FirstName,LastName,MiddleNames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    strSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"
                End If

            End If

            drIP = CreateReader(strSql)

            While drIP.Read
                Dim x As ListViewItem
                x = lsbStudent.Items.Add(drIP("student_id").ToString)
                ' The search view lists the last name first, unlike the class view.
                x.SubItems.Add(drIP("LastName").ToString & " " & drIP("FirstName").ToString & " " & drIP("middlenames").ToString)
            End While

            ' HasRows still reports whether the query returned anything after the read loop, so
            ' the message appears only for an empty result.
            If drIP.HasRows = False Then
                MsgBox("No Records found", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ElneTec")
            End If
            drIP.Close()
            drIP = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drIP Is Nothing Then
                drIP.Close()
                drIP = Nothing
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
    ''' Moves the selection one step in the requested direction. The first item has no previous and
    ''' the last has no next, so those cases change nothing.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        If lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' Uses only the first selected index when several items are selected.
        Dim cur As Integer = lsbStudent.SelectedIndices(0)

        If cur = -1 Then
            Exit Sub
        End If

        Dim pr As Integer

        ' For the first item the previous branch is skipped, so index -1 is never touched.
        If cur = 0 Then
        Else
            If move = "previous" Then
                pr = cur - 1
                lsbStudent.Items(pr).Selected = True
            End If
        End If

        Dim nx As Integer

        ' For the last item the next branch is skipped, so it never indexes past the end.
        If cur = lsbStudent.Items.Count - 1 Then
        Else
            If move = "next" Then
                nx = cur + 1
                lsbStudent.Items(nx).Selected = True
            End If
        End If

    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        Dim last As Integer

        ' With no student in the list, last is -1 and nothing is selected.
        last = lsbStudent.Items.Count - 1

        If last >= 0 Then
            lsbStudent.Items(last).Selected = True
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' With no student in the list, nothing is selected.
        If lsbStudent.Items.Count > 0 Then
            lsbStudent.Items(0).Selected = True
        End If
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
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        GetStudentInClass(DBCombo(cboSelectClass))
    End Sub

    ''' <summary>
    ''' Loads the ledger for the clicked student. Selection changed by the navigation buttons raises
    ''' no Click, so those buttons do not reload the grid.
    ''' </summary>
    Private Sub lsbStudent_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Dim lvItem As ListViewItem
        Dim enumItems As ListView.SelectedListViewItemCollection
        enumItems = lsbStudent.SelectedItems
        If enumItems.Count > 0 Then
            ' When several items are selected the labels end up holding the last one. With none
            ' selected they keep the previous student, whose ledger is then reloaded.
            For Each lvItem In enumItems
                lblStudentID.Text = lvItem.Text
                lblStudentName.Text = lvItem.SubItems(1).Text
            Next
        End If
        ' Clearing first stops rows from the previous student mixing with the new ones.
        ClearDataGridViewContent()
        GetCredit(lblStudentID.Text)
        GetStudentDetail(lblStudentID.Text)
    End Sub

    ''' <summary>
    ''' Reads the class name from vwStudentClass; if several rows match, the last one read stays in
    ''' the label.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)
        Try
            Dim sSQL As String, drC As SqlClient.SqlDataReader

            sSQL = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & DBText(stud_ID)

            drC = CreateReader(sSQL)

            Do While drC.Read

                lblClass.Text = DBGetText(drC("ClassName"))

            Loop

            drC.Close()
            drC = Nothing

            Exit Sub
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Writes debit minus credit into the balance cell of the grid's last row and locks every cell
    ''' there except the receipt number. Example: debit 500 and credit 800 gives -300, shown as "300
    ''' CR", while debit 800 and credit 500 shows 300.
    ''' </summary>
    Private Sub CalculateBalance(ByVal StudentID As String)
        Dim strSQL As String
        Dim lngAmt As Decimal
        Dim drMain As SqlClient.SqlDataReader
        Try
            ' Blank totals count as zero so that Val has a number to work with.
            If TotalCredit = String.Empty Then
                TotalCredit = 0
            End If
            If TotalDebit = String.Empty Then
                TotalDebit = 0
            End If
            lngAmt = Val(TotalDebit) - Val(TotalCredit)

            If lngAmt < 0 Then
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = CType(Math.Abs(lngAmt), String) & " CR"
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
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(5).Value = lngAmt
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                dgvGeneralLedger.Rows(dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            End If
            ' Totals are zeroed after use so the next student's figures start from nothing.
            TotalCredit = 0
            TotalDebit = 0
            lngAmt = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drMain Is Nothing Then
                drMain.Close()
                drMain = Nothing
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Adds one debit row per bill, oldest ID first, optionally limited to bills dated within the
    ''' date pickers' range.
    ''' </summary>
    Private Sub GetDebit(ByVal StudentID As String)
        Dim strSQL As String
        Dim drMain As SqlClient.SqlDataReader
        Dim totalBill As Decimal

        Try
            If chkUseDate.Checked = True Then
                ' Style 105 formats the bill date as dd-mm-yyyy, one of the formats the grid's
                ' click handler can parse back.
                strSQL = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate  FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID) & " AND (BillDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") ORDER BY ID ASC"
            Else
                strSQL = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate FROM vwTotalStudentBill WHERE StudentID=" & DBText(StudentID) & " ORDER BY ID ASC"
            End If

            drMain = CreateReader(strSQL)

            While drMain.Read
                Dim R As New DataGridViewRow
                R.CreateCells(dgvGeneralLedger)

                With R
                    'Date
                    .Cells(0).Value = drMain("BillDate").ToString

                    'Particulars
                    .Cells(2).Value = UCase("Total Fee Amount Due for ") & DBGetText(drMain("Term")) & " - " & DBGetText(drMain("AcademicYear"))
                    ' The bill total goes in the debit column and the credit, balance and ID cells
                    ' stay blank.
                    .Cells(3).Value = DBGetDecimal(drMain("TotalBill"))

                    .Cells(4).Value = ""


                    .Cells(5).Value = ""
                    .Cells(6).Value = ""



                    ' An empty tag in the action column makes CellFormatting draw the blank image,
                    ' so bill rows show no edit icon.
                    .Cells(8).Tag = ""

                    ' Term and academic year are kept as tags on hidden cell positions rather than
                    ' as display values.
                    .Cells(9).Tag = DBGetText(drMain("Term"))
                    .Cells(10).Tag = DBGetText(drMain("AcademicYear"))

                    ' Accumulates the bill amounts into the shared debit total read by
                    ' CalculateBalance.
                    TotalDebit = TotalDebit + DBGetDecimal(drMain("TotalBill"))


                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(R)
                ' Locks the credit cell of the grid's current row against editing.
                dgvGeneralLedger.CurrentRow.Cells("colCredit").ReadOnly = True
            End While

            drMain.Close()
            drMain = Nothing

            Exit Sub
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drMain Is Nothing Then
                drMain.Close()
                drMain = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds one credit row per fee payment, newest ID first, optionally limited to the checked date
    ''' range.
    ''' </summary>
    Private Sub GetCredit(ByVal StudentID As String)
        Dim strSQL As String
        Dim drMain As SqlClient.SqlDataReader

        Try

            If chkUseDate.Checked = True Then
                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM FeesPaid WHERE StudentID=" & DBText(StudentID) & " AND (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") ORDER BY ID DESC"
            Else
                strSQL = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM FeesPaid WHERE StudentID=" & DBText(StudentID) & " ORDER BY ID DESC"
            End If

            drMain = CreateReader(strSQL)

            While drMain.Read
                Dim R As New DataGridViewRow
                R.CreateCells(dgvGeneralLedger)

                With R
                    'Date
                    .Cells(0).Value = drMain("PaymentDate").ToString

                    ' The receipt number is read back by the click handler and handed to the
                    ' change form.
                    .Cells(1).Value = drMain("ReceiptNo").ToString

                    .Cells(2).Value = UCase(drMain("Itemname").ToString)

                    .Cells(3).Value = ""

                    ' The amount appears as the editable credit and is copied unchanged into the
                    ' original-amount cell, so both the new and the old value can go to the change
                    ' form.
                    .Cells(4).Value = DBGetDecimal(drMain("UnitPrice"))
                    .Cells(5).Value = ""
                    ' The payment's row ID goes in colID, which the click handler passes to
                    ' frmChangeReceipt.
                    .Cells(6).Value = DBNum(drMain("ID"))


                    .Cells(7).Value = DBGetDecimal(drMain("UnitPrice"))
                    ' A non-empty tag keeps the normal icon in the action column and marks the row
                    ' as a payment.
                    .Cells(8).Tag = "Credit"

                    TotalCredit = TotalCredit + DBGetDecimal(drMain("UnitPrice"))


                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(R)


            End While

            drMain.Close()
            drMain = Nothing
            ' Turns the placeholder new row back on after loading.
            dgvGeneralLedger.AllowUserToAddRows = True
            Exit Sub
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drMain Is Nothing Then
                drMain.Close()
                drMain = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Adds stored student credits as extra credit rows with no date or receipt number, and counts
    ''' them in the shared credit total.
    ''' </summary>
    Private Sub GetScholarship(ByVal StudentID As String)
        Dim strSQL As String
        Dim drMain As SqlClient.SqlDataReader

        Try

            ' Fetches every credit for the student, with no date filter.
            strSQL = "SELECT * FROM tblStudentCredit WHERE StudentID=" & DBText(StudentID)

            drMain = CreateReader(strSQL)

            While drMain.Read
                Dim R As New DataGridViewRow
                R.CreateCells(dgvGeneralLedger)

                With R
                    'Date
                    .Cells(0).Value = ""

                    .Cells(1).Value = ""

                    ' Particulars are built from term, academic year and the credit type in upper
                    ' case.
                    .Cells(2).Value = drMain("Term").ToString & " " & drMain("AcademicYear").ToString & " " & UCase(drMain("CreditType"))

                    .Cells(3).Value = ""

                    .Cells(4).Value = DBGetDecimal(drMain("Amount"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = DBNum(drMain("ID"))


                    .Cells(7).Value = DBGetDecimal(drMain("Amount"))
                    ' Tagged so the action column shows an icon for these rows.
                    .Cells(8).Tag = "Scholarship"

                    TotalCredit = TotalCredit + DBGetDecimal(drMain("Amount"))


                End With
                intCounter += 1
                dgvGeneralLedger.Rows.Add(R)


            End While

            drMain.Close()
            drMain = Nothing
            dgvGeneralLedger.AllowUserToAddRows = True
            Exit Sub
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
            If Not drMain Is Nothing Then
                drMain.Close()
                drMain = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Also shows the grid, so it is visible once any student has been loaded.
    ''' </summary>
    Private Sub ClearDataGridViewContent()
        Try
            dgvGeneralLedger.Visible = True
            'Clear the DataGridView
            If dgvGeneralLedger.RowCount > 0 Then
                ' Rows are cleared only when some exist, and adding rows is switched back on
                ' afterwards.
                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim stTitle As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(stTitle)
        End Try
    End Sub
    ''' <summary>
    ''' The date pickers and the search button are enabled together, so a range search is possible
    ''' only while date filtering is on.
    ''' </summary>
    Private Sub chkUseDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseDate.CheckedChanged
        If chkUseDate.Checked = True Then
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
    ''' Returns False when the user cancels the dialog, leaving the printer helper unset; True means
    ''' MyPrintDocument is ready to print.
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
        ' The form caption doubles as the printed title handed to the printer helper below.
        Me.Text = "Student Ledger for " & lblStudentName.Text
        If MyPrintDialog.ShowDialog <> DialogResult.OK Then
            Return False
        End If
        MyPrintDocument.DocumentName = "Student Ledger"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' PrintDocument margins are in hundredths of an inch, so each side is 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvGeneralLedger, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
        Return True
    End Function

    ''' <summary>
    ''' Copies the grid into tblStudentLedger for the labelled student, after first emptying that
    ''' table completely.
    ''' </summary>
    Private Sub SaveLedgerInfo()
        Dim sSQL As String
        Dim intRow As Integer
        ExecuteSQL("DELETE FROM tblStudentLedger")
        For intRow = 0 To dgvGeneralLedger.Rows.Count - 1 Step +1
            ' Rows with no date value, such as the blank new row, are skipped.
            If dgvGeneralLedger.Rows(intRow).Cells("colDate").Value IsNot Nothing Then
                sSQL = "INSERT INTO tblStudentLedger (StudentID,StudentName,TransDate,ReceiptNo,Particulars,Debit,Credit,Balance) VALUES (" & _
                       DBText(lblStudentID.Text) & "," & DBText(lblStudentName.Text) & "," & DBText(IIf(dgvGeneralLedger.Rows(intRow).Cells("colDate").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colDate").Value)) & "," & _
                       DBText(IIf(dgvGeneralLedger.Rows(intRow).Cells("colReceiptNo").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colReceiptNo").Value)) & "," & DBText(IIf(dgvGeneralLedger.Rows(intRow).Cells("colParticulars").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colParticulars").Value)) & "," & _
                       DBNum(IIf(dgvGeneralLedger.Rows(intRow).Cells("colDebit").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colDebit").Value)) & "," & _
                       DBNum(IIf(dgvGeneralLedger.Rows(intRow).Cells("colCredit").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colCredit").Value)) & "," & _
                       DBNum(IIf(dgvGeneralLedger.Rows(intRow).Cells("colBalance").Value Is Nothing, "", dgvGeneralLedger.Rows(intRow).Cells("colBalance").Value)) & ")"

                ExecuteSQL(sSQL)
            End If
        Next
    End Sub


    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Draw the DataGridView on the Printer page, the PrintPage will 
        ' be raised until there is no more data to print, when there is more
        ' data to be printed then HasMorePages will be set to true automatically
        Dim bContinue As Boolean
        bContinue = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        ' HasMorePages starts False on each page, so it only needs setting when the helper reports
        ' more to draw.
        If bContinue = True Then
            e.HasMorePages = True
        End If
    End Sub


    Private Sub dgvGeneralLedger_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Checks amounts typed into column 4, the credit column, and only on rows that have a date
    ''' value.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvGeneralLedger.CellValidating
        If dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value IsNot Nothing Then
            If dgvGeneralLedger.CurrentCell.ColumnIndex = 4 Then ' Amount paid column

                ' Skip the new row
                If dgvGeneralLedger.Rows(e.RowIndex).IsNewRow Then
                    Exit Sub
                End If

                ' Check if amount enter is number
                If e.FormattedValue.ToString() <> String.Empty Then
                    ' A non-numeric entry cancels validation, which keeps focus in the cell until
                    ' it is fixed; a blank entry is allowed.
                    If Not IsNumeric(e.FormattedValue.ToString()) Then
                        e.Cancel = True
                        MsgBox("Enter a valid Amount", , "ElneTec")
                    End If
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' A click in column 8, the action column, on a dated row copies that row's ID, date, amounts
    ''' and receipt number into frmChangeReceipt and shows it.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick
        Dim sSQL As String
        Dim intGLID As Integer
        Dim blnDeleted As Boolean
        ' "dd-MM-yyyy" matches the dd-mm-yyyy text produced by style 105 in the loaders' queries.
        Dim formats As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"} 'List all possible formats
        Dim dat As Date


        If dgvGeneralLedger.CurrentCell.ColumnIndex = 8 AndAlso dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value IsNot Nothing Then

            ' Parsing uses the invariant culture, so the machine's regional date settings do not
            ' change the result; text in none of the listed formats throws.
            dat = DateTime.ParseExact(dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value, formats, DateTimeFormatInfo.InvariantInfo, Globalization.DateTimeStyles.None)
            frmChangeReceipt.lblID.Text = dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value
            frmChangeReceipt.dtpReceivedDate.Value = dat
            frmChangeReceipt.rtbAmountPaid.Text = dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value
            frmChangeReceipt.lblOriginalAmtPaid.Text = dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value
            ' The receipt number goes into a shared variable rather than onto the change form.
            ReceiptNumber = dgvGeneralLedger.Rows(dgvGeneralLedger.CurrentRow.Index).Cells("colReceiptNo").Value
            ' Shown without waiting, so this grid does not reload by itself when that form closes;
            ' the refresh button reloads it.
            frmChangeReceipt.Show()
        End If
    End Sub

    ''' <summary>
    ''' Suppresses only formatting and preferred-size errors, such as an image cell given a value it
    ''' cannot draw; every other data error is raised as usual.
    ''' </summary>
    Private Sub dgvGeneralLedger_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        If (e.Context = DataGridViewDataErrorContexts.Formatting) Or (e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
        End If
    End Sub

    ''' <summary>
    ''' Compares CurrentTerm with the three term names, matching regardless of case because of
    ''' Option Compare Text.
    ''' </summary>
    Private Sub GetPreviousTerm()
        If CurrentTerm = "FIRST TERM" Then
            Dim Term As String = "THIRD TERM"
        End If
        If CurrentTerm = "SECOND TERM" Then
            Dim Term As String = "FIRST TERM"
        End If
        If CurrentTerm = "THIRD TERM" Then
            Dim Term As String = "SECOND TERM"
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the payment rows for the labelled student, using the current date range.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        GetCredit(lblStudentID.Text)
    End Sub

    ''' <summary>
    ''' Only the action column, index 8, is handled, and the tag set by the loaders decides which
    ''' image that cell shows.
    ''' </summary>
    Private Sub dgvGeneralLedger_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvGeneralLedger.CellFormatting
        If e.ColumnIndex = 8 Then
            'Rows without a tag get no edit icon.
            If dgvGeneralLedger(e.ColumnIndex, e.RowIndex).Tag = String.Empty Then
                ' Puts the blank image in place of the column's icon.
                e.Value = transparentImage
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Repeats a student click for the labelled student without reading the list selection.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ClearDataGridViewContent()
        GetCredit(lblStudentID.Text)
        GetStudentDetail(lblStudentID.Text)
    End Sub

    Private Sub dgvGeneralLedger_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellContentClick

    End Sub
End Class

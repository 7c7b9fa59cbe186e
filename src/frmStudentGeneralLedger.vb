' Shows one student's ledger in a grid: bills as debit rows, payments and student credits as
' credit rows, and a closing balance row. A student comes from the opening form's ID field when
' Tag names that form, or from class, ID or name searches into the list, and clicking the student
' reloads the grid. Each reload runs ClearDataGridViewContent, GetDebit, GetCredit, GetScholarship
' and then CalculateBalance, in that order, because the loaders add into the shared TotalDebit and
' TotalCredit fields that CalculateBalance reads and resets. Clicking column 8 on a payment row
' writes the edited amount and date to feesPaid and shifts the paid totals on the bill tables by
' the change, inside one transaction. Printing copies the grid rows into tblStudentLedger for a
' report viewer. Option Compare Text makes every string = and <> test in the file, such as the Tag
' and term checks, ignore case.
Option Compare Text

Imports DataGridViewAutoFilter
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Drawing.Printing

Public Class frmStudentGeneralLedger

    ''' <summary>
    ''' Shared by every Catch block below, which log the message and stack trace and then email the
    ''' same text through General.SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Incremented once for each row the three loaders add, and set back to 0 only when
    ''' CalculateBalance finds a credit balance.
    ''' </summary>
    Dim intCounter As Integer = 0
    Dim Term, Term1, Term2, Term3 As String
    ''' <summary>
    ''' Built by SetupThePrinting and drawn page by page in MyPrintDocument_PrintPage, so it must
    ''' exist before a print job raises PrintPage.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' Column the list is sorted on. Its header text carries a two-character "&gt; " or "&lt; "
    ''' prefix, which ColumnClick strips before it marks another column.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Running totals kept as text. Each addition in the loaders converts the text to a number,
    ''' adds the amount and stores the result back as text. CalculateBalance reads both with Val and
    ''' resets them to 0 after every refresh.
    ''' </summary>
    Dim TotalDebit, TotalCredit As String
    ''' <summary>
    ''' A 20 by 20 transparent bitmap that CellFormatting shows in column 8 of rows with an empty
    ''' Tag, so only credit and scholarship rows show the column's own image.
    ''' </summary>
    Private transparentImage As Bitmap

    Private Sub frmStudentGeneralLedger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec

        Me.BackColor = General.Theme
        Me.BackColor = General.Theme

        ' Both combos are filled before the current academic year is written into the year box.
        GetAcademicYear()
        GetClass()
        Me.cboAcademicYear.Text = General.CurrentAcademicYear

        ' Create a transparent bitmap image.
        transparentImage = New Bitmap(20, 20)
        Dim g As Graphics = Graphics.FromImage(transparentImage)
        g.FillRectangle(Brushes.Transparent, 0, 0, 20, 20)
        ' Only the Graphics is released here; the bitmap lives in the field for as long as the
        ' form does.
        g.Dispose()

        ' The opening form sets Tag. Only these three values load a student on open; any other Tag
        ' leaves the form empty until a search is made.
        If Me.Tag = "AccountRecord" Or Me.Tag = "FromBill" Or Me.Tag = "FullPayment" Then
            Dim sql, SqlStudentID As String
            Dim dr As SqlDataReader
            Dim lvi As ListViewItem

            Try

                ' The ID is read from a control on the opening form, so that form's instance must
                ' still hold the student when this one loads.
                If Me.Tag = "AccountRecord" Then
                    SqlStudentID = EditStudentInfo.txtStudent_ID.Text
                    Me.lblStudentID.Text = SqlStudentID
                ElseIf Me.Tag = "FullPayment" Then
                    SqlStudentID = frmFullPayment.txtStudent_ID.Text
                    Me.lblStudentID.Text = SqlStudentID
                Else
                    SqlStudentID = Bill.lblStudentID.Text
                    Me.lblStudentID.Text = SqlStudentID
                End If

                ' If more than one row came back, the list would get each row and the name label
                ' would keep the last one.
                sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(SqlStudentID) & " ORDER BY lastname"

                dr = General.CreateReader(sql)
                Do While dr.Read
                    lvi = lsbStudent.Items.Add(dr("student_id").ToString)
                    lvi.SubItems.Add(dr("LastName").ToString & " " & dr("FirstName").ToString & " " & dr("middlenames").ToString)
                    Me.lblStudentName.Text = dr("LastName").ToString & " " & dr("FirstName").ToString & " " & dr("middlenames").ToString
                Loop
                ' HasRows still reports whether the query matched after the loop has read every
                ' row, so this shows the message only when nothing matched.
                If Not dr.HasRows Then
                    MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
                End If
                dr.Close()
                dr = Nothing

                ' This is the same refresh run by list clicks and the Search button.
                ' CalculateBalance must come last because it appends the balance row after the
                ' loaded rows and needs the totals the three loaders built.
                ClearDataGridViewContent()
                GetDebit(Me.lblStudentID.Text)
                GetCredit(Me.lblStudentID.Text)
                GetScholarship(Me.lblStudentID.Text)
                CalculateBalance(Me.lblStudentID.Text)

            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                General.SendEmail(sSubject)

                ' dr is still Nothing when the failure comes before CreateReader returns, so it is
                ' closed only if it was opened.
                If dr IsNot Nothing Then
                    dr.Close()
                    dr = Nothing
                End If
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Toggles the sort. The first click on a column sorts ascending, a second click on the same
    ''' column flips the order, and a click on another column starts ascending. For example "Name"
    ''' becomes "&gt; Name", then "&lt; Name", and a later click on "ID" puts "Name" back and shows
    ''' "&gt; ID".
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        Dim new_sorting_column As ColumnHeader = _
            lsbStudent.Columns(e.Column)

        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            sort_order = System.Windows.Forms.SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = System.Windows.Forms.SortOrder.Descending
                Else
                    sort_order = System.Windows.Forms.SortOrder.Ascending
                End If
            Else
                sort_order = System.Windows.Forms.SortOrder.Ascending
            End If

            ' Safe to cut two characters because this method always adds a two-character prefix to
            ' the column it stores.
            m_SortingColumn.Text = _
                m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column
        If sort_order = System.Windows.Forms.SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' A new sorter is set with the clicked column and order on each click, and Sort reorders
        ' the items at once.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()

    End Sub

    Private Sub GetClass()
        Dim dr As SqlDataReader
        Dim sql As String

        ' Leaves out two fixed class IDs and any class not flagged ISSHOW='Yes'. Each combo item
        ' pairs the class name with its ID.
        sql = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"

        dr = General.CreateReader(sql)
        Do While dr.Read
            Me.cboSelectClass.Items.Add(New ListItemData(CType(dr("classname"), String), CType(dr("classID"), Integer)))
        Loop
        dr.Close()
        dr = Nothing

    End Sub

    Private Sub GetStudentInClass(classname As String)
        Dim sql As String
        Dim dr As SqlDataReader
        Dim lvi As ListViewItem

        lsbStudent.Items.Clear()

        Try

            ' The argument goes through DBNum, so it is matched against the class column as a
            ' number. Names here are listed first, middle, last, unlike the last-name-first order
            ' of the other lists.
            sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & General.DBNum(classname) & " ORDER BY lastname asc"

            dr = General.CreateReader(sql)
            Do While dr.Read
                lvi = lsbStudent.Items.Add(dr("student_id").ToString)
                lvi.SubItems.Add(dr("FirstName").ToString & " " & dr("middlenames").ToString & " " & dr("LastName").ToString)
            Loop
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub GetAcademicYear()

        Dim sql, AY As String
        Dim dr As SqlDataReader

        Try
            Me.cboAcademicYear.Items.Clear()
            ' With no ORDER BY, and DISTINCT taken over year and id together, the same year can
            ' come back once for each id.
            sql = "SELECT DISTINCT academicyear,id FROM Year"

            dr = General.CreateReader(sql)

            Do While dr.Read
                ' Only a row whose year matches the previous row's year is skipped. Rows "A",1;
                ' "A",2; "B",3 give two items, "A" with id 1 and "B" with id 3. AY starts as
                ' Nothing, which compares as empty text, so the first row is always added unless
                ' its year is empty.
                If AY <> dr("academicyear").ToString Then
                    Me.cboAcademicYear.Items.Add(New ListItemData(CType(dr("academicyear"), String), CType(dr("id"), Integer)))
                    AY = dr("academicyear").ToString
                End If
            Loop
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub

    Private Sub GetStudent(StudentType As String)
        Dim sql As String
        Dim dr As SqlDataReader
        Dim lvi As ListViewItem
        Me.lsbStudent.Items.Clear()

        Try
            sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(Me.rtbIndexNo.Text)
            ' "StudentID" searches the index box. Any other value searches by name, and the query
            ' chosen first is only kept for the ID case.
            If StudentType = "StudentID" Then
                sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(Me.rtbIndexNo.Text)
            Else
                ' With both names filled, both must match. With only a first name, that name alone
                ' is used. Otherwise the last name is used, even when the box is empty.
                If Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text <> "" Then
                    ' This query lists its columns in another order, but the loop reads them by
                    ' name, so the order has no effect.
                    sql = "SELECT student_id,FirstName,LastName,MiddleNames FROM Student WHERE FirstName like " & General.DBText(Me.rtbFirstName.Text) & " AND LastName like " & General.DBText(Me.rtbLastName.Text) & "ORDER BY student_id"

                ElseIf Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text = "" Then
                    sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & General.DBText(Me.rtbFirstName.Text) & " ORDER BY student_id"

                Else
                    sql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & General.DBText(Me.rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If

            dr = General.CreateReader(sql)
            Do While dr.Read
                lvi = lsbStudent.Items.Add(dr("student_id").ToString)
                lvi.SubItems.Add(dr("LastName").ToString & " " & dr("FirstName").ToString & " " & dr("middlenames").ToString)
            Loop
            If Not dr.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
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
    ''' Moves the selection one item from the first selected item. At the first item "previous" does
    ''' nothing, and at the last item "next" does nothing. Only the selection changes; the ledger
    ''' reloads on the list's Click, not here.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        Dim selIndex As Integer
        Dim positionPrevious As Integer
        Dim positionNext As Integer

        If Me.lsbStudent.SelectedItems.Count = 0 Then Exit Sub

        ' The index is turned into text and then converted back to Integer on assignment.
        selIndex = Me.lsbStudent.SelectedIndices(0).ToString
        If selIndex = -1 Then Exit Sub

        'Process "previous"
        If selIndex <> 0 Then
            If move = "previous" Then
                positionPrevious = selIndex - 1
                Me.lsbStudent.Items(positionPrevious).Selected = True
            End If
        End If

        'Process "next"
        If selIndex <> Me.lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                positionNext = selIndex + 1
                Me.lsbStudent.Items(positionNext).Selected = True
            End If
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' An empty list has no last item, so the method returns before indexing.
        If Me.lsbStudent.Items.Count = 0 Then Exit Sub
        Dim position As Integer = Me.lsbStudent.Items.Count - 1
        Me.lsbStudent.Items(position).Selected = True
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If Me.lsbStudent.Items.Count = 0 Then Exit Sub
        Me.lsbStudent.Items(0).Selected = True
    End Sub

    Private Sub btnSearchName_Click(sender As Object, e As EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub

    Private Sub btnSearchID_Click(sender As Object, e As EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    Private Sub rtbIndexNo_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the last-name box, where a second Enter runs the name search, so both names
    ''' can be typed in one pass.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(sender As Object, e As KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub

    Private Sub cboSelectClass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboSelectClass.SelectedIndexChanged

        Dim classname As String

        ' Every class choice refills the student list. The grid keeps the previous ledger until a
        ' student is clicked.
        classname = General.DBCombo(cboSelectClass)
        GetStudentInClass(classname)

    End Sub

    Private Sub lsbStudent_click(ByVal sender As Object,
        ByVal e As System.EventArgs) Handles lsbStudent.Click

        Dim lvi As ListViewItem
        Dim colItems As ListView.SelectedListViewItemCollection

        colItems = lsbStudent.SelectedItems
        If colItems.Count > 0 Then
            ' If several items are selected, the last one in the collection sets both labels.
            ' SubItems(1) is the display name built by whichever search filled the list.
            For Each lvi In colItems
                Me.lblStudentID.Text = lvi.Text
                Me.lblStudentName.Text = lvi.SubItems.Item(1).Text
            Next
        End If

        ' This runs even when nothing is selected, and then reloads the ledger for the ID already
        ' in the label.
        ClearDataGridViewContent()
        GetDebit(Me.lblStudentID.Text)
        GetCredit(Me.lblStudentID.Text)
        GetScholarship(Me.lblStudentID.Text)
        CalculateBalance(Me.lblStudentID.Text)
        GetStudentDetail(Me.lblStudentID.Text)

    End Sub

    ''' <summary>
    ''' Fills the class label from vwStudentClass. The last matching row wins, and with no match the
    ''' label keeps whatever it showed before.
    ''' </summary>
    Private Sub GetStudentDetail(stud_ID)
        Dim sql As String
        Dim dr As SqlDataReader

        Try
            sql = "SELECT ClassName FROM vwStudentClass WHERE student_id=" & General.DBText(stud_ID)
            dr = General.CreateReader(sql)
            Do While dr.Read
                Me.lblClass.Text = General.DBGetText(dr("ClassName"))
            Loop
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)
        End Try

    End Sub

    ''' <summary>
    ''' Appends the balance row. With debits of 1500 and credits of 1750, CalBalance is -250 and the
    ''' cell shows "250 CR". With debits of 1500 and credits of 1000 it shows 500.
    ''' </summary>
    Private Sub CalculateBalance(StudentID As String)
        Dim dr As SqlDataReader
        Try
            ' A field never added to is Nothing, which equals String.Empty under VB comparison, so
            ' it becomes "0" before Val reads it.
            If Me.TotalCredit = String.Empty Then Me.TotalCredit = 0
            If Me.TotalDebit = String.Empty Then Me.TotalDebit = 0
            Dim CalBalance As Decimal = Val(Me.TotalDebit) - Val(Me.TotalCredit)
            ' Mono drops values set on the new-row line, so the balance gets a row of its own.
            Me.dgvGeneralLedger.AllowUserToAddRows = False
            ' Add-rows stays off after every refresh because this method runs last; GetCredit and
            ' GetScholarship turn it back on during the next refresh.
            Me.dgvGeneralLedger.Rows.Add("")

            ' A negative result means more was credited than billed. It is stored as text with a
            ' CR suffix rather than as a number.
            If CalBalance < 0 Then
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(5).Value = Math.Abs(CalBalance) & " CR"
                intCounter = 0

                ' Every cell of the balance row except columns 1 and 5 is made read-only; in this
                ' branch column 5 is locked too.
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(5).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True

            Else
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(5).Value = CalBalance

                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(0).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(2).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(3).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(4).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(6).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(7).ReadOnly = True
                Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.RowCount - 1).Cells(8).ReadOnly = True
            End If

            ' Resetting here is what lets the loaders' running sums start from zero;
            ' ClearDataGridViewContent does not reset them.
            Me.TotalCredit = 0
            Me.TotalDebit = 0
            CalBalance = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub

    Private Sub GetDebit(StudentID As String)
        Dim sqlDebit As String
        Dim dr As SqlDataReader
        Try
            If Me.chkUseDate.Checked Then
                ' When the checkbox is ticked, only bills dated between the two pickers are
                ' loaded. Style 105 turns the date into dd-mm-yyyy text, which is one of the
                ' formats CellClick parses back.
                sqlDebit = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate  FROM vwTotalStudentBill WHERE StudentID=" & General.DBText(StudentID) & " AND (BillDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY ID ASC"

            Else
                sqlDebit = "SELECT AcademicYear,TotalBill,Term,Convert(varchar(11), BillDate, 105) AS BillDate FROM vwTotalStudentBill WHERE StudentID=" & General.DBText(StudentID) & " ORDER BY ID ASC"
            End If

            dr = General.CreateReader(sqlDebit)
            Do While dr.Read
                Dim row As New DataGridViewRow
                ' CreateCells builds one cell for each grid column, so the fixed indexes below
                ' line up with the columns.
                row.CreateCells(dgvGeneralLedger)

                With row
                    .Cells(0).Value = dr("BillDate").ToString
                    .Cells(2).Value = UCase("Total Fee Amount Due for " & General.DBGetText(dr("Term")) & " - " & General.DBGetText(dr("AcademicYear")))
                    .Cells(3).Value = General.DBGetDecimal(dr("TotalBill"))
                    .Cells(4).Value = ""
                    .Cells(5).Value = ""
                    .Cells(6).Value = ""
                    ' An empty Tag in column 8 makes CellFormatting show the transparent bitmap on
                    ' bill rows.
                    .Cells(8).Tag = ""
                    Me.TotalDebit = Me.TotalDebit + Convert.ToDouble(General.DBGetDecimal(dr("TotalBill")))

                End With
                intCounter += 1
                Me.dgvGeneralLedger.Rows.Add(row)
                ' Set on the row object after it is added, so a bill row's credit cell cannot be
                ' edited.
                row.Cells("colCredit").ReadOnly = True
            Loop

            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try

    End Sub

    Private Sub GetCredit(StudentID As String)
        Dim sqlCredit As String
        Dim dr As SqlDataReader

        Try
            If Me.chkUseDate.Checked Then
                ' Payments are loaded newest first, with the same optional date range applied to
                ' PaymentDate.
                sqlCredit = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM FeesPaid WHERE StudentID=" & General.DBText(StudentID) & " AND (PaymentDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY PaymentDate DESC"
            Else
                sqlCredit = "SELECT ID,Itemname,UnitPrice,ReceiptNo,Convert(varchar(11), PaymentDate, 105) AS PaymentDate,StudentID FROM FeesPaid WHERE StudentID=" & General.DBText(StudentID) & " ORDER BY PaymentDate DESC"
            End If

            dr = General.CreateReader(sqlCredit)
            Do While dr.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)

                With row
                    .Cells(0).Value = dr("PaymentDate").ToString
                    .Cells(1).Value = dr("ReceiptNo").ToString
                    .Cells(2).Value = UCase(dr("Itemname").ToString)
                    .Cells(3).Value = ""
                    .Cells(4).Value = General.DBGetDecimal(dr("UnitPrice"))
                    .Cells(5).Value = ""
                    ' Cell 6 holds the feesPaid ID that the column 8 click updates. Cell 7 repeats
                    ' the amount as loaded, so an edit to cell 4 can be measured against it.
                    .Cells(6).Value = General.DBNum(dr("ID"))
                    .Cells(7).Value = General.DBGetDecimal(dr("UnitPrice"))
                    ' A non-empty Tag keeps the column's image, marking the row as one that can be
                    ' saved.
                    .Cells(8).Tag = "Credit"
                    Me.TotalCredit = Me.TotalCredit + Convert.ToDouble(General.DBGetDecimal(dr("UnitPrice")))
                End With
                intCounter += 1
                Me.dgvGeneralLedger.Rows.Add(row)
            Loop

            dr.Close()
            dr = Nothing
            ' Add-rows is turned back on here; CalculateBalance, which runs next, turns it off
            ' again.
            Me.dgvGeneralLedger.AllowUserToAddRows = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub GetScholarship(StudentID As String)
        Dim sql As String
        Dim dr As SqlDataReader

        Try
            ' Student credits have no date filter, so they appear whatever range is chosen, with
            ' empty date and receipt cells.
            sql = "SELECT * FROM tblStudentCredit WHERE StudentID=" & General.DBText(StudentID)
            dr = General.CreateReader(sql)
            Do While dr.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)

                With row
                    .Cells(0).Value = ""
                    .Cells(1).Value = ""
                    .Cells(2).Value = (dr("Term").ToString & " " & dr("AcademicYear").ToString & " ") & UCase(dr("CreditType"))
                    .Cells(3).Value = ""
                    .Cells(4).Value = General.DBGetDecimal(dr("Amount"))
                    .Cells(5).Value = ""
                    .Cells(6).Value = General.DBNum(dr("ID"))
                    .Cells(7).Value = General.DBGetDecimal(dr("Amount"))
                    ' Cell 6 and cell 7 are filled as on payment rows, and the "Scholarship" Tag
                    ' also keeps the column 8 image.
                    .Cells(8).Tag = "Scholarship"
                    Me.TotalCredit = Me.TotalCredit + Convert.ToDouble(General.DBGetDecimal(dr("Amount")))
                End With
                intCounter += 1
                Me.dgvGeneralLedger.Rows.Add(row)

            Loop
            dr.Close()
            dr = Nothing
            Me.dgvGeneralLedger.AllowUserToAddRows = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & vbNewLine & "Error"
            General.SendEmail(sSubject)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub ClearDataGridViewContent()
        Try
            Me.dgvGeneralLedger.Visible = True
            ' An empty grid is left alone. Otherwise every row goes, and add-rows is re-enabled
            ' for the loaders that follow.
            If Me.dgvGeneralLedger.RowCount > 0 Then
                Me.dgvGeneralLedger.Rows.Clear()
                Me.dgvGeneralLedger.AllowUserToAddRows = True
            End If


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)
        End Try
    End Sub

    Private Sub chkUseDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseDate.CheckedChanged
        ' The loaders read chkUseDate.Checked directly, so while it is ticked the range also
        ' applies to reloads started by a list click, not only to Search.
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
    ''' Asks for a printer and returns False on cancel without touching the document. On OK it
    ''' points MyPrintDocument at the chosen printer with 40-unit margins (hundredths of an inch)
    ''' and builds the grid printer that PrintPage drives.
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

        ' The form caption is reused as the printed title passed to DataGridViewPrinter below.
        Me.Text = "Student Ledger for " & Me.lblStudentName.Text

        If Not (MyPrintDialog.ShowDialog() = DialogResult.OK) Then _
        Return False

        MyPrintDocument.DocumentName = "Student Ledger"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        'Start printing
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvGeneralLedger, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True

    End Function

    Private Sub tsbPrintPreview_Click(sender As Object, e As EventArgs) Handles tsbPrintPreview.Click
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click

        ' The ledger rows must be written to tblStudentLedger before the viewer opens, because the
        ' viewer is only told which report to show through its Tag.
        SaveLedgerInfo()
        ReportBuiltinViewer.Tag = "StudentLedger"
        ReportBuiltinViewer.Show()

    End Sub

    Private Sub SaveLedgerInfo()
        'Delete old data
        General.ExecuteSQL("DELETE FROM tblStudentLedger")
        Dim sql As String
        For I = 0 To Me.dgvGeneralLedger.Rows.Count - 1
            ' Only the uncommitted new-row line has a Nothing date. Rows with an empty date, such
            ' as credit and balance rows, are still written.
            If Me.dgvGeneralLedger.Rows(I).Cells("colDate").Value IsNot Nothing Then
                sql = "INSERT INTO tblStudentLedger (StudentID,StudentName,TransDate,ReceiptNo,Particulars,Debit,Credit,Balance) VALUES (" & General.DBText(lblStudentID.Text) & "," & General.DBText(lblStudentName.Text) & "," & General.DBText(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colDate").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colDate").Value)) & "," & General.DBText(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colReceiptNo").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colReceiptNo").Value)) & "," & General.DBText(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colParticulars").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colParticulars").Value)) & "," & General.DBNum(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colDebit").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colDebit").Value)) & "," & General.DBNum(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colCredit").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colCredit").Value)) & "," & General.DBNum(IIf(Me.dgvGeneralLedger.Rows(I).Cells("colBalance").Value Is Nothing, "", Me.dgvGeneralLedger.Rows(I).Cells("colBalance").Value)) & ")"
                General.ExecuteSQL(sql)
            End If
        Next

    End Sub

    Private Sub MyPrintDocument_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' DrawDataGridView returns True while rows remain. Setting HasMorePages makes the document
        ' raise PrintPage again for the next page.
        Dim bMorePagesToPrint As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If bMorePagesToPrint Then e.HasMorePages = True

    End Sub

    Private Sub dgvGeneralLedger_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellContentDoubleClick

    End Sub


    Private Sub dgvGeneralLedger_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles dgvGeneralLedger.CellValidating
        ' Rows with no date value, such as the new-row line, are never checked.
        If Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value Is Nothing Then Exit Sub
        If Me.dgvGeneralLedger.CurrentCell.ColumnIndex = 4 Then
            'If an entire row is empty, skip check
            If Me.dgvGeneralLedger.Rows(e.RowIndex).IsNewRow Then Return

            ' An empty amount is accepted. Any other text must pass IsNumeric, and cancelling
            ' keeps the user in the cell until it does.
            If e.FormattedValue.ToString <> String.Empty Then
                If Not IsNumeric(e.FormattedValue.ToString) Then
                    e.Cancel = True
                    MsgBox("Enter a valid Amount", MsgBoxStyle.OkOnly, "ElneTec")
                End If

            End If
        End If

    End Sub

    Private Sub dgvGeneralLedger_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvGeneralLedger.CellClick
        ' Column 8 is the save column. Everything below runs in one transaction, which is
        ' committed only after the receipt form is shown.
        If Me.dgvGeneralLedger.CurrentCell.ColumnIndex = 8 Then
            Try
                General.TransactionBegin()
                ' dd-MM-yyyy matches the style-105 text the loaders put in the date cell; the
                ' slash forms accept dates the user types. A row whose date fails all three, such
                ' as the balance row, throws here, so the Catch rolls back and no receipt opens.
                Dim formatString() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy"}

                Dim result = DateTime.ParseExact(dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colDate").Value, formatString, CultureInfo.InvariantCulture, DateTimeStyles.None)

                ' On bill rows colID holds "", so only the receipt form is opened.
                If Not String.IsNullOrEmpty(Convert.ToString(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    ' Stamps the parsed date and the logged-in user on the feesPaid row and shows
                    ' its ID in lblFeeID.
                    Me.UpdateFeePaidDate(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, result)

                End If

                If Not String.IsNullOrEmpty(Convert.ToString(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value)) Then
                    ' UpdateFeePaid rolls the transaction back itself when it fails and returns
                    ' False, so leaving here skips both the commit and the receipt.
                    If Not Me.UpdateFeePaid(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colID").Value, Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, result) Then Exit Sub
                    ' The two bill updates take their arguments in opposite orders, edited amount
                    ' then original and original then edited, and each works out the same change.
                    ' An original of 500 edited to 450 takes 50 off the paid amount in both
                    ' tables.
                    Me.UpdateBillIntblStudentBill(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value, Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value)
                    Me.UpdateTotalBill(Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colOriginalAmount").Value, Me.dgvGeneralLedger.Rows(Me.dgvGeneralLedger.CurrentRow.Index).Cells("colCredit").Value)
                    ' The reload copies the saved amount into cell 7, so a second click without a
                    ' new edit finds no difference and adds 0.
                    Me.ClearDataGridViewContent()
                    GetDebit(lblStudentID.Text)
                    GetCredit(Me.lblStudentID.Text)
                    GetScholarship(Me.lblStudentID.Text)
                    CalculateBalance(lblStudentID.Text)
                End If

                ' The receipt form gets this form and the payment table name before it opens, and
                ' it opens while the transaction is still open.
                frmPrintReceiptForStudentLedger.Ledger = Me
                frmPrintReceiptForStudentLedger.PaymentTable = "feesPaid"
                frmPrintReceiptForStudentLedger.Show()

                General.TransactionCommit()

            Catch ex As Exception
                Me.Cursor = Cursors.Default
                General.TransactionRollback()
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
                General.SendEmail(sSubject)
            End Try
        End If
    End Sub

    Private Sub dgvGeneralLedger_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgvGeneralLedger.DataError
        ' For formatting and preferred-size errors the exception is marked not to be thrown.
        If ((e.Context = DataGridViewDataErrorContexts.Formatting) Or (e.Context = DataGridViewDataErrorContexts.PreferredSize)) Then
            e.ThrowException = False
        End If

    End Sub

    Private Function UpdateBillIntblStudentBill(AmtPaid As Decimal, OriginalAmt As Decimal) As Boolean

        Dim sql As String
        Dim dr As SqlDataReader
        Dim PTerm As String = GetPreviousTerm()
        Dim AmtP As Decimal
        Dim NewAmtPaid As Decimal
        Dim NewAmtPaid1 As Decimal
        Dim OldAmount As Decimal
        Dim ID As Integer

        ' Bills are paid oldest first. A rise goes to the oldest bill with something left to pay,
        ' or to the newest bill when all are paid; a cut comes off the newest bill that has been
        ' paid something, or the newest bill. A bill never paid has AmountPaid NULL, counted as 0.
        ' Only a student with no bill leaves AmtP and ID at 0, and the UPDATE then changes nothing.
        If AmtPaid > OriginalAmt Then
            sql = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentbill where StudentID=" & General.DBText(Me.lblStudentID.Text) & " ORDER BY CASE WHEN Totalbill > COALESCE(AmountPaid, 0) THEN 0 ELSE 1 END, CASE WHEN Totalbill > COALESCE(AmountPaid, 0) THEN ID ELSE 0 - ID END"
        Else
            sql = "SELECT TOP 1 amountpaid,ID FROM vwTotalStudentbill where StudentID=" & General.DBText(Me.lblStudentID.Text) & " ORDER BY CASE WHEN AmountPaid > 0 THEN 0 ELSE 1 END, ID DESC"
        End If


        dr = General.CreateReader(sql)
        ' TOP 1 returns at most one row, so the loop reads a single bill or none.
        Do While dr.Read
            AmtP = General.DBGetDecimal(dr("amountpaid"))
            ID = General.DBGetInteger(dr("ID"))
        Loop
        dr.Close()
        dr = Nothing
        ' OldAmount is the original minus the edited amount. For 500 edited to 450 it is 50, and a
        ' paid amount of 1200 becomes 1150. For 500 edited to 600 it is -100, and 1200 becomes
        ' 1300.
        OldAmount = (OriginalAmt - AmtPaid)

        If OriginalAmt > AmtPaid Then
            NewAmtPaid = AmtP - (OldAmount)
        Else
            NewAmtPaid = AmtP + System.Math.Abs(OldAmount)
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The bill is picked from the view, but the change is written to tblStudentBill by that
        ' bill's ID, limited to the current student.
        Dim UpdateSql As String = "UPDATE tblStudentBill SET AmountPaid =" & General.DBNum(NewAmtPaid) & " where ID=" & General.DBNum(ID) & " AND StudentID=" & General.DBText(Me.lblStudentID.Text)

        General.ExecuteSQL(UpdateSql)
        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Applies the same change to the student's Totalbill row. If there are several rows, the last
    ''' one read supplies AmtP, and the UPDATE sets every row of the student to the one computed
    ''' value. With no row, AmtP stays 0 and nothing is updated.
    ''' </summary>
    Private Sub UpdateTotalBill(OriginAmt As Decimal, AmtPaid As Decimal)
        Dim AmtP, NewAmtPaid, NewAmtPaid1, OldAmount As Decimal
        Dim sql As String = "SELECT amountpaid FROM Totalbill where studentid=" & General.DBText(Me.lblStudentID.Text)
        Dim dr As SqlDataReader

        dr = General.CreateReader(sql)
        Do While dr.Read
            AmtP = General.DBGetDecimal(dr("amountpaid"))
        Loop
        dr.Close()
        dr = Nothing

        OldAmount = OriginAmt - AmtPaid

        ' A cut lowers the paid amount by the difference, and a rise or an unchanged amount adds
        ' its absolute value. For an original of 300 edited to 350, OldAmount is -50 and 50 is
        ' added.
        If OriginAmt > AmtPaid Then
            NewAmtPaid = AmtP - OldAmount
        Else
            NewAmtPaid = AmtP + System.Math.Abs(OldAmount)
        End If

        Me.Cursor = Cursors.WaitCursor
        sql = "UPDATE Totalbill SET amountpaid =" & General.DBNum(NewAmtPaid) & " where studentid=" & General.DBText(Me.lblStudentID.Text)
        General.ExecuteSQL(sql)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The ID arrives from a grid cell and is converted to Integer on the call. The method always
    ''' returns True, and any failure goes to the caller's Catch.
    ''' </summary>
    Private Function UpdateFeePaidDate(ID As Integer, PaymentDate As Date) As Boolean
        Dim sql As String

        sql = "UPDATE feesPaid SET paymentdate=" & General.DBDate(PaymentDate) & ",ReceivedBy=" & General.DBText(General.LoggedInUserName) & " WHERE ID=" & General.DBNum(ID)
        General.ExecuteSQL(sql)

        Me.lblFeeID.Text = ID
        Me.Cursor = Cursors.Default

        Return True

    End Function

    ''' <summary>
    ''' Writes the edited amount, date and current user. On failure it rolls back the transaction
    ''' begun by CellClick and returns False rather than throwing.
    ''' </summary>
    Private Function UpdateFeePaid(ID As Integer, AmtPaid As Decimal, PaymentDate As Date) As Boolean

        Try
            Dim sql As String

            sql = "UPDATE feesPaid SET unitprice=" & General.DBNum(AmtPaid) & ",paymentdate=" & General.DBDate(PaymentDate) & ",ReceivedBy=" & General.DBText(General.LoggedInUserName) & " WHERE ID=" & General.DBNum(ID)
            General.ExecuteSQL(sql)
            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            General.TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim sSubject As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(sSubject)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Steps back one term in a cycle, so "FIRST TERM" gives "THIRD TERM". The comparison ignores
    ''' case, and any other value returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim Term As String
        'Get Previous Term than Current Term
        If General.CurrentTerm = "FIRST TERM" Then Term = "THIRD TERM"
        If General.CurrentTerm = "SECOND TERM" Then Term = "FIRST TERM"
        If General.CurrentTerm = "THIRD TERM" Then Term = "SECOND TERM"

        Return Term
    End Function

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click

        ' Same refresh as a list click, for the student already in the label. The button is
        ' enabled only while the date checkbox is ticked.
        ClearDataGridViewContent()
        GetDebit(Me.lblStudentID.Text)
        GetCredit(Me.lblStudentID.Text)
        GetScholarship(Me.lblStudentID.Text)
        CalculateBalance(Me.lblStudentID.Text)
    End Sub

    Private Sub dgvGeneralLedger_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgvGeneralLedger.CellFormatting

        ' Only display an image in the save column of rows whose tag is empty.
        If e.ColumnIndex = 8 Then
            ' Bill rows have Tag "". A cell whose Tag was never set, such as the balance row's, is
            ' Nothing, which also equals String.Empty here, so it gets the transparent bitmap as
            ' well.
            If Me.dgvGeneralLedger(e.ColumnIndex, e.RowIndex).Tag = String.Empty Then
                e.Value = transparentImage
            End If
        End If
    End Sub

End Class

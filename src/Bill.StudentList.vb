' Lets a user find students by class, by index number or by name, pick one from the lsbStudent
' list view, and fills the billing panels for that student. Selecting a student runs a fixed
' chain: class and programme labels, gender and residence fields, fee loading, total bill, debit
' and credit, and finally the outstanding amount. The steps pass results through form-level fields
' and label text, so later steps read what earlier ones wrote, and the call order matters. Most
' database errors are written to the error log and emailed through General.SendEmail rather than
' shown. Option Compare Text makes string "=" comparisons such as the term names case-insensitive.
Option Compare Text

Imports System.Globalization
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.IO
Imports System.Data.OleDb
Imports System.ComponentModel.Component
Imports System.Drawing.Printing

Partial Public Class Bill
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends three 26-pixel image columns to dgvFees: delete, add and edit. Freezing a
    ''' DataGridView column also freezes every column displayed before it, so all earlier grid
    ''' columns stay fixed while scrolling. The delete column is created for every user but is
    ''' hidden unless the logged-in group is the administrator group.
    ''' </summary>
    Private Sub GetIcons()
        Try
            Dim img As New DataGridViewImageColumn
            img.ImageLayout = DataGridViewImageCellLayout.Normal
            img.Image = My.Resources.delete_on
            img.CellTemplate = New DefaultImageCell
            dgvFees.Columns.Add(img)
            img.Width = 26
            img.Frozen = True
            If Not (General.LoggedInGroupID = enGroupID.Group_Administrator) Then
                img.Visible = False
            End If

            Dim img1 As New DataGridViewImageColumn
            img1.ImageLayout = DataGridViewImageCellLayout.Normal
            img1.Image = My.Resources.add
            img1.CellTemplate = New DefaultImageCell
            dgvFees.Columns.Add(img1)
            img1.Width = 26
            img1.Frozen = True

            Dim img2 As New DataGridViewImageColumn
            img2.ImageLayout = DataGridViewImageCellLayout.Normal
            img2.Image = My.Resources.edit
            img2.CellTemplate = New DefaultImageCell
            dgvFees.Columns.Add(img2)
            img2.Width = 26
            img2.Frozen = True
        Catch ex As Exception
            ' A failure while building the columns is logged and emailed, and the form keeps
            ' loading with whichever columns were already added.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the student's photo into picPhoto. When no row matches, the picture box keeps whatever
    ''' image it showed before.
    ''' </summary>
    Private Sub GetImage(ByVal StudentID As String)
        Dim sSql As String
        Dim ImageReader As SqlDataReader
        Try
            Dim mStream As MemoryStream
            Dim arrImage() As Byte
            Dim Image1 As Byte
            sSql = "SELECT Image FROM Student WHERE Student_ID=" & General.DBText(StudentID)
            ImageReader = General.CreateReader(sSql)
            While ImageReader.Read
                If Not ImageReader.Item("Image") Is DBNull.Value Then
                    arrImage = ImageReader.Item("Image")
                    ' The memory stream is left open because Image.FromStream needs its source
                    ' stream for as long as the image is in use.
                    mStream = New MemoryStream(arrImage)
                    Me.picPhoto.Image = Image.FromStream(mStream)
                Else
                    ' A NULL Image column clears the picture so the previous student's photo does
                    ' not stay on screen.
                    Me.picPhoto.Image = Nothing
                End If
            End While
            ImageReader.Close()
            ImageReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
            If ImageReader IsNot Nothing Then
                ImageReader.Close()
                ImageReader = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Builds the grid's image columns before hiding the named designer columns, then fills the
    ''' class and academic-year choices that the later lookups depend on.
    ''' </summary>
    Private Sub Bill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetIcons()
        GetNationality()
        Me.Icon = My.Resources.elnetec
        dgvFees.Columns("colName").Visible = False
        dgvFees.Columns("colNo").Visible = False
        Me.BackColor = General.Theme
        lstSelectedFees.Visible = False
        Dim msg = "default"
        GetClasses()
        GetAcademicYear()
    End Sub

    ''' <summary>
    ''' Fills cboClass with ListItemData pairs of class name and class ID, sorted by name, and
    ''' leaves out two specific class IDs and any class whose Isshow is not 'Yes'. This has no error
    ''' handler, so a database failure propagates to Bill_Load.
    ''' </summary>
    Private Sub GetClasses()
        Dim SQL As String
        Dim sdr As SqlDataReader
        SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> '233' AND ClassID <> '234' AND Isshow='Yes' ORDER BY CLASSNAME asc"
        sdr = General.CreateReader(SQL)
        Do While sdr.Read
            cboClass.Items.Add(New ListItemData(sdr.Item("classname"), sdr.Item("classID")))
        Loop
        sdr.Close()
        sdr = Nothing
    End Sub

    Private Sub lsbStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Dim li As ListViewItem
        Dim sic As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        Dim num As Integer = sic.Count
        If num > 0 Then
            ' With several items selected, the last item in the loop wins.
            For Each li In sic
                lblStudentID.Text = li.Text
                lblStudentName.Text = li.SubItems(1).Text
            Next
            ' FirstFeeID is reset before the fee chain runs, so the fee loading starts fresh for
            ' the newly picked student.
            FirstFeeID = 0
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
        End If
    End Sub


    ''' <summary>
    ''' Sorts the list by the clicked column and marks the sort direction with a two-character
    ''' prefix on the header text: "&gt; " for ascending and "&lt; " for descending. Clicking "Name"
    ''' shows "&gt; Name". Clicking it again strips the prefix and shows "&lt; Name" (descending).
    ''' Clicking another column then restores "Name" and shows that column as ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick

        Dim clickedCol As ColumnHeader = Me.lsbStudent.Columns(e.Column)

        Dim newSortingOrder As SortOrder

        If Me.m_SortingColumn Is Nothing Then

            newSortingOrder = Windows.Forms.SortOrder.Ascending

        Else

            If clickedCol.Equals(Me.m_SortingColumn) Then

                ' The prefix on the header is the only record of the current direction. A header
                ' that starts with "> " is currently ascending, so it flips to descending.
                ' Anything else flips back to ascending.
                If Me.m_SortingColumn.Text.StartsWith("> ") Then

                    newSortingOrder = Windows.Forms.SortOrder.Descending

                Else

                    newSortingOrder = Windows.Forms.SortOrder.Ascending

                End If

            Else

                newSortingOrder = Windows.Forms.SortOrder.Ascending

            End If

            ' The header in m_SortingColumn always carries a prefix added below, so removing two
            ' characters restores its caption. If the header text is changed anywhere else, this
            ' would cut real characters instead.
            Me.m_SortingColumn.Text = Me.m_SortingColumn.Text.Substring(2)

        End If

        Me.m_SortingColumn = clickedCol

        If newSortingOrder = Windows.Forms.SortOrder.Ascending Then

            Me.m_SortingColumn.Text = "> " + Me.m_SortingColumn.Text

        Else

            Me.m_SortingColumn.Text = "< " + Me.m_SortingColumn.Text

        End If

        ' A new clsListviewSorter is set on every click, built from the column index and the
        ' chosen order, and Sort reapplies it to the current items.
        Me.lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, newSortingOrder)

        Me.lsbStudent.Sort()

    End Sub

    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        GetStudentInClass(General.DBCombo(cboClass))
    End Sub

    ''' <summary>
    ''' Clears the list and reloads it with the students in the class selected in cboClass, ordered
    ''' by last name. Each item shows the ID, with "First Middle Last" as a subitem.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As String)
        Dim SQL As String
        Dim sdr As SqlDataReader
        Dim itm As ListViewItem
        lsbStudent.Items.Clear()
        On Error GoTo Err_Handler
        SQL = "SELECT student_id,lastname,firstname,middlenames FROM student" & " WHERE class=" & General.DBCombo(cboClass) & " ORDER BY lastname asc"
        sdr = General.CreateReader(SQL)
        While sdr.Read
            itm = lsbStudent.Items.Add(General.DBGetText(sdr.Item("student_id")))
            ' ToString turns NULL name parts into empty strings, so a student with no middle name
            ' shows two spaces between first and last name.
            itm.SubItems.Add(sdr.Item("FirstName").ToString & " " & sdr.Item("middlenames").ToString & " " & sdr.Item("LastName").ToString)
            ' lblClass only changes when the class has at least one student.
            lblClass.Text = cboClass.Text
        End While
        sdr.Close()
        sdr = Nothing
        Exit Sub
Err_Handler:
        General.GeneralError("Get Student in Class.EditStudentInfo", Err.GetException)
        ' Resume Next keeps a failure while closing the reader from raising again inside the
        ' handler.
        On Error Resume Next
        If Not (sdr) Is Nothing Then
            sdr.Close()
            sdr = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Hands LoadFees the mode string "selected". This is the fee step of the selection chain.
    ''' </summary>
    Private Sub WhatToPay()
        Dim msg As String = "selected"
        LoadFees(msg)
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
    ''' Enter in the first-name box only moves focus on to the last-name box. The search starts from
    ''' the last-name box or from the button.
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

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MoveNext("previous")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Moves the selection one item up or down from the first selected index, with no wrap-around.
    ''' "previous" at index 0 and "next" at the last index do nothing. Setting Selected raises
    ''' lsbStudent_SelectedIndexChanged, which reloads the whole bill for the newly selected
    ''' student.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        If lsbStudent.SelectedItems.Count <> 0 Then
            Dim CurentIndex As Integer = lsbStudent.SelectedIndices(0)
            If CurentIndex <> -1 Then
                If CurentIndex <> 0 Then
                    If move = "previous" Then
                        Dim intPrevItem As Integer = CurentIndex - 1
                        lsbStudent.Items(intPrevItem).Selected = True
                    End If
                End If
                If CurentIndex <> lsbStudent.Items.Count - 1 Then
                    If move = "next" Then
                        Dim intNextItem As Integer = CurentIndex + 1
                        lsbStudent.Items(intNextItem).Selected = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' On an empty list the index is -1, so nothing is selected.
        Dim LastItem As Integer = lsbStudent.Items.Count - 1
        If LastItem >= 0 Then
            lsbStudent.Items(LastItem).Selected = True
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        ' Nothing is selected when the list is empty.
        If lsbStudent.Items.Count > 0 Then
            lsbStudent.Items(0).Selected = True
        End If
    End Sub

    Private Sub lsbStudent_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles lsbStudent.ControlAdded

    End Sub

    ''' <summary>
    ''' Runs the full load for the selected student. It fills the ID, name and photo, runs the chain
    ''' of lookups, then labels the periods. PreviousTerm and CPAcademicYear are only set during
    ''' DebitCredit, so the label lines must stay after that call.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim li As ListViewItem
        Dim sic As ListView.SelectedListViewItemCollection = lsbStudent.SelectedItems
        Dim num As Integer = sic.Count
        If num > 0 Then
            For Each li In sic
                lblStudentID.Text = li.Text
                lblStudentName.Text = li.SubItems(1).Text
                GetImage(li.Text)
            Next
            GetClassProgram()
            GetGenderResidence()
            WhatToPay()
            GetTotalBill()
            DebitCredit()
            lblArrearLabel.Text = ""
            lblFeeLabel.Text = ""
            lblCreditLabel.Text = ""
            lblScholarshipLabel.Text = ""
            ' Zero is the default. FeeDue overwrites it only when a TotalBill row exists for the
            ' student.
            lblOutstandingAmt.Text = "0.00"
            ' Arrears and credit belong to the term before the selected one, while fees and
            ' scholarship belong to the selected term and year.
            lblArrearLabel.Text = PreviousTerm & " - " & CPAcademicYear
            lblFeeLabel.Text = cboTerm.Text & " - " & cboAcademicYear.Text
            lblCreditLabel.Text = PreviousTerm & " - " & CPAcademicYear
            lblScholarshipLabel.Text = cboTerm.Text & " - " & cboAcademicYear.Text
            ' Net fee for the term is total due minus total credit. For example, "500.00" minus
            ' "120.00" gives "380.00".
            lblFeeForTerm.Text = (Val(lblTotalAmtDue.Text) - Val(lblTotalCredit.Text)).ToString("N", CultureInfo.InvariantCulture)
            FeeDue(lblStudentID.Text)
        End If
    End Sub


    ''' <summary>
    ''' Shows the student's balance from TotalBill as FeeDue minus AmountPaid, treating NULLs as 0,
    ''' and always as a positive number. A negative balance means overpayment, so the word "Credit"
    ''' is shown as well. For example, fee 300 and paid 450 gives -150, which shows "150" with
    ''' "Credit". With several rows, the last one read wins.
    ''' </summary>
    Private Sub FeeDue(ByVal stud_ID)
        Try
            lblCredit.Text = ""
            Dim sSql As String
            Dim BillReader As SqlDataReader
            sSql = "SELECT CASE WHEN FeeDue IS NOT NULL THEN FeeDue ELSE 0 END - CASE WHEN AmountPaid IS NOT NULL THEN AmountPaid ELSE 0 END AS FeeDue FROM TotalBill WHERE StudentID=" & General.DBText(stud_ID)
            BillReader = General.CreateReader(sSql)
            While BillReader.Read
                lblOutstandingAmt.Text = Math.Abs(General.DBGetDecimal(BillReader.Item("FeeDue")))
                If Val(General.DBGetDecimal(BillReader.Item("FeeDue"))) < 0 Then
                    lblCredit.Text = "Credit"
                End If
            End While
            BillReader.Close()
            BillReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    ''' <summary>
    ''' Copies Sex, ResidenceType, Nationality and House into form-level integer fields. If the
    ''' student has no row, the fields keep the previous student's values.
    ''' </summary>
    Private Sub GetGenderResidence()
        Dim sSql As String
        Dim GenderReader As SqlDataReader
        Try
            sSql = "SELECT Sex,ResidenceType,Nationality,House FROM Student WHERE student_id=" & General.DBText(lblStudentID.Text)
            GenderReader = General.CreateReader(sSql)
            While GenderReader.Read
                Gender = General.DBGetInteger(GenderReader.Item("Sex"))
                ResidenceType = General.DBGetInteger(GenderReader.Item("ResidenceType"))
                Nationality = General.DBGetInteger(GenderReader.Item("Nationality"))
                House = General.DBGetInteger(GenderReader.Item("House"))
            End While
            GenderReader.Close()
            GenderReader = Nothing
        Catch ex As Exception
            If Not (GenderReader Is Nothing) Then
                GenderReader.Close()
                GenderReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    ''' <summary>
    ''' Reads class and programme from the vwStudentClass view. If no row is found, both labels keep
    ''' their previous text.
    ''' </summary>
    Private Sub GetClassProgram()
        Dim sSql As String
        Dim ClassProgReader As SqlDataReader
        Try
            sSql = "SELECT ClassName,Program_name FROM vwStudentClass WHERE student_id=" & General.DBText(lblStudentID.Text)
            ClassProgReader = General.CreateReader(sSql)
            While ClassProgReader.Read
                lblClass.Text = General.DBGetText(ClassProgReader.Item("ClassName"))
                lblProgramme.Text = General.DBGetText(ClassProgReader.Item("Program_name"))
            End While
            ClassProgReader.Close()
            ClassProgReader = Nothing
        Catch ex As Exception
            If Not (ClassProgReader Is Nothing) Then
                ClassProgReader.Close()
                ClassProgReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when tblStudentBill already holds any row for this student, term and academic
    ''' year. An error also returns False, so callers cannot tell a failed lookup from a missing
    ''' bill.
    ''' </summary>
    Private Function GetFeeCount() As Boolean
        Dim SearchReader As SqlDataReader
        Dim sSql As String
        Dim sRet As Boolean
        Try
            sSql = "SELECT studentid FROM tblStudentBill WHERE studentid=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            SearchReader = General.CreateReader(sSql)
            sRet = SearchReader.HasRows
            SearchReader.Close()
            SearchReader = Nothing
            Return sRet
        Catch ex As Exception
            If SearchReader IsNot Nothing Then
                SearchReader.Close()
                SearchReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows only the whole-number part of the school fees grand total. FormatNumber rounds to two
    ''' places, and the Decimal is split on ".". For example, 1234.567 becomes 1234.57 and shows
    ''' "1234", while 1200 has no dot and shows "1200". The split depends on the current culture
    ''' using a dot as its decimal separator.
    ''' </summary>
    Private Sub GetDebit()
        Dim SchoolFeesGT As Decimal = FormatNumber(SchoolFeesGrandTotal, 2, TriState.True)
        Dim splitFees() As String
        Dim SchoolFeesSplit As String
        splitFees = Split(SchoolFeesGT, ".")
        SchoolFeesSplit = splitFees(0)
        lblSchFeesDebitCedis.Text = SchoolFeesSplit
        Dim PTAGT As Decimal = FormatNumber(PTAGrandTotal, 2, TriState.True)
        Dim splitPTA() As String
        splitPTA = Split(PTAGT, ".")
    End Sub

    ''' <summary>
    ''' Works out scholarship, arrears, credit and totals for the selected student. The two
    ''' scholarship queries run outside the Try, so their failures propagate to the caller.
    ''' lblSchoolFeeCedis is read as it stands, so the fee and total-bill steps must run first.
    ''' </summary>
    Private Sub DebitCredit()
        Dim sSql As String
        Dim CreditReader As SqlDataReader
        Dim ScholarshipTotal As Decimal
        Dim AmtLeft As Decimal
        lblScholarship.Text = 0
        ' This sum covers every term and year. It feeds ScholarshipTotal, which is subtracted from
        ' the total due below.
        sSql = "SELECT SUM(amount) As ScholarshipAmount FROM tblStudentCredit WHERE studentid=" & General.DBText(lblStudentID.Text)
        ScholarshipTotal = 0
        CreditReader = General.CreateReader(sSql)
        While CreditReader.Read
            ScholarshipTotal = General.DBGetDecimal(CreditReader.Item("ScholarshipAmount"))
        End While
        CreditReader.Close()
        CreditReader = Nothing

        sSql = "SELECT amount As ScholarshipAmount FROM tblStudentCredit WHERE studentid=" & General.DBText(lblStudentID.Text) & " AND Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
        CreditReader = General.CreateReader(sSql)
        While CreditReader.Read
            ' Only the scholarship for the selected term and year is shown here. With several
            ' rows, the last one wins. With none, the label stays 0.
            lblScholarship.Text = General.DBGetDecimal(CreditReader.Item("ScholarshipAmount"))
        End While
        CreditReader.Close()
        CreditReader = Nothing

        ' This local shadows the form field of the same name. The field itself is written inside
        ' GetCurrentOrPreviousAcademicYear, and that is what the selection handler later reads.
        Dim CPAcademicYear As String
        Dim PrevTotalBill As Decimal
        Try
            lblArrears.Text = "0.00"
            lblTotalCredit.Text = "0.00"
            PreviousTerm = GetPreviousTerm()
            CPAcademicYear = GetCurrentOrPreviousAcademicYear()
            GetAcademicYearDates(PreviousTerm, CPAcademicYear)
            Dim AmtDue As Decimal
            PrevTotalBill = GetPreviousTermTotalBill(PreviousTerm, CPAcademicYear)
            ' Net balance over all of the student's TotalBill rows. A positive result is arrears,
            ' and zero or negative is credit.
            sSql = "SELECT SUM(feedue - CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) As AmtLeft FROM totalbill WHERE studentid=" & General.DBText(lblStudentID.Text)
            CreditReader = General.CreateReader(sSql)
            While CreditReader.Read
                AmtDue = General.DBGetDecimal(CreditReader.Item("AmtLeft"))
            End While
            CreditReader.Close()
            CreditReader = Nothing
            lblArrears.Text = 0
            lblAmtCredit.Text = 0
            ' Only one of arrears and credit is non-zero. For example, AmtDue -200 leaves arrears
            ' at 0 and credit at "200.00". With a term scholarship of 100, total credit becomes
            ' "300.00".
            If AmtDue > 0 Then
                lblArrears.Text = AmtDue.ToString("N", CultureInfo.InvariantCulture)
            Else
                lblAmtCredit.Text = Math.Abs(AmtDue).ToString("N", CultureInfo.InvariantCulture)
            End If
            lblTotalCredit.Text = (Val(lblScholarship.Text) + Val(lblAmtCredit.Text)).ToString("N", CultureInfo.InvariantCulture)
            ' Total due is the term fee plus arrears minus the all-time scholarship sum. For
            ' example, 800 + 0 - 100 gives "700.00".
            lblTotalAmtDue.Text = (Val(lblSchoolFeeCedis.Text) + Val(lblArrears.Text) - ScholarshipTotal).ToString("N", CultureInfo.InvariantCulture)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If CreditReader IsNot Nothing Then
                CreditReader.Close()
                CreditReader = Nothing
            End If
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    ''' <summary>
    ''' Steps the selected term back one place in the cycle. FIRST TERM maps to THIRD TERM, which
    ''' belongs to the previous academic year. Any other text leaves the result as Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        If cboTerm.Text = "FIRST TERM" Then
            GetPreviousTerm = "THIRD TERM"
        End If
        If cboTerm.Text = "SECOND TERM" Then
            GetPreviousTerm = "FIRST TERM"
        End If
        If cboTerm.Text = "THIRD TERM" Then
            GetPreviousTerm = "SECOND TERM"
        End If
    End Function

    ''' <summary>
    ''' Uses General.CurrentTerm, not the combo box. THIRD TERM wraps to FIRST TERM, and unknown
    ''' text returns Nothing.
    ''' </summary>
    Private Function GetNextTerm() As String
        If General.CurrentTerm = "FIRST TERM" Then
            GetNextTerm = "SECOND TERM"
        End If
        If General.CurrentTerm = "SECOND TERM" Then
            GetNextTerm = "THIRD TERM"
        End If
        If General.CurrentTerm = "THIRD TERM" Then
            GetNextTerm = "FIRST TERM"
        End If
    End Function

    ''' <summary>
    ''' Returns the academic year of the previous term and also stores it in the form field
    ''' CPAcademicYear. CInt throws when the year text is not numeric.
    ''' </summary>
    Private Function GetCurrentOrPreviousAcademicYear() As String
        If cboTerm.Text = "FIRST TERM" Then
            ' A 7-character year uses its first four digits, so "2019/20" gives "2018/19". Any other
            ' length uses the last four, so "2019/2020" gives "2018/2019".
            If Len(cboAcademicYear.Text) = 7 Then
                CPAcademicYear = CInt(Strings.Left(cboAcademicYear.Text, 4)) - 1 & "/" & Strings.Right(Strings.Left(cboAcademicYear.Text, 4), 2)
            Else
                CPAcademicYear = CInt(Strings.Right(cboAcademicYear.Text, 4)) - 2 & "/" & CInt(Strings.Right(cboAcademicYear.Text, 4)) - 1
            End If
        Else
            ' Second and third terms step back within the same year, so the year is unchanged.
            CPAcademicYear = cboAcademicYear.Text
        End If
        GetCurrentOrPreviousAcademicYear = CPAcademicYear
    End Function

    ''' <summary>
    ''' Fills the list from a search by index number or by name, clearing it first. The name search
    ''' runs the first-name-only query when just a first name is given. In every other case it
    ''' searches by last name, even when the last-name box is empty.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SearchReader As SqlDataReader
        Dim sSql As String
        Dim li As ListViewItem
        lsbStudent.Items.Clear()
        Try
            sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & General.DBText(rtbIndexNo.Text)
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    sSql = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " AND LastName like " & General.DBText(rtbLastName.Text) & "ORDER BY LastName"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & General.DBText(rtbFirstName.Text) & " ORDER BY LastName"
                Else
                    sSql = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & General.DBText(rtbLastName.Text) & " ORDER BY LastName"
                End If
            End If
            SearchReader = General.CreateReader(sSql)
            While SearchReader.Read
                li = lsbStudent.Items.Add(General.DBGetText(SearchReader.Item("student_id")))
                ' Search results show "First Last" without the middle names, unlike the class
                ' listing.
                li.SubItems.Add(General.DBGetText(SearchReader.Item("FirstName")) & " " & General.DBGetText(SearchReader.Item("LastName")))
            End While
            ' HasRows still reports correctly after the rows have been read, so the message
            ' appears only when the query matched nothing.
            If Not SearchReader.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            SearchReader.Close()
            SearchReader = Nothing
        Catch ex As Exception
            If SearchReader IsNot Nothing Then
                SearchReader.Close()
                SearchReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
        End Try
    End Sub

    ''' <summary>
    ''' EndEdit commits any cell still being edited so SaveFormData sees it. After the user
    ''' confirms, the save runs SaveFormData, then recalculates with GetTotalBill, then UpdateBill.
    ''' It stops at the first step that returns False.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        dgvFees.EndEdit()
        Dim myDialogResult As MsgBoxResult = MsgBox("Do you want to apply the changes", MsgBoxStyle.YesNo, "ElneTec")
        If MsgBoxResult.Yes = myDialogResult Then
            If SaveFormData() = False Then
                Exit Sub
            Else
                GetTotalBill()
                If UpdateBill() = False Then
                    Exit Sub
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Deletes every BillPayable row for the student, across all terms and years, because the
    ''' filter is on StudentID only. Returns False after telling the user when the delete throws.
    ''' </summary>
    Private Function DeleteStudentFees() As Boolean
        Dim sSql As String
        Try
            Me.Cursor = Cursors.WaitCursor
            sSql = "DELETE FROM BillPayable WHERE StudentID=" & General.DBText(lblStudentID.Text)
            General.ExecuteSQLReturn(sSql)
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            MsgBox("An error occurred when saving Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim mymsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(mymsg)
            Return False
        End Try
    End Function

End Class

' Keeps termly feeding-fee setup rows (amount, term, academic year and a comma list of classes) in
' tblFeedingFeeSetupTermly and turns them into per-student bills. Setup rows are edited in the
' text box, combos and class check list, saved by SaveFormData, and shown in the grid through
' GetData. Apply Bill runs ArrayCount, GetStudent, GetStudentFees, ApplyBillToStudents,
' GetTotalBill and UpdateBill in that order, and they pass data through the form-level arrays.
' Each step reads what the step before it filled, so the order matters. The term comes from the
' radio buttons, and Option Compare Text makes the string comparisons in this file
' case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Globalization
Public Class frmFeedingFeeSetupTermly
    ''' <summary>
    ''' Each Catch block writes to this logger, then emails the same message and stack trace through
    ''' SendEmail.
    ''' </summary>
    Dim el As ErrorLogger
    ''' <summary>
    ''' The grid is bound to this source, and GetData swaps a fresh DataTable into it on every load.
    ''' </summary>
    Dim bindingSource1 As New BindingSource
    ''' <summary>
    ''' GetData replaces this adapter on every call, so the command builder made there belongs to
    ''' the latest select.
    ''' </summary>
    Dim dataAdapter As New SqlDataAdapter
    ''' <summary>
    ''' MyDataGridViewPrinter drives paging in MyPrintDocument_PrintPage, which asks for another
    ''' page while DrawDataGridView returns True.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' GetWhichClass builds ClassID and ClassName as comma lists with a leading comma, such as
    ''' ",5,12", from the checked classes.
    ''' </summary>
    Dim ClassID As String
    Dim ClassName As String
    ''' <summary>
    ''' Column 0 holds the student ID and column 1 the class. ArrayCount sizes it with the count as
    ''' the upper bound. For example, 3 students give rows 0..3, and the loops run 0..2.
    ''' </summary>
    Dim StudentArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' Column 0 holds the bill amount read by GetTotalBill and column 1 the student ID. UpdateBill
    ''' skips rows whose ID is unset.
    ''' </summary>
    Dim StudentBillArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' Column 0 is the student ID, 1 the term text, 2 the academic year and 3 the "Feeding
    ''' Fee|amount" pair. ArrayCount gives it 10 columns, but only 0–3 are written.
    ''' </summary>
    Dim StudentFeeArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' GetTermInformation sets TermText and the three flags from the radio buttons, and
    ''' GetStudentFees and UpdateBill read them.
    ''' </summary>
    Dim TermText As String
    Dim Term1 As Boolean
    Dim Term2 As Boolean
    Dim Term3 As Boolean
    Dim Ghanaian As Integer
    ''' <summary>
    ''' With lblFeeID emptied, SaveFormData is back in insert mode if the same form instance is
    ''' shown again.
    ''' </summary>
    Private Sub frmFeedingFeeSetupTermly_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        lblFeeID.Text = ""
        ClearControlContent()

    End Sub
    ''' <summary>
    ''' Each radio is tested on its own. If none is checked, all three flags become False and
    ''' TermText keeps its previous value.
    ''' </summary>
    Private Sub GetTermInformation()
        If rdoFirst.Checked = True Then
            Term1 = True
            TermText = "FIRST TERM"
        Else
            Term1 = False
        End If
        If rdoSecond.Checked = True Then
            Term2 = True
            TermText = "SECOND TERM"
        Else
            Term2 = False
        End If
        If rdoThird.Checked = True Then
            Term3 = True
            TermText = "THIRD TERM"
        Else
            Term3 = False
        End If

    End Sub
    ''' <summary>
    ''' Fills StudentFeeArray with one row per StudentArray row. It copies the ID, adds the current
    ''' term and search year, and looks up the fee amount for the student's class.
    ''' </summary>
    Private Sub GetStudentFees()
        Dim sSQL As String
        Dim rsTerm As SqlDataReader
        Dim FeeName As String
        Dim StudentID As String
        ' This local ClassID hides the form-level field of the same name inside this method.
        Dim ClassID As String
        Dim amount As Decimal
        Dim term As Integer = 3
        ' Refreshes TermText first so that every row gets the term of the radio currently checked.
        Call GetTermInformation()
        Try
            Me.Cursor = Cursors.WaitCursor
            For t = 0 To StudentArray.GetUpperBound(0) - 1
                StudentID = StudentArray(t, 0)
                StudentFeeArray(t, 0) = StudentID
                StudentFeeArray(t, 1) = TermText
                StudentFeeArray(t, 2) = cboFindAcademicYear.Text
                ' The student's class must match a whole entry of the comma list stored in
                ' ClassID, so 5 does not match 15.
                sSQL = "SELECT amount FROM tblFeedingFeeSetupTermly WHERE ',' + REPLACE(CAST(ClassID AS VARCHAR(MAX)), ' ', '') + ',' LIKE '%," & DBNum(StudentArray(t, 1)) & ",%'"
                rsTerm = CreateReader(sSQL)
                ' If several setup rows match the class, the last one read overwrites column 3. If
                ' none match, column 3 stays unset, and ApplyBillToStudents takes that as no fee.
                While rsTerm.Read
                    FeeName = "Feeding Fee"
                    amount = DBGetDecimal(rsTerm("amount"))
                    ' The pair is joined with "|" so ApplyBillToStudents can split it back. An
                    ' amount of 250 gives "Feeding Fee|250".
                    StudentFeeArray(t, 3) = FeeName & "|" & amount
                End While
                rsTerm.Close() : rsTerm = Nothing
            Next t

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' An exception ends the loop, so later rows of StudentFeeArray stay unfilled, and the
            ' open reader is closed.
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            If Not rsTerm Is Nothing Then
                rsTerm.Close()
                rsTerm = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Writes each student's row in tblStudentFeedingBill for the chosen term and year: insert when
    ''' GetBill finds none, otherwise update. Because nothing in it changes the result, it returns
    ''' True every time.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        Dim sSQL As String
        Dim Bill As Array
        Dim Fee
        Dim Amount
        For t = 0 To StudentFeeArray.GetUpperBound(0) - 1
            ' "Feeding Fee|250" splits into Fee "Feeding Fee" and Amount "250". A row with no
            ' matched fee gets empty strings for both.
            If StudentFeeArray(t, 3) <> Nothing Then
                Bill = Split(StudentFeeArray(t, 3), "|")
                Fee = (Bill(0))
                Amount = (Bill(1))
            Else
                Fee = ""
                Amount = ""
            End If

            ' GetBill looks for a row with this student, the checked term and the search-combo
            ' year. If it finds none, a row is inserted even when Fee is empty.
            If Not GetBill(StudentFeeArray(t, 0)) Then
                sSQL = "INSERT INTO tblStudentFeedingBill (StudentID,Term,AcademicYear,ColName1,Col1,BillDate) VALUES (" _
                & DBText(StudentFeeArray(t, 0)) & ", " _
                & DBText(StudentFeeArray(t, 1)) & ", " _
                & DBText(StudentFeeArray(t, 2)) & ", " _
                & DBText(Fee) & ", " _
                & DBNum(Amount) & ", " _
                & DBDate(Today) & ")"
                ExecuteSQLReturn(sSQL)

            Else
                ' An existing bill is left as it is when no fee was matched, so a missing setup
                ' row never blanks out an earlier amount.
                If Fee <> String.Empty Then
                    sSQL = "UPDATE tblStudentFeedingBill SET ColName1 =" & DBText(Fee) & "," _
                                    & " Col1 =" & DBNum(Amount) & "," _
                                    & " BillDate =" & DBDate(Today) & " WHERE StudentID=" & DBText(StudentFeeArray(t, 0)) _
                                    & " AND Term=" & DBText(StudentFeeArray(t, 1)) & " AND AcademicYear=" & DBText(StudentFeeArray(t, 2))
                    ExecuteSQL(sSQL)

                End If

            End If

        Next
        Return True

    End Function
    ''' <summary>
    ''' Counts students whose class, sex, residence type, nationality, house and ID are all set,
    ''' then resizes the three shared arrays with that count as the upper bound.
    ''' </summary>
    Private Sub ArrayCount()
        Dim sSQL As String
        Dim rsCount As SqlDataReader
        ' The count is an Int16, so a count above 32767 fails the conversion. The Catch then logs
        ' it and the arrays keep their old size.
        Dim count As Int16
        Try
            Me.Cursor = Cursors.WaitCursor
            sSQL = "SELECT Count(*) As IntCounter From Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND (House is not null) AND (student_ID is not null)"
            rsCount = CreateReader(sSQL)
            While rsCount.Read
                ' Only one row comes back. Its text form is converted to the Int16 count.
                count = rsCount("IntCounter").ToString()
            End While
            rsCount.Close() : rsCount = Nothing
            ReDim StudentArray(count, 2)
            ReDim StudentFeeArray(count, 9)
            ReDim StudentBillArray(count, 1)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when tblStudentFeedingBill already has a row for this student, the checked term
    ''' and the search year. On error it returns False, so the caller goes on to insert.
    ''' </summary>
    Private Function GetBill(StudentID As String) As Boolean
        Dim strSQL As String
        Dim Amount As Decimal
        Dim term As Integer
        ' This local string Term1 hides the Boolean field of the same name and holds the term text
        ' built from the radios.
        Dim Term1 As String
        Dim rsData As SqlDataReader
        Dim DataOK As Boolean
        Try
            If rdoFirst.Checked = True Then
                Term1 = "FIRST TERM"
            End If
            If rdoSecond.Checked = True Then
                Term1 = "SECOND TERM"
            End If
            If rdoThird.Checked = True Then
                Term1 = "THIRD TERM"
            End If
            strSQL = "SELECT StudentID FROM tblStudentFeedingBill WHERE  StudentID=" & DBText(StudentID) _
                    & " AND Term=" & DBText(Term1) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)
            rsData = CreateReader(strSQL)
            DataOK = rsData.HasRows
            rsData.Close() : rsData = Nothing
            GetBill = DataOK
        Catch ex As Exception
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            GetBill = False
        End Try
    End Function
    ''' <summary>
    ''' For each student in StudentArray, reads Col1 from their tblStudentFeedingBill rows, with
    ''' NULL read as 0. The query does not filter on term or year. When several rows come back, the
    ''' last one read is kept rather than summed.
    ''' </summary>
    Private Sub GetTotalBill()
        Dim sSQL As String
        Dim rsTotalBill As SqlDataReader
        Dim aDue As Decimal
        Dim Counter As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            For t As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                If StudentArray(t, 0) <> Nothing Then
                    sSQL = "SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END AS TotalBill,StudentID" _
                    & " FROM tblStudentFeedingBill WHERE  StudentID=" & DBText(StudentArray(t, 0))
                    rsTotalBill = CreateReader(sSQL)
                    While rsTotalBill.Read
                        StudentBillArray(t, 0) = DBGetDecimal(rsTotalBill("TotalBill"))
                        ' The ID is copied only when at least one bill row exists, so students
                        ' with no bill keep an unset column 1 and UpdateBill skips them.
                        StudentBillArray(t, 1) = StudentArray(t, 0)
                    End While
                    rsTotalBill.Close() : rsTotalBill = Nothing
                End If
            Next

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not rsTotalBill Is Nothing Then
                rsTotalBill.Close()
                rsTotalBill = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' Inside one transaction, stores each student's amount in tblTotalFeedingBill and
    ''' tblFeedingLedger, updating when a total row exists and inserting otherwise. Any exception
    ''' rolls back, shows a message and returns False.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim sSQL As String
        Dim rsTotal As SqlDataReader
        Dim TotalBill As Decimal
        Dim i As Integer
        Dim l As Integer
        Dim Counter As Integer
        Try
            TransactionBegin()
            Me.Cursor = Cursors.WaitCursor
            For i = 0 To StudentBillArray.GetUpperBound(0) - 1
                If StudentBillArray(i, 1) <> Nothing Then
                    sSQL = "SELECT count(*) as counter FROM tblTotalFeedingBill where studentid=" & DBText(StudentBillArray(i, 1))
                    rsTotal = CreateReader(sSQL)
                    While rsTotal.Read
                        ' count(*) returns exactly one row, so Counter is set again for every
                        ' student and never carries over from the previous one.
                        Counter = DBGetInteger(rsTotal("counter"))
                    End While
                    rsTotal.Close() : rsTotal = Nothing
                    If Counter > 0 Then
                        sSQL = "UPDATE tblTotalFeedingBill SET feedue =" & DBNum(StudentBillArray(i, 0)) & " where studentid=" & DBText(StudentBillArray(i, 1))
                        ExecuteSQL(sSQL)
                        ' This update has no term or year condition, so it rewrites every ledger
                        ' row of the student with the current term and search year.
                        sSQL = "UPDATE tblFeedingLedger SET Amount=" & DBNum(StudentBillArray(i, 0)) _
                         & ",Type=" & DBText("Total fee due for the following term(s)") _
                         & ",Term=" & DBText(TermText) _
                         & ",AcademicYear=" & DBText(cboFindAcademicYear.Text) _
                         & " WHERE StudentID=" & DBText(StudentBillArray(i, 1))
                        ExecuteSQLReturn(sSQL)
                    Else
                        sSQL = "INSERT INTO tblTotalFeedingBill (feedue,studentid) VALUES (" & DBText(StudentBillArray(i, 0)) & "," & DBText(StudentBillArray(i, 1)) & ")"
                        ExecuteSQLReturn(sSQL)
                        sSQL = "INSERT INTO tblFeedingLedger (Amount,Type,Term,AcademicYear,StudentID) VALUES (" _
                                & DBNum(StudentBillArray(i, 0)) & "," & DBText("Total fee due for the following term(s)") & "," _
                                & DBText(TermText) & "," & DBText(cboFindAcademicYear.Text) & "," _
                                & DBText(StudentBillArray(i, 1)) & ")"

                        ExecuteSQLReturn(sSQL)
                    End If
                End If
            Next
            TransactionCommit()
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", vbInformation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            Return False
        End Try
    End Function
    ' -----------------------------------------------------------------------------------------------------------
    ' Procedure   : GetIcons
    ' Purpose     : Adds a frozen delete icon column to the grid, visible only to group 1 users
    ' -----------------------------------------------------------------------------------------------------------
    Private Sub GetIcons()
        Try
            ' Add the Icon Column
            Dim DeleteIconColumn As New DataGridViewImageColumn
            DeleteIconColumn.ImageLayout = DataGridViewImageCellLayout.Normal
            DeleteIconColumn.Image = My.Resources.delete_on
            ' DefaultImageCell shows the add icon on the new-row placeholder, while existing rows
            ' show the delete image.
            DeleteIconColumn.CellTemplate = New DefaultImageCell

            dgvFeedingFee.Columns.Add(DeleteIconColumn)

            DeleteIconColumn.Width = 26
            ' Frozen keeps the icon column in place while the other columns scroll sideways.
            DeleteIconColumn.Frozen = True
            If LoggedInGroupID <> enGroupID.Group_Administrator Then
                DeleteIconColumn.Visible = False
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' Fills both academic-year combos and the class check list before the user can pick a term.
    ''' </summary>
    Private Sub frmFeedingFeeSetupTermly_Load(sender As Object, e As EventArgs) Handles Me.Load

        Icon = My.Resources.elnetec
        BackColor = Theme
        Call GetAcademicYear()
        Call GetClass()
    End Sub

    ''' <summary>
    ''' Loads the select into a new table bound to the grid, formats the columns, then enables the
    ''' toolbar buttons to suit the result.
    ''' </summary>
    Private Sub GetData(ByVal selectCommand As String)
        Try
            dataAdapter = New SqlClient.SqlDataAdapter _
                (selectCommand, My.Settings.DBConnection)

            ' Create a SqlCommandBuilder to produce 
            ' UPDATE command automatically.

            Dim commandBuilder As New SqlClient.SqlCommandBuilder(dataAdapter)


            ' Populate a new data table and bind it to the BindingSource.
            Dim table As New DataTable
            ' With the invariant culture, string comparison inside the DataTable does not follow
            ' the user's regional settings.
            table.Locale = CultureInfo.InvariantCulture
            dataAdapter.Fill(table)
            bindingSource1.DataSource = table
            ' Mono's grid makes no columns when the DataSource of the BindingSource it is bound to changes: it is bound after the fill.
            dgvFeedingFee.DataSource = bindingSource1

            Call FormatDataGridViewCell()
            dgvFeedingFee.ClearSelection()
            dgvFeedingFee.AllowUserToAddRows = False
            ' Apply Bill and Clone are enabled only when rows came back, a search year is chosen
            ' and a term radio is checked. An empty result disables Apply Bill but leaves Clone as
            ' it was.
            If dgvFeedingFee.RowCount > 0 Then
                If cboFindAcademicYear.Text <> "" Then
                    If rdoFirst.Checked = True Or rdoSecond.Checked = True Or rdoThird.Checked = True Then
                        tsbApplyBill.Enabled = True
                        tsbClone.Enabled = True
                    End If
                End If
            Else
                tsbApplyBill.Enabled = False
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    Private Sub FormatDataGridViewCell()
        ' Assumes the select returns the columns ClassName, Amount, term, AcademicYear, ClassID
        ' and id. A missing one throws, which GetData catches and logs.
        ' Mono's Columns(name) is case-sensitive, so each name is written as the select returns it.
        dgvFeedingFee.Columns("ClassName").Width = 400
        dgvFeedingFee.Columns("ClassName").HeaderText = "Location"
        dgvFeedingFee.Columns("Amount").HeaderText = "Amount"
        dgvFeedingFee.Columns("term").HeaderText = "Term"
        dgvFeedingFee.Columns("AcademicYear").HeaderText = "Academic Year"
        ' ClassID and id stay hidden but remain in the row, because CheckClasses reads ClassID and
        ' the click handlers read id.
        dgvFeedingFee.Columns("ClassID").Visible = False
        dgvFeedingFee.Columns("id").Visible = False

    End Sub


    ''' <summary>
    ''' Runs the given statement on its own new connection, then reloads the grid from the editing
    ''' combos.
    ''' </summary>
    Private Sub DeleteUpdateDataGridView(strSql As String)
        Dim MyConnection As New SqlConnection
        Dim myCommand As New SqlCommand
        Dim da As New SqlDataAdapter
        Dim ds As New DataSet
        MyConnection = New SqlConnection(My.Settings.DBConnection)
        MyConnection.Open()
        myCommand.CommandText = strSql
        myCommand.Connection = MyConnection
        myCommand.ExecuteNonQuery()
        Call reloadData()
    End Sub
    ''' <summary>
    ''' Returns True when any student bill exists for the checked term and search year, and False
    ''' both when none exists and on error.
    ''' </summary>
    Private Function CheckIfBillAlreadyApplied() As Boolean
        Dim sSQL As String
        Dim rsData As SqlDataReader

        Call GetTermInformation()

        Try
            Me.Cursor = Cursors.WaitCursor

            sSQL = "SELECT StudentID FROM tblStudentFeedingBill WHERE  Term=" & DBText(TermText) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)
            rsData = CreateReader(sSQL)
            Dim DataOK As Boolean = rsData.HasRows
            rsData.Close() : rsData = Nothing
            Me.Cursor = Cursors.Default
            CheckIfBillAlreadyApplied = DataOK
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            CheckIfBillAlreadyApplied = False
        End Try
    End Function

    ''' <summary>
    ''' The editor is cleared only after a successful save, so a failed save leaves the entries for
    ''' another try.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not SaveFormData() Then Exit Sub
        Call ClearControlContent()
        cboAcademicYear.Focus()
    End Sub

  
    ''' <summary>
    ''' Resets the editor and unchecks every class.
    ''' </summary>
    Private Sub ClearControlContent()
        rtbAmount.Text = ""
        cboTerm.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1
        UncheckAllClasses(False)

    End Sub
    ''' <summary>
    ''' Unlike ClearControlContent, this leaves the class checks alone, so CheckClasses can set them
    ''' right after.
    ''' </summary>
    Private Sub ClearContent()
        rtbAmount.Text = ""
        cboTerm.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1

    End Sub
    ''' <summary>
    ''' Checks the amount (present, then numeric), then the term, then the year, stopping at the
    ''' first failure. An Exit Function or a jump to L0 leaves the default result False. For
    ''' example, "12.5" passes and "abc" fails.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo L0
        If (Trim(rtbAmount.Text) = "") Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        If (cboTerm.SelectedIndex = -1) Then
            MsgBox("Please select term.", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Exit Function
        End If
        If (cboAcademicYear.SelectedIndex = -1) Then
            MsgBox("Please select academic year.", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Exit Function
        End If

        Return True

' L0 is reached only through On Error, because Return True leaves before it.
L0:
        Call GeneralError("BillSetup.ValidateFormData", Err.GetException())

    End Function
    ''' <summary>
    ''' Checks only the amount, since the clone's term and year come from the clone dialog.
    ''' </summary>
    Private Function ValidateFormCloneData() As Boolean
        On Error GoTo L0
        If (Trim(rtbAmount.Text) = "") Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If

        Return True

L0:
        Call GeneralError("BillSetup.ValidateFormData", Err.GetException())

    End Function
    ''' <summary>
    ''' An empty lblFeeID inserts a new setup row. Otherwise the row with that id is updated and
    ''' lblFeeID is cleared. Both paths rebuild the class lists from the checked items first.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim sSQL As String
        Dim Term As String = cboTerm.Text
        Try
            If lblFeeID.Text = String.Empty Then
                Call GetWhichClass()
                sSQL = "INSERT INTO tblFeedingFeeSetupTermly (amount,term,ClassID,ClassName,AcademicYear) " _
            & "VALUES (" & DBNum(rtbAmount.Text) & "," & DBText(Term) & "," _
            & "" & DBText(ClassID) & "," _
            & DBText(ClassName) & "," _
            & DBText(cboAcademicYear.Text) & ")"
                ExecuteSQLReturn(sSQL)

            Else
                Call GetWhichClass()
                sSQL = "UPDATE tblFeedingFeeSetupTermly SET amount = " & DBNum(rtbAmount.Text) & "," _
                & "term = " & DBText(cboTerm.Text) & "," _
                & "ClassID = " & DBText(ClassID) & "," _
                & "ClassName = " & DBText(ClassName) & "," _
                & "AcademicYear = " & DBText(cboAcademicYear.Text) _
                & " WHERE id =" & DBText(lblFeeID.Text)
                ExecuteSQL(sSQL)

                lblFeeID.Text = ""
            End If
            Me.Cursor = Cursors.Default
            ' reloadData runs while the combos still hold the saved term and year, so the grid
            ' shows the group just saved before the caller clears the editor.
            Call reloadData()
            Return True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Filters by the editing combos and sorts by id ascending, while ShowFees uses the search
    ''' combo and the radios and sorts descending.
    ''' </summary>
    Private Sub reloadData()
        Try
            Dim Term As String = cboTerm.Text
            Dim sSQL = "select * FROM tblFeedingFeeSetupTermly" & " WHERE AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Term=" & DBText(Term) & " " & "ORDER BY id"
            GetData(sSQL)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try

    End Sub
    Private Sub GetWhichClass()
        Try
            ClassID = ""
            ClassName = ""
            ' Checking classes with ids 5 and 12 gives ClassID ",5,12" and ClassName
            ' ",name1,name2". With nothing checked, both stay empty.
            For i As Integer = 0 To lsbClass.CheckedItems.Count - 1

                ClassID = ClassID & "," + Trim(GetClassID(lsbClass.CheckedItems(i).ToString()))
                ClassName = ClassName & "," + RTrim(lsbClass.CheckedItems(i).ToString())

            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the id of a class by name. With duplicate names the last row read wins, and it
    ''' returns 0 when nothing matches or on error.
    ''' </summary>
    Private Function GetClassID(ClassName As String) As Integer
        Dim sSQL As String
        Dim ClassID As Int16
        Dim rsData As SqlDataReader
        Try
            sSQL = "SELECT classID FROM CLASS WHERE ClassName=" & DBText(ClassName)
            rsData = CreateReader(sSQL)
            While rsData.Read
                ClassID = DBGetInteger(rsData("classID"))
            End While
            rsData.Close() : rsData = Nothing
            Return ClassID
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Loads the clicked setup row into the editor and sets lblFeeID, so the next save updates this
    ''' row instead of inserting one.
    ''' </summary>
    Private Sub dgvFeedingFee_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFeedingFee.CellClick
        If dgvFeedingFee.CurrentRow.Cells("id").Value.ToString <> "" Then

            lblFeeID.Text = dgvFeedingFee.CurrentRow.Cells("id").Value.ToString
            Delete.Enabled = True
            Call ClearContent()
            rtbAmount.Text = dgvFeedingFee.CurrentRow.Cells("amount").Value.ToString
            cboTerm.Text = dgvFeedingFee.CurrentRow.Cells("term").Value.ToString
            cboAcademicYear.Text = dgvFeedingFee.CurrentRow.Cells("academicyear").Value.ToString
            ' CheckClasses runs after ClearContent so the row's classes are the only ones checked.
            Call CheckClasses()
        End If
    End Sub

    ''' <summary>
    ''' Returns the editor to insert mode by clearing the fields and the fee id.
    ''' </summary>
    Private Sub tsbNew_Click(sender As Object, e As EventArgs) Handles tsbNew.Click
        Dim EnableButton As Boolean = False
        ClearControlContent()
        lblFeeID.Text = ""


    End Sub
    Private Function DeleteFeeEntry() As Boolean

        If MsgBox("Do you really wish to delete the fee?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then
            ' Returning Nothing from a Boolean function gives False.
            Return Nothing
        Else
            Dim btnsql As String = "DELETE FROM tblFeedingFeeSetupTermly WHERE id = " & DBText(lblFeeID.Text)
            ExecuteSQL(btnsql)

            reloadData()
            dgvFeedingFee.ClearSelection()
            lblFeeID.Text = ""
            tsbNew.Enabled = False

        End If
    End Function
    '--------------------------------------------------------------------------------
    ' Procedure   : GetAcademicYear
    ' Purpose     : Gets academic years from db (Year) and puts them in both academic year comboboxes
    '--------------------------------------------------------------------------------
    Private Sub GetAcademicYear()

        Dim sSQL As String
        cboAcademicYear.Items.Clear()
        cboFindAcademicYear.Items.Clear()

        sSQL = "SELECT DISTINCT academicyear FROM Year"
        Dim rsYear As SqlDataReader = CreateReader(sSQL)
        While rsYear.Read
            cboAcademicYear.Items.Add(rsYear("academicyear").ToString())
            cboFindAcademicYear.Items.Add(rsYear("academicyear").ToString())
        End While
        rsYear.Close() : rsYear = Nothing
        ' Selects the last year only in the editing combo. The search combo is left unselected, so
        ' ShowFees does not run at load. With no years, the index -1 clears the selection.
        cboAcademicYear.SelectedIndex = cboAcademicYear.Items.Count - 1

    End Sub
    ''' <summary>
    ''' Deletes the setup row in lblFeeID, reloads the grid and clears the editor. It then sets
    ''' lblFeeID to the current row of the reloaded grid, so a following save updates that row.
    ''' </summary>
    Private Sub Delete_Click(sender As Object, e As EventArgs) Handles Delete.Click

        If lblFeeID.Text <> String.Empty Then
            If MsgBox("Do want to delete the fee selected", MsgBoxStyle.YesNo, "ElneTec") = vbYes Then
                Dim strSQL As String = "DELETE FROM tblFeedingFeeSetupTermly WHERE ID=" & DBNum(lblFeeID.Text)
                Call DeleteUpdateDataGridView(strSQL)
                Call ClearControlContent()
                lblFeeID.Text = dgvFeedingFee.CurrentRow.Cells("ID").Value.ToString

            End If
        Else
            MsgBox("Select an item  to delete", MsgBoxStyle.OkOnly, "ElneTec")
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim bContinue As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        Try
            If bContinue Then e.HasMorePages = True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the row like a cell click, but it calls ClearControlContent and not CheckClasses, so
    ''' every class ends up unchecked.
    ''' </summary>
    Private Sub dgvFeedingFee_RowHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvFeedingFee.RowHeaderMouseClick
        lblFeeID.Text = dgvFeedingFee.CurrentRow.Cells("id").Value.ToString
        Delete.Enabled = True
        Call ClearControlContent()
        rtbAmount.Text = dgvFeedingFee.CurrentRow.Cells("amount").Value.ToString
        cboTerm.Text = dgvFeedingFee.CurrentRow.Cells("term").Value.ToString
        cboAcademicYear.Text = dgvFeedingFee.CurrentRow.Cells("academicyear").Value.ToString
    End Sub
    Private Sub rtbAmount_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmount.KeyPress
        ' Lets through digits, backspace (8) and one decimal point (46). After "12." has been
        ' typed, a second "." is refused.
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, System.Windows.Forms.RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
   
    ''' <summary>
    ''' Shows the fee viewer modally, then refreshes the grid once it closes.
    ''' </summary>
    Private Sub tsbViewFees_Click(sender As Object, e As EventArgs)
        frmViewFees.ShowDialog()
        Call ShowFees()
    End Sub
    ''' <summary>
    ''' Shows the setup rows for the checked term and the search-combo year, newest id first.
    ''' </summary>
    Private Sub ShowFees()
        Dim Term As String
        If rdoFirst.Checked = True Then
            Term = "FIRST TERM"
        End If
        If rdoSecond.Checked = True Then
            Term = "SECOND TERM"
        End If
        If rdoThird.Checked = True Then
            Term = "THIRD TERM"
        End If

        Dim sSQL = "select * FROM tblFeedingFeeSetupTermly" & " WHERE AcademicYear=" & DBText(cboFindAcademicYear.Text) & " AND Term=" & DBText(Term) & " " & "ORDER BY id DESC"
        GetData(sSQL)
    End Sub

    Private Sub cboFindAcademicYear_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboFindAcademicYear.SelectedIndexChanged
        Call ShowFees()
    End Sub

    ''' <summary>
    ''' Checking another radio raises CheckedChanged on both the old and the new radio, so ShowFees
    ''' runs twice for each switch.
    ''' </summary>
    Private Sub rdoFirst_CheckedChanged(sender As Object, e As EventArgs) Handles rdoFirst.CheckedChanged
        Call ShowFees()
    End Sub

    Private Sub rdoSecond_CheckedChanged(sender As Object, e As EventArgs) Handles rdoSecond.CheckedChanged
        Call ShowFees()
    End Sub

    Private Sub rdoThird_CheckedChanged(sender As Object, e As EventArgs) Handles rdoThird.CheckedChanged
        Call ShowFees()
    End Sub

    ''' <summary>
    ''' Runs the billing steps in the order their shared arrays need: size, load students, match
    ''' fees, write bills, read totals, post totals. ApplyBillToStudents always returns True, so its
    ''' Exit Sub is never taken.
    ''' </summary>
    Private Sub tsbApplyBill_Click(sender As Object, e As EventArgs) Handles tsbApplyBill.Click
        If MsgBoxResult.Yes = MsgBox("Do you really want to apply the feeding fees", MsgBoxStyle.YesNo, "ElneTec") Then
            Call ArrayCount()
            Call GetStudent()
            Call GetStudentFees()
            If Not ApplyBillToStudents() Then Exit Sub
            GetTotalBill()
            UpdateBill()
            MsgBox("Fee successfully applied to all student", MsgBoxStyle.OkOnly, "ElneTec")

        End If


    End Sub

    Private Sub rtbAmount_TextChanged(sender As Object, e As EventArgs) Handles rtbAmount.TextChanged

    End Sub

    Private Sub tsbClone_Click(sender As Object, e As EventArgs) Handles tsbClone.Click

    End Sub
    ''' <summary>
    ''' After the clone dialog confirms with ValDat, copies each grid row into a new setup row for
    ''' the dialog's target year. The term flags become the strings "True" or "False" from the
    ''' dialog's term. Rows are inserted only while lblFeeID is empty.
    ''' </summary>
    Private Function Clone() As Boolean
        Dim bill As String
        frmCloneFee.ShowDialog()
        If frmCloneFee.ValDat = False Then Exit Function
        Try
            For I As Integer = 0 To dgvFeedingFee.Rows.Count - 1
                Dim Fcode As String = IIf(dgvFeedingFee.Rows(I).Cells("feecode").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("feecode").Value)
                Dim Fname As String = IIf(dgvFeedingFee.Rows(I).Cells("fee_name").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("fee_name").Value)
                Dim term1 As String = IIf(frmCloneFee.cboTerm.Text = "FIRST TERM", True, False)
                Dim term2 As String = IIf(frmCloneFee.cboTerm.Text = "SECOND TERM", True, False)
                Dim term3 As String = IIf(frmCloneFee.cboTerm.Text = "THIRD TERM", True, False)
                Dim fee_type As String

                Dim Female As String = IIf(dgvFeedingFee.Rows(I).Cells("Female").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("Female").Value)
                Dim Male As String = IIf(dgvFeedingFee.Rows(I).Cells("Male").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("Male").Value)
                Dim DayStudent As String = IIf(dgvFeedingFee.Rows(I).Cells("DayStudent").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("DayStudent").Value)
                Dim Boarding As String = IIf(dgvFeedingFee.Rows(I).Cells("Boarding").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("Boarding").Value)
                Dim amount As String = IIf(dgvFeedingFee.Rows(I).Cells("amount").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("amount").Value)
                Dim InternationalStudent As String = IIf(dgvFeedingFee.Rows(I).Cells("InternationalStudent").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("InternationalStudent").Value)
                Dim isshow As String = IIf(dgvFeedingFee.Rows(I).Cells("isshow").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("isshow").Value)
                Dim LocalStudent As String = IIf(dgvFeedingFee.Rows(I).Cells("LocalStudent").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("LocalStudent").Value)
                Dim academicyear As String = frmCloneFee.cboToAcademicYrs.Text
                Dim feetype As String = IIf(dgvFeedingFee.Rows(I).Cells("feetype").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("feetype").Value)
                Dim formID As String = IIf(dgvFeedingFee.Rows(I).Cells("formid").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("formid").Value)
                Dim form As String = IIf(dgvFeedingFee.Rows(I).Cells("form").Value.ToString = String.Empty, "", dgvFeedingFee.Rows(I).Cells("form").Value)

                If lblFeeID.Text = String.Empty Then
                    bill = "INSERT INTO tblFeedingFeeSetupTermly (fee_name,amount,feetype,term1,term2,term3,Female,Male,DayStudent,Boarding,isshow,InternationalStudent,LocalStudent,Form,formID,AcademicYear,feecode) " _
                & "VALUES (" & DBText(Fname) & "," & DBText(amount) & "," & DBText(feetype) & "," & DBText(term1) & "," & DBText(term2) & "," _
                & "" & DBText(term3) & "," & DBText(Female) & "," _
                & DBText(Male) & "," & DBText(DayStudent) & "," & DBText(Boarding) & "," & DBText(isshow) & "," & DBText(InternationalStudent) & "," & DBText(LocalStudent) & "," _
                & DBText(form) & "," & DBText(formID) & "," & DBText(academicyear) & "," & DBText(Fcode) & ")"
                    ExecuteSQLReturn(bill)
                End If
            Next
            Me.Cursor = Cursors.Default
            Call reloadData()
            MsgBox("Bill successfully clone", MsgBoxStyle.Information, "ElneTec")
            Return True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            Return False
        End Try
    End Function

    Private Sub lbCheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        Call UncheckPermission(True)
    End Sub

    Private Sub lbkUncheckAll_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        Call UncheckPermission(False)

    End Sub
    ''' <summary>
    ''' Passing True checks every class and False unchecks them all.
    ''' </summary>
    Private Sub UncheckPermission(checkvalue As Boolean)
        Dim i As Integer
        For i = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(i, checkvalue)
        Next i
    End Sub
    Private Sub UncheckAllClasses(checkvalue As Boolean)
        Dim i As Integer
        For i = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(i, checkvalue)
        Next i
    End Sub
    ''' <summary>
    ''' Checks the classes listed in the current row's ClassID. ",5,12" splits into "", "5" and
    ''' "12": the empty entry is skipped, and ids that IndexOf does not find (-1) are ignored.
    ''' </summary>
    Private Sub CheckClasses()

        Dim ClassList As String
        Dim rngList As Array
        Dim i As Integer

        Call UncheckAllClasses(False)
        ClassList = dgvFeedingFee.CurrentRow.Cells("ClassID").Value.ToString
        rngList = ClassList.Split(","c)


        For i = 0 To rngList.Length - 1
            If rngList(i) <> String.Empty Then
                If lsbClass.Items.IndexOf(CInt(rngList(i))) <> -1 Then
                    lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(rngList(i))), True)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds the class list in name order. Each item keeps the class name and its integer id,
    ''' leaving out the rows filtered by isshow and the two listed ids.
    ''' </summary>
    Private Sub GetClass()
        Dim sSQL As String
        Dim rsClass As SqlDataReader
        Try
            Call UncheckAllClasses(False)
            lsbClass.Items.Clear()
            sSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' AND ISSHOW='Yes' ORDER BY CLASSNAME ASC"
            rsClass = CreateReader(sSQL)
            While rsClass.Read
                lsbClass.Items.Add(New ListItemData(CStr(rsClass("classname")), CInt(rsClass("classID"))))
            End While
            rsClass.Close() : rsClass = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
            If Not rsClass Is Nothing Then
                rsClass.Close()
                rsClass = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Fills StudentArray from row 0 in reader order with the ID and class of every student whose
    ''' class and ID are set.
    ''' </summary>
    Private Sub GetStudent()
        Dim sSQL As String
        Dim count As Int16
        Dim rsStudent As SqlDataReader
        Dim StudentID As String

        Try
            Me.Cursor = Cursors.WaitCursor
            sSQL = "SELECT student_ID,Class FROM Student WHERE (Class is not null) AND (student_ID is not null)"
            rsStudent = CreateReader(sSQL)
            While rsStudent.Read
                StudentArray(count, 0) = DBGetText(rsStudent("Student_ID"))
                StudentArray(count, 1) = DBGetText(rsStudent("Class"))
                count = count + 1
            End While
            rsStudent.Close() : rsStudent = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not rsStudent Is Nothing Then
                rsStudent.Close()
                rsStudent = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(body)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the image shown on the grid's new-row placeholder: DefaultNewRowValue returns the add
    ''' icon, so that row does not show the delete image of the column.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class


End Class

' Shows a list of students and their fees in dgvArrears, chosen one of two ways. The first way is
' by payment status (full, part or over payment), read from vw_FeePaymentStatus, with older
' students optionally added from TotalBill. The second way is by academic year and term, through
' tblTempTermPayment, which is cleared and rebuilt on every term load. Each loader clears or
' appends grid rows and adds into four form-level totals, which the calling handler must zero
' first and then writes to the total buttons. A search panel fills lsbStudent, and picking a
' student loads that student's single row. Loader failures are logged, emailed and not rethrown.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Drawing.Printing

''' <summary>
''' Because Option Compare Text is set at the top, every string test here ignores case, for example
''' cboStatus.Text = "Full Payment" and rtbFirstName.Text &lt;&gt; "". cboStatus being enabled or
''' disabled is the flag that decides between status mode and term mode when the class filter
''' changes.
''' </summary>
Public Class frmFullPayment


    ''' <summary>
    ''' Every Catch block writes the exception message and stack trace through this logger before
    ''' sending the same text by SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Built fresh by SetupThePrinting and then used by MyPrintDocument_PrintPage. Printing needs
    ''' SetupThePrinting to have returned True first, or this is still Nothing when a page is drawn.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    Dim TotalPayment As Decimal
    ''' <summary>
    ''' Holds the lsbStudent column header that currently has the two-character "&gt; " or "&lt; "
    ''' prefix. The column-click handler strips exactly two characters from it, so its text must
    ''' always carry such a prefix while it is set.
    ''' </summary>
    Private m_SortingColumn As ColumnHeader
    ''' <summary>
    ''' Filled by GetNumberOnRoll from the text of no_on_roll, converted to Short on assignment.
    ''' </summary>
    Dim NoOnRoll As Short
    ''' <summary>
    ''' Row-number counters that keep their value between calls. This lets old-student rows continue
    ''' the sequence after current-student rows, for example current rows 1 to 3 and then old
    ''' students from 4. Callers reset them to 1 before a new part or over payment load.
    ''' </summary>
    Dim intCounterPartPayment As Integer = 1
    Dim intCounterOverPayment As Integer = 1
    ''' <summary>
    ''' The four running totals are only ever added to by the loaders. GetFeePaymentStatus, the
    ''' cboSelectClass handler and GetTermPayment zero them before loading, otherwise figures from
    ''' the previous view would carry over.
    ''' </summary>
    Dim _TotalBill As Decimal
    Dim _TotalBursary As Decimal
    Dim _TotalPaid As Decimal
    Dim _TotalBalance As Decimal
    Dim selected_term As String
    Dim selected_acadyr As String

    ''' <summary>
    ''' Fills cboacadyear and then both class combos. No grid data is loaded until a status, term or
    ''' student is chosen.
    ''' </summary>
    Private Sub frmFullPayment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = My.Settings.ColorSetting
        GetAcademicYear()
        GetClass()
    End Sub

    ''' <summary>
    ''' Puts the same class list into both combos: cboSelectClass filters the fee grid, and cboClass
    ''' lists a class's students in lsbStudent. There is no Try here, so a database error propagates
    ''' to the Load handler.
    ''' </summary>
    Private Sub GetClass()

        Dim strSQL As String
        Dim rstClass As SqlDataReader

        ' Suspending redraw on both combos while the items are added avoids a repaint per item.
        ' EndUpdate must follow, or the lists stay frozen.
        cboSelectClass.BeginUpdate()
        cboClass.BeginUpdate()

        ' Leaves out the classes with IDs 233 and 234 and any class whose ISSHOW is not 'Yes', and
        ' sorts by name.
        strSQL = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        rstClass = CreateReader(strSQL)

        Do While rstClass.Read()
            cboSelectClass.Items.Add(New ListItemData(rstClass("classname"), rstClass("classID")))
            cboClass.Items.Add(New ListItemData(rstClass("classname"), rstClass("classID")))
        Loop
        rstClass.Close()
        rstClass = Nothing

        cboSelectClass.EndUpdate()
        cboClass.EndUpdate()

    End Sub

    ''' <summary>
    ''' Lists students whose view balance is exactly 0. Any non-empty FilterType adds the class
    ''' filter from cboSelectClass. Rows are numbered from 1 by a local counter. The totals are
    ''' accumulated here and shown by the caller.
    ''' </summary>
    Private Sub GetFullPayment(ByVal FilterType As String)
        ' The grid column order filled below is number, ID, name, class, fee due, paid, bursary,
        ' balance; cells are set by index, so a change to dgvArrears column order breaks every
        ' loader.
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow
        Dim UnitPrice, AmountFee As Decimal
        ' Local counter, so full-payment numbering restarts at 1 on each call, unlike the part and
        ' over payment counters held on the form.
        Dim cnt As Integer = 1

        Try

            ' Clears the grid first. The OldStudents loaders do not clear, which is why they must
            ' run after this kind of loader.
            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance = 0"
            Else
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance = 0 AND class=" & DBCombo(cboSelectClass)
            End If

            rstList = CreateReader(strSQL)

            Do While rstList.Read()

                'get fees due
                AmountFee = DBGetDecimal(rstList("feedue"))

                'get amount paid
                UnitPrice = DBGetDecimal(rstList("AmountPaid"))

                ' CreateCells sizes the new row to dgvArrears' columns so that Cells(0) to
                ' Cells(7) exist. The name is first, middle and last joined by single spaces, so
                ' an empty middle name gives "Ann  Lee" with two spaces.
                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = cnt
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " &
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText(rstList("ClassName"))
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("AmountPaid"))
                    .Cells(6).Value = DBGetDecimal(rstList("bursary"))
                    .Cells(7).Value = DBGetDecimal(rstList("balance"))
                    ' The totals add the same values shown in the row, so the total buttons match
                    ' the visible rows of this load.
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("AmountPaid"))
                    _TotalBursary += DBGetDecimal(rstList("bursary"))
                    _TotalBalance += DBGetDecimal(rstList("balance"))
                End With

                dgvArrears.Rows.Add(DGVRows)

                cnt += 1
                ' These enables sit inside the loop, so they only happen when the query returned
                ' at least one row.
                cboSelectClass.Enabled = True

                tsbPrint.Enabled = True

            Loop
            ' lblSqlText is only updated after the whole read succeeds; on failure it keeps the
            ' previous query text.
            lblSqlText.Text = strSQL
            rstList.Close()
            rstList = Nothing

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            ' rstList is still Nothing if CreateReader itself threw, so the reader is only closed
            ' when it was opened.
            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Appends fully paid old students without clearing the grid and without adding to the totals.
    ''' Balance treats a NULL amountpaid as 0, and the WHERE keeps rows where feedue equals that
    ''' value, so feedue 0 with no payment also counts as fully paid.
    ''' </summary>
    Private Sub GetFullPaymentOldStudents()
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow
        Dim cnt As Integer = 1

        Try

            Me.Cursor = Cursors.WaitCursor

            strSQL = "SELECT OldStudents.firstname, OldStudents.middlenames,OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue,(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END) As Balance FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = OldStudents.student_ID WHERE TotalBill.feedue = CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END"

            rstList = CreateReader(strSQL)

            Do While rstList.Read()


                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = cnt
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " &
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    ' There is no class column in this query, so the class cell gets the fixed
                    ' text "Old Student", and the bursary cell (index 6) is left empty.
                    .Cells(3).Value = DBGetText("Old Student")
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("AmountPaid"))
                    .Cells(7).Value = DBGetDecimal(rstList("Balance"))
                End With

                dgvArrears.Rows.Add(DGVRows)
                cnt += 1

                tsbPrint.Enabled = True
            Loop
            rstList.Close()
            rstList = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Current students still owing (view balance above 0), optionally filtered by class. Numbering
    ''' comes from intCounterPartPayment, which the caller resets, so GetPartPaymentOldStudents can
    ''' continue the same sequence afterwards.
    ''' </summary>
    Private Sub GetPartPayment(ByVal FilterType As String)
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow
        Try

            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance > 0"
            Else
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance > 0 AND class=" & DBCombo(cboSelectClass)
            End If

            rstList = CreateReader(strSQL)

            Do While rstList.Read()

                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = intCounterPartPayment
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " & _
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText(rstList("ClassName"))
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("amountpaid"))
                    .Cells(6).Value = DBGetDecimal(rstList("bursary"))
                    .Cells(7).Value = DBGetDecimal(rstList("balance"))
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("amountpaid"))
                    _TotalBursary += DBGetDecimal(rstList("bursary"))
                    _TotalBalance += DBGetDecimal(rstList("balance"))

                End With

                dgvArrears.Rows.Add(DGVRows)

                intCounterPartPayment += 1
                cboSelectClass.Enabled = True
                tsbPrint.Enabled = True

            Loop
            rstList.Close()
            rstList = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Appends old students whose feedue is greater than the amount paid, with NULL paid treated as
    ''' 0. For example, feedue 1200 and paid 800 gives a row with Balance 400. The totals gain fee,
    ''' paid and balance but no bursary, since the query has none.
    ''' </summary>
    Private Sub GetPartPaymentOldStudents()
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow

        Try

            Me.Cursor = Cursors.WaitCursor

            strSQL = "SELECT OldStudents.firstname, OldStudents.middlenames,OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue,(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END) As Balance FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = OldStudents.student_ID WHERE TotalBill.feedue > CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END"

            rstList = CreateReader(strSQL)

            Do While rstList.Read()
                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = intCounterPartPayment
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " &
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText("Old Student")
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("AmountPaid"))
                    .Cells(7).Value = DBGetDecimal(rstList("Balance"))
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("AmountPaid"))
                    _TotalBalance += DBGetDecimal(rstList("Balance"))
                End With

                dgvArrears.Rows.Add(DGVRows)
                intCounterPartPayment += 1

                tsbPrint.Enabled = True
            Loop
            rstList.Close()
            rstList = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Current students with a negative view balance, that is credit. Cell 7 and _TotalBalance keep
    ''' the negative sign, while the caller's notworking label shows the absolute sum. For balances
    ''' -50 and -30 the button reads -80.00 and notworking reads 80.
    ''' </summary>
    Private Sub GetOverPayment(ByVal FilterType As String)
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow
        Try

            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance < 0"
            Else
                strSQL = "SELECT * FROM vw_FeePaymentStatus WHERE balance < 0 AND class=" & DBCombo(cboSelectClass)
            End If
            rstList = CreateReader(strSQL)

            Do While rstList.Read()

                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = intCounterOverPayment
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " &
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText(rstList("ClassName"))
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("amountpaid"))
                    .Cells(6).Value = DBGetDecimal(rstList("bursary"))
                    .Cells(7).Value = DBGetDecimal(rstList("balance"))
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("amountpaid"))
                    _TotalBursary += DBGetDecimal(rstList("bursary"))
                    _TotalBalance += DBGetDecimal(rstList("balance"))

                End With

                dgvArrears.Rows.Add(DGVRows)
                intCounterOverPayment += 1
                cboSelectClass.Enabled = True
                tsbPrint.Enabled = True

            Loop
            rstList.Close()
            rstList = Nothing
            Me.Cursor = Cursors.Default
            lblSqlText.Text = strSQL
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Appends old students who paid more than feedue. Balance comes out negative here too: feedue
    ''' 500 and paid 650 gives -150, which is added to _TotalBalance as is.
    ''' </summary>
    Private Sub GetOverPaymentOldStudents()
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow

        Try

            Me.Cursor = Cursors.WaitCursor

            strSQL = "SELECT OldStudents.firstname, OldStudents.middlenames,OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue,(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END) As Balance FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = OldStudents.student_ID WHERE TotalBill.feedue < CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END"

            rstList = CreateReader(strSQL)

            Do While rstList.Read()


                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = intCounterOverPayment
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " &
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText("Old Student")
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("AmountPaid"))
                    .Cells(7).Value = DBGetDecimal(rstList("Balance"))
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("AmountPaid"))
                    _TotalBalance += DBGetDecimal(rstList("Balance"))
                End With

                dgvArrears.Rows.Add(DGVRows)
                intCounterOverPayment += 1
                tsbPrint.Enabled = True
            Loop
            rstList.Close()
            rstList = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)

            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If

            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Loads the single student picked in lsbStudent. The inner query groups each TotalBill row
    ''' with the sum of that student's tblStudentCredit amounts as bursary. For example, feedue
    ''' 1000, paid 600 and credits 150 and 50 give bursary 200 and Balance 200. The outer WHERE then
    ''' keeps only the given StudentID.
    ''' </summary>
    Private Sub GetStudentPayment(ByVal StudentID As String)
        Dim strSQL As String
        Dim rstList As SqlDataReader
        Dim DGVRows As DataGridViewRow
        ' intCount starts at the Integer default of 0, so the first row here is numbered 0.
        Dim intCount As Integer
        Try
            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT * FROM (" & _
           " SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS bursary, " & _
           "dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, " & _
           "dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " & _
           " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " & _
           " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL " & _
           "THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance " & _
           "FROM         dbo.TotalBill INNER JOIN dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID " & _
           "FULL OUTER JOIN dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID " & _
           "WHERE     (dbo.TotalBill.studentid <> '') " & _
           "GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, " & _
           "dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " & _
           " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue " & _
            ") d" & _
           " WHERE d.StudentID = " & DBText(StudentID)
            ' The grid is cleared above but the totals are not zeroed in this path, so these
            ' additions land on whatever the last load left.
            rstList = CreateReader(strSQL)
            Do While rstList.Read()
                DGVRows = New DataGridViewRow
                DGVRows.CreateCells(dgvArrears)

                With DGVRows
                    .Cells(0).Value = intCount
                    .Cells(1).Value = DBGetText(rstList("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rstList("FirstName")) & " " & DBGetText(rstList("MiddleNames")) & " " & _
                        DBGetText(rstList("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText(rstList("ClassName"))
                    .Cells(4).Value = DBGetDecimal(rstList("feedue"))
                    .Cells(5).Value = DBGetDecimal(rstList("AmountPaid"))
                    .Cells(6).Value = DBGetDecimal(rstList("bursary"))
                    .Cells(7).Value = DBGetDecimal(rstList("Balance"))
                    _TotalBill += DBGetDecimal(rstList("feedue"))
                    _TotalPaid += DBGetDecimal(rstList("AmountPaid"))
                    _TotalBursary += DBGetDecimal(rstList("bursary"))
                    _TotalBalance += DBGetDecimal(rstList("Balance"))
                End With
                dgvArrears.Rows.Add(DGVRows)
                intCount += 1
                cboSelectClass.Enabled = True
                tsbPrint.Enabled = True
            Loop
            rstList.Close()
            rstList = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            If rstList IsNot Nothing Then
                rstList.Close()
                rstList = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Prepares MyPrintDocument from the user's printer choice and builds the grid printer over
    ''' dgvArrears. It returns False on Cancel, leaving the print document and MyDataGridViewPrinter
    ''' as they were. The dialog allows only whole-document printing, and margins of 40 are in
    ''' hundredths of an inch, the PrintDocument unit.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MessageString As String
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        ' The form caption becomes the chosen status text, and the same Me.Text is passed as the
        ' report title below. The caption changes even if the dialog is then cancelled.
        Me.Text = cboStatus.Text

        If (MyPrintDialog.ShowDialog() <> DialogResult.OK) Then
            Return False

        End If

        MyPrintDocument.DocumentName = "Fees Status"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        'Determine whether to print gridlines.
        Dim PrintGridLines As Boolean = True

        'Determine whether the report will be centered
        Dim CenterReport As Boolean = True

        'Create a new instance of the DataGridViewPrinter object
        'We wil pass to it the DGV that we are going to print, the PrintDocument object for page settings
        'And the title of the report, gridlines and centering specifications
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvArrears, MyPrintDocument, CenterReport, PrintGridLines, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    ''' <summary>
    ''' Opens a preview of MyPrintDocument only after setup succeeds. The preview renders pages by
    ''' raising PrintPage, which needs MyDataGridViewPrinter from setup. The dialog is disposed once
    ''' closed.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (SetupThePrinting()) Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar print button opens ReportBuiltinViewer instead of the PrintDocument path. Tag is
    ''' set before Show so that "FeePaymentStatus" is already in place when the form appears.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ReportBuiltinViewer.Tag = "FeePaymentStatus"
        ReportBuiltinViewer.Show()
    End Sub

    ''' <summary>
    ''' Raised once per page. DrawDataGridView draws the next page and reports whether rows remain;
    ''' setting HasMorePages makes the print system raise this event again for the following page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        'Call the DrawDataGridView function and pass to it the e.Graphics object
        Dim morePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If morePages Then e.HasMorePages = True

    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Lists each distinct academic year once, newest first. The list is not cleared first, so it
    ''' is only meant to run once from Load.
    ''' </summary>
    Private Sub GetAcademicYear()

        Dim strSQL As String
        Dim rstAcadme As SqlDataReader

        strSQL = "SELECT distinct academicyear FROM year ORDER BY academicyear DESC"
        rstAcadme = CreateReader(strSQL)
        Do While rstAcadme.Read
            cboacadyear.Items.Add(CStr(rstAcadme("academicyear")))
        Loop
        rstAcadme.Close()
        rstAcadme = Nothing

    End Sub

    ''' <summary>
    ''' Releases a COM reference and forces a garbage collection in Finally. Any exception from
    ''' ReleaseComObject, such as passing an object that is not a COM object, is swallowed.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Stops the grid from raising its error dialog for formatting and preferred-size errors only;
    ''' every other data error context keeps the default behaviour.
    ''' </summary>
    Private Sub dgvArrears_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

        ' Suppress the following exceptions: Formatting, PreferredSize
        If (e.Context = DataGridViewDataErrorContexts.Formatting Or e.Context = DataGridViewDataErrorContexts.PreferredSize) Then
            e.ThrowException = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads the current view for the chosen class. Unchecking chkShow first raises
    ''' chkShow_CheckedChanged when it was checked, which runs an unfiltered GetFeePaymentStatus.
    ''' The totals are then zeroed here so that reload's sums are discarded before the filtered
    ''' load.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged

        chkShow.Checked = False
        _TotalBill = 0
        _TotalBursary = 0
        _TotalPaid = 0
        _TotalBalance = 0

        ' Enabled cboStatus means status mode. The term combo handler disables cboStatus, which
        ' sends this handler to GetTermPayment instead.
        If cboStatus.Enabled = True Then

            If cboStatus.Text = "Full Payment" Then

                GetFullPayment("Filter")

                ' Every row in a full-payment list has balance 0, so the outstanding label is
                ' simply 0.
                notworking.Text = 0
            End If

            If cboStatus.Text = "Part Payment (Arrears)" Then
                intCounterPartPayment = 1
                GetPartPayment("Filter")
                ' FormatNumber with -1 digits uses the regional default number of decimals.
                ' CalculateTotalBalance reads the grid just filled, not the _TotalBalance field.
                notworking.Text = FormatNumber(CalculateTotalBalance, -1)

            End If

            If cboStatus.Text = "Over Payment (Credit)" Then
                intCounterOverPayment = 1

                GetOverPayment("Filter")

                notworking.Text = FormatNumber(CalculateTotalBalance, -1)
            End If
        ElseIf cboStatus.Enabled = False Then  ' if Status combo is disabled, then Combo Term is active/enabled
            ' GetTermPayment zeroes the totals itself and writes the buttons. The writes below
            ' repeat the same values.
            GetTermPayment("Filter")
        End If

        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)

    End Sub

    ''' <summary>
    ''' Scans colTotalBill with a loop that stops at Rows.Count - 2, leaving out the grid's last
    ''' row. On an exception it logs and returns Nothing, which as a Decimal is 0.
    ''' </summary>
    Private Function CalculateTotalBill() As Decimal
        Dim decTotalAmount As Decimal

        Try

            For intcnt As Integer = 0 To dgvArrears.Rows.Count - 2
                decTotalAmount = Decimal.Add(3, dgvArrears.Rows(intcnt).Cells("colTotalBill").Value)
            Next
            Return decTotalAmount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Sums colBursary for every row but the last. CDec turns an empty cell (Nothing) into 0, so
    ''' old-student rows with no bursary add nothing. For rows 100, 250 and a last row, the result
    ''' is 350.
    ''' </summary>
    Private Function CalculateTotalBursary() As Decimal
        Dim decTotalAmount As Decimal

        Try
            For intcnt As Integer = 0 To dgvArrears.Rows.Count - 2
                decTotalAmount += CDec(dgvArrears.Rows(intcnt).Cells("colBursary").Value)
            Next
            Return decTotalAmount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as the bursary total, over colAmtPaid; it returns 0 after logging any
    ''' conversion error.
    ''' </summary>
    Private Function CalculateTotalAmountPaid() As Decimal
        Dim decTotalAmount As Decimal

        Try
            For intcnt As Integer = 0 To dgvArrears.Rows.Count - 2
                decTotalAmount += CDec(dgvArrears.Rows(intcnt).Cells("colAmtPaid").Value)
            Next
            Return decTotalAmount
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            Return Nothing
        End Try

    End Function


    ''' <summary>
    ''' Sums colBalance for every row but the last and returns the absolute value, so an
    ''' over-payment list shows a positive credit. For example, -50 + -30 = -80 becomes 80. With
    ''' mixed signs, the signs cancel before the absolute value is taken.
    ''' </summary>
    Private Function CalculateTotalBalance() As Decimal
        Dim decTotalAmount As Decimal

        Try
            For intcnt As Integer = 0 To dgvArrears.Rows.Count - 2
                decTotalAmount += CDec(dgvArrears.Rows(intcnt).Cells("colBalance").Value)
            Next
            Return Math.Abs(decTotalAmount)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Clearing the class selection first may raise the cboSelectClass handler. The unfiltered load
    ''' that follows then replaces whatever that handler showed.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        cboSelectClass.SelectedIndex = -1
        chkShow.Enabled = True
        GetFeePaymentStatus()

    End Sub

    ''' <summary>
    ''' A click that also changes the selection runs Populateform from both this handler and the
    ''' SelectedIndexChanged handler, and each run clears the grid before loading.
    ''' </summary>
    Private Sub lsbStudent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.Click
        Populateform()


    End Sub

    ''' <summary>
    ''' Sort indicator logic. The first click on any column sorts ascending and shows "&gt; ". A
    ''' second click on the same column sees "&gt; " and switches to descending "&lt; ", and a third
    ''' click returns to ascending. Clicking a different column strips two characters from the old
    ''' header, then marks the new one ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)
        Dim sort_order As System.Windows.Forms.SortOrder

        ' If the list is not sorted, we will sort in acending order
        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            ' If the list is already sorted, we will toggle the direction
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If


            ' Remove the previous sort indicator
            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        ' Display the new sort order
        m_SortingColumn = new_sorting_column


        If (sort_order = SortOrder.Ascending) Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If


        ' Create a comparer
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' Sort
        lsbStudent.Sort()

    End Sub

    ''' <summary>
    ''' Clears the query label, the outstanding label and two of the total buttons before showing
    ''' one student, since the totals from a status load do not describe this student.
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
    ''' <summary>
    ''' Searches student records by the names in rtbFirstName and rtbLastName.
    ''' </summary>
    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")

    End Sub

    ''' <summary>
    ''' Searches by the ID typed in rtbIndexNo.
    ''' </summary>
    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Enter in the ID box runs the same ID search as the button.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If

    End Sub

    ''' <summary>
    ''' Enter in the first-name box only moves focus on, so the search starts from the last-name
    ''' box.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter in the last-name box runs the name search with whatever both name boxes hold.
    ''' </summary>
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If

    End Sub

    ''' <summary>
    ''' Fills lsbStudent with ID and "First Last" for matching students. In name mode: both boxes
    ''' filled matches on both, only first name filled matches on first name, and every other case,
    ''' including both empty, matches on last name alone.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)

        Dim strSQL As String
        Dim rstLevel As SqlDataReader

        lsbStudent.Items.Clear()

        Try

            ' This ID query is the starting value and is reassigned in both branches below.
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) & "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(rtbLastName.Text) & " ORDER BY student_id"

                End If

            End If

            ' The columns are read by name, so the different column order in the both-names query
            ' does not matter.
            rstLevel = CreateReader(strSQL)

            Do While rstLevel.Read
                Dim itmX As ListViewItem
                itmX = lsbStudent.Items.Add(rstLevel("student_id").ToString)
                itmX.SubItems.Add(rstLevel("FirstName").ToString & " " & rstLevel("LastName").ToString)
            Loop
            ' HasRows tells whether the result set had any rows, even after the loop has consumed
            ' them, so the message appears only for an empty result.
            If Not rstLevel.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            rstLevel.Close()
            rstLevel = Nothing


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            If rstLevel IsNot Nothing Then
                rstLevel.Close()
                rstLevel = Nothing
            End If

        End Try
    End Sub

    ''' <summary>
    ''' Reads no_on_roll for the class in cboSelectClass into the NoOnRoll field; if several rows
    ''' came back, the last one wins.
    ''' </summary>
    Private Function GetNumberOnRoll() As Short
        Dim strSQL As String
        Dim rstClass As SqlDataReader
        Try
            strSQL = "SELECT no_on_roll FROM Class WHERE ClassID=" & DBCombo(cboSelectClass)

            rstClass = CreateReader(strSQL)

            Do While rstClass.Read()
                NoOnRoll = rstClass("no_on_roll").ToString
            Loop
            rstClass.Close()
            rstClass = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            If rstClass IsNot Nothing Then
                rstClass.Close()
                rstClass = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Loads fee rows for each selected list item. GetStudentPayment clears the grid on each call,
    ''' so the grid ends up with the rows of the last selected item.
    ''' </summary>
    Private Sub Populateform()
        Dim lstiItem As ListViewItem

        With lsbStudent.SelectedItems()
            If .Count > 0 Then
                For Each lstiItem In lsbStudent.SelectedItems
                    GetStudentPayment(lstiItem.Text)

                Next

            End If
        End With

    End Sub

    ''' <summary>
    ''' Copies the row's student ID into txtStudent_ID and opens the ledger form tagged
    ''' "FullPayment", so that form can tell which screen opened it. A row with no ID value does
    ''' nothing.
    ''' </summary>
    Private Sub dgvArrears_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvArrears.CellMouseDoubleClick
        ' Mono never raises CellContentDoubleClick; it raises CellMouseDoubleClick as .NET does.
        If dgvArrears.CurrentRow.Cells("colStudentID").Value IsNot Nothing Then
            txtStudent_ID.Text = dgvArrears.CurrentRow.Cells("colStudentID").Value
            frmStudentGeneralLedger.Tag = "FullPayment"
            frmStudentGeneralLedger.Show()
        End If
    End Sub

    ''' <summary>
    ''' Lists a class's students as "First Middle Last", ordered by first name descending, replacing
    ''' the current list. The class value is passed through DBNum into the query.
    ''' </summary>
    Private Sub GetStudentInClass(classname As String)
        lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim rstlevel As SqlDataReader
        Dim itmX As ListViewItem
        Dim cnt As Short

        Try

            strSQL = "SELECT student_id,firstname,lastname,middlenames FROM student WHERE class=" & DBNum(classname) & " ORDER BY FirstName Desc"
            rstlevel = CreateReader(strSQL)

            Do While rstlevel.Read
                itmX = lsbStudent.Items.Add(rstlevel("student_id").ToString)
                itmX.SubItems.Add(rstlevel("FirstName").ToString & " " & rstlevel("middlenames").ToString & " " & rstlevel("LastName").ToString)
                cnt = cnt + 1
            Loop

            rstlevel.Close()
            rstlevel = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If rstlevel IsNot Nothing Then
                rstlevel.Close()
                rstlevel = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The value DBCombo returns for the picked class is handed over as a string, and
    ''' GetStudentInClass puts it into its query through DBNum.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim CLSS As String = DBCombo(cboClass)
        GetStudentInClass(CLSS)
    End Sub

    ''' <summary>
    ''' Toggling the old-students box reruns the current status load so that old-student rows are
    ''' added or dropped.
    ''' </summary>
    Private Sub chkShow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShow.CheckedChanged
        GetFeePaymentStatus()
    End Sub


    ''' <summary>
    ''' Zeroes the totals and runs at most one of three branches, picked by the status text. If no
    ''' status text matches, the buttons show 0.00. Part and over payment reset their counters to 1,
    ''' load current students, and when chkShow is checked append old students numbered on from the
    ''' last current row. Full payment never appends old students here.
    ''' </summary>
    Private Sub GetFeePaymentStatus()
        _TotalBill = 0
        _TotalBursary = 0
        _TotalPaid = 0
        _TotalBalance = 0

        If cboStatus.Text = "Full Payment" Then

            GetFullPayment("")

            notworking.Text = 0
            TotalPayment = 0
        End If

        If cboStatus.Text = "Part Payment (Arrears)" Then
            intCounterPartPayment = 1
            GetPartPayment("")
            If chkShow.Checked = True Then
                GetPartPaymentOldStudents()
            End If

            ' The label is computed from the grid after the old-student rows have been added, so
            ' it covers both sets.
            notworking.Text = FormatNumber(CalculateTotalBalance, -1)
            TotalPayment = 0
        End If

        If cboStatus.Text = "Over Payment (Credit)" Then
            intCounterOverPayment = 1
            GetOverPayment("")
            If chkShow.Checked = True Then
                GetOverPaymentOldStudents()
            End If
            notworking.Text = FormatNumber(CalculateTotalBalance, -1)
            TotalPayment = 0
        End If

        ' Written after all loads so that the buttons include old-student rows where their loader
        ' added them.
        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)
        cboSelectClass.Enabled = True

    End Sub

    ''' <summary>
    ''' Choosing a year enables the term and no-fee controls but only reloads once a term is already
    ''' chosen. The class filter is used only when a class is selected.
    ''' </summary>
    Private Sub cboacadyear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboacadyear.SelectedIndexChanged
        cboterm.Enabled = True
        chkNoFee.Enabled = True

        If cboterm.Text <> String.Empty Then
            If cboSelectClass.SelectedIndex <> -1 Then
                GetTermPayment("Filter")
            Else
                GetTermPayment("")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picking a term disables cboStatus, which switches the class combo handler into term mode,
    ''' and then loads with or without the class filter.
    ''' </summary>
    Private Sub cboterm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboterm.SelectedIndexChanged
        cboStatus.Enabled = False
        cboSelectClass.Enabled = True
        chkNoFee.Enabled = True
        If cboSelectClass.SelectedIndex <> -1 Then
            GetTermPayment("Filter")
        Else
            GetTermPayment("")
        End If
    End Sub

    ''' <summary>
    ''' Term view in four steps. First it finds the term's start and end dates, then copies fees and
    ''' bursaries for those dates into tblTempTermPayment. Next it sums payments made between the
    ''' dates per student and writes them back into the table. Finally it reads the table into
    ''' dgvArrears. The temp table holds only the latest term load.
    ''' </summary>
    Private Sub GetTermPayment(ByVal Filter As String)
        dgvArrears.Rows.Clear()

        Dim strstartdate, strEnddate, strSQL As String
        Dim rst As SqlDataReader
        Dim cnt As Integer = 0
        Dim DgvRows As DataGridViewRow
        _TotalBill = 0
        _TotalBursary = 0
        _TotalPaid = 0
        _TotalBalance = 0
        Dim UnitPrice, AmountFee As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor
            strSQL = "SELECT startdate, enddate FROM year WHERE term = " & DBText(cboterm.Text) & " AND academicyear = " & DBText(cboacadyear.Text)
            rst = CreateReader(strSQL)
            ' If several year rows match, the last one's dates are used. cnt counts them and is
            ' not reset, so with one matching row the grid numbering below starts at 1.
            Do While rst.Read
                strstartdate = DBGetText(rst("startdate"))
                strEnddate = DBGetText(rst("enddate"))
                cnt = cnt + 1
            Loop
            rst.Close()
            rst = Nothing
            ' The table is emptied before the insert, so rows from the previous term or year do
            ' not remain mixed in.
            ExecuteSQL("DELETE FROM tblTempTermPayment")
            strSQL = "INSERT tblTempTermPayment (feedue,bursary,Term,AcademicYear,StudentID,firstname,middlenames,lastname,classname,ID,classID,enddate,startdate) SELECT totalbill,totalbursary,Term,AcademicYear,StudentID,firstname,middlenames,lastname,classname,ID,classID,enddate,startdate FROM vwTotalFeeAndBursary WHERE startDate=" & DBDate(strstartdate) & " AND endDate =" & DBDate(strEnddate)
            ExecuteSQL(strSQL)
            dgvPayment.Rows.Clear()
            ' dgvPayment is used as a buffer: Cells(0) holds the summed payment and Cells(1) the
            ' student ID, read back below through colPaid and colStud_id.
            strSQL = "SELECT StudentID,sum(unitprice) AmtPaid FROM feesPaid WHERE paymentdate BETWEEN " & DBDate(strstartdate) & " and " & DBDate(strEnddate) & " GROUP BY StudentID ORDER BY StudentID"
            rst = CreateReader(strSQL)
            Do While rst.Read
                DgvRows = New DataGridViewRow
                DgvRows.CreateCells(dgvPayment)
                With DgvRows
                    .Cells(0).Value = DBGetDecimal(rst("AmtPaid"))
                    .Cells(1).Value = DBGetText(rst("StudentID"))
                End With
                dgvPayment.Rows.Add(DgvRows)
            Loop
            rst.Close()
            rst = Nothing
            ' Only students with payments in the date range get AmountPaid set; the rest keep
            ' NULL, which is what the no-fee filter below selects. Rows whose ID cell is empty are
            ' skipped.
            For i As Integer = 0 To dgvPayment.RowCount - 1
                If dgvPayment.Rows(i).Cells("colStud_id").Value IsNot Nothing Then
                    Dim amtpaid As Decimal = dgvPayment.Rows(i).Cells("colPaid").Value
                    Dim studID As String = dgvPayment.Rows(i).Cells("colStud_id").Value
                    Dim strUpdate As String = "UPDATE tblTempTermPayment SET AmountPaid=" & DBNum(amtpaid) & " WHERE StudentID=" & DBText(studID)
                    ExecuteSQL(strUpdate)

                End If
            Next

            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor
            ' Filter "" shows every student for the term. "Filter" limits to the class in
            ' cboSelectClass, and with chkNoFee checked also to students who have no payment in
            ' the term.
            If Filter = "" Then
                strSQL = "SELECT * FROM tblTempTermPayment"
            ElseIf Filter = "Filter" Then
                If chkNoFee.Checked = False Then
                    strSQL = "SELECT * FROM tblTempTermPayment WHERE ClassID=" & DBCombo(cboSelectClass)
                Else
                    strSQL = "SELECT * FROM tblTempTermPayment WHERE ClassID=" & DBCombo(cboSelectClass) _
                            & " AND AmountPaid IS NULL"
                End If
            End If
            rst = CreateReader(strSQL)
            Do While rst.Read()
                AmountFee = DBGetDecimal(rst("feedue"))
                UnitPrice = DBGetDecimal(rst("AmountPaid"))
                DgvRows = New DataGridViewRow
                DgvRows.CreateCells(dgvArrears)
                With DgvRows
                    .Cells(0).Value = cnt
                    .Cells(1).Value = DBGetText(rst("StudentID"))
                    .Cells(1).ToolTipText = ("Double click to view details")
                    .Cells(2).Value = DBGetText(rst("FirstName")) & " " & DBGetText(rst("MiddleNames")) & " " &
                        DBGetText(rst("LastName"))
                    .Cells(2).ToolTipText = ("Double click to view details")
                    .Cells(3).Value = DBGetText(rst("ClassName"))
                    .Cells(4).Value = DBGetDecimal(rst("feedue"))
                    .Cells(5).Value = DBGetDecimal(rst("AmountPaid"))
                    .Cells(6).Value = DBGetDecimal(rst("bursary"))
                    ' Balance is |feedue - paid + bursary|. For example, fee 1000, paid 700 and
                    ' bursary 100 give 400; fee 500, paid 600 and bursary 0 give 100, the sign
                    ' being dropped.
                    .Cells(7).Value = Math.Abs((DBGetDecimal(rst("feedue")) - DBGetDecimal(rst("AmountPaid"))) _
                            + (DBGetDecimal(rst("bursary"))))
                    _TotalBill += DBGetDecimal(rst("feedue"))
                    _TotalPaid += DBGetDecimal(rst("AmountPaid"))
                    _TotalBursary += DBGetDecimal(rst("bursary"))
                    ' Adds the cell's already positive balance, so _TotalBalance here is a sum of
                    ' absolute values.
                    _TotalBalance += .Cells(7).Value
                End With
                dgvArrears.Rows.Add(DgvRows)
                cnt = cnt + 1
                cboSelectClass.Enabled = True
            Loop
            rst.Close()
            rst = Nothing
            lblSqlText.Text = strSQL
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errMsg)
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        ' Runs only when the Try finished, since the Catch exits the sub. colBalance already holds
        ' absolute values here, and _TotalBalance is their sum.
        notworking.Text = FormatNumber(CalculateTotalBalance, -1)
        ' Reuses AmountFee for the grid's fee total; the buttons below are written from the
        ' running totals, not from this value.
        AmountFee = CalculateTotalBill()
        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)


    End Sub

    ''' <summary>
    ''' Switches between status mode and term mode. Setting SelectedIndex to -1 raises each combo's
    ''' own handler. For example, clearing cboacadyear re-enables cboterm and chkNoFee, so they must
    ''' be disabled again after that line. In term mode only the year combo is left usable until a
    ''' year is picked.
    ''' </summary>
    Private Sub rdbStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbStatus.CheckedChanged
        If rdbStatus.Checked Then
            cboacadyear.Enabled = False
            cboacadyear.SelectedIndex = -1
            cboterm.Enabled = False
            cboterm.SelectedIndex = -1
            cboSelectClass.Enabled = False
            cboSelectClass.SelectedIndex = -1
            cboStatus.Enabled = True
            cboStatus.SelectedIndex = -1
            chkShow.Enabled = False
            dgvArrears.Columns("colBursary").Width = 100
            chkNoFee.Checked = False
            chkNoFee.Enabled = False
        Else
            chkNoFee.Enabled = False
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
        End If
    End Sub

    ''' <summary>
    ''' Checking reloads the term view limited to the selected class's students with no payment.
    ''' Unchecking clears the student-panel class combo; setting Checked to False again does not
    ''' raise this event again, because the value does not change.
    ''' </summary>
    Private Sub chkNoFee_CheckedChanged(sender As Object, e As EventArgs) Handles chkNoFee.CheckedChanged
        If chkNoFee.Checked Then
            GetTermPayment("Filter")
        Else
            cboClass.SelectedIndex = -1
            chkNoFee.Checked = False
        End If
    End Sub
End Class

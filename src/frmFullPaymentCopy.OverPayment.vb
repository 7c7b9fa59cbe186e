' Loads fee-status lists from SQL Server into the dgvArrears grid, sets up printing of that grid,
' and refreshes the lists when a class is chosen. Each loader builds a query, reads it through
' CreateReader, adds one numbered row per record, and adds the money columns to the shared fields
' _TotalBill, _TotalPaid, _TotalBursary and _TotalBalance. The loaders never reset those totals or
' the shared row counters, so cboSelectClass_SelectedIndexChanged zeroes them before reloading and
' then shows the totals. On any failure a loader logs the error, emails it, closes the reader and
' restores the cursor. Option Compare Text makes the string comparisons here, such as those
' against cboStatus.Text, case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports elneTec.General
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing


Partial Public Class frmFullPaymentCopy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists old students who still owe money, meaning fee due is greater than the amount paid,
    ''' with a null amount paid counted as 0 in both the balance and the filter. For example, feedue
    ''' 500 with amountpaid null gives Balance 500 and the row is included. The grid is not cleared
    ''' first, so rows are appended after any rows already shown, and numbering continues from
    ''' intCounterPartPayment.
    ''' </summary>
    Private Sub GetPartPaymentOldStudents()

        Dim strSqlText As String
        Dim reader As SqlDataReader
        Try

            Me.Cursor = Cursors.WaitCursor

            strSqlText = "SELECT OldStudents.firstname, OldStudents.middlenames," & _
            "OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue," & _
            "(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid " & _
            "ELSE 0 END) As Balance FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = " & _
            "OldStudents.student_ID WHERE TotalBill.feedue > CASE WHEN TotalBill.amountpaid IS NOT " & _
            "NULL THEN TotalBill.amountpaid ELSE 0 END"

            reader = CreateReader(strSqlText)
            Do While reader.Read

                Dim dtrow As DataGridViewRow = New DataGridViewRow()


                dtrow.CreateCells(dgvArrears)

                With dtrow
                    .Cells(0).Value = intCounterPartPayment
                    .Cells(1).Value = DBGetText(reader("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = DBGetText(reader("FirstName")) & " " & DBGetText(reader("MiddleNames")) & " " & DBGetText(reader("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    ' The OldStudents join has no class column, so the class cell holds a fixed
                    ' label instead.
                    .Cells(3).Value = DBGetText("Old Student")
                    .Cells(4).Value = DBGetDecimal(reader("feedue"))
                    .Cells(5).Value = DBGetDecimal(reader("AmountPaid"))
                    ' Cell 6 (bursary) stays empty because this query reads no credits, and
                    ' _TotalBursary is left unchanged.
                    .Cells(7).Value = DBGetDecimal(reader("Balance"))

                    ' These totals keep adding across calls; only the class-change handler sets
                    ' them back to zero.
                    _TotalBill = _TotalBill + DBGetDecimal(reader("feedue"))
                    _TotalPaid = _TotalPaid + DBGetDecimal(reader("AmountPaid"))
                    _TotalBalance = _TotalBalance + DBGetDecimal(reader("Balance"))

                End With

                dgvArrears.Rows.Add(dtrow)

                intCounterPartPayment = intCounterPartPayment + 1
                ' Printing is enabled only after at least one row has been read.
                tsbPrint.Enabled = True

            Loop
            reader.Close()
            reader = Nothing

            ' The query text is shown only when the whole read succeeds; a failure jumps to the
            ' handler below before this line.
            lblSqlText.Text = strSqlText
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' Rows and totals added before the failure are kept, so the grid and totals may be
            ' partial.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrMessage As String
            strErrMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErrMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows every student whose balance is below zero after payments and credits, optionally
    ''' limited to the selected class. The grid is cleared first, but the totals and
    ''' intCounterOverPayment are not reset here, so the caller must reset them.
    ''' </summary>
    Private Sub GetOverPayment(ByVal FilterType As String)

        Dim strSqlText As String
        Dim reader As SqlDataReader
        Try

            dgvArrears.Rows.Clear()

            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                ' Credits from tblStudentCredit are summed per student by the GROUP BY, and
                ' Balance is fee due minus amount paid minus total credit, with nulls treated as
                ' 0. For example, feedue 1000, paid 900 and credits 150 + 50 give 1000 - 900 - 200
                ' = -100, which passes the outer Balance < 0 filter. In SQL a NULL studentid does
                ' not satisfy <> '', so credit rows from the outer join with no matching bill are
                ' dropped.
                strSqlText = "SELECT * FROM ( " &
                "SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) " &
                "ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " &
                "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL " &
                "THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance " &
                "FROM         dbo.TotalBill INNER JOIN dbo.vwStudentClass " &
                "ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN " &
                "dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID " &
                "WHERE     (dbo.TotalBill.studentid <> '') " &
                "GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " &
                "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue ) d " &
                "WHERE d.Balance < 0"
            Else
                ' Any FilterType other than an empty one adds the class condition. The class name
                ' is passed through DBText before it is joined into the query text.
                strSqlText = "SELECT * FROM ( " &
                "SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) " &
                "ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " &
                "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL " &
                "THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance " &
                "FROM         dbo.TotalBill INNER JOIN dbo.vwStudentClass " &
                "ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN " &
                "dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID " &
                "WHERE     (dbo.TotalBill.studentid <> '') " &
                "GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " &
                "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue ) d " &
                "WHERE d.Balance < 0 AND d.ClassName=" & DBText(cboSelectClass.Text)
            End If

            reader = CreateReader(strSqlText)
            Do While reader.Read

                Dim dtrow As DataGridViewRow = New DataGridViewRow()


                dtrow.CreateCells(dgvArrears)

                With dtrow
                    .Cells(0).Value = intCounterOverPayment
                    .Cells(1).Value = DBGetText(reader("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = DBGetText(reader("FirstName")) & " " & DBGetText(reader("MiddleNames")) & " " & DBGetText(reader("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = DBGetText(reader("ClassName"))
                    .Cells(4).Value = DBGetDecimal(reader("feedue"))
                    .Cells(5).Value = DBGetDecimal(reader("AmountPaid"))
                    .Cells(6).Value = DBGetDecimal(reader("bursary"))
                    .Cells(7).Value = DBGetDecimal(reader("Balance"))

                    ' Unlike the old-student loaders, this one also adds to _TotalBursary, because
                    ' its query returns the summed credit.
                    _TotalBill = _TotalBill + DBGetDecimal(reader("feedue"))
                    _TotalPaid = _TotalPaid + DBGetDecimal(reader("AmountPaid"))
                    _TotalBursary = _TotalBursary + DBGetDecimal(reader("bursary"))
                    _TotalBalance = _TotalBalance + DBGetDecimal(reader("Balance"))

                End With

                dgvArrears.Rows.Add(dtrow)

                intCounterOverPayment = intCounterOverPayment + 1
                cboSelectClass.Enabled = True 'control by class after the first load
                tsbPrint.Enabled = True
            Loop
            reader.Close()
            reader = Nothing

            Me.Cursor = Cursors.Default
            lblSqlText.Text = strSqlText

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrMessage As String
            strErrMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErrMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of GetPartPaymentOldStudents with the comparison reversed, so it lists old students
    ''' who paid more than their fee due. For example, feedue 500 and paid 600 give Balance -100. A
    ''' null payment counts as 0, so such a row appears only if feedue is negative. Rows are
    ''' appended without clearing and share intCounterOverPayment with GetOverPayment, so numbering
    ''' continues after a previous over-payment load.
    ''' </summary>
    Private Sub GetOverPaymentOldStudents()

        Dim strSqlText As String
        Dim reader As SqlDataReader
        Try

            Me.Cursor = Cursors.WaitCursor

            strSqlText = "SELECT OldStudents.firstname, OldStudents.middlenames," & _
            "OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue," & _
            "(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid " & _
            "ELSE 0 END) As Balance FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = " & _
            "OldStudents.student_ID WHERE TotalBill.feedue < CASE WHEN TotalBill.amountpaid IS NOT " & _
            "NULL THEN TotalBill.amountpaid ELSE 0 END"

            reader = CreateReader(strSqlText)
            Do While reader.Read

                Dim dtrow As DataGridViewRow = New DataGridViewRow()


                dtrow.CreateCells(dgvArrears)

                With dtrow
                    .Cells(0).Value = intCounterOverPayment
                    .Cells(1).Value = DBGetText(reader("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = DBGetText(reader("FirstName")) & " " & DBGetText(reader("MiddleNames")) & " " & DBGetText(reader("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = DBGetText("Old Student")
                    .Cells(4).Value = DBGetDecimal(reader("feedue"))
                    .Cells(5).Value = DBGetDecimal(reader("AmountPaid"))
                    .Cells(7).Value = DBGetDecimal(reader("Balance"))

                    _TotalBill = _TotalBill + DBGetDecimal(reader("feedue"))
                    _TotalPaid = _TotalPaid + DBGetDecimal(reader("AmountPaid"))
                    _TotalBalance = _TotalBalance + DBGetDecimal(reader("Balance"))

                End With

                dgvArrears.Rows.Add(dtrow)

                intCounterOverPayment = intCounterOverPayment + 1
                tsbPrint.Enabled = True

            Loop
            reader.Close()
            reader = Nothing

            lblSqlText.Text = strSqlText
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrMessage As String
            strErrMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErrMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Shows the single-student view using the same balance calculation as GetOverPayment, but with
    ''' no condition on the sign of the balance. The student therefore appears whether they owe
    ''' money, are in credit or are settled. The grid is cleared, but the totals are still added
    ''' onto whatever values they already hold.
    ''' </summary>
    Private Sub GetStudentPayment(ByVal StudentID As String)

        Dim strSqlText As String
        Dim reader As SqlDataReader
        Dim counter As Integer
        Try

            dgvArrears.Rows.Clear()

            Me.Cursor = Cursors.WaitCursor

            ' The StudentID filter is applied to the outer derived table, so the credit sum is
            ' still worked out for each student before the filter picks one.
            strSqlText = "SELECT * FROM ( " & _
            "SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) " & _
            "ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " & _
            "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " & _
            " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " & _
            " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL " & _
            "THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance " & _
            "FROM         dbo.TotalBill INNER JOIN dbo.vwStudentClass " & _
            "ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN " & _
            "dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID " & _
            "WHERE     (dbo.TotalBill.studentid <> '') " & _
            "GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, " & _
            "dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " & _
            " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue ) d " & _
            "WHERE d.StudentID = " & DBText(StudentID)

            reader = CreateReader(strSqlText)
            Do While reader.Read

                Dim dtrow As DataGridViewRow = New DataGridViewRow()


                dtrow.CreateCells(dgvArrears)

                With dtrow
                    ' Numbering uses the local counter, which starts at the Integer default of 0.
                    ' It does not touch the shared part-payment or over-payment counters.
                    .Cells(0).Value = counter
                    .Cells(1).Value = DBGetText(reader("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = DBGetText(reader("FirstName")) & " " & DBGetText(reader("MiddleNames")) & " " & DBGetText(reader("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = DBGetText(reader("ClassName"))
                    .Cells(4).Value = DBGetDecimal(reader("feedue"))
                    .Cells(5).Value = DBGetDecimal(reader("AmountPaid"))
                    .Cells(6).Value = DBGetDecimal(reader("bursary"))
                    .Cells(7).Value = DBGetDecimal(reader("Balance"))

                    _TotalBill = _TotalBill + DBGetDecimal(reader("feedue"))
                    _TotalPaid = _TotalPaid + DBGetDecimal(reader("AmountPaid"))
                    _TotalBursary = _TotalBursary + DBGetDecimal(reader("bursary"))
                    _TotalBalance = _TotalBalance + DBGetDecimal(reader("Balance"))

                End With

                dgvArrears.Rows.Add(dtrow)

                counter = counter + 1
                cboSelectClass.Enabled = True 'control by class after the first load
                tsbPrint.Enabled = True
            Loop
            reader.Close()
            reader = Nothing


            lblSqlText.Text = strSqlText

            Me.Cursor = Cursors.Default


        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrMessage As String
            strErrMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strErrMessage)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Asks the user for a printer and, if confirmed, configures MyPrintDocument and builds the
    ''' DataGridViewPrinter that the PrintPage handler relies on. It returns False when the dialog
    ''' is cancelled, and in that case the printer is left unchanged.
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
        ' The form caption is set to the current status text and then passed to
        ' DataGridViewPrinter, so it becomes the printed title.
        Me.Text = cboStatus.Text
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Fees Status"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so each edge gets 0.4 inch. They are set after
        ' DefaultPageSettings is replaced, so the printer defaults do not overwrite them.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Define the MyDataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvArrears, MyPrintDocument, True, True, Me.Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True

    End Function

    ''' <summary>
    ''' The preview is shown only when SetupThePrinting succeeded, because the preview renders
    ''' through MyPrintDocument and needs MyDataGridViewPrinter to exist.
    ''' </summary>
    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' The toolbar print button opens the report viewer instead of the grid printer. The Tag is
    ''' assigned before Show, so the report key is already in place when the viewer opens.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ReportBuiltinViewer.Tag = "FeePaymentStatus"
        ReportBuiltinViewer.Show()

    End Sub

    ''' <summary>
    ''' Runs once per page. DrawDataGridView draws the next part of the grid and reports whether
    ''' rows remain.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Call DrawDataGridView to print the DataGridView.
        Dim HasMorePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)

        ' Continue printing in case HasMorePages equals True.
        If HasMorePages = True Then
            ' e.HasMorePages starts out False for each page, so printing stops unless it is set
            ' here.
            e.HasMorePages = True
        End If
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills cboacadyear with each distinct academic year, newest first. Items are appended without
    ''' clearing, and this method has no error handling, so a query failure propagates to its
    ''' caller.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim strSqlText As String
        Dim reader As SqlDataReader
        strSqlText = "SELECT distinct academicyear FROM year ORDER BY academicyear DESC"
        reader = CreateReader(strSqlText)
        Do While reader.Read
            cboacadyear.Items.Add(CStr(reader("academicyear")))
        Loop
        reader.Close()
        reader = Nothing
    End Sub

    ''' <summary>
    ''' Releases a COM object's runtime wrapper and then forces a garbage collection.
    ''' </summary>
    Private Sub releaseObject(ByVal obj As Object)

        Try

            ' ReleaseComObject throws for an argument that is not a COM object. The Catch below
            ' swallows that error, so a bad argument passes silently.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            ' The Finally block runs whether or not the release succeeded, so a collection happens
            ' on every call.
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Silences grid data errors raised while formatting cells or measuring preferred sizes. Errors
    ''' in any other context keep the default behaviour.
    ''' </summary>
    Private Sub dgvArrears_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs)

        If (e.Context = DataGridViewDataErrorContexts.Formatting Or _
            e.Context = DataGridViewDataErrorContexts.PreferredSize) Then

            e.ThrowException = False
        End If

    End Sub

    ''' <summary>
    ''' Reloads the current list for the chosen class. The totals are zeroed first because every
    ''' loader adds onto them, and the totals are shown on the buttons at the end.
    ''' </summary>
    Private Sub cboSelectClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectClass.SelectedIndexChanged
        'to lead good calculations
        chkShow.Checked = False
        ' Without this reset, each class change would add the new class's amounts onto the
        ' previous class's totals.
        _TotalBill = 0.0
        _TotalBursary = 0.0
        _TotalPaid = 0.0
        _TotalBalance = 0.0

        ' When cboStatus is enabled, the status chosen there picks the loader; when it is
        ' disabled, the term-payment view is reloaded instead. Each loader receives "Filter",
        ' which makes it apply the selected class.
        If cboStatus.Enabled Then
            If cboStatus.Text = "Full Payment" Then
                GetFullPayment("Filter")
                ' The Double 0.0 is converted to text when it is assigned to Text.
                notworking.Text = 0.0
            End If
            If cboStatus.Text = "Part Payment (Arrears)" Then
                ' Counters restart at 1 so that the first row of the reloaded list is numbered 1.
                intCounterPartPayment = 1
                GetPartPayment("Filter")
                notworking.Text = FormatNumber(CalculateTotalBalance)
            End If
            If cboStatus.Text = "Over Payment (Credit)" Then
                intCounterOverPayment = 1
                GetOverPayment("Filter")
                notworking.Text = FormatNumber(CalculateTotalBalance)
            End If
        ElseIf Not cboStatus.Enabled Then
            GetTermPayment("Filter")
        End If
        ' Each total is shown with two decimals and digit grouping, so 12345.6 appears as
        ' 12,345.60 under the current culture's separators.
        btnTotalBill.Text = FormatNumber(_TotalBill, 2, , , TriState.True)
        btnTotalPaid.Text = FormatNumber(_TotalPaid, 2, , , TriState.True)
        btnTotalBursary.Text = FormatNumber(_TotalBursary, 2, , , TriState.True)
        btnTotalBalance.Text = FormatNumber(_TotalBalance, 2, , , TriState.True)
    End Sub

End Class

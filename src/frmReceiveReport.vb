' Loads tblReceiveAdvice rows whose ReceivedDate falls between the two date pickers into
' dgvReceivedItems. The search button lists them row by row, and the summary button lists them
' summed per item per day. Both loaders build their SQL by joining in General.DBDate text and
' number grid rows from 1 in cell 0. On any exception they log it, email the message with its
' stack trace, and close the reader. Printing shares MyPrintDocument and MyDataGridViewPrinter.
' SetupThePrinting must run first so the printer is built from the grid as it stands, and
' PrintPage then draws from it until it reports no more pages.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmReceiveReport
    ''' <summary>
    ''' Every catch block writes to this logger before emailing the same text through
    ''' General.SendEmail.
    ''' </summary>
    Dim el As New ErrorLogger()

    ''' <summary>
    ''' Sums quantities per item per day, since ReceivedDate is part of the GROUP BY. Cells are
    ''' filled by position in the detail grid's column order, and cells 6, 7 and 9 stay empty.
    ''' </summary>
    Private Sub GetItemReceivedSummary()
        Dim sSQL As String
        Dim oRds As SqlDataReader = Nothing
        Dim oRow As DataGridViewRow
        ' Serial number for cell 0. It starts at 1 and goes up once per row read, so it follows
        ' the query's ReceivedDate order rather than any table key.
        Dim count2 As Integer = 1

        Try
            ' Both bounds are formatted by General.DBDate and pasted into the SQL text, and
            ' BETWEEN keeps rows on either end date.
            sSQL = "SELECT ReceivedDate,ItemCode,Details,SUM(OrderedQty) OrderedQty,SUM(ReceivedQty) ReceivedQty,SUM(Balance) Balance FROM tblReceiveAdvice " &
                      "WHERE  (ReceivedDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") GROUP BY ItemCode,Details,ReceivedDate  " &
                      "ORDER BY ReceivedDate ASC"
            oRds = General.CreateReader(sSQL)
            While oRds.Read
                oRow = New DataGridViewRow
                ' CreateCells makes one cell per grid column, so writing index 8 needs the grid to
                ' have at least nine columns.
                oRow.CreateCells(dgvReceivedItems)
                With oRow
                    .Cells(0).Value = count2
                    ' The raw value is turned to text with ToString rather than DBGetText, so the
                    ' date shows in the current culture's default format.
                    .Cells(1).Value = oRds("ReceivedDate").ToString
                    .Cells(2).Value = General.DBGetText(oRds("ItemCode"))
                    .Cells(3).Value = General.DBGetText(oRds("Details"))
                    .Cells(4).Value = General.DBGetDecimal(oRds("OrderedQty"))
                    .Cells(5).Value = General.DBGetDecimal(oRds("ReceivedQty"))
                    .Cells(8).Value = General.DBGetDecimal(oRds("Balance"))
                End With
                count2 = count2 + 1
                dgvReceivedItems.Rows.Add(oRow)
            End While
            ' Closing here covers the normal path. The catch block closes the reader again only if
            ' it was opened before the failure.
            oRds.Close()
            oRds = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errMessage)
            ' If CreateReader itself threw, oRds is still Nothing and this skips the Close.
            If oRds Is Nothing = False Then
                oRds.Close()
                oRds = Nothing
            End If
        End Try
    End Sub
    Private Sub GetItemReceived()
        Dim sSQL As String
        Dim oRds As SqlDataReader = Nothing
        Dim oRow As DataGridViewRow
        Dim count2 As Integer = 1

        Try
            ' SELECT * is read by column name below, so costprice, sellingprice and EnteredBy must
            ' exist in the table.
            sSQL = "SELECT * FROM tblReceiveAdvice WHERE  (ReceivedDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY ReceivedDate ASC"
            oRds = General.CreateReader(sSQL)
            While oRds.Read
                oRow = New DataGridViewRow
                oRow.CreateCells(dgvReceivedItems)
                With oRow
                    .Cells(0).Value = count2
                    .Cells(1).Value = oRds("ReceivedDate").ToString
                    .Cells(2).Value = General.DBGetText(oRds("ItemCode"))
                    .Cells(3).Value = General.DBGetText(oRds("Details"))
                    .Cells(4).Value = General.DBGetDecimal(oRds("OrderedQty"))
                    .Cells(5).Value = General.DBGetDecimal(oRds("ReceivedQty"))
                    .Cells(6).Value = General.DBGetDecimal(oRds("costprice"))
                    .Cells(7).Value = General.DBGetDecimal(oRds("sellingprice"))
                    .Cells(8).Value = General.DBGetDecimal(oRds("Balance"))
                    .Cells(9).Value = General.DBGetText(oRds("EnteredBy"))
                End With
                count2 = count2 + 1
                dgvReceivedItems.Rows.Add(oRow)
            End While
            oRds.Close()
            oRds = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errMessage)
            If oRds Is Nothing = False Then
                oRds.Close()
                oRds = Nothing
            End If
        End Try
    End Sub
    Private Sub frmReceiveReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        BackColor = General.Theme
        ' Capping the end picker at today keeps the range from reaching into future dates.
        dtpEndDate.MaxDate = Today
    End Sub
    Private Sub ClearDataGridViewContent()
        Try
            dgvReceivedItems.Visible = True
            ' Rows are cleared only when the grid has any. Afterwards AllowUserToAddRows is set to
            ' True, so the new-row line shows again.
            If dgvReceivedItems.RowCount > 0 Then
                dgvReceivedItems.Rows.Clear()
                dgvReceivedItems.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errMessage)
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing first stops a repeated search from appending to the earlier results.
        ClearDataGridViewContent()
        GetItemReceived()
    End Sub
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

        ' On cancel the callers neither preview nor print, and MyDataGridViewPrinter keeps
        ' whatever it held before.
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Class Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so this is 0.4 inch on each side.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        '-------------------
        'Exporting to multiple pages

        MyDataGridViewPrinter = New DataGridViewPrinter(dgvReceivedItems, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        ' True is returned only after MyDataGridViewPrinter has been rebuilt from the grid's
        ' current rows, which PrintPage relies on.
        Return True
    End Function

    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() = False Then
            Return
        End If

        Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
        MyPrintPreviewDialog.Document = MyPrintDocument
        MyPrintPreviewDialog.ShowDialog()
        ' The preview dialog is disposed once the user closes it.
        MyPrintPreviewDialog.Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then
            MyPrintDocument.Print()
        End If
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' The result decides whether the document raises PrintPage again. True sets HasMorePages,
        ' and False leaves it unset so the job ends.
        Dim MorePagesToPrint As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If MorePagesToPrint Then
            e.HasMorePages = True
        End If
    End Sub
    ''' <summary>
    ''' This stays Nothing until SetupThePrinting succeeds, so PrintPage must not run before that.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub btnSummary_Click(sender As Object, e As EventArgs) Handles btnSummary.Click
        ' This clears rows directly instead of calling ClearDataGridViewContent, so it changes
        ' neither Visible nor AllowUserToAddRows.
        dgvReceivedItems.Rows.Clear()
        GetItemReceivedSummary()
    End Sub
End Class

' Lists the issue records dated between the two pickers in the grid and shows the sum of their
' total prices on a button. A search clears the grid, fills it from one query and then fetches the
' total with a second query, so both follow the same date range. A failure in any step is written
' to the error log and emailed, and any open reader is closed. Print preview first configures the
' form's print document through a dialog, and the PrintPage handler then draws the grid through
' the printer object that setup creates.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Globalization
Public Class frmIssueReport

    Dim el As New ErrorLogger
    ''' <summary>
    ''' Rebuilt by SetupThePrinting each time the dialog is confirmed, and PrintPage relies on it
    ''' having been set.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter

    'Displays the issued items
    Private Sub GetIssuedItem()
        Dim dr As SqlDataReader
        Dim strSQL As String
        ' Serial number for column 0, so the first row returned is numbered 1.
        Dim i As Integer = 1
        Try

            ' BETWEEN keeps rows dated on either bound, and the ascending order makes the serial
            ' numbers follow the issue dates.
            strSQL = "SELECT * FROM tblIssues WHERE  (DateIssued BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ") ORDER BY DateIssued ASC"
            dr = CreateReader(strSQL)
            While dr.Read
                Dim oRow As New DataGridViewRow
                ' CreateCells shapes the row to dgvIssued's columns, so indexes 0 to 9 need the
                ' grid to have at least ten columns in this order.
                oRow.CreateCells(dgvIssued)
                With oRow
                    .Cells(0).Value = i
                    .Cells(1).Value = dr("DateIssued")
                    .Cells(2).Value = DBGetText(dr("ReceiptNo"))
                    .Cells(3).Value = DBGetText(dr("EnteredBy"))
                    .Cells(4).Value = DBGetText(dr("IssueTo"))
                    .Cells(5).Value = DBGetText(dr("Article"))
                    .Cells(6).Value = DBGetDecimal(dr("Qty"))
                    .Cells(7).Value = DBGetDecimal(dr("UnitPrice"))
                    .Cells(8).Value = DBGetDecimal(dr("Discount"))
                    .Cells(9).Value = DBGetDecimal(dr("TotalPrice"))
                End With
                i += 1
                dgvIssued.Rows.Add(oRow)
            End While
            dr.Close() : dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(msg)
            ' If CreateReader throws, dr is never assigned, so the check skips Close.
            If Not IsNothing(dr) Then dr.Close() : dr = Nothing
        End Try
    End Sub


    'Displays the total price
    Private Sub GetTotalRevenue()
        Dim dr As SqlDataReader
        Dim strSQL As String
        Try
            strSQL = "SELECT SUM(TotalPrice) AS TotalRevenue FROM tblIssues WHERE (DateIssued BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ")"
            dr = CreateReader(strSQL)
            ' SUM without GROUP BY yields one row, so this body runs once.
            While dr.Read
                ' SUM returns NULL when no row falls in the range, and that reads as an empty
                ' string here. In that case the button shows a zero total.
                If dr("TotalRevenue").ToString <> String.Empty Then
                    ' The "N" format under the invariant culture gives, for example, 1234.5 as
                    ' "1,234.50".
                    btnTotalRevenue.Text = CDbl(dr("TotalRevenue")).ToString("N", CultureInfo.InvariantCulture)
                Else
                    btnTotalRevenue.Text = 0.0R.ToString("N", CultureInfo.InvariantCulture)
                End If
            End While
            dr.Close() : dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(msg)
            If Not IsNothing(dr) Then dr.Close() : dr = Nothing
        End Try
    End Sub

    Private Sub frmIssueReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Only the end date is capped at today, so the start date can still be set later than the
        ' end, and then both queries find nothing.
        dtpEndDate.MaxDate = Today
    End Sub

    'clear datagrid
    Private Sub ClearDataGridViewContent()
        Try
            dgvIssued.Visible = True
            If dgvIssued.RowCount > 0 Then
                dgvIssued.Rows.Clear()
                dgvIssued.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim msg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(msg)
        End Try
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing first keeps a new search from appending its rows below those of the previous
        ' one.
        ClearDataGridViewContent()
        GetIssuedItem()
        GetTotalRevenue()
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

        ' If the dialog is cancelled, the print document and the grid printer keep their earlier
        ' settings and no preview opens.
        If MyPrintDialog.ShowDialog() <> DialogResult.OK Then Return False

        MyPrintDocument.DocumentName = "Issue Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Printing margins are in hundredths of an inch, so each edge gets 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Printing.Margins(40, 40, 40, 40)

        ' The header uses the form caption in bold 12-point Tahoma and is drawn in black.
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvIssued, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function


    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog
            MyPrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            ' The dialog is modal, so Dispose runs only after the user closes the preview.
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        ' This button opens a separate viewer and uses neither the grid nor the print document.
        ReportBuiltinViewer.Tag = "SalesReport"
        ReportBuiltinViewer.Show()
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage

        ' Each PrintPage call draws the next page, and its return value says whether rows remain;
        ' passing True to e.HasMorePages makes the document raise PrintPage again.
        Dim HasMorePages As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)

        If HasMorePages = True Then e.HasMorePages = True
    End Sub

End Class

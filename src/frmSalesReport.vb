' Lists the sales made between two picked dates, with a total. A search clears the grid, then sums
' TotalCost for the range into btnTotalRevenue's text, then adds one numbered row per sale and a
' final total row that copies that text, so the revenue query must run before the row query. Print
' preview builds a DataGridViewPrinter over the filled grid, and the page event draws the grid
' page by page. The print button opens a separate viewer instead. Errors are logged, emailed and
' swallowed.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmSalesReport
    ''' <summary>
    ''' Shared by every Catch block to log a failure before it is emailed.
    ''' </summary>
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Built anew by SetupThePrinting on each preview and read by the PrintPage handler, so it is
    ''' Nothing until setup has run once.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub GetSales()
        Dim dr As SqlDataReader = Nothing
        Try
            ' Running row number for the first column, starting at 1 for the earliest sale.
            Dim n As Integer = 1
            ' Ordering by DateOfSale makes the numbering follow date order, and BETWEEN includes
            ' both end dates.
            Dim strSQL As String = "SELECT * FROM Sales WHERE  (DateOfSale BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY DateOfSale ASC"
            dr = General.CreateReader(strSQL)
            
            While dr.Read
                Dim objNewRow As New DataGridViewRow
                objNewRow.CreateCells(dgvSales)

                With objNewRow
                    ' Cells are filled by position, so the grid's column order must match this
                    ' layout of eight columns.
                    .Cells(0).Value = n
                    .Cells(1).Value = dr.Item("DateOfSale")
                    .Cells(2).Value = General.DBGetText(dr.Item("ReceiptNo"))
                    .Cells(3).Value = General.DBGetText(dr.Item("CustomerName"))
                    .Cells(4).Value = General.DBGetText(dr.Item("ItemName"))
                    .Cells(5).Value = General.DBGetText(dr.Item("Quantity"))
                    .Cells(6).Value = General.DBGetText(dr.Item("UnitPrice"))
                    ' TotalCost goes through the decimal helper, while the other fields are stored
                    ' as text.
                    .Cells(7).Value = General.DBGetDecimal(dr.Item("TotalCost"))
                End With

                n = n + 1
                dgvSales.Rows.Add(objNewRow)
            End While
            ' The reader is closed before the total row is added. When no sale matched, the grid
            ' shows only the total row.
            dr.Close()
            dr = Nothing
            Dim objNewTotalRow As New DataGridViewRow
            objNewTotalRow.CreateCells(dgvSales)
            With objNewTotalRow
                .Cells(0).Value = ""
                .Cells(1).Value = ""
                .Cells(2).Value = ""
                .Cells(3).Value = ""
                .Cells(4).Value = ""
                .Cells(5).Value = ""
                .Cells(6).Value = "Total Sales"
                ' Depends on GetTotalRevenue having already run for the same range. With no
                ' matching sales this text is empty.
                .Cells(7).Value = btnTotalRevenue.Text
            End With
            dgvSales.Rows.Add(objNewTotalRow)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim s As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(s)
            ' Frees the reader when reading fails partway through. Rows already added stay in the
            ' grid.
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    Private Sub GetTotalRevenue()
        Dim dr As SqlDataReader = Nothing
        Try
            ' Cleared first so that an empty range or a failed query leaves the total blank
            ' instead of showing the previous search's sum.
            btnTotalRevenue.Text = String.Empty
            Dim strSQL As String = "SELECT SUM(TotalCost) AS TotalRevenue FROM Sales WHERE (DateOfSale BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ")"
            dr = General.CreateReader(strSQL)
            While dr.Read
                ' SUM yields NULL when no rows match, which gives an empty string here and leaves
                ' the text blank.
                If Not dr.Item("TotalRevenue").ToString() = String.Empty Then
                    ' "N" with the invariant culture turns 1234.5 into 1,234.50 whatever the
                    ' machine's regional settings are.
                    btnTotalRevenue.Text = CDbl(dr.Item("TotalRevenue")).ToString("N", System.Globalization.CultureInfo.InvariantCulture)
                End If
            End While
            dr.Close()
            dr = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim s As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(s)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub frmSalesReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Stops the end date from being set after today.
        dtpEndDate.MaxDate = Today

    End Sub
    Private Sub ClearDataGridViewContent()
        Try
            dgvSales.Visible = True
            If dgvSales.RowCount > 0 Then
                dgvSales.Rows.Clear()
                dgvSales.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim s As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(s)
        End Try
    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ClearDataGridViewContent()
        GetTotalRevenue()
        GetSales()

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

        ' On cancel the dialog is disposed and False is returned, so the preview is skipped.
        If (MyPrintDialog.ShowDialog <> System.Windows.Forms.DialogResult.OK) Then
            MyPrintDialog.Dispose()
            Return False
        End If

        MyPrintDocument.DocumentName = "Class Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Set after the printer's default page settings are copied, so these 40-unit margins
        ' replace the printer's own.
        MyPrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(40, 40, 40, 40)
        MyPrintDialog.Dispose()

        MyDataGridViewPrinter = New DataGridViewPrinter(dgvSales, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function
    Private Sub btnPrintPreview_Click(sender As Object, e As EventArgs) Handles tsbPrintPreview.Click
        If Not SetupThePrinting() Then Return
        Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
        MyPrintPreviewDialog.Document = MyPrintDocument
        MyPrintPreviewDialog.ShowDialog()
        MyPrintPreviewDialog.Dispose()

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles tsbPrint.Click
        ReportBuiltinViewer.Tag = "SalesReport"
        ReportBuiltinViewer.Show()
    End Sub

    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' A True result requests another page. Otherwise HasMorePages keeps its False default and
        ' the job ends.
        Dim bContinue As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If bContinue Then e.HasMorePages = True

    End Sub

End Class

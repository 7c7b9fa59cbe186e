' Loads the rows of the vwIssuedStockLeft view into the dgvIssued grid when the form opens, and
' prints or previews that grid. On load, the grid is cleared first and then refilled with a
' running number, item code, name and quantity for each record. Print and preview both call
' SetupThePrinting first, which takes printer settings from a dialog and builds the
' DataGridViewPrinter that the PrintPage handler draws from. Load errors are logged and emailed,
' not shown to the user.
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Public Class frmIssuedStockLeft
    Dim el As New ErrorLogger

    Private Sub GetIssuedItem()
        Dim Str As String
        Dim SQLRead As SqlDataReader = Nothing
        ' The counter starts at 1, so the first column numbers rows 1, 2, 3 in ItemName order
        ' rather than showing any stored key.
        Dim ctr As Integer = 1
        Try
            Str = "SELECT * FROM vwIssuedStockLeft ORDER BY ItemName ASC"
            SQLRead = CreateReader(Str)
            While SQLRead.Read
                Dim newRow As New DataGridViewRow()
                ' CreateCells gives the row the grid's column layout, so cell indexes 0 to 3 map
                ' to the grid's first four columns.
                newRow.CreateCells(dgvIssued)

                With newRow
                    .Cells(0).Value = ctr
                    .Cells(1).Value = DBGetText(SQLRead("ItemCode"))
                    .Cells(2).Value = DBGetText(SQLRead("ItemName"))
                    .Cells(3).Value = DBGetText(SQLRead("Qty"))

                End With

                ctr += 1
                'Add row
                dgvIssued.Rows.Add(newRow)
            End While
            SQLRead.Close()
            SQLRead = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMessage As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(errorMessage)
            ' The reader is still Nothing if CreateReader itself threw, so this check avoids a
            ' second exception inside the handler.
            If SQLRead IsNot Nothing Then
                SQLRead.Close()
                SQLRead = Nothing
            End If
        End Try
    End Sub


    Private Sub frmIssueStockLeft_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

    Private Sub ClearDataGridViewContent()
        Try
            Me.dgvIssued.Visible = True
            ' The new-row setting is only changed when there were rows to clear.
            If dgvIssued.RowCount > 0 Then
                dgvIssued.Rows.Clear()
                dgvIssued.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMessage As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(errorMessage)
        End Try

    End Sub

    Private Sub LoadIssuedItems(sender As Object, e As EventArgs) Handles MyBase.Load
        ClearDataGridViewContent()
        GetIssuedItem()
    End Sub

    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()
        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False

        ' If the dialog is cancelled, neither printing nor preview runs, and MyDataGridViewPrinter
        ' keeps whatever it held before.
        If MyPrintDialog.ShowDialog <> DialogResult.OK Then
            Return False
        End If

        MyPrintDocument.DocumentName = "Issue Report"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are given in hundredths of an inch, so each edge gets 0.4 inch.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' A new printer object is built on every successful setup, using the form's caption, bold
        ' 12-point Tahoma and black.
        MyDataGridViewPrinter = New DataGridViewPrinter(Me.dgvIssued, MyPrintDocument, False, True, Me.Text, New Font("Tahoma", 12, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintPreviewDialog.Document = MyPrintDocument
            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        If SetupThePrinting() Then MyPrintDocument.Print()
    End Sub


    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Setting HasMorePages makes the document raise PrintPage again for the next page. When it
        ' is left False, the print job ends.
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
        If more = True Then
            e.HasMorePages = True
        End If
    End Sub
End Class

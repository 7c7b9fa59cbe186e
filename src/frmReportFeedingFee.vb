' Lists the fee payments in a chosen date range, fills a grid with them, shows their total and
' prints the grid. The form's Tag picks the source: "Feeding" reads feeding payments, and any
' other value reads transportation payments. Search clears the grid and then loads it again.
' Printing first runs a print dialog that builds the grid printer. The preview then calls the page
' handler, which draws each page through that printer. On a load failure the error is logged and
' emailed, and the grid and total are reset.
Option Compare Text

Imports System.Drawing.Printing
Imports DataGridViewAutoFilter

Public Class frmReportFeedingFee
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Set only in SetupThePrinting and read by the PrintPage handler, so it must exist before any
    ''' page is drawn.
    ''' </summary>
    Dim MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub GetDailyCash()
        Dim GrandCash As Decimal
        Dim SQL As String
        Dim rsCash As SqlClient.SqlDataReader = Nothing
        Dim i As Integer = 1
        Try

            ' Option Compare Text makes this comparison case-insensitive.
            If Tag = "Feeding" Then
                ' BETWEEN includes both end dates, which are formatted by General.DBDate and
                ' joined straight into the query text.
                SQL = "Select * From tblFeedingFeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY PaidDate ASC"

            Else

                SQL = "Select * From tblTransportationFeePaid WHERE  (PaidDate BETWEEN " & General.DBDate(dtpStartDate.Value) & " AND " & General.DBDate(dtpEndDate.Value) & ") ORDER BY PaidDate ASC"
            End If

            ' Puts the executed query on the form.
            lblSqlText.Text = SQL

            rsCash = General.CreateReader(SQL)

            ' Printing stays disabled unless the loop reads at least one row.
            btnPrint.Enabled = False
            Do While rsCash.Read
                btnPrint.Enabled = True
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)

                With row
                    ' Insert Data into Cells Inside a Row
                    .Cells(0).Value = i
                    ' Column order here must match the grid's column order, because cells are set
                    ' by index.
                    .Cells(1).Value = rsCash("PaidDate")
                    .Cells(2).Value = General.DBGetText(rsCash("StudentID"))
                    .Cells(3).Value = General.DBGetText(rsCash("StudentName"))
                    .Cells(4).Value = General.DBGetText(rsCash("ClassName"))
                    .Cells(5).Value = General.DBGetText(rsCash("Narration"))
                    .Cells(6).Value = General.DBGetDecimal(rsCash("FeeAmt"))
                    .Cells(7).Value = General.DBGetText(rsCash("Term"))
                    .Cells(8).Value = General.DBGetText(rsCash("AcademicYear"))
                    .Cells(9).Value = General.DBGetText(rsCash("ReceivedBy"))

                    ' Keeps a running sum of the fee column; for example, fees of 10.50 and 4 give
                    ' 14.5.
                    GrandCash += Val(.Cells(6).Value)


                End With
                i += 1
                dgvGeneralLedger.Rows.Add(row)
            Loop
            rsCash.Close()
            rsCash = Nothing

            btnTotalCash.Text = "Total Amount: GHC: " & GrandCash

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Msg)
            If rsCash IsNot Nothing Then
                rsCash.Close()
                rsCash = Nothing
            End If
            ' Removes any rows added before the failure, so a partial list is never shown with a
            ' zero total.
            ClearDataGridViewContent()
            btnPrint.Enabled = False
            btnTotalCash.Text = "Total Amount: GHC: 0"
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)


        End Try
    End Sub


    Private Sub frmReportFeedingFee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = General.Theme
        ' Only the end date is capped at today.
        dtpEndDate.MaxDate = Today

        If Tag = "Feeding" Then
            Text = "Feeding Fee Report"
        Else
            Text = "Transportation Fee Report"
        End If
    End Sub

    Private Sub ClearDataGridViewContent()

        Try
            dgvGeneralLedger.Visible = True

            ' Rows are cleared only when some exist.
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Msg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Msg)

        End Try
    End Sub


    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing first stops a new search from appending to the previous results.
        ClearDataGridViewContent()
        GetDailyCash()
    End Sub

    Private Sub MyPrintDocument_PrintPage(sender As Object, e As PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        ' Returns true while pages remain, so the preview keeps raising this event until the whole
        ' grid is drawn.
        e.HasMorePages = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)
    End Sub
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' The preview opens only if the user confirmed the print dialog.
        If SetupThePrinting() Then
            Dim MyPrintDialog As PrintPreviewDialog = New PrintingPreviewDialog()
            MyPrintDialog.Document = MyPrintDocument
            MyPrintDialog.ShowDialog()
        End If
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

        ' On cancel, the earlier printer settings and grid printer are kept.
        If MyPrintDialog.ShowDialog <> DialogResult.OK Then
            Return False
        End If

        ' This name is used for both report types.
        MyPrintDocument.DocumentName = "Feeding Fee Statement"
        MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
        MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
        ' Margins are in hundredths of an inch, so this sets 0.4 inch on every side.
        MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

        ' Define the MyDataGridView DataGridViewPrinter
        MyDataGridViewPrinter = New DataGridViewPrinter(dgvGeneralLedger, MyPrintDocument, True, True, Text, New Font("Tahoma", 14, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)

        Return True
    End Function
End Class

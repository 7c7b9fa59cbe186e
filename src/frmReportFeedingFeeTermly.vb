' Lists the fee payments made between two picked dates in a grid and shows their total. The form's
' Tag decides the source: "Feeding" reads feeding payments and any other value reads transport
' payments. Search clears the grid and then refills it row by row from a data reader. Print is
' enabled only after at least one row has been read, and it hands the viewer a tag that matches
' the form's mode.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmReportFeedingFeeTermly

    Private el As New ErrorLogger
    Private MyDataGridViewPrinter As DataGridViewPrinter

    Private Sub GetDailyCash()

        Dim rd As SqlDataReader = Nothing

        Try

            Dim SQL As String
            ' Any Tag other than "Feeding" falls through to the transport payments table.
            If Me.Tag = "Feeding" Then
                SQL = "Select * From tblFeedingFeesPaid WHERE  " & _
              " (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ")" & _
              " ORDER BY PaymentDate ASC"
            Else
                SQL = "Select * From tblTransportFeesPaid WHERE  " & _
              " (PaymentDate BETWEEN " & DBDate(dtpStartDate.Value) & " AND " & DBDate(dtpEndDate.Value) & ")" & _
              " ORDER BY PaymentDate ASC"
            End If

            ' The built query is shown in a label on the form.
            lblSqlText.Text = SQL

            rd = CreateReader(SQL)
            'Index
            Dim counter As Integer = 1
            Dim totalAmount As Decimal
            ' Print starts disabled and is turned on by the first row read, so an empty date range
            ' leaves it off.
            btnPrint.Enabled = False
            Do While rd.Read
                btnPrint.Enabled = True
                Dim row As New DataGridViewRow
                row.CreateCells(dgvGeneralLedger)


                With row
                    .Cells(0).Value = counter
                    .Cells(1).Value = rd.Item("PaymentDate")
                    .Cells(2).Value = DBGetText(rd.Item("StudentID"))
                    .Cells(3).Value = DBGetText(rd.Item("Receivedfrom"))
                    .Cells(4).Value = DBGetText(rd.Item("ClassName"))
                    .Cells(5).Value = DBGetText(rd.Item("Itemname"))
                    .Cells(6).Value = DBGetDecimal(rd.Item("unitprice"))
                    .Cells(7).Value = DBGetText(rd.Item("ReceivedBy"))

                    ' The total is summed from the unit price already put in cell 6, so two rows
                    ' of 5.00 and 7.50 give 12.50.
                    totalAmount += Val(row.Cells(6).Value)
                End With

                counter += 1
                dgvGeneralLedger.Rows.Add(row)
            Loop

            rd.Close()
            rd = Nothing

            btnTotalCash.Text = "Total Amount: GHC: " & totalAmount

        Catch ex As Exception
            ' On any failure the error is logged and emailed, the reader is closed if it was
            ' opened, and the grid, Print button and total are reset before the message is shown.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errEmail = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errEmail)
            If Not rd Is Nothing Then
                rd.Close()
                rd = Nothing
            End If
            ClearDataGridViewContent()
            btnPrint.Enabled = False
            btnTotalCash.Text = "Total Amount: GHC: 0"
            MessageBox.Show(ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub frmReportFeedingFeeTermly_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' Capping the end date at today stops the range from reaching into the future.
        dtpEndDate.MaxDate = Today()

        If Me.Tag = "Feeding" Then
            Me.Text = "Feeding Fee Report"
        Else
            Me.Text = "Transportation Fee Report"
        End If

    End Sub
    Private Sub ClearDataGridViewContent()

        Try


            dgvGeneralLedger.Visible = True
            'clear dgvGeneralLedger
            If dgvGeneralLedger.RowCount > 0 Then
                dgvGeneralLedger.Rows.Clear()
                dgvGeneralLedger.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errEmail = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errEmail)
        End Try


    End Sub
    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        ' Clearing first keeps a repeated search from adding its rows under the previous results.
        ClearDataGridViewContent()
        GetDailyCash()
    End Sub

    Private Sub btnPrint_Click_1(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' The viewer's Tag is set to match this form's mode before it is shown.
        If Me.Tag = "Feeding" Then
            ReportBuiltinViewer.Tag = "FeedingFeeReceived"
        Else
            ReportBuiltinViewer.Tag = "TransportationFeeReceived"
        End If

        ReportBuiltinViewer.Show()
    End Sub



End Class

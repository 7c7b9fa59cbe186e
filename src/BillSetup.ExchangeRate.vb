' Closing the form blanks the fee label and clears its controls, while GetExchangeRate reads the
' exchange rate table into a decimal.
Imports System.Data.SqlClient
Partial Public Class BillSetup
    Inherits System.Windows.Forms.Form

    Private WithEvents MyPrintDocument As Printing.PrintDocument

    Private Sub BillSetup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        lblFeeID.Text = ""
        ClearControlContent()
    End Sub

    Private Function GetExchangeRate() As Decimal
        Dim str As String = "SELECT ExchangeRate FROM tblExchangeRate"
        Dim obj As Object
        Dim rd As SqlDataReader = CreateReader(str)
        Dim Rate As Decimal
        ' Each row overwrites Rate, so the last row read wins; with no rows, Rate keeps its
        ' default of zero.
        While rd.Read = True
            obj = rd.Item("ExchangeRate")
            Rate = DBGetDecimal(obj)
        End While
        rd.Close()
        rd = Nothing
        Return Rate
    End Function
End Class

' Loads lookup values for the monthly bill setup form from the database: the exchange rate, the
' academic term of the selected month and year, and the id of the Ghanaian nationality. Each query
' opens a reader through CreateReader and closes it after reading every row. The term and
' nationality lookups log any failure, close the reader and email the error text instead of
' throwing. Term1 to Term3, TermText and Ghanaian are form-level fields that these methods set.
Imports System.Data.SqlClient
Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

    Private Sub BillSetup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
        lblFeeID.Text = "" : ClearControlContent()
    End Sub
    ''' <summary>
    ''' Returns the ExchangeRate of the last row read, or 0 when the table is empty. Errors are not
    ''' caught here and reach the caller.
    ''' </summary>
    Private Function GetExchangeRate() As Decimal
        Dim SQL As String
        SQL = "SELECT ExchangeRate FROM tblExchangeRate" : Dim rd As SqlDataReader = CreateReader(SQL) : Dim ExchangeRate As Decimal
        While rd.Read
            ExchangeRate = DBGetDecimal(rd.Item("ExchangeRate"))
        End While : rd.Close() : rd = Nothing
        Return ExchangeRate
    End Function
    Private Sub GetTermInformation()
        Dim rd As SqlDataReader = Nothing
        Try
            ' The month and year text go through DBText before being joined into the query.
            Dim SQL As String : SQL = "SELECT term1,term2,term3 FROM otherfees WHERE BillMonth=" & DBText(cboSearchMonth.Text) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text) : rd = CreateReader(SQL)
            ' Term1 to Term3, the term buttons and TermText are cleared before reading, so that a
            ' month and year with no matching row shows no term. If several rows match, the last
            ' row read wins.
            Term1 = False : Term2 = False : Term3 = False : TermText = ""
            rdoFirst.Checked = False : rdoSecond.Checked = False : rdoThird.Checked = False
            While rd.Read
                Term1 = DBGetInteger(rd.Item("term1"))
                Term2 = DBGetInteger(rd.Item("term2"))
                Term3 = DBGetInteger(rd.Item("term3"))
            End While : rd.Close() : rd = Nothing
            ' The checks run first, second, third, so when several flags are set the last one sets
            ' TermText. For example, term1 and term3 both set gives "THIRD TERM".
            If Term1 = True Then rdoFirst.Checked = True : TermText = "FIRST TERM" Else Term1 = False
            If Term2 = True Then rdoSecond.Checked = True : TermText = "SECOND TERM" Else Term2 = False
            If Term3 = True Then rdoThird.Checked = True : TermText = "THIRD TERM" Else Term3 = False
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            Dim message As String : message = ex.Message & vbNewLine + ex.StackTrace + vbNewLine + "Error" : SendEmail(message)
        End Try
    End Sub
    Private Sub GetNationality()
        Dim rd As SqlDataReader = Nothing
        Try
            ' With no matching row, Ghanaian keeps its previous value. With several rows, the last
            ' id wins.
            Dim SQL As String = "SELECT id FROM tblNationality WHERE Nationality='Ghanaian'"
            rd = CreateReader(SQL)
            While rd.Read
                Ghanaian = DBGetInteger(rd.Item("id"))
            End While : rd.Close() : rd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not rd Is Nothing Then rd.Close() : rd = Nothing
            Dim message As String : message = ex.Message & vbNewLine + ex.StackTrace + vbNewLine + "Error" : SendEmail(message)
        End Try
    End Sub

End Class

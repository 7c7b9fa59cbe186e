Option Compare Text

Public Class frmCloseTrans
    ''' <summary>
    ''' Each row holds an item code in column 0 and its quantity in column 1; GetItemCount resizes
    ''' it to one row more than the item count, and GetStockBalance fills it.
    ''' </summary>
    Private StockArray(,) As Object = New Object(0, 0) {}
    Dim IntCounter As Integer
    Dim el As ErrorLogger
    ''' <summary>
    ''' Set only after GetStockBalance reads every row without error, so btClose_Click can stop
    ''' before any update is written.
    ''' </summary>
    Dim blnBalanceRead As Boolean

    Private Sub btClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btClose.Click

        If ValidateFormData() = False Then Exit Sub

        ' GetItemCount must run first because it sizes StockArray. If the count query fails, the
        ' array keeps its old size, the read below overflows it, and the flag stays False.
        GetItemCount()
        GetStockBalance()
        If Not Me.blnBalanceRead Then Exit Sub
        GetColumnName()

    End Sub

    Private Sub UpdateStockData(ByVal column1 As String, ByVal column2 As String)

        Dim Ctr As Integer = 1
        Try
            Dim SQL As String

            ' The upper bound equals the item count, so this visits exactly the filled rows: a
            ' count of 3 gives ReDim (3,1), upper bound 3, and rows 0 to 2.
            For Ctr = 0 To StockArray.GetUpperBound(0) - 1

                ' One quantity is written to both columns, so the month's closing balance becomes
                ' the next month's opening balance. The column names come only from the fixed list
                ' in GetColumnName.
                SQL = "UPDATE tblBalances SET " & column1 & "=" & General.DBNum(CStr(Me.StockArray(Ctr, 1))) _
                & "," & column2 & "=" & General.DBNum(CStr(Me.StockArray(Ctr, 1))) & " WHERE ItemCode=" & _
                General.DBText(CStr(Me.StockArray(Ctr, 0)))

                ' Each row is its own statement, so rows updated before an error stay changed.
                General.ExecuteSQL(SQL)

            Next
        Catch ex As Exception
            ' An error ends the loop at that row. It is logged, e-mailed and shown to
            ' the user.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strBody = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(strBody)
            MsgBox("The stock close did not complete: " & ex.Message, MsgBoxStyle.Critical, "ElneTec")
        End Try
    End Sub

    Private Function ValidateFormData() As Boolean

        ' An index of -1 means no month is chosen. The yellow highlight marks the field to fix.
        If Me.cboMonths.SelectedIndex = -1 Then
            MsgBox("Please select months", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboMonths.Focus()
            Me.cboMonths.BackColor = Color.Yellow
            ValidateFormData = False
            Exit Function
        End If

        ValidateFormData = True

    End Function

    Private Function GetItemCount() As Integer

        Dim SQL As String
        Dim dr As SqlClient.SqlDataReader = Nothing
        Try
            SQL = "SELECT COUNT(*) AS counter FROM tblItemLocQty"
            dr = General.CreateReader(SQL)

            Do While dr.Read
                ' COUNT(*) returns one row, so this loop runs once.
                Me.IntCounter = CInt(dr("counter").ToString)
            Loop

            dr.Close()
            dr = Nothing

            ' ReDim without Preserve drops any balances read by an earlier close.
            ReDim Me.StockArray(Me.IntCounter, 1)

            Return Me.IntCounter
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Dim strBody = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(strBody)
            ' On failure the array is not resized.
            Return 0
        End Try

    End Function

    Private Sub GetStockBalance()

        Dim SQL As String
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim Ctr As Integer
        ' Cleared first so that a success from an earlier click is not reused.
        Me.blnBalanceRead = False
        Try
            SQL = "SELECT ItemCode,Qty FROM tblItemLocQty"
            dr = General.CreateReader(SQL)

            ' If the table gains rows after the count, Ctr passes the array bound and the catch
            ' leaves the flag False.
            Do While dr.Read
                Me.StockArray(Ctr, 0) = General.DBGetText(dr("ItemCode"))
                Me.StockArray(Ctr, 1) = General.DBGetDecimal(dr("Qty"))
                Ctr += 1
            Loop

            dr.Close()
            dr = Nothing
            Me.blnBalanceRead = True
        Catch ex As Exception
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strBody = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Call General.SendEmail(strBody)
        End Try

    End Sub

    Private Sub GetColumnName()

        Dim month1 As String
        Dim month2 As String

        ' Option Compare Text makes these matches ignore case, so "march" maps to Mar_Close and
        ' Apr_Open.
        If Me.cboMonths.Text = "January" Then
            month1 = "Jan_Close"
            month2 = "Feb_Open"
        ElseIf Me.cboMonths.Text = "February" Then
            month1 = "Feb_Close"
            month2 = "Mar_Open"
        ElseIf Me.cboMonths.Text = "March" Then
            month1 = "Mar_Close"
            month2 = "Apr_Open"
        ElseIf Me.cboMonths.Text = "April" Then
            month1 = "Apr_Close"
            month2 = "May_Open"
        ElseIf Me.cboMonths.Text = "May" Then
            month1 = "May_Close"
            month2 = "Jun_Open"
        ElseIf Me.cboMonths.Text = "June" Then
            month1 = "Jun_Close"
            month2 = "Jul_Open"
        ElseIf Me.cboMonths.Text = "July" Then
            month1 = "Jul_Close"
            month2 = "Aug_Open"
        ElseIf Me.cboMonths.Text = "August" Then
            month1 = "Aug_Close"
            month2 = "Sep_Open"
        ElseIf Me.cboMonths.Text = "September" Then
            month1 = "Sep_Close"
            month2 = "Oct_Open"
        ElseIf Me.cboMonths.Text = "October" Then
            month1 = "Oct_Close"
            month2 = "Nov_Open"
        ElseIf Me.cboMonths.Text = "November" Then
            month1 = "Nov_Close"
            month2 = "Dec_Open"
        Else
            month1 = "Dec_Close"
            month2 = "Jan_Open"
        End If

        Call UpdateStockData(month1, month2)

    End Sub

End Class

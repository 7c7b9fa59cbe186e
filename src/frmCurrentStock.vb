' Lists current stock in a grid, showing either all rows or only rows whose item name or item code
' matches the search box pattern. The search button and the Enter key both call GetStock with an
' empty type, so the combo's choice picks the filter column. The load handler selects the combo's
' first entry so that a choice exists. Each successful query's SQL is kept in lblSqlText, and
' printing opens the report viewer only after that label has been filled. Option Compare Text
' makes the "=" and "<>" string tests here case-insensitive.
Option Compare Text

Public Class frmCurrentStock
    Private Sub frmCurrentStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboSearch.SelectedIndex = 0
    End Sub

    Private Sub GetStock(ByVal SearchType As String)
        Dim SQL As String
        Dim rsStock As SqlClient.SqlDataReader
        Dim row As DataGridViewRow
        Dim count As Integer = 1

        dgvStock.Rows.Clear()
        ' From here any failure jumps to ErrHandler, which reports it and closes the reader if one
        ' was opened.
        On Error GoTo ErrHandler

        If SearchType.ToLower = "all" Then
            SQL = "SELECT Qty,ItemCode,itemname FROM vwCurrentStock"
        Else
            If cboSearch.Text = "Name" Then
                SQL = "SELECT Qty,ItemCode,itemname FROM vwCurrentStock WHERE ItemName like " & General.DBText(rtbSearchString.Text) & " ORDER BY ItemName ASC"
            ElseIf cboSearch.Text = "Item Code" Then
                SQL = "SELECT Qty,ItemCode,itemname FROM vwCurrentStock WHERE ItemCode like " & General.DBText(rtbSearchString.Text) & " ORDER BY ItemName ASC"
            End If
        End If

        rsStock = CreateReader(SQL)

        Do While rsStock.Read
            row = New DataGridViewRow
            row.CreateCells(dgvStock)

            With row
                ' count starts at 1, so the first row read shows 1 and the second shows 2.
                .Cells(0).Value = count  'Shows record #
                .Cells(1).Value = General.DBGetText(rsStock("ItemCode"))
                .Cells(2).Value = General.DBGetText(rsStock("ItemName"))
                .Cells(3).Value = DBGetInteger(rsStock("Qty"))
            End With

            count += 1 'record #
            dgvStock.Rows.Add(row)
        Loop

        rsStock.Close()
        rsStock = Nothing

        ' This is set only after the whole read succeeds, so on an error the label keeps the
        ' previous query.
        Me.lblSqlText.Text = SQL

        Exit Sub

ErrHandler:
        GeneralError("frmCurrentStock.GetStock()", Err.GetException)
        On Error Resume Next

        If Not rsStock Is Nothing Then
            rsStock.Close()
            rsStock = Nothing
        End If
    End Sub

    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStock("")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Printing is allowed only once a query's text has replaced the label's empty or "sqltext"
        ' value.
        If lblSqlText.Text <> String.Empty And lblSqlText.Text <> "sqltext" Then
            ReportBuiltinViewer.Tag = "PrintCurrentStock"
            ReportBuiltinViewer.Show()
        End If
    End Sub

    Private Sub rtbSearchString_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbSearchString.KeyDown
        'if enter was pressed, call search on database
        If e.KeyCode = Keys.Enter Then GetStock("")
    End Sub

    Private Sub dgvStock_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvStock.CellContentClick

    End Sub
End Class

' Shows and edits one stored exchange rate. On load, tblExchangeRate rows are read into the
' textbox. The edit button checks that the box isn't empty, then writes the value back with an
' UPDATE that has no WHERE clause, so every row gets the same rate. Errors go to
' General.GeneralError.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmExchangeRate

    Private Sub GetExchangeRate()
        On Error GoTo L0
        Const cSQL As String = "SELECT * FROM tblExchangeRate"
        Dim dbRead As SqlDataReader = General.CreateReader(cSQL)
        ' Each row overwrites the textbox, so the last row read is shown; with no rows, the
        ' textbox keeps its previous text.
        While dbRead.Read
            txtExchangeRate.Text = General.DBGetDecimal(dbRead("ExchangeRate"))
        End While
        dbRead.Close()
        dbRead = Nothing
        Exit Sub

L0:
        General.GeneralError("Get Student Id Prefix", Err.GetException)
        ' Resume Next lets cleanup continue even if dbRead was never assigned.
        On Error Resume Next
        dbRead.Close()
        dbRead = Nothing
    End Sub

    Private Function ValidateFormData() As Boolean
        ' Only empty text fails here; any other text is passed on to General.DBNum.
        If txtExchangeRate.Text = "" Then
            MsgBox("Please enter exchange rate", , "ElneTec")
            txtExchangeRate.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub frmExchangeRate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetExchangeRate()
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnEdit.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If
        If Not SaveFormEditedData() Then
            Exit Sub
        End If
        MsgBox("Exchange Rate updated", , "ElneTec")
    End Sub

    Private Function SaveFormEditedData() As Boolean
        On Error GoTo L0
        Me.Cursor = Cursors.WaitCursor
        Dim cSQL As String = "UPDATE tblExchangeRate SET ExchangeRate = " & General.DBNum(txtExchangeRate.Text)
        General.ExecuteSQL(cSQL)
        Me.Cursor = Cursors.Default
        ' Returning here keeps the L0 handler below from running on success.
        Return True

L0:
        Me.Cursor = Cursors.Default
        General.GeneralError("frmExchangeRate.SaveFormEditedData", Err.GetException)
        Return False
    End Function

    Private Sub txtClear_Click(sender As Object, e As EventArgs)
        txtExchangeRate.Text = ""
        btnEdit.Visible = False
    End Sub
End Class

' Lets the user choose a supplier before a purchase-order search by date. Loading fills the
' supplier combo from tblClient. The date-search button requires a selection, then stores
' "SearchDate" in lblButtonClicked and closes the form, leaving that text as the record of which
' action ended it.
Imports System.Data.SqlClient

Public Class frmPOSearchDate
    Private el As ErrorLogger

    Private Sub frmPOSearchDate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme

        cboSupplier.Items.Clear()
        GetSupplier()
    End Sub

    Private Sub btnDateSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnDateSearch.Click
        If Not ValidateFormData() Then
            Exit Sub
        End If

        lblButtonClicked.Text = "SearchDate"
        Me.Close()
    End Sub

    Private Sub GetSupplier()
        Dim SQL As String
        Dim dr As SqlDataReader = Nothing
        Try
            SQL = "SELECT ClientID,BusinessName FROM tblClient ORDER BY BusinessName ASC"
            dr = CreateReader(SQL)

            ' Suppliers are added alphabetically as ListItemData pairs of display name and
            ' ClientID.
            Do While dr.Read
                cboSupplier.Items.Add(New ListItemData(CStr(dr("BusinessName")), CInt(dr("ClientID"))))
            Loop

            dr.Close()
            dr = Nothing
        Catch ex As Exception
            ' A failed query is logged, the reader is closed if one was opened, and the same
            ' message and stack trace are emailed.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Dim myActualMessage As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(myActualMessage)
        End Try
    End Sub

    Private Function ValidateFormData() As Boolean
        ' With nothing selected (index -1), the form stays open, focuses the combo and highlights
        ' it yellow.
        If cboSupplier.SelectedIndex = -1 Then
            MsgBox("Please select supplier", MsgBoxStyle.Exclamation, "ElneTec")
            cboSupplier.Focus()
            cboSupplier.BackColor = Color.Yellow
            Return False
        End If


        Return True
    End Function
End Class

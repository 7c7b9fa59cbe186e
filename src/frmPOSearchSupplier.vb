' Dialog for choosing a supplier. On load the combo box is cleared and then filled from tblClient,
' sorted by business name, with one ListItemData per row pairing BusinessName with the integer
' ClientID. The search button requires a selection, then sets lblButtonClicked to "ExpenseType"
' and closes the form.
Imports System.Data.SqlClient

Public Class frmPOSearchSupplier
    Dim el As ErrorLogger
    Private Sub frmPOSearchSupplier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' Clearing first means the list holds only the rows read by this load.
        cboSupplier.Items.Clear()
        GetSupplier()


    End Sub

    Private Sub GetSupplier()
        Dim sql As String
        Dim reader As SqlDataReader = Nothing

        Try
            sql = "SELECT ClientID,BusinessName FROM tblClient ORDER BY BusinessName ASC"
            reader = General.CreateReader(sql)
            While reader.Read
                ' CStr and CInt throw on a NULL column, which jumps to the catch block and leaves
                ' the list only partly filled.
                cboSupplier.Items.Add(New ListItemData(CStr(reader("BusinessName")), CInt(reader("ClientID"))))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' A failure is logged, an opened reader is closed, and the details are emailed, while
            ' the form still opens.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try

    End Sub

    Private Sub btnExpenseTypeSearch_Click(sender As Object, e As EventArgs) Handles btnExpenseTypeSearch.Click
        If Not ValidateFormData() Then Exit Sub
        lblButtonClicked.Text = "ExpenseType"
        Me.Close()
    End Sub

    Private Function ValidateFormData() As Boolean


        ' An index of -1 means nothing is selected, as when the list came back empty.
        If cboSupplier.SelectedIndex = -1 Then
            MsgBox("Please select supplier", MsgBoxStyle.Exclamation, "ElneTec")
            cboSupplier.Focus()
            cboSupplier.BackColor = Color.Yellow
            Return False
        End If

        Return True
    End Function

End Class

Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Product picker behind frmSale's Select button: choosing a product puts its item code in
''' frmSale.lblItemCode, whose TextChanged adds the item to the sale.
''' </summary>
Public Class frmViewProducts
    Dim el As New ErrorLogger

    Private Sub frmViewProducts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        DisplayProducts()
    End Sub

    Private Sub txtSearch_TextChanged(sender As Object, e As EventArgs) Handles txtSearch.TextChanged
        DisplayProducts()
    End Sub

    Private Sub DisplayProducts()
        Dim dr As SqlDataReader = Nothing
        dgvProducts.Rows.Clear()
        Try
            Dim cmd As New SqlCommand("SELECT itemCode,ItemName,sellingprice FROM tblItems WHERE ItemName LIKE @Name ORDER BY ItemName", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@Name", "%" & Trim(txtSearch.Text) & "%")
            dr = cmd.ExecuteReader()
            While dr.Read
                dgvProducts.Rows.Add(DBGetText(dr("itemCode")), DBGetText(dr("ItemName")), DBGetDecimal(dr("sellingprice")).ToString("N2"))
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click, dgvProducts.CellDoubleClick
        If dgvProducts.CurrentRow Is Nothing Then Exit Sub
        ' Cleared first so picking the same product again still changes the text.
        frmSale.lblItemCode.Text = ""
        frmSale.lblItemCode.Text = CStr(dgvProducts.CurrentRow.Cells("colCode").Value)
        Me.Close()
    End Sub
End Class

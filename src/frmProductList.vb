' Fills the category combo from tblItemCategory when the form loads, and opens the shared report
' viewer for the product list.
Imports System.Data.SqlClient

Public Class frmProductList

    Private Sub frmProductList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetCategory()
    End Sub

    Private Sub GetCategory()
        Dim dr As SqlDataReader
        Dim xSQL As String

        cboCategory.Items.Clear()
        ' Any error jumps to myerror, which reports it and closes the reader if it was opened.
        On Error GoTo myerror
        xSQL = "SELECT * FROM tblItemCategory ORDER BY CategoryName"
        dr = General.CreateReader(xSQL)
        While dr.Read = True
            ' Each entry keeps the category name for display along with its id.
            cboCategory.Items.Add(New ListItemData(dr("CategoryName"), dr("id")))
        End While
        dr.Close()
        dr = Nothing
        Exit Sub
myerror:
        GeneralError("frmItemTypeForm.GetCategory", Err.GetException)
        ' Resume Next stops a failing Close from raising a new error.
        On Error Resume Next
        If Not dr Is Nothing Then
            dr.Close()
            dr = Nothing
        End If
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        'PrintProductList
        ReportBuiltinViewer.Tag = "PrintProductList"
        ReportBuiltinViewer.Show()
    End Sub

End Class

' Fills a class picker when the form loads, then builds a guardian-contact query from the chosen
' class when Print is clicked. Load reads visible classes, except IDs 233 and 234, in name order
' and appends an "All" entry. Print puts the query text in lblSqlText, tags ReportBuiltinViewer
' "PrintGuardian" and shows it.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmGuardian

    Private Sub frmGuardian_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetClass()
    End Sub

    Private Sub GetClass()
        Dim sqlStrng As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim reader As SqlDataReader = CreateReader(sqlStrng)
        While reader.Read
            cboSelectClass.Items.Add(New ListItemData(CStr(reader("classname")), CInt(reader("classID"))))
        End While
        reader.Close()
        reader = Nothing
        ' "All" is added after the loop as a plain string, not a ListItemData, so it always
        ' follows the class names.
        cboSelectClass.Items.Add("All")
    End Sub
   
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim STR As String
        ' Under Option Compare Text this match ignores case, so "all" typed into the box also
        ' skips the class filter.
        If cboSelectClass.Text = "All" Then
            STR = "SELECT firstname,lastname,middlenames,G_FirstName,G_LastName,G_CellPhone,G_EmailAddress from vwStudentGuardian"
            lblSqlText.Text = STR

        Else
            STR = "SELECT firstname,lastname,middlenames,G_FirstName,G_LastName,G_CellPhone,G_EmailAddress from vwStudentGuardian where class=" & DBCombo(cboSelectClass)
            lblSqlText.Text = STR
        End If
        ReportBuiltinViewer.Tag = "PrintGuardian"
        ReportBuiltinViewer.Show()

    End Sub

End Class

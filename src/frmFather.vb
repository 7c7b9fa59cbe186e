' Fills a class drop-down from the CLASS table when the form loads, then on print builds a query
' of students with their father's names, cell phone and email. The query is limited to the chosen
' class unless "All" is picked, and it is stored in lblSqlText before the report viewer is tagged
' and shown. Text comparison here makes the "All" check case-insensitive.
Option Compare Text

Public Class frmFather
    Private Sub frmFather_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GetClass()
    End Sub

    Private Sub GetClass()
        Dim strSql As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim drClass As SqlClient.SqlDataReader
        drClass = General.CreateReader(strSql)
        Do While drClass.Read
            cboSelectClass.Items.Add(New ListItemData(CStr(drClass("classname")), CInt(drClass("classID"))))
        Loop
        drClass.Close()
        drClass = Nothing
        ' "All" is added last as a plain string rather than a ListItemData, so it follows the
        ' sorted class names.
        cboSelectClass.Items.Add("All")
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim strSql As String
        If cboSelectClass.Text = "All" Then
            strSql = "SELECT firstname,lastname,middlenames,FatherFirstName,FatherLastName,F_CellPhone,F_EmailAddress from vwStudentFather"
            lblSqlText.Text = strSql
        Else
            strSql = "SELECT firstname,lastname,middlenames,FatherFirstName,FatherLastName,F_CellPhone,F_EmailAddress from vwStudentFather where class=" & General.DBCombo(cboSelectClass)
            lblSqlText.Text = strSql
        End If

        ' The tag is set before Show so the viewer already carries it when it opens.
        ReportBuiltinViewer.Tag = "PrintFather"
        ReportBuiltinViewer.Show()
    End Sub
End Class

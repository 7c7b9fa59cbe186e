' Fills a department combo from the department table. On print, it puts a staff query in
' lblSqlText and opens the report viewer tagged PrintStaffList. Text comparison makes the "All"
' check case-insensitive.
Option Compare Text
Public Class frmStaffList

    Private Sub frmStaffList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetDepartment()
    End Sub

    Private Sub GetDepartment()
        Dim SQL As String
        SQL = "SELECT * from department"
        Dim DR As SqlClient.SqlDataReader = General.CreateReader(SQL)
        Do While DR.Read
            ' Each entry pairs the department name with its numeric ID.
            cboSelectDepartment.Items.Add(New ListItemData(CStr(DR.Item("deptname")), CInt(DR.Item("ID"))))
        Loop
        DR.Close()
        DR = Nothing
        ' "All" is added last as a plain string with no ID.
        cboSelectDepartment.Items.Add("All")
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If cboSelectDepartment.Text = "All" Then
            lblSqlText.Text = "SELECT firstname,staffID,middlename,lastname,phone,email from staff"
        Else
            ' The department filter value comes from General.DBCombo applied to the combo.
            lblSqlText.Text = "SELECT firstname,staffID,middlename,lastname,phone,email from staff where department=" & General.DBCombo(cboSelectDepartment)
        End If
        ' The Tag is set before Show, so it is already in place when the viewer opens.
        My.Forms.ReportBuiltinViewer.Tag = "PrintStaffList"
        My.Forms.ReportBuiltinViewer.Show()

    End Sub
End Class

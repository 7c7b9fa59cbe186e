' Lists visible classes, except IDs 233 and 234, in a combo with an extra "All" entry. On Print it
' builds a vwStudentMother query for the chosen class or for every row. Option Compare Text makes
' the "All" test case-insensitive.
Option Compare Text
Imports System.Data.SqlClient


Public Class frmMother

    Private Sub frmMother_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetClass()

    End Sub
    Private Sub GetClass()
        Dim rs As SqlDataReader
        Dim strSQL As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        rs = General.CreateReader(strSQL)

        Do While rs.Read

            cboSelectClass.Items.Add(New ListItemData(rs.Item("classname"), rs.Item("classID")))
        Loop
        rs.Close()
        rs = Nothing

        cboSelectClass.Items.Add("All")

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim strSQL As String

        ' The query is left in lblSqlText and the viewer is tagged "PrintMother" before it is
        ' shown; any other combo text filters on the class picked through DBCombo.
        If cboSelectClass.Text = "All" Then
            strSQL = "SELECT firstname,lastname,middlenames,MotherFirstName,MotherLastName,M_CellPhone,M_EmailAddress from vwStudentMother"
            lblSqlText.Text = strSQL

        Else
            strSQL = "SELECT firstname,lastname,middlenames,MotherFirstName,MotherLastName,M_CellPhone,M_EmailAddress from vwStudentMother where class=" & DBCombo(cboSelectClass)
            lblSqlText.Text = strSQL

        End If

        ReportBuiltinViewer.Tag = "PrintMother"
        ReportBuiltinViewer.Show()
    End Sub
End Class

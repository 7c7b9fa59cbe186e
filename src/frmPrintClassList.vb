''' <summary>
''' Fills a combo box with the visible classes when the form loads. On Print, it builds a student
''' query filtered by the chosen class, puts the full query text in lblSqlText and opens the shared
''' report viewer tagged "PrintClassList".
''' </summary>
Public Class frmPrintClassList
    Private Sub frmPrintClassList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetClass()
    End Sub

    Private Sub GetClass()
        ' Two class IDs are excluded by number, and only classes whose ISSHOW is Yes are listed,
        ' sorted by name.
        Dim sql As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim myReader As SqlClient.SqlDataReader
        myReader = CreateReader(sql)
        While myReader.Read
            ' Each entry pairs the class name the user sees with its classID.
            cboSelectClass.Items.Add(New ListItemData(CStr(myReader("classname")), CInt(myReader("classID"))))
        End While
        myReader.Close()
        myReader = Nothing
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim sqlText As String = "SELECT dbo.Student.firstname, dbo.Student.student_ID, dbo.Student.middlenames,dbo.Student.lastname, dbo.tblGender.Gender, dbo.class.classname,dbo.class.classID,dbo.tblResidenceType.ResidenceType FROM dbo.tblGender INNER JOIN dbo.Student ON dbo.tblGender.ID = dbo.Student.sex INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID INNER JOIN dbo.tblResidenceType ON dbo.Student.ResidenceType = dbo.tblResidenceType.ID WHERE Class.classID="
        ' The WHERE clause ends in "classID=", so the query is only complete once DBCombo's value
        ' for the selected entry is appended.
        Dim fullSQL As String = sqlText & DBCombo(cboSelectClass)
        lblSqlText.Text = fullSQL
        With ReportBuiltinViewer
            .Tag = "PrintClassList"
            .Show()
        End With

    End Sub
End Class

''' <summary>
''' Prints the students admitted between two dates. ReportBuiltinViewer ("DateAdmitted") runs
''' the query left in lblSqlText and labels the report with the two pickers.
''' </summary>
Public Class frmDateAdmitted

    Private Sub frmDateAdmitted_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If dtpStartDate.Value.Date > dtpEndDate.Value.Date Then
            MsgBox("The start date is after the end date", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The viewer runs this text through CreateDataTable, so the dates go in through DBDate.
        lblSqlText.Text = "SELECT s.student_ID,s.firstname,s.middlenames,s.lastname,c.classname,s.dateadmitted" &
            " FROM student s LEFT JOIN class c ON c.classid = s.class" &
            " WHERE s.dateadmitted >= " & DBDate(dtpStartDate.Value.Date) &
            " AND s.dateadmitted < " & DBDate(dtpEndDate.Value.Date.AddDays(1)) &
            " ORDER BY s.dateadmitted,s.lastname"
        ReportBuiltinViewer.Tag = "DateAdmitted"
        ReportBuiltinViewer.Show()
    End Sub
End Class

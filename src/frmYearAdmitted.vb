Option Compare Text
Imports System.Data.SqlClient

''' <summary>
''' Prints the students admitted in a term of an academic year. Picking the year and term fills
''' the pickers with that term's dates from the year table; ReportBuiltinViewer ("YearAdmitted")
''' runs the query left in lblSqlText.
''' </summary>
Public Class frmYearAdmitted
    ''' <summary>
    ''' Records failures in the error log; the handlers below also email the message and stack
    ''' trace.
    ''' </summary>
    Dim el As New ErrorLogger

    ''' <summary>
    ''' Fills the year list only; the pickers get their dates later from TermChanged.
    ''' </summary>
    Private Sub frmYearAdmitted_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        cboAcadYear.Items.Clear()
        Dim reader As SqlDataReader = Nothing
        Try
            ' DISTINCT collapses the one row per term to a single entry per year, and DESC puts
            ' the newest year first.
            reader = CreateReader("SELECT DISTINCT academicyear FROM year ORDER BY academicyear DESC")
            While reader.Read
                cboAcadYear.Items.Add(DBGetText(reader("academicyear")))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Both lists share this handler, and it does nothing until both have a choice. If the year
    ''' table has no row for the pair, the pickers keep their previous dates.
    ''' </summary>
    Private Sub TermChanged(sender As Object, e As EventArgs) Handles cboAcadYear.SelectedIndexChanged, cboTerm.SelectedIndexChanged
        If cboAcadYear.SelectedIndex = -1 Or cboTerm.SelectedIndex = -1 Then Exit Sub
        Try
            Using cmd As New SqlCommand("SELECT startdate,enddate FROM year WHERE academicyear=@Year AND term=@Term", HyperplusDB)
                ' The command joins HoldTransaction so it runs with the other queries on the
                ' shared HyperplusDB connection.
                cmd.Transaction = HoldTransaction
                cmd.Parameters.AddWithValue("@Year", cboAcadYear.Text)
                cmd.Parameters.AddWithValue("@Term", cboTerm.Text)
                Using reader As SqlDataReader = cmd.ExecuteReader()
                    If reader.Read Then
                        ' A NULL date makes CDate throw, which ends up in the log and the email
                        ' below.
                        dtpStartDate.Value = CDate(reader("startdate"))
                        dtpEndDate.Value = CDate(reader("enddate"))
                    End If
                End Using
            End Using
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    ''' <summary>
    ''' The end date is pushed to the next midnight and compared with &lt;, so the whole last day
    ''' counts. An end of 31 Mar gives &lt; 1 Apr, which includes an admission at 31 Mar 15:00.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        If cboAcadYear.SelectedIndex = -1 Or cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select academic year and term", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' The viewer runs this text through CreateDataTable, so the dates go in through DBDate.
        lblSqlText.Text = "SELECT s.student_ID,s.firstname,s.middlenames,s.lastname,c.classname,s.dateadmitted" &
            " FROM student s LEFT JOIN class c ON c.classid = s.class" &
            " WHERE s.dateadmitted >= " & DBDate(dtpStartDate.Value.Date) &
            " AND s.dateadmitted < " & DBDate(dtpEndDate.Value.Date.AddDays(1)) &
            " ORDER BY s.dateadmitted,s.lastname"
        ' The Tag tells the viewer which report to build, so it is set before Show.
        ReportBuiltinViewer.Tag = "YearAdmitted"
        ReportBuiltinViewer.Show()
    End Sub
End Class

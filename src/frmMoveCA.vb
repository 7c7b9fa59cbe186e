' Moves the continuous-assessment scores of one term and academic year out of ContinuousAssessment
' into tempcontinuousassessment. Loading the form fills the year list. Pressing Move first makes
' sure the temp table exists, through CreateTable on the form's own connection, then copies and
' deletes through ExecuteSQLReturn. Errors in the copy or delete are logged through el and
' emailed, while a SqlException raised while creating the table is only shown in a message box.
Imports System.Data.SqlClient

Public Class frmMoveCA
    Dim el As New ErrorLogger
    Dim cmd As SqlCommand = Nothing
    Dim connectionString As String = My.Settings.DBConnection
    ''' <summary>
    ''' One connection per form instance, reused and reopened by each CreateTable call.
    ''' </summary>
    Dim conn As New SqlConnection(connectionString)

    Private Sub frmMoveCA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting

        Call GetAcademicYear()
    End Sub
    Private Sub GetAcademicYear()
        Dim rs As SqlDataReader
        Dim strSQL As String

        Try

            ' Sorted by ID descending, so the highest ID appears at the top of the list.
            strSQL = "SELECT * FROM tblAcademicYear ORDER BY ID DESC"

            rs = General.CreateReader(strSQL)
            Do While rs.Read
                cboAcademicYear.Items.Add(rs.Item("academicyear"))
            Loop
            rs.Close()
            rs = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rs Is Nothing = False Then
                rs.Close()
                rs = Nothing
            End If
            Dim body As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            Call General.SendEmail(body)

        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen term's scores into tempcontinuousassessment, then deletes from
    ''' ContinuousAssessment only the rows that were copied, so rows saved in between stay.
    ''' </summary>
    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click

        '' Create temp continuous assesment
        Call tempContinousAssessment()

        ' The table check runs before this Try, so an exception escaping it, such as a failure to
        ' open the connection, bypasses the logging below.
        Try

            ' SELECT * fills columns by position, so ContinuousAssessment must have the same
            ' column count and order as the table defined in tempContinousAssessment, or the
            ' insert fails.
            Dim strSQL As String = "INSERT tempcontinuousassessment SELECT * FROM ContinuousAssessment WHERE (Term =" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ")"
            ExecuteSQLReturn(strSQL)
            ' The ID IN check ties the delete to rows present in the temp table, and the same term
            ' and year filter keeps other terms untouched even if the temp table holds their IDs.
            strSQL = "DELETE FROM ContinuousAssessment WHERE (Term =" & DBText(cboTerm.Text) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ") AND ID IN (SELECT ID FROM tempcontinuousassessment)"
            ExecuteSQLReturn(strSQL)
            MsgBox("Move completed successfully", vbOKOnly + vbInformation, "ElneTec")

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error"
            Call General.SendEmail(body)

        End Try


    End Sub

    ''' <summary>
    ''' Closes and reopens the form's shared connection on every call and closes it afterwards.
    ''' Only SqlException is caught.
    ''' </summary>
    Sub CreateTable(ByVal sql As String)
        If conn.State = ConnectionState.Open Then conn.Close()
        conn.ConnectionString = connectionString
        conn.Open()

        cmd = New SqlCommand(sql, conn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlException
            ' The error is only displayed, and the caller carries on as if the table had been
            ' created.
            MessageBox.Show(ex.Message.ToString)
        Finally
            cmd.Dispose()
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' IF NOT EXISTS makes repeated calls harmless: an existing tempcontinuousassessment is kept
    ''' with its rows and its current columns. ID is a plain int, not an identity, so copied rows
    ''' keep their original IDs and the delete can match them.
    ''' </summary>
    Public Sub tempContinousAssessment()
        Dim str As String = "IF NOT EXISTS (SELECT * FROM sys.objects " & _
        "WHERE object_id = OBJECT_ID(N'[dbo].[tempcontinuousassessment]') AND type in (N'U'))" & _
        " BEGIN" & _
        " CREATE TABLE [dbo].[tempcontinuousassessment](" & _
        "[ID] [int] NOT NULL," & _
        "[cae1] [decimal](18, 2) NULL," & _
        "[cae2] [decimal](18, 2) NULL," & _
        "[cae3] [decimal](18, 2) NULL," & _
        "[cae4] [decimal](18, 2) NULL," & _
        "[cae_subtotal] [decimal](18, 2) NULL," & _
        "[classtest1] [decimal](18, 2) NULL," & _
        "[classtest2] [decimal](18, 2) NULL," & _
        "[classtest3] [decimal](18, 2) NULL," & _
        "[classtest_subtotal] [decimal](18, 2) NULL," & _
        "[project_homework1] [decimal](18, 2) NULL," & _
        "[project_homework2] [decimal](18, 2) NULL," & _
        "[project_homework3] [decimal](18, 2) NULL," & _
        "[project_homework4] [decimal](18, 2) NULL," & _
        "[pro_home_subtotal] [decimal](18, 2) NULL," & _
        "[Totalclassscore] [decimal](18, 2) NULL," & _
        "[TotalClassScorePercentage] [decimal](18, 2) NULL," & _
        "[endoftermscore] [decimal](18, 2) NULL," & _
        "[endoftermscorepercentage] [decimal](18, 2) NULL," & _
        "[overalltotalpercentage] [decimal](18, 2) NULL," & _
        "[Remark] [varchar](50) NULL,[Class] [int] NULL," & _
        " [Subject] [int] NULL," & _
        " [positions] [int] NULL," & _
        "[Term] [varchar](50) NULL," & _
        "[AcademicYear] [varchar](50) NULL," & _
        "[Student_ID] [varchar](50) NULL," & _
        "[Program] [int] NULL," & _
        "[fullname] [varchar](50) NULL," & _
        "[EnteredBy] [varchar](150) NULL )" & _
        "ON [PRIMARY] End"

        Call CreateTable(str)
    End Sub
End Class

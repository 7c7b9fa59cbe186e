' Sets up the fee receiving form on load and sizes FeeArray from the count of fee rows already
' stored for the student shown in lblStudentID.
Option Explicit On
Imports System.Data.SqlClient
Imports DataGridViewAutoFilter
Partial Public Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

    Private Sub frmReceiveMonthlyFees_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
        ClearControlsOnForm()
        GetAcademicYear()
        GetClasses()
        GetDescription()
        txtCash.Text = "Cash"
    End Sub
    Private Sub ArrayCount()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim SQL As String
            SQL = "SELECT Count(*) As IntCounter From tblMonthlyFeeReceived WHERE StudentID=" & General.DBText(lblStudentID.Text)
            Dim myReader As SqlDataReader = General.CreateReader(SQL)
            While myReader.Read
                IntCounter = CShort(myReader.Item("IntCounter").ToString)
            End While
            myReader.Close()
            myReader = Nothing
            ' Bounds are inclusive, so a count of 4 gives rows 0 to 4 and columns 0 to 2, and any
            ' previous contents are discarded.
            ReDim FeeArray(IntCounter, 2)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' The cursor is reset here because an exception skips the reset in the Try block; the
            ' error is then logged and emailed.
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(message)
        End Try
    End Sub
End Class

''' <summary>
''' Shows the stored auto_id in txtStaffID when the form loads and writes the edited value back when
''' Button1 is clicked; read errors are logged and emailed, but the save step has no handler.
''' </summary>
Public Class frmChangeStaffID
    Dim el As New ErrorLogger
    Private Sub frmChangeStaffID_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elneTec
        Me.BackColor = Theme
        Call GetAutoStaffID()
    End Sub
    Private Sub GetAutoStaffID()
        Dim rd As SqlClient.SqlDataReader
        Try
            Dim strSQL As String = "SELECT auto_id FROM auto_staff_id"
            rd = CreateReader(strSQL)
            While rd.Read = True
                ' Each row read overwrites the textbox, so with several rows the last one read is
                ' shown.
                txtStaffID.Text = CInt(rd.Item("auto_id"))
            End While
            rd.Close()
            rd = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rd IsNot Nothing Then
                rd.Close()
                rd = Nothing
            End If
            Dim messageBody As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(messageBody)
        End Try
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' With no WHERE clause, every row in auto_staff_id receives the new value.
        Dim strSQL As String = "UPDATE auto_staff_id SET auto_id =" & DBNum(txtStaffID.Text)
        Call ExecuteSQL(strSQL)
        MsgBox("Modification Complete", MsgBoxStyle.Information, "ElneTec")
    End Sub
End Class

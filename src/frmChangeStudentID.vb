Public Class frmChangeStudentID
    ' Every form will have this created for error logging
    Dim el As New ErrorLogger

    Private Sub frmChangeStudentID_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetAutoStudentID()
    End Sub

    ''' <summary>
    ''' Shows the stored next student number. If the table holds several rows, the last one read is
    ''' shown; if it is empty, the box stays blank.
    ''' </summary>
    Private Sub GetAutoStudentID()
        Dim StrSQL As String
        Dim MyReader As SqlClient.SqlDataReader = Nothing
        Try
            StrSQL = "SELECT auto_student_id FROM auto_student_id"
            MyReader = CreateReader(StrSQL)
            Do While MyReader.Read
                txtStudentID.Text = CInt(MyReader.Item("auto_student_id"))
            Loop
            MyReader.Close()
            MyReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If Not MyReader Is Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
            ' Send via email error message - so users will be able to call me and explain what they were doing when they got this error message
            Dim MessageBody As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MessageBody)
        End Try
    End Sub

        Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' There is no WHERE clause, so every row of auto_student_id receives the typed value.
        Dim strSQL As String = "UPDATE auto_student_id" & _
          " SET auto_student_id =" & DBNum(txtStudentID.Text)
            ExecuteSQL(strSQL)
        MsgBox("Modification Complete", vbInformation, "ElneTec")
    End Sub
End Class

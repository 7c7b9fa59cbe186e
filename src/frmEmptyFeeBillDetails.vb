''' <summary>
''' Deletes billing data, fee data or both for every student, after the user confirms in a dialog.
''' Each checkbox adds its own pair of table-wide DELETE statements, and all of them run inside one
''' General transaction that is committed after the last statement. Any exception rolls the
''' transaction back, shows a failure message, writes the error to the log and emails the error
''' text.
''' </summary>
Public Class frmEmptyFeeBillDetails

    Dim el As ErrorLogger

    Private Sub frmEmptyFeeBillDetails_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Set Form Icon toi the Corporate Logo
        Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        Dim intPreference As Integer

        ' DefaultButton2 makes No the default answer, so pressing Enter does not confirm the
        ' delete.
        intPreference = MsgBox("You have selected to delete Fee and/or Billing Details for all students." & _
                               "  To continue click Yes otherwise click No." & _
                               " Note: This deleting this information is irreversible !!!.", _
                               MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2, "ElneTec")

        Try

            ' Answering No returns before any transaction begins.
            If intPreference = vbYes Then

                'Begin Transaction
                General.TransactionBegin()

                ' With both boxes unchecked, an empty transaction is committed and success is
                ' still reported.
                If Me.chkDeleteBills.Checked = True Then
                    General.ExecuteSQL("DELETE FROM Billsetup")
                    General.ExecuteSQL("DELETE FROM tblStudentBill")
                End If

                If Me.chkDeleteFees.Checked = True Then
                    ' TotalBill and FeesPaid are cleared together only when the fees box is
                    ' checked.
                    General.ExecuteSQL("DELETE FROM TotalBill")
                    General.ExecuteSQL("DELETE FROM FeesPaid")
                End If

                'Commit Transaction
                General.TransactionCommit()

                MsgBox("Delete Successful", MsgBoxStyle.OkOnly, "ElneTec")

            End If

        Catch ex As Exception

            'Rollback Transaction
            General.TransactionRollback()

            MsgBox("Unable to delete", MsgBoxStyle.OkOnly, "ElneTec")

            'Log the Error
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            'Send Email to Developer
            Dim strErrorMessage As String
            ' The mail body holds the message, then the stack trace, then the word "Error", each
            ' on its own line.
            strErrorMessage = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(strErrorMessage)

        End Try

    End Sub


End Class

''' <summary>
''' Lists every activity in a checked list box, lets the user pick one of seven groups with radio
''' buttons, and ticks the activities that group holds. Each radio's CheckedChanged handler passes a
''' fixed group number to GetGroupActivity. btnSave_Click maps the same radios to the same numbers
''' in GroupID, then SaveFormData replaces that group's GroupActivity rows with one row per ticked
''' item. The item text built in GetActivity is the only link between a tick and an activity ID at
''' save time, because SaveFormData parses the ID back out of that text.
''' </summary>
Public Class frmGroupActivity
    ''' <summary>
    ''' Set only in btnSave_Click and read by SaveFormData; if no radio is checked when saving, it
    ''' keeps its previous value, which starts at 0.
    ''' </summary>
    Dim GroupID As Short
    Dim el As New ErrorLogger

    Private Sub frmGroupActivity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        Me.Icon = My.Resources.elnetec
        ' The list is filled before the radios are cleared, so no group's ticks are shown until
        ' the user picks a group.
        Call GetActivity()
        Me.rdoAdmin.Checked = False
        Me.rdoUser.Checked = False
        Me.rdoAccount.Checked = False
    End Sub

    Private Sub GetActivity()
        Dim strActivity As String
        Dim rsActivity As SqlClient.SqlDataReader
        Dim activityname As String

        Try
            'uncheck everything
            Call UncheckPermission(False)

            'start cleared
            lsbPermissions.Items.Clear()

            ' Sorting by FullName sets the order the boxes appear in; SaveFormData does not depend
            ' on that order.
            strActivity = "SELECT ID,FullName FROM Activity ORDER BY FullName"
            rsActivity = CreateReader(strActivity)

            Do While rsActivity.Read

                ' SaveFormData reads the activity ID back from this text as whatever follows the
                ' last ">", so this "FullName > ID" format must stay in step with it.
                activityname = rsActivity.Item("FullName") & " > " & rsActivity.Item("ID")
                lsbPermissions.Items.Add(New ListItemData(activityname, rsActivity.Item("ID")))
            Loop

            rsActivity.Close()
            rsActivity = Nothing

        Catch ex As Exception

            'Exceptional error
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The message written to the log is also mailed; the reader is closed only if
            ' CreateReader had returned one before the failure.
            Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            If Not rsActivity Is Nothing Then
                rsActivity.Close()
                rsActivity = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of the activity whose FullName matches exactly. With several matches the loop
    ''' keeps the last one, with none it returns 0, and on any exception it returns -1.
    ''' </summary>
    Private Function GetActivityID(ByVal ActivityName As String) As Integer
        Dim strSQL As String
        Dim ID As Integer
        Dim rsData As SqlClient.SqlDataReader

        Try
            strSQL = "SELECT ID FROM Activity WHERE FullName=" & General.DBText(ActivityName)
            rsData = General.CreateReader(strSQL)

            Do While rsData.Read
                ID = General.DBGetInteger(rsData.Item("ID"))
            Loop

            rsData.Close()
            rsData = Nothing

            Return ID

        Catch ex As Exception
            'Exceptional error
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' CheckedChanged fires both when a radio gains its check and when it loses it, so the reload
    ''' runs only on gaining it, while Save is enabled either way.
    ''' </summary>
    Private Sub rdoAdmin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAdmin.CheckedChanged

        If Me.rdoAdmin.Checked Then
            Call GetGroupActivity(1)
        End If

        Me.btnSave.Enabled = True

    End Sub

    Private Sub rdoUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUser.CheckedChanged

        If Me.rdoUser.Checked Then
            Call GetGroupActivity(2)
        End If
        Me.btnSave.Enabled = True

    End Sub

    Private Sub rdoAccount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAccount.CheckedChanged

        If Me.rdoAccount.Checked Then
            Call GetGroupActivity(3)
        End If
        Me.btnSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Clears every tick, then looks up each ActivityID row for the group with Items.IndexOf on the
    ''' integer. A box is ticked only when IndexOf finds a match among the ListItemData items; rows
    ''' with no match are skipped.
    ''' </summary>
    Private Sub GetGroupActivity(ByVal intGroupID As Short)

        Dim strSQL As String
        Dim rsData As SqlClient.SqlDataReader

        Try
            Call UncheckPermission(False)
            ' The ORDER BY only changes the order in which matching boxes get ticked, not which
            ' ones end up ticked.
            strSQL = "SELECT ActivityID FROM vwGroupActivity WHERE GroupID=" & General.DBNum(intGroupID) & " ORDER BY FullName"
            rsData = CreateReader(strSQL)

            Do While rsData.Read

                If lsbPermissions.Items.IndexOf(General.DBGetInteger(rsData.Item("ActivityID"))) <> -1 Then
                    lsbPermissions.SetItemChecked(lsbPermissions.Items.IndexOf(General.DBGetInteger(rsData.Item("ActivityID"))), True)
                End If

            Loop

            rsData.Close()
            rsData = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            If Not rsData Is Nothing Then
                rsData.Close()
                rsData = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sets every box to checkvalue despite the name: False clears all ticks and True, from
    ''' lbCheckAll, ticks all. With an empty list the loop runs from 0 to -1 and does nothing.
    ''' </summary>
    Private Sub UncheckPermission(ByVal checkvalue As Boolean)
        Dim intCounter As Integer

        For intCounter = 0 To lsbPermissions.Items.Count - 1 Step 1

            lsbPermissions.SetItemChecked(intCounter, checkvalue)

        Next
    End Sub

    Private Sub lbCheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked

        Call UncheckPermission(True)

    End Sub

    ''' <summary>
    ''' Deletes every GroupActivity row for GroupID, then inserts one row per ticked item. It
    ''' returns True after the confirmation message, or False after logging and mailing an
    ''' exception. No transaction wraps these steps, so an exception partway leaves the deleted rows
    ''' gone and keeps only the inserts made before it.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim counter As Integer
        Dim part() As String
        Dim activityID As Integer

        Try

            'delete all entries made for this group
            strSQL = "DELETE GroupActivity WHERE GroupID=" & General.DBNum(GroupID)
            Call ExecuteSQL(strSQL)

            'split the text of each checked item on (>)
            For counter = 0 To lsbPermissions.CheckedItems.Count - 1 Step 1


                ' For example, an item "Fees > 12" splits into "Fees " and " 12", and Trim turns
                ' the last part into ID 12.
                part = lsbPermissions.CheckedItems(counter).ToString.Split(">"c)

                'trim out the spaces from the string values and convert the last part to activity ID
                activityID = Trim(part(part.Length - 1))

                ' activityID was converted from the trimmed text on assignment; for "Fees > Late >
                ' 12" the last part " 12" gives 12, but a non-numeric last part throws there and
                ' sends the save to the Catch.
                strSQL = "INSERT INTO GroupActivity (GroupID,ActivityID) " & _
                         "VALUES (" & General.DBNum(GroupID) & "," & General.DBNum(activityID) & ")"
                General.ExecuteSQLReturn(strSQL)
            Next

            MsgBox("Permission Updated", MsgBoxStyle.Information, "ElneTec")
            ' The cursor is reset only on this success path.
            Me.Cursor = System.Windows.Forms.Cursors.Default

            Return True

        Catch ex As Exception
            'Exceptional error
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' These numbers must match the ones each radio handler passes to GetGroupActivity, or a save
    ''' would write the ticks shown for one group under another. The checks run in order, and any
    ''' later match overwrites an earlier one.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' routine to save changes to the group permissions

        If Me.rdoAdmin.Checked Then
            GroupID = 1
        End If

        If Me.rdoUser.Checked Then
            GroupID = 2
        End If

        If rdoAccount.Checked Then
            GroupID = 3
        End If

        If rdoInstructor.Checked Then
            GroupID = 4
        End If

        If rdoHeadTeacher.Checked Then
            GroupID = 5
        End If

        If rdoCashier.Checked Then
            GroupID = 6
        End If

        If rdoProprietor.Checked Then
            GroupID = 7
        End If

        ' SaveFormData already shows its own message on success, so only a failure shows a message
        ' here.
        If Not Me.SaveFormData Then
            MsgBox("Permission not updated", MsgBoxStyle.Exclamation, "ElneTec")
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub lbkUncheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked

        Call UncheckPermission(False)

    End Sub

    ''' <summary>
    ''' The remaining handlers pass 4 for Instructor, 6 for Cashier, 5 for HeadTeacher and 7 for
    ''' Proprietor, matching btnSave_Click.
    ''' </summary>
    Private Sub rdoInstructor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInstructor.CheckedChanged

        If Me.rdoInstructor.Checked Then
            Call GetGroupActivity(4)
        End If
        Me.btnSave.Enabled = True

    End Sub

    Private Sub rdoCashier_CheckedChanged(sender As Object, e As EventArgs) Handles rdoCashier.CheckedChanged

        If Me.rdoCashier.Checked Then
            Call GetGroupActivity(6)
        End If
        Me.btnSave.Enabled = True

    End Sub

    Private Sub rdoHeadTeacher_CheckedChanged(sender As Object, e As EventArgs) Handles rdoHeadTeacher.CheckedChanged

        If Me.rdoHeadTeacher.Checked Then
            Call GetGroupActivity(5)
        End If
        Me.btnSave.Enabled = True

    End Sub

    Private Sub rdoProprietor_CheckedChanged(sender As Object, e As EventArgs) Handles rdoProprietor.CheckedChanged

        If Me.rdoProprietor.Checked Then
            Call GetGroupActivity(7)
        End If
        Me.btnSave.Enabled = True

    End Sub
End Class

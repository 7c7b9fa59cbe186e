Option Compare Text

Public Class frmEditClass

    ''' <summary>
    ''' Fills the form from the item selected in ListEditRecords.RecordsList, then reads no_on_roll
    ''' and isshow for that class ID. If the query returns several rows, the last row's values stay
    ''' in the controls.
    ''' </summary>
    Private Sub frmEditClass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme

        Dim oListItemData As ListItemData

        oListItemData = ListEditRecords.RecordsList.SelectedItem
        txtClass.Text = oListItemData.ItemText
        txtClassID.Text = oListItemData.ItemData

        ' From here any error jumps to label 50, which reports it and closes the reader if it was
        ' opened.
        On Error GoTo 50
        Dim sql As String
        Dim reader As SqlClient.SqlDataReader

        sql = "SELECT no_on_roll,isshow FROM class WHERE classID = " & oListItemData.ItemData
        reader = General.CreateReader(sql)

        While (reader.Read())
            Dim s As Integer = reader("no_on_roll")
            cboIsshow.Text = (reader("isshow").ToString())
            nudNoOnRoll.Text = s
        End While

        reader.Close()
        reader = Nothing
        Exit Sub

50:
        GeneralError("Edit Subject.frmEditClass_Load", Err.GetException)
        ' Resume Next keeps a failure while closing the reader from raising again inside the
        ' handler.
        On Error Resume Next
        If reader IsNot Nothing Then
            reader.Close()
            reader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Select Case True runs the first Case whose condition holds, so only one message shows. For
    ''' example, " yes " trims and upper-cases to "YES" and passes.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo 100

        Select Case True
            Case Trim(txtClass.Text) = ""
                MsgBox("Please supply Class name.", MsgBoxStyle.Exclamation, "ElneTec")
                Return False

            Case Trim(cboIsshow.Text.ToUpper()) <> "YES" AndAlso Trim(cboIsshow.Text.ToUpper()) <> "NO"

                MsgBox("Show must either be '" & "Yes" & "' or '" & "No" & "'.", MsgBoxStyle.Exclamation, "ElneTec")
                Return False

        End Select

        Return True
100:
        GeneralError("Edit Class.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Writes the name, roll count and show flag back to the row whose ID was loaded into
    ''' txtClassID. The cursor is reset on both the success and error paths.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Dim sSQL As String
        Dim reader As SqlClient.SqlDataReader
        Dim NextID As Integer = -1

        On Error GoTo 100

        Me.Cursor = Cursors.WaitCursor

        sSQL = "UPDATE Class SET " &
                    "classname = " & DBText(Trim(txtClass.Text)) & ", " &
                    "no_on_roll =" & nudNoOnRoll.Text & "," &
                    "isshow = " & DBText(Trim(cboIsshow.Text)) & "" &
                    "WHERE classID = " & txtClassID.Text

        ExecuteSQL(sSQL)

        Me.Cursor = Cursors.Default
        Return True

100:
        Me.Cursor = Cursors.Default
        GeneralError("Edit Class.SaveFormData", Err.GetException)
        Return False

    End Function

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmTmp As Form

        frmTmp = Me.ActiveMdiChild
        Try
            Dim RichText As RichTextBox

            ' Assigning a non-RichTextBox control throws, and the empty Catch swallows it.
            ' ClearUndo after Undo means a second click does nothing.
            RichText = Me.ActiveControl
            If RichText IsNot Nothing Then
                If RichText.CanUndo Then
                    RichText.Undo()
                    RichText.ClearUndo()
                End If
            End If
        Catch
        End Try


    End Sub

    ''' <summary>
    ''' Validation runs first, so nothing is written when a check fails. DialogResult is set to OK
    ''' only after a successful save.
    ''' </summary>
    Private Sub tsbModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbModify.Click

        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then Exit Sub


        DialogResult = DialogResult.OK
    End Sub

End Class

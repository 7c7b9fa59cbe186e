Option Compare Text

Public Class frmNationality
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String

    Private EditActiveID As Integer

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim I As Integer
        Dim Nattextbox As New TextBox, Natlabel As New Label, cont As Integer

        ' first need to count how many textboxes and see how many more we need to draw.
        For I = 0 To Controls.Count - 1
            ' Only direct children of the form are counted; the GroupBox holds no TextBox, so this
            ' counts just the generated nationality boxes.
            If Controls(I).GetType Is GetType(TextBox) Then
                cont = cont + 1
            End If
        Next
        ' need to figure out the change to amount since sometimes it will need to add and other times remove

        If cont < NumericUpDown1.Value Then
            Nattextbox.Left = 100
            Nattextbox.Width = 180
            Nattextbox.Text = ""

            For I = cont To CInt(NumericUpDown1.Value) - 1
                Nattextbox = New TextBox
                Natlabel = New Label

                If I = 0 Then
                    Nattextbox.Top = 100
                    Nattextbox.TabIndex = 0
                Else
                    ' Each pair is added textbox first, then label, so Count - 2 is the most
                    ' recent textbox and the new one goes 25 pixels below it.
                    Nattextbox.Top = Controls(Controls.Count - 2).Top + 25
                End If

                Natlabel.Left = 20
                Natlabel.Width = 80
                Natlabel.Text = "Nationality " & I + 1
                ' The 3 pixel offset lines the label text up with the text inside the box.
                Natlabel.Top = Nattextbox.Top + 3

                Nattextbox.Left = 100
                Nattextbox.Width = 180
                Nattextbox.Text = ""

                Me.Controls.Add(Nattextbox)
                Me.Controls.Add(Natlabel)
                Nattextbox.TabIndex = CInt(NumericUpDown1.Value)

            Next I
        Else
            For I = Controls.Count - 1 To Controls.Count - (2 * (cont - CInt(NumericUpDown1.Value))) Step -2
                ' The label goes first, then its textbox at I - 1, so each pass drops one whole
                ' pair.
                Dim RemovedLabel As Control = Controls(I)
                Dim RemovedTextbox As Control = Controls(I - 1)
                Controls.Remove(RemovedLabel)
                Controls.Remove(RemovedTextbox)
                RemovedLabel.Dispose()
                RemovedTextbox.Dispose()
            Next
        End If
        stbSave.Enabled = True

    End Sub

    Public Overrides Function AddRecord() As Object
        Dim I As Integer


        ' The array holds one more slot than the number of boxes, with slot 0 reserved for the
        ' marker below.
        ReDim General.ActiveID(CInt(NumericUpDown1.Value))
        General.ActiveID(0) = -1 ' used to indicate if we proceed or not


        ShowDialog()


        If DialogResult = Windows.Forms.DialogResult.OK Then

            ' Both outcomes return the same array; callers decide from its contents, not from the
            ' dialog result.
            AddRecord = General.ActiveID
        Else
            AddRecord = General.ActiveID
        End If

    End Function


    Public Overrides Function CanUserAdd() As Boolean
        ' Add, edit and delete all read the same profile entry, so they are granted or refused
        ' together.
        CanUserAdd = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        CanUserViewConnectivity = General.SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function


    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean

        On Error GoTo DiaErr1

        ' purpose : Deletes the current record
        Dim strSQL As String

        ' Answering No returns False without touching the database.
        If MsgBox("Do you really wish to delete the selected nationality record?", _
           MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.No Then

            DeleteRecord = False
            GoTo EndProc
        End If

        General.TransactionBegin()

        strSQL = "DELETE FROM tblNationality WHERE ID = " & recordID

        General.ExecuteSQL(strSQL)

        General.TransactionCommit()

        DeleteRecord = True

EndProc:
        Exit Function

DiaErr1:
        General.GeneralError("Nationality.DeleteRecord", Err.GetException)
        ' Rollback runs after the error is reported, so a failed delete leaves the table
        ' unchanged.
        General.TransactionRollback()

        DeleteRecord = False

    End Function


    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditNationality.ShowDialog()

        EditRecord = EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer

        ' The print setup form reads Tag to know which data to print; Show is modeless, so this
        ' returns at once with 0.
        frmPrintSetupData.Tag = "Nationality"
        frmPrintSetupData.Show()
    End Function


    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)


        On Error GoTo PROC_ERR

        Dim rsTemp As SqlClient.SqlDataReader
        Dim sSQL As String, Nationality As String, Comma As String

        destList.Items.Clear()
        ' This list is never cut short here, so the flag is always cleared.
        exceededMatches = False

        sSQL = "SELECT ID, Nationality" & " FROM tblNationality" & " ORDER BY Nationality"

        rsTemp = General.CreateReader(sSQL)


        Do While rsTemp.Read
            Nationality = rsTemp("Nationality")
            destList.Items.Add(New ListItemData(Nationality, CInt(rsTemp("ID"))))
        Loop

        rsTemp.Close()
        rsTemp = Nothing

PROC_EXIT:
        Exit Sub

PROC_ERR:
        General.GeneralError("Nationality.FillListWithRecords", Err.GetException)
        ' Cleanup must not raise a second error while closing a half-used reader.
        On Error Resume Next

        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String


        On Error GoTo PROC_ERR

        Dim rsTemp As SqlClient.SqlDataReader
        Dim sSQL As String, Nationality As String

        ' An ID with no matching row yields an empty string; a failure yields "Error".
        Nationality = ""

        sSQL = "SELECT ID,Nationality" & " FROM tblNationality" & " WHERE ID = " & recordID

        rsTemp = General.CreateReader(sSQL)

        If rsTemp.Read Then
            Nationality = rsTemp("Nationality")
        End If

        rsTemp.Close()
        rsTemp = Nothing


        FormatRecordName = Nationality

PROC_EXIT:
        Exit Function

PROC_ERR:
        General.GeneralError("Nationality.FormatRecordName", Err.GetException)
        On Error Resume Next

        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If
        FormatRecordName = "Error"

    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Nationalities that the school currently has."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Nationality"
    End Function
    Private Function SaveFormData() As Boolean

        Dim I As Integer, X As Integer, Y As Integer
        Dim strSQL As String, naturalID As Integer = -1

        ' One slot per box, indexed from 0; X fills them in the order the boxes appear in
        ' Controls. With Value 0 one slot is still kept for the -1 below.
        ReDim General.ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1

        On Error GoTo ErrHandler
        Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        If General.ActiveID(0) = -1 Then
            X = 0
            For I = 0 To Controls.Count - 1
                If Controls(I).GetType Is GetType(TextBox) Then
                    If Trim(Controls(I).Text) <> "" Then
                        ' The name is trimmed before insert, so surrounding spaces are never
                        ' stored.
                        strSQL = "INSERT INTO tblNationality (Nationality)" & " VALUES (" & General.DBText(Trim(Controls(I).Text)) & ")"

                        General.ExecuteSQLReturn(strSQL)
                        strSQL = "SELECT MAX(ID) from tblNationality where Nationality=" &
                                General.DBText(Trim(Controls(I).Text))
                        ' The new record's ID is read back by looking it up by name.
                        naturalID = General.ExecuteSQLReturn(strSQL)
                        ' this returns the id of the new record

                        General.ActiveID(X) = naturalID
                        X = X + 1
                    End If
                End If
            Next
        End If

        'Go back to default mouse cursor
        General.TransactionCommit()
        Cursor = Cursors.Default
        SaveFormData = True

        Exit Function
ErrHandler:

        Cursor = Cursors.Default
        General.GeneralError("frmNationality.SaveFormData", Err.GetException)
        General.TransactionRollback()
        SaveFormData = False

    End Function


    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If

    End Sub


    Private Function ValidateFormData() As Boolean

        On Error GoTo ErrHandler
        Dim I As Integer

        For I = 0 To Controls.Count - 1 ' this is messy, would not check every one for some reasons

            ' Validation stops at the first blank box, highlights it and returns False, so nothing
            ' is saved while any box is empty.
            If Controls(I).GetType Is GetType(TextBox) Then
                If Trim(Controls(I).Text) = "" Then
                    MsgBox("Please supply Nationality", MsgBoxStyle.Exclamation, "ElneTec")
                    Controls(I).Focus()
                    Controls(I).BackColor = Color.Yellow


                    Exit Function
                End If
            End If

        Next


        ValidateFormData = True

        Exit Function
ErrHandler:
        General.GeneralError("frmNationality.ValidateFormData", Err.GetException)
        ValidateFormData = False

    End Function


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Nationality", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "ElneTec") Then
            Close()
        End If

    End Sub


    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click

        If Not ValidateFormData() Then
            Exit Sub
        End If

        If Not SaveFormData() Then
            Exit Sub
        End If

        ' The form closes only when both validation and save succeeded; otherwise it stays open
        ' with the entries intact.
        Close()

    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click

        Dim frm As Form = Me.ActiveMdiChild
        Dim ctl As TextBox

        Try
            ' Assigning a non-TextBox to ctl throws, which the Catch swallows, so the button does
            ' nothing outside a textbox.
            ctl = ActiveControl
            If ctl IsNot Nothing Then
                If ctl.CanUndo Then
                    ctl.Undo()
                End If
            End If
        Catch
            ' Swallow the exception
            ' If you choose to invoke the Undo method
            ' on a control that does not support this feature
        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim ctl As TextBox

        Try
            ctl = ActiveControl
            If ctl IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again reapplies the undone
                ' edit.
                If ctl.CanUndo Then
                    ctl.Undo()
                End If
            End If
        Catch
            ' Swallow the exception
            ' If you choose to invoke the Redo method
            ' on a control that does not support this feature
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim ctl As TextBox

        Try
            ctl = ActiveControl
            If ctl IsNot Nothing Then
                If ctl.SelectedText <> "" Then
                    ' This code will identify the control as
                    ' a text box as it will throw an exception
                    ' if called to a control that is not a text box
                    ctl.Cut()
                End If
            End If
        Catch
            ' Swallow the exception
            ' If you choose to invoke the Cut method
            ' on a control that does not support this feature
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim frm As Form = Me.ActiveMdiChild
        Dim ctl As TextBox

        Try
            ctl = ActiveControl
            If ctl IsNot Nothing Then
                If ctl.SelectionLength > 0 Then
                    ' This code will identify the control as
                    ' a text box as it will throw an exception
                    ' if called to a control that is not a text box
                    Clipboard.SetDataObject(ctl.SelectedText)
                End If
            End If
        Catch
            ' Reached when the focused control is not a TextBox, because the cast above fails.
            System.Windows.Forms.MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            ' This code will identify the control as
            ' a text box as it will throw an exception
            ' if called to a control that is not a text box
            Dim ctl As TextBox
            ctl = ActiveControl
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If ctl.SelectionLength > 0 Then
                    If System.Windows.Forms.MessageBox.Show("Do you want to paste over current selection?", "Cut Example", System.Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        ' Moving the caret past the selection makes the paste insert after it
                        ' rather than replace it.
                        ctl.SelectionStart = ctl.SelectionStart + ctl.SelectionLength
                        ctl.SelectionLength = 0
                    End If
                End If
                ' Only text data is pasted; other clipboard formats are ignored.
                ctl.Paste()
            End If
        Catch
            System.Windows.Forms.MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmNationality_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        ' The form colour follows the application theme, overriding the designer colour.
        Me.BackColor = General.Theme

    End Sub
End Class

' Provides a dialog for entering one or more staff info text entries, plus the list-maintenance
' operations on the other_instru_info table. The spinner value decides how many label and text box
' pairs the form holds. Saving first checks that every text box is filled, then inserts each
' trimmed entry and collects the new IDs in ActiveID, which AddRecord returns once the modal
' dialog closes. The other overrides list, name, delete and print records, with permissions taken
' from the security profile. Option Compare Text makes the string comparisons below
' case-insensitive.
Option Compare Text

Public Class frmStaffInfo

    Dim StartingOver As Boolean
    Dim OrigLoginID As String

    Dim EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of text box and label pairs equal to the spinner value by adding pairs at
    ''' the end or removing them from the end. Removal relies on each pair being the form's last two
    ''' controls.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim newset As New TextBox
        Dim newlabelset As New Label
        Dim j As Integer
        Dim TextBoxCount As Integer

        ' Counts every TextBox on the form, not only the ones this handler created.
        For j = 0 To Me.Controls.Count - 1

            If Me.Controls.Item(j).GetType Is GetType(TextBox) Then
                TextBoxCount = TextBoxCount + 1
            End If

        Next j

        ' Equal counts also take the Else branch, where the removal loop then runs zero times.
        If TextBoxCount < NumericUpDown1.Value Then

            'Add
            newset.Left = 100
            newset.Width = 250
            newset.Text = ""

            ' Each pass adds the text box first and then its label, so they sit side by side as
            ' the form's last two controls.
            For j = TextBoxCount To CInt(NumericUpDown1.Value) - 1

                newset = New TextBox
                newlabelset = New Label

                If j = 0 Then
                    newset.Top = 100
                    newset.TabIndex = 0
                Else
                    ' With the previous pair at the end of the collection, Count - 2 is the last
                    ' text box, so the new one goes 25 pixels below it; the second box lands at
                    ' 125.
                    newset.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25

                End If


                newlabelset.Left = 20
                newlabelset.Width = 80
                newlabelset.Text = "Staff Info " & j + 1
                newlabelset.Top = newset.Top + 3

                newset.Left = 100
                newset.Width = 250
                newset.Text = ""

                Me.Controls.Add(newset)
                Me.Controls.Add(newlabelset)

                ' Every box added in one pass gets the same TabIndex, equal to the current spinner
                ' value.
                newset.TabIndex = NumericUpDown1.Value


            Next j

        Else
            ' The loop bounds are fixed at entry, and each step removes the label at j and then
            ' the text box at j - 1. With 10 controls, 3 boxes and a value of 1, it removes
            ' indices 9, 8, 7 and 6.
            For j = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (TextBoxCount - CInt(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls.Item(j))

                Me.Controls.Remove(Me.Controls.Item(j - 1))
            Next j

        End If

    End Sub


    ''' <summary>
    ''' Sizes ActiveID and marks slot 0 with -1 before the modal dialog opens. If nothing is saved,
    ''' the caller gets -1 in the first slot; after a save, SaveFormData has refilled the array with
    ''' new IDs.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1

        Me.ShowDialog()
        If DialogResult <> Windows.Forms.DialogResult.OK Then

            Return ActiveID
        End If

        Return ActiveID

    End Function

    ''' <summary>
    ''' Adding, editing and deleting all check the same OtherInfo profile item, while connectivity
    ''' uses a separate item.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        Return SecurityProfile(ControlItem.OtherInfo)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        Return SecurityProfile(ControlItem.OtherInfo)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        Return SecurityProfile(ControlItem.OtherInfo)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        Return SecurityProfile(ControlItem.OtherInfoConnectivity)
    End Function

    ''' <summary>
    ''' Returns False when the user declines. On a database error it also returns False, after
    ''' reporting the error and rolling back.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        On Error GoTo DbError

        If MsgBox("Do you really wish to delete the selected Staff Info?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False

            Exit Function
        End If


        ' The delete runs inside a transaction so the error handler has something to roll back.
        TransactionBegin()

        Dim sql As String = "DELETE FROM other_instru_info WHERE ID = " & recordID
        ExecuteSQL(sql)

        TransactionCommit()

        DeleteRecord = True

        Exit Function
DbError:
        GeneralError("Staff_Info.DeleteRecord", Err.GetException)
        TransactionRollback()
    End Function

    ''' <summary>
    ''' EditActiveID is private to this form, so the value returned is the recordID passed in.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditStaffInfo.InfoTable = "other_instru_info"
        frmEditStaffInfo.ShowDialog()

        Return EditActiveID

    End Function


    ''' <summary>
    ''' Fills the list alphabetically, pairing each otherinfo text with its ID. exceededMatches is
    ''' always reset to False because no row limit is applied.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        On Error GoTo DbError

        Dim sql As String
        Dim objReader As SqlClient.SqlDataReader
        Dim Itemname As String

        destList.Items.Clear()

        exceededMatches = False

        sql = "SELECT id, otherinfo FROM other_instru_info ORDER BY otherinfo"
        objReader = CreateReader(sql)

        Do While objReader.Read
            Itemname = objReader("otherinfo")
            destList.Items.Add(New ListItemData(Itemname, CInt(objReader("ID"))))
        Loop

        objReader.Close()
        objReader = Nothing

        Exit Sub
DbError:
        GeneralError("Staff_Info.FillListWithRecords", Err.GetException)
        ' Resume Next lets the cleanup close the reader even if closing it fails again.
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Returns the otherinfo text for the ID, an empty string when no row matches, and "Error"
    ''' after a failure.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        On Error GoTo DbError

        Dim name As String

        Dim sql As String
        Dim objReader As SqlClient.SqlDataReader

        name = ""

        sql = "SELECT id,otherinfo FROM other_instru_info WHERE ID = " & recordID
        objReader = CreateReader(sql)

        If objReader.Read Then
            name = objReader("otherinfo")
        End If

        objReader.Close()
        objReader = Nothing

        FormatRecordName = name

        Exit Function
DbError:
        GeneralError("Staff_Info.FormatRecordName", Err.GetException)
        On Error Resume Next

        If Not objReader Is Nothing Then
            objReader.Close()
            objReader = Nothing
        End If

        FormatRecordName = "Error"

        Exit Function
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Other Staff Info that are currently in the system."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Other Staff Information"
    End Function

    ''' <summary>
    ''' Inserts one row for each non-blank text box in control order, storing the new IDs in
    ''' ActiveID from slot 0 upward. Returns False after reporting any database error.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim i As Integer

        Dim NewDistributionListId As Integer = -1
        Dim sql As String

        ' The spinner value sets the array size, with at least one slot: a value of 3 gives slots
        ' 0 to 2, and 0 still gives slot 0.
        ReDim ActiveID(Math.Max(0D, NumericUpDown1.Value - 1))
        ActiveID(0) = -1

        On Error GoTo DbError

        Me.Cursor = Cursors.WaitCursor

        'Insert
        If ActiveID(0) = -1 Then
            Dim Pos As Integer = 0
            'insert

            For i = 0 To Me.Controls.Count - 1

                If Me.Controls.Item(i).GetType Is GetType(TextBox) Then


                    ' Blank boxes are skipped here, although ValidateFormData normally rejects
                    ' them before this point.
                    If Trim(Me.Controls.Item(i).Text) <> "" Then

                        sql = "INSERT INTO other_instru_info (otherinfo) VALUES (" & DBText(Trim(Me.Controls.Item(i).Text)) & ")"


                        ExecuteSQLReturn(sql)

                        ' The new row's ID is found as the newest row matching its trimmed text, not by
                        ' a generated key.
                        sql = "SELECT MAX(ID) from other_instru_info where otherinfo=" & DBText(Trim(Me.Controls.Item(i).Text))

                        NewDistributionListId = ExecuteSQLReturn(sql)

                        ' Pos advances only for saved entries, so the IDs stay packed at the front
                        ' of the array.
                        ActiveID(Pos) = NewDistributionListId
                        Pos = Pos + 1
                    End If
                End If

            Next i
        End If

        Me.Cursor = Cursors.Default

        Return True

        Exit Function
' Restores the cursor before the error message so the wait cursor does not stay on.
DbError:
        Me.Cursor = Cursors.Default
        GeneralError("Staff_Info.SaveFormData", Err.GetException)

        Return False
    End Function

    ''' <summary>
    ''' Validates and saves, then sets DialogResult to OK, which closes the modal dialog and tells
    ''' AddRecord a save happened.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As EventArgs)

        If Not ValidateFormData() Then
            Return
        End If

        If Not SaveFormData() Then
            Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stops at the first blank text box, giving it focus and a yellow background so the user can
    ''' find it.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo DbError

        Dim i As Integer
        Dim Count As Integer = NumericUpDown1.Value

        For i = 0 To Me.Controls.Count - 1

            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then


                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply a Staff Info", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If

            End If
        Next i

        Return True

        Exit Function
DbError:
        GeneralError("Staff_Info.ValidateFormData", Err.GetException)
        Return False
    End Function

#Region "Toolbar and Edit Menu"
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs)
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Staff Info", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "ElneTec") Then
            Me.Close()
        End If

    End Sub

    Private Sub stbSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then
            Return
        End If

        If Not SaveFormData() Then
            Return
        End If

        Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbUndo.Click
        Dim f As Form = Me.ActiveMdiChild
        Try

            ' If the focused control is not a TextBoxBase, the implicit conversion throws and the
            ' empty Catch makes the command do nothing.
            Dim letter_body As TextBoxBase = Me.ActiveControl

            If letter_body IsNot Nothing Then
                If letter_body.CanUndo = True Then
                    letter_body.Undo()
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbRedo.Click
        Dim f As Form = Me.ActiveMdiChild
        Try
            Dim letter_body As TextBoxBase = Me.ActiveControl

            If letter_body IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If letter_body.CanUndo Then letter_body.Undo()
            End If

        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbCut.Click
        Dim f As Form = Me.ActiveMdiChild
        Try
            Dim letter_body As TextBoxBase = Me.ActiveControl

            If letter_body IsNot Nothing Then

                If letter_body.SelectedText <> "" Then
                    letter_body.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbCopy.Click
        Dim f As Form = Me.ActiveMdiChild
        Try

            Dim letter_body As TextBoxBase = Me.ActiveControl

            If letter_body IsNot Nothing Then

                If letter_body.SelectionLength > 0 Then

                    Clipboard.SetDataObject(letter_body.SelectedText)
                End If
            End If
        Catch
            ' Reached when the focused control cannot be converted to a TextBoxBase.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbPaste.Click
        Try
            Dim letter_body As TextBoxBase = Me.ActiveControl
            'Returns True if data in Clipboard is in Text format
            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                ' Answering No collapses the selection to its end, so the paste inserts after the
                ' selected text instead of replacing it.
                If letter_body.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        letter_body.SelectionStart = letter_body.SelectionStart + letter_body.SelectionLength
                        letter_body.SelectionLength = 0
                    End If
                End If
                letter_body.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Applies the shared application icon and the theme colour from General.
    ''' </summary>
    Private Sub frmStaffInfo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
    End Sub

    ''' <summary>
    ''' The viewer is shown without waiting, and the tag tells it which report to show. No value is
    ''' assigned, so the function returns 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        ReportBuiltinViewer.Tag = "OtherStaffInfo"
        ReportBuiltinViewer.Show()
    End Function
End Class

Public Class ListEditRecords
    ' handles all interaction between user and database tables

    Private DetailEditor As BaseCodeForm   ' routine used to view, edit and update table details

    Public Sub ManageRecords(ByRef UseDetail As BaseCodeForm)
        ' view, add, edit, delete and lookup records

        ' record editor form to use
        DetailEditor = UseDetail

        ' get edit form descriptions
        RecordsTitle.Text = DetailEditor.GetEditTitle
        RecordsInfo.Text = DetailEditor.GetEditDescription
        Me.Text = DetailEditor.GetEditTitle()

        ' hide what we do not use
        ActAdd.Visible = DetailEditor.CanUserAdd
        ' RefreshButtons only changes Enabled, so these visibility settings stay for the life of
        ' the dialog.
        ActEdit.Visible = DetailEditor.CanUserEdit
        ActDelete.Visible = DetailEditor.CanUserDelete
        ActLookup.Visible = DetailEditor.UsesSearch

        ' show saved records
        Dim MatchesFound As Boolean
        ' The flag filled in here means the results were cut off, not that any match exists.
        Call DetailEditor.FillListWithRecords(RecordsList, MatchesFound)
        Call RefreshItemCount(MatchesFound)

        ' show form
        Me.ShowDialog()

    End Sub

    Private Sub RefreshButtons()
        ' refresh button enabled status

        ' enable edit button when record selected
        ActEdit.Enabled = RecordsList.SelectedIndex <> -1

        ' enable delete button when record selected
        ActDelete.Enabled = RecordsList.SelectedIndex <> -1

    End Sub

    Private Sub RefreshItemCount(exceededMatches As Boolean)
        ' tell user how many records are visible

        If exceededMatches Then
            ' The editor sets this flag when it stopped filling at a limit, so the count is only
            ' what was loaded.
            ResultCount.Text = "Results limited to first " & RecordsList.Items.Count & " items"
        Else
            If RecordsList.Items.Count = 1 Then
                ResultCount.Text = "1 record displayed"
            Else
                ResultCount.Text = RecordsList.Items.Count & " records displayed"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Escape also runs this, because the button is the form's CancelButton and the control box is
    ''' hidden.
    ''' </summary>
    Private Sub ActClose_Click(sender As Object, e As EventArgs) Handles ActClose.Click
        ' close records viewer

        ' clean up
        Call DetailEditor.Close()
        DetailEditor = Nothing

        ' close list
        Me.Close()

    End Sub

    Private Sub ActAdd_Click(sender As Object, e As EventArgs) Handles ActAdd.Click
        ' add new record

        ' ask user to add record
        Call DetailEditor.AddRecord()

        ' make sure user did not cancel operation
        If General.ActiveID(0) = -1 Then Exit Sub

        ' maybe more than one record added, add each one
        Dim ListPosition As Integer
        Dim ThisAdd As Integer
        ' An add may return several IDs. Each one is appended and selected in turn, so the last
        ' one added ends up selected.
        For ThisAdd = 0 To General.ActiveID.GetUpperBound(0)
            ' add record to list
            ListPosition = RecordsList.Items.Add(New ListItemData(DetailEditor.FormatRecordName(General.ActiveID(ThisAdd)), General.ActiveID(ThisAdd)))
            ' point to new record
            RecordsList.SelectedIndex = ListPosition
            ' set buttons
            Call RefreshButtons()
            ' show details
            Call RefreshItemCount(False)
        Next

    End Sub

    Private Sub ActEdit_Click(sender As Object, e As EventArgs) Handles ActEdit.Click
        ' edit selected record

        ' make sure something is selected
        If RecordsList.SelectedIndex = -1 Then Exit Sub

        ' edit record
        Dim ListPosition As Integer
        Dim ActiveRecord As ListItemData = CType(RecordsList.SelectedItem, ListItemData)
        ' -1 means the edit was cancelled. Otherwise the returned value, not the list index, is
        ' passed to FormatRecordName.
        ListPosition = DetailEditor.EditRecord(ActiveRecord.ItemData)

        ' make sure user did not cancel operation
        If ListPosition = -1 Then Exit Sub

        ' update list item
        ActiveRecord.ItemText = DetailEditor.FormatRecordName(ListPosition)
        ' Assigning the same item back to its index makes the list redraw it; changing ItemText
        ' alone leaves the old text on screen.
        RecordsList.Items(RecordsList.SelectedIndex) = ActiveRecord

        ' update result count
        Call RefreshItemCount(False)

    End Sub

    Private Sub ActDelete_Click(sender As Object, e As EventArgs) Handles ActDelete.Click
        ' delete selected record

        ' make sure something is selected
        If RecordsList.SelectedIndex = -1 Then Exit Sub

        ' delete record
        Dim ActiveRecord As ListItemData = CType(RecordsList.SelectedItem, ListItemData)
        ' If the record was not deleted, the list and selection are left unchanged.
        If Not DetailEditor.DeleteRecord(ActiveRecord.ItemData) Then Exit Sub

        ' remove from list
        RecordsList.Items.RemoveAt(RecordsList.SelectedIndex)

        ' update control buttons
        Call RefreshButtons()

        ' update result count
        Call RefreshItemCount(False)

    End Sub

    Private Sub ActLookup_Click(sender As Object, e As EventArgs) Handles ActLookup.Click
        ' search for record

        ' find records searching by text or number
        Dim MatchesFound As Boolean
        Call DetailEditor.SearchForRecord(RecordsList, MatchesFound)

        ' update controls
        Call RefreshButtons()   ' since we did reset on no matches
        ' After a search the cut-off message shows again; after add, edit or delete it is cleared.
        Call RefreshItemCount(MatchesFound)

    End Sub

    Private Sub RecordsList_Click(sender As Object, e As EventArgs) Handles RecordsList.Click
        ' update control buttons

        ' set buttons
        Call RefreshButtons()

    End Sub

    Private Sub RecordsList_DoubleClick(sender As Object, e As EventArgs) Handles RecordsList.DoubleClick
        ' edit item data when edit button is visible

        If ActEdit.Visible Then ActEdit.PerformClick()

    End Sub

    ''' <summary>
    ''' This also fires for keyboard moves and for changes made in code, such as selecting or
    ''' removing items.
    ''' </summary>
    Private Sub RecordsList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RecordsList.SelectedIndexChanged
        ' update control buttons

        ' set buttons
        Call RefreshButtons()

    End Sub
    Private Sub ListEditRecords_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' KeyPreview lets F1 reach the form even when a child control has focus.
        If e.KeyCode = Keys.F1 Then
            General.OnlineHelp(Me, "ListEditRecords.htm")
        End If
    End Sub


    Private Sub ListEditRecords_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        ' The theme colour replaces the orange background set in the designer.
        Me.BackColor = General.Theme
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        DetailEditor.PrintRecord()
    End Sub
End Class

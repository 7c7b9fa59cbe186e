' Lets the user enter a chosen number of interest values and stores each as a row in
' tblInterestValues, and also supplies the BaseCodeForm overrides for permission checks, listing,
' naming, printing and deleting those rows. The spinner adds or removes TextBox and Label pairs at
' the end of the form's Controls collection, and validation and saving later find the entries by
' scanning Controls for TextBoxes in collection order. Saving inserts every nonblank entry in one
' transaction and records the new IDs in the inherited ActiveID array, which AddRecord returns
' once the modal dialog closes. Toolbar buttons run undo, cut, copy and paste on whichever TextBox
' is active.
Option Compare Text
Imports System.Data.OleDb
Imports DataGridViewAutoFilter
Imports System.Data.SqlClient

Public Class frmInterest
    Inherits BaseCodeForm
    Dim StartingOver As Boolean
    Dim OrigLoginID As String
    ''' <summary>
    ''' Holds the record ID passed to EditRecord while the edit dialog is open.
    ''' </summary>
    Dim EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of entry rows equal to the spinner value by counting the TextBoxes already
    ''' on the form, then appending or removing pairs. Example: with 2 boxes present and the value
    ''' raised to 4, rows for i=2 and i=3 are added, labelled "Interest 3" and "Interest 4".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim TextBox1 As New TextBox
        Dim Label1 As New Label
        Dim existingTextBox As Integer
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1 Step 1
            If (Me.Controls.Item(i).GetType()) Is GetType(TextBox) Then
                existingTextBox = existingTextBox + 1
            End If
        Next


        If (existingTextBox < NumericUpDown1.Value) Then
            TextBox1.Left = 100
            TextBox1.Width = 180
            TextBox1.Text = ""

            For i = existingTextBox To (Convert.ToInt32(NumericUpDown1.Value) - 1) Step 1


                TextBox1 = New TextBox
                Label1 = New Label
                If i = 0 Then
                    TextBox1.Top = 100
                    TextBox1.TabIndex = 0
                Else
                    ' Each pair is added TextBox first and Label second, so the second-to-last
                    ' control is the previous row's TextBox, and the new box goes 25 pixels below
                    ' it.
                    TextBox1.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If

                Label1.Left = 20
                Label1.Width = 80
                Label1.Text = "Interest " & i + 1
                Label1.Top = TextBox1.Top + 3
                TextBox1.Left = 100
                TextBox1.Width = 180
                TextBox1.Text = ""
                Me.Controls.Add(TextBox1)
                Me.Controls.Add(Label1)

                ' Every box added during one change gets the same TabIndex, the current spinner
                ' value.
                TextBox1.TabIndex = NumericUpDown1.Value


            Next i
        Else
            ' The For bounds are evaluated once, and each pass removes the last two controls,
            ' taken to be a Label and its TextBox. Example: with 4 boxes, Count N and the value
            ' lowered to 2, the end is N-4, so i runs N-1 then N-3 and two pairs go. When the
            ' value equals the box count the range is empty and nothing is removed.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (existingTextBox - Convert.ToInt32(NumericUpDown1.Value)) Step -2

                Me.Controls.Remove(Me.Controls.Item(i))
                Me.Controls.Remove(Me.Controls.Item(i - 1))

            Next i
        End If
        stbSave.Enabled = True
    End Sub


    Public Overrides Function AddRecord() As Object
        ' Slot 0 is marked -1 before the dialog opens; SaveFormData re-sizes and fills the array,
        ' and it is returned whichever way the dialog closes.
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1
        Me.ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If
    End Function

    ''' <summary>
    ''' Adding, editing and deleting are all gated by the same ManageUsers permission.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        If SecurityProfile(LibrarySecurity.ManageUsers) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        If SecurityProfile(LibrarySecurity.ManageUsers) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        If SecurityProfile(LibrarySecurity.ManageUsers) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Connectivity uses its own permission flag, separate from the one for add, edit and delete.
    ''' </summary>
    Public Overrides Function CanUserViewConnectivity() As Boolean
        If SecurityProfile(LibrarySecurity.ManageUserConnectivity) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim sSQL As String

        On Error GoTo DbErrorHandler
        ' Nothing is deleted unless the user answers Yes; on No the code reaches Exit Function and
        ' returns the Boolean default, False.
        If (MsgBox("Do you really wish to delete the selected Interest values?", _
            vbQuestion + vbYesNo, AccessLevel) = vbYes) Then
            TransactionBegin()

            sSQL = "DELETE FROM tblInterestValues" & _
                    " WHERE ID = " & recordID
            ExecuteSQL(sSQL)
            TransactionCommit()

            Return True
        End If
        Exit Function

' Failures in the delete or the commit land here, and the rollback leaves the row in place while
' False is returned.
DbErrorHandler:
        GeneralError("frmInterest.DeleteRecord", Err.GetException)
        TransactionRollback()
        Return False

    End Function

    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        ' The ID is kept in the field while frmModifyAdmissionYr runs modally, and that same field
        ' is then returned.
        EditActiveID = recordID
        frmModifyAdmissionYr.ShowDialog()
        Return EditActiveID

    End Function

    ''' <summary>
    ''' Opens the print setup form without waiting for it, with its Tag naming the data set; nothing
    ''' is assigned to the return value, so it is 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Interest Values"
        frmPrintSetupData.Show()
    End Function

    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, _
                                             ByRef exceededMatches As Boolean)
        Dim sSQL As String
        Dim sCustomerDescription As String
        Dim DBReader As SqlClient.SqlDataReader

        On Error GoTo DbErrorHandler

        destList.Items.Clear()
        ' The flag is always reported False, because every row is listed with no cap, highest
        ' Interest_Data first.
        exceededMatches = False
        sSQL = "SELECT ID,Interest_Data" & _
                " FROM tblInterestValues" & _
                " ORDER BY Interest_Data DESC"

        DBReader = CreateReader(sSQL)

        While DBReader.Read()

            sCustomerDescription = DBReader.Item("Interest_Data")

            ' Each entry carries the row ID alongside the display text.
            destList.Items.Add(New ListItemData(sCustomerDescription, _
                                       DBReader.Item("ID")))

        End While

        DBReader.Close()
        DBReader = Nothing

        Exit Sub

DbErrorHandler:
        GeneralError("frmInterest.FillListWithRecords", Err.GetException)
        ' Resume Next stops a failing Close from raising again inside the handler.
        On Error Resume Next
        If Not DBReader Is Nothing Then
            DBReader.Close()
            DBReader = Nothing
        End If
    End Sub

    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim sSQL As String
        Dim DBReader As SqlClient.SqlDataReader
        Dim sCustomerDescription As String

        On Error GoTo DbErrorHandler

        ' Starts empty, so a missing ID returns "" while a failed query returns "Error".
        sCustomerDescription = ""
        sSQL = "SELECT ID,Interest_Data" & _
                " FROM tblInterestValues WHERE ID = " & recordID

        DBReader = CreateReader(sSQL)

        If (DBReader.Read()) Then
            sCustomerDescription = DBReader.Item("Interest_Data")
        End If
        DBReader.Close()
        DBReader = Nothing

        Return sCustomerDescription

        Exit Function

DbErrorHandler:
        GeneralError("frmInterest.FormatRecordName", Err.GetException)
        On Error Resume Next
        If Not DBReader Is Nothing Then
            DBReader.Close()
            DBReader = Nothing
        End If
        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Interest available."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Interest"
    End Function

    ''' <summary>
    ''' Inserts each filled TextBox as a new tblInterestValues row and stores the new IDs in
    ''' ActiveID in the order the boxes appear in Controls; returns False after rolling back if
    ''' anything fails.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim sSQL As String
        Dim lngNewRecID As Integer
        Dim i As Integer


        lngNewRecID = -1

        ' One slot per requested entry: a value of 3 gives ActiveID(0) to ActiveID(2), and
        ' Math.Max keeps one slot when the value is 0.
        ReDim ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        ActiveID(0) = -1

        On Error GoTo DbErrorHandler

        Me.Cursor = Cursors.WaitCursor
        ' All inserts share one transaction, so an error on any entry undoes every row added in
        ' this save.
        TransactionBegin()


        ' Slot 0 was set to -1 just above, so this insert branch always runs.
        If (ActiveID(0) = -1) Then
            'Add the new Items to the Interest table
            Dim intCount As Integer = 0

            For i = 0 To Me.Controls.Count - 1 Step 1

                'Check for instance of Text Boxes
                If (Me.Controls.Item(i).GetType()) Is GetType(TextBox) Then
                    ' Blank boxes are skipped and take no slot, so intCount packs the saved IDs
                    ' from slot 0 upward.
                    If (Not Trim(Me.Controls.Item(i).Text) = "") Then
                        'Insert items into tblInterestValues table
                        sSQL = "INSERT INTO tblInterestValues (Interest_Data)" &
                        " VALUES (" & DBText(Trim(Me.Controls.Item(i).Text)) & ")"
                        ' DBText wraps the trimmed text before it is placed in the SQL.
                        lngNewRecID = ExecuteSQLReturn(sSQL)
                        'Get ID of Inserted Interest Values
                        sSQL = "SELECT MAX(ID) from tblInterestValues where Interest_Data=" & DBText(Trim(Me.Controls.Item(i).Text))
                        ' This overwrites the value returned by the insert. The stored ID comes
                        ' from the newest row matching the trimmed text.
                        lngNewRecID = ExecuteSQLReturn(sSQL)
                        ActiveID(intCount) = lngNewRecID
                        intCount = intCount + 1
                    End If

                End If
            Next i

        End If

        TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True

        Exit Function

DbErrorHandler:
        Me.Cursor = Cursors.Default
        GeneralError("frmInterest.SaveFormData", Err.GetException)
        TransactionRollback()
        Return False
    End Function

    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Validation runs first so nothing is written while any box is blank; setting DialogResult
        ' then closes the modal dialog.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        Me.DialogResult = DialogResult.OK

    End Sub

    ''' <summary>
    ''' Requires every TextBox on the form to be nonblank after trimming, stopping at the first
    ''' blank one.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo DbErrorHandler
        Dim TextBoxCount, i As Integer


        TextBoxCount = NumericUpDown1.Value

        For i = 0 To Me.Controls.Count - 1 Step 1

            'If an Interest is empty then exit and inform the user
            If (Me.Controls.Item(i).GetType()) Is GetType(TextBox) Then
                If (Trim(Me.Controls.Item(i).Text) = "") Then
                    'An empty TextBox is detected
                    Dim UserResponse As MsgBoxResult
                    UserResponse = MsgBox("Please supply Interest", MsgBoxStyle.Exclamation, AccessLevel)
                    Me.Controls.Item(i).Focus()
                    ' The blank box is focused and turned yellow so the user can see which entry
                    ' is missing.
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next i

        Return True

        Exit Function

DbErrorHandler:
        GeneralError("frmInterest.ValidateFormData", Err.GetException)
        Return False
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Asks for confirmation, and the form closes only on Yes.
        Dim Response As MsgBoxResult
        Response = MsgBox("Do you want to exit Add Interest value", _
                        MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, AccessLevel)
        If Response = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        ' Same order as the create button, but it reports success and closes without setting
        ' DialogResult.
        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub
        MsgBox("Interest(s) added sucessfully", vbInformation, AccessLevel)
        Me.Close()
        Exit Sub
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim frmChild As Form = Me.ActiveMdiChild
        'The code below will only work when the active control is a TextBox
        Try
            ' CType of Nothing gives Nothing, which the check below handles, while a control that
            ' is not a TextBox throws InvalidCastException and the Catch ignores it.
            Dim activeCtl = CType(Me.ActiveControl, TextBox)
            If activeCtl IsNot Nothing Then
                If activeCtl.CanUndo Then
                    activeCtl.Undo()
                End If
            End If
        Catch 'if the activecontrol is not a texbox, it throws error, so catch and do nothing
        End Try

    End Sub


    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frmChild As Form = Me.ActiveMdiChild
        'The code below will only work when the active control is a TextBox
        Try
            Dim activeCtl = CType(Me.ActiveControl, TextBox)
            If activeCtl IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If activeCtl.CanUndo Then activeCtl.Undo()
            End If
        Catch ex As Exception
            'if the activecontrol is not a texbox, it throws error, so catch and do nothing

        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frmChild As Form = Me.ActiveMdiChild

        'The code below will only work when the active control is a TextBox
        Try
            Dim activeCtl = CType(Me.ActiveControl, TextBox)
            If activeCtl IsNot Nothing Then
                ' Cut runs only when some text is selected.
                If activeCtl.SelectedText <> "" Then
                    activeCtl.Cut()
                End If
            End If
        Catch ex As Exception
            'If the activecontrol is not a texbox, it throws error, so catch and do nothing

        End Try

    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim frmChild As Form = Me.ActiveMdiChild
        'The code below will only work when the active control is a TextBox
        Try
            Dim activeCtl = CType(Me.ActiveControl, TextBox)
            If activeCtl IsNot Nothing Then
                If activeCtl.SelectionLength > 0 Then
                    ' Places the selected text on the clipboard as a plain string and leaves the
                    ' box unchanged.
                    Clipboard.SetDataObject(activeCtl.SelectedText)
                End If
            End If
        Catch
            ' Any failure, including the cast, shows this message instead of copying.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        'The code below will only work when the active control is a TextBox
        Try
            Dim activeCtl As TextBox = CType(Me.ActiveControl, TextBox)
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                ' With a selection, the user chooses whether the paste replaces it.
                If activeCtl.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' Answering No collapses the selection to its end, so the paste inserts
                        ' after the selected text.
                        activeCtl.SelectionStart = activeCtl.SelectionStart + activeCtl.SelectionLength
                        activeCtl.SelectionLength = 0
                    End If
                End If
                activeCtl.Paste()
            End If
        Catch
            ' Also reached when no control is active, because activeCtl is used here without a
            ' Nothing check.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmInterest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Applies the shared icon and the Theme background colour when the form loads.
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme


    End Sub


End Class

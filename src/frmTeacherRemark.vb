' Lets the user enter several teacher remarks of one type at once and save them to
' tblTeacherRemark, with the type taken from the main form's lblTeacherRemark label. A numeric
' spinner grows or shrinks a column of label and textbox pairs. Saving first checks that no
' textbox is blank, then inserts one row per textbox inside a single transaction and collects the
' new IDs in General.ActiveID. The BaseCodeForm overrides let the shared record screen list, name,
' edit, delete and print remarks of the current type, and gate writes on the security profile. The
' toolbar edit buttons act on whichever textbox has focus.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmTeacherRemark
    Inherits BaseCodeForm

    Dim StartingOver As Boolean
    Dim OrigLoginID As String
    ''' <summary>
    ''' Holds the record ID handed to EditRecord; nothing in this class changes it afterwards, so
    ''' EditRecord returns the same ID it received.
    ''' </summary>
    Dim EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of textbox rows equal to the spinner value, adding or removing rows at the
    ''' end of the Controls collection.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        Dim TextBox1 As New System.Windows.Forms.TextBox
        Dim Label1 As New System.Windows.Forms.Label

        Dim intCount As Integer
        Dim intOldCount As Integer

        'Count the current number of textboxes
        For intCount = 0 To Me.Controls.Count - 1
            ' Every TextBox on the form is counted, so intOldCount is the number of rows shown
            ' before this change.
            If Me.Controls.Item(intCount).GetType Is GetType(System.Windows.Forms.TextBox) Then
                intOldCount += 1
            End If
        Next

        ' Growing case: for example, going from 2 to 4 runs the loop for intCount 2 and 3 and adds
        ' rows labelled "Remark 3" and "Remark 4".
        If intOldCount < Me.NumericUpDown1.Value Then

            With TextBox1
                .Left = 100
                .Width = 180
                .Text = ""
            End With

            For intCount = intOldCount To CInt(Me.NumericUpDown1.Value) - 1

                TextBox1 = New System.Windows.Forms.TextBox
                Label1 = New System.Windows.Forms.Label

                ' The first row sits at Top 100. Each later row goes 25 below the control at
                ' Count-2, which is the textbox of the last pair, because each textbox is added
                ' just before its label. This gives 100, 125, 150 and so on.
                If intCount = 0 Then
                    TextBox1.Top = 100
                    TextBox1.TabIndex = 0
                Else
                    TextBox1.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If

                With Label1
                    .Left = 20
                    .Width = 80
                    .Text = "Remark " & CStr((intCount + 1))
                    ' The label is set 3 pixels lower than its textbox so their text lines up.
                    .Top = TextBox1.Top + 3
                End With

                With TextBox1
                    .Left = 100
                    .Width = 300
                    .Text = ""
                End With


                ' The textbox is added before its label, which the Count-2 placement above and the
                ' paired removal below both rely on.
                Me.Controls.Add(TextBox1)
                Me.Controls.Add(Label1)


                ' Every new textbox gets the spinner value as its TabIndex.
                TextBox1.TabIndex = Convert.ToInt32(NumericUpDown1.Value)


            Next intCount

        Else
            'We have to remove some control variables from the form

            For intCount = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (intOldCount - CInt(Me.NumericUpDown1.Value)) Step -2
                ' Shrinking case: one textbox and label pair is removed per step, counting down
                ' from the end of the collection. The loop bounds are evaluated once, at the start
                ' of the loop. Going from 4 rows to 2 on a form with C controls runs i = C-1 and
                ' C-3, which removes four controls. When the count has not changed, the loop runs
                ' zero times.
                Me.Controls.Remove(Me.Controls.Item(intCount))
                Me.Controls.Remove(Me.Controls.Item(intCount - 1))
            Next intCount

        End If

        ' Any change to the row count makes saving available.
        stbSave.Enabled = True
    End Sub
    ''' <summary>
    ''' Called by the base form to add records. It sizes General.ActiveID, marks slot 0 with -1,
    ''' shows this form modally, and returns the array whatever the dialog result is. SaveFormData
    ''' resizes and refills the array with the new IDs.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Launches the Add Remark dialog
        '**
        '***************************************************

        ReDim General.ActiveID(NumericUpDown1.Value)

        'Create a temp value just so that tableEdit returns a value other
        'than -1 (which is the only "invalid" value)
        General.ActiveID(0) = -1
        ShowDialog()
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If

    End Function

    ''' <summary>
    ''' Adding, editing and deleting all depend on the single TeacherRemarkWriteAccess right.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return General.SecurityProfile(SecurityLevels.TeacherRemarkWriteAccess)
    End Function

    Public Overrides Function CanUserEdit() As Boolean

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return General.SecurityProfile(SecurityLevels.TeacherRemarkWriteAccess)
    End Function

    Public Overrides Function CanUserDelete() As Boolean

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return General.SecurityProfile(SecurityLevels.TeacherRemarkWriteAccess)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return General.SecurityProfile(SecurityLevels.TeacherRemarkViewConnectivity)
    End Function

    ''' <summary>
    ''' Asks for confirmation and then deletes one row by ID inside a transaction. Answering No
    ''' returns False without touching the database. A failure is reported and the transaction is
    ''' rolled back.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Deletes the selected Remark from the db
        '**
        '***************************************************

        Dim SQL As String

        On Error GoTo DeleteRecord_Error

        If MsgBox("Do you really wish to delete the selected remark values?", _
         MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then

            General.TransactionBegin()
            SQL = "DELETE FROM tblTeacherRemark WHERE ID = " & recordID
            General.ExecuteSQL(SQL)
            General.TransactionCommit()
            ' Returning here leaves the function, so a successful delete never reaches the error
            ' block below.
            Return True
        Else
            Return False
        End If

DeleteRecord_Error:
        General.GeneralError("frmRemark.DeleteRecord", Err.GetException)
        General.TransactionRollback()
        Return False
    End Function

    ''' <summary>
    ''' Opens frmEditTeacherRemark modally for the given record and returns that record's ID to the
    ''' caller.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Launches the dialog that allows editing
        '**  the record.
        '**
        '***************************************************

        EditActiveID = recordID
        frmEditTeacherRemark.ShowDialog()
        Return EditActiveID

    End Function

    ''' <summary>
    ''' Hands the "Teacher Remarks" tag to the print setup form and opens it without waiting. No
    ''' value is assigned, so the function returns 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Prints the selected values
        '**
        '***************************************************

        frmPrintSetupData.Tag = "Teacher Remarks"
        frmPrintSetupData.Show()
    End Function

    ''' <summary>
    ''' Fills the list with every remark whose Remark_Type matches the main form's label, sorted by
    ''' text in descending order. Each item pairs the text with its row ID. exceededMatches is
    ''' always set to False, because no limit is applied.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Takes the supplied list box and fills it
        '**  with matching values
        '**
        '***************************************************

        Dim resultData As SqlDataReader
        Dim SQL As String
        Dim RemarkName As String

        On Error GoTo FillListWithRecords_Error

        destList.Items.Clear()
        exceededMatches = False

        SQL = "SELECT ID,Remark_Data " & _
                 "FROM tblTeacherRemark WHERE Remark_Type=" & General.DBText(frmMainForm.lblTeacherRemark.Text) & " ORDER BY Remark_Data DESC"
        resultData = General.CreateReader(SQL)

        ' One ListItemData is added per row, so the list shows Remark_Data while keeping ID for
        ' later edit and delete calls.
        While resultData.Read
            RemarkName = CStr(resultData.Item("Remark_Data"))

            destList.Items.Add(New ListItemData(RemarkName, CInt(resultData.Item("ID"))))

        End While

        resultData.Close()
        resultData = Nothing
        Exit Sub

' On failure the error is reported and the reader is closed if it was opened. The list keeps any
' items added before the failure.
FillListWithRecords_Error:
        General.GeneralError("frmRemark.FillListWithRecords", Err.GetException)
        On Error Resume Next
        If resultData IsNot Nothing Then
            resultData.Close()
            resultData = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the Remark_Data text for one ID. The result is an empty string when no row matches,
    ''' and "Error" if the query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**  Returns a string formatted for the screen
        '**
        '***************************************************

        Dim resultData As SqlDataReader
        Dim SQL As String
        Dim RemarkName As String = ""

        On Error GoTo FormatRecordName_Error

        SQL = "SELECT ID,Remark_Data " & _
                 "FROM tblTeacherRemark WHERE ID = " & recordID
        resultData = General.CreateReader(SQL)

        If resultData.Read Then
            RemarkName = CStr(resultData.Item("Remark_Data"))
        End If

        resultData.Close()
        resultData = Nothing

        Return RemarkName

FormatRecordName_Error:
        General.GeneralError("frmRemark.FormatRecordName", Err.GetException)
        On Error Resume Next
        If resultData IsNot Nothing Then
            resultData.Close()
            resultData = Nothing
        End If
        Return "Error"
    End Function

    ''' <summary>
    ''' The browser heading shows the current remark type, taken from the same main form label that
    ''' filters the list.
    ''' </summary>
    Public Overrides Function GetEditDescription() As String

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return frmMainForm.lblTeacherRemark.Text
    End Function
    Public Overrides Function GetEditTitle() As String

        '***************************************************
        '**
        '**  Overrides the frmBase function
        '**
        '***************************************************

        Return "Remark"
    End Function
    ''' <summary>
    ''' Inserts one row per non-blank textbox, in Controls order, all within one transaction.
    ''' Returns True on commit, or False after the error is reported and the transaction is rolled
    ''' back.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        '***************************************************
        '**
        '**  Creates new records in the tblTeacherRemark table
        '**
        '***************************************************

        Dim SQL As String
        Dim NewRecID As Integer = -1

        ' Makes the array hold one slot per row: a spinner value of 3 gives upper bound 2.
        ' Math.Max keeps at least one slot when the value is 0.
        ReDim General.ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        'Create a temp value just so that tableEdit returns a value other
        'than -1 (which is the only "invalid" value)
        General.ActiveID(0) = -1
        On Error GoTo SaveFormData_Error
        Me.Cursor = Cursors.WaitCursor
        General.TransactionBegin()

        ' ActiveID(0) has just been set to -1, so this branch always runs here.
        If General.ActiveID(0) = -1 Then
            Dim idx As Integer = 0
            'Create a new DB record.
            For i As Integer = 0 To Controls.Count - 1

                If Controls(i).GetType() Is GetType(Windows.Forms.TextBox) Then
                    ' Blank boxes are skipped. ValidateFormData normally rejects them before this
                    ' point anyway.
                    If Not Trim(Controls(i).Text) = "" Then
                        SQL = "INSERT INTO tblTeacherRemark " & _
                                "(Remark_Type,Remark_Data) VALUES (" & General.DBText(lblRemarkType.Text) & "," & General.DBText(Trim(Controls(i).Text)) & ")"
                        General.ExecuteSQLReturn(SQL)
                        ' The new ID is read back as the newest row with the remark text just inserted.
                        SQL = "SELECT MAX(ID) from tblTeacherRemark where Remark_Data=" & General.DBText(Trim(Controls(i).Text))
                        NewRecID = General.ExecuteSQLReturn(SQL)
                        ' idx advances only when a row is inserted, so the IDs are packed from
                        ' slot 0 in the same order as the textboxes.
                        General.ActiveID(idx) = NewRecID
                        idx += 1
                    End If
                End If

            Next i

        End If

        General.TransactionCommit()
        ' The wait cursor is restored on both the success path and the error path.
        Me.Cursor = Cursors.Default

        SaveFormData = True
        Exit Function

SaveFormData_Error:
        Me.Cursor = Cursors.Default

        General.GeneralError("frmRemark.SaveFormData", Err.GetException)
        General.TransactionRollback()
        SaveFormData = False
    End Function

    ''' <summary>
    ''' Validates and saves, then sets DialogResult to OK, which closes a modally shown form.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        '***************************************************
        '**
        '**  The dialog's Create button was clicked
        '**
        '***************************************************

        'First make sure the form is valid
        If ValidateFormData() = False Then Exit Sub

        'Try to save the data
        If SaveFormData() = False Then Exit Sub

        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stops at the first textbox whose trimmed text is empty, turns it yellow and gives it focus
    ''' so the user can see which row is missing. If an error occurs, it is reported and the
    ''' function returns False by default.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        '***************************************************
        '**
        '**  Checks to see if all required fields are filled in
        '**
        '***************************************************

        Dim i As Integer

        On Error GoTo ValidateFormData_Error
        Dim Val As Integer = CInt(NumericUpDown1.Value)
        For i = 0 To Controls.Count - 1

            If Controls(i).GetType() Is GetType(Windows.Forms.TextBox) Then
                If Trim(Controls(i).Text) = "" Then
                    MsgBox("Please supply remark", MsgBoxStyle.Exclamation, "ElneTec")
                    Controls(i).Focus()
                    Controls(i).BackColor = Color.Yellow
                    Return False

                End If

            End If

        Next i

        Return True

ValidateFormData_Error:
        General.GeneralError("frmRemark.ValidateFormData", Err.GetException)
    End Function
    ''' <summary>
    ''' Closes the form only after the user confirms with Yes.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        '***************************************************
        '**
        '**  This event is called when the Cancel button is
        '**  clicked.  Hides the dialog.
        '**
        '***************************************************

        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Remark value", MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, "ElneTec") Then Me.Close()

    End Sub

    ''' <summary>
    ''' Same validate-then-save sequence as the other save buttons, with a success message shown
    ''' before closing.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        'First make sure the form is valid
        If ValidateFormData() = False Then Exit Sub

        'Try to save the data
        If SaveFormData() = False Then Exit Sub

        MsgBox("Remark(s) added sucessfully", MsgBoxStyle.Information, "ElneTec")

        Me.Close()
    End Sub


    ''' <summary>
    ''' The cast throws when the active control is some other kind of control, and the empty Catch
    ''' ignores that silently. When there is no active control, the cast gives Nothing, which the
    ''' check below handles.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click

        '******************************************************
        '**
        '** Sends an undo event0
        '**
        '******************************************************

        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim frm As TextBox = CType(Me.ActiveControl, TextBox)


            If frm IsNot Nothing Then
                If frm.CanUndo Then
                    frm.Undo()
                End If
            End If

        Catch
        End Try




    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click

        '******************************************************
        '**
        '** Sends a redo event0
        '**
        '******************************************************

        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim frm As TextBox = CType(Me.ActiveControl, TextBox)


            If frm IsNot Nothing Then
                ' A TextBox keeps one level of undo, so undoing again restores the undone edit.
                If frm.CanUndo Then frm.Undo()
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Cuts only when the focused textbox has a selection. A non-textbox active control is ignored
    ''' silently.
    ''' </summary>
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click

        '******************************************************
        '**
        '** Sends a cut event
        '**
        '******************************************************

        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim frm As TextBox = CType(Me.ActiveControl, TextBox)


            If frm IsNot Nothing Then
                If Not frm.SelectedText = "" Then
                    frm.Cut()
                End If
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Puts the selected text of the focused textbox on the clipboard. If the cast fails, a message
    ''' tells the user to pick a textbox.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click

        '******************************************************
        '**
        '** Sends a copy event
        '**
        '******************************************************

        Dim frmActive As Form = Me.ActiveMdiChild

        Try
            Dim frm As TextBox = CType(Me.ActiveControl, TextBox)


            If frm IsNot Nothing Then
                If frm.SelectionLength > 0 Then
                    Clipboard.SetDataObject(frm.SelectedText)
                End If

            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' When the clipboard holds text, it is pasted into the focused textbox. A null or non-textbox
    ''' active control raises an error that ends in the same "select a Text Box" message.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click

        '******************************************************
        '**
        '** Sends a paste event
        '**
        '******************************************************

        Try
            Dim myIDataObject As IDataObject
            Dim frm As TextBox = CType(Me.ActiveControl, TextBox)
            myIDataObject = Clipboard.GetDataObject()


            ' Determine if text data can be pasted from the clipboard, and if  
            ' that is the case, paste this data at the insertion point.
            If myIDataObject.GetDataPresent(DataFormats.Text) Then
                ' With a selection, answering No moves the caret past the selection and clears it,
                ' so the paste is inserted after the selection instead of replacing it.
                If frm.SelectionLength > 0 Then

                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", _
                        MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' Move the insertion point to the end of the selection.
                        frm.SelectionStart += frm.SelectionLength
                        frm.SelectionLength = 0
                    End If

                End If

                ' Add current clipboard text at insertion point.
                frm.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")

        End Try

    End Sub

    ''' <summary>
    ''' Handles the same Load event as frmTeacherRemark_Load. Only this handler copies the remark
    ''' type into lblRemarkType, which SaveFormData writes as Remark_Type.
    ''' </summary>
    Private Sub frmAdmissionYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = My.Resources.elnetec
        lblRemarkType.Text = frmMainForm.lblTeacherRemark.Text

        'Get Theme for the application
        Me.BackColor = General.Theme

    End Sub

    ''' <summary>
    ''' Applies the icon and the theme colour a second time on the same Load event.
    ''' </summary>
    Private Sub frmTeacherRemark_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        'Get Theme for the application
        Me.BackColor = General.Theme

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        'Call the close event 
        Me.Close()
    End Sub


    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        'Call the ClearControl event
        ClearControls()
    End Sub

    ''' <summary>
    ''' Empties every textbox but keeps the rows and the spinner value. Yellow highlights set by
    ''' validation stay in place.
    ''' </summary>
    Private Sub ClearControls()
        'Loop through form controls and clear the data

        For i As Integer = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                If Not Trim(Me.Controls.Item(i).Text) = "" Then
                    Me.Controls.Item(i).Text = ""
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Validates and saves, then closes without the confirmation message that stbSave shows.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        'First make sure the form is valid
        If ValidateFormData() = False Then Exit Sub

        'Try to save the data
        If SaveFormData() = False Then Exit Sub

        Me.Close()
    End Sub
End Class

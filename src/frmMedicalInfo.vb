' Lets users list, add, delete and edit rows of the medicalinfo table, where each row holds one
' otherinfo text and an ID. The overridden members serve a host that asks about permissions, fills
' a ListBox with ID-tagged items, names a record, and starts add, edit, delete or print. To add
' rows, the NumericUpDown sets how many label-and-TextBox pairs are on the form. ValidateFormData
' rejects any blank box, and SaveFormData inserts each box's text in one transaction. The new IDs
' go into the shared General.ActiveID array, which AddRecord returns after the dialog closes.
Option Compare Text

Imports elneTec.General


Public Class frmMedicalInfo

    Private StartingOver As Boolean

    Private OrigLoginID As String


    ''' <summary>
    ''' Holds the record ID passed to EditRecord.
    ''' </summary>
    Private EditActiveID As Integer

    ''' <summary>
    ''' Sizes the shared array before the dialog opens, then shows the form modally. SaveFormData
    ''' resizes the array to one slot per box and fills it with new IDs. Both dialog results return
    ''' the same array, so slot 0 is still -1 unless a save wrote IDs.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        ' The upper bound is the spinner value, so Value 2 gives slots 0 to 2.
        ReDim General.ActiveID(Convert.ToInt32(NumericUpDown1.Value))

        General.ActiveID(0) = -1

        Me.ShowDialog()


        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return General.ActiveID
        Else
            Return General.ActiveID
        End If
    End Function


    Public Overrides Function CanUserAdd() As Boolean
        ' Add, edit and delete all depend on the ManageUsers right.
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        Return General.SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    ''' <summary>
    ''' No answer returns False without touching the database. The delete runs inside a transaction,
    ''' so an error jumps to the handler, which logs it and rolls back before returning False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim SQL As String

        On Error GoTo Error_Renamed

        If MsgBox("Do you really wish to delete the selected Student Info?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()
        SQL = "DELETE FROM medicalinfo WHERE ID = " & recordID
        General.ExecuteSQL(SQL)
        TransactionCommit()

        DeleteRecord = True
        Exit Function

Error_Renamed:
        GeneralError("Medical_Info.DeleteRecord", Err.GetException)
        TransactionRollback()
        DeleteRecord = False

    End Function


    ''' <summary>
    ''' Hands editing to the shared staff-info edit form, pointing it at medicalinfo through
    ''' InfoTable. EditActiveID is set only here, so the returned value is the recordID passed in.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        'Show the edit form
        Me.EditActiveID = recordID
        frmEditStaffInfo.InfoTable = "medicalinfo"
        frmEditStaffInfo.ShowDialog()
        Return Me.EditActiveID
    End Function

    ''' <summary>
    ''' Loads every row sorted by its text, with no limit, so exceededMatches is only ever reset to
    ''' False. Each ListItemData pairs the displayed text with the row ID. On error the reader is
    ''' closed under Resume Next, so a failing Close cannot raise again.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)
        Dim resultSet As SqlClient.SqlDataReader
        Dim SQL As String
        Dim recordText As String

        On Error GoTo Error_Renamed

        destList.Items.Clear()
        exceededMatches = False

        SQL = "SELECT id, otherinfo FROM medicalinfo ORDER BY otherinfo"
        resultSet = CreateReader(SQL)

        Do While resultSet.Read
            recordText = resultSet("otherinfo")
            destList.Items.Add(New ListItemData(recordText, CInt(resultSet("ID"))))
        Loop

        resultSet.Close()
        resultSet = Nothing

        Exit Sub

Error_Renamed:
        GeneralError("Medical_Info.FillListWithRecords", Err.GetException)
        On Error Resume Next
        If resultSet IsNot Nothing Then
            resultSet.Close()
            resultSet = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns the text for recordID, an empty string when no row matches, and the literal Error
    ''' when the query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim resultSet As SqlClient.SqlDataReader
        Dim SQL As String
        Dim recordText As String
        Dim retval As String

        On Error GoTo Error_Renamed

        retval = ""

        SQL = "SELECT id,otherinfo FROM medicalinfo WHERE ID = " & recordID

        resultSet = CreateReader(SQL)
        If resultSet.Read Then
            retval = resultSet("otherinfo")
        End If

        resultSet.Close()
        resultSet = Nothing

        Return retval

Error_Renamed:
        GeneralError("Medical_Info.FormatRecordName", Err.GetException)
        On Error Resume Next
        If resultSet IsNot Nothing Then
            resultSet.Close()
            resultSet = Nothing
        End If
        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Medical Info that are currently in the system."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Medical Information"
    End Function

    ''' <summary>
    ''' Inserts one row per non-blank TextBox, walking Controls in index order, and records each new
    ''' ID in General.ActiveID in that order, all in one transaction. For example, Value 3 with
    ''' boxes A, B and C fills ActiveID(0) to ActiveID(2) with the three new IDs. Any failure,
    ''' including more filled boxes than slots, rolls the whole batch back and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim i As Integer, sql As String
        Dim newid As Integer = -1

        ' Upper bound Value - 1 gives one slot per text box, e.g. Value 3 gives indexes 0 to 2.
        ' With Value 0 one slot is still kept, so slot 0 can hold the -1 for no saved entries.
        ReDim General.ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        General.ActiveID(0) = -1

        On Error GoTo Error_Renamed
        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        If General.ActiveID(0) = -1 Then
            Dim counter As Integer = 0

            For i = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                    If Trim(Me.Controls.Item(i).Text) <> "" Then
                        'IT'S A NEW RECORD
                        'RUN A SECOND QUERY TO GET THE AUTO-GEN ID FROM THE TABLE
                        sql = "INSERT INTO medicalinfo (otherinfo) VALUES (" & _
                        General.DBText(Trim(Me.Controls.Item(i).Text)) & ")"
                        General.ExecuteSQLReturn(sql)

                        sql = "SELECT MAX(ID) from medicalinfo where otherinfo=" & _
                        General.DBText(Trim(Me.Controls.Item(i).Text))

                        newid = General.ExecuteSQLReturn(sql)
                        General.ActiveID(counter) = newid
                        counter = counter + 1
                    End If
                End If

            Next
        End If


        TransactionCommit()
        Me.Cursor = Cursors.Default
        SaveFormData = True
        Exit Function

Error_Renamed:
        Me.Cursor = Cursors.Default
        GeneralError("Medical_Info.SaveFormData", Err.GetException)
        TransactionRollback()
        SaveFormData = False
    End Function

    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting DialogResult to OK closes the modal dialog, and AddRecord then sees OK.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = True Then Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Stops at the first blank TextBox in Controls order, focusing it and turning it yellow. Text
    ''' of only spaces counts as blank because Trim runs first. A spinner value of 0 with no boxes
    ''' passes.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim i As Integer, numofinfo As Integer
        On Error GoTo Error_Renamed

        numofinfo = Convert.ToInt32(Me.NumericUpDown1.Value)

        For i = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply a Medical Info", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    'change backcolor since you are exiting the loop and may not validate color
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return (False)
                End If
            End If
        Next


        Return (True)
Error_Renamed:
        GeneralError("Medical_Info.ValidateFormData", Err.GetException)
        Return (False)
    End Function

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Only a Yes answer closes the form; the rows already shown are left unsaved.
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Medical Info", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "ElneTec") Then
            Me.Close()
        End If
    End Sub

    Private Sub stbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbSave.Click
        If ValidateFormData() = False Then Exit Sub
        ' Closing a modal dialog this way leaves DialogResult at Cancel, yet ActiveID already
        ' holds the new IDs.
        If SaveFormData() = True Then Me.Close()
    End Sub

    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim myForm As Form
        Dim control As TextBox

        myForm = Me.ActiveMdiChild

        Try 'Use try catch or it will error if you don't cast to a textbox
            control = ActiveControl
            If control IsNot Nothing Then
                ' Undo runs only when the box has an edit to revert.
                If control.CanUndo = True Then
                    control.Undo()
                End If

            End If
        Catch
        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim myForm As Form
        Dim control As TextBox

        myForm = Me.ActiveMdiChild

        Try 'Use try catch or it will error if you don't cast to a textbox
            'could use a property to test for a textbox and minimize the
            'try catch errors.
            control = ActiveControl
            If control IsNot Nothing Then
                ' Undo on a TextBox toggles, so calling it after an Undo reapplies the undone edit.
                If control.CanUndo = True Then
                    control.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim myForm As Form
        Dim control As TextBox

        myForm = Me.ActiveMdiChild

        Try 'Use try catch or it will error if you don't cast to a textbox
            control = ActiveControl
            If control IsNot Nothing Then
                ' Cut runs only when text is selected, so otherwise the clipboard keeps its
                ' contents.
                If control.SelectedText <> "" Then
                    control.Cut()
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim myForm As Form
        Dim control As TextBox

        myForm = Me.ActiveMdiChild

        Try 'Use try catch or it will error if you don't cast to a textbox
            control = ActiveControl
            If control IsNot Nothing Then
                If control.SelectionLength > 0 Then
                    ' Only the selected text goes to the clipboard; if a control other than a
                    ' TextBox has focus, the cast fails and the message is shown instead.
                    Clipboard.SetDataObject(control.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Dim control As TextBox

        Try 'Use try catch or it will error if you don't cast to a textbox
            ' If no control has focus, this assignment succeeds and the failure comes at
            ' SelectionLength, which leads to the same message.
            control = ActiveControl
            Dim iData As IDataObject
            iData = Clipboard.GetDataObject()
            If (iData.GetDataPresent(DataFormats.Text)) Then
                'Replace selected text with pasted data
                If control.SelectionLength > 0 Then
                    If (MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No) Then
                        ' Answering No moves the caret to the end of the selection with zero
                        ' length, so Paste inserts after the selection instead of replacing it;
                        ' start 4 with length 3 puts the caret at 7.
                        control.Select(control.SelectionStart + control.SelectionLength, 0)
                    End If
                End If
                control.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub


    Private Sub frmMedicalInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = General.Theme
    End Sub

    ''' <summary>
    ''' Opens the print setup form without waiting and passes the data kind through its Tag. No
    ''' value is returned, so the Integer result is 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "MedicalInfo"
        frmPrintSetupData.Show()
    End Function

    ''' <summary>
    ''' Keeps the number of TextBoxes on the form equal to the spinner value by adding or removing
    ''' label-and-TextBox pairs at the end of Controls. Each added box is placed before its label,
    ''' and both positioning and removal depend on that order.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim txtMinfo As New TextBox
        Dim lblMinfo As New Label
        Dim i, numtextboxes As Integer

        'get number of textboxes on form startingform
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                numtextboxes = numtextboxes + 1
            End If

        Next

        If numtextboxes < NumericUpDown1.Value Then
            With txtMinfo
                .Left = 100  'pushes textboxes to right allowing room for label
                .Width = 250
                .Text = ""

            End With

            'add newtextboxes number to numtextbox for textboxes already created
            For i = numtextboxes To NumericUpDown1.Value - 1

                txtMinfo = New TextBox
                lblMinfo = New Label

                ' The first box sits at Top 100. Each later box goes 25 below the control at
                ' Count-2, which is the last added box because its label came after it. So box 0
                ' is at 100, box 1 at 125 and box 2 at 150.
                If i = 0 Then
                    txtMinfo.Top = 100
                    txtMinfo.TabIndex = 0

                Else
                    'number to add is the count-numtextboxes copied from [orig]
                    'take last textbox on page and add space from it to start of new one
                    txtMinfo.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                End If
                'Build Label
                lblMinfo.Left = 20
                lblMinfo.Width = 80
                lblMinfo.Text = "Student Info " & i + 1
                ' The label is offset 3 pixels below its box's top.
                lblMinfo.Top = txtMinfo.Top + 3

                'Build Textbox
                txtMinfo.Left = 100
                txtMinfo.Width = 250
                txtMinfo.Text = ""

                'Add label and text boxes to form
                Me.Controls.Add(txtMinfo)
                Me.Controls.Add(lblMinfo)

                ' All boxes added in one change get the same TabIndex, which is the spinner value.
                txtMinfo.TabIndex = NumericUpDown1.Value
            Next
        Else
            'remove last two controls (label, textbox)
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (numtextboxes - NumericUpDown1.Value) Step -2
                Dim removedLabel As Control = Me.Controls.Item(i)
                Dim removedBox As Control = Me.Controls.Item(i - 1)
                Me.Controls.Remove(removedLabel)
                Me.Controls.Remove(removedBox)
                ' Removing a control from Controls does not free it, so each pair is disposed
                ' after removal.
                removedLabel.Dispose()
                removedBox.Dispose()
            Next
        End If

    End Sub
End Class

' Lets the user type several activity names into a changing set of text boxes and insert each one
' as a row in the Activity table, and also supplies the permission, list, name, delete, edit and
' print hooks that the base form calls. The up-down control's value sets how many label and text
' box pairs exist: raising it appends pairs below the last one, and lowering it removes pairs from
' the end of the control collection. Every save path validates first, rejecting any blank box,
' then inserts all rows in one transaction with IDs counting up from the current highest ID. The
' toolbar buttons apply undo, cut, copy and paste to whichever text box has focus.
Option Compare Text
Option Strict Off
Option Explicit On

Public Class frmSystemActivity
    Inherits BaseCodeForm

    Private StartingOver As Boolean

    Private OrigLoginID As String


    ''' <summary>
    ''' Holds the record ID passed to the edit form, and its value after that dialog closes is
    ''' EditRecord's result.
    ''' </summary>
    Dim EditActiveID As Integer

    ''' <summary>
    ''' Brings the number of text boxes among the form's direct child controls to the up-down value,
    ''' adding or removing one label and text box pair per step.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim oText As New TextBox
        Dim oLabel As New Label
        Dim i, CountText As Integer
        ' Every TextBox directly on the form is counted, including any placed in the designer, so
        ' the count is the current number of remark boxes only if no other text boxes exist.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                CountText = CountText + 1
            End If
        Next


        If CountText < NumericUpDown1.Value Then
            oText.Left = 100
            oText.Width = 180
            oText.Text = ""
            ' Going from 2 boxes to 4 runs i = 2 and 3, which adds two pairs labelled "Remark 3"
            ' and "Remark 4".
            For i = CountText To (CInt(NumericUpDown1.Value) - 1)
                oText = New TextBox
                oLabel = New Label
                If i = 0 Then
                    oText.Top = 100
                    oText.TabIndex = 0
                Else
                    ' Each pair is added text box first, then label, so Count - 2 is the previous
                    ' text box, and the boxes stack 25 pixels apart (100, 125, 150...).
                    oText.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If
                oLabel.Left = 20
                oLabel.Width = 80
                oLabel.Text = "Remark " & i + 1
                ' The 3-pixel offset lines the label's text up with the text inside the box beside
                ' it.
                oLabel.Top = oText.Top + 3
                oText.Left = 100
                oText.Width = 300
                oText.Text = ""
                Me.Controls.Add(oText)
                Me.Controls.Add(oLabel)
                ' Each box added in this pass gets the requested count as its TabIndex.
                oText.TabIndex = NumericUpDown1.Value
            Next
        Else

            ' VB evaluates the loop bounds once, so each pass removes the label at index i, then
            ' its text box at i - 1, working back from the end. Lowering from 3 boxes to 1 runs
            ' two passes and removes four controls. If the value equals the count, the loop does
            ' not run.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (CountText - CInt(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls(i))
                Me.Controls.Remove(Me.Controls(i - 1))
            Next

        End If
        ' Any change to the number of boxes enables saving.
        stbSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Element 0 is set to -1 before the dialog opens. A save re-sizes the array and fills it with
    ''' the inserted IDs, and both branches return whatever the array then holds.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1
        Me.ShowDialog()
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            AddRecord = ActiveID
        Else
            AddRecord = ActiveID
        End If

    End Function

    Public Overrides Function CanUserAdd() As Boolean

        ' Add, edit and delete are all governed by the same profile entry, ManageUsers; connectivity uses
        ' ManageUserConnectivity.
        CanUserAdd = (SecurityProfile(LibrarySecurity.ManageUsers) = True)

    End Function

    ''' <summary>
    ''' Edit and delete use the same ManageUsers check as add.
    ''' </summary>
    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = (SecurityProfile(LibrarySecurity.ManageUsers) = True)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = (SecurityProfile(LibrarySecurity.ManageUsers) = True)
    End Function
    Public Overrides Function CanUserViewConnectivity() As Boolean
        CanUserViewConnectivity = (SecurityProfile(LibrarySecurity.ManageUserConnectivity) = True)
    End Function

    ''' <summary>
    ''' Asks for confirmation, then deletes inside a transaction. On any error it reports the
    ''' failure, rolls back and returns False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        ' Delete the record, returns whether the record was deleted.
        Dim SQL As String
        On Error GoTo DBError

        ' Make sure the user wants to delete the record.
        If MsgBox("Do you really wish to delete the selected System Activity?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Return False

        ' Build the SQL statement.
        TransactionBegin()
        ' recordID is an Integer, so the concatenation always produces a numeric literal.
        SQL = "DELETE FROM Activity WHERE ID = " & recordID
        ExecuteSQL(SQL)

        TransactionCommit()

        ' Indicate success.
        DeleteRecord = True
        Exit Function

DBError:
        GeneralError("frmActivity.DeleteRecord", Err.GetException)
        TransactionRollback()
        Return False
    End Function

    ''' <summary>
    ''' Shows the edit form modally and returns EditActiveID as it stands when that dialog closes.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer


        EditActiveID = recordID
        frmEditSystemActivity.ShowDialog()
        EditRecord = EditActiveID

    End Function

    ''' <summary>
    ''' Labels the print setup form with the data set to print and opens it without waiting. No
    ''' return value is assigned, so callers receive 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "System Activities"

        frmPrintSetupData.Show()
    End Function
    ''' <summary>
    ''' Ordering by ID descending and taking one row gives the highest ID, so the loop runs at most
    ''' once. On an empty table nothing is assigned and the result is 0, which makes the first new
    ''' ID 1.
    ''' </summary>
    Private Function GetLastID() As Short
        Dim MyReader As SqlClient.SqlDataReader
        Dim ID As Object
        MyReader = CreateReader("SELECT TOP(1) ID FROM Activity ORDER BY ID DESC")

        Do While MyReader.Read
            ID = MyReader("ID")
            GetLastID = DBGetInteger(ID)
        Loop

        MyReader.Close()
        MyReader = Nothing
    End Function
    ''' <summary>
    ''' Adds each row's fullname and ID to the list as a ListItemData entry, and always reports that
    ''' the match limit was not exceeded.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)
        ' Fill destList with the titles and IDs of the activities
        ' in the database.
        Dim SQL As String
        Dim MyReader As SqlClient.SqlDataReader
        Dim title As String

        On Error GoTo DBError

        ' Prepare the listbox to receive the list items.
        destList.Items.Clear()
        exceededMatches = False

        '  Create and execute an SQL statement to return activity
        '  records.
        SQL = "SELECT * FROM Activity"
        ' Populate the listbox with the Activity available
        MyReader = CreateReader(SQL)

        Do While MyReader.Read
            title = MyReader("fullname")
            destList.Items.Add(New ListItemData(title, CInt(MyReader("ID"))))
        Loop

        ' Close the reader.
        MyReader.Close()
        MyReader = Nothing

        Exit Sub

DBError:
        GeneralError("frmRemark.FillListWithRecords", Err.GetException)
        ' Resume Next keeps a failure while closing the reader from jumping back into this
        ' handler.
        On Error Resume Next

        If Not MyReader Is Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the activity's Fullname, an empty string when no row has that ID, or "Error" when
    ''' the query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        ' Return the "formatted" name associated with the record.
        Dim MyReader As SqlClient.SqlDataReader
        Dim SQL As String
        Dim title As String

        On Error GoTo DBError

        ' Assume an error.
        FormatRecordName = "Error"

        ' Initialize 'title' with an empty string.
        title = ""

        ' Create and execute an SQL statement to return the title
        ' based on the recordID.
        SQL = "SELECT * FROM Activity WHERE ID = " & recordID

        MyReader = CreateReader(SQL)
        If MyReader.Read Then title = MyReader("Fullname")

        ' Close the reader.
        MyReader.Close()
        MyReader = Nothing

        ' Return the title name.
        FormatRecordName = title
        Exit Function

DBError:
        GeneralError("FrmActivity.FormatRecordName", Err.GetException)
        On Error Resume Next

        If Not MyReader Is Nothing Then
            MyReader.Close()
            MyReader = Nothing
        End If

        Return "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        Return frmMainForm.lblTeacherRemark.Text
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Activity"
    End Function

    ''' <summary>
    ''' Inserts one Activity row per non-blank text box and records the new IDs in ActiveID,
    ''' committing all the inserts together or rolling all of them back.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        ' Save the data, returns True on success (or when no save was
        ' necessary).

        Dim SQL As String
        Dim SubjectID As Integer = -1
        Dim ID As Short
        Dim i, j As Integer


        ' This runs before the error handler below is set up, so a failure while reading the last
        ' ID passes straight to the caller.
        ID = CShort(GetLastID() + 1)
        ' ActiveID gets one slot per requested box, and Math.Max keeps at least one slot when the
        ' value is 0.
        ReDim ActiveID(Math.Max(0, NumericUpDown1.Value - 1))
        ActiveID(0) = -1

        On Error GoTo DBError

        ' Show the user we're busy...
        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        ' Check to see if a new record needs to be created.
        If ActiveID(0) = -1 Then
            j = 0
            ' If the last ID is 7 and the boxes hold "A", "B", "C", the rows get IDs 8, 9 and 10,
            ' and ActiveID becomes {8, 9, 10}.
            For i = 0 To Me.Controls.Count - 1
                'Checks if Control(i) is of type textbox.
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls(i).Text) <> "" Then
                        ' Build the SQL statement.
                        SQL = "INSERT INTO Activity (ID,Fullname) VALUES (" & _
                       DBNum(CInt(ID)) & "," & DBText(Trim(Me.Controls(i).Text)) & ")"
                        ' Execute the SQL statement.
                        ExecuteSQLReturn(SQL)
                        ' The stored ID is the ID just inserted.
                        SubjectID = ID
                        ActiveID(j) = SubjectID
                        j = j + 1


                    End If
                    ' The next ID advances for every text box, blank or not. Validation has
                    ' already rejected blanks, so in practice the IDs stay consecutive.
                    ID = ID + 1
                End If
            Next i
        End If
        TransactionCommit()

        ' Show the user that we are done.
        Me.Cursor = Cursors.Default

        ' Indicate success.
        SaveFormData = True
        Exit Function

DBError:

        Me.Cursor = Cursors.Default

        GeneralError("frmActivity.SaveFormData", Err.GetException)
        TransactionRollback()
        Return False
    End Function

    ''' <summary>
    ''' Validation must pass before saving, and setting DialogResult to OK closes the form when it
    ''' was shown modally.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Create the record by ensuring the data is good, then saving it.
        If Not ValidateFormData() Then Return
        If Not SaveFormData() Then Return
        DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Checks text boxes in control-collection order and stops at the first blank one, focusing it
    ''' and turning it yellow.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        Dim i, NoTextBoxes As Integer


        ' If some data is not good, return False.

        On Error GoTo DBError

        NoTextBoxes = NumericUpDown1.Value

        For i = 0 To Me.Controls.Count - 1
            'Checks if Control(i) is of type textbox.
            If Me.Controls(i).GetType Is GetType(TextBox) Then

                If Trim(Me.Controls(i).Text) = "" Then
                    MsgBox("Please supply activity", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next i

        ' Indicate success.
        Return True

DBError:
        GeneralError("frmActivity.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Closes the form only after the user confirms with Yes.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs)

        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Activity", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "ElneTec") Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same validate-then-save order as the other save buttons, but it also confirms success before
    ''' closing.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then Return
        If Not SaveFormData() Then Return
        MsgBox("Activity(s) added sucessfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "ElneTec")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Because Option Strict is Off, assigning a non-TextBox active control raises a cast error,
    ''' and the empty Catch silently ignores it.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim ActiveForm As Form = ActiveMdiChild

        Try
            Dim ACtiveTextBox As TextBox = Me.ActiveControl
            If ACtiveTextBox IsNot Nothing Then
                If ACtiveTextBox.CanUndo Then
                    ACtiveTextBox.Undo()
                End If
            End If
        Catch

        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim ActiveForm As Form = ActiveMdiChild


        Try
            Dim ACtiveTextBox As TextBox = Me.ActiveControl
            ' A TextBox keeps a single undo step, so undoing again restores the undone edit.
            If ACtiveTextBox IsNot Nothing AndAlso ACtiveTextBox.CanUndo Then ACtiveTextBox.Undo()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Cuts only when some text is selected, so an empty selection leaves the clipboard untouched.
    ''' </summary>
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim ActiveForm As Form = ActiveMdiChild


        Try
            Dim ACtiveTextBox As TextBox = Me.ActiveControl
            If ACtiveTextBox IsNot Nothing Then
                If ACtiveTextBox.SelectedText <> "" Then ACtiveTextBox.Cut()
            End If

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' A cast error from a focused control that is not a TextBox lands in the Catch and shows a
    ''' prompt.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim ActiveForm As Form = ActiveMdiChild


        Try
            Dim ACtiveTextBox As TextBox = Me.ActiveControl
            If ACtiveTextBox IsNot Nothing Then
                If ACtiveTextBox.SelectionLength > 0 Then
                    Clipboard.SetDataObject(ACtiveTextBox.SelectedText)
                End If
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' If the user declines to overwrite, the caret moves to the end of the selection and the
    ''' selection is cleared, so the paste inserts after it. A selection starting at 4 with length 3
    ''' leaves the caret at 7.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click

        Try
            Dim ACtiveTextBox As TextBox = Me.ActiveControl
            Dim PasteText As IDataObject = Clipboard.GetDataObject()
            If PasteText.GetDataPresent(DataFormats.Text) Then
                If ACtiveTextBox.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", _
                      "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No _
                    Then
                        ACtiveTextBox.SelectionStart = _
                          ACtiveTextBox.SelectionStart + ACtiveTextBox.SelectionLength
                        ACtiveTextBox.SelectionLength = 0
                    End If
                End If
                ACtiveTextBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' This is one of two handlers for the form's Load event; only this one copies the remark type
    ''' caption from the main form.
    ''' </summary>
    Private Sub frmSystemActivity_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.lblRemarkType.Text = frmMainForm.lblTeacherRemark.Text
        Me.BackColor = Theme
    End Sub

    Private Sub frmTeacherRemark_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties the text boxes but keeps their number unchanged.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControls()

    End Sub

    ''' <summary>
    ''' Saves without a success message and then closes.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If Not ValidateFormData() Then Return
        If Not SaveFormData() Then Return
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only boxes whose trimmed text is non-empty are cleared, so a box holding only spaces keeps
    ''' its content.
    ''' </summary>
    Private Sub ClearControls()
        Dim i As Integer
        For i = 0 To Me.Controls.Count - 1
            'Checks if Control(i) is of type textbox.
            If Me.Controls(i).GetType Is GetType(TextBox) Then

                If Trim(Me.Controls(i).Text) <> "" Then
                    Me.Controls(i).Text = ""
                End If
            End If
        Next i

    End Sub

End Class

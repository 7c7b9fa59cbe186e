' Manages the other_stu_info table, which holds free-text student info entries. The BaseCodeForm
' overrides list, name, delete and check permissions for records, and adding a record shows this
' form as a dialog. The spinner adds or removes pairs of labels and text boxes. Save checks that
' every text box is filled, inserts one row per box and collects the new IDs in ActiveID, which
' AddRecord returns once the dialog closes. Editing is passed to frmEditStaffInfo, pointed at the
' same table. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Public Class frmStudentInfo
    Inherits BaseCodeForm

    Dim StartingOver As Boolean

    Dim OrigLoginID As String

    ''' <summary>
    ''' Holds the id passed to EditRecord. Nothing else in this class assigns it, so EditRecord
    ''' returns the id it was given.
    ''' </summary>
    Dim EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of text boxes on the form equal to the spinner value. Each entry is a text
    ''' box added just before its label, so the pairs sit at the end of Controls and are removed
    ''' from there two at a time.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim newTextBox As New TextBox()
        Dim newLabel As New Label()
        Dim i As Integer
        Dim currentTextBoxCount As Integer
        ' Counts every TextBox that is a direct child of the form, not just the ones added here.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).[GetType]() Is GetType(TextBox) Then
                currentTextBoxCount += 1
            End If
        Next
        If currentTextBoxCount < NumericUpDown1.Value Then
            newTextBox.Left = 100
            newTextBox.Width = 250
            newTextBox.Text = ""

            For i = currentTextBoxCount To Convert.ToInt32(NumericUpDown1.Value) - 1
                newTextBox = New TextBox()
                newLabel = New Label()
                If i = 0 Then
                    newTextBox.Top = 100
                    newTextBox.TabIndex = 0
                Else
                    ' Controls(Count - 2) is the text box of the last pair added, so each new box
                    ' goes 25 pixels below the previous one.
                    newTextBox.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If
                newLabel.Left = 20
                newLabel.Width = 80
                newLabel.Text = "Student Info " & i + 1
                ' The 3-pixel offset lines the label text up with the text box next to it.
                newLabel.Top = newTextBox.Top + 3
                newTextBox.Left = 100
                newTextBox.Width = 250
                newTextBox.Text = ""
                Me.Controls.Add(newTextBox)
                Me.Controls.Add(newLabel)
                newTextBox.TabIndex = Convert.ToInt32(NumericUpDown1.Value)
            Next
        Else
            ' The loop bounds are worked out once. For example, with 12 controls, 3 boxes and a
            ' new value of 1, i runs 11 and then 9. Each pass removes a label and its text box, so
            ' 4 controls go. When the count already equals the value, the range is empty and
            ' nothing is removed.
            For i = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (currentTextBoxCount - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                Me.Controls.Remove(Me.Controls(i))
                Me.Controls.Remove(Me.Controls(i - 1))
            Next
        End If
    End Sub

    Public Overrides Function AddRecord() As Object
        ' Gives the caller a result array with ActiveID(0) = -1. SaveFormData replaces this array
        ' with one holding the new IDs if the user saves.
        ReDim ActiveID(Convert.ToInt32(NumericUpDown1.Value))
        ActiveID(0) = -1

        ShowDialog()

        ' Both branches return ActiveID, so the caller gets the array whatever the dialog result
        ' was.
        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If
    End Function

    Public Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting all depend on the same ManageUsers right.
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    ''' <summary>
    ''' Asks the user to confirm, then deletes the row inside a transaction. Any error is reported,
    ''' rolled back and gives False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        ' PURPOSE: This function deletes the record identified by the
        '          passed id.

        Dim strSQL As String

        On Error GoTo DeleteFailed

        ' MAKE SURE THAT THE USER WANTS TO DELETE

        If (MsgBox("Do you really wish to delete the selected Student Info?", vbYesNo + MsgBoxStyle.Question, "ElneTec") = vbNo) Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        ' Delete the record from the database.

        strSQL = "DELETE FROM other_stu_info WHERE ID = " & recordID

        ExecuteSQL(strSQL)

        TransactionCommit()
        DeleteRecord = True

        Exit Function

DeleteFailed:

        GeneralError("Student_Info.DeleteRecord", Err.GetException())
        TransactionRollback()
        DeleteRecord = False

    End Function

    ''' <summary>
    ''' Shows the shared edit dialog against other_stu_info. The returned id is the one passed in.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID

        frmEditStaffInfo.InfoTable = "other_stu_info"
        frmEditStaffInfo.ShowDialog()

        EditRecord = EditActiveID
    End Function

    ''' <summary>
    ''' Loads every row, sorted by its text, as ListItemData pairs of text and ID. exceededMatches
    ''' is always False because the query has no row limit. On error the reader is closed quietly
    ''' after reporting.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        ' PURPOSE: This procedure fills the given listbox with the list of
        '          records from the table.
        Dim strSQL As String
        Dim readerUsers As SqlClient.SqlDataReader
        Dim otherInfo As String

        On Error GoTo ListError

        destList.Items.Clear()
        exceededMatches = False
        strSQL = "SELECT id, otherinfo FROM other_stu_info " &
                 "ORDER BY otherinfo"

        readerUsers = CreateReader(strSQL)

        ' Loop through the recordset and add a row for each record.
        Do While readerUsers.Read

            otherInfo = readerUsers("otherinfo")

            destList.Items.Add(New ListItemData(otherInfo,
                                           readerUsers("ID")))
        Loop

        readerUsers.Close()
        readerUsers = Nothing

        On Error GoTo 0
        Exit Sub

ListError:

        GeneralError("Student_Info.FillListWithRecords", Err.GetException())

        '    Close the reader if needed

        On Error Resume Next

        If readerUsers IsNot Nothing Then
            readerUsers.Close()
            readerUsers = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Returns the otherinfo text for the id. It returns an empty string when no row matches and
    ''' "Error" when the lookup fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        ' PURPOSE: This function retrieves the information for the
        '          requested record and makes a formal record name from it.
        Dim recordName As String
        Dim strSQL As String
        Dim readerRecord As SqlClient.SqlDataReader

        On Error GoTo RecordNameError

        recordName = ""

        strSQL = "SELECT id,otherinfo FROM other_stu_info WHERE ID = " & recordID

        readerRecord = CreateReader(strSQL)

        If readerRecord.Read() Then
            ' This text will display in the list.
            recordName = readerRecord("otherinfo")
        End If

        readerRecord.Close()
        readerRecord = Nothing

        FormatRecordName = recordName

        On Error GoTo 0

        Exit Function

RecordNameError:

        GeneralError("Student_Info.FormatRecordName", Err.GetException())

        '    Close the reader if needed

        On Error Resume Next

        If readerRecord IsNot Nothing Then
            readerRecord.Close()
            readerRecord = Nothing
        End If

        FormatRecordName = "Error"

    End Function

    Public Overrides Function GetEditDescription() As String
        Return "These are the Other Student Info that are currently in the system."
    End Function

    Public Overrides Function GetEditTitle() As String
        Return "Other Student Information"
    End Function

    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        Dim intUserID As Integer = -1
        Dim i As Integer

        ' ActiveID(0) is set to -1 just below, so the insert branch always runs. With the count
        ' at 0 one slot is still kept for that -1.
        ReDim ActiveID(Convert.ToInt32(Math.Max(0D, NumericUpDown1.Value - 1)))
        ActiveID(0) = -1

        On Error GoTo SaveFailed

        Cursor = Cursors.WaitCursor

        If ActiveID(0) = -1 Then
            i = 0
            ' Visits text boxes in Controls order. Blank boxes are skipped without advancing i, so
            ' the filled IDs stay packed at the front of ActiveID.
            For j As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls(j).[GetType]() Is GetType(TextBox) Then

                    If Trim(Me.Controls(j).Text) <> "" Then

                        'everything is ok.
                        strSQL = "INSERT INTO other_stu_info (otherinfo) " & _
                        "VALUES (" & _
                        DBText(Trim(Me.Controls(j).Text)) & _
                        ")"


                        ' Each insert runs on its own, without the transaction calls DeleteRecord
                        ' uses. Rows saved before a failure therefore stay in the table.
                        ExecuteSQLReturn(strSQL)

                        ' The new ID is found as the newest row matching the text just inserted,
                        ' as the same otherinfo text may already exist.
                        strSQL = "SELECT MAX(ID) from other_stu_info " +
                        "where otherinfo=" + DBText(Trim(Me.Controls(j).Text))
                        intUserID = ExecuteSQLReturn(strSQL)
                        ActiveID(i) = intUserID
                        i += 1
                    End If
                End If
            Next
        End If

        ' Return to the default cursor.
        Cursor = Cursors.Default
        Return True

' Reached only through On Error, since the success path returns first. It restores the cursor
' before reporting.
SaveFailed:
        Cursor = Cursors.Default
        GeneralError("Student_Info.SaveFormData", Err.GetException())
        Return False
    End Function

    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If

        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Requires every text box to be non-blank. The first empty one is focused and turned yellow,
    ''' and Exit Function leaves the result at its default of False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        ' PURPOSE: This function ensures that the data entered on
        '          the form is valid.
        Dim i As Integer
        Dim num_textbox As Integer

        On Error GoTo ValidateError

        num_textbox = Convert.ToInt32(NumericUpDown1.Value())

        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).[GetType]() Is GetType(TextBox) Then
                If Trim(Me.Controls(i).Text) = "" Then
                    MsgBox("Please supply a Student Info", vbExclamation, _
                        "ElneTec")
                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = System.Drawing.Color.Yellow
                    Exit Function
                End If
            End If
        Next

        ValidateFormData = True

        On Error GoTo 0

        Exit Function

ValidateError:
        GeneralError("Student_Info.ValidateFormData", Err.GetException())

        ValidateFormData = False

    End Function


    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' PURPOSE: This procedure exits the form

        '    Get an answer on whether this user wants to exit this form.

        If (MsgBoxResult.Yes = MsgBox("Do you want to exit Student Info", vbQuestion Or MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "ElneTec")) Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Validation runs before saving, so a single blank box stops every insert.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If

        ' Closing sets no OK result, but AddRecord returns ActiveID anyway, so the IDs saved here
        ' still reach the caller.
        Me.Close()

    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click

        Dim frm As Form
        ' Again, a bit of a cheat -- check the form to find out if
        ' the textbox has focus

        frm = ActiveMdiChild


        Try
            ' If the focused control is not a TextBox, this conversion throws, and the empty Catch
            ' turns the click into a no-op.
            Dim tb As TextBox = ActiveControl
            If Not tb Is Nothing Then
                If tb.CanUndo Then tb.Undo()
            End If
        Catch ex As Exception
        End Try


    End Sub

    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim frm As Form


        frm = ActiveMdiChild


        Try
            Dim tb As TextBox = ActiveControl
            If Not tb Is Nothing Then
                ' A TextBox keeps one undo level, and undoing again reverses the previous undo.
                ' This makes the same Undo call act as redo.
                If tb.CanUndo Then tb.Undo()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim frm As Form

        frm = ActiveMdiChild
        Try
            Dim tb As TextBox = ActiveControl
            If Not tb Is Nothing Then
                ' Cuts only when there is a selection, so an empty cut does not clear the
                ' clipboard.
                If tb.SelectedText <> "" Then tb.Cut()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click

        Dim frm As Form
        ' Find out who's got the focus

        frm = ActiveMdiChild

        ' LAME!  Just look for the focused control

        Try
            Dim tb As TextBox = ActiveControl
            If Not tb Is Nothing Then
                If tb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(tb.SelectedText)
                End If
            End If
        Catch ex As Exception
            ' Shown when the focused control is not a TextBox and the conversion above fails.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click

        Dim tb As TextBox

        Try
            ' If no TextBox has focus, this or the SelectionLength read below throws, and the
            ' Catch shows the message.
            tb = ActiveControl

            If Clipboard.GetDataObject().GetDataPresent(DataFormats.Text) Then
                If tb.SelectionLength > 0 Then
                    If DialogResult.No = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) Then
                        ' Answering No keeps the selection by moving the caret to its end and
                        ' pasting there. For example, start 4 and length 3 puts the caret at 7.
                        tb.SelectionStart += tb.SelectionLength
                        tb.SelectionLength = 0
                    End If
                End If
                tb.Paste()
            End If
        Catch ex As Exception
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub

    ''' <summary>
    ''' Applies the application icon and the shared Theme colour when the form opens.
    ''' </summary>
    Private Sub frmStudentInfo_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = My.Resources.elnetec
        BackColor = Theme
    End Sub

    ''' <summary>
    ''' Opens the report viewer tagged for this report. No value is assigned, so the function
    ''' returns 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        ReportBuiltinViewer.Tag = "OtherStudentInfo"
        ReportBuiltinViewer.Show()
    End Function

End Class

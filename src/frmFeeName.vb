' Lets the user enter several fee names at once and insert them into tblFeeNames, and supplies the
' list, name, delete, edit, print and permission hooks that its base class calls through
' overrides. The NumericUpDown sets how many label and TextBox pairs the form shows. The form
' counts the TextBoxes among its controls and then appends pairs or disposes them from the end of
' the Controls collection. Saving first checks that every TextBox is non-blank, then inserts each
' name inside one transaction and records the new ids in ActiveID, which AddRecord returns after
' the modal dialog closes. Toolbar buttons apply undo, cut, copy and paste to whichever TextBox
' has focus. With Option Compare Text, the string comparisons below are not case-sensitive.
Option Compare Text

Public Class frmFeeName


    Dim StartingOver As Boolean
    Dim OrigLoginID As String

    'Edit Section
    Dim EditActiveID As Integer

#Region "Class Specific Code"


    ''' <summary>
    ''' Counts the TextBoxes on the form and compares the count with the requested value. If there
    ''' are fewer, it appends label and TextBox pairs; otherwise it disposes pairs from the end. For
    ''' example, moving from 1 box to 3 runs i = 1 and 2, which adds "Fee Name 2" and "Fee Name 3".
    ''' When the count already equals the value, the removal loop runs zero times.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown1.ValueChanged


        Dim T As TextBox = New TextBox()
        Dim L As Label = New Label()
        Dim SomeVal As Integer

        For i As Integer = 0 To Me.Controls.Count - 1

            If Me.Controls(i).GetType Is GetType(TextBox) Then _
                SomeVal = SomeVal + 1
        Next

        If SomeVal < Me.NumericUpDown1.Value Then

            T.Left = 100
            T.Width = 180
            T.Text = ""
            For i As Integer = SomeVal To CInt(Me.NumericUpDown1.Value) - 1

                T = New TextBox()
                L = New Label()

                If i = 0 Then
                    T.Top = 100
                    T.TabIndex = 0
                Else

                    ' Each pass adds T and then L, so the last control is a label and the one
                    ' before it is the previous TextBox. Each new box sits 25 pixels below that
                    ' one: 100, 125, 150 and so on.
                    T.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                L.Left = 20
                L.Width = 80
                L.Text = "Fee Name " & i + 1
                ' The 3-pixel offset lines the label text up with the text inside the box.
                L.Top = T.Top + 3

                T.Left = 100
                T.Width = 180
                T.Text = ""

                Me.Controls.Add(T)
                Me.Controls.Add(L)
                T.TabIndex = CInt(Me.NumericUpDown1.Value)

            Next

        Else

            ' The loop bounds are fixed when the loop starts. Disposing a control removes it from
            ' Controls, so each pass drops the last remaining label and its TextBox. Going from 3
            ' boxes to 1 removes 2*(3-1) = 4 controls in two passes.
            For i As Integer = Me.Controls.Count - 1 To Me.Controls.Count - (2 * (SomeVal - CInt(Me.NumericUpDown1.Value))) Step -2

                Me.Controls(i).Dispose()
                Me.Controls(i - 1).Dispose()

            Next
        End If

        ' Any change to the count enables Save.
        Me.stbSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Sizes ActiveID and puts -1 in its first slot as the "nothing saved" marker, then shows the
    ''' form modally. ActiveID is returned whatever the dialog result was, so if SaveFormData never
    ''' ran, the caller sees -1 first.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        ReDim ActiveID(CInt(Me.NumericUpDown1.Value))
        ActiveID(0) = -1
        Me.ShowDialog()
        If Me.DialogResult = DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If

    End Function

    ''' <summary>
    ''' Adding, editing and deleting all depend on the ManageUsers permission; connectivity uses its
    ''' own flag.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean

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
    ''' Asks for confirmation and returns False on No without touching the database. The DELETE runs
    ''' in a transaction. Any error jumps to DbErr, which reports it, rolls back and returns False.
    ''' Because recordID is an Integer, the SQL text only ever receives digits.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim SQL As String
        On Error GoTo DbErr

        If Not (MsgBox("Do you really wish to delete the selected Fee Name?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") = MsgBoxResult.Yes) Then _
            Return False

        TransactionBegin()

        SQL = "DELETE FROM tblFeeNames WHERE ID = " & recordID
        Call ExecuteSQL(SQL)

        TransactionCommit()

        Return True

DbErr:
        GeneralError("Fee Name.DeleteRecord", Err.GetException())

        TransactionRollback()


        Return False
    End Function


    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer

        EditActiveID = recordID

        Call frmEditFeeNames.ShowDialog()

        Return EditActiveID

    End Function

    ''' <summary>
    ''' Passes "Fee Name" to the print setup form through its Tag and shows that form modelessly. No
    ''' value is assigned, so the function returns 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer

        frmPrintSetupData.Tag = "Fee Name"
        frmPrintSetupData.Show()

    End Function

    ''' <summary>
    ''' Clears the list and adds one ListItemData for each row, holding its FeeName text and id. No
    ''' row limit is applied, so exceededMatches stays False. The reader is closed on both the
    ''' normal path and the error path.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        Dim rsTemp As SqlClient.SqlDataReader
        Dim SQL As String
        Dim newEntry As ListItemData
        Dim sTemp As String

        On Error GoTo LoadError

        destList.Items.Clear()

        exceededMatches = False

        SQL = "SELECT *" & _
          " FROM tblFeeNames"
        rsTemp = CreateReader(SQL)

        Do While rsTemp.Read

            ' A null FeeName cannot convert to String, so it raises an error and control jumps to
            ' LoadError.
            sTemp = rsTemp("FeeName")

            newEntry = New ListItemData(sTemp, rsTemp("id"))
            destList.Items.Add(newEntry)

        Loop

        rsTemp.Close()
        rsTemp = Nothing

        Exit Sub

LoadError:
        GeneralError("Fee Name.FillListWithRecords", Err.GetException())

        ' Resume Next stops a failing Close from starting the error handler again.
        On Error Resume Next

        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns the FeeName for the given id, "" when no row matches, and "Error" when the query
    ''' fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim rsTemp As SqlClient.SqlDataReader
        Dim SQL As String
        Dim FeeName As String

        On Error GoTo DbErr

        FormatRecordName = vbNullString

        FeeName = ""

        SQL = "SELECT *" &
         " FROM tblFeeNames" &
         " WHERE id = " & recordID
        rsTemp = CreateReader(SQL)

        If rsTemp.Read Then
            FeeName = rsTemp("Feename")
        End If

        rsTemp.Close()
        rsTemp = Nothing

        FormatRecordName = FeeName

        Exit Function

DbErr:
        GeneralError("Fee Name.FormatRecordName", Err.GetException())

        On Error Resume Next

        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

        FormatRecordName = "Error"

    End Function


    Public Overrides Function GetEditDescription() As String

        Return ("These are the Fee Name(s) currently available.")
    End Function

    Public Overrides Function GetEditTitle() As String

        Return ("Fee Name")
    End Function

    Private Function SaveFormData() As Boolean
        Dim InsertIndex As Integer
        Dim SQL As String


        InsertIndex = -1

        ' Makes one slot per requested name; Math.Max keeps at least one slot when the value is 0.
        ' For example, a value of 3 gives ActiveID(2), which has slots 0 to 2.
        ReDim ActiveID(Math.Max(0, CInt(Me.NumericUpDown1.Value - 1)))
        ActiveID(0) = -1

        On Error GoTo SaveError

        Cursor = Cursors.WaitCursor
        TransactionBegin()


        If ActiveID(0) = -1 Then
            Dim j As Integer = 0

            ' TextBoxes are inserted in the order they appear in Controls, and each new id goes
            ' into the next free slot of ActiveID.
            For i As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls(i).Text) <> "" Then

                        SQL = "INSERT INTO tblFeeNames (FeeName)" &
                            " VALUES (" &
                              DBText(Trim(Me.Controls(i).Text)) & ")"
                        ExecuteSQLReturn(SQL)
                        ' The new id is read back by name; with a repeated FeeName the newest row
                        ' is taken.
                        SQL = "SELECT MAX(id) from tblFeeNames where FeeName=" & DBText(Trim(Me.Controls(i).Text))
                        InsertIndex = ExecuteSQLReturn(SQL)
                        ActiveID(j) = InsertIndex
                        j = j + 1
                    End If
                End If
            Next i
        End If

        ' Every insert is committed together. If any insert fails, SaveError rolls back all of
        ' them and restores the cursor.
        TransactionCommit()
        Cursor = Cursors.Default

        Return True

SaveError:
        Cursor = Cursors.Default

        GeneralError("Fee Name.SaveFormData", Err.GetException())
        TransactionRollback()

        Return False

    End Function

    ''' <summary>
    ''' Validates and saves; setting DialogResult to OK closes the modal form.
    ''' </summary>
    Private Sub cmdCreate_Click(sender As System.Object, e As System.EventArgs)

        If Not ValidateFormData() Then Exit Sub
        If Not SaveFormData() Then Exit Sub

        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Stops at the first TextBox that is empty after trimming, so a box holding only spaces counts
    ''' as blank. It focuses that box and paints it yellow.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim Noinputs As Integer


        On Error GoTo ValidateError
        Noinputs = CInt(Me.NumericUpDown1.Value)
        For i As Integer = 0 To Me.Controls.Count - 1

            If Me.Controls(i).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls(i).Text) = "" Then

                    MsgBox("Please supply Fee Name", MsgBoxStyle.Exclamation, "ElneTec")

                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = Color.Yellow

                    Return False
                End If

            End If
        Next

        Return True

ValidateError:
        GeneralError("Fee Name.ValidateFormData", Err.GetException())

        Return False

    End Function

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Uses the same validate-then-save order as cmdCreate_Click, then confirms success and closes
    ''' the form.
    ''' </summary>
    Private Sub stbSave_Click(sender As System.Object, e As System.EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then Exit Sub
        MsgBox("Fee Name added sucessfully", MsgBoxStyle.Information, "ElneTec")
        Me.Close()
    End Sub

    ''' <summary>
    ''' If the focused control is not a TextBox, CType raises an error, which the Catch ignores. If
    ''' nothing has focus, tb is Nothing and the check skips it.
    ''' </summary>
    Private Sub stbUndo_Click(sender As System.Object, e As System.EventArgs) Handles stbUndo.Click
        Dim activeForm As Form = Me.ActiveMdiChild
        Try
            Dim tb As TextBox = CType(Me.ActiveControl, TextBox)
            If tb IsNot Nothing Then
                If tb.CanUndo Then
                    tb.Undo()
                End If

            End If
        Catch
            Return
        End Try
    End Sub

    Private Sub stbRedo_Click(sender As System.Object, e As System.EventArgs) Handles stbRedo.Click
        Dim activeForm As Form = Me.ActiveMdiChild
        Try
            Dim tb As TextBox = CType(Me.ActiveControl, TextBox)
            If tb IsNot Nothing Then
                ' A TextBox keeps a single undo step. Undoing again after an Undo
                ' restores the change that was undone.
                If tb.CanUndo Then tb.Undo()
            End If
        Catch
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Cut is only attempted when some text is selected.
    ''' </summary>
    Private Sub stbCut_Click(sender As System.Object, e As System.EventArgs) Handles stbCut.Click
        Dim activeForm As Form = Me.ActiveMdiChild


        Try
            Dim tb As TextBox = CType(Me.ActiveControl, TextBox)
            If tb IsNot Nothing Then
                If tb.SelectedText <> "" Then
                    'copy selected text to clipboard
                    tb.Cut()
                End If
            End If
        Catch
            Return
        End Try

    End Sub

    ''' <summary>
    ''' Puts only the selected text on the clipboard. If the focused control is not a TextBox, the
    ''' user is told to select one.
    ''' </summary>
    Private Sub stbCopy_Click(sender As System.Object, e As System.EventArgs) Handles stbCopy.Click
        Dim activeForm As Form = Me.ActiveMdiChild


        Try
            Dim tb As TextBox = CType(Me.ActiveControl, TextBox)
            If tb IsNot Nothing Then
                If tb.SelectionLength > 0 Then
                    Clipboard.SetDataObject(tb.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
            Return
        End Try
    End Sub

    ''' <summary>
    ''' If the user answers No, the selection collapses to its end, so the paste is inserted after
    ''' the selected text instead of replacing it. If no control has focus, tb is Nothing, and the
    ''' error this raises is caught and reported.
    ''' </summary>
    Private Sub stbPaste_Click(sender As System.Object, e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim tb As TextBox = CType(Me.ActiveControl, TextBox)
            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                If tb.SelectionLength > 0 Then

                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then

                        tb.SelectionStart = tb.SelectionStart + tb.SelectionLength
                        tb.SelectionLength = 0
                    End If
                End If


                tb.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Sets the form's icon and its background colour from Theme.
    ''' </summary>
    Private Sub frmFeeName_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
#End Region

End Class

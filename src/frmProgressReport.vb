' Lets the user enter a chosen number of remarks for one remark type and class, and also answers
' the record list's calls to list, name, delete and edit those remarks in tblProgressReport.
' NumericUpDown1 drives how many label and TextBox pairs sit at the end of the form's Controls
' collection, and the later steps find the remark boxes by walking Controls in order. Saving first
' runs ValidateFormData and then SaveFormData, which inserts every box's text inside one
' transaction and records the new IDs in ActiveID for AddRecord to return. The toolbar edit
' buttons act on whichever TextBox has focus.
Option Compare Text

Public Class frmProgressReport

    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Holds the record ID handed to EditRecord, which returns this value after the edit dialog
    ''' closes.
    ''' </summary>
    Private EditActiveID As Integer

    ''' <summary>
    ''' Counts the TextBoxes already on the form, then adds or removes label and TextBox pairs so
    ''' the count matches the spinner. For example, going from 2 to 4 gives CountBox = 2, so the
    ''' loop runs for i = 2 and 3 and adds the pairs "Remark 3" and "Remark 4".
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged

        Dim txtCtl As New TextBox
        Dim lblCtl As New Label

        Dim i As Integer
        Dim CountBox As Integer

        For i = 0 To Controls.Count - 1
            If Controls(i).GetType Is GetType(TextBox) Then
                CountBox = CountBox + 1
            End If
        Next


        ' When the count already matches, the Else branch runs, but its loop end equals
        ' Controls.Count - 1 + 1, so it removes nothing.
        If CountBox < NumericUpDown1.Value Then

            txtCtl.Left = 100
            txtCtl.Width = 180
            txtCtl.Text = ""

            For i = CountBox To CInt(NumericUpDown1.Value) - 1
                txtCtl = New TextBox()
                lblCtl = New Label()

                If i = 0 Then
                    txtCtl.Top = 100
                    txtCtl.TabIndex = 0
                Else
                    ' Each pass adds a TextBox and then a Label, so Controls.Count - 2 is the
                    ' previous pair's TextBox, and the new one goes 25 pixels below it.
                    txtCtl.Top = Controls(Controls.Count - 2).Top + 25
                End If


                lblCtl.Left = 20
                lblCtl.Width = 80
                lblCtl.Text = "Remark " & (i + 1)
                ' The 3-pixel offset lines the label text up with the text inside the box.
                lblCtl.Top = txtCtl.Top + 3


                txtCtl.Left = 100
                txtCtl.Width = 300
                txtCtl.Text = ""

                Controls.Add(txtCtl)
                Controls.Add(lblCtl)

                txtCtl.TabIndex = CInt(NumericUpDown1.Value)

            Next i

        Else

            ' Removes pairs from the end, label first and then its TextBox, and relies on the last
            ' controls being these pairs. With Count = 10, CountBox = 4 and a value of 2, i takes
            ' 9 and 7, which removes indices 9, 8, 7 and 6.
            For i = Controls.Count - 1 To Controls.Count - 2 * (CountBox - CInt(NumericUpDown1.Value)) Step -2

                Controls.Remove(Controls(i))
                Controls.Remove(Controls(i - 1))

            Next i

        End If

        ' Any change to the number of remarks makes the form savable.
        stbSave.Enabled = True

    End Sub

    ''' <summary>
    ''' Sets slot 0 to -1 before the modal dialog opens, so a caller that gets -1 back knows no save
    ''' filled the array. A successful SaveFormData replaces the array with the new IDs.
    ''' </summary>
    Public Overrides Function AddRecord() As Object

        ReDim ActiveID(CInt(NumericUpDown1.Value))
        ActiveID(0) = -1

        Me.ShowDialog()

        If DialogResult = System.Windows.Forms.DialogResult.OK Then
            Return ActiveID
        Else
            Return ActiveID
        End If

    End Function

    ''' <summary>
    ''' Adding, editing and deleting remarks all require the ManageUsers right. Viewing connectivity
    ''' has its own right.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        CanUserAdd = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overrides Function CanUserViewConnectivity() As Boolean

        CanUserViewConnectivity = SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    ''' <summary>
    ''' Asks for confirmation first. Declining returns False without touching the database, and any
    ''' runtime error rolls back the transaction and also returns False.
    ''' </summary>
    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean

        On Error GoTo ErrHandler

        If MsgBox("Do you really wish to delete the selected remark values?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        Dim SQLText As String

        SQLText = "DELETE FROM tblProgressReport WHERE ID = " & recordID
        ExecuteSQL(SQLText)


        TransactionCommit()

        DeleteRecord = True

        Exit Function

ErrHandler:
        GeneralError("frmRemark.DeleteRecord", Err.GetException)
        TransactionRollback()
        DeleteRecord = False

    End Function

    ''' <summary>
    ''' Opens the edit form modally, so the ID returned is read only after that form closes.
    ''' </summary>
    Public Overrides Function EditRecord(recordID As Integer) As Integer
        EditActiveID = recordID
        frmEditProgressReport.ShowDialog()
        Return EditActiveID
    End Function

    Public Overrides Function PrintRecord() As Integer

        ' The Tag is set before Show so the print setup form receives the section name.
        frmPrintSetupData.Tag = "Teacher Remarks"
        frmPrintSetupData.Show()

    End Function

    ''' <summary>
    ''' Fills the list with the remarks that match the main form's current remark type and the
    ''' current Stage, sorted by text in descending order. Each item carries the remark text
    ''' together with its ID. exceededMatches is only ever set to False.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        On Error GoTo ErrHandler


        Dim RS As SqlClient.SqlDataReader
        Dim SQLText As String
        Dim newItem As ListItemData

        destList.Items.Clear()
        exceededMatches = False

        SQLText = "SELECT ID,Remark_Data FROM tblProgressReport WHERE Remark_Type=" & DBText(frmMainForm.lblTeacherRemark.Text) & " AND CLASS_ID=" & DBText(Stage) & " ORDER BY Remark_Data DESC"

        RS = CreateReader(SQLText)

        While RS.Read
            Dim Descr As String = RS!Remark_Data
            newItem = New ListItemData(Descr, RS!ID)
            destList.Items.Add(newItem)
        End While

        RS.Close()
        RS = Nothing

        Exit Sub


ErrHandler:
        GeneralError("frmRemark.FillListWithRecords", Err.GetException)

        ' Resume Next stops a failing Close inside the handler from raising a second error.
        On Error Resume Next
        If Not RS Is Nothing Then
            RS.Close()
            RS = Nothing

        End If

    End Sub


    ''' <summary>
    ''' Returns the remark text for the given ID, an empty string when no row matches, or "Error"
    ''' after a failure.
    ''' </summary>
    Public Overrides Function FormatRecordName(recordID As Integer) As String

        On Error GoTo ErrHandler


        Dim RS As SqlClient.SqlDataReader
        Dim SQLText As String
        Dim RetVal As String

        RetVal = ""
        SQLText = "SELECT ID,Remark_Data FROM tblProgressReport WHERE ID = " & recordID

        RS = CreateReader(SQLText)

        If (RS.Read()) Then
            RetVal = RS!Remark_Data
        End If

        RS.Close()
        RS = Nothing

        ' Returns here on success so the code never falls into the error handler below.
        Return RetVal

ErrHandler:
        GeneralError("frmRemark.FormatRecordName", Err.GetException)
        On Error Resume Next
        If Not RS Is Nothing Then
            RS.Close()
            RS = Nothing

        End If
        Return "Error"


    End Function

    Public Overrides Function GetEditDescription() As String
        ' The edit description is whatever remark type the main form is showing at the time.
        GetEditDescription = frmMainForm.lblTeacherRemark.Text

    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Remark"
    End Function

    ''' <summary>
    ''' Inserts the text of each non-empty remark TextBox as one row, using the remark type shown on
    ''' this form and the current Stage. All the inserts share one transaction, so either every
    ''' remark is stored or none is.
    ''' </summary>
    Private Function SaveFormData() As Boolean


        Dim SQLText As String
        Dim newid As Integer = -1

        ' Resizes ActiveID to hold one entry per requested remark. Resetting slot 0 to -1 means
        ' the insert branch below always runs; a save that failed part-way was rolled back.
        ReDim ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        ActiveID(0) = -1


        On Error GoTo ErrHandler

        Cursor = Cursors.WaitCursor
        TransactionBegin()

        'set recordid for new record, to prevent duplicated creation of record

        If ActiveID(0) = -1 Then

            Dim i As Integer
            ' k counts only the boxes actually inserted, so IDs are packed from slot 0 in the
            ' order the boxes appear in Controls.
            Dim k As Integer = 0

            For i = 0 To Controls.Count - 1

                If Controls(i).GetType Is GetType(TextBox) Then

                    If Trim(Controls(i).Text) <> "" Then

                        SQLText = "INSERT INTO tblProgressReport (Remark_Type,Remark_Data,Class_ID) VALUES (" & DBText(lblRemarkType.Text) & "," & DBText(Trim(Controls(i).Text)) & "," & DBText(Stage) & ")"
                        ExecuteSQLReturn(SQLText)

                        ' Reads back the highest ID among the rows with exactly this text, which
                        ' includes the row just inserted in this transaction.
                        SQLText = "SELECT MAX(ID) from tblProgressReport where Remark_Data=" & DBText(Trim(Controls(i).Text))
                        newid = ExecuteSQLReturn(SQLText)

                        ActiveID(k) = newid
                        k = k + 1

                    End If

                End If

            Next i

        End If


        TransactionCommit()
        Cursor = Cursors.Default
        SaveFormData = True


        Exit Function

' The cursor is restored before the error message appears, and the rollback discards every insert
' made so far in this pass.
ErrHandler:
        Cursor = Cursors.Default
        GeneralError("frmRemark.SaveFormData", Err.GetException)
        TransactionRollback()
        SaveFormData = False

    End Function

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it, and AddRecord then reads the
    ''' result.
    ''' </summary>
    Private Sub cmdCreate_Click(sender As Object, e As EventArgs)

        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Walks Controls in order and stops at the first blank TextBox. That box gets focus and a
    ''' yellow background, and the method returns False, so SaveFormData never runs with an empty
    ''' remark.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo ErrHandler
        Dim TotalControl As Integer = CInt(NumericUpDown1.Value)
        Dim i As Integer

        For i = 0 To Controls.Count - 1

            If Controls(i).GetType Is GetType(TextBox) Then

                If Trim(Controls(i).Text) = "" Then
                    MsgBox("Please supply remark", MsgBoxStyle.Exclamation, "ElneTec")
                    Controls(i).Focus()
                    Controls(i).BackColor = Color.Yellow
                    Return False
                End If

            End If

        Next i


        Return True


ErrHandler:
        GeneralError("frmRemark.ValidateFormData", Err.GetException)
        Return False


    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)

        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Remark value", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question, "ElneTec") Then
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Uses the same validate-then-save order as the other save buttons, then confirms and closes.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then
            Exit Sub
        End If

        MsgBox("Remark(s) added sucessfully", MsgBoxStyle.Information, "ElneTec")
        Me.Close()
    End Sub

    Private Sub stbUndo_Click(sender As Object, e As EventArgs) Handles stbUndo.Click
        Dim activeChildFrm As Form = Me.ActiveMdiChild

        Try
            ' CType returns Nothing when no control has focus and throws when the focused control
            ' is not a TextBox. The empty Catch makes the button do nothing in that case.
            Dim ctl As TextBox = CType(Me.ActiveControl, TextBox)
            If ctl IsNot Nothing Then
                If ctl.CanUndo = True Then
                    ctl.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same focused-TextBox handling as the Undo button.
    ''' </summary>
    Private Sub stbRedo_Click(sender As Object, e As EventArgs) Handles stbRedo.Click
        Dim activeChildFrm As Form = Me.ActiveMdiChild

        Try
            Dim ctl As TextBox = CType(Me.ActiveControl, TextBox)
            If ctl IsNot Nothing Then
                If ctl.CanUndo = True Then
                    ctl.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCut_Click(sender As Object, e As EventArgs) Handles stbCut.Click
        Dim activeChildFrm As Form = Me.ActiveMdiChild

        Try
            Dim ctl As TextBox = CType(Me.ActiveControl, TextBox)
            If ctl IsNot Nothing Then
                If ctl.SelectedText <> "" Then
                    ctl.Cut()
                End If
            End If
        Catch
        End Try
    End Sub

    Private Sub stbCopy_Click(sender As Object, e As EventArgs) Handles stbCopy.Click
        Dim activeChildFrm As Form = Me.ActiveMdiChild

        Try
            Dim ctl As TextBox = CType(Me.ActiveControl, TextBox)
            If ctl IsNot Nothing Then
                If ctl.SelectionLength > 0 Then
                    ' Copies only the selected text. The Catch reports the case where focus is not
                    ' on a TextBox.
                    Clipboard.SetDataObject(ctl.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub stbPaste_Click(sender As Object, e As EventArgs) Handles stbPaste.Click
        Dim ctl As TextBox

        Try
            ctl = CType(Me.ActiveControl, TextBox)

            If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
                ' If the user declines to overwrite, the caret moves to the end of the selection
                ' and the selection collapses, so Paste inserts the text after it instead of
                ' replacing it.
                If ctl.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ctl.SelectionStart = ctl.SelectionStart + ctl.SelectionLength
                        ctl.SelectionLength = 0
                    End If
                End If
                ' If no control has focus, ctl is Nothing here, and the resulting error shows the
                ' Catch message.
                ctl.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub frmAdmissionYear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        ' lblRemarkType is copied from the main form on load, and SaveFormData stores it as
        ' Remark_Type.
        lblRemarkType.Text = frmMainForm.lblTeacherRemark.Text
        Me.BackColor = Theme
    End Sub

    Private Sub frmTeacherRemark_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ClearControls()
    End Sub

    ''' <summary>
    ''' Saves without a confirmation message, unlike stbSave, and closes only when both validation
    ''' and the save succeed.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not ValidateFormData() Then Exit Sub

        If Not SaveFormData() Then
            Exit Sub
        End If
        Me.Close()
    End Sub


    ''' <summary>
    ''' Empties the text of every remark box but leaves the number of boxes unchanged.
    ''' </summary>
    Private Sub ClearControls()

        Dim i As Integer

        For i = 0 To Controls.Count - 1
            If Controls(i).GetType Is GetType(TextBox) Then
                If Trim(Controls(i).Text) <> "" Then
                    Controls(i).Text = ""
                End If
            End If
        Next i
    End Sub

End Class

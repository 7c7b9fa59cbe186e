' Lets a user type several attitude values at once and stores each one as a row in
' tblAttitudeValues. It also overrides the BaseCodeForm members used to list, name and delete
' those rows. The spin box sets how many text box and label pairs the form shows. Saving checks
' that no box is blank, inserts every value in one transaction and records the new IDs in
' ActiveID, which AddRecord returns once the dialog closes. Toolbar handlers give undo, cut, copy
' and paste for the focused text box, and Option Compare Text makes string comparisons here ignore
' case.
Option Compare Text

Imports System.Data.SqlClient
Public Class frmAttitude
    Inherits BaseCodeForm
    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Holds the ID passed to EditRecord while the modify dialog is open, and EditRecord returns it
    ''' afterwards.
    ''' </summary>
    Private EditActiveID As Integer

    ''' <summary>
    ''' Keeps the number of text box and label pairs equal to the spin box value. It counts the text
    ''' boxes on the form, then either appends pairs below the last one or strips pairs from the end
    ''' of the control collection. It therefore relies on the last controls being those pairs, each
    ''' added text box first and its label second.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim txttmplate As New TextBox
        Dim lblName As New Label
        Dim cnt As Integer
        Dim txtcnt As Integer
        Dim i As Integer
        Dim z As Integer
        Dim i2 As Integer

        cnt = Me.Controls.Count - 1
        For i = 0 To cnt
            If Me.Controls(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                txtcnt = txtcnt + 1
            End If
        Next i

        If txtcnt < NumericUpDown1.Value Then
            txttmplate.Left = 100
            txttmplate.Width = 180
            txttmplate.Text = ""
            For i2 = txtcnt To Convert.ToInt32(NumericUpDown1.Value) - 1
                txttmplate = New TextBox
                lblName = New Label


                If i2 = 0 Then
                    txttmplate.Top = 100
                    txttmplate.TabIndex = 0
                Else
                    ' Each pair is added text box first, then label, so the second-to-last control
                    ' is the previous text box and the new one goes 25 pixels below it.
                    txttmplate.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                lblName.Left = 20
                lblName.Width = 80
                lblName.Text = "Attitude " + CType(i2 + 1, String)
                lblName.Top = txttmplate.Top + 3

                txttmplate.Left = 100
                txttmplate.Width = 180
                txttmplate.Text = ""

                Me.Controls.Add(txttmplate)
                Me.Controls.Add(lblName)

                ' Every added box gets the current spin value as its TabIndex, so the added boxes
                ' share one index.
                txttmplate.TabIndex = Convert.ToInt32(NumericUpDown1.Value)
            Next i2
        Else
            ' The end bound is fixed when the loop starts, and each pass removes the last two
            ' controls so z stays on the new last index. Example: 10 controls, 3 boxes and a value
            ' of 1 give z from 9 to 6 step -2, so z=9 removes indices 9 and 8, then z=7 removes 7
            ' and 6, leaving one pair. When the box count equals the value, the bound is above the
            ' start and nothing is removed.
            For z = Me.Controls.Count - 1 To Me.Controls.Count - 2 * (txtcnt - Convert.ToInt32(NumericUpDown1.Value)) Step -2
                    Me.Controls.Remove(Me.Controls(z))
                    Me.Controls.Remove(Me.Controls(z - 1))
            Next z
        End If
        ' Any change to the count makes the form savable.
        stbSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Sizes ActiveID and marks slot 0 with -1 before showing the form modally, and SaveFormData
    ''' then fills it with new IDs. Both outcomes return ActiveID because stbSave closes the form
    ''' with Close, which leaves the dialog result at Cancel even after a successful save, so slot 0
    ''' holding -1 is what shows nothing was saved.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(Convert.ToInt32(NumericUpDown1.Value))
        ActiveID(0) = -1
        Me.ShowDialog()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            AddRecord = ActiveID
        Else
            AddRecord = ActiveID
        End If
    End Function

    ''' <summary>
    ''' Adding, editing and deleting all require the ManageUsers right.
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
    ''' Asks for confirmation, then deletes the one row with the given ID inside a transaction.
    ''' Declining returns False without touching the database, and any error is reported, rolled
    ''' back and returns False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Dim strSQL As String

        On Error GoTo Err_Handler

        'Are you sure?
        If MsgBox("Do you really wish to delete the selected attitudes values?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then
            DeleteRecord = False
            Exit Function
        End If

        TransactionBegin()

        strSQL = "DELETE FROM tblAttitudeValues WHERE ID = " & recordID
        ExecuteSQL(strSQL)

        TransactionCommit()

        DeleteRecord = True
        Exit Function

Err_Handler:
        GeneralError(Me.Name + ".DeleteRecord", Err.GetException())
        TransactionRollback()
        DeleteRecord = False
    End Function

    ''' <summary>
    ''' Remembers the ID, shows the modify dialog modally and returns the stored ID once it closes.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        EditActiveID = recordID
        frmModifyAdmissionYr.ShowDialog()
        EditRecord = EditActiveID
    End Function


    ''' <summary>
    ''' Shows the print setup form non-modally with its Tag set to the data set name; no return
    ''' value is assigned, so the result is 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        frmPrintSetupData.Tag = "Attitude Values"
        frmPrintSetupData.Show()
    End Function

    ''' <summary>
    ''' Refills the list with every attitude row, using the text for display and the ID as data,
    ''' sorted by text descending. exceededMatches is always reset to False because no row limit is
    ''' applied. On failure the error is reported and the reader closed, and items read before the
    ''' error stay in the list.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)
        Dim strSQL As String
        Dim dataReader As SqlDataReader
        Dim nameText As String

        On Error GoTo Err_Handler

        destList.Items.Clear()
        exceededMatches = False

        strSQL = "SELECT ID, Attitude_Data " & _
                    "FROM tblAttitudeValues " & _
                    "ORDER BY Attitude_Data DESC"

        dataReader = CreateReader(strSQL)

        While dataReader.Read()
            nameText = dataReader("Attitude_Data")
            destList.Items.Add(New ListItemData(nameText, dataReader("ID")))

        End While

        'Clean Up
        dataReader.Close()
        dataReader = Nothing

        Exit Sub

Err_Handler:
        GeneralError(Me.Name + ".FillListWithRecords", Err.GetException())

        ' Clean Up
        On Error Resume Next
        If dataReader IsNot Nothing Then
            dataReader.Close()
            dataReader = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Looks up the text for one ID, returning an empty string when no row matches and "Error" when
    ''' the query fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        Dim nameText As String
        Dim strSQL As String
        Dim dataReader As SqlDataReader

        On Error GoTo Err_Handler

        'Default Value
        FormatRecordName = ""

        nameText = ""

        strSQL = "SELECT ID,Attitude_Data FROM tblAttitudeValues WHERE ID = " & recordID
        dataReader = CreateReader(strSQL)

        If dataReader.Read Then
            nameText = dataReader("Attitude_Data")
        End If

        'Clean Up
        dataReader.Close()
        dataReader = Nothing

        Return nameText

Err_Handler:
        GeneralError(Me.Name + ".FormatRecordName", Err.GetException())

        ' Clean Up
        On Error Resume Next
        If dataReader IsNot Nothing Then
            dataReader.Close()
            dataReader = Nothing
        End If
        Return "Error"

    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Attitude available."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Attitude"
    End Function

    ''' <summary>
    ''' Inserts every non-blank text box value in one transaction and stores each new ID in ActiveID
    ''' in control order. It returns True on commit, and on any error it rolls back, resets slot 0
    ''' to -1 and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim i As Integer
        Dim presultsetCountQuery As String
        Dim sCmdString As String
        Dim ID As Integer = -1

        'Declares an array to save each record ID
        ReDim ActiveID(Math.Max(0, Convert.ToInt32(NumericUpDown1.Value - 1)))
        ' ActiveID has as many slots as the spin value, with at least one, so a value of 3 gives
        ' indices 0 to 2. Slot 0 was just set to -1, so the branch below runs on each call.
        ActiveID(0) = -1
        On Error GoTo Err_Handler

        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()

        ' Adding to tblAttitudeValus:
        If ActiveID(0) = -1 Then
            'Declares i2 as an integer to parse through the right index of ActiveID() later in this function
            Dim i2 As Integer = 0

            ' Walks all controls, not just text boxes, so i2 counts only the boxes that produced a
            ' row.
            For i = 0 To Me.Controls.Count - 1

                If Me.Controls(i).GetType Is GetType(System.Windows.Forms.TextBox) Then

                    If Trim(Me.Controls(i).Text) <> "" Then

                        ' Rows are inserted one at a time inside a transaction. A failure part
                        ' way through rolls back the earlier rows.
                        sCmdString = "INSERT INTO tblAttitudeValues (Attitude_Data) VALUES (" & DBText(Trim(Me.Controls(i).Text)) & ")"
                        ExecuteSQLReturn(sCmdString)

                        ' The new ID is looked up by its text. If the same text is already stored,
                        ' the newest matching row is taken.
                        presultsetCountQuery = "SELECT MAX(ID) from tblAttitudeValues where Attitude_Data=" & DBText(Trim(Me.Controls(i).Text))
                        ID = ExecuteSQLReturn(presultsetCountQuery)

                        ActiveID(i2) = ID

                        i2 = i2 + 1
                    End If
                End If
            Next i

        End If

        TransactionCommit()
        Me.Cursor = Cursors.Default

        Return True

Err_Handler:
        Me.Cursor = Cursors.Default
        GeneralError(Me.Name + ".SaveFormData", Err.GetException())
        TransactionRollback()
        ' Slot 0 back at -1 marks that no rows were kept, even though later slots may still hold
        ' IDs from the rolled-back inserts.
        ActiveID(0) = -1
        Return False

    End Function

    ''' <summary>
    ''' Validates and saves, then sets an OK dialog result, which closes the modal form.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Fails on the first blank text box in control order, focusing it and colouring it yellow, and
    ''' any error while checking also fails validation.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        Dim cnt As Integer
        Dim i As Integer
        Dim nn As Integer

        On Error GoTo Err_Handler

        cnt = Convert.ToInt32(NumericUpDown1.Value)
        nn = Me.Controls.Count - 1
        For i = 0 To nn
            If Me.Controls(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
                If Trim(Me.Controls(i).Text) = "" Then
                    MsgBox("Please supply Attitude", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next i

        ValidateFormData = True
        Exit Function
Err_Handler:
        GeneralError(Me.Name + ".ValidateFormData", Err.GetException())
        ValidateFormData = False

    End Function

    ''' <summary>
    ''' Closes only after the user confirms.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBoxResult.Yes = MsgBox("Do you want to exit Add Attitude value", MsgBoxStyle.Question + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "ElneTec") Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the same steps as cmdCreate_Click, but confirms with a message and closes without
    ''' setting DialogResult.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click

        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        MsgBox("Attitude(s) added sucessfully", MsgBoxStyle.Information, "ElneTec")
        Me.Close()

    End Sub

    ''' <summary>
    ''' The active control is assigned to a TextBox variable, so if another control type has focus
    ''' the conversion throws and the empty Catch ignores the click.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click

        Dim ChildForm As Form
        Dim MyText As TextBox

        ChildForm = Me.ActiveMdiChild
        Try
            MyText = Me.ActiveControl
            If Not MyText Is Nothing Then
                If MyText.CanUndo Then MyText.Undo()
            End If
        Catch
        End Try

    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click

        Dim ChildForm As Form
        Dim MyText As TextBox

        ChildForm = Me.ActiveMdiChild
        Try
            MyText = Me.ActiveControl
            ' A second Undo on a TextBox restores the text the last Undo removed.
            If Not MyText Is Nothing Then
                If MyText.CanUndo Then MyText.Undo()
            End If
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Cuts only when text is selected, and a non-text-box focus is ignored as in undo.
    ''' </summary>
    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click

        Dim ChildForm As Form
        Dim MyText As TextBox

        ChildForm = Me.ActiveMdiChild
        Try
            MyText = Me.ActiveControl
            If Not MyText Is Nothing Then
                If MyText.SelectedText <> "" Then MyText.Cut()
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Here a non-text-box focus shows a message instead of being ignored.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim ChildForm As Form
        Dim MyText As TextBox

        ChildForm = Me.ActiveMdiChild
        Try
            MyText = Me.ActiveControl
            If Not MyText Is Nothing Then
                If MyText.SelectionLength > 0 Then

                    Clipboard.SetDataObject(MyText.SelectedText)
                End If
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused text box, and shows a message if the focused control
    ''' is not a text box.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim RichTextBoxDestination As TextBox

            RichTextBoxDestination = Me.ActiveControl()
            Dim iData As IDataObject = Clipboard.GetDataObject()


            ' Determines whether the data is in a format
            ' you can use.
            If iData.GetDataPresent(DataFormats.Text) Then

                If RichTextBoxDestination.SelectionLength > 0 Then
                    ' Asks if you want to paste over current selection.
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
                        ' When the user declines to overwrite, the caret moves to the end of the
                        ' selection with nothing selected, so Paste inserts after the selected
                        ' text.
                        RichTextBoxDestination.SelectionStart = RichTextBoxDestination.SelectionStart + RichTextBoxDestination.SelectionLength
                        RichTextBoxDestination.SelectionLength = 0
                    End If
                End If
                ' Yes it is, so display it in a text box.
                RichTextBoxDestination.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared icon and the theme background colour on load.
    ''' </summary>
    Private Sub frmAdmissionYear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elneTec
        Me.BackColor = Theme
    End Sub


End Class

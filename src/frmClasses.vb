' Lets a user enter several classes at once and save each one as a row in the class table, and
' also answers the shared list, name, edit, delete and print requests for classes. Changing
' NumericUpDown1 adds or disposes rows of four controls in a fixed order: label, name box, roll
' count and Yes/No flag. ValidateFormData and SaveFormData find each row by scanning Me.Controls
' for TextBoxes and reading the controls that follow them. SaveFormData writes inside one
' transaction and stores each new key in ActiveID, which AddRecord returns after its modal dialog
' closes. Option Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Public Class frmClasses
    Inherits BaseCodeForm

    Private StartingOver As Boolean
    Private OrigLoginID As String
    ''' <summary>
    ''' Record ID handed to EditRecord and returned by it after the edit dialog closes.
    ''' </summary>
    Private EditActiveID As Integer

    ' CAN USER PERFORM ACTION
    Public Overloads Overrides Function CanUserAdd() As Boolean
        ' Adding, editing and deleting classes all depend on the ManageUsers permission, while
        ' viewing connectivity checks ManageUserConnectivity.
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overloads Overrides Function CanUserEdit() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overloads Overrides Function CanUserDelete() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUsers)
    End Function

    Public Overloads Overrides Function CanUserViewConnectivity() As Boolean
        Return SecurityProfile(LibrarySecurity.ManageUserConnectivity)
    End Function

    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        Dim TextBox As TextBox = New TextBox
        Dim cmdRace As ComboBox = New ComboBox
        Dim NumericUpDown As NumericUpDown = New NumericUpDown
        Dim Label As Label = New Label

        Dim ConCount As Integer
        Dim i As Integer

        ' Every TextBox on the form counts as one existing row, so ConCount is the number of rows
        ' already built.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                ConCount = ConCount + 1
            End If
        Next

        ' When the counts are equal, control falls to the Else branch, where the removal loop then
        ' runs no passes.
        If ConCount < NumericUpDown1.Value Then
            TextBox.Left = 100
            TextBox.Width = 175
            TextBox.Text = ""

            NumericUpDown.Left = 280
            NumericUpDown.Width = 68

            cmdRace.Left = 350
            cmdRace.Width = 60

            ' Builds only the missing rows: going from 2 to 5 creates rows i = 2, 3 and 4,
            ' labelled Class/Form 3 to 5.
            For i = ConCount To CInt(NumericUpDown1.Value) - 1
                TextBox = New TextBox
                cmdRace = New ComboBox
                NumericUpDown = New NumericUpDown
                Label = New Label

                ' DropDownList limits the flag to the Yes or No text that SaveFormData inserts as
                ' isshow.
                cmdRace.DropDownStyle = ComboBoxStyle.DropDownList
                cmdRace.Items.Add("Yes")
                cmdRace.Items.Add("No")

                ' The column headings are shown when the first row is added.
                If i = 0 Then
                    TextBox.Top = 130
                    Label.Top = 130
                    TextBox.TabIndex = 0
                    NumericUpDown.Top = 130
                    NumericUpDown.TabIndex = 0
                    cmdRace.Top = 130
                    cmdRace.TabIndex = 0
                    lblName.Visible = True
                    lblRoll.Visible = True
                    lblShow.Visible = True
                Else
                    ' Rows are added as Label, TextBox, NumericUpDown, ComboBox, so the control at
                    ' Count - 2 is the previous row's NumericUpDown; each new row sits 25 pixels
                    ' below it, giving tops of 130, 155, 180 and so on.
                    TextBox.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                    Label.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                    NumericUpDown.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                    cmdRace.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
                End If

                Label.Left = 20
                Label.Width = 80
                Label.Text = "Class/Form " & (i + 1)
                ' The 3-pixel drop lines the label text up with the row's input boxes.
                Label.Top = Label.Top + 3

                TextBox.Left = 100
                TextBox.Width = 175
                TextBox.Height = 22
                TextBox.BorderStyle = BorderStyle.FixedSingle
                TextBox.Text = ""

                NumericUpDown.Left = 280
                NumericUpDown.Width = 68

                cmdRace.Left = 350
                cmdRace.Width = 60
                cmdRace.Text = ""


                ' This add order is relied on by the positioning above, by the four-at-a-time
                ' removal below and by SaveFormData reading the two controls after each TextBox.
                Me.Controls.Add(Label)
                Me.Controls.Add(TextBox)
                Me.Controls.Add(NumericUpDown)
                Me.Controls.Add(cmdRace)
                TextBox.TabIndex = CInt(NumericUpDown1.Value)
            Next
        Else
            ' Walks down from the last control four at a time, once per surplus row: with 5 rows
            ' and a new value of 3 the bound is Count - 8, so two passes dispose the last eight
            ' controls. The bounds are fixed when the loop starts, and disposing a control removes
            ' it from Me.Controls, so the highest index goes first and j - 1 to j - 3 still point
            ' at the same row. The rows must be the last controls on the form.
            For j = Me.Controls.Count - 1 To Me.Controls.Count - 4 * (ConCount - CInt(NumericUpDown1.Value)) Step -4
                Me.Controls(j).Dispose()
                Me.Controls(j - 1).Dispose()
                Me.Controls(j - 2).Dispose()
                Me.Controls(j - 3).Dispose()
            Next

        End If
        ' With no rows left, the column headings are hidden again, undoing what adding the first
        ' row showed.
        If NumericUpDown1.Value = 0 Then

            lblName.Visible = False
            lblRoll.Visible = False
            lblShow.Visible = False
        End If
        tsbSave.Enabled = True
    End Sub

    ' ADD NEW RECORD
    Public Overrides Function AddRecord() As Object

        ' Slot 0 starts as -1; SaveFormData re-dimensions ActiveID and fills it with new keys.
        ' ActiveID is returned on both branches, so the caller gets whatever a save stored even
        ' when the dialog did not end with OK.
        ReDim ActiveID(NumericUpDown1.Value)
        ActiveID(0) = -1

        ShowDialog()
        If DialogResult = Windows.Forms.DialogResult.OK Then

            Return ActiveID
        Else
            Return ActiveID
        End If

    End Function

    ' DELETE RECORD
    Public Overrides Function DeleteRecord(recordID As Integer) As Boolean

        ' Any failure after this point, including the delete itself, jumps to DbError, which logs
        ' the error, rolls back and returns False.
        On Error GoTo DbError

        ' CONFIRM DELETION
        If MsgBox("Do you really wish to delete the selected Class?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then Return False

        ' DELETE CLASS
        TransactionBegin()
        Dim sSql As String = "DELETE FROM CLASS WHERE classID = " & recordID
        ExecuteSQL(sSql)

        ' RETURN RESULT
        TransactionCommit()
        Return True

DbError:
        GeneralError("Class.DeleteRecord", Err.GetException())
        TransactionRollback()
        Return False

    End Function

    ' EDIT EXISTING RECORD
    Public Overrides Function EditRecord(recordID As Integer) As Integer

        ' Nothing else in this class assigns EditActiveID, so the ID returned is the one passed
        ' in.
        EditActiveID = recordID

        frmEditClass.ShowDialog()

        Return EditActiveID

    End Function

    ' FILL LIST WITH RECORDS
    Public Overrides Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

        Dim sSql As String
        Dim DR As SqlClient.SqlDataReader

        Dim sCode As String
        Dim lPKey As Integer

        On Error GoTo DbError

        ' LIST
        destList.Items.Clear()
        ' No limit is applied to the query, so exceededMatches is always reported as False.
        exceededMatches = False
        ' Two fixed class IDs are left out of the list, and names come back in alphabetical order.
        sSql = "SELECT classID,classNAME,no_on_roll,isshow" & " FROM class" & " WHERE ClassID <> 233 and ClassID <> 234" & " ORDER BY classname"

        ' GET DETAILS
        DR = CreateReader(sSql)

        Do Until DR.Read = False

            ' Each list entry keeps the class name as its display text and classID as its key.
            sCode = DR("classname")
            lPKey = DR("classID")

            ' ADD ENTRY TO LIST
            destList.Items.Add(New ListItemData(sCode, lPKey))

        Loop
        DR.Close()
        DR = Nothing

        Exit Sub

DbError:

        ' Entries read before the failure stay in destList; errors are ignored from here so that a
        ' failing Close cannot jump back into this handler.
        GeneralError("Class.FillListWithRecords", Err.GetException())
        On Error Resume Next
        If DR Is Nothing = False Then
            DR.Close()
            DR = Nothing
        End If

    End Sub

    ' FORMAT RECORD NAME - USED BY RECENTLY VIEWED LIST
    Public Overrides Function FormatRecordName(recordID As Integer) As String

        Dim sSql As String
        Dim DR As SqlClient.SqlDataReader

        On Error GoTo DbError

        Dim sName As String = ""
        sSql = "SELECT classID,classname" &
                " FROM class" &
                " WHERE classID = " & recordID
        DR = CreateReader(sSql)
        ' An unknown ID yields an empty string rather than an error, while a database failure
        ' returns the text Error.
        If DR.Read Then
            sName = DR("classname")
        End If

        DR.Close()
        DR = Nothing
        Return sName

DbError:

        GeneralError("Class.FormatRecordName", Err.GetException())
        On Error Resume Next
        If DR Is Nothing = False Then
            DR.Close()
            DR = Nothing
        End If
        Return "Error"

    End Function

    ' DESCRIPTION - USED BY EDIT LIST
    Public Overrides Function GetEditDescription() As String

        Return "These are the Class(s)in the school."

    End Function

    ' TITLE - USED BY EDIT LIST
    Public Overrides Function GetEditTitle() As String

        Return "Classes / Forms"

    End Function

    ' SAVE FORM DATA
    Private Function SaveFormData() As Boolean

        Dim sSql As String
        Dim lPKey As Integer = -1

        ' This sizes the array to one slot per row, with at least one slot. AddRecord sizes it one larger.
        ReDim ActiveID(Math.Max(CInt(NumericUpDown1.Value) - 1, 0))
        ActiveID(0) = -1

        On Error GoTo DbError

        Me.Cursor = Cursors.WaitCursor
        TransactionBegin()
        ' Slot 0 was set to -1 just above, so the insert branch runs on every save.
        If ActiveID(0) = -1 Then

            Dim actCnt As Integer = 0
            ' Each TextBox starts a row: Controls(i + 1) is its roll-count NumericUpDown and
            ' Controls(i + 2) its Yes/No ComboBox, and they fill classname, no_on_roll and isshow.
            ' Blank names are skipped and do not use up an ActiveID slot.
            For i = 0 To Me.Controls.Count - 1
                If Me.Controls(i).GetType Is GetType(TextBox) Then
                    If Trim(Me.Controls(i).Text) <> "" Then
                        sSql = "INSERT INTO class" & " (classname" & ",no_on_roll,isshow) VALUES (" & DBText(Me.Controls(i).Text) & ", " & DBText(Me.Controls(i + 1).Text) & ", " & DBText(Me.Controls(i + 2).Text) & ")"
                        ExecuteSQLReturn(sSql)
                        ' The new key is taken as the highest classID with this name, so three
                        ' filled rows give keys in ActiveID(0) to ActiveID(2) in row order.
                        sSql = "SELECT MAX(classID) from class where classname=" & DBText(Me.Controls(i).Text)
                        lPKey = ExecuteSQLReturn(sSql)
                        ActiveID(actCnt) = lPKey
                        actCnt = actCnt + 1
                    End If
                End If
            Next
        End If
        ' All inserts commit together, and an error in any of them rolls back every row of this
        ' save.
        TransactionCommit()
        Me.Cursor = Cursors.Default
        Return True

DbError:
        Me.Cursor = Cursors.Default
        GeneralError("Class.SaveFormData", Err.GetException())
        TransactionRollback()
        Return False

    End Function

    ''' <summary>
    ''' Setting DialogResult on a modal form closes it, which still raises the FormClosing prompt.
    ''' </summary>
    Private Sub cmdCreate_Click(sender As Object, e As EventArgs)
        ' IS DATA VALID
        If ValidateFormData() = False Then Exit Sub

        ' SAVE DATA
        If SaveFormData() = False Then Exit Sub

        ' CLOSE FORM
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ' VALIDATE FORM DATA
    Private Function ValidateFormData() As Boolean
        On Error GoTo DbError
        Dim rec As Integer = NumericUpDown1.Value
        ' The first blank name stops validation, takes the focus and is painted yellow so the user
        ' can see which row needs a name.
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls(i).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls(i).Text) = "" Then
                    MsgBox("Please supply the name for Class", MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls(i).Focus()
                    Me.Controls(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True

DbError:

        GeneralError("Class.ValidateFormData", Err.GetException())
        Return False

    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so the exit prompt appears after the rows are already committed;
    ''' answering No keeps the form open with the data saved.
    ''' </summary>
    Private Sub tsbSave_Click(sender As Object, e As EventArgs) Handles tsbSave.Click
        ' IS DATA VALID
        If ValidateFormData() = False Then Exit Sub

        ' SAVE DATA
        If SaveFormData() = False Then Exit Sub

        ' CLOSE FORM
        Close()

    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs)
        ' UNDO
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' ActiveControl is converted to TextBox; when another kind of control has focus the
            ' conversion throws and the empty Catch ignores it.
            Dim textBox1 As TextBox = Me.ActiveControl

            If textBox1 Is Nothing = False Then

                If textBox1.CanUndo = True Then
                    textBox1.Undo()
                End If

            End If
        Catch
        End Try
    End Sub
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs)
        ' CLEAR UNDO
        Dim activeChild As Form = ActiveMdiChild

        Try
            ' As with undo, focus on a control that is not a TextBox ends silently in the Catch.
            Dim textBox1 As TextBox = Me.ActiveControl

            If textBox1 Is Nothing = False Then
                textBox1.ClearUndo()
            End If
        Catch
        End Try
    End Sub
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs)
        ' CUT
        Dim activeChild As Form = ActiveMdiChild


        Try
            Dim textBox1 As TextBox = Me.ActiveControl

            If textBox1 Is Nothing = False Then

                ' Cut runs only when some text is selected.
                If textBox1.SelectedText <> "" Then
                    textBox1.Cut()
                End If

            End If
        Catch
        End Try
    End Sub

    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs)
        ' COPY
        Dim activeChild As Form = ActiveMdiChild

        Try
            Dim textBox1 As TextBox = Me.ActiveControl

            If textBox1 Is Nothing = False Then

                If textBox1.SelectionLength > 0 Then
                    Clipboard.SetDataObject(textBox1.SelectedText)
                End If

            End If

        Catch
            ' Here, focus on a control that is not a TextBox shows a message instead of being
            ' ignored.
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs)

        ' PASTE
        Try
            Dim textBox1 As TextBox = Me.ActiveControl
            Dim data As IDataObject = Clipboard.GetDataObject()
            If data.GetDataPresent(DataFormats.Text) Then
                If textBox1.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.No Then
                        ' Answering No collapses the selection to its end, so the paste goes in
                        ' after the selected text instead of replacing it.
                        textBox1.Select(textBox1.SelectionStart + textBox1.SelectionLength, 0)
                    End If
                End If
                textBox1.Paste()
            End If

        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try

    End Sub
    Private Sub frmClasses_FormClosed(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Every close, including one after a save or after DialogResult is set, asks for
        ' confirmation, and any answer but Yes cancels it.
        If MsgBoxResult.Yes <> MsgBox("Do you want to exit Add Class", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.Critical, "ElneTec") Then

            e.Cancel = True
        End If

    End Sub
    Public Overrides Function PrintRecord() As Integer

        ' PRINT CLASSES
        ReportBuiltinViewer.Tag = "Class"
        ' The Tag tells the shared report viewer which report to show; the function sets no return
        ' value, so it yields 0.
        ReportBuiltinViewer.Show()

    End Function

    Private Sub frmClasses_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' SET ICON AND THEME COLOUR
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub
End Class

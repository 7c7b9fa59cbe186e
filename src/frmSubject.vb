' Lets a user add several school subjects at once and also serves as the subject record handler
' through its overridden list, name, edit, delete and print members. Moving NumericUpDown1 adds or
' removes rows of label, name text box and category combo box. cmdCreate or stbSave runs
' ValidateFormData and then SaveFormData, which inserts each named row in one transaction and
' records the new IDs in ActiveID for AddRecord to return. The toolbar buttons apply undo, cut,
' copy and paste to the focused text box. Option Compare Text makes string comparisons here
' case-insensitive.
Option Compare Text

Public Class frmSubject
    Dim StartingOver As Boolean

#Region "These subs and functions are the implementation of the base class declarations"

    Dim OrigLoginID As String
    ''' <summary>
    ''' Holds the subject ID passed to EditRecord; this form assigns it only there, and EditRecord
    ''' returns whatever it holds once the edit dialog closes.
    ''' </summary>
    Dim EditActiveID As Integer

    ''' <summary>
    ''' Rebuilds the subject rows so their count matches NumericUpDown1. Each row adds exactly one
    ''' TextBox and one ComboBox, so half the count of those controls gives the number of rows
    ''' already on the form.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged
        ' add controls based on number of subjects
        Dim atxtBox As New TextBox
        Dim acboBox As New ComboBox
        Dim alblLabel As New Label
        Dim alblCategory As New Label
        Dim Counter As Integer
        Dim arcount, i, j, NumCount As Integer

        NumCount = 0
        arcount = Me.Controls.Count - 1
        For i = 0 To arcount
            If Me.Controls.Item(i).GetType Is GetType(TextBox) _
                    Or Me.Controls.Item(i).GetType Is GetType(ComboBox) Then
                NumCount = NumCount + 1
            End If
        Next
        NumCount = NumCount / 2

        ' Growing creates rows NumCount through Value-1. For example, going from 0 rows to 2
        ' creates rows 0 and 1, labelled "Subject 1" and "Subject 2".
        If NumCount < NumericUpDown1.Value Then


            atxtBox.Left = 100
            atxtBox.Width = 175
            atxtBox.Text = ""

            acboBox.Left = 100
            acboBox.Width = 120

            For Counter = NumCount To CInt(NumericUpDown1.Value) - 1

                atxtBox = New TextBox
                acboBox = New ComboBox
                acboBox.Text = "select category"
                acboBox.Items.Add("Core")
                acboBox.Items.Add("Elective")
                acboBox.SelectedIndex = 0
                alblLabel = New Label

                ' if the counter = 0 insert textbox right below the groupbox 
                If Counter = 0 Then
                    atxtBox.Top = 100
                    alblLabel.Top = 100
                    atxtBox.TabIndex = 0

                    acboBox.Top = 100
                    alblLabel.Top = 100
                    acboBox.TabIndex = 0

                Else
                    ' Controls are added in label, text box, combo order, so Count-2 is the
                    ' previous row's text box, and each new row sits 25 pixels below it.
                    atxtBox.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                    alblLabel.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25
                    acboBox.Top = Me.Controls.Item(Me.Controls.Count - 2).Top + 25

                End If
                ' Label
                alblLabel.Left = 20
                alblLabel.Width = 80
                alblLabel.Text = "Subject " & Counter + 1
                alblLabel.Top = alblLabel.Top + 3

                'Subject name
                atxtBox.Left = 100
                atxtBox.Width = 175
                atxtBox.Text = ""

                acboBox.Left = 280
                acboBox.Width = 100
                acboBox.Text = ""

                Me.Controls.Add(alblLabel)
                ' The combo box must be added directly after its text box, because SaveFormData
                ' reads a row's category from the control that follows the name.
                Me.Controls.Add(atxtBox)
                Me.Controls.Add(acboBox)
                atxtBox.TabIndex = NumericUpDown1.Value
            Next
        Else
            ' Shrinking walks back from the last control in steps of three, removing one whole row
            ' per step, because the loop bounds are computed once. For example, going from 3 rows
            ' to 2 runs a single pass that removes the last combo box, text box and label. When
            ' the count is unchanged, the end is above the start and no pass runs.
            For Counter = Me.Controls.Count - 1 To Me.Controls.Count - 3 * (NumCount - CInt(NumericUpDown1.Value)) Step -3
                Me.Controls.Remove(Me.Controls.Item(Counter))
                Me.Controls.Remove(Me.Controls.Item(Counter - 1))
                Me.Controls.Remove(Me.Controls.Item(Counter - 2))
            Next
        End If
        cmdCreate.Enabled = True

    End Sub

    ''' <summary>
    ''' Sizes ActiveID and marks slot 0 with -1, then shows the form modally. Both branches return
    ''' the same array, so a caller can recognise a dialog closed without saving because ActiveID(0)
    ''' is still -1.
    ''' </summary>
    Public Overrides Function AddRecord() As Object
        ReDim ActiveID(CInt(NumericUpDown1.Value))
        ActiveID(0) = -1

        ShowDialog()

        If Me.DialogResult = DialogResult.OK Then
            'subjects were created and their ids are stored in ActiveID
            AddRecord = ActiveID
        Else
            AddRecord = ActiveID
        End If
    End Function


    ''' <summary>
    ''' Add, edit and delete are all governed by the same SUBJECT entry of SecurityProfile, and
    ''' CBool makes any non-zero value grant the right.
    ''' </summary>
    Public Overrides Function CanUserAdd() As Boolean
        CanUserAdd = CBool(SecurityProfile(SECURITIES.SUBJECT))

    End Function


    Public Overrides Function CanUserEdit() As Boolean
        CanUserEdit = CBool(SecurityProfile(SECURITIES.SUBJECT))

    End Function


    Public Overrides Function CanUserDelete() As Boolean
        CanUserDelete = CBool(SecurityProfile(SECURITIES.SUBJECT))

    End Function


    Public Overrides Function CanUserViewConnectivity() As Boolean
        CanUserViewConnectivity = CBool(SecurityProfile(SECURITIES.SUBJECT_CONN))

    End Function


    ''' <summary>
    ''' Answering No returns False without touching the database. On a Yes, the delete runs in its
    ''' own transaction. Any error is reported, rolled back and returned as False.
    ''' </summary>
    Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
        ' deletes selected subject record
        ' returns true if deleted succesfully

        On Error GoTo DeleteRecordErr
        Dim strSQL As String
        'confirm delete attempt
        If MsgBox("Do you really wish to delete the selected subject?", _
          MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.No Then
            DeleteRecord = False
        Else
            ' delete subject record
            Call TransactionBegin()

            strSQL = "DELETE FROM SUBJECT WHERE SUBJECTID = " & recordID
            Call ExecuteSQL(strSQL)
            Call TransactionCommit()

            DeleteRecord = True
        End If
        Exit Function

DeleteRecordErr:
        Call GeneralError("Subject.DeleteRecord", Err.GetException())

        Call TransactionRollback()
        Return False

    End Function

    ''' <summary>
    ''' The recordID is stored before the edit form is shown, so that form can find the subject
    ''' through EditActiveID.
    ''' </summary>
    Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
        ' allows user to edit selected record
        ' returns the ID of the record if user clicks OK; returns zero if user cancels

        ' load active subject
        EditActiveID = recordID

        ' use the frmEditSubject form in this project
        frmEditSubject.ShowDialog()
        EditRecord = EditActiveID
    End Function

    ''' <summary>
    ''' Fills destList with ListItemData entries (name, ID) in name order. exceededMatches is always
    ''' set to False because every row is loaded. If an error occurs, the list keeps the items added
    ''' so far and the reader is closed if it was opened.
    ''' </summary>
    Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)
        ' load list of subjects
        Dim strSQL As String
        Dim rsTemp As SqlClient.SqlDataReader
        Dim strSubjectName As String

        On Error GoTo FillListWithActorErr
        destList.Items.Clear()
        exceededMatches = False
        strSQL = "SELECT SUBJECTID,SUBJECTNAME,CATEGORY FROM SUBJECT ORDER BY SUBJECTNAME"

        rsTemp = CreateReader(strSQL)

        While rsTemp.Read
            strSubjectName = CStr(rsTemp.Item("subjectname"))

            destList.Items.Add(New ListItemData(strSubjectName, CInt(rsTemp.Item("subjectID"))))
        End While
        rsTemp.Close()
        rsTemp = Nothing

        Exit Sub

FillListWithActorErr:
        Call GeneralError("Subject.FillListWithRecords", Err.GetException())

        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Returns an empty string when no subject has the ID, and returns "Error" when the lookup
    ''' fails.
    ''' </summary>
    Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
        ' return a friendly name for specified subject ID
        Dim strSQL As String
        Dim rsTemp As SqlClient.SqlDataReader
        Dim strSubjectName As String

        On Error GoTo FormatRecordNameErr

        strSubjectName = ""

        ' load name from database
        strSQL = "SELECT SUBJECTID,SUBJECTNAME FROM SUBJECT WHERE SUBJECTID = " & CStr(recordID)
        rsTemp = CreateReader(strSQL)

        If rsTemp.Read Then
            strSubjectName = CStr(rsTemp.Item("subjectname"))
        End If
        rsTemp.Close()
        rsTemp = Nothing

        FormatRecordName = strSubjectName

        Exit Function

FormatRecordNameErr:
        Call GeneralError("Subject.FormatRecordName", Err.GetException())

        On Error Resume Next
        If Not rsTemp Is Nothing Then
            rsTemp.Close()
            rsTemp = Nothing
        End If

        FormatRecordName = "Error"
    End Function

    Public Overrides Function GetEditDescription() As String
        GetEditDescription = "These are the Subject that the school is currently offering."
    End Function

    Public Overrides Function GetEditTitle() As String
        GetEditTitle = "Subject"
    End Function

    ''' <summary>
    ''' Inserts one SUBJECT row for each non-blank name text box, working in Controls order, and
    ''' stores each new ID in the next ActiveID slot through l. All inserts share one transaction,
    ''' so a failure in any of them rolls back every one and returns False with the cursor restored.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        ' validate and save form controls to tables

        Dim strSQL As String
        Dim newID As Integer = -1

        ' One slot per requested subject (at least one), filled in the order the text boxes appear in Controls.
        ReDim ActiveID(Math.Max(0, CInt(NumericUpDown1.Value - 1)))
        ActiveID(0) = -1

        On Error GoTo SaveFormDataErr

        Cursor = Cursors.WaitCursor
        TransactionBegin()

        If ActiveID(0) = -1 Then

            'new subject record
            Dim l As Integer = 0
            For Counter As Integer = 0 To Me.Controls.Count - 1
                If Me.Controls.Item(Counter).GetType Is GetType(TextBox) Then

                    If Trim(Me.Controls.Item(Counter).Text) <> "" Then
                        ' Counter+1 is this row's category combo box, because of the order in
                        ' which NumericUpDown1_ValueChanged adds the controls.
                        strSQL = "INSERT INTO SUBJECT (subjectname,category) " & _
                                  "VALUES (" & _
                                  DBText(Trim(Me.Controls.Item(Counter).Text)) & ", " & _
                                  DBText(Trim(Me.Controls.Item(Counter + 1).Text)) & ")"

                        Call ExecuteSQLReturn(strSQL)
                        ' The new ID is read back as the newest row with the trimmed subject name.
                        strSQL = "SELECT MAX(SUBJECTID) from SUBJECT where subjectname=" & DBText(Trim(Me.Controls.Item(Counter).Text))
                        newID = CInt(ExecuteSQLReturn(strSQL))

                        ActiveID(l) = newID
                        l = l + 1
                    End If
                End If
            Next

        End If
        TransactionCommit()

        Cursor = Cursors.Default

        SaveFormData = True
        Exit Function

SaveFormDataErr:
        Cursor = Cursors.Default

        Call GeneralError("Subject.SaveFormData", Err.GetException())
        TransactionRollback()

        Return False
    End Function

#End Region

    ''' <summary>
    ''' Setting DialogResult to OK closes the modal form and lets AddRecord return the IDs filled in
    ''' by SaveFormData. A failed validation or save keeps the dialog open.
    ''' </summary>
    Private Sub cmdCreate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCreate.Click
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If


        ' inform the caller that OK was pressed
        DialogResult = DialogResult.OK

    End Sub

    ''' <summary>
    ''' Checks every TextBox and ComboBox in Controls order. The first blank one gets a message,
    ''' focus and a yellow background, and the check stops there, so only one field is flagged per
    ''' attempt.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        ' peform validation on form here

        ' this function returns true if all fields are valid


        On Error GoTo ValidateFormDataErr

        Dim Counter, i As Integer

        Counter = NumericUpDown1.Value
        For i = 0 To Me.Controls.Count - 1
            If Me.Controls.Item(i).GetType Is GetType(TextBox) Then
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please supply the name for Subject", _
                           MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
            If Me.Controls.Item(i).GetType Is GetType(ComboBox) Then
                If Trim(Me.Controls.Item(i).Text) = "" Then
                    MsgBox("Please indicate subject is Elective", _
                           MsgBoxStyle.OkOnly Or MsgBoxStyle.Exclamation, "ElneTec")
                    Me.Controls.Item(i).Focus()
                    Me.Controls.Item(i).BackColor = Color.Yellow
                    Return False
                End If
            End If
        Next

        Return True

ValidateFormDataErr:
        Call GeneralError("Subject.ValidateFormData", Err.GetException())

        Return False
    End Function


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If Microsoft.VisualBasic.vbYes = MsgBox("Do you want to exit Add Subject", vbYesNo + vbQuestion, "ElneTec") Then
            Me.Close()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Close leaves the modal result as Cancel, but AddRecord returns ActiveID in either case, so
    ''' IDs that were saved still reach the caller.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        ' validate and save data using private functions defined above
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = False Then
            Exit Sub
        End If
        ' inform the caller that OK was pressed
        Me.Close()
    End Sub

    ''' <summary>
    ''' The implicit conversion of ActiveControl to TextBox throws when another kind of control has
    ''' focus, and the empty Catch turns that into doing nothing.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim f As Form = Me.ActiveMdiChild
        Try

            'window context is a textbox control
            Dim rt As TextBox = Me.ActiveControl

            'If text is selected in Textbox
            If Not rt Is Nothing Then
                If rt.CanUndo Then
                    rt.Undo()

                End If
            End If

        Catch
            'Error Occured
        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim f As Form = Me.ActiveMdiChild
        Try

            'window context is a textbox control
            Dim rt As TextBox = Me.ActiveControl
            If Not rt Is Nothing Then
                If rt.CanUndo Then rt.Undo()
            End If

        Catch
            'Error Occured
        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim f As Form = Me.ActiveMdiChild
        Try

            'window context is a textbox control
            Dim rt As TextBox = Me.ActiveControl

            'If text is selected in Textbox
            If Not rt Is Nothing Then
                If rt.SelectedText <> "" Then
                    rt.Cut()
                End If
            End If

        Catch
            'Error Occured
        End Try
    End Sub

    ''' <summary>
    ''' Only the selected text goes to the clipboard, and the box itself is left unchanged. Focus on
    ''' a control that is not a text box lands in the Catch and its message.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim f As Form = Me.ActiveMdiChild
        Try
            Dim rt As TextBox = Me.ActiveControl
            If Not rt Is Nothing Then
                'If Text is selected in Textbox
                If rt.SelectionLength > 0 Then
                    Clipboard.SetDataObject(rt.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' When text is selected and the user answers No, the caret moves to the end of the selection,
    ''' so the paste inserts after it instead of replacing it. A clipboard without text does
    ''' nothing.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Try
            Dim tb As TextBox = Me.ActiveControl
            Dim zIData As IDataObject = Clipboard.GetDataObject()

            If zIData.GetDataPresent(DataFormats.Text) Then
                If tb.SelectionLength > 0 Then
                    Dim keepSelection As Boolean = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No
                    If keepSelection = True Then
                        tb.SelectionStart = tb.SelectionStart + tb.SelectionLength
                        tb.SelectionLength = 0
                    End If
                End If
                tb.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    Private Sub frmSubject_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
    End Sub

    ''' <summary>
    ''' Sets the viewer's Tag to "Subject" before showing it. No return value is assigned, so the
    ''' Integer result is 0.
    ''' </summary>
    Public Overrides Function PrintRecord() As Integer
        ReportBuiltinViewer.Tag = "Subject"
        ReportBuiltinViewer.Show()
    End Function
End Class

Option Compare Text
Public Class frmDepartment
  Private StartingOver As Boolean
  Private OrigLoginID As String
  Private EditActiveID As Integer

  Private Sub NumericUpDown1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
    Dim textbx As TextBox
    Dim Lbl As Label

    Dim ConLen As Integer

    ' Make sure that the numberic space is placed on the screen.
    textbx = New TextBox
    Lbl = New Label

    Dim RowCount As Integer  'CURRENT COUNT OF CONTROLS ON SCREEN
    Dim TotalRowCount As Integer

    '------------------------------------------------------------------
    ' get the total number of row's with data similer as row[0]...
    '------------------------------------------------------------------
    For RowCount = 0 To (Me.Controls.Count - 1)
      ' Only controls placed straight on the form are counted, matched by exact type. The
      ' NumericUpDown sits inside GroupBox1, so the count covers just the generated department
      ' textboxes.
      If Me.Controls.Item(RowCount).GetType Is GetType(System.Windows.Forms.TextBox) Then
        TotalRowCount = TotalRowCount + 1
      End If
    Next

    ' If the value equals the current count, the Else branch runs, but its loop goes from Count -
    ' 1 up to Count with Step -2, so nothing is removed.
    If TotalRowCount < NumericUpDown1.Value Then
      ' Insert each control.
      textbx.Left = 100
      textbx.Width = 180
      textbx.Text = ""
      '------------------------------------------
      ' get the difference to add
      '------------------------------------------
      For RowCount = TotalRowCount To (CInt(NumericUpDown1.Value) - 1)
        textbx = New TextBox   'THIS IS THE CONTROL TO ADD TO THE
        Lbl = New Label   'THIS IS THE CONTROL TO ADD TO THE SCREEN
        If RowCount = 0 Then
          ' top is based upon  2 line  under the el[block label]
          textbx.Top = 100
          textbx.TabIndex = 0
        Else
          ' top is based upon  psIperiod + 25
          textbx.Top = Me.Controls(Me.Controls.Count - 2).Top + 25
        End If

        Lbl.Left = 20
        Lbl.Width = 80
        ' RowCount starts at 0, so the first row reads "Department 1".
        Lbl.Text = "Department " & RowCount + 1 ' (+1) changes from 0 to 1
        ' Moved 3 pixels down so the label text lines up with the text inside the box.
        Lbl.Top = textbx.Top + 3
        ' Insert each control.
        textbx.Left = 100
        textbx.Width = 180
        textbx.Text = ""

        ' Make sure that the numberic space is placed on the screen.
        Me.Controls.Add(textbx)
        Me.Controls.Add(Lbl)
        textbx.TabIndex = CInt(NumericUpDown1.Value)
      Next

    Else
      '------------------------------------------
      ' eliminate blank textboxes  
      '------------------------------------------
      For ConLen = (Me.Controls.Count - 1) To (Me.Controls.Count - (2 * (TotalRowCount - CInt(NumericUpDown1.Value)))) Step -2
        Me.Controls.Item(ConLen).Dispose()
        Me.Controls.Item(ConLen - 1).Dispose()
      Next
    End If
    ' Any change to the count makes the set of boxes savable again.
    stbSave.Enabled = True
  End Sub

  Public Overrides Function AddRecord() As Object
    ' Upper bound Value gives Value + 1 entries, e.g. Value 3 gives indexes 0 to 3. SaveFormData
    ' redimensions ActiveID again on save.
    ReDim ActiveID(NumericUpDown1.Value)
    ' set the active id
    ActiveID(0) = -1
    ' create activeids according to text given 
    Me.ShowDialog()
    If Me.DialogResult = Windows.Forms.DialogResult.OK Then
      ' Both branches return the same array; ActiveID(0) stays -1 unless SaveFormData stored an
      ' ID.
      Return ActiveID
    Else
      ' return activeid empty to identify cancel
      Return ActiveID
    End If
  End Function

  ''' <summary>
  ''' Add, edit and delete all share entry ManageUsers, so one cannot be granted without the others.
  ''' </summary>
  Public Overrides Function CanUserAdd() As Boolean
    ' does the user have security permission to perform this action ?
    Return SecurityProfile(LibrarySecurity.ManageUsers)
  End Function

  Public Overrides Function CanUserEdit() As Boolean
    ' does the user have security permission to perform this action ?
    Return SecurityProfile(LibrarySecurity.ManageUsers)
  End Function

  Public Overrides Function CanUserDelete() As Boolean
    ' does the user have security permission to perform this action ?
    Return SecurityProfile(LibrarySecurity.ManageUsers)
  End Function

  Public Overrides Function CanUserViewConnectivity() As Boolean
    ' does the user have security permission to perform this action ?
    Return SecurityProfile(LibrarySecurity.ManageUserConnectivity)
  End Function

  Public Overrides Function DeleteRecord(ByVal recordID As Integer) As Boolean
    Dim SQL As String

    On Error GoTo ErrHandler

    ' Check with the user. They might have clicked this button by accident.
    If MsgBox("Do you really wish to delete the selected Department record?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") <> MsgBoxResult.Yes Then
      DeleteRecord = False
      Exit Function
    End If

    TransactionBegin()

    ' lets delete this mother....
    SQL = "DELETE FROM Department WHERE ID = " & recordID
    ExecuteSQL(SQL)

    TransactionCommit()
    DeleteRecord = True

    Exit Function
ErrHandler:
    GeneralError("Department.DeleteRecord", Err.GetException)
    ' Any error after TransactionBegin jumps here, so the delete is rolled back rather than left
    ' uncommitted.
    TransactionRollback()
    DeleteRecord = False
  End Function

  Public Overrides Function EditRecord(ByVal recordID As Integer) As Integer
    ' EditActiveID is private and not changed while the edit dialog is open, so the passed ID
    ' comes back.
    EditActiveID = recordID
    frmEditDepartment.ShowDialog()
    Return EditActiveID
  End Function

  Public Overrides Function PrintRecord() As Integer
    ' The print setup form is told which table to print through its Tag, before it is shown.
    frmPrintSetupData.Tag = "Department"
    frmPrintSetupData.Show()
  End Function

  '===============================================================================
  'Function	: FillListWithRecords
  '
  'Description	: Fill the maintain list with Departments.
  '
  '
  'Passed		: 		Data Type 		Name		Description
  '			 :destList		ListBox		    Required	The list to fill
  '			:
  '
  'Returns		: 		Data Type		Description
  '===============================================================================
  Public Overrides Sub FillListWithRecords(ByRef destList As System.Windows.Forms.ListBox, ByRef exceededMatches As Boolean)
    '********************************************************
    '* declare the vars used for sql and data access.
    '********************************************************
    Dim RecordStr As String
    Dim recordID As Integer
    Dim SQL As String
    '********************************************************
    '* Reader to store list of records in
    '********************************************************
    Dim RecordReader As SqlClient.SqlDataReader     ' Retrieved records

    On Error GoTo ErrHandler

    ' Empty the list control. Set exceeded matches = false
    destList.Items.Clear()
    ' This list never flags exceeded matches; every department is loaded.
    exceededMatches = False
    ' Get all of the Departments from the db, sorted by name
    SQL = "SELECT ID, Deptname FROM Department ORDER BY deptname"

    ' Set Data Reader
    RecordReader = CreateReader(SQL)
    While RecordReader.Read()
      RecordStr = RecordReader.Item("Deptname")
      recordID = RecordReader.Item("ID")
      destList.Items.Add(New ListItemData(RecordStr, recordID))
    End While

    ' Close reader
    RecordReader.Close()
    RecordReader = Nothing
    Exit Sub

ErrHandler:
    GeneralError("Department.FillListWithRecords", Err.GetException)
    ' Resume Next keeps a failing Close from jumping back into this handler.
    On Error Resume Next

    ' Need to close reader
    If Not RecordReader Is Nothing Then
      RecordReader.Close()
      RecordReader = Nothing
    End If

  End Sub
  '
  '===============================================================================
  'Function	: FormatRecordName
  '
  'Description	: Return a string containing the display name for the passed record ID
  '
  '
  'Passed		: 		Data Type 		Name			Description
  '			:recordID		Integer		  Required		ID of the record to get the name for
  '			:
  '
  'Returns		: 		Data Type	Description
  '			:String		The string
  '===============================================================================
  Public Overrides Function FormatRecordName(ByVal recordID As Integer) As String
    '********************************************************
    '* declare the vars used for sql and data access.
    '********************************************************
    Dim Name As String
    Dim SQL As String
    '********************************************************
    ' Reader to store list of records in
    '********************************************************
    Dim RecordReader As SqlClient.SqlDataReader     ' Retrieved records

    On Error GoTo ErrHandler

    ' Starts empty so an ID with no matching row returns an empty name.
    Name = ""
    ' Get the record from the db
    SQL = "SELECT ID,deptname FROM Department WHERE ID = " & recordID
    ' Set Data Reader
    RecordReader = CreateReader(SQL)

    If RecordReader.Read() Then Name = RecordReader.Item("deptname")

    RecordReader.Close()
    RecordReader = Nothing

    Return Name

ErrHandler:
    GeneralError("Department.FormatRecordName", Err.GetException)
    On Error Resume Next

    ' Need to close reader
    If Not RecordReader Is Nothing Then
      RecordReader.Close()
      RecordReader = Nothing
    End If

    ' A failed lookup returns the visible text "Error" instead of an empty name.
    Return "Error"
  End Function

  Public Overrides Function GetEditDescription() As String
    GetEditDescription = "These are the Departments that the school is currently has."
  End Function

  Public Overrides Function GetEditTitle() As String
    GetEditTitle = "Department"
  End Function
  '===============================================================================
  'Function	: SaveFormData
  '
  'Description	: Save details from form's text boxes to database.
  '
  '
  'Returns		: 		Data Type	Description
  '			: 		Boolean		  TRUE if save is succesful.
  '			: 		FALSE if error during save.
  '===============================================================================
  Private Function SaveFormData() As Boolean
    '********************************************************
    ' Declare variables used for sqlrecords
    '********************************************************
    Dim RecordID As Integer   ' Record ID
    Dim SQL As String         ' SQL string
    Dim ControlName As Control
    ' Setting RecordID to -1 means that this is a new record.
    RecordID = -1
    ' Upper bound Value - 1 gives one slot per generated textbox. Validation rejects blank boxes,
    ' so CurIndex stops at Value - 1.
    ReDim ActiveID(Math.Max(CInt(NumericUpDown1.Value) - 1, 0))
    ' set the active id
    ActiveID(0) = -1

    On Error GoTo ErrHandler
    ' Change the mouse cursor to show that we are doing something.
    Me.Cursor = Windows.Forms.Cursors.WaitCursor
    TransactionBegin()

    If ActiveID(0) = -1 Then
      Dim CurIndex As Integer
      CurIndex = 0
      '-------------------------------------------------------------------------------
      ' INSERT THE VALUES FROM THE WORK AREA BY DEFAULT....
      ' name label and then the textbox content....not insert if err
      '--------------------------------------------------------------------------------
      For Each ControlName In Me.Controls
        If ControlName.GetType Is GetType(System.Windows.Forms.TextBox) Then
          If Trim(ControlName.Text) <> "" Then
            ' IndexOf followed by Item returns ControlName itself. The same trimmed text is used
            ' for the blank check, the insert and the lookup.
            SQL = "INSERT INTO Department (deptname) VALUES (" & DBText(Trim(Me.Controls.Item(Me.Controls.IndexOf(ControlName)).Text)) & ")"
            ExecuteSQLReturn(SQL)
            ' The new ID is read back as the highest ID with this name, which is the row just
            ' inserted.
            SQL = "SELECT MAX(ID) from Department where deptname=" & DBText(Trim(ControlName.Text))
            RecordID = ExecuteSQLReturn(SQL)
            ActiveID(CurIndex) = RecordID
            CurIndex = CurIndex + 1
          End If
        End If
      Next
    End If
    TransactionCommit()
    Me.Cursor = Windows.Forms.Cursors.Default
    Return True

ErrHandler:
    ' Change the mouse cursor back to default
    Me.Cursor = Windows.Forms.Cursors.Default
    GeneralError("frmDepartment.SaveFormData", Err.GetException)
    TransactionRollback()
    Return False
  End Function

  Private Sub cmdCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    ' The focus will move to the command button when it is clicked.
    ' When the focus moves to another control the value in that control
    ' is validated.
    ' If validateformdata succeeds, then the form can be safely saved.
    ' This means that we can get validation to run without having to worry
    ' about the order that the control events fire in.
    If Not ValidateFormData() Then Exit Sub
    If Not SaveFormData() Then Exit Sub
    ' Do not close the form at this point in case the user wants to add a new record.
    Me.DialogResult = Windows.Forms.DialogResult.OK
  End Sub
  '===============================================================================
  'Function	: ValidateFormData
  '
  'Description	: Ensure that the data entered by the user is valid.
  '
  '
  'Passed		: 		Data Type 		Name			 Description
  '
  'Returns		: 		Data Type	Description
  '			: 		Boolean		TRUE if data OK. FALSE if error in data
  '===============================================================================
  Private Function ValidateFormData() As Boolean
    '***************************************************************
    ' Declare variables for data capture
    '***************************************************************
    Dim RowCount As Integer
    ' Handle any unexpected errors
    On Error GoTo ErrHandler
    '-------------------------------------------------------
    '  NumericUpDown1.Value = AS LONE AS IT HAS VALUE .....
    '  then no problem just add the block in the loop
    '-------------------------------------------------------
    RowCount = CInt(NumericUpDown1.Value)
    '------------------------------------------------------------------
    ' get the total number of row's with data similer as row[0]...
    '------------------------------------------------------------------
    For i As Integer = 0 To (Me.Controls.Count - 1)
      ' Stops at the first blank department box in control order and marks it yellow; later boxes
      ' are not checked.
      If Me.Controls.Item(i).GetType Is GetType(System.Windows.Forms.TextBox) Then
        If Trim(Me.Controls.Item(i).Text) = "" Then
          MsgBox("Please supply Department", MsgBoxStyle.Exclamation, "ElneTec")
          Me.Controls.Item(i).Focus()
          Me.Controls.Item(i).BackColor = Color.Yellow
          ValidateFormData = False
          Exit Function
        End If
      End If
    Next
    ' If it passes this, then its valid
    ValidateFormData = True

    Exit Function
ErrHandler:
    GeneralError("frmDepartment.ValidateFormData", Err.GetException)
    ValidateFormData = False
  End Function

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    '-----------------------------------------------------
    ' if user accidentaly clicks cancel no problem
    '------------------------------------------------------
    If vbYes = MsgBox("Do you want to exit Add Department", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "ElneTec") Then Me.Close()
    Exit Sub
  End Sub

  Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
    ' The focus will move to the command button when it is clicked.
    ' When the focus moves to another control the value in that control
    ' is validated.
    ' If validateformdata succeeds, then the form can be safely saved.
    ' This means that we can get validation to run without having to worry
    ' about the order that the control events fire in.
    If Not ValidateFormData() Then Exit Sub
    If Not SaveFormData() Then Exit Sub
    ' Close the form.
    Me.Close()
  End Sub
  Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click


    Dim frmActiveForm As Form
    frmActiveForm = Me.ActiveMdiChild

    Dim tbActive As TextBox

    Try
      ' Assigning the active control to a TextBox variable casts at run time, so any other control
      ' throws and lands in the Catch.
      tbActive = Me.ActiveControl

      If Not tbActive Is Nothing Then
        If tbActive.CanUndo Then
          tbActive.Undo()
        End If
      End If
    Catch
      ' Trap if the active control is not a textbox - this will avoid
      ' a default error dialog.

    End Try

  End Sub

  Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
    Dim tbActive As TextBox
    Dim frmActiveForm As Form

    frmActiveForm = Me.ActiveMdiChild
    Try
      tbActive = Me.ActiveControl

      ' A TextBox keeps only one undo step; calling Undo again after an undo restores the undone
      ' change.
      If Not tbActive Is Nothing Then
        If tbActive.CanUndo Then tbActive.Undo()
      End If
    Catch

    End Try
  End Sub
  Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
    Dim tbActive As TextBox
    Dim frmActiveForm As Form

    frmActiveForm = Me.ActiveMdiChild

    Try
      tbActive = Me.ActiveControl

      If Not tbActive Is Nothing Then
        If tbActive.SelectedText <> "" Then tbActive.Cut()
      End If
    Catch
      ' Trap if the active control is not a textbox - this will avoid
      ' a default error dialog.
    End Try

  End Sub
  Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
    Dim tbActive As TextBox
    Dim frmActiveForm As Form

    frmActiveForm = Me.ActiveMdiChild

    Try
      tbActive = Me.ActiveControl

      If Not tbActive Is Nothing Then
        If tbActive.SelectionLength > 0 Then Clipboard.SetDataObject(tbActive.SelectedText)
      End If
    Catch
      MessageBox.Show("You need to select a Text Box.")
    End Try

  End Sub

  Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
    Dim iData As IDataObject
    Dim tbActive As TextBox

    Try
      tbActive = Me.ActiveControl
      iData = Clipboard.GetDataObject()
      If iData.GetDataPresent(DataFormats.Text) Then
        ' Paste replaces any selected text, so the user is asked first when something is selected.
        If tbActive.SelectionLength > 0 Then
          If System.Windows.Forms.MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then
            tbActive.SelectionStart = tbActive.SelectionStart + tbActive.SelectionLength
            tbActive.SelectionLength = 0
          End If
        End If
        tbActive.Paste()
      End If
    Catch
      MessageBox.Show("You need to select a Text Box.")
    End Try

  End Sub

  Private Sub frmDepartment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Set the new icon and backcolour
    Me.Icon = My.Resources.elnetec
    Me.BackColor = Theme
  End Sub

End Class

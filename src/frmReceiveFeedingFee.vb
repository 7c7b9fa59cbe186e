' Lets a user record a feeding-fee payment for one student and open a receipt preview for it. On
' load, the form clears its controls and fills the class list. The student list is filled either
' by picking a class or by searching on an index number or a name. Selecting a student first loads
' their details and then works out the amount due, as the bill total minus payments. Pressing
' Enter in the amount field, or clicking Preview, runs FindBill and then ValidateFormData before
' showing frmFeedingReceiptPreview as a modal dialog tagged "New". The form's labels and text
' boxes hold the selected student's state between these steps, and every database method logs and
' emails any exception instead of raising it.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Drawing.Color
Public Class frmReceiveFeedingFee
    Private cboClassTextArray() As String
    Private cboAcademicYearTextArray() As String
    Private cboParentIDTextArray() As String
    Private intStudentID As Integer
    Private intParentID As Integer
    ''' <summary>
    ''' Shared by each data method's Catch block, which writes the exception message and stack trace
    ''' to the error log before emailing the same text through SendEmail.
    ''' </summary>
    Private el As New ErrorLogger
    'stores the currently sorting column header
    Private m_SortingColumn As ColumnHeader

    ''' <summary>
    ''' Clearing runs before GetClasses, so a reopened form starts with an empty student list and
    ''' blank labels before the class list is loaded.
    ''' </summary>
    Private Sub frmReceiveFeedingFee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting
        Call ClearControlsOnForm()
        Call GetClasses()
    End Sub
    ''' <summary>
    ''' Loads every ReceiptDescription text into cboDescription. ValidateFormData refuses to
    ''' continue while no entry in that combo is selected.
    ''' </summary>
    Private Sub GetDescription() 'get fee description from the receipt description
        Try
            Dim strSQL As String = "SELECT * FROM ReceiptDescription"
            Dim objReader As SqlDataReader = CreateReader(strSQL)
            Do While objReader.Read()
                With Me.cboDescription.Items
                    .Add(DBGetText(objReader.Item("DescriptionText")))
                End With
            Loop
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub
#Region "Student Fees Payment"
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        ' determine the sort order
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)
        ' The arrow prefix on the header text records the current order. A header showing "> " is
        ' ascending and "< " is descending, so a second click on the same column flips the order
        ' and a third click flips it back. Clicking a different column always starts ascending.
        ' Substring(2) can strip the old prefix safely because every header stored in
        ' m_SortingColumn has had a two-character prefix added below.
        Dim sort_order As System.Windows.Forms.SortOrder
        If m_SortingColumn Is Nothing Then
            ' new column, sort ascending
            sort_order = SortOrder.Ascending
        Else
            ' see if this is the same column
            If new_sorting_column.Equals(m_SortingColumn) Then
                ' same column. switch the sort order
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                ' new column. sort ascending
                sort_order = SortOrder.Ascending
            End If

            ' remove the old sort indicator
            m_SortingColumn.Text =
                m_SortingColumn.Text.Substring(2)
        End If

        ' display the new sort order
        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' create a comparer
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)

        ' sort
        lsbStudent.Sort()
    End Sub
    ''' <summary>
    ''' Fills cboClass with ListItemData entries that pair each class name with its ID, ordered by
    ''' name. It keeps only classes whose ISSHOW is 'Yes' and leaves out the two class IDs excluded
    ''' in the WHERE clause.
    ''' </summary>
    Private Sub GetClasses()
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Try
            strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
            objReader = CreateReader(strSQL)
            Do While objReader.Read()
                With Me.cboClass.Items
                    Dim strClass As String = DBGetText(objReader.Item("classname"))
                    Dim intClassID As Integer = DBGetInteger(objReader.Item("classID"))
                    .Add(New ListItemData(strClass, intClassID))
                End With
            Loop
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            ' The reader is closed here as well, so that a failure in the middle of the read does
            ' not leave the data reader open.
            If objReader IsNot Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Whatever DBCombo returns for the chosen entry is used as the class name to match against the
    ''' student table's class column.
    ''' </summary>
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim strClass As String = DBCombo(Me.cboClass)
        Call GetStudentInClass(strClass)
    End Sub
    ''' <summary>
    ''' Clears the list first, so the list shows only the chosen class. Each row's first column
    ''' holds the student ID and the second holds first, middle and last names joined by single
    ''' spaces, which leaves two spaces when the middle name is empty. Single quotes in the class
    ''' name are doubled before it is placed inside the quoted SQL literal.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname)
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Try
            Me.lsbStudent.Items.Clear()
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class='" & Replace(Trim(classname), "'", "''") & "' ORDER BY lastname asc"
            objReader = CreateReader(strSQL)
            Do While objReader.Read()
                With Me.lsbStudent.Items
                    Dim lvi As ListViewItem = .Add(DBGetText(objReader.Item("student_id")))
                    With lvi.SubItems
                        .Add(DBGetText(objReader.Item("FirstName")) & " " & DBGetText(objReader.Item("MiddleNames")) & " " & DBGetText(objReader.Item("LastName")))
                    End With
                End With
            Loop
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            If objReader IsNot Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub
    ''' <summary>
    ''' The navigation buttons are enabled on any selection change. If more than one item is
    ''' selected, the loop leaves the last one's ID and name in the labels. This handler also runs
    ''' when MoveNext, btnFirst or btnLast select an item, so moving through the list reloads each
    ''' student.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim strStudentID As String
        Dim selCol As System.Windows.Forms.ListView.SelectedListViewItemCollection = Me.lsbStudent.SelectedItems
        Me.btnNext.Enabled = True
        Me.btnPrevious.Enabled = True
        If selCol.Count > 0 Then
            For Each itm As ListViewItem In selCol
                strStudentID = itm.Text
                Me.lblStudentID.Text = strStudentID
                Me.lblName.Text = itm.SubItems(1).Text
            Next
            'fill control with data
            Call GetStudentDetail(strStudentID)
            Call FeeDue(strStudentID)
        End If
    End Sub
    ''' <summary>
    ''' Example: a bill sum of 500 and payments of 650 give -150, which shows "Credit". Math.Abs
    ''' makes a bill total stored as a negative sum count as a positive bill. Save is disabled only
    ''' when the difference is exactly 0. lblCredit is only ever set here, and it relies on
    ''' GetStudentDetail having cleared it for the previous student.
    ''' </summary>
    Private Sub FeeDue(ByVal stud_ID)
        Dim sngTotalBill As Decimal
        Dim sngAmountPaid As Decimal
        Try
            Dim strSQL As String = "SELECT sum(Col1) AS overallbill FROM tblStudentFeedingBill WHERE  StudentID=" & DBText(stud_ID)
            Dim objReader As SqlDataReader = CreateReader(strSQL)
            Do While objReader.Read()
                sngTotalBill = Math.Abs(DBGetDecimal(objReader.Item("overallbill")))
            Loop
            objReader.Close()
            objReader = Nothing
            Me.lblTotalBill.Text = sngTotalBill

            strSQL = "SELECT SUM(unitprice) AS TotalPayment FROM tblFeedingFeesPaid WHERE StudentID=" & DBText(stud_ID)
            objReader = CreateReader(strSQL)
            Do While objReader.Read()
                sngAmountPaid = DBGetDecimal(objReader.Item("TotalPayment"))
            Loop
            objReader.Close()
            objReader = Nothing
            Me.rtbAmountDue.Text = sngTotalBill - sngAmountPaid 'Subtract Amount paid from total bill. If amount paid is greater than total bill, cal
            'will evaluate to negative and this would mean parent is in credit
            If Val(Me.rtbAmountDue.Text) < 0 Then
                Me.lblCredit.Text = "Credit"
            End If
            If Val(Me.rtbAmountDue.Text) = 0 Then
                Me.tsbSave.Enabled = False
            Else
                Me.tsbSave.Enabled = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the payment fields and then fills name, ID and class from vwStudentClass. If the view
    ''' returns several rows, the last row read wins. The student's full name is also placed in
    ''' rtbReceivedFrom as the default payee, which the user may overwrite before validation.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID)
        Dim strAParent As String
        Try
            Me.lblCredit.Text = ""
            Me.rtbReceivedFrom.Text = ""
            Me.lblName.Text = ""
            Me.lblStudentID.Text = ""
            Me.rtbAmountDue.Text = ""
            Me.rtbAmountPaid.Text = ""
            Me.lblClass.Text = ""

            Dim strSQL As String = "SELECT parentid,firstname,lastname,middlenames,ClassName FROM vwStudentClass WHERE student_id=" & DBText(stud_ID) & " ORDER BY lastname asc"
            Dim objReader As SqlDataReader = CreateReader(strSQL)
            Dim strStudent As String
            Do While objReader.Read()
                strAParent = DBGetText(objReader.Item("parentid").ToString)
                strStudent = DBGetText(objReader.Item("firstname")) & " " & DBGetText(objReader.Item("middlenames")) & " " & DBGetText(objReader.Item("lastname"))
                Me.rtbReceivedFrom.Text = strStudent
                Me.lblName.Text = strStudent
                Me.lblStudentID.Text = stud_ID
                Me.lblClass.Text = DBGetText(objReader.Item("ClassName"))
            Loop
            objReader.Close()
            objReader = Nothing
            ' The receipt preview texts the parent at this number, as frmReceiveMonthlyFees fills it.
            Dim cmd As New SqlCommand("SELECT PhoneSMS FROM Student WHERE student_ID=@StudentID", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@StudentID", stud_ID) : Me.lblPhoneSMS.Text = DBGetText(cmd.ExecuteScalar())
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike GetStudentDetail, this also empties the student list and the three search boxes.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        Me.lsbStudent.Items.Clear()
        Me.lblCredit.Text = ""
        Me.rtbReceivedFrom.Text = ""
        Me.rtbFirstName.Text = ""
        Me.rtbLastName.Text = ""
        Me.rtbIndexNo.Text = ""
        Me.lblName.Text = ""
        Me.lblStudentID.Text = ""
        Me.rtbAmountDue.Text = ""
        Me.rtbAmountPaid.Text = ""
        Me.lblClass.Text = ""
    End Sub

    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim SelectedForm As Form = Me.ActiveMdiChild
        Try
            ' CType throws when the focused control is not a RichTextBox, and the empty Catch
            ' turns that into a silent no-op. The same pattern is used by Redo and Cut.
            Dim RTF As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If RTF IsNot Nothing Then
                If RTF.CanUndo Then
                    RTF.Undo()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim SelectedForm As Form = Me.ActiveMdiChild
        Try
            Dim RTF As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If RTF IsNot Nothing Then
                RTF.Redo()
            End If
        Catch
        End Try
    End Sub
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim SelectedForm As Form = Me.ActiveMdiChild
        Try
            Dim RTF As System.Windows.Forms.RichTextBox = CType(Me.ActiveControl, System.Windows.Forms.RichTextBox)
            If RTF IsNot Nothing Then
                If RTF.SelectedText <> "" Then
                    RTF.Cut()
                End If
            End If
        Catch
        End Try
    End Sub
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            ' Assigning ActiveControl to a RichTextBox variable fails when another kind of control
            ' has focus, and the Catch then shows the select-a-text-box message.
            Dim RTF As RichTextBox = Me.ActiveControl
            Dim iData As IDataObject = Clipboard.GetDataObject()

            If (iData.GetDataPresent(DataFormats.Text)) Then
                If RTF.SelectionLength > 0 Then
                    ' Answering No moves the caret to the end of the selection and collapses it,
                    ' so Paste inserts the text after the selected text instead of replacing it.
                    If (vbNo = MessageBox.Show("Do you want to paste over current selection?", _
                    "Cut Example", MessageBoxButtons.YesNo)) Then
                        RTF.SelectionStart = RTF.SelectionStart + RTF.SelectionLength
                        RTF.SelectionLength = 0
                    End If
                End If
                RTF.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim SelectedForm As Form = Me.ActiveMdiChild
        Try
            Dim RTF As RichTextBox = Me.ActiveControl
            If RTF IsNot Nothing Then
                If RTF.SelectionLength > 0 Then
                    ' Only the selected text is put on the clipboard. When nothing is selected,
                    ' the clipboard is left unchanged.
                    Clipboard.SetDataObject(RTF.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the list from the class combo's text, and does nothing while the combo is empty.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.cboClass.Text <> "" Then
            Call GetStudentInClass(Me.cboClass.Text)
        End If
    End Sub
    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        Call GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        Call GetStudent("StudentID")
    End Sub
    Private Sub rtbIndexNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentID")
        End If
    End Sub
    ''' <summary>
    ''' Enter in the first-name box only moves focus to the last-name box. The name search itself
    ''' starts from the last-name box or the search button.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.rtbLastName.Focus()
        End If
    End Sub
    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call GetStudent("StudentName")
        End If
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Call MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Call MoveNext("next")
    End Sub
    ''' <summary>
    ''' Example with five items: if index 2 is selected, "previous" selects 1 and "next" selects 3.
    ''' At index 0, "previous" does nothing, and at index 4, "next" does nothing. The current item
    ''' is not deselected here; with MultiSelect off, the ListView drops it on its own. The
    ''' "previous"/"next" tests use Option Compare Text, so they ignore case.
    ''' </summary>
    Private Sub MoveNext(ByVal move)
        If Me.lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim selectedItem As Integer = CInt(Me.lsbStudent.SelectedIndices.Item(0).ToString)
        If selectedItem = -1 Then
            Exit Sub
        End If
        If selectedItem = 0 Then
            'no previous item
        Else
            If move = "previous" Then
                Dim nextItem As Integer = selectedItem - 1
                Me.lsbStudent.Items.Item(nextItem).Selected = True
            End If
        End If
        If selectedItem = Me.lsbStudent.Items.Count - 1 Then
            'no more item to move down - last item
        Else
            If move = "next" Then
                Dim nextItem As Integer = selectedItem + 1
                Me.lsbStudent.Items.Item(nextItem).Selected = True
            End If
        End If
    End Sub
    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        ' The guard stops the Items lookup from failing on an empty list. Selecting the item fires
        ' lsbStudent_SelectedIndexChanged, which loads that student.
        If Me.lsbStudent.Items.Count = 0 Then Exit Sub
        Dim lastItem As Integer = Me.lsbStudent.Items.Count - 1
        Me.lsbStudent.Items.Item(lastItem).Selected = True
    End Sub
    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        If Me.lsbStudent.Items.Count = 0 Then Exit Sub
        Dim firstItem As Integer = 0
        Me.lsbStudent.Items.Item(firstItem).Selected = True
    End Sub
    ''' <summary>
    ''' The query set first is always replaced by one of the branches. In name mode, an empty
    ''' first-name box with an empty last-name box falls through to the last-name LIKE query with
    ''' empty text. Results go into the same two-column layout as the class listing, and a search
    ''' that returns nothing shows a message after the list has already been cleared.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Me.lsbStudent.Items.Clear()
        Dim strSQL As String
        Dim objReader As SqlDataReader
        Try
            strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(Me.rtbIndexNo.Text)
            If StudentType = "StudentID" Then
                strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE student_id=" & DBText(Me.rtbIndexNo.Text)
            Else
                If Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text <> "" Then
                    strSQL = "SELECT student_id,FirstName,LastName,middlenames FROM Student WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " AND LastName like " & DBText(Me.rtbLastName.Text) & "ORDER BY student_id"
                ElseIf Me.rtbFirstName.Text <> "" And Me.rtbLastName.Text = "" Then
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE FirstName like " & DBText(Me.rtbFirstName.Text) & " ORDER BY student_id"
                Else
                    strSQL = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE LastName like " & DBText(Me.rtbLastName.Text) & " ORDER BY student_id"
                End If
            End If
            objReader = CreateReader(strSQL)
            Do While objReader.Read()
                With Me.lsbStudent.Items
                    Dim lvi As ListViewItem = lsbStudent.Items.Add(objReader.Item("student_id").ToString)
                    With lvi.SubItems
                        Dim str As String() = {objReader.Item("FirstName").ToString, " ", DBGetText(objReader.Item("MiddleNames")), " ", objReader.Item("LastName").ToString}
                        .Add(String.Concat(str))
                    End With
                End With
            Loop
            If Not objReader.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If
            objReader.Close()
            objReader = Nothing
        Catch ex As Exception
            If objReader IsNot Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same gate as btnPreview_Click: the preview opens only after FindBill finds an
    ''' outstanding balance and ValidateFormData passes every check.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbAmountPaid.KeyDown
        If e.KeyCode = Keys.Enter Then
            If FindBill() = False Then Exit Sub
            If ValidateFormData = False Then
                Exit Sub
            End If
            My.Forms.frmFeedingReceiptPreview.Tag = "New"
            My.Forms.frmFeedingReceiptPreview.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Accepts digits, backspace (8) and a period (46), and a period only when the box has none
    ''' yet. For example, with "12.5" in the box, another "." is rejected, while "7" is accepted.
    ''' </summary>
    Private Sub rtbAmountPaid_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmountPaid.KeyPress
        'to prevent input in the rich text box except for numbers and decimal point. backspace is allowed
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub rtbPTA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'to prevent input in the rich text box except for numbers and decimal point. backspace is allowed
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub rtbSaleables_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        'to prevent input in the rich text box except for numbers and decimal point. backspace is allowed
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub
    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        If FindBill() = False Then Exit Sub
        If ValidateFormData() = False Then
            Exit Sub
        End If
        My.Forms.frmFeedingReceiptPreview.Tag = "New"
        My.Forms.frmFeedingReceiptPreview.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reads the balance from tblTotalFeedingBill, treating a NULL amountpaid as 0 and keeping only
    ''' rows where the fee is still greater than what was paid. Example: feedue 300 with amountpaid
    ''' NULL gives 300 and returns True. Feedue 300 with amountpaid 300 matches no row, so the
    ''' balance stays 0 and the method returns False. If several rows match, the last one read
    ''' decides. On any error it returns False, so the preview is not opened.
    ''' </summary>
    Private Function FindBill() As Boolean
        Dim sngAmountLeft As Decimal
        Dim objReader As SqlDataReader
        Try
            Dim strSQL As String = "SELECT (feedue - CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END) As AmountLeft FROM tblTotalFeedingBill WHERE StudentID=" & DBText(Me.lblStudentID.Text) & " AND " & _
            "(feedue > CASE WHEN amountpaid IS NOT NULL THEN amountpaid ELSE 0 END)"
            objReader = CreateReader(strSQL)
            Do While objReader.Read()
                sngAmountLeft = DBGetDecimal(objReader.Item("AmountLeft"))
            Loop
            objReader.Close()
            objReader = Nothing

            If sngAmountLeft = 0 Then
                MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
                Me.rtbReceivedFrom.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            If objReader IsNot Nothing Then
                objReader.Close()
                objReader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(strMsg)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Runs its checks in a fixed order, and the first failure shows a message, moves focus and
    ''' returns False. An empty rtbAmountDue means FeeDue has not filled it for the current student.
    ''' </summary>
    Private Function ValidateFormData() As Boolean            'check validity of entries in the form
        If Me.cboDescription.SelectedIndex = -1 Then
            MsgBox("Please selected receipt description", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboDescription.Focus()
            Return False
        End If
        If Me.rtbAmountDue.Text = "" Then
            MsgBox("Student does not have any outstanding amount to pay. Please bill the student with some items before payment can be effected.", MsgBoxStyle.Exclamation, "ElneTec")
            Me.rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(Me.lblStudentID.Text) = "" Then
            MsgBox("Please select student", MsgBoxStyle.Exclamation, "ElneTec")
            Me.rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(Me.rtbReceivedFrom.Text) = "" Then
            MsgBox("Please supply Name of payee", MsgBoxStyle.Exclamation, "ElneTec")
            Me.rtbReceivedFrom.Focus()
            Return False
        End If
        If Trim(Me.rtbAmountPaid.Text) = "" Then
            MsgBox("Please supply amount been paid", MsgBoxStyle.Exclamation, "ElneTec")
            Me.rtbAmountPaid.Focus()
            Return False
        End If
        ' Rejects any payment above the amount due. For example, a due of 200 with 250 paid fails,
        ' and a due of -50 (credit) rejects any positive payment.
        If Val(Me.rtbAmountDue.Text) < Val(Me.rtbAmountPaid.Text) Then
            MsgBox("Please supply Postal Order/Bank Draft number", MsgBoxStyle.Exclamation, "ElneTec")
            Me.rtbAmountDue.Focus()
            Return False
        End If
        Return True
    End Function
#End Region
End Class

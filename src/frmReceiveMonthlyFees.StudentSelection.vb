' Lets the fee clerk find a student and load that student's fee position on the form. Students can
' be listed by class, by parent, or by an ID or name search. Choosing a row in lsbStudent runs a
' fixed chain: arrears into FeeArray, then student details, parent and sibling list, fees and
' amount due. Each database method reads through a reader from CreateReader, closes it, and on an
' exception writes to the error log and mails the message through SendEmail. Receipts are written
' to a text file, read back into rtbDisplay and printed from there. Option Compare Text makes
' string comparisons here case-insensitive.
Option Compare Text

Imports System.IO

Partial Public Class frmReceiveMonthlyFees
    Inherits System.Windows.Forms.Form

#Region "Methods"
    ''' <summary>
    ''' Loads each arrears row of the student shown in lblStudentID into FeeArray as FeeID,
    ''' StudentID and Balance. Rows are written at index count, which starts at 0, so FeeArray needs
    ''' at least as many rows as the query returns. A row past its bounds raises an exception, which
    ''' the Catch logs, and the array is left partly filled.
    ''' </summary>
    Private Sub GetArrears()
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim count As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            SQL = "SELECT FeeID,StudentID,Balance" &
                  " FROM tblMonthlyFeeReceived" &
                  " WHERE  StudentID=" & DBText(lblStudentID.Text)
            ' The filter reads lblStudentID, so the selection handler must set that label before
            ' calling this method.
            rdo = CreateReader(SQL)

            While rdo.Read
                Me.FeeArray(count, 0) = DBGetInteger(rdo.Item("FeeID"))
                FeeArray(count, 1) = DBGetText(rdo.Item("StudentID"))
                FeeArray(count, 2) = DBGetDecimal(rdo.Item("Balance"))
                count += 1
            End While
            rdo.Close()
            rdo = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not rdo Is Nothing Then
                rdo.Close()
                rdo = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub

    ''' <summary>
    ''' Sorts lsbStudent on the clicked column and keeps the state in the header text: "&gt; " marks
    ''' ascending and "&lt; " marks descending, and m_SortingColumn holds the header that carries
    ''' the mark. For example, a first click on Name gives "&gt; Name" and ascending order, a second
    ''' click gives "&lt; Name" and descending order, and a third gives ascending again. A click on
    ''' a different column strips the old header's mark and sorts the new column ascending.
    ''' </summary>
    Private Sub lsbStudent_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lsbStudent.ColumnClick
        Dim new_sorting_column As ColumnHeader = lsbStudent.Columns(e.Column)
        Dim sort_order As SortOrder

        If m_SortingColumn Is Nothing Then
            sort_order = SortOrder.Ascending
        Else
            If new_sorting_column.Equals(m_SortingColumn) Then
                If m_SortingColumn.Text.StartsWith("> ") Then
                    sort_order = SortOrder.Descending
                Else
                    sort_order = SortOrder.Ascending
                End If
            Else
                sort_order = SortOrder.Ascending
            End If

            m_SortingColumn.Text = m_SortingColumn.Text.Substring(2)
        End If

        m_SortingColumn = new_sorting_column
        If sort_order = SortOrder.Ascending Then
            m_SortingColumn.Text = "> " & m_SortingColumn.Text
        Else
            m_SortingColumn.Text = "< " & m_SortingColumn.Text
        End If

        ' clsListviewSorter receives the column index and direction, and Sort reorders the items
        ' at once.
        lsbStudent.ListViewItemSorter = New clsListviewSorter(e.Column, sort_order)
        lsbStudent.Sort()
    End Sub

    ''' <summary>
    ''' Puts the student's parent ID in cboParentID and the SMS phone number in lblPhoneSMS.
    ''' PhoneString starts as Nothing, which VB compares as an empty string. A row is applied only
    ''' when its parentID differs from the one last written, so repeated rows for the same parent
    ''' are skipped, and so is a first row with an empty parentID.
    ''' </summary>
    Private Sub GetParentID(StudentID As String)
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim PhoneString As String

        Try
            SQL = "SELECT parentID,PhoneSMS" &
                  " FROM student" &
                  " WHERE Student_id=" & DBText(StudentID)
            rdo = CreateReader(SQL)

            While rdo.Read
                If PhoneString <> rdo.Item("parentID").ToString Then
                    cboParentID.Text = DBGetText(rdo.Item("parentID"))
                    ' Despite its name, PhoneString keeps the last parent ID written, not a phone
                    ' number.
                    PhoneString = DBGetText(rdo.Item("parentID"))

                    lblPhoneSMS.Text = DBGetText(rdo.Item("PhoneSMS"))
                End If
            End While
            rdo.Close()
            rdo = Nothing
        Catch ex As Exception
            If Not rdo Is Nothing Then
                rdo.Close()
                rdo = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub

    ''' <summary>
    ''' Each class becomes a ListItemData holding the display name and the numeric classID, sorted
    ''' by name. Only classes flagged ISSHOW='Yes' are listed, and the two listed class IDs are
    ''' excluded. Items are added without clearing the combo first, so a second call adds
    ''' duplicates.
    ''' </summary>
    Private Sub GetClasses()
        'Fills the cboClass combobox
        Dim rsClasses As SqlClient.SqlDataReader
        Dim SQL As String
        Dim ClassName As String

        Try
            SQL = "SELECT classID,CLASSNAME" &
                  " FROM CLASS" &
                  " WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes'" &
                  " ORDER BY CLASSNAME asc"
            rsClasses = CreateReader(SQL)

            While rsClasses.Read
                ClassName = DBGetText(rsClasses.Item("classname"))
                Me.cboClass.Items.Add(New ListItemData(ClassName, DBGetInteger(rsClasses.Item("classID"))))
            End While

            rsClasses.Close()
            rsClasses = Nothing
        Catch ex As Exception

            If Not rsClasses Is Nothing Then
                rsClasses.Close()
                rsClasses = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        Dim ClassID As String

        ' DBCombo takes its value from the selected cboClass item, and GetStudentInClass matches
        ' that value against the student.class column.
        ClassID = DBCombo(Me.cboClass)
        GetStudentInClass(ClassID)
    End Sub
    ''' <summary>
    ''' Rebuilds lsbStudent with the students of one class, ordered by last name. The value is
    ''' trimmed and each single quote is doubled before it is placed inside a SQL string literal, so
    ''' O'Neil becomes 'O''Neil'. The name column joins first, middle and last names with spaces, so
    ''' an empty middle name leaves a double space.
    ''' </summary>
    Private Sub GetStudentInClass(ByVal classname As Object)
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim newLvItem As ListViewItem

        Try
            Me.lsbStudent.Items.Clear()

            SQL = "SELECT student_id,firstname,middlenames,lastname" &
                  " FROM student" &
                  " WHERE class='" & Replace(Trim(classname), "'", "''") & "'" &
                  " ORDER BY lastname asc"

            rdo = CreateReader(SQL)

            While rdo.Read
                newLvItem = Me.lsbStudent.Items.Add(DBGetText(rdo.Item("student_id")))
                newLvItem.SubItems.Add(DBGetText(rdo.Item("FirstName")) & " " & DBGetText(rdo.Item("MiddleNames")) & " " & DBGetText(rdo.Item("LastName")))
            End While

            rdo.Close()
            rdo = Nothing
        Catch ex As Exception
            If Not rdo Is Nothing Then
                rdo.Close()
                rdo = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads everything for the chosen student. If more than one item is selected, the loop leaves
    ''' StudentID and the labels at the last one. Only the payment column stays editable in the
    ''' grid.
    ''' </summary>
    Private Sub lsbStudent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbStudent.SelectedIndexChanged
        Dim StudentID As String
        Dim MonthNumber As Integer
        Dim PeriodName As String
        Dim selectedItems As ListView.SelectedListViewItemCollection = Me.lsbStudent.SelectedItems

        Me.btnNext.Enabled = True
        Me.btnPrevious.Enabled = True

        If selectedItems.Count > 0 Then
            For Each item As ListViewItem In selectedItems
                StudentID = item.Text
                Me.lblStudentID.Text = StudentID
                Me.lblName.Text = item.SubItems(1).Text
                Me.dgvFee.ReadOnly = False
                Me.dgvFee.Columns("colNo").ReadOnly = True
                dgvFee.Columns("colFeeName").ReadOnly = True
                dgvFee.Columns("colCurrency").ReadOnly = True
                dgvFee.Columns("colAmount").ReadOnly = True
                dgvFee.Columns("colBalance").ReadOnly = True
                dgvFee.Columns("colTotalPaid").ReadOnly = True
            Next

            ' The order matters. lblStudentID is set above before GetArrears reads it.
            ' GetStudentDetail then clears the form and the list, and refills the list with the
            ' student's siblings.
            ArrayCount()
            GetArrears()

            'get details of selected student and the ID of his parent
            GetStudentDetail(StudentID)
            ' GetParentID runs after GetStudentDetail, so its parent ID replaces the one
            ' GetStudentDetail put in cboParentID, and it also fills lblPhoneSMS.
            GetParentID(StudentID)

            LoadFees(StudentID)
            ' FeeDue sets the amount due, the Credit label and whether tsbSave is enabled.
            FeeDue(StudentID)

            ' Each new selection starts the amount paid at 0.00.
            Me.rtbAmountPaid.Text = "0.00"

            'allow  to enter value amount paid only for current month
            MonthNumber = Month(Today)
            ' MonthName with False gives the full name, so month 3 becomes "March". Under Option
            ' Compare Text it matches cboMonth.Text regardless of letter case.
            PeriodName = MonthName(MonthNumber, False)

            If PeriodName <> Me.cboMonth.Text Then
                Me.dgvFee.Columns("colAmtPaid").ReadOnly = True
            Else
                Me.dgvFee.Columns("colAmtPaid").ReadOnly = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The query takes TotalBill's FeeDue minus AmountPaid, with a NULL treated as 0. For example,
    ''' FeeDue 500 and AmountPaid 650 give -150, so the box shows 150 and the label shows "Credit".
    ''' If several rows come back, the last one decides. If none come back, the box keeps its
    ''' cleared value and tsbSave keeps its state. lblCredit is only set here; ClearControlsOnForm
    ''' blanks it beforehand.
    ''' </summary>
    Private Sub FeeDue(ByVal stud_ID As Object)
        Dim SQl As String
        Dim rdo As SqlClient.SqlDataReader

        Try
            SQl = "SELECT CASE WHEN FeeDue IS NOT NULL THEN FeeDue ELSE 0 END - CASE WHEN AmountPaid IS NOT NULL THEN AmountPaid ELSE 0 END AS FeeDue" &
                  " FROM TotalBill" &
                  " WHERE StudentID=" & DBText(stud_ID)

            rdo = CreateReader(SQl)

            While rdo.Read
                ' Math.Abs removes the sign from the displayed amount, and the sign is shown
                ' through lblCredit instead.
                Me.rtbAmountDue.Text = Math.Abs(DBGetDecimal(rdo.Item("FeeDue")))
                If Val(DBGetDecimal(rdo.Item("FeeDue"))) < 0 Then
                    Me.lblCredit.Text = "Credit"
                End If

                ' Saving is disabled when the displayed balance is zero, since Val("0") gives 0.
                If Val(rtbAmountDue.Text) = 0 Then
                    Me.tsbSave.Enabled = False
                Else
                    Me.tsbSave.Enabled = True
                End If
            End While

            rdo.Close()
            rdo = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
    ''' <summary>
    ''' Adds every DescriptionText from ReceiptDescription to cboDescription, without clearing it
    ''' first. The chosen text appears after "being" on the printed receipt.
    ''' </summary>
    Private Sub GetDescription()
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader

        Try
            SQL = "SELECT * FROM ReceiptDescription"

            rdo = CreateReader(SQL)
            While rdo.Read
                Me.cboDescription.Items.Add(DBGetText(rdo.Item("DescriptionText")))
            End While

            rdo.Close()
            rdo = Nothing
        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
    ''' <summary>
    ''' Clears the form, then shows the student's name in both rtbReceivedFrom and lblName, and the
    ''' class name in lblClass, from vwStudentClass. If several rows come back, the last one wins.
    ''' </summary>
    Private Sub GetStudentDetail(ByVal stud_ID As Object)
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim ParentID As String
        Dim NameString As String

        Try
            ClearControlsOnForm()

            SQL = "SELECT parentid,firstname,lastname,middlenames,ClassName" &
                  " FROM vwStudentClass" &
                  " WHERE student_id=" & DBText(stud_ID) &
                  " ORDER BY lastname asc"

            rdo = CreateReader(SQL)
            While rdo.Read
                ParentID = DBGetText(rdo.Item("parentid").ToString)

                NameString = DBGetText(rdo.Item("firstname")) & " " & DBGetText(rdo.Item("middlenames")) & " " & DBGetText(rdo.Item("lastname"))

                Me.rtbReceivedFrom.Text = NameString
                Me.lblName.Text = NameString
                ' ClearControlsOnForm blanked lblStudentID, so it is restored here from the
                ' argument.
                Me.lblStudentID.Text = stud_ID

                Me.lblClass.Text = DBGetText(rdo.Item("ClassName"))
            End While

            rdo.Close()
            rdo = Nothing

            ' Runs after the reader is closed. ClearControlsOnForm emptied lsbStudent, so this
            ' refill is what lists the student again, along with every student who shares the
            ' parent ID.
            Me.cboParentID.Text = ParentID
            GetStudentRelatedToParent(ParentID)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the search boxes, student labels and payment fields. Unchecking chkCheque, when it
    ''' was checked, runs chkCheque_CheckedChanged, which also disables and empties the cheque
    ''' fields.
    ''' </summary>
    Private Sub ClearControlsOnForm()
        lsbStudent.Items.Clear()
        lblCredit.Text = ""
        rtbReceivedFrom.Text = ""
        rtbCheckAmount.Text = ""
        rtbFirstName.Text = ""
        rtbLastName.Text = ""
        rtbIndexNo.Text = ""
        cboParentID.Text = ""
        lblName.Text = ""
        lblStudentID.Text = ""
        rtbAmountDue.Text = ""
        rtbDraftAmount.Text = ""
        txtCheque.Text = ""
        rtbBDReceipt.Text = ""
        rtbChequeNo.Text = ""
        rtbBDReceipt.Text = ""
        lblClass.Text = ""
        chkCheque.Checked = False
        chkPostalOrder.Checked = False
    End Sub

    ''' <summary>
    ''' Lists every student whose parentID matches, ordered by last name. The list is cleared only
    ''' when the query returns rows, so an unknown parent ID leaves the current list as it is.
    ''' </summary>
    Private Sub GetStudentRelatedToParent(ByVal parentID As String)
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim newlVItem As ListViewItem

        Try
            SQL = "SELECT student_id, firstname,lastname,middlenames" &
                  " FROM student" &
                  " WHERE parentID=" & DBText(parentID) &
                  " ORDER BY lastname asc"

            rdo = CreateReader(SQL)

            If rdo.HasRows Then
                lsbStudent.Items.Clear()
            End If

            While rdo.Read
                newlVItem = Me.lsbStudent.Items.Add(DBGetText(rdo.Item("student_id")))
                newlVItem.SubItems.Add(DBGetText(rdo.Item("FirstName")) & " " & DBGetText(rdo.Item("MiddleNames")) & " " & DBGetText(rdo.Item("LastName")))
            End While

            rdo.Close()
            rdo = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
    ''' <summary>
    ''' Choosing a parent ID from the combo lists that parent's students.
    ''' </summary>
    Private Sub cboParentID_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboParentID.SelectedIndexChanged
        GetStudentRelatedToParent(Me.cboParentID.Text)
    End Sub

    Private Sub ReadReceiptDataIntoTextFile()
        ' GetSchoolDetails runs before the Try block, so an exception it raises is not handled by
        ' this method's Catch.
        GetSchoolDetails()
        Dim fsReceipt As FileStream
        Dim fsReceipt1 As FileStream
        Dim srReceiptWriter As StreamWriter

        ' Any failure is logged and rtbDisplay is cleared.
        Try
            ' PrintFolder is joined directly to the file name, so the setting must end with a path
            ' separator. FileMode.Create overwrites the previous receipt on each call.
            Dim FILE_NAME As String = My.Settings.PrintFolder & "MyFile1.txt"
            fsReceipt = New FileStream(FILE_NAME, FileMode.Create)
            srReceiptWriter = New StreamWriter(fsReceipt)
            ' In composite formatting, {0,n} right-aligns within n characters and leaves longer
            ' text unchanged, so most of these lines print as written.
            srReceiptWriter.WriteLine("{0,15}", "------------- Official Receipt -----------")
            srReceiptWriter.WriteLine()
            srReceiptWriter.WriteLine("{0,5}", SchoolName)
            srReceiptWriter.WriteLine("{0,5}", SchoolLocation)
            srReceiptWriter.WriteLine("{0,5}", SchoolPostal)
            srReceiptWriter.WriteLine("{0,5}", SchoolTel1 + " " + SchoolMotto)
            srReceiptWriter.WriteLine()
            srReceiptWriter.WriteLine()
            srReceiptWriter.WriteLine("{0,5}", "Served By: " + LoggedInUserName)
            srReceiptWriter.WriteLine("{0,5}", "Receipt #: " + ReceiptNumber)
            srReceiptWriter.WriteLine("{0,5}", "Date of Sale: " + FormatDateTime(Today, DateFormat.LongDate))
            srReceiptWriter.WriteLine("{0,5}", "Time: " + FormatDateTime(Now, DateFormat.ShortTime))
            srReceiptWriter.WriteLine("{0,5}", "Student: " + lblStudentID.Text)
            srReceiptWriter.WriteLine()
            srReceiptWriter.WriteLine("--------------------------------------------------")
            srReceiptWriter.WriteLine()
            ' FormatNumber with 2 digits and grouping turns "1500" into "1,500.00". Text that is
            ' not numeric throws, and the Catch then blanks rtbDisplay.
            srReceiptWriter.WriteLine("{0,5}", "Received sum of " + FormatNumber(rtbAmountPaid.Text, 2, TriState.True) + "")
            srReceiptWriter.WriteLine("{0,10}", "from " + rtbReceivedFrom.Text + " being " + cboDescription.Text + "")
            ' "Total" fills the 5-character slot, and the amount is right-aligned in 31
            ' characters. For example, "1,500.00" is 8 characters, so 23 spaces come before it.
            srReceiptWriter.WriteLine("{0,5}{1,31}", "Total", FormatNumber(rtbAmountPaid.Text, 2, TriState.True))
            srReceiptWriter.WriteLine()
            srReceiptWriter.WriteLine("{0,5}", "Thank you.")
            srReceiptWriter.WriteLine("----------------------------------------------------")
            srReceiptWriter.WriteLine("----------------------------------------------------")
            srReceiptWriter.WriteLine("{0,5}", "Developed by Northwind Software. Tel:555-0100")
            ' Close the stream
            srReceiptWriter.Close()
            ' The writer is closed before the file is reopened, so everything written is on disk
            ' when it is read back into rtbDisplay.
            fsReceipt.Close()
            ' Opens the text file in the FileStream object.
            fsReceipt1 = New FileStream(My.Settings.PrintFolder & "MyFile1.txt", FileMode.Open)
            'Now open the file using Sr. Write to read the file and copy content to the display.
            Dim myreader As New StreamReader(fsReceipt1)
            rtbDisplay.Text = myreader.ReadToEnd()
            'Now close the file.
            myreader.Close()
            fsReceipt1.Close()
        Catch ex As Exception
            rtbDisplay.Text = ""
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        Finally
            ' The streams are closed again here so that a failure part-way still releases the
            ' file; closing a FileStream that is already closed is allowed.
            If Not fsReceipt Is Nothing Then fsReceipt.Close()
            If Not fsReceipt1 Is Nothing Then fsReceipt1.Close()
            srReceiptWriter = Nothing
            fsReceipt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Prints rtbDisplay in Verdana 8 through PCPrint, so ReadReceiptDataIntoTextFile must fill the
    ''' display first. It returns False on any exception without logging it, so only the return
    ''' value tells the caller that printing failed.
    ''' </summary>
    Public Function PrintDocument() As Boolean
        Dim ps As New PCPrint
        Dim s As String
        Try
            ps.PrinterFont = New Font("Verdana", 8)
            s = Me.rtbDisplay.Text
            ps.TextToPrint = s
            ps.Print()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


#End Region

#Region "Ribbon"

    ''' <summary>
    ''' CType throws when the focused control is not a RichTextBox, and the empty Catch swallows
    ''' that, so the button then does nothing. Undo runs only when the box reports that something
    ''' can be undone.
    ''' </summary>
    Private Sub tsbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbUndo.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild

        Try
            Dim active_rich_text_box As RichTextBox =
                CType(Me.ActiveControl, RichTextBox)
            If Not active_rich_text_box Is Nothing Then
                If active_rich_text_box.CanUndo Then
                    active_rich_text_box.Undo()
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Redo on the focused RichTextBox. Any other focused control causes a cast failure, which is
    ''' ignored.
    ''' </summary>
    Private Sub tsbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRedo.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try
            Dim active_rich_text_box As RichTextBox =
                CType(Me.ActiveControl(), RichTextBox)
            If Not active_rich_text_box Is Nothing Then
                active_rich_text_box.Redo()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Cuts only when the focused RichTextBox has selected text.
    ''' </summary>
    Private Sub tsbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCut.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild
        Try

            Dim active_rich_text_box As RichTextBox =
                CType(Me.ActiveControl, RichTextBox)

            If Not active_rich_text_box Is Nothing Then
                If Not active_rich_text_box.SelectedText = "" Then
                    active_rich_text_box.Cut()
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused control. Assigning a control of another type fails,
    ''' and the Catch then asks the user to pick a text box. If text is selected and the user
    ''' answers No, the caret moves to the end of the selection with nothing selected. For example,
    ''' SelectionStart 4 with length 3 becomes caret 7, so the paste is inserted after the selection
    ''' instead of replacing it.
    ''' </summary>
    Private Sub tsbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPaste.Click
        Try
            Dim rtbBox As RichTextBox
            rtbBox = Me.ActiveControl
            Dim dataObject As IDataObject
            dataObject = Clipboard.GetDataObject()
            If dataObject.GetDataPresent(DataFormats.Text) Then
                If rtbBox.SelectionLength > 0 Then
                    If MessageBox.Show("Do you want to paste over " + "current selection?", "Cut Example", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                        rtbBox.SelectionStart = rtbBox.SelectionStart + rtbBox.SelectionLength
                        rtbBox.SelectionLength = 0
                    End If
                End If
                rtbBox.Paste()
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' Copies only the selected text of the focused RichTextBox to the clipboard. Any other focused
    ''' control shows the text box message.
    ''' </summary>
    Private Sub tsbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbCopy.Click
        Dim frm As Form
        frm = Me.ActiveMdiChild

        Try
            Dim active_rich_text_box As RichTextBox =
                CType(Me.ActiveControl, RichTextBox)
            If Not active_rich_text_box Is Nothing Then
                If active_rich_text_box.SelectionLength > 0 Then
                    Clipboard.SetDataObject(active_rich_text_box.SelectedText)
                End If
            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Reloads the class list using the text shown in cboClass, and does nothing while that text is
    ''' empty.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If cboClass.Text <> "" Then
            GetStudentInClass(cboClass.Text)
        End If
    End Sub
    Private Sub btnSearchName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchName.Click
        GetStudent("StudentName")
    End Sub
    Private Sub btnSearchID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchID.Click
        GetStudent("StudentID")
    End Sub

    ''' <summary>
    ''' Pressing Enter in the index box runs the ID search.
    ''' </summary>
    Private Sub rtbIndexNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbIndexNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentID")
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the first-name box moves focus to the last-name box, where a second Enter
    ''' runs the name search.
    ''' </summary>
    Private Sub rtbFirstName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbFirstName.KeyDown
        If e.KeyCode = Keys.Enter Then
            rtbLastName.Focus()
        End If
    End Sub

    Private Sub rtbLastName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles rtbLastName.KeyDown
        If e.KeyCode = Keys.Enter Then
            GetStudent("StudentName")
        End If
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click

        MoveNext("previous")
    End Sub
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        MoveNext("next")
    End Sub

    ''' <summary>
    ''' Selects the neighbour of the first selected item. Previous does nothing at index 0, and next
    ''' does nothing at the last index. Setting Selected raises lsbStudent_SelectedIndexChanged,
    ''' which loads the newly chosen student.
    ''' </summary>
    Private Sub MoveNext(ByVal move As Object)
        Dim index As Integer
        Dim intPrev As Integer
        Dim intNext As Integer

        If Me.lsbStudent.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' The index is turned into a string and then implicitly converted back to an Integer.
        index = Me.lsbStudent.SelectedIndices(0).ToString
        If index = -1 Then
            Exit Sub
        End If

        If index <> 0 Then
            If move = "previous" Then
                intPrev = index - 1
                Me.lsbStudent.Items(intPrev).Selected = True
            End If
        End If

        If Not index = Me.lsbStudent.Items.Count - 1 Then
            If move = "next" Then
                intNext = index + 1
                Me.lsbStudent.Items(intNext).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Selects the last student in the list, and does nothing when the list is empty.
    ''' </summary>
    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnLast.Click
        Dim intCount As Integer
        If Me.lsbStudent.Items.Count = 0 Then
            Exit Sub
        End If
        intCount = Me.lsbStudent.Items.Count - 1
        Me.lsbStudent.Items(intCount).Selected = True
    End Sub

    ''' <summary>
    ''' Selects the first student in the list, and does nothing when the list is empty.
    ''' </summary>
    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFirst.Click
        If Me.lsbStudent.Items.Count = 0 Then
            Exit Sub
        End If
        Me.lsbStudent.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' Replaces the list with the search results. "StudentID" matches rtbIndexNo exactly. Any other
    ''' value searches by name with LIKE: both boxes filled uses both names, first name alone uses
    ''' only the first name, and every other case, including both boxes empty, filters on the last
    ''' name. Name results are ordered by student_id.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)
        Dim SQL As String
        Dim rdo As SqlClient.SqlDataReader
        Dim newLvItem As ListViewItem

        Me.lsbStudent.Items.Clear()

        Try
            SQL = "SELECT student_id,firstname,middlenames,lastname" &
                  " FROM student" &
                  " WHERE student_id=" & DBText(rtbIndexNo.Text)

            If StudentType = "StudentID" Then
                SQL = "SELECT student_id,firstname,middlenames,lastname" &
                      " FROM student" &
                      " WHERE student_id=" & DBText(rtbIndexNo.Text)
            Else
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then
                    SQL = "SELECT student_id,FirstName,LastName,middlenames" &
                          " FROM Student" &
                          " WHERE FirstName like " & DBText(rtbFirstName.Text) & " AND LastName like " & DBText(rtbLastName.Text) &
                          "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then
                    SQL = "SELECT student_id,firstname,middlenames,lastname" &
                          " FROM student" &
                          " WHERE FirstName like " & DBText(rtbFirstName.Text) &
                          " ORDER BY student_id"
                Else
                    SQL = "SELECT student_id,firstname,middlenames,lastname" &
                          " FROM student" &
                          " WHERE LastName like " & DBText(rtbLastName.Text) &
                          " ORDER BY student_id"
                End If
            End If

            rdo = CreateReader(SQL)

            While rdo.Read
                newLvItem = Me.lsbStudent.Items.Add(rdo.Item("student_id").ToString)
                ' ToString turns a NULL first or last name into an empty string, so such a row
                ' still shows.
                newLvItem.SubItems.Add(rdo.Item("FirstName").ToString & " " & DBGetText(rdo.Item("MiddleNames")) & " " & rdo.Item("LastName").ToString)
            End While

            ' HasRows still reports whether the query returned anything after the loop has read
            ' every row, so the notice appears only for an empty result.
            If Not rdo.HasRows Then
                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")
            End If

            rdo.Close()
            rdo = Nothing

        Catch ex As Exception

            If Not rdo Is Nothing Then
                rdo.Close()
                rdo = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MesseageString As String = ex.Message + "" + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(MesseageString)
        End Try
    End Sub
#End Region

    Private Sub cboClass_DrawItem(sender As Object, e As DrawItemEventArgs) Handles cboClass.DrawItem

    End Sub

    ''' <summary>
    ''' Checking enables the postal order receipt and amount boxes and puts "PostalOrder" in
    ''' txtPostalOrder. Unchecking disables them and blanks that marker, but keeps what was typed.
    ''' </summary>
    Private Sub chkPostalOrder_CheckedChanged(sender As Object, e As EventArgs)
        If chkPostalOrder.Checked = True Then
            rtbBDReceipt.Enabled = True
            rtbDraftAmount.Enabled = True
            txtPostalOrder.Text = "PostalOrder"
        Else
            rtbBDReceipt.Enabled = False
            rtbDraftAmount.Enabled = False
            txtPostalOrder.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Checking enables the four cheque fields and puts "Cheque" in txtCheque. Unchecking disables
    ''' them and also empties them, so no earlier cheque details remain.
    ''' </summary>
    Private Sub chkCheque_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheque.CheckedChanged
        If chkCheque.Checked = True Then
            rtbCheckAmount.Enabled = True
            rtbChequeNo.Enabled = True
            rtbChequeBank.Enabled = True
            rtbChequeBankBranch.Enabled = True
            txtCheque.Text = "Cheque"
        Else
            rtbCheckAmount.Enabled = False
            rtbChequeNo.Enabled = False
            rtbChequeBank.Enabled = False
            rtbChequeBankBranch.Enabled = False
            txtCheque.Text = ""
            rtbCheckAmount.Text = ""
            rtbChequeNo.Text = ""
            rtbChequeBank.Text = ""
            rtbChequeBankBranch.Text = ""
        End If
    End Sub
End Class

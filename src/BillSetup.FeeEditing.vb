' Backs the editing side of the fee-setup form: it validates the fee editor, saves a fee to the
' otherfees table as an insert or an update, deletes fees, fills the grid, and prints or previews
' it. lblFeeID carries the state that ties these together. A grid click writes the selected row's
' id there, SaveFormData updates that row while it is set and inserts when it is empty, and the
' new, save-after-update and delete paths clear it. GetWhichClass fills the ClassID and ClassName
' fields from the ticked classes just before each save, and CheckClasses reverses that by
' re-ticking classes from a row's comma-separated FormID. Both print and preview run
' SetupThePrinting first, which builds the grid printer that the PrintPage handler then draws
' from. Option Compare Text makes every string = and <> in this file case-insensitive.
Option Compare Text
Imports System.Drawing.Printing

Partial Public Class BillSetup
    Inherits Form

    ''' <summary>
    ''' Checks the editor fields in a fixed order and stops at the first failure, showing a message
    ''' and focusing the offending control. The function then returns its default False; only
    ''' reaching the end returns True. A runtime error jumps to Err_Renamed, which reports through
    ''' GeneralError and also returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        On Error GoTo Err_Renamed
        If Trim(rtbFeeName.Text) = "" Then
            MsgBox("Please supply Fee name.", MsgBoxStyle.Exclamation, "ElneTec")
            rtbFeeName.Focus()
            Exit Function
        End If

        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        ' IsNumeric catches text that the key filter on rtbAmount lets through, such as a lone "."
        ' or text inserted with the paste button.
        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        If rtbFeeCode.Text = "" Then
            MsgBox("Please enter fee code.", MsgBoxStyle.Exclamation, "ElneTec")
            rtbFeeCode.Focus()
            Exit Function
        End If
        If cboFeeType.SelectedIndex = -1 Then
            MsgBox("Please select fee type.", MsgBoxStyle.Exclamation, "ElneTec")
            cboFeeType.Focus()
            Exit Function
        End If

        If cboShow.SelectedIndex = -1 Then
            MsgBox("Please select Active.", MsgBoxStyle.Exclamation, "ElneTec")
            cboShow.Focus()
            Exit Function
        End If
        If Trim(cboFeeType.Text) = "" Then

            MsgBox("Please supply Fee Type.", MsgBoxStyle.Exclamation, "ElneTec")
            cboFeeType.Focus()
            Exit Function
        End If
        ' And is VB's non-short-circuit operator, so all three ticks are read, and the message
        ' appears only when none of the terms is ticked.
        If chk1stTerm.Checked = False And chk2ndTerm.Checked = False And chk3rdTerm.Checked = False Then
            MsgBox("Please check at least one term.", MsgBoxStyle.Exclamation, "ElneTec")
            chk1stTerm.Focus()
            Exit Function
        End If
        ValidateFormData = True
        Exit Function
Err_Renamed:
        GeneralError("BillSetup.ValidateFormData", Err.GetException)
    End Function

    ''' <summary>
    ''' Same checks in the same order as ValidateFormData, except that the fee code is not required;
    ''' it likewise returns True only when every check passes.
    ''' </summary>
    Private Function ValidateFormCloneData() As Boolean
        On Error GoTo Err_Renamed
        If Trim(rtbFeeName.Text) = "" Then
            MsgBox("Please supply Fee name.", MsgBoxStyle.Exclamation, "ElneTec")
            rtbFeeName.Focus()
            Exit Function
        End If

        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If
        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Exit Function
        End If

        If cboFeeType.SelectedIndex = -1 Then
            MsgBox("Please select fee type.", MsgBoxStyle.Exclamation, "ElneTec")
            cboFeeType.Focus()
            Exit Function
        End If

        If cboShow.SelectedIndex = -1 Then
            MsgBox("Please select Active.", MsgBoxStyle.Exclamation, "ElneTec")
            cboShow.Focus()
            Exit Function
        End If
        If Trim(cboFeeType.Text) = "" Then

            MsgBox("Please supply Fee Type.", MsgBoxStyle.Exclamation, "ElneTec")
            cboFeeType.Focus()
            Exit Function
        End If
        If chk1stTerm.Checked = False And chk2ndTerm.Checked = False And chk3rdTerm.Checked = False Then
            MsgBox("Please check at least one term.", MsgBoxStyle.Exclamation, "ElneTec")
            chk1stTerm.Focus()
            Exit Function
        End If
        ValidateFormCloneData = True
        Exit Function
Err_Renamed:
        GeneralError("BillSetup.ValidateFormData", Err.GetException)
    End Function
    ''' <summary>
    ''' Saves the editor to otherfees. An empty lblFeeID means a new fee and produces an INSERT;
    ''' otherwise the row with that id is overwritten by an UPDATE. Returns True after the grid is
    ''' reloaded, or False after an exception has been logged and sent through SendEmail.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim strSql As String
        Dim Term1 As String
        Dim Term2 As String
        Dim Term3 As String
        ': insert data into table when not editing data
        If chk1stTerm.Checked = True Then
            Term1 = True
        ElseIf chk1stTerm.Checked = False Then
            Term1 = False
        End If

        If chk2ndTerm.Checked = True Then
            Term2 = True
        ElseIf chk2ndTerm.Checked = False Then
            Term2 = False
        End If

        If chk3rdTerm.Checked = True Then
            Term3 = True
        ElseIf chk3rdTerm.Checked = False Then
            Term3 = False
        End If

        Try


            If lblFeeID.Text = String.Empty Then

                ' Must run before the statement is built, because ClassName and ClassID are read
                ' from the fields it fills.
                GetWhichClass()
                ' Form and formID receive the comma-prefixed lists from GetWhichClass, for example
                ' ",3,5"; CheckClasses later splits FormID on commas to restore the class ticks.
                strSql = "INSERT INTO otherfees (fee_name,amount,feetype,term1,term2,term3,Female,Male,DayStudent,Boarding,isshow,InternationalStudent,LocalStudent,Form,formID,AcademicYear,feecode) VALUES (" & DBText(rtbFeeName.Text) & "," & DBNum(rtbAmount.Text) & "," & DBText(cboFeeType.Text) & "," & DBText(Term1) & "," & DBText(Term2) & "," & DBText(Term3) & "," & DBText(chkFemale.Checked) & "," & DBText(chkMale.Checked) & "," & DBText(chkDay.Checked) & "," & DBText(chkBoarding.Checked) & "," & DBText(cboShow.Text) & "," & DBText(chkInternational.Checked) & "," & DBText(chkLocal.Checked) & "," & DBText(ClassName) & "," & DBText(ClassID) & "," & DBText(cboAcademicYear.Text) & "," & DBText(rtbFeeCode.Text) & ")"
                ExecuteSQLReturn((strSql))

            Else
                GetWhichClass()

                ' Writes the same columns as the INSERT, keyed by the id held in lblFeeID.
                strSql = "UPDATE otherfees SET fee_name = " & DBText(rtbFeeName.Text) & _
                ",amount = " & DBNum(rtbAmount.Text) & _
                ",feetype = " & DBText(cboFeeType.Text) & _
                ",term1 = " & DBText(Term1) & _
                ",term2 = " & DBText(Term2) & _
                ",term3 = " & DBText(Term3) & _
                ",Female = " & DBText(chkFemale.Checked) & _
                ",Male = " & DBText(chkMale.Checked) & _
                ",DayStudent = " & DBText(chkDay.Checked) & _
                ",Boarding = " & DBText(chkBoarding.Checked) & _
                ",InternationalStudent = " & DBText(chkInternational.Checked) & _
                ",LocalStudent = " & DBText(chkLocal.Checked) & _
                ",Form = " & DBText(ClassName) & _
                ",FormID = " & DBText(ClassID) & _
                ",isshow = " & DBText(cboShow.Text) & _
                ",AcademicYear = " & DBText(cboAcademicYear.Text) & _
                ",feecode = " & DBText(rtbFeeCode.Text) & _
                " WHERE id =" & DBText(lblFeeID.Text)

                ExecuteSQL(strSql)
                ' Clearing the id ends edit mode, so the next save inserts a new row instead of
                ' overwriting this one again.
                lblFeeID.Text = ""

            End If
            Cursor = Cursors.Default
            ' Reloads with the same year and term ticks that were just saved, so the grid shows
            ' the saved fee along with any others that have the identical term pattern.
            reloadData()
            Return True

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
            Return False
        End Try


    End Function

    ''' <summary>
    ''' Refills the grid with fees whose academic year equals cboAcademicYear and whose three term
    ''' flags equal the editor's term ticks exactly, highest id first. For example, with only the
    ''' first term ticked the filter is Term1=True, Term2=False, Term3=False, so a fee saved for
    ''' both the first and second terms is not listed.
    ''' </summary>
    Private Sub reloadData()
        Dim Term1 As String
        Dim Term2 As String
        Dim Term3 As String
        Try
            ' Same String conversion as in SaveFormData, so the filter compares against the text
            ' True or False.
            If chk1stTerm.Checked = True Then
                Term1 = True
            ElseIf chk1stTerm.Checked = False Then
                Term1 = False
            End If

            If chk2ndTerm.Checked = True Then
                Term2 = True
            ElseIf chk2ndTerm.Checked = False Then
                Term2 = False
            End If

            If chk3rdTerm.Checked = True Then
                Term3 = True
            ElseIf chk3rdTerm.Checked = False Then
                Term3 = False
            End If
            Dim strSql As String = "select id,feecode,fee_name,amount,feetype,Form,FormID,term1,term2,term3,Female,Male,DayStudent,Boarding,InternationalStudent,LocalStudent,academicyear,isshow FROM OtherFees WHERE AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Term1=" & DBText(Term1) & " AND Term2=" & DBText(Term2) & " AND Term3=" & DBText(Term3) & " ORDER BY id DESC"
            GetData(strSql)

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds the ClassID and ClassName fields from lsbClass's checked items, putting a comma
    ''' before each entry. If GetClassID gives 3 and 5 for two checked classes, ClassID becomes
    ''' ",3,5"; with nothing checked, both stay empty strings.
    ''' </summary>
    Private Sub GetWhichClass()
        Try
            ClassID = ""
            ClassName = ""
            For cls As Integer = 0 To lsbClass.CheckedItems.Count - 1
                ClassID = ClassID & "," & Trim(GetClassID(lsbClass.CheckedItems(cls).ToString))
                ClassName = ClassName & "," & RTrim(lsbClass.CheckedItems(cls).ToString)
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the clicked row into the editor and stores its id in lblFeeID, so a following save
    ''' updates that row; rows whose id cell is empty are ignored.
    ''' </summary>
    Private Sub BillSetupDataGridView_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles BillSetupDataGridView.CellClick
        ' A DBNull value converts to an empty string, so a row without an id fails this test.
        If BillSetupDataGridView.CurrentRow.Cells("id").Value.ToString <> ("") Then


            lblFeeID.Text = BillSetupDataGridView.CurrentRow.Cells("id").Value.ToString
            Delete.Enabled = True
            ClearControlContent()
            rtbFeeCode.Text = BillSetupDataGridView.CurrentRow.Cells("feecode").Value.ToString
            rtbAmount.Text = BillSetupDataGridView.CurrentRow.Cells("amount").Value.ToString
            cboShow.Text = BillSetupDataGridView.CurrentRow.Cells("isshow").Value.ToString
            rtbFeeName.Text = BillSetupDataGridView.CurrentRow.Cells("fee_name").Value.ToString
            ' The check boxes take the cell text through implicit String-to-Boolean conversion, so
            ' each term and flag cell must read as True/False or a number; any other text,
            ' including an empty cell, throws InvalidCastException.
            chk1stTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term1").Value.ToString
            chk2ndTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term2").Value.ToString
            chk3rdTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term3").Value.ToString
            chkFemale.Checked = BillSetupDataGridView.CurrentRow.Cells("Female").Value.ToString
            chkMale.Checked = BillSetupDataGridView.CurrentRow.Cells("Male").Value.ToString
            chkDay.Checked = BillSetupDataGridView.CurrentRow.Cells("DayStudent").Value.ToString
            chkBoarding.Checked = BillSetupDataGridView.CurrentRow.Cells("Boarding").Value.ToString
            chkInternational.Checked = BillSetupDataGridView.CurrentRow.Cells("InternationalStudent").Value.ToString
            chkLocal.Checked = BillSetupDataGridView.CurrentRow.Cells("LocalStudent").Value.ToString
            cboAcademicYear.Text = BillSetupDataGridView.CurrentRow.Cells("academicyear").Value.ToString
            cboFeeType.Text = BillSetupDataGridView.CurrentRow.Cells("feetype").Value.ToString
            ' Runs last, so the class ticks come from the same current row whose fields were just
            ' loaded.
            CheckClasses()
        End If
    End Sub

    ''' <summary>
    ''' Re-ticks lsbClass from the current row's FormID. The local ClassID shadows the form field
    ''' that GetWhichClass fills, so the values used for saving are left alone. Splitting ",3,5"
    ''' gives "", "3" and "5"; the empty first piece is skipped, and 3 and 5 are each looked up as
    ''' Integer items and ticked when found.
    ''' </summary>
    Private Sub CheckClasses()
        Dim ClassID As String
        Dim ClassArray As Array

        UncheckAllClasses(False)

        ClassID = BillSetupDataGridView.CurrentRow.Cells("FormID").Value.ToString
        ClassArray = ClassID.Split(",")

        For i As Integer = 0 To ClassArray.Length - 1
            If ClassArray(i) <> String.Empty Then
                ' CInt throws on a piece that is not numeric, and ids absent from the list are
                ' skipped without notice.
                If lsbClass.Items.IndexOf(CInt(ClassArray(i))) <> -1 Then
                    lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(ClassArray(i))), True)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the editor for a new fee; the empty lblFeeID makes the next SaveFormData call insert.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        ClearControlContent()
        UncheckAllClasses(False)
        lblFeeID.Text = ""
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the row whose id is in lblFeeID, reloads the grid,
    ''' clears the selection and the id, and disables tsbNew.
    ''' </summary>
    Private Function DeleteFeeEntry() As Boolean
        Dim strSql As String
        Dim response
        strSql = ""

        response = MsgBox("Do you really wish to delete the fee?", _
        MsgBoxStyle.Question + _
        MsgBoxStyle.YesNo, _
        "ElneTec")

        ' Answering No leaves both the table and the editor untouched.
        If response = MsgBoxResult.No Then
            DeleteFeeEntry = False
        Else
            strSql = "DELETE FROM otherfees WHERE id = " & DBText(lblFeeID.Text)
            ExecuteSQL(strSql)
            reloadData()
            BillSetupDataGridView.ClearSelection()
            lblFeeID.Text = ""
            tsbNew.Enabled = False
        End If

    End Function
    ''' <summary>
    ''' Fills both academic-year lists from the Year table and selects the last year loaded into
    ''' cboAcademicYear. When there are no rows, Count - 1 is -1 and the selection is cleared.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim strSql As String
        Dim rst As SqlClient.SqlDataReader
        cboAcademicYear.Items.Clear()
        cboFindAcademicYear.Items.Clear()
        strSql = "SELECT DISTINCT academicyear FROM Year"
        rst = CreateReader(strSql)

        Do While rst.Read
            cboAcademicYear.Items.Add(rst("academicyear").ToString)
            cboFindAcademicYear.Items.Add(rst("academicyear").ToString)
        Loop
        rst.Close()
        rst = Nothing
        cboAcademicYear.SelectedIndex = cboAcademicYear.Items.Count - 1
    End Sub
    ''' <summary>
    ''' The CType throws InvalidCastException when the focused control is not a RichTextBox, and the
    ''' empty Catch turns that into a silent no-op; the redo and cut handlers follow the same
    ''' pattern.
    ''' </summary>
    Private Sub stbUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbUndo.Click
        Dim frmActive As Form
        frmActive = Me.ActiveMdiChild
        Dim rtbtxtEditor As RichTextBox
        Try
            rtbtxtEditor = CType(Me.ActiveControl, RichTextBox)

            If Not (rtbtxtEditor Is Nothing) Then
                If rtbtxtEditor.CanUndo Then
                    rtbtxtEditor.Undo()
                End If
            End If
        Catch

        End Try
    End Sub

    Private Sub stbRedo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbRedo.Click
        Dim frmActive As Form
        frmActive = Me.ActiveMdiChild
        Dim rtbtxtEditor As RichTextBox
        Try
            rtbtxtEditor = CType(Me.ActiveControl, RichTextBox)

            If Not (rtbtxtEditor Is Nothing) Then
                rtbtxtEditor.Redo()
            End If
        Catch

        End Try
    End Sub

    Private Sub stbCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCut.Click
        Dim frmActive As Form
        frmActive = Me.ActiveMdiChild
        Dim rtbtxtEditor As RichTextBox
        Try
            rtbtxtEditor = CType(Me.ActiveControl, RichTextBox)
            If Not (rtbtxtEditor Is Nothing) Then
                If rtbtxtEditor.SelectedText <> "" Then
                    rtbtxtEditor.Cut()
                End If
            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Copies only the selected plain text to the clipboard; a focused control that is not a
    ''' RichTextBox reaches the Catch, which shows a message.
    ''' </summary>
    Private Sub stbCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbCopy.Click
        Dim frmActive As Form
        frmActive = Me.ActiveMdiChild
        Dim rtbtxtEditor As RichTextBox
        Try
            rtbtxtEditor = CType(Me.ActiveControl, RichTextBox)
            If Not (rtbtxtEditor Is Nothing) Then
                If rtbtxtEditor.SelectionLength > 0 Then
                    Clipboard.SetDataObject((rtbtxtEditor.SelectedText))

                End If

            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' Pastes clipboard text into the focused RichTextBox, first asking whether to replace a
    ''' non-empty selection. When no RichTextBox has focus, the cast or the Nothing reference
    ''' throws, and the Catch shows a message.
    ''' </summary>
    Private Sub stbPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbPaste.Click
        Dim RichBox As RichTextBox
        Dim x As DialogResult
        Try
            RichBox = CType(Me.ActiveControl, RichTextBox)
            'get data type of text on clipboard
            Dim iData As IDataObject = Clipboard.GetDataObject()
            'if has text paste clipboard text over selected text
            If iData.GetDataPresent(DataFormats.Text) Then
                If RichBox.SelectionLength > 0 Then
                    x = MessageBox.Show("Do you want to paste over current selection?", "Cut Example", MessageBoxButtons.YesNo)
                    If x = DialogResult.No Then
                        ' Answering No collapses the selection to its end, so Paste inserts after
                        ' the selected text instead of replacing it. For a selection starting at 4
                        ' with length 3, the caret moves to 7 with length 0.
                        RichBox.SelectionStart = (RichBox.SelectionStart + RichBox.SelectionLength)
                        RichBox.SelectionLength = 0

                    End If
                End If
                RichBox.Paste()

            End If
        Catch
            MessageBox.Show("You need to select a Text Box.")
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, deletes the fee in lblFeeID through DeleteUpdateDataGridView; with no fee
    ''' selected, it only shows a prompt.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click
        If lblFeeID.Text <> String.Empty Then
            If MsgBox("Do want to delete the fee selected", MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then
                Dim strSql As String = "DELETE otherfees WHERE ID=" & DBNum(lblFeeID.Text)
                DeleteUpdateDataGridView(strSql)
                ClearControlContent()
                ' After the delete, the id is cleared, so a later save inserts a new fee.
                lblFeeID.Text = ""
            End If
        Else
            MsgBox("Select an item  to delete", MsgBoxStyle.OkOnly, "ElneTec")
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        ' Printing happens only when the print dialog was confirmed, because SetupThePrinting
        ' returns False on cancel.
        If SetupThePrinting() Then MyPrintDocument.Print()
    End Sub

    ''' <summary>
    ''' Called once per page. DrawDataGridView returns whether rows remain, and setting HasMorePages
    ''' makes the print document raise this event again for the next page.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)

        ' If more is equal to true then print another page
        ' If false then no more pages to print
        Try
            If more = True Then
                e.HasMorePages = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try

    End Sub

    ''' <summary>
    ''' Shows a print dialog limited to whole-document printing. On OK, it copies the chosen printer
    ''' and page settings into MyPrintDocument and builds a new DataGridViewPrinter over the grid.
    ''' On cancel, it returns False and leaves MyPrintDocument and the printer as they were.
    ''' </summary>
    Private Function SetupThePrinting() As Boolean
        Dim MyPrintDialog As PrintDialog = New PrintDialog()

        MyPrintDialog.AllowCurrentPage = False
        MyPrintDialog.AllowPrintToFile = False
        MyPrintDialog.AllowSelection = False
        MyPrintDialog.AllowSomePages = False
        MyPrintDialog.PrintToFile = False
        MyPrintDialog.ShowHelp = False
        MyPrintDialog.ShowNetwork = False
        MyPrintDialog.UseEXDialog = True

        If Not (MyPrintDialog.ShowDialog() = DialogResult.OK) Then
            SetupThePrinting = False
        Else


            MyPrintDocument.DocumentName = "Fee Types"
            MyPrintDocument.PrinterSettings = MyPrintDialog.PrinterSettings
            MyPrintDocument.DefaultPageSettings = MyPrintDialog.PrinterSettings.DefaultPageSettings
            ' Margins are in hundredths of an inch, so 40 gives 0.4 inch on each side; set after
            ' the line above, they replace the margins taken from the printer's default page
            ' settings.
            MyPrintDocument.DefaultPageSettings.Margins = New Margins(40, 40, 40, 40)

            ' Create the printer and set it up
            MyDataGridViewPrinter = New DataGridViewPrinter(BillSetupDataGridView, MyPrintDocument, False, True, Me.Text, New Font("Nina", 16, FontStyle.Bold, GraphicsUnit.Point), Color.Black, True)
            SetupThePrinting = True
        End If

    End Function



    ''' <summary>
    ''' Runs the same setup as printing, then previews MyPrintDocument in a modal dialog and
    ''' disposes the dialog once it closes.
    ''' </summary>
    Private Sub tsbPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        If SetupThePrinting() Then
            Dim MyPrintPreviewDialog As PrintPreviewDialog = New PrintingPreviewDialog()

            MyPrintPreviewDialog.Document = MyPrintDocument

            MyPrintPreviewDialog.ShowDialog()
            MyPrintPreviewDialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads the current row like the cell-click handler, but without the empty-id guard and
    ''' without the international, local, academic-year and class fields.
    ''' </summary>
    Private Sub BillSetupDataGridView_RowHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        lblFeeID.Text = BillSetupDataGridView.CurrentRow.Cells("id").Value.ToString
        Delete.Enabled = True
        ClearControlContent()
        rtbFeeCode.Text = BillSetupDataGridView.CurrentRow.Cells("feecode").Value.ToString
        rtbAmount.Text = BillSetupDataGridView.CurrentRow.Cells("amount").Value.ToString
        cboShow.Text = BillSetupDataGridView.CurrentRow.Cells("isshow").Value.ToString
        rtbFeeName.Text = BillSetupDataGridView.CurrentRow.Cells("fee_name").Value.ToString
        chk1stTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term1").Value.ToString
        chk2ndTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term2").Value.ToString
        chk3rdTerm.Checked = BillSetupDataGridView.CurrentRow.Cells("term3").Value.ToString
        chkFemale.Checked = BillSetupDataGridView.CurrentRow.Cells("Female").Value.ToString
        chkMale.Checked = BillSetupDataGridView.CurrentRow.Cells("Male").Value.ToString
        chkDay.Checked = BillSetupDataGridView.CurrentRow.Cells("DayStudent").Value.ToString
        chkBoarding.Checked = BillSetupDataGridView.CurrentRow.Cells("Boarding").Value.ToString
        cboFeeType.Text = BillSetupDataGridView.CurrentRow.Cells("feetype").Value.ToString
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace (character 8) and the period (character 46), allowing the period
    ''' only when the text has none yet; every other key is swallowed. With "12.5" in the box,
    ''' typing "." is rejected while typing "3" is accepted.
    ''' </summary>
    Private Sub rtbAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmount.KeyPress
        ' this function only allows numbers to be writen in the text box

        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If CType(sender, RichTextBox).Text.Contains(".") = True Then
                    e.Handled = True
                Else
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            e.Handled() = True
        End If
    End Sub

    ''' <summary>
    ''' Shows frmViewFees modally and, after it closes, refreshes the grid through ShowFees.
    ''' </summary>
    Private Sub tsbViewFees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmViewFees.ShowDialog()
        ShowFees()
    End Sub

    ''' <summary>
    ''' Uses the same column list as reloadData but filters by the search controls: the year in
    ''' cboFindAcademicYear and the three radio buttons. With only rdoFirst checked, the filter is
    ''' Term1=True, Term2=False, Term3=False, so only fees for the first term alone appear.
    ''' </summary>
    Private Sub ShowFees()
        GetData("select id,feecode,fee_name,amount,feetype,Form,FormID,term1,term2,term3,Female,Male,DayStudent,Boarding,InternationalStudent,LocalStudent,academicyear,isshow from OtherFees WHERE AcademicYear=" & DBText(cboFindAcademicYear.Text) & " AND Term1=" & DBText(rdoFirst.Checked) & " AND Term2=" & DBText(rdoSecond.Checked) & " AND Term3=" & DBText(rdoThird.Checked) & " ORDER BY id DESC")

    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        reloadData()
    End Sub

    Private Sub cboFindAcademicYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFindAcademicYear.SelectedIndexChanged
        ShowFees()
    End Sub

    ''' <summary>
    ''' Each radio button reloads on any change of its checked state, including being unchecked, so
    ''' the grid follows the current search settings.
    ''' </summary>
    Private Sub rdoFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFirst.CheckedChanged
        ShowFees()
    End Sub

    Private Sub rdoSecond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSecond.CheckedChanged
        ShowFees()
    End Sub

    Private Sub rdoThird_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoThird.CheckedChanged
        ShowFees()
    End Sub

    ''' <summary>
    ''' After confirmation, runs the billing steps in this order: ArrayCount,
    ''' GetGenderResidenceNationality, GetStudentFees, then ApplyBillToStudents. If
    ''' ApplyBillToStudents returns False, the handler stops before GetTotalBill, UpdateBill and the
    ''' success message.
    ''' </summary>
    Private Sub tsbApplyBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbApplyBill.Click
        If MsgBoxResult.Yes = MsgBox("Do you really want to apply the fees below to all students", MsgBoxStyle.YesNo, "ElneTec") Then
            ArrayCount()
            GetGenderResidenceNationality()
            GetStudentFees()
            If ApplyBillToStudents() = False Then
                Exit Sub
            End If

            GetTotalBill()
            UpdateBill()
            MsgBox("Fee successfully applied to all student", MsgBoxStyle.OkOnly, "ElneTec")

        End If
    End Sub

    Private Sub rtbAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtbAmount.TextChanged
    End Sub

    Private Sub lbCheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        UncheckPermission(True)
    End Sub

    Private Sub lbkUncheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        UncheckPermission(False)
    End Sub

    ''' <summary>
    ''' Sets every item in lsbClass to checkvalue; the check-all link passes True and the
    ''' uncheck-all link passes False.
    ''' </summary>
    Private Sub UncheckPermission(ByVal checkvalue As Boolean)
        Dim frm As Integer
        For frm = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(frm, checkvalue)
        Next frm
    End Sub

    Private Sub tsbClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClone.Click
        Clone()
    End Sub



    Private Sub UpdateStudentBill()

    End Sub
End Class

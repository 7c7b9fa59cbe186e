' Keeps fee rows in the OtherFees table for monthly billing by checking the entry controls,
' building INSERT, UPDATE or DELETE text from them, and reloading the grid afterwards. Clicking a
' grid row copies its values back into the controls and puts the row id in lblFeeID. While
' lblFeeID holds an id, the next save updates that row; while it is empty, the save inserts a new
' row. Before each save GetWhichClass joins the checked lsbClass entries into comma-prefixed
' strings, and CheckClasses splits them again when a row is loaded. Option Compare Text makes
' string comparisons in this file, such as the "" tests, ignore case.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

#Region "Variable Declarations"
#End Region

#Region "Form Functions"
    ''' <summary>
    ''' Checks run in a fixed order and stop at the first gap. Each failure shows a message, moves
    ''' focus to the control at fault and returns False. True comes back only when fee name, month,
    ''' academic year, at least one term and a numeric amount are all present. A runtime error jumps
    ''' to PROC_ERR, is passed to GeneralError, and also returns False.
    ''' </summary>
    Private Function ValidateFormData() As Boolean

        On Error GoTo PROC_ERR
        If cboFeeName.SelectedIndex = -1 Then
            MsgBox("Please supply Fee name.", vbExclamation, "ElneTec")
            cboFeeName.Focus()
            Return False
        End If
        If cboMonth.SelectedIndex = -1 Then
            MsgBox("Please supply Month.", vbExclamation, "ElneTec")
            cboMonth.Focus()
            Return False
        End If
        If cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please supply Academic Year.", vbExclamation, "ElneTec")
            cboAcademicYear.Focus()
            Return False
        End If

        ' A fee with all three term boxes cleared is refused here, because reloadData filters on
        ' the exact pattern of term flags.
        If chk1stTerm.Checked = False And chk2ndTerm.Checked = False And chk3rdTerm.Checked = False Then
            MsgBox("Please Term.", vbExclamation, "ElneTec")
            chk1stTerm.Focus()
            Return False
        End If

        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", vbExclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        End If

        ' The amount field's key filter does not stop pasted text, so this check still rejects
        ' values such as "12a".
        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", vbExclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        End If

        Return True
PROC_ERR:
        GeneralError("BillSetup.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' This lighter check serves the clone path. It needs only a fee name and a numeric amount,
    ''' since tsbClone_Click has just cleared month, year and terms.
    ''' </summary>
    Private Function ValidateFormCloneData() As Boolean

        On Error GoTo PROC_ERR
        If cboFeeName.SelectedIndex = -1 Then
            MsgBox("Please supply Fee name.", vbExclamation, "ElneTec")
            cboFeeName.Focus()
            Return False
        End If

        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", vbExclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        End If

        If Not IsNumeric(Trim(rtbAmount.Text)) Then
            MsgBox("Please supply valid  Fee Amount", vbExclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        End If

        Return True
PROC_ERR:
        GeneralError("BillSetup.ValidateFormData", Err.GetException)
        Return False
    End Function

    ''' <summary>
    ''' Does no validation of its own, so callers run one of the Validate functions first. With
    ''' lblFeeID empty it inserts through ExecuteSQLReturn; otherwise it updates the row with that
    ''' id through ExecuteSQL. Either way it then reloads the grid and returns True. Any exception
    ''' is written to the error log, emailed, and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Dim FamilySQL As String

        ' Assigning a Boolean to a String stores the text "True" or "False", and that text is what
        ' DBText writes to the term columns. The If/ElseIf pair covers both checkbox states, so
        ' the variable is always set.
        Dim Term1Val As String
        If chk1stTerm.Checked = True Then
            Term1Val = True
        ElseIf chk1stTerm.Checked = False Then
            Term1Val = False
        End If

        Dim Term2Val As String
        If chk2ndTerm.Checked = True Then
            Term2Val = True
        ElseIf chk2ndTerm.Checked = False Then
            Term2Val = False
        End If

        Dim Term3Val As String
        If chk3rdTerm.Checked = True Then
            Term3Val = True
        ElseIf chk3rdTerm.Checked = False Then
            Term3Val = False
        End If

        Try

            If lblFeeID.Text = String.Empty Then

                'New Entry
                GetWhichClass()
                ' GetWhichClass runs first so that ClassName and ClassID reflect the classes
                ' checked now, not those left from an earlier save. FeeCode comes from DBCombo on
                ' cboFeeName, while fee_name stores the combo's display text.
                FamilySQL = "INSERT INTO otherfees (fee_name,amount,FeeCode,term1,term2,term3,Female,Male,DayStudent,Boarding,isshow,InternationalStudent,LocalStudent,Form,formID,AcademicYear,BillMonth) VALUES (" & _
                    DBText(cboFeeName.Text) & "," & DBNum(rtbAmount.Text) & "," & _
                    DBCombo(cboFeeName) & "," & DBText(Term1Val) & "," & DBText(Term2Val) & "," & _
                    DBText(Term3Val) & "," & _
                    DBText(chkFemale.Checked) & "," & _
                    DBText(chkMale.Checked) & "," & _
                    DBText(chkDay.Checked) & "," & _
                    DBText(chkBoarding.Checked) & "," & _
                    DBText(cboShow.Text) & "," & _
                    DBText(chkInternational.Checked) & "," & _
                    DBText(chkLocal.Checked) & "," & _
                    DBText(ClassName) & "," & _
                    DBText(ClassID) & "," & _
                    DBText(cboAcademicYear.Text) & "," & _
                    DBText(cboMonth.Text) & ")"

                ExecuteSQLReturn(FamilySQL)

            Else


                'Update Record
                GetWhichClass()

                ' Writes the same columns as the INSERT, keyed by the id shown in lblFeeID.
                FamilySQL = "UPDATE otherfees SET" & _
                    " fee_name = " & DBText(cboFeeName.Text) & "," & _
                    "amount = " & DBNum(rtbAmount.Text) & "," & _
                    "feeCode = " & DBCombo(cboFeeName) & "," & _
                    "term1 = " & DBText(Term1Val) & "," & _
                    "term2 = " & DBText(Term2Val) & "," & _
                    "term3 = " & DBText(Term3Val) & "," & _
                    "Female = " & DBText(chkFemale.Checked) & "," & _
                    "Male = " & DBText(chkMale.Checked) & "," & _
                    "DayStudent = " & DBText(chkDay.Checked) & "," & _
                    "Boarding = " & DBText(chkBoarding.Checked) & "," & _
                    "InternationalStudent = " & DBText(chkInternational.Checked) & "," & _
                    "LocalStudent = " & DBText(chkLocal.Checked) & "," & _
                    "Form = " & DBText(ClassName) & "," & _
                    "FormID = " & DBText(ClassID) & "," & _
                    "isshow = " & DBText(cboShow.Text) & "," & _
                    "AcademicYear = " & DBText(cboAcademicYear.Text) & "," & _
                    "BillMonth = " & DBText(cboMonth.Text) & _
                    " WHERE id =" & DBText(lblFeeID.Text)
                ExecuteSQL(FamilySQL)
                ' Clearing the id puts the form back into insert mode, so a second save creates a
                ' new row instead of overwriting this one again.
                lblFeeID.Text = ""


            End If
            Cursor = Cursors.Default


            ' The saved row carries the same year, month and term flags that reloadData filters
            ' on, so it appears in the refreshed grid.
            reloadData()
            Return True


        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim Body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Body)

            Return False
        End Try
    End Function

    ''' <summary>
    ''' Turns the three term checkboxes into "True"/"False" text, as SaveFormData does. It then
    ''' loads the OtherFees rows whose AcademicYear, BillMonth and all three term columns match the
    ''' controls exactly, newest id first. Example: with only the 1st term checked, the query asks
    ''' for term1 True, term2 False and term3 False, so a row saved for terms 1 and 2 is not listed.
    ''' </summary>
    Private Sub reloadData()
        Dim Term1Val As String

        Dim Term2Val As String

        Dim Term3Val As String
        Try

            If chk1stTerm.Checked = True Then
                Term1Val = True
            ElseIf chk1stTerm.Checked = False Then
                Term1Val = False
            End If
            If chk2ndTerm.Checked = True Then
                Term2Val = True
            ElseIf chk2ndTerm.Checked = False Then
                Term2Val = False
            End If
            If chk3rdTerm.Checked = True Then
                Term3Val = True
            ElseIf chk3rdTerm.Checked = False Then
                Term3Val = False
            End If
            Dim SQL As String = "select id,feecode,fee_name,amount,feetype,Form,FormID,term1,term2,term3,Female,Male,DayStudent,Boarding,InternationalStudent,LocalStudent,academicyear,isshow,BillMonth FROM OtherFees WHERE AcademicYear=" & DBText(cboAcademicYear.Text) & " AND BillMonth=" & DBText(cboMonth.Text) & " AND Term1=" & DBText(Term1Val) & " AND Term2=" & DBText(Term2Val) & " AND Term3=" & DBText(Term3Val) & " ORDER BY id DESC"
            GetData(SQL)

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim Body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Body)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds ClassID and ClassName from scratch. For each checked item it appends a comma, then
    ''' the item's id from GetClassID and its trimmed text. Example: checked items with ids 3 and 5
    ''' give ClassID ",3,5". With nothing checked, both stay empty strings.
    ''' </summary>
    Private Sub GetWhichClass()
        Try
            Dim i As Integer


            ClassID = ""
            ClassName = ""


            For i = 0 To lsbClass.CheckedItems.Count - 1
                ClassID = ClassID & "," & (Trim(GetClassID(lsbClass.CheckedItems(i).ToString)))
                ClassName = ClassName & "," & (RTrim(lsbClass.CheckedItems.Item(i).ToString))
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim Body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Body)
        End Try
    End Sub
    ''' <summary>
    ''' Rows with an empty id, such as the new-row placeholder, are skipped. Otherwise the id goes
    ''' into lblFeeID, so the next save updates this row. ClearControlContent runs before the fields
    ''' are filled, so no values linger from the row shown before.
    ''' </summary>
    Private Sub BillSetupDataGridView_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles BillSetupDataGridView.CellClick

        With BillSetupDataGridView

            If Convert.ToString(.CurrentRow.Cells("id").Value) = "" Then
                Exit Sub
            End If

            lblFeeID.Text = .CurrentRow.Cells("id").Value.ToString


            ClearControlContent()

            rtbAmount.Text = .CurrentRow.Cells("amount").Value.ToString
            cboShow.Text = .CurrentRow.Cells("isshow").Value.ToString
            ' The stored feecode is converted to Integer and looked up among cboFeeName's items.
            ' If no item matches, IndexOf gives -1 and the combo is left with nothing selected.
            cboFeeName.SelectedIndex = cboFeeName.Items.IndexOf(CInt(.CurrentRow.Cells("feecode").Value))

            ' Checked is Boolean, so the cell text "True" or "False" is converted on assignment.
            ' Any other text raises an InvalidCastException.
            chk1stTerm.Checked = .CurrentRow.Cells("term1").Value.ToString
            chk2ndTerm.Checked = .CurrentRow.Cells("term2").Value.ToString
            chk3rdTerm.Checked = .CurrentRow.Cells("term3").Value.ToString

            chkFemale.Checked = .CurrentRow.Cells("Female").Value.ToString
            chkMale.Checked = .CurrentRow.Cells("Male").Value.ToString
            chkDay.Checked = .CurrentRow.Cells("DayStudent").Value.ToString
            chkBoarding.Checked = .CurrentRow.Cells("Boarding").Value.ToString
            chkInternational.Checked = .CurrentRow.Cells("InternationalStudent").Value.ToString
            chkLocal.Checked = .CurrentRow.Cells("LocalStudent").Value.ToString

            cboAcademicYear.Text = .CurrentRow.Cells("academicyear").Value.ToString
            cboMonth.Text = .CurrentRow.Cells("BillMonth").Value.ToString


            ' Restores the class ticks from the FormID text of this same current row.
            CheckClasses()

        End With
    End Sub

    ''' <summary>
    ''' Clears every class tick first, then splits the stored FormID text on commas and ticks each
    ''' listed id. Example: ",3,5" splits into "", "3" and "5"; the leading empty piece is skipped,
    ''' and the items equal to 3 and 5 are checked. An id with no matching list item gives IndexOf
    ''' -1, and SetItemChecked then throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub CheckClasses()
        Dim Classes As String
        Dim Result As System.Array
        UncheckAllClasses(False)
        Classes = BillSetupDataGridView.CurrentRow.Cells("FormID").Value.ToString
        Result = Classes.Split(CType(",", Char))

        Dim i As Integer
        For i = 0 To Result.Length - 1
            If Result(i) <> String.Empty Then
                lsbClass.SetItemChecked(lsbClass.Items.IndexOf(CInt(Result(i))), True)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Empties the controls, the class ticks and the stored id, so the next save inserts a new fee.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click

        ClearControlContent()
        UncheckAllClasses(False)

        lblFeeID.Text = ""
    End Sub

    ''' <summary>
    ''' Acts only after a Yes answer. It deletes the row with the id in lblFeeID, reloads the grid,
    ''' clears the selection and the id, and disables tsbNew before returning True. A No answer
    ''' changes nothing and returns False.
    ''' </summary>
    Private Function DeleteFeeEntry() As Boolean
        If MsgBox("Do you really wish to delete the fee?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") = MsgBoxResult.Yes Then
            Dim NewSQL As String = "DELETE FROM otherfees WHERE id = " & DBText(lblFeeID.Text)
            ExecuteSQL(NewSQL)

            reloadData()
            BillSetupDataGridView.ClearSelection()

            lblFeeID.Text = ""
            tsbNew.Enabled = False
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Copies a subset of the current row into the controls: amount, visibility, fee name, terms
    ''' and four student flags. It also stores the row id, so the next save updates that row.
    ''' </summary>
    Private Sub BillSetupDataGridView_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        With BillSetupDataGridView
            lblFeeID.Text = BillSetupDataGridView.CurrentRow.Cells("id").Value.ToString

            ClearControlContent()

            rtbAmount.Text = .CurrentRow.Cells("amount").Value.ToString
            cboShow.Text = .CurrentRow.Cells("isshow").Value.ToString
            cboFeeName.SelectedIndex = cboFeeName.Items.IndexOf(CInt(.CurrentRow.Cells("fee_name").Value))

            chk1stTerm.Checked = .CurrentRow.Cells("term1").Value.ToString
            chk2ndTerm.Checked = .CurrentRow.Cells("term2").Value.ToString
            chk3rdTerm.Checked = .CurrentRow.Cells("term3").Value.ToString

            chkFemale.Checked = .CurrentRow.Cells("Female").Value.ToString
            chkMale.Checked = .CurrentRow.Cells("Male").Value.ToString
            chkDay.Checked = .CurrentRow.Cells("DayStudent").Value.ToString
            chkBoarding.Checked = .CurrentRow.Cells("Boarding").Value.ToString

        End With
    End Sub

    ''' <summary>
    ''' Lets through digits, backspace (code 8) and a single period (code 46). A second period is
    ''' dropped once the text already has one; for example, typing "." after "12." is ignored. Any
    ''' other key is marked Handled so it never reaches the box.
    ''' </summary>
    Private Sub rtbAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmount.KeyPress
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

    ''' <summary>
    ''' Shows frmViewFees modally and refreshes the grid only after that dialog closes.
    ''' </summary>
    Private Sub tsbViewFees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmViewFees.ShowDialog()
        ShowFees()
    End Sub

    ''' <summary>
    ''' Filters by the search controls cboSearchMonth and cboFindAcademicYear, not the entry
    ''' controls, and applies no term filter, unlike reloadData.
    ''' </summary>
    Private Sub ShowFees()
        GetData("select id,feecode,fee_name,amount,feetype,Form,FormID,term1,term2,term3,Female,Male,DayStudent,Boarding,InternationalStudent,LocalStudent,academicyear,isshow,BillMonth from OtherFees WHERE BillMonth=" & DBText(cboSearchMonth.Text) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text) & " ORDER BY id DESC")
    End Sub

    Private Sub tsbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRefresh.Click
        reloadData()
    End Sub

    Private Sub cbosearchmonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchMonth.SelectedIndexChanged
        ShowFees()
    End Sub

    ''' <summary>
    ''' After confirmation the helpers run in this order. If ApplyBillToStudents returns False, the
    ''' routine exits before GetTotalBill, UpdateBill and the success message.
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
    ''' Sets every lsbClass item to the given state. Check All passes True and Uncheck All passes
    ''' False.
    ''' </summary>
    Private Sub UncheckPermission(ByVal checkvalue As Boolean)
        Dim Ctr As Integer
        For Ctr = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(Ctr, checkvalue)
        Next
    End Sub
    ''' <summary>
    ''' Clears year, month, terms and the id but keeps fee name, amount, student flags and classes.
    ''' The next save therefore inserts a copy that needs a new month, year and term.
    ''' </summary>
    Private Sub tsbClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClone.Click
        cboAcademicYear.SelectedIndex = -1
        cboMonth.SelectedIndex = -1
        chk1stTerm.Checked = False
        chk2ndTerm.Checked = False
        chk3rdTerm.Checked = False

        lblFeeID.Text = ""
    End Sub

    Private Sub UpdateStudentBill()
    End Sub

    Private Sub cboMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMonth.SelectedIndexChanged

    End Sub

    Private Sub cboShow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShow.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Fills both year combos from the distinct academic years, then selects the last one added in
    ''' cboAcademicYear. With no rows, Count - 1 is -1 and nothing is selected; cboFindAcademicYear
    ''' is left unselected either way.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()
        cboFindAcademicYear.Items.Clear()

        Dim SQL As String
        SQL = "SELECT DISTINCT academicyear FROM Year"
        Dim R As SqlDataReader = CreateReader(SQL)

        While R.Read
            cboAcademicYear.Items.Add(R("academicyear").ToString)
            cboFindAcademicYear.Items.Add(R("academicyear").ToString)
        End While

        R.Close()
        R = Nothing

        cboAcademicYear.SelectedIndex = cboAcademicYear.Items.Count - 1
    End Sub
    ''' <summary>
    ''' Each fee name is added as a ListItemData built from the Feename and ID columns, in the order
    ''' the query returns them.
    ''' </summary>
    Private Sub GetFeeNames()
        cboFeeName.Items.Clear()
        Dim SQL As String
        SQL = "SELECT * FROM tblFeeNames"
        Dim R As SqlDataReader = CreateReader(SQL)

        While R.Read()
            Me.cboFeeName.Items.Add(New ListItemData(R("Feename"), R("ID")))
        End While

        R.Close()
        R = Nothing

    End Sub
#End Region

    ''' <summary>
    ''' Changing the search year refreshes the grid through ShowFees, just as changing the search
    ''' month does.
    ''' </summary>
    Private Sub cboFindAcademicYear_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFindAcademicYear.SelectedIndexChanged
        ShowFees()
    End Sub
    ''' <summary>
    ''' An image cell whose new-row placeholder shows the add resource image instead of the default
    ''' image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
End Class

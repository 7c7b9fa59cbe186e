' Builds the fee grid for the bill setup form and computes each student's total bill. It loads fee
' rows into an editable grid and writes single-cell edits straight back to the otherfees table.
' The student path needs a fixed order: ArrayCount sizes the shared StudentArray, StudentFeeArray
' and StudentBillArray, GetGenderResidenceNationality fills StudentArray, GetTotalBill derives
' StudentBillArray from it at the same row index, and UpdateBill writes StudentBillArray in one
' transaction. Most data methods catch every exception, write the error log and email the message
' and stack trace instead of rethrowing, so callers only see defaults such as False, 0 or unfilled
' slots. Option Compare Text makes this file's = and <> string comparisons case-insensitive.
Option Compare Text

Partial Public Class BillSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sizes the three shared arrays from a student count whose WHERE clause must stay identical to
    ''' the one in GetGenderResidenceNationality; if the two filters differ, that method would run
    ''' past the array ends or leave unfilled rows.
    ''' </summary>
    Private Sub ArrayCount()
        'This function counts how many students we have in the system
        Try
            Cursor = Cursors.WaitCursor

            Dim strSQL As String = "SELECT Count(*) As IntCounter From Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND " &
                                   " (Nationality is not null) AND (House is not null) AND (student_ID is not null)"
            Dim DRCounter As SqlClient.SqlDataReader = CreateReader(strSQL)
            Dim IntCount As Int16

            'Use a data reader to count the students
            While DRCounter.Read
                ' COUNT always returns one row, so the loop runs once. The text value is converted
                ' to Int16 on assignment, so the count must stay at or below 32,767; a larger
                ' count throws into the Catch and the arrays are not resized.
                IntCount = DRCounter.Item("IntCounter").ToString
            End While

            DRCounter.Close() : DRCounter = Nothing

            ' ReDim discards earlier contents and takes upper bounds, not lengths: with 120
            ' students each array gets rows 0 to 120, one spare row, and the column bounds 5, 34
            ' and 1 give 6, 35 and 2 columns.
            ReDim StudentArray(IntCount, 5)           'Dimension the Student ID array
            ReDim StudentFeeArray(IntCount, 34)           'Dimension the Student Others fee array
            ReDim StudentBillArray(IntCount, 1)       'Dimension the Student Bill array

            Cursor = Cursors.Default
            Exit Sub

        Catch ex As Exception
            ' The screen cursor icon goes back to default
            Cursor = Cursors.Default

            ' Nothing is rethrown, so a caller cannot tell that sizing failed; the arrays keep
            ' whatever size they had before.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True when tblStudentBill already has a row for this student in the term picked by
    ''' the radio buttons and the year in cboFindAcademicYear. Only row existence is tested, through
    ''' HasRows, not the row's contents.
    ''' </summary>
    Private Function GetBill(StudentID As String) As Boolean
        'This function checks if we have a bill applied already for a student.
        Dim DataReaderCounter As SqlClient.SqlDataReader

        Try
            Dim strSQL As String
            Dim CurrentTerm As String
            Dim blnResult As Boolean

            ' The three checks run in order, so the last checked radio would win; with none
            ' checked CurrentTerm stays Nothing.
            If rdoFirst.Checked Then CurrentTerm = "FIRST TERM"
            If rdoSecond.Checked Then CurrentTerm = "SECOND TERM"
            If rdoThird.Checked Then CurrentTerm = "THIRD TERM"

            strSQL = "SELECT StudentID FROM tblStudentBill WHERE  StudentID=" & DBText(StudentID) & " AND Term=" & DBText(CurrentTerm) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)

            DataReaderCounter = CreateReader(strSQL)
            blnResult = DataReaderCounter.HasRows
            DataReaderCounter.Close() : DataReaderCounter = Nothing

            Return blnResult
        Catch ex As Exception
            'close datareader if an exception occurs
            If DataReaderCounter IsNot Nothing Then
                DataReaderCounter.Close()
                DataReaderCounter = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            ' An error gives False, which a caller cannot tell apart from "no bill yet".
            GetBill = False
        End Try
    End Function
    ''' <summary>
    ''' Needs ArrayCount and GetGenderResidenceNationality to have run first. For each row with an
    ''' ID in column 4 of StudentArray it sums TotalBill from vwTotalStudentBillPlusScholarship and
    ''' stores the sum in column 0 and the ID in column 1 of StudentBillArray.
    ''' </summary>
    Private Sub GetTotalBill()
        Dim DRCounter As SqlClient.SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            Dim strSQL As String

            ' With 120 students ArrayCount gives upper bound 120, so i runs 0 to 119, exactly the
            ' rows GetGenderResidenceNationality filled; row 120 is the spare slot ReDim adds.
            For i As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                ' Slots never filled still hold Nothing and are skipped.
                If StudentArray(i, 4) <> Nothing Then
                    strSQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBillPlusScholarship WHERE  StudentID=" & DBText(StudentArray(i, 4))

                    DRCounter = CreateReader(strSQL)

                    'Use a data reader to get the total bill of the student
                    While DRCounter.Read
                        ' SUM returns a single row, so each student is written once. Copying the
                        ' ID into column 1 lets UpdateBill work from StudentBillArray alone.
                        StudentBillArray(i, 0) = DBGetDecimal(DRCounter.Item("TotalBill"))
                        StudentBillArray(i, 1) = StudentArray(i, 4)
                    End While
                    DRCounter.Close() : DRCounter = Nothing
                End If
            Next

            Cursor = Cursors.Default
            Exit Sub

        Catch ex As Exception
            ' The screen cursor icon goes back to default
            Cursor = Cursors.Default

            'close datareader if an exception occurs
            If DRCounter IsNot Nothing Then
                DRCounter.Close()
                DRCounter = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
        End Try
    End Sub
    ''' <summary>
    ''' Writes each computed total to Totalbill.feedue and to a BillSetup row of type "Total fee due
    ''' for the following term(s)" carrying Term1, Term2, Term3 and the chosen academic year. All
    ''' statements run between TransactionBegin and TransactionCommit. Any failure calls
    ''' TransactionRollback, tells the user nothing was committed and returns False.
    ''' </summary>
    Private Function UpdateBill() As Boolean

        Try
            Dim strSQL As String
            Dim DRCounter As SqlClient.SqlDataReader
            ' Declared outside the loop but reassigned on every pass by the count query, which
            ' always returns one row, so no count carries over from the previous student.
            Dim inttotalbill As Integer
            TransactionBegin()
            Cursor = Cursors.WaitCursor
            ' Same bound as GetTotalBill: the spare last row left by ReDim is not visited.
            For i As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1
                If StudentBillArray(i, 1) <> Nothing Then
                    strSQL = "SELECT count(*) as counter FROM Totalbill where studentid=" & (DBText(StudentBillArray(i, 1)))
                    DRCounter = CreateReader(strSQL)
                    'Use a data reader to check if the student already has a total bill
                    While DRCounter.Read
                        inttotalbill = DBGetInteger(DRCounter.Item("counter"))
                    End While

                    DRCounter.Close() : DRCounter = Nothing
                    ' A count above zero means Totalbill already holds the student. The updates
                    ' then change every row for that student in both Totalbill and BillSetup; the
                    ' insert path adds one row to each table.
                    If inttotalbill > 0 Then
                        strSQL = "UPDATE Totalbill SET feedue =" & DBNum(StudentBillArray(i, 0)) & " where studentid=" & DBText(StudentBillArray(i, 1))
                        ExecuteSQL(strSQL)
                        strSQL = "UPDATE BillSetup SET Amount=" & DBNum(StudentBillArray(i, 0)) & ",Type=" & DBText("Total fee due for the following term(s)") & ",Term_1=" & DBText(Term1) & ",Term_2=" & DBText(Term2) & ",Term_3=" & DBText(Term3) & ",AcademicYear=" & DBText(cboFindAcademicYear.Text) & " WHERE StudentID=" & DBText(StudentBillArray(i, 1))
                        ExecuteSQLReturn(strSQL)
                    Else
                        strSQL = "INSERT INTO Totalbill (feedue,studentid) VALUES (" & DBText(StudentBillArray(i, 0)) & "," & DBText(StudentBillArray(i, 1)) & ")"
                        ExecuteSQLReturn(strSQL)
                        strSQL = "INSERT INTO BillSetup (Amount,Type,Term_1,Term_2,Term_3,AcademicYear,StudentID) VALUES (" & DBNum(StudentBillArray(i, 0)) & "," & DBText("Total fee due for the following term(s)") & "," & DBText(Term1) & "," & DBText(Term2) & "," & DBText(Term3) & "," & DBText(cboFindAcademicYear.Text) & "," & DBText(StudentBillArray(i, 1)) & ")"
                        ExecuteSQLReturn(strSQL)
                    End If

                End If
            Next


            ' Commit is reached only after every student row has been written; any exception on
            ' the way goes to the Catch and its rollback instead.
            TransactionCommit()
            Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            Cursor = Cursors.Default
            TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Fills StudentArray one row per reader row: columns 0 to 3 take Sex, ResidenceType,
    ''' Nationality and House as integers, and columns 4 and 5 take the student ID and class as
    ''' text. The row count fits only because the WHERE clause matches ArrayCount's.
    ''' </summary>
    Private Sub GetGenderResidenceNationality()       'This function extracts Sex,ResidenceType,Nationality,Student_id and class for all Student
        Dim DRStudentGender As SqlClient.SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            Dim strSQL As String = "SELECT Sex,ResidenceType,Nationality,House,student_ID,Class FROM Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND " &
                                   " (Nationality is not null) AND (House is not null) AND (student_ID is not null)"

            DRStudentGender = CreateReader(strSQL)
            ' Int16 like ArrayCount's count, so both share the 32,767 limit.
            Dim intCounter As Int16 = 0

            While DRStudentGender.Read
                StudentArray(intCounter, 0) = DBGetInteger(DRStudentGender.Item("Sex"))
                StudentArray(intCounter, 1) = DBGetInteger(DRStudentGender.Item("ResidenceType"))
                StudentArray(intCounter, 2) = DBGetInteger(DRStudentGender.Item("Nationality"))
                StudentArray(intCounter, 3) = DBGetInteger(DRStudentGender.Item("House"))
                StudentArray(intCounter, 4) = DBGetText(DRStudentGender.Item("Student_ID"))
                StudentArray(intCounter, 5) = DBGetText(DRStudentGender.Item("Class"))
                intCounter += 1
            End While
            DRStudentGender.Close() : DRStudentGender = Nothing

            Cursor = Cursors.Default         'Restore the cursor
            Exit Sub

        Catch ex As Exception
            ' The screen cursor icon goes back to default
            Cursor = Cursors.Default

            'close datareader if an exception occurs
            If DRStudentGender IsNot Nothing Then
                DRStudentGender.Close()
                DRStudentGender = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
        End Try
    End Sub
    ''' <summary>
    ''' Adds a frozen 26-pixel image column that shows the delete icon, with DefaultImageCell as its
    ''' template. The column is also added for non-administrators but hidden, so every user gets the
    ''' same column set.
    ''' </summary>
    Private Sub GetIcons()
        Try
            'adds a ""delete"" icon column
            Dim DeleteIcon As DataGridViewImageColumn = New DataGridViewImageColumn()
            DeleteIcon.ImageLayout = DataGridViewImageCellLayout.Normal
            DeleteIcon.Image = My.Resources.delete_on
            DeleteIcon.CellTemplate = New DefaultImageCell()
            BillSetupDataGridView.Columns.Add(DeleteIcon)
            DeleteIcon.Width = 26
            DeleteIcon.Frozen = True
            If LoggedInGroupID <> enGroupID.Group_Administrator Then        'hide the icon except in the case of an admin
                DeleteIcon.Visible = False
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the academic year, class and nationality lists, starts cboShow on its second entry and
    ''' checks all six gender, residence and nationality filter boxes so that no student type is
    ''' filtered out at first.
    ''' </summary>
    Private Sub BillSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Load the form
        Icon = My.Resources.elnetec
        BackColor = Theme
        GetAcademicYear()
        GetClass()
        GetNationality()
        cboShow.SelectedIndex = 1
        chkBoarding.Checked = True
        chkDay.Checked = True
        chkFemale.Checked = True
        chkMale.Checked = True
        chkInternational.Checked = True
        chkLocal.Checked = True

    End Sub

    ''' <summary>
    ''' Runs the given SELECT into a new DataTable and binds it to the grid through bindingSource1.
    ''' FormatDataGridViewCell runs right after binding, so the SELECT must return every column it
    ''' names, or that call throws and lands in this Catch.
    ''' </summary>
    Private Sub GetData(ByVal selectCommand As String)
        Try
            ' dataAdapter is a form-level field, so each call replaces it. The SqlCommandBuilder
            ' attached next builds insert, update and delete commands from this SELECT for when
            ' the adapter's Update is called.
            dataAdapter = New SqlClient.SqlDataAdapter(selectCommand, My.Settings.DBConnection)

            Dim commandBuilder As New SqlClient.SqlCommandBuilder(dataAdapter)

            Dim table As New DataTable()
            ' Invariant culture keeps the table's sorting and string comparison the same on every
            ' machine.
            table.Locale = System.Globalization.CultureInfo.InvariantCulture
            dataAdapter.Fill(table)

            bindingSource1.DataSource = table
            ' Mono's grid makes no columns when the DataSource of the BindingSource it is bound to changes: it is bound after the fill.
            BillSetupDataGridView.DataSource = bindingSource1

            FormatDataGridViewCell()
            BillSetupDataGridView.ClearSelection()
            ' Turning off the new-row line before RowCount is read keeps an empty result at zero
            ' rows; otherwise the blank entry line would count as one row.
            BillSetupDataGridView.AllowUserToAddRows = False
            ' Apply and Clone become available only when there are rows, an academic year and a
            ' chosen term. Otherwise both are disabled.
            tsbApplyBill.Enabled = False
            tsbClone.Enabled = False
            If BillSetupDataGridView.RowCount > 0 Then
                If cboFindAcademicYear.Text <> "" Then
                    If rdoFirst.Checked = True Or rdoSecond.Checked = True Or rdoThird.Checked = True Then
                        tsbApplyBill.Enabled = True
                        tsbClone.Enabled = True
                    End If
                End If

            Else
                tsbApplyBill.Enabled = False
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
        End Try
    End Sub

    ''' <summary>
    ''' Freezes the code and name columns, sets widths and headers, and hides FormID and id. A name
    ''' the SELECT did not return makes Columns(name) give Nothing, and the property set then
    ''' throws.
    ''' </summary>
    Private Sub FormatDataGridViewCell()
        ' Mono's Columns(name) is case-sensitive, so each name is written as the select returns it.
        BillSetupDataGridView.Columns("feecode").Frozen = True
        BillSetupDataGridView.Columns("fee_name").Frozen = True

        BillSetupDataGridView.Columns("term1").Width = 40
        BillSetupDataGridView.Columns("term2").Width = 40
        BillSetupDataGridView.Columns("term3").Width = 40
        BillSetupDataGridView.Columns("Female").Width = 45
        BillSetupDataGridView.Columns("Male").Width = 40
        BillSetupDataGridView.Columns("DayStudent").Width = 45
        BillSetupDataGridView.Columns("Boarding").Width = 45
        BillSetupDataGridView.Columns("feecode").Width = 60
        BillSetupDataGridView.Columns("amount").Width = 60
        BillSetupDataGridView.Columns("InternationalStudent").Width = 60
        BillSetupDataGridView.Columns("LocalStudent").Width = 60

        'change the column header
        BillSetupDataGridView.Columns("isshow").HeaderText = "26"
        BillSetupDataGridView.Columns("Form").HeaderText = "Form/Class"
        BillSetupDataGridView.Columns("feecode").HeaderText = "Code"
        BillSetupDataGridView.Columns("fee_name").HeaderText = "Fee"
        BillSetupDataGridView.Columns("amount").HeaderText = "Amount"
        BillSetupDataGridView.Columns("term1").HeaderText = "Term 1"
        BillSetupDataGridView.Columns("term2").HeaderText = "Term 2"
        BillSetupDataGridView.Columns("term3").HeaderText = "Term 3"
        BillSetupDataGridView.Columns("Female").HeaderText = "Female"
        BillSetupDataGridView.Columns("Male").HeaderText = "Male"
        BillSetupDataGridView.Columns("DayStudent").HeaderText = "Day"
        BillSetupDataGridView.Columns("Boarding").HeaderText = "Boarding"
        BillSetupDataGridView.Columns("InternationalStudent").HeaderText = "Foreign Student"
        BillSetupDataGridView.Columns("LocalStudent").HeaderText = "Local Student"
        BillSetupDataGridView.Columns("isshow").HeaderText = "Active"
        BillSetupDataGridView.Columns("feetype").HeaderText = "Fee Type"
        BillSetupDataGridView.Columns("academicyear").HeaderText = "Academic Year"

        'hide columns not to be shown to the user 
        BillSetupDataGridView.Columns("FormID").Visible = False
        ' id is hidden but stays in cell 0, where CellValueChanged reads it to target each update.
        BillSetupDataGridView.Columns("id").Visible = False
        BillSetupDataGridView.Columns("feecode").Visible = True
    End Sub
    ''' <summary>
    ''' Writes one edited cell straight to otherfees. The current cell's column index picks the
    ''' database column, 1 for feecode through 10 for isshow, and cell 0 of the current row supplies
    ''' the id. The mapping holds only while the grid keeps this column order with id first; an edit
    ''' in column 0 or past 10 writes nothing.
    ''' </summary>
    Private Sub BillSetupDataGridView_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

        Dim strSql As String = ""
        Dim conn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        conn = New SqlClient.SqlConnection(My.Settings.DBConnection)
        conn.Open()
        conn.Close()
        ' The index is turned into a string and compared with a number, so VB converts it back: a
        ' current cell in column 3 matches 3 and updates amount.
        If BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 1 Then
            strSql = "update otherfees set feecode=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(1).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 2 Then
            strSql = "update otherfees set fee_name=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(2).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 3 Then
            strSql = "update otherfees set amount=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(3).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 4 Then
            strSql = "update otherfees set feetype=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(4).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 5 Then
            strSql = "update otherfees set form=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(5).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 6 Then
            strSql = "update otherfees set term1=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(6).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 7 Then
            strSql = "update otherfees set term2=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(7).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 8 Then
            strSql = "update otherfees set term3=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(8).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 9 Then
            strSql = "update otherfees set academicyear=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(9).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 10 Then
            strSql = "update otherfees set isshow=" & General.DBText(BillSetupDataGridView.CurrentRow.Cells(10).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSql)

        End If
    End Sub

    ''' <summary>
    ''' Runs one statement on its own new connection, so it is not part of a transaction begun with
    ''' TransactionBegin. Finally closes the connection even when the statement fails. There is no
    ''' Catch, so a failing statement skips reloadData and reaches the caller.
    ''' </summary>
    Private Sub DeleteUpdateDataGridView(strSql As String)
        Dim conn As New SqlClient.SqlConnection
        Dim cmd As New SqlClient.SqlCommand
        Dim da As New SqlClient.SqlDataAdapter
        Dim ds As New DataSet
        conn = New SqlClient.SqlConnection(My.Settings.DBConnection)
        conn.Open()
        Try
            cmd.CommandText = strSql
            cmd.Connection = conn
            cmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try
        reloadData()
    End Sub

    ''' <summary>
    ''' Sets every item in lsbClass to checkvalue: True checks all items and False clears them all.
    ''' </summary>
    Private Sub UncheckAllClasses(ByVal checkvalue As Boolean)
        'Prevents Users from checking more than one class when adding data
        For value As Integer = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(value, checkvalue)
        Next
    End Sub

    ''' <summary>
    ''' Refills lsbClass with classes whose isshow is 'Yes', sorted by name and leaving out two
    ''' class IDs. Each item is a ListItemData pairing the name with its ID. Clearing first means
    ''' repeat calls do not duplicate entries.
    ''' </summary>
    Private Sub GetClass()
        'Get the Class List from the Database.
        Dim strSql As String
        Dim UncheckAllValue As Boolean = False 'flag that is used to uncheck all items in the checklistbox 
        Dim DRClass As SqlClient.SqlDataReader
        Dim AddClass As ListItemData

        Try
            UncheckAllClasses(UncheckAllValue)       'Make sure all items in the checklistbox are unchecked
            lsbClass.Items.Clear()                   'Clear all items in the checklistbox

            ' I am making forms not to appear in bill setup because otherwise we get duplicate bills for students
            strSql = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' AND ISSHOW='Yes' ORDER BY CLASSNAME ASC"      'The classIDs are hard coded. If anything happens to the class table this code may need changing
            DRClass = CreateReader(strSql)
            While DRClass.Read
                AddClass = New ListItemData(DRClass.Item("classname"), DRClass.Item("classID"))
                lsbClass.Items.Add(AddClass)     'Add classes to the checklistbox
            End While
            ' If reading fails partway, the classes already added stay in the list.
            DRClass.Close() : DRClass = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            'close datareader if an exception occurs
            If DRClass IsNot Nothing Then
                DRClass.Close()
                DRClass = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Unlike GetBill, this checks every student at once: it returns True when tblStudentBill has
    ''' any row for TermText and the chosen year. GetTermInformation is called before TermText is
    ''' read and outside the Try, so an exception there is not caught here.
    ''' </summary>
    Private Function CheckIfBillAlreadyApplied() As Boolean
        'This function checks if we have a bill applied already for a student.
        Dim strSQL As String
        Dim DataReaderCounter As SqlClient.SqlDataReader

        GetTermInformation()

        Try
            Dim blnResult As Boolean
            Cursor = Cursors.WaitCursor
            strSQL = "SELECT StudentID FROM tblStudentBill WHERE  Term=" & DBText(TermText) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)
            DataReaderCounter = CreateReader(strSQL)
            blnResult = DataReaderCounter.HasRows
            DataReaderCounter.Close() : DataReaderCounter = Nothing
            Cursor = Cursors.Default

            Return blnResult
        Catch ex As Exception
            ' The screen cursor icon goes back to default
            Cursor = Cursors.Default

            'close datareader if an exception occurs
            If DataReaderCounter IsNot Nothing Then
                DataReaderCounter.Close()
                DataReaderCounter = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            CheckIfBillAlreadyApplied = False
        End Try
    End Function

    ''' <summary>
    ''' Returns the classID of the last matching row. Classid starts at 0, so a name with no match
    ''' gives 0, the same value as a failed lookup.
    ''' </summary>
    Private Function GetClassID(ByVal ClassName As String) As Integer
        'This function finds the ClassID from the given ClassName

        Dim strSql As String
        Dim DRClass As SqlClient.SqlDataReader
        Dim Classid As Short

        Try
            strSql = "SELECT classID FROM CLASS WHERE ClassName=" & DBText(ClassName)

            DRClass = CreateReader(strSql)

            While DRClass.Read
                Classid = DBGetInteger(DRClass.Item("classID"))
            End While
            DRClass.Close() : DRClass = Nothing

            Return Classid
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            'close datareader if an exception occurs
            If DRClass IsNot Nothing Then
                DRClass.Close()
                DRClass = Nothing
            End If
            Return 0            'class not found
        End Try

    End Function

    ''' <summary>
    ''' Same pattern as GetClassID against the House table: the last matching ID, or 0 when nothing
    ''' matches or the query fails.
    ''' </summary>
    Private Function GetHouseID(ByVal HouseName As String) As Integer
        'This function finds the House ID from the given Name.

        Dim strSql As String
        Dim DRHouse As SqlClient.SqlDataReader
        Dim HouseId As Short

        Try
            strSql = "SELECT ID FROM House WHERE HouseName=" & DBText(HouseName)

            DRHouse = CreateReader(strSql)

            While DRHouse.Read
                HouseId = DBGetInteger(DRHouse.Item("ID"))
            End While
            DRHouse.Close() : DRHouse = Nothing

            Return HouseId
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MessageString As String = ex.Message + vbCrLf + ex.StackTrace + vbCrLf + "Error"
            SendEmail(MessageString)
            'close datareader if an exception occurs
            If DRHouse IsNot Nothing Then
                DRHouse.Close()
                DRHouse = Nothing
            End If
            Return 0            'house not found
        End Try

    End Function

    ''' <summary>
    ''' Validation and save must both succeed before UpdateStudentBill runs. Either one returning
    ''' False ends the click with the entries left in place for correction. After a save the fee
    ''' inputs and class checks are cleared for the next fee.
    ''' </summary>
    Private Sub stbSave_Click(sender As Object, e As EventArgs) Handles stbSave.Click
        'Bill has to be inserted to the Database before it is applied to the selected students.
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        UpdateStudentBill()

        'Set the form after inserting one bill
        ClearControlContent()
        UncheckAllClasses(False)    'make sure uncheck class list after inserting one bill
        rtbFeeCode.Focus()
    End Sub

    ''' <summary>
    ''' Blanks the fee text boxes, sets the fee type to no selection with -1 and unchecks all three
    ''' term boxes; class checks are cleared separately by UncheckAllClasses.
    ''' </summary>
    Private Sub ClearControlContent()
        rtbAmount.Text = ""
        rtbFeeCode.Text = ""
        rtbFeeName.Text = ""
        cboFeeType.SelectedIndex = -1
        chk1stTerm.Checked = False
        chk2ndTerm.Checked = False
        chk3rdTerm.Checked = False
    End Sub

End Class

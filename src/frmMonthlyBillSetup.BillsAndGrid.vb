Option Compare Text
Option Explicit On
Imports System.Data.SqlClient

Partial Public Class frmMonthlyBillSetup
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts the students that have all six of Class, Sex, ResidenceType, Nationality, House and
    ''' student_ID filled in, then sizes the three shared arrays from that count. It must run before
    ''' GetGenderResidenceNationality and GetTotalBill, which write into those arrays by row index.
    ''' Example: a count of 120 gives ReDim StudentArray(120, 5), which is rows 0 to 120 and columns
    ''' 0 to 5. That is one row more than there are students.
    ''' </summary>
    Private Sub ArrayCount()
        '*******************************************************************************************************
        'Purpose: Create an array which will store Bill setup Details based on the parameters retrieved (NB)
        '
        'Date       Programmer      Reason
        '*******************************************************************************************************
        Dim SQLStudent As String = ""
        ' StudentCounter is a Short, so the count read below is converted implicitly. A count
        ' above 32767 would fail that conversion and end up in the Catch, leaving the arrays
        ' unsized.
        Dim StudentCounter As Short
        Dim dbReader As SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            ' This WHERE clause matches the one in GetGenderResidenceNationality word for word.
            ' The number counted here must equal the number of rows that method writes, or the
            ' fill there can run past the array bounds.
            SQLStudent = "SELECT Count(*) As IntCounter From Student " & _
                        "WHERE (Class is not null) AND " & _
                        "(Sex is not null) AND " & _
                        "(ResidenceType is not null) AND " & _
                        " (Nationality is not null) AND (House is not null) AND (student_ID is not null)"

            dbReader = CreateReader(SQLStudent)
            ' COUNT(*) returns exactly one row, so this loop runs once and leaves that number in
            ' StudentCounter.
            While dbReader.Read
                StudentCounter = dbReader.Item("IntCounter").ToString
            End While

            dbReader.Close()
            dbReader = Nothing

            'set an array 
            ReDim StudentArray(StudentCounter, 5)

            ' Each student gets 36 fee slots (columns 0 to 35). StudentBillArray holds two
            ' columns: GetTotalBill puts the summed bill in column 0 and the student ID in column
            ' 1.
            ReDim StudentFeeArray(StudentCounter, 35)
            ReDim StudentBillArray(StudentCounter, 1)

            Cursor = Cursors.Default
        Catch ex As Exception
            ' Errors are logged and emailed rather than raised, so the caller carries on. The
            ' arrays then keep whatever dimensions they had before.
            Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True when tblStudentBill already has a row for this student in the month and
    ''' academic year chosen in the search combos. It returns False both when no row matches and
    ''' when the query fails.
    ''' </summary>
    Private Function GetBill(ByVal StudentID As String) As Boolean
        Dim strSQL As String, Term As String
        Dim dbReader As SqlDataReader
        Dim StudentCount As Boolean


        Try
            If rdoFirst.Checked = True Then Term = "FIRST TERM"
            If rdoSecond.Checked = True Then Term = "SECOND TERM"
            If rdoThird.Checked = True Then Term = "THIRD TERM"


            ' Only the existence of a row matters here. The selected column is never read.
            strSQL = "SELECT StudentID FROM tblStudentBill WHERE  StudentID=" & DBText(StudentID) & " AND BillMonth=" & DBText(cboSearchMonth.Text) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)

            dbReader = CreateReader(strSQL)
            ' HasRows answers without reading any row, so one matching row or many both give True.
            StudentCount = dbReader.HasRows
            dbReader.Close()
            dbReader = Nothing

            Return StudentCount
        Catch ex As Exception
            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If

            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For each filled row of StudentArray, sums TotalBill from vwTotalStudentBill for that row's
    ''' student ID (column 4). It stores the total and the ID at the same index in StudentBillArray,
    ''' so UpdateBill can work from StudentBillArray alone. ArrayCount and
    ''' GetGenderResidenceNationality must have run first.
    ''' </summary>
    Private Sub GetTotalBill()
        Dim strSQL As String
        Dim dbReader As SqlDataReader

        Try
            Cursor = Cursors.WaitCursor

            ' ArrayCount makes the upper bound equal to the student count N, so this loop visits
            ' rows 0 to N-1, which are exactly the rows that were filled. Example: N = 3 visits
            ' rows 0, 1 and 2.
            For intCount As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                ' Rows never filled hold Nothing in column 4 and are skipped. Their
                ' StudentBillArray row stays empty, and UpdateBill skips it in turn.
                If StudentArray(intCount, 4) <> Nothing Then

                    strSQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & DBText(StudentArray(intCount, 4))
                    dbReader = CreateReader(strSQL)
                    ' SUM gives a single row. For a student with no rows in the view that sum is
                    ' NULL, and column 0 gets whatever DBGetDecimal yields for a NULL.
                    While dbReader.Read
                        StudentBillArray(intCount, 0) = DBGetDecimal(dbReader.Item("TotalBill"))
                        StudentBillArray(intCount, 1) = StudentArray(intCount, 4)
                    End While

                    dbReader.Close()
                    dbReader = Nothing
                End If
            Next intCount

            Cursor = Cursors.Default
        Catch ex As Exception
            Cursor = Cursors.Default

            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If

            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Writes each student's total from StudentBillArray into Totalbill and BillSetup, updating
    ''' existing rows or inserting new ones. It returns True once TransactionCommit is reached.
    ''' After a rollback it shows a message and returns False.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim strSQL As String
        Dim dbReader As SqlDataReader
        Dim FeeDue As Decimal
        Dim BillCounter As Integer

        Try
            'Begin Transaction
            TransactionBegin()

            ' TransactionCommit is called only after every student has been processed. Any
            ' exception in the loop, whether from a read or a write, goes straight to
            ' TransactionRollback instead.
            Cursor = Cursors.WaitCursor

            'check if a bill was configured for this student
            For intCount As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1
                ' Rows that GetTotalBill left empty have Nothing in column 1 and produce no
                ' writes.
                If StudentBillArray(intCount, 1) <> Nothing Then
                    ' The count decides between update and insert. BillCounter is reassigned from
                    ' the single count row on every pass, so the value from the previous student
                    ' does not carry over.
                    strSQL = "SELECT count(*) as counter FROM Totalbill where studentid=" & DBText(StudentBillArray(intCount, 1))
                    dbReader = CreateReader(strSQL)
                    While dbReader.Read
                        BillCounter = DBGetInteger(dbReader.Item("counter"))
                    End While

                    dbReader.Close()
                    dbReader = Nothing

                    ' Example: a student who already has one Totalbill row gets counter 1, and
                    ' both tables are updated. A student with none gets 0, and a row is inserted
                    ' into each table.
                    If BillCounter > 0 Then
                        strSQL = "UPDATE Totalbill SET feedue =" & DBNum(StudentBillArray(intCount, 0)) & " where studentid=" & DBText(StudentBillArray(intCount, 1))
                        ExecuteSQL(strSQL)


                        'Insert the bill also into billsetup
                        strSQL = "UPDATE BillSetup SET Amount=" & DBNum(StudentBillArray(intCount, 0)) & ",Type=" & DBText("Total fee due for the following term(s)") & ",Term_1=" & DBText(Term1) & ",Term_2=" & DBText(Term2) & ",Term_3=" & DBText(Term3) & ",AcademicYear=" & DBText(cboSearchMonth.Text) & " WHERE StudentID=" & DBText(StudentBillArray(intCount, 1))
                        ' The BillSetup row for the student receives the same amount as Totalbill,
                        ' a fixed Type text, and the form-level Term1, Term2 and Term3 values.
                        ExecuteSQLReturn(strSQL)
                    Else

                        'update tblstudentbill that fee due has been applied to monthly bill
                        strSQL = "INSERT INTO Totalbill (feedue,studentid) VALUES (" & DBText(StudentBillArray(intCount, 0)) & "," & DBText(StudentBillArray(intCount, 1)) & ")"
                        ExecuteSQLReturn(strSQL)

                        'Insert the bill also into billsetup
                        strSQL = "INSERT INTO BillSetup (Amount,Type,Term_1,Term_2,Term_3,AcademicYear,StudentID) VALUES (" & DBNum(StudentBillArray(intCount, 0)) & "," & DBText("Total fee due for the following term(s)") & "," & DBText(Term1) & "," & DBText(Term2) & "," & DBText(Term3) & "," & DBText(cboSearchMonth.Text) & "," & DBText(StudentBillArray(intCount, 1)) & ")"
                        ' The insert supplies the same column values as the update branch above,
                        ' plus StudentID, so either path leaves the same content for the student.
                        ExecuteSQLReturn(strSQL)
                    End If
                End If
            Next intCount

            'Commit and end transaction
            TransactionCommit()

            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' The cursor is restored before the rollback and message box, so the user is not left
            ' with a wait cursor while the dialog is open.
            Cursor = Cursors.Default

            'Rollback and end transaction
            TransactionRollback()

            'notify user of error
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")

            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the same filtered students as ArrayCount and packs one row per student into
    ''' StudentArray. Columns 0 to 3 hold Sex, ResidenceType, Nationality and House as integers,
    ''' column 4 the student ID, and column 5 the class. ArrayCount must have sized the array first.
    ''' </summary>
    Private Sub GetGenderResidenceNationality()
        '*******************************************************************************************************
        'Purpose: Fill array with Gender, Resinedence type, Nationality and class name based on student records
        '
        'Date       Programmer      Reason
        '*******************************************************************************************************
        Dim SQLStudent As String = ""
        Dim dbReader As SqlDataReader
        ' StudentCounter starts at the Short default of 0 and rises by one per row read. Rows are
        ' therefore packed from index 0 in the order the reader returns them.
        Dim StudentCounter As Short

        Try
            Cursor = Cursors.WaitCursor

            'get all students' details into an array
            SQLStudent = "SELECT Sex,ResidenceType,Nationality,House,student_ID,Class FROM Student " & _
                        "WHERE (Class is not null) AND " & _
                        "(Sex is not null) AND " & _
                        "(ResidenceType is not null) AND " & _
                        " (Nationality is not null) AND (House is not null) AND (student_ID is not null)"

            ' If more qualifying students exist now than when ArrayCount counted, the index passes
            ' the upper bound. The resulting exception goes to the Catch, and the rows filled so
            ' far are kept.
            dbReader = CreateReader(SQLStudent)
            While dbReader.Read

                StudentArray(StudentCounter, 0) = DBGetInteger(dbReader.Item("Sex"))
                StudentArray(StudentCounter, 1) = DBGetInteger(dbReader.Item("ResidenceType"))
                StudentArray(StudentCounter, 2) = DBGetInteger(dbReader.Item("Nationality"))
                StudentArray(StudentCounter, 3) = DBGetInteger(dbReader.Item("House"))
                ' The ID is stored as text because GetTotalBill passes column 4 straight into its
                ' query through DBText.
                StudentArray(StudentCounter, 4) = DBGetText(dbReader.Item("Student_ID"))
                StudentArray(StudentCounter, 5) = DBGetText(dbReader.Item("Class"))
                StudentCounter = StudentCounter + 1

            End While

            dbReader.Close()
            dbReader = Nothing

            Cursor = Cursors.Default
        Catch ex As Exception
            ' The reader is closed in the Catch as well, so a failure partway through the read
            ' does not leave it open.
            Cursor = Cursors.Default

            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If

            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a 26-pixel, frozen image column showing the delete_on resource to the grid. Columns.Add
    ''' appends, so the column's position depends on whether the grid already has bound columns when
    ''' this runs.
    ''' </summary>
    Private Sub GetIcons()
        Try
            'program level
            Dim ImageColumn As DataGridViewImageColumn = New DataGridViewImageColumn
            ImageColumn.ImageLayout = DataGridViewImageCellLayout.Normal

            ImageColumn.Image = My.Resources.delete_on
            ImageColumn.CellTemplate = New DefaultImageCell
            BillSetupDataGridView.Columns.Add(ImageColumn)
            ImageColumn.Width = 26
            ImageColumn.Frozen = True

            ' For users outside the administrator group the column is only hidden, not removed, so
            ' it still counts in the grid's column indexes.
            If LoggedInGroupID <> enGroupID.Group_Administrator Then ImageColumn.Visible = False

        Catch ex As Exception
            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the academic years, classes, nationalities and fee names, then sets the starting state
    ''' of the filters. All six gender, residence and nationality checkboxes begin checked.
    ''' </summary>
    Private Sub frmMonthlyBillSetup_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'This forms is for setting up monthly bills
        Icon = My.Resources.elnetec
        GetAcademicYear()
        BackColor = Theme
        GetAcademicYear()
        GetClass()
        GetNationality()

        GetFeeNames()

        ' Index 1 selects the second entry. Setting it raises SelectedIndexChanged on the combo
        ' like a user choice would.
        cboShow.SelectedIndex = 1
        chkBoarding.Checked = True
        chkDay.Checked = True
        chkFemale.Checked = True

        chkMale.Checked = True
        chkInternational.Checked = True
        chkLocal.Checked = True
    End Sub

    ''' <summary>
    ''' Runs selectCommand into a new DataTable, binds it to the grid through bindingSource1 and
    ''' formats the columns. It then enables Apply Bill only when rows exist and both a month and an
    ''' academic year are chosen.
    ''' </summary>
    Private Sub GetData(ByVal selectCommand As String)
        '**************************************************************************************
        'Purpose: Open connection pool and fill dataset
        '**************************************************************************************
        Try
            'Specify data adapter info, create command builder
            '**************************************************
            dataAdapter = New SqlDataAdapter(selectCommand, My.Settings.DBConnection)
            ' SqlCommandBuilder generates the insert, update and delete commands for dataAdapter
            ' from its select. It can only do this if the select returns a key or unique column.
            Dim sqlBuild As New SqlCommandBuilder(dataAdapter)

            'Populate data set and bind to source
            '*****************************************
            Dim dataTable As New Data.DataTable
            ' An invariant locale keeps the table's sorting and comparisons the same whatever
            ' culture the machine uses.
            dataTable.Locale = System.Globalization.CultureInfo.InvariantCulture
            dataAdapter.Fill(dataTable)
            bindingSource1.DataSource = dataTable
            ' Mono's grid makes no columns when the DataSource of the BindingSource it is bound to changes: it is bound after the fill.
            BillSetupDataGridView.DataSource = bindingSource1

            'Format Datagrid		
            '*********************
            FormatDataGridViewCell()

            'Clear Datagrid highlight
            '*************************
            BillSetupDataGridView.ClearSelection()
            ' Removing the blank new-row line means RowCount below counts only data rows.
            BillSetupDataGridView.AllowUserToAddRows = False

            ' When rows exist but the month or academic year is empty, neither branch runs, so
            ' tsbApplyBill keeps its previous state.
            If BillSetupDataGridView.RowCount > 0 Then
                If cboSearchMonth.Text <> "" Then
                    If cboFindAcademicYear.Text <> "" Then
                        tsbApplyBill.Enabled = True
                    End If
                End If
            Else
                tsbApplyBill.Enabled = False
            End If

        Catch ex As Exception
            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
        End Try
    End Sub

    ''' <summary>
    ''' Relies on the query in GetData returning every column named here. If one is missing,
    ''' Columns(name) gives Nothing and setting its property throws. GetData's Catch then handles
    ''' it, and the rest of the formatting is skipped.
    ''' </summary>
    Private Sub FormatDataGridViewCell()
        '**************************************************************************************
        'Purpose: Format the datagridview column to proper column
        '**************************************************************************************

        ' Mono's Columns(name) is case-sensitive, so each name is written as the select returns it.
        'freeze the fee name column
        BillSetupDataGridView.Columns("fee_name").Frozen = True

        BillSetupDataGridView.Columns("term1").Width = 40
        BillSetupDataGridView.Columns("term2").Width = 40
        BillSetupDataGridView.Columns("term3").Width = 40

        BillSetupDataGridView.Columns("Female").Width = 45
        BillSetupDataGridView.Columns("Male").Width = 40

        BillSetupDataGridView.Columns("DayStudent").Width = 45
        BillSetupDataGridView.Columns("Boarding").Width = 45

        BillSetupDataGridView.Columns("amount").Width = 60

        BillSetupDataGridView.Columns("BillMonth").Width = 60

        BillSetupDataGridView.Columns("InternationalStudent").Width = 60
        BillSetupDataGridView.Columns("LocalStudent").Width = 60


        BillSetupDataGridView.Columns("isshow").HeaderText = 26
        BillSetupDataGridView.Columns("Form").HeaderText = "Form/Class"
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
        BillSetupDataGridView.Columns("BillMonth").HeaderText = "Month"

        ' Hidden columns stay in the grid and the bound table with their values; only their
        ' display is turned off.
        BillSetupDataGridView.Columns("FormID").Visible = False
        BillSetupDataGridView.Columns("id").Visible = False

        BillSetupDataGridView.Columns("feetype").Visible = False
        BillSetupDataGridView.Columns("isshow").Visible = False
        BillSetupDataGridView.Columns("LocalStudent").Visible = False
        BillSetupDataGridView.Columns("feecode").Visible = False

        BillSetupDataGridView.Columns("InternationalStudent").Visible = False
        BillSetupDataGridView.Columns("DayStudent").Visible = False
        BillSetupDataGridView.Columns("Boarding").Visible = False


    End Sub

    ''' <summary>
    ''' Maps the edited column to one column of otherfees and writes the current row's new value
    ''' there. The row is identified by the value in cell 0 as id. Example: editing column 3 runs
    ''' update otherfees set amount=... where id= the row's cell 0. Index 0, and anything above 10,
    ''' writes nothing. It reads CurrentCell and CurrentRow rather than e, so it assumes the edited
    ''' cell is the current one.
    ''' </summary>
    Private Sub BillSetupDataGridView_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim strSQL As String = ""
        Dim cnSql As New SqlConnection
        Dim cmdsql As New SqlCommand
        Dim dasql As New SqlDataAdapter
        Dim dsSql As New DataSet

        cnSql = New SqlConnection(My.Settings.DBConnection)
        cnSql.Open()
        ' The column index is made into a string and compared with a number. Visual Basic converts
        ' the string back to a number for the comparison, so each branch matches exactly one index
        ' from 1 to 10.
        If BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 1 Then
            strSQL = "update otherfees set feecode=" & DBText(BillSetupDataGridView.CurrentRow.Cells(1).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 2 Then
            strSQL = "update otherfees set fee_name=" & DBText(BillSetupDataGridView.CurrentRow.Cells(2).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 3 Then
            strSQL = "update otherfees set amount=" & DBText(BillSetupDataGridView.CurrentRow.Cells(3).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 4 Then
            strSQL = "update otherfees set feetype=" & DBText(BillSetupDataGridView.CurrentRow.Cells(4).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 5 Then
            strSQL = "update otherfees set form=" & DBText(BillSetupDataGridView.CurrentRow.Cells(5).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 6 Then
            strSQL = "update otherfees set term1=" & DBText(BillSetupDataGridView.CurrentRow.Cells(6).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 7 Then
            strSQL = "update otherfees set term2=" & DBText(BillSetupDataGridView.CurrentRow.Cells(7).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 8 Then
            strSQL = "update otherfees set term3=" & DBText(BillSetupDataGridView.CurrentRow.Cells(8).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 9 Then
            strSQL = "update otherfees set academicyear=" & DBText(BillSetupDataGridView.CurrentRow.Cells(9).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        ElseIf BillSetupDataGridView.CurrentCell.ColumnIndex.ToString = 10 Then
            strSQL = "update otherfees set isshow=" & DBText(BillSetupDataGridView.CurrentRow.Cells(10).Value) & " where id=" & DBNum(BillSetupDataGridView.CurrentRow.Cells(0).Value)
            DeleteUpdateDataGridView(strSQL)
        End If
        ' The update itself runs on the separate connection that DeleteUpdateDataGridView opens.
        cnSql.Close()


    End Sub

    ''' <summary>
    ''' Executes one non-query statement on its own connection and closes the connection in Finally
    ''' even when the command fails. Only then does it reload the grid. An exception still reaches
    ''' the caller after the Finally, and reloadData is skipped.
    ''' </summary>
    Private Sub DeleteUpdateDataGridView(ByVal strSql As String)
        Dim cnSql As New SqlConnection
        Dim cmdsql As New SqlCommand
        Dim dasql As New SqlDataAdapter
        Dim dsSql As New DataSet

        cnSql = New SqlConnection(My.Settings.DBConnection)
        cnSql.Open()
        Try
            cmdsql.CommandText = strSql
            cmdsql.Connection = cnSql
            cmdsql.ExecuteNonQuery()
        Finally
            cnSql.Close()
        End Try
        ' The grid is reloaded after every single cell save, so the user sees the stored values.
        reloadData()
    End Sub

    ''' <summary>
    ''' Sets every item in lsbClass to checkvalue, so passing True checks them all. An empty list
    ''' leaves the loop with nothing to do.
    ''' </summary>
    Private Sub UncheckAllClasses(ByVal checkvalue As Boolean)

        'make sure all items are unchecked
        For intLoop As Integer = 0 To lsbClass.Items.Count - 1
            lsbClass.SetItemChecked(intLoop, checkvalue)
        Next intLoop
    End Sub

    ''' <summary>
    ''' Reloads lsbClass with the visible classes sorted by name, leaving out two fixed class IDs.
    ''' Each item is a ListItemData holding the class name and its ID. Because Items.Clear follows,
    ''' every reloaded item starts unchecked.
    ''' </summary>
    Private Sub GetClass()
        Dim strSQL As String = ""
        Dim MyReader As SqlDataReader
        Dim intLoop As Integer


        Try
            UncheckAllClasses(False)
            lsbClass.Items.Clear()
            strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE isshow='Yes' AND ClassID <> '233' AND ClassID <> '234' ORDER BY CLASSNAME ASC"
            MyReader = CreateReader(strSQL)
            While MyReader.Read()
                ' The name is what the list shows and the ID goes with it, so code that reads the
                ' checked items can get the ID without another lookup.
                lsbClass.Items.Add(New ListItemData(MyReader.Item("classname"), MyReader.Item("classID")))
            End While

            MyReader.Close()
            MyReader = Nothing

        Catch ex As Exception
            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)

            'close connection
            If MyReader IsNot Nothing Then
                MyReader.Close()
                MyReader = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Calls GetTermInformation to set TermText, then reports whether any tblStudentBill row exists
    ''' for that term and the chosen academic year, for any student. GetTermInformation runs outside
    ''' the Try, so its exceptions reach the caller. A failed query returns False.
    ''' </summary>
    Private Function CheckIfBillAlreadyApplied() As Boolean
        Dim strSQL As String
        Dim dbReader As SqlDataReader
        Dim StudentCount As Boolean
        GetTermInformation()

        Try
            Cursor = Cursors.WaitCursor

            ' Unlike GetBill, this check ignores the month and the student and looks at the whole
            ' term.
            strSQL = "SELECT StudentID FROM tblStudentBill WHERE  Term=" & DBText(TermText) & " AND AcademicYear=" & DBText(cboFindAcademicYear.Text)

            dbReader = CreateReader(strSQL)
            StudentCount = dbReader.HasRows
            dbReader.Close()
            dbReader = Nothing

            Cursor = Cursors.Default
            Return StudentCount
        Catch ex As Exception
            Cursor = Cursors.Default

            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If

            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Returns the classID for an exact class name. If several rows match, the last one read wins;
    ''' if none match, the result is 0. The value passes through a Short, so an ID above 32767 fails
    ''' the conversion, and the Catch returns 0.
    ''' </summary>
    Private Function GetClassID(ByVal ClassName As String) As Integer
        Dim strSQL As String
        Dim dbReader As SqlDataReader
        Dim ClassID As Short
        Try
            strSQL = "SELECT classID FROM CLASS WHERE ClassName=" & DBText(ClassName)
            dbReader = CreateReader(strSQL)
            While dbReader.Read
                ClassID = DBGetInteger(dbReader.Item("classID"))
            End While
            dbReader.Close()
            dbReader = Nothing

            Return ClassID
        Catch ex As Exception
            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)

            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If
            ' Assigning to the function name makes 0 the result on the error path.
            GetClassID = 0
        End Try
    End Function

    ''' <summary>
    ''' Works like GetClassID, against the House table: an unknown name or an error gives 0, and
    ''' duplicate names return the last ID read.
    ''' </summary>
    Private Function GetHouseID(ByVal HouseName As String) As Integer
        Dim strSQL As String
        Dim dbReader As SqlDataReader
        Dim HouseID As Short
        Try
            strSQL = "SELECT ID FROM House WHERE HouseName=" & DBText(HouseName)
            dbReader = CreateReader(strSQL)
            While dbReader.Read
                HouseID = DBGetInteger(dbReader.Item("ID"))
            End While
            dbReader.Close()
            dbReader = Nothing

            Return HouseID
        Catch ex As Exception
            'build error string
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            SendEmail(strError)

            'close connection
            If dbReader IsNot Nothing Then
                dbReader.Close()
                dbReader = Nothing
            End If
            GetHouseID = 0
        End Try
    End Function

    ''' <summary>
    ''' The order matters here. A False from ValidateFormData or SaveFormData stops the handler
    ''' before UpdateStudentBill and before any clearing, so the user's entries stay on the form to
    ''' be corrected.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles stbSave.Click
        'Make all students up to date and ready for billing
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub

        'Update Studentbill so that only those eligible to pay bills which have been applied
        UpdateStudentBill()

        'clear content for a new record
        ClearControlContent()
        ' Unchecks every class so the next record starts with no classes selected.
        UncheckAllClasses(False)
    End Sub
    ''' <summary>
    ''' Empties the amount box and deselects the fee name. Setting SelectedIndex to -1 leaves the
    ''' combo with no item chosen.
    ''' </summary>
    Private Sub ClearControlContent()
        rtbAmount.Text = ""
        cboFeeName.SelectedIndex = -1
    End Sub
End Class

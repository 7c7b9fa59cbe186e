' Keeps transport fees in tblBusFeeSetup, one row per amount, bus, trip, term, academic year and
' comma-led list of location IDs, and applies them as bills to students who are assigned to buses.
' The entry controls and dgvBusFee share lblFeeID: when it is empty the next save inserts, and
' when it holds a value that row is updated or deleted. The Apply Bill button runs a fixed chain.
' ArrayCount sizes three form-level arrays from tblStudentBus, GetStudentBus fills StudentArray,
' GetStudentFees looks up each student's fee into StudentFeeArray, and ApplyBillToStudents writes
' tblStudentTransportBill. GetTotalBill then sums each student's bill rows into StudentBillArray,
' and UpdateBill writes the totals and ledger rows inside a transaction, each step reading the
' arrays and TermText left by the one before.
Option Compare Text

Imports System.Drawing.Printing
Imports System.Data.SqlClient

Public Class frmBusFeeSetup
    ''' <summary>
    ''' Logger that every Catch block in this form writes to before the same message and stack trace
    ''' are sent through General.SendEmail.
    ''' </summary>
    Dim el As ErrorLogger
    ''' <summary>
    ''' Printer that MyPrintDocument_PrintPage draws from page by page; it must be assigned before a
    ''' print job starts, because the PrintPage handler calls it directly.
    ''' </summary>
    Private MyDataGridViewPrinter As DataGridViewPrinter
    ''' <summary>
    ''' A single BindingSource sits between dgvBusFee and whichever DataTable GetData loaded last;
    ''' GetData replaces its DataSource on each reload.
    ''' </summary>
    Dim bindingSource1 As New BindingSource()
    ''' <summary>
    ''' Replaced by GetData on every load, and the SqlCommandBuilder created there is attached to
    ''' that newest adapter.
    ''' </summary>
    Dim dataAdapter As New SqlDataAdapter()
    ''' <summary>
    ''' Comma-led list of location IDs built by GetWhichLoction, for example ",3,7", and written by
    ''' SaveFormData into tblBusFeeSetup.LocationID; GetStudentFees and CheckLocation both rely on
    ''' that exact shape.
    ''' </summary>
    Dim LocationID As String
    ''' <summary>
    ''' Names of the ticked locations in the same order and shape, for example ",North,South".
    ''' </summary>
    Dim LocationName As String
    ''' <summary>
    ''' One row per tblStudentBus record, sized by ArrayCount and filled by GetStudentBus: column 0
    ''' bus, 1 StudentID, 2 LocationID, 3 Trip.
    ''' </summary>
    Dim StudentArray(0, 0) As Object
    ''' <summary>
    ''' Per-student totals from GetTotalBill: column 0 is the summed bill and column 1 the student
    ''' ID; rows with no bill stay Nothing and UpdateBill skips them.
    ''' </summary>
    Dim StudentBillArray(0, 0) As Object
    ''' <summary>
    ''' Filled by GetStudentFees and read by ApplyBillToStudents: 0 student ID, 1 term text, 2
    ''' academic year, 3 to 8 "name|amount" fee parts, 9 bus. GetStudentFees writes only column 3 of
    ''' the fee parts.
    ''' </summary>
    Dim StudentFeeArray(0, 0) As Object
#Region " Automatically Apply Fees to Student "
    ''' <summary>
    ''' Term label set by GetTermInformation; GetStudentFees, CheckIfBillAlreadyApplied and
    ''' UpdateBill read it, so it must be refreshed before they run.
    ''' </summary>
    Dim TermText As String
    Dim Term1 As Boolean
    Dim Term2 As Boolean
    Dim Term3 As Boolean
    Dim Ghanaian As Integer
#End Region

    ''' <summary>
    ''' Clearing the selected fee ID on close means that when this form instance is shown again, a
    ''' save inserts a new fee instead of updating the old one.
    ''' </summary>
    Private Sub frmBusFeeSetup_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        lblFeeID.Text = ""
        ClearControlContent()
    End Sub

#Region " Automatically Apply Bill to Students "

#Region " Get Fee Details Passed on Trip Information "

    ''' <summary>
    ''' Copies the three term radio buttons into Term1 to Term3 and TermText. When no button is
    ''' checked, TermText keeps the value from the last call. When more than one is checked, the
    ''' later test wins, so THIRD beats SECOND and SECOND beats FIRST.
    ''' </summary>
    Private Sub GetTermInformation()
        '-------------------------------------------------
        'Purpose: Get term information
        'Accepts: Nothing
        'Returns: term info
        '----------------------------------------------------

        If rdoFirst.Checked = True Then
            Term1 = True
            TermText = "FIRST TERM"
        Else
            Term1 = False
        End If

        If rdoSecond.Checked = True Then
            Term2 = True
            TermText = "SECOND TERM"
        Else
            Term2 = False
        End If

        If rdoThird.Checked = True Then
            Term3 = True
            TermText = "THIRD TERM"
        Else
            Term3 = False
        End If

    End Sub

    ''' <summary>
    ''' For each student row it copies the student ID, term, academic year and bus into
    ''' StudentFeeArray, then queries tblBusFeeSetup for a fee whose bus, location list, trip, term
    ''' and year all match. A match is stored in column 3 as "Transportation|amount". When nothing
    ''' matches, column 3 stays Nothing, and ApplyBillToStudents turns that into an empty name and
    ''' amount.
    ''' </summary>
    Private Sub GetStudentFees()
        '-------------------------------------------------
        'Purpose: Get transport fee of each student on a bus
        'Accepts: Nothing
        'Returns: returns student fee details
        '----------------------------------------------------
        'it loops through the array that contains the student bus assignment details.
        'actual fee is then extracted and stored in another array (StudentFeeArray)
        'based on the student bus assignment details.
        Dim StudentID As String
        Dim strSQL As String
        Dim drSource As SqlDataReader
        Dim Amount As Decimal
        Dim Details As String
        Dim strChoice As String
        Dim Ghanaian As Integer = 3

        ' TermText must be current before the loop, since it is both stored in column 1 and used
        ' in the query.
        GetTermInformation()

        Try

            Cursor = Cursors.WaitCursor

            ' ArrayCount dimensions the arrays as (count, ...), which gives count + 1 rows;
            ' stopping at GetUpperBound - 1 visits exactly the count rows GetStudentBus filled.
            ' With 5 bus records the upper bound is 5 and i runs from 0 to 4.
            For i = 0 To StudentArray.GetUpperBound(0) - 1

                ' Column 0 of StudentArray holds the bus number and column 1 the student ID, so
                ' here StudentID carries the bus and Details carries the student.
                StudentID = StudentArray(i, 0)
                Details = StudentArray(i, 1)

                ' The student ID goes to column 0 and the bus to column 9; ApplyBillToStudents
                ' uses column 0 as the student key and column 9 for the Bus field.
                StudentFeeArray(i, 0) = Details
                StudentFeeArray(i, 1) = TermText
                StudentFeeArray(i, 2) = cboFindAcademicYear.Text
                StudentFeeArray(i, 9) = StudentID

                ' Both sides of the location test are wrapped in commas so only whole IDs match. A
                ' stored list ",3,17" becomes ",,3,17,", which matches '%,17,%' and '%,3,%' but
                ' not '%,7,%' or '%,1,%'. BusID is compared with LIKE but without wildcards, so it
                ' works as an equality test.
                strSQL = "SELECT amount FROM tblBusFeeSetup WHERE BusID LIKE '" & StudentID & "' AND ',' + LocationID + ',' LIKE '%," & General.DBNum(StudentArray(i, 2)) _
                & ",%' AND Trip=" & General.DBText(StudentArray(i, 3)) & " AND Term=" & General.DBText(TermText) & " AND AcademicYear=" & General.DBText(cboFindAcademicYear.Text)

                ' Each student gets its own reader, closed before the next pass, so only one is
                ' open at a time.
                drSource = General.CreateReader(strSQL)

                ' When more than one fee row matches, each pass overwrites column 3, so the last
                ' row returned decides the amount.
                While drSource.Read

                    strChoice = "Transportation"
                    Amount = General.DBGetDecimal(drSource("amount"))

                    ' Name and amount are joined by a pipe, for example "Transportation|150.00";
                    ' ApplyBillToStudents splits on the same character.
                    StudentFeeArray(i, 3) = strChoice & "|" & Amount

                End While

                drSource.Close()
                drSource = Nothing

            Next

            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default

            ' An error ends the whole loop; rows not yet reached keep the Nothing values of the
            ' freshly ReDim'd array.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            If Not drSource Is Nothing Then
                drSource.Close()
                drSource = Nothing
            End If

        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Turns each StudentFeeArray row into a tblStudentTransportBill record keyed by student, term
    ''' and academic year. A student with no record for this term and year gets one INSERT carrying
    ''' all six name/amount pairs. An existing record gets one UPDATE per part whose name is
    ''' non-empty, so empty parts leave the stored columns alone. The function has no error handling
    ''' of its own and returns True once every row has been processed.
    ''' </summary>
    Private Function ApplyBillToStudents() As Boolean
        '-------------------------------------------------
        'Purpose: Apply bill to students
        'Accepts: Nothing
        'Returns: Bill apply to students stored in database.
        '----------------------------------------------------

        Dim strSQL As String
        Dim Part1ColName As Object
        Dim Part2ColName As Object
        Dim Part3ColName As Object
        Dim Part4ColName As Object
        Dim Part5ColName As Object
        Dim Part6ColName As Object

        Dim Part1ColAmount As Object
        Dim Part2ColAmount As Object
        Dim Part3ColAmount As Object
        Dim Part4ColAmount As Object
        Dim Part5ColAmount As Object
        Dim Part6ColAmount As Object

        ' Uses the same bound as GetStudentFees, so the spare last row created by ReDim is not
        ' visited.
        For n = 0 To StudentFeeArray.GetUpperBound(0) - 1

            ' Each part is split on "|": "Transportation|150.00" gives the name "Transportation"
            ' and the amount "150.00". An empty part yields an empty name and amount, which the
            ' UPDATE branch below takes as the signal to skip that column.
            If StudentFeeArray(n, 3) <> Nothing Then

                Dim part1 As Array = Split(StudentFeeArray(n, 3), "|")

                Part1ColName = part1(0)
                Part1ColAmount = part1(1)

            Else
                Part1ColName = ""
                Part1ColAmount = ""

            End If

            If StudentFeeArray(n, 4) <> Nothing Then

                Dim part2 As Array = Split(StudentFeeArray(n, 4), "|")

                Part2ColName = part2(0)
                Part2ColAmount = part2(1)

            Else

                Part2ColName = ""
                Part2ColAmount = ""

            End If

            If StudentFeeArray(n, 5) <> Nothing Then

                Dim part3 As Array = Split(StudentFeeArray(n, 5), "|")

                Part3ColName = part3(0)
                Part3ColAmount = part3(1)

            Else

                Part3ColName = ""
                Part3ColAmount = ""

            End If

            If StudentFeeArray(n, 6) <> Nothing Then

                Dim part4 As Array = Split(StudentFeeArray(n, 6), "|")

                Part4ColName = part4(0)
                Part4ColAmount = part4(1)

            Else

                Part4ColName = ""
                Part4ColAmount = ""

            End If

            If StudentFeeArray(n, 7) <> Nothing Then

                Dim part5 As Array = Split(StudentFeeArray(n, 7), "|")

                Part5ColName = part5(0)
                Part5ColAmount = part5(1)

            Else

                Part5ColName = ""
                Part5ColAmount = ""

            End If

            If StudentFeeArray(n, 8) <> Nothing Then

                Dim part6 As Array = Split(StudentFeeArray(n, 8), "|")

                Part6ColName = part6(0)
                Part6ColAmount = part6(1)

            Else

                Part6ColName = ""
                Part6ColAmount = ""

            End If

            ' GetBill looks for an existing row for this student in the term picked by the radio
            ' buttons and the year in cboFindAcademicYear. It also returns False when its own
            ' lookup fails, and in that case this branch inserts.
            If GetBill(StudentFeeArray(n, 0)) = False Then

                ' New record: all six name/amount pairs are written, empty ones included, with
                ' today's date as BillDate.
                strSQL = "INSERT INTO tblStudentTransportBill (StudentID,Term,AcademicYear,Bus,ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5,ColName6,Col6,BillDate) " _
                         & "VALUES (" & General.DBText(StudentFeeArray(n, 0)) & ", " & General.DBText(StudentFeeArray(n, 1)) & ", " & General.DBText(StudentFeeArray(n, 2)) & ", " & General.DBText(StudentFeeArray(n, 9)) & ", " _
                         & General.DBText(Part1ColName) & ", " & General.DBNum(Part1ColAmount) & ", " & General.DBText(Part2ColName) & ", " & General.DBNum(Part2ColAmount) & ", " _
                         & General.DBText(Part3ColName) & ", " & General.DBNum(Part3ColAmount) & ", " & General.DBText(Part4ColName) & ", " & General.DBNum(Part4ColAmount) & ", " _
                         & General.DBText(Part5ColName) & ", " & General.DBNum(Part5ColAmount) & ", " & General.DBText(Part6ColName) & ", " & General.DBNum(Part6ColAmount) & ", " & General.DBDate(Today) & ")"

                General.ExecuteSQLReturn(strSQL)

            Else
                ' Existing record: each part is updated separately and only when it has a name, so
                ' rerunning with the same fees rewrites the same columns and BillDate instead of
                ' adding rows.
                If Part1ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName1 =" & General.DBText(Part1ColName) & ", Col1 =" & General.DBNum(Part1ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If

                If Part2ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName2 =" & General.DBText(Part2ColName) & ", Col2 =" & General.DBNum(Part2ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If


                If Part3ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName3 =" & General.DBText(Part3ColName) & ", Col3 =" & General.DBNum(Part3ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If


                If Part4ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName4 =" & General.DBText(Part4ColName) & ", Col4 =" & General.DBNum(Part4ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If


                If Part5ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName5 =" & General.DBText(Part5ColName) & ", Col5 =" & General.DBNum(Part5ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If

                If Part6ColName <> String.Empty Then

                    strSQL = "UPDATE tblStudentTransportBill SET ColName6 =" & General.DBText(Part6ColName) & ", Col6 =" & General.DBNum(Part6ColAmount) & ", Bus =" & General.DBNum(StudentFeeArray(n, 9)) & ", BillDate =" & General.DBDate(Today) & " WHERE StudentID=" & General.DBText(StudentFeeArray(n, 0)) & " AND Term=" & General.DBText(StudentFeeArray(n, 1)) & " AND AcademicYear=" & General.DBText(StudentFeeArray(n, 2))

                    General.ExecuteSQL(strSQL)

                End If

            End If

        Next

        Return True

    End Function

#Region " Get and Update Fee in Total Bill Table "

    ''' <summary>
    ''' Sizes the three arrays from the row count of tblStudentBus before GetStudentBus reads the
    ''' same table. ReDim without Preserve discards the previous contents, so every Apply Bill run
    ''' starts from empty arrays.
    ''' </summary>
    Private Sub ArrayCount()
        '-------------------------------------------------
        'Purpose: Count student bus assignments and size the arrays
        'Accepts: Nothing
        'Returns: Assignment count
        '----------------------------------------------------
        'students in the bus trip are organised into an array - StudentArray

        Dim strSQL As String
        Dim intCount As Short

        Try

            Cursor = Cursors.WaitCursor

            strSQL = "SELECT Count(*) As IntCounter From tblStudentBus"
            Dim drSource As SqlDataReader
            drSource = General.CreateReader(strSQL)

            While drSource.Read

                ' COUNT(*) returns a single row, so this loop runs once. intCount is a Short, so
                ' the conversion throws if the count does not fit, and the Catch then leaves the
                ' arrays at their earlier size.
                intCount = drSource("IntCounter").ToString

            End While

            drSource.Close()
            drSource = Nothing

            ' Using intCount as the upper bound gives intCount + 1 rows; the loops elsewhere stop
            ' one short of the bound, so the extra row stays empty.
            ReDim StudentArray(intCount, 3)
            ReDim StudentFeeArray(intCount, 9)
            ReDim StudentBillArray(intCount, 1)

            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when tblStudentTransportBill already holds a row for the student in the term
    ''' chosen by the radio buttons and the academic year in cboFindAcademicYear. The term is worked
    ''' out here again rather than taken from TermText. Any failure is logged and reported as False.
    ''' </summary>
    Private Function GetBill(ByVal StudentID As String) As Boolean
        Dim strSQL As String
        Dim NotEmpty As Boolean
        Dim ThisTerm As String
        Dim drSource As SqlDataReader

        Try

            If rdoFirst.Checked = True Then
                ThisTerm = "FIRST TERM"
            End If

            If rdoSecond.Checked = True Then
                ThisTerm = "SECOND TERM"
            End If

            If rdoThird.Checked = True Then
                ThisTerm = "THIRD TERM"
            End If

            strSQL = "SELECT StudentID FROM tblStudentTransportBill WHERE  StudentID=" & General.DBText(StudentID) _
            & " AND Term=" & General.DBText(ThisTerm) & " AND AcademicYear=" & General.DBText(cboFindAcademicYear.Text)

            drSource = General.CreateReader(strSQL)
            ' Only whether rows exist matters, so the reader is closed without reading any of
            ' them.
            NotEmpty = drSource.HasRows
            drSource.Close()
            drSource = Nothing

            Return NotEmpty

        Catch ex As Exception

            If Not drSource Is Nothing Then
                drSource.Close()
                drSource = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            Return False
        End Try

    End Function

#Region " Get Total Bill of Each Student "
    ''' <summary>
    ''' For each student in StudentArray, sums Col1 to Col6 over all of that student's
    ''' tblStudentTransportBill rows and stores the result in StudentBillArray. The query has no
    ''' term or year filter, so the total covers every bill row held for the student. For example,
    ''' one row with 150 in Col1 and another with 200 in Col1 and 50 in Col2 give 400. NULL columns
    ''' count as 0 through the CASE expressions.
    ''' </summary>
    Private Sub GetTotalBill()
        '-------------------------------------------------
        'Purpose: Get total bill
        'Accepts: Nothing
        'Returns: Total bill
        '----------------------------------------------------
        Dim strSQL As String
        Dim drSource As SqlDataReader

        Try

            Cursor = Cursors.WaitCursor

            For i = 0 To StudentArray.GetUpperBound(0) - 1

                ' Rows without a student ID are skipped, so their StudentBillArray entries stay
                ' Nothing.
                If StudentArray(i, 1) <> Nothing Then

                    strSQL = "SELECT SUM(CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END + CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END + CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END + CASE WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END) AS TotalBill,StudentID FROM tblStudentTransportBill WHERE  StudentID=" & General.DBText(StudentArray(i, 1)) & " GROUP BY StudentID"

                    drSource = General.CreateReader(strSQL)

                    ' When a student has several bill rows, their totals are summed into one
                    ' row.
                    While drSource.Read

                        ' A student with no bill rows returns no row, so nothing is written here
                        ' and UpdateBill later skips that index.
                        StudentBillArray(i, 0) = General.DBGetDecimal(drSource("TotalBill"))
                        StudentBillArray(i, 1) = StudentArray(i, 1)

                    End While

                    drSource.Close()
                    drSource = Nothing

                End If

            Next

            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default

            If Not drSource Is Nothing Then
                drSource.Close()
                drSource = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Writes each student's total from StudentBillArray to tblTotalTransportBill and
    ''' tblTransportLedger, between General.TransactionBegin and TransactionCommit. On any exception
    ''' it calls TransactionRollback, tells the user nothing was committed and returns False. It
    ''' depends on GetTotalBill having filled StudentBillArray and on TermText still holding the
    ''' term set during GetStudentFees.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        '-------------------------------------------------
        'Purpose: Update bill
        'Accepts: Nothing
        'Returns: bill update once applied
        '----------------------------------------------------
        Dim strSQL As String
        Dim drSource As SqlDataReader
        Dim CounterResult As Integer
        Dim i As Integer
        Try

            General.TransactionBegin()

            Cursor = Cursors.WaitCursor

            For i = 0 To StudentBillArray.GetUpperBound(0) - 1

                If StudentBillArray(i, 1) <> Nothing Then

                    ' A count always returns exactly one row, so CounterResult is refreshed for
                    ' every student and never carries over from the previous one.
                    strSQL = "SELECT count(*) as counter FROM tblTotalTransportBill where studentid=" & General.DBText(StudentBillArray(i, 1))

                    drSource = General.CreateReader(strSQL)

                    While drSource.Read

                        CounterResult = General.DBGetInteger(drSource("counter"))

                    End While

                    drSource.Close()
                    drSource = Nothing

                    ' For a student already in the totals table, feedue is overwritten with the
                    ' new total rather than added to.
                    If CounterResult > 0 Then

                        strSQL = "UPDATE tblTotalTransportBill SET feedue =" & General.DBNum(StudentBillArray(i, 0)) & " where studentid=" & General.DBText(StudentBillArray(i, 1))

                        General.ExecuteSQL(strSQL)

                        ' The ledger UPDATE filters only on StudentID, so every ledger row of that
                        ' student receives the new amount, term and academic year.
                        strSQL = "UPDATE tblTransportLedger SET Amount=" & General.DBNum(StudentBillArray(i, 0)) & ",Type=" & General.DBText("Total fee due for the following term(s)") _
                        & ",Term=" & General.DBText(TermText) & ",AcademicYear=" & General.DBText(cboFindAcademicYear.Text) & " WHERE StudentID=" & General.DBText(StudentBillArray(i, 1))
                        General.ExecuteSQLReturn(strSQL)

                    Else

                        ' This is the student's first total, so one totals row and one ledger row
                        ' are created.
                        strSQL = "INSERT INTO tblTotalTransportBill (feedue,studentid) VALUES (" & General.DBText(StudentBillArray(i, 0)) & "," & General.DBText(StudentBillArray(i, 1)) & ")"

                        General.ExecuteSQLReturn(strSQL)

                        strSQL = "INSERT INTO tblTransportLedger (Amount,Type,Term,AcademicYear,StudentID) VALUES (" & General.DBNum(StudentBillArray(i, 0)) & "," _
                        & General.DBText("Total fee due for the following term(s)") & "," & General.DBText(TermText) & "," & General.DBText(cboFindAcademicYear.Text) & "," & General.DBText(StudentBillArray(i, 1)) & ")"

                        General.ExecuteSQLReturn(strSQL)

                    End If

                End If

            Next

            General.TransactionCommit()

            Cursor = Cursors.Default
            Return True
        Catch ex As Exception

            General.TransactionRollback()

            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            Return False

        End Try

    End Function

#Region " Gets Students on a Bus and LocationID. Works closely with ArrayCount() "
    ''' <summary>
    ''' Reads every tblStudentBus record into StudentArray in the order the reader returns them. It
    ''' relies on ArrayCount having sized the array from the same table just before. If the table
    ''' gained rows in between, the write past the last row throws, the Catch stops the filling, and
    ''' the remaining rows are left empty.
    ''' </summary>
    Private Sub GetStudentBus()
        '-------------------------------------------------
        'Purpose: Get bus assigned to trips
        'Accepts: Nothing
        'Returns: Bus assigned to trips
        '----------------------------------------------------
        Dim strSQL As String
        Dim Counter As Short
        Dim drSource As SqlDataReader

        Try

            Cursor = Cursors.WaitCursor

            strSQL = "SELECT * FROM tblStudentBus"
            drSource = General.CreateReader(strSQL)

            While drSource.Read

                ' Counter starts at 0, the default for a Short, and advances once per record, so
                ' row n of the array holds record n of the result.
                StudentArray(Counter, 0) = General.DBGetInteger(drSource("bus"))
                StudentArray(Counter, 1) = General.DBGetText(drSource("StudentID"))
                StudentArray(Counter, 2) = General.DBGetText(drSource("LocationID"))

                StudentArray(Counter, 3) = General.DBGetText(drSource("Trip"))
                Counter = Counter + 1

            End While

            drSource.Close()
            drSource = Nothing

            Cursor = Cursors.Default
        Catch ex As Exception

            Cursor = Cursors.Default

            If Not drSource Is Nothing Then
                drSource.Close()
                drSource = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Adds a frozen image column on the left of dgvBusFee that shows the delete icon on data rows.
    ''' Its cell template is DefaultImageCell, so the new-row placeholder shows the add icon
    ''' instead.
    ''' </summary>
    Private Sub GetIcons()
        'Purpose: Display icon on the datagridview
        'Accepts: Nothing
        'Returns: icons for delete on datagridview
        '----------------------------------------------------
        Try

            Dim ImageColumn As New DataGridViewImageColumn()
            ImageColumn.ImageLayout = DataGridViewImageCellLayout.Normal
            ImageColumn.Image = My.Resources.delete_on
            ImageColumn.CellTemplate = New DefaultImageCell()
            dgvBusFee.Columns.Add(ImageColumn)
            ImageColumn.Width = 26
            ImageColumn.Frozen = True 'left most column
            'Only administrator can delete fee
            If General.LoggedInGroupID <> enGroupID.Group_Administrator Then
                ImageColumn.Visible = False
            End If

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Fills both academic-year lists and the bus list before the form is shown. GetAcademicYear
    ''' has no error handling, so a failure there stops the rest of this handler.
    ''' </summary>
    Private Sub frmBusFeeSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-------------------------------------------------
        'Purpose: Adjust form display
        'Accepts: Nothing
        'Returns: Form display adjusted
        '----------------------------------------------------
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme

        GetAcademicYear()

        GetBus()

        ' Selects the second journey type; ClearControlContent later resets it to -1.
        cboJourneyType.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Loads the given SELECT into a new DataTable, binds it to dgvBusFee through bindingSource1,
    ''' then renames and hides columns. Apply Bill and Clone are enabled only when rows came back, a
    ''' Find academic year is chosen and a term radio button is checked. With no rows, Apply Bill is
    ''' disabled while Clone keeps its current state. Any failure, such as a column that
    ''' FormatDataGridViewCell expects being absent, is logged and the remaining steps are skipped.
    ''' </summary>
    Private Sub GetData(ByVal selectCommand As String)
        'Purpose: Format data in datagridview
        'Accepts: select command
        'Returns: formatted fee details in datagridview
        '----------------------------------------------------

        Try

            'The DataAdapter provides the communication between the
            'Dataset and the SQL Server database.
            dataAdapter = New SqlDataAdapter(selectCommand, My.Settings.DBConnection)

            'Create the command builder for dataAdapter.
            'Note: the dataAdapter requires the Insert, Update and Delete commands in order to work.
            Dim commandBuilder As New SqlCommandBuilder(dataAdapter)

            Dim table As New DataTable()

            ' The invariant culture keeps the table's string comparison and formatting independent
            ' of the machine's regional settings.
            table.Locale = System.Globalization.CultureInfo.InvariantCulture

            dataAdapter.Fill(table)

            bindingSource1.DataSource = table
            ' Mono's grid makes no columns when the DataSource of the BindingSource it is bound to changes: it is bound after the fill.
            dgvBusFee.DataSource = bindingSource1

            ' Columns exist only after binding, so formatting must follow the DataSource
            ' assignment.
            FormatDataGridViewCell()

            dgvBusFee.ClearSelection()

            dgvBusFee.AllowUserToAddRows = False

            If dgvBusFee.RowCount > 0 Then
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

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Column names here must match the select lists in reloadData and ShowFees. A missing name
    ''' makes Columns(name) return Nothing and the property set throws, which GetData's Catch
    ''' absorbs. locationid, busid and id are hidden but kept, because dgvBusFee_CellClick and
    ''' CheckLocation read them from the current row.
    ''' </summary>
    Private Sub FormatDataGridViewCell()
        ' Mono's Columns(name) is case-sensitive, so each name is written as the select returns it.
        dgvBusFee.Columns("LocationName").Width = 400
        dgvBusFee.Columns("Trip").HeaderText = "Trip"
        dgvBusFee.Columns("BusName").HeaderText = "Bus"
        dgvBusFee.Columns("LocationName").HeaderText = "Location"
        dgvBusFee.Columns("amount").HeaderText = "Amount"
        dgvBusFee.Columns("term").HeaderText = "Term"
        dgvBusFee.Columns("academicyear").HeaderText = "Academic Year"

        dgvBusFee.Columns("locationid").Visible = False
        dgvBusFee.Columns("busid").Visible = False

        dgvBusFee.Columns("id").Visible = False


    End Sub

    ''' <summary>
    ''' Runs one non-query on its own connection from My.Settings.DBConnection and disposes it in
    ''' Finally even when the statement fails. There is no Catch, so an error passes to the caller
    ''' and reloadData is skipped; on success the grid is reloaded.
    ''' </summary>
    Private Sub DeleteUpdateDataGridView(ByVal strSql As String)
        'Purpose: Allow user to delete fee
        'Accepts: string execute
        'Returns: 
        '----------------------------------------------------
        Dim cnSourceData As New SqlConnection
        Dim cmdSourceData As New SqlCommand
        Dim daSourceData As New SqlDataAdapter
        Dim dsSourceData As New DataSet

        cnSourceData = New SqlConnection(My.Settings.DBConnection)
        Try
            cnSourceData.Open()

            cmdSourceData.CommandText = strSql

            cmdSourceData.Connection = cnSourceData
            cmdSourceData.ExecuteNonQuery()
        Finally
            cnSourceData.Dispose()
        End Try

        reloadData()

    End Sub

    ''' <summary>
    ''' Sets every item of clbLocation to checkvalue; the same method serves Check All with True and
    ''' Uncheck All with False.
    ''' </summary>
    Private Sub UncheckAllLocations(ByVal checkvalue As Boolean)
        '-------------------------------------------------
        'Purpose: Check or uncheck locations listed in checklistbox
        'Accepts: check value
        'Returns: 
        '----------------------------------------------------
        Dim i As Integer

        For i = 0 To clbLocation.Items.Count - 1
            Me.clbLocation.SetItemChecked(i, checkvalue)
        Next
    End Sub

    ''' <summary>
    ''' Refills cboBus with active vehicles only, ordered by bus name, each shown as "regno &gt;
    ''' busname" and carrying its id. Clearing first keeps repeated calls from duplicating entries.
    ''' </summary>
    Private Sub GetBus()
        '-------------------------------------------------------------
        'Purpose Get the available buses
        'Accepts: Nothing
        'Returns Populates dropdown with bus
        '-------------------------------------------------------------
        Dim strSql As String
        Dim dr As SqlDataReader
        Dim Success As Boolean = False

        Try
            cboBus.Items.Clear()

            strSql = "SELECT id,regno,busname FROM tblVehicles WHERE active='Yes' ORDER BY busname ASC"

            dr = General.CreateReader(strSql)

            While dr.Read

                cboBus.Items.Add(New ListItemData(dr("regno") & " > " & dr("busname"), dr("id")))

            End While

            dr.Close()

            dr = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Reports whether tblStudentBill has any row for the selected term and the Find academic year.
    ''' It calls GetTermInformation first, so TermText is updated as a side effect. A lookup error
    ''' returns False.
    ''' </summary>
    Private Function CheckIfBillAlreadyApplied() As Boolean
        '-------------------------------------------------------------
        'Purpose Check if bill has already been applied or not
        'Accepts: Nothing
        'Returns True or False
        '-------------------------------------------------------------
        Dim strSql As String
        Dim NotEmpty As Boolean
        Dim dr As SqlDataReader

        GetTermInformation()

        Try

            Cursor = Cursors.WaitCursor

            strSql = "SELECT StudentID FROM tblStudentBill WHERE  Term=" & General.DBText(TermText) & " AND AcademicYear=" & General.DBText(cboFindAcademicYear.Text)
            dr = General.CreateReader(strSql)
            NotEmpty = dr.HasRows

            dr.Close()
            dr = Nothing

            Cursor = Cursors.Default

            Return NotEmpty

        Catch ex As Exception

            Cursor = Cursors.Default

            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            Return False
        End Try

    End Function

    ''' <summary>
    ''' Nothing is saved unless validation passes. The controls are cleared only after a successful
    ''' save, because SaveFormData reloads the grid from the term and year still held in them.
    ''' </summary>
    Private Sub stbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stbSave.Click
        '-------------------------------------------------------------
        'Purpose Allow user to save fee
        'Accepts: Nothing
        'Returns Nothing
        '-------------------------------------------------------------
        If ValidateFormData() = False Then
            Exit Sub
        End If

        If SaveFormData() = True Then
            ClearControlContent()
            cboAcademicYear.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Resets the entry controls and unticks every location. ClearContent does the same but leaves
    ''' the ticks alone, which dgvBusFee_CellClick needs.
    ''' </summary>
    Private Sub ClearControlContent()
        '-------------------------------------------------------------
        'Purpose: Clear content
        'Accepts: Nothing
        'Returns:
        '-------------------------------------------------------------
        rtbAmount.Text = ""
        cboTerm.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1
        cboJourneyType.SelectedIndex = -1
        UncheckAllLocations(False)

    End Sub

    ''' <summary>
    ''' Unlike ClearControlContent, leaves clbLocation untouched, so the location list loaded for
    ''' the selected bus survives.
    ''' </summary>
    Private Sub ClearContent()
        '-------------------------------------------------------------
        'Purpose: Clear text boxes and select combo boxes
        'Accepts: Nothing
        'Returns: Cleared text boxes and combo boxes
        '-------------------------------------------------------------
        rtbAmount.Text = ""
        cboTerm.SelectedIndex = -1
        cboAcademicYear.SelectedIndex = -1
        cboJourneyType.SelectedIndex = -1

    End Sub

    ''' <summary>
    ''' Checks that the amount is present and numeric and that a term and academic year are chosen,
    ''' showing a message and focusing a control at the first failure. Bus, journey type and
    ''' locations are not checked here. On Error sends runtime errors to L0, which normal paths
    ''' never reach because they return first.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        '-------------------------------------------------------------
        'Purpose: Validate data entered
        'Accepts: Nothing
        'Returns: Boolean
        '-------------------------------------------------------------
        On Error GoTo L0

        ' Trim makes an amount of only spaces count as empty, and IsNumeric catches pasted text
        ' that the KeyPress filter never saw.
        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        Else
            If Not IsNumeric(Trim(rtbAmount.Text)) Then
                MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
                rtbAmount.Focus()
                Return False
            End If
        End If

        If cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select term.", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Return False
        End If

        If cboAcademicYear.SelectedIndex = -1 Then
            MsgBox("Please select academic year.", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Return False
        End If

        Return True

L0:
        General.GeneralError("BillSetup.ValidateFormData", Err.GetException)
        Return False

    End Function

    ''' <summary>
    ''' Checks only the amount, by the same rules as ValidateFormData, because term and year for a
    ''' clone come from frmCloneFee.
    ''' </summary>
    Private Function ValidateFormCloneData() As Boolean
        '-------------------------------------------------------------
        'Purpose: Validate data entered
        'Accepts: Nothing
        'Returns: Boolean
        '-------------------------------------------------------------
        On Error GoTo L0

        If Trim(rtbAmount.Text) = "" Then
            MsgBox("Please supply  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
            rtbAmount.Focus()
            Return False
        Else
            If Not IsNumeric(Trim(rtbAmount.Text)) Then
                MsgBox("Please supply valid  Fee Amount", MsgBoxStyle.Exclamation, "ElneTec")
                rtbAmount.Focus()
                Return False
            End If
        End If


        Return True

L0:
        General.GeneralError("BillSetup.ValidateFormData", Err.GetException)
        Return False

    End Function

    ''' <summary>
    ''' Inserts a new tblBusFeeSetup row when lblFeeID is empty; otherwise it updates the row with
    ''' that id and clears lblFeeID. GetWhichLoction runs first in both branches to rebuild
    ''' LocationID and LocationName from the ticked locations. After writing, the grid is reloaded
    ''' for the term and year in the entry controls. Errors are logged and return False, leaving the
    ''' controls filled for another try.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        '-------------------------------------------------------------
        'Purpose: Save entered data
        'Accepts: Nothing
        'Returns: Boolean
        '-------------------------------------------------------------
        Dim strSQL As String
        ' This local TermText hides the form-level field of the same name, so saving a fee does
        ' not change the term used by Apply Bill.
        Dim TermText As String = cboTerm.Text

        Try

            If lblFeeID.Text = String.Empty Then '-- means is a new item
                ' With no location ticked, LocationID is empty, so the stored fee cannot pass the
                ' comma test in GetStudentFees.
                GetWhichLoction()

                strSQL = "INSERT INTO tblBusFeeSetup (amount,term,trip,LocationID,LocationName,BusID,BusName,AcademicYear) VALUES (" _
                         & General.DBNum(rtbAmount.Text) & "," & General.DBText(TermText) & "," & General.DBText(cboJourneyType.Text) & "," _
                         & General.DBText(LocationID) & "," & General.DBText(LocationName) & "," & General.DBCombo(cboBus) & "," & General.DBText(cboBus.Text) _
                         & "," & General.DBText(cboAcademicYear.Text) & ")"

                General.ExecuteSQLReturn(strSQL)
            Else
                GetWhichLoction()

                strSQL = "UPDATE tblBusFeeSetup SET amount = " & General.DBNum(rtbAmount.Text) & ",trip = " & General.DBText(cboJourneyType.Text) & ",term = " & General.DBText(cboTerm.Text) & ",LocationID = " & General.DBText(LocationID) & _
                         ",LocationName = " & General.DBText(LocationName) & ",BusID = " & General.DBCombo(cboBus) & ",BusName = " & General.DBText(cboBus.Text) & ",AcademicYear = " & General.DBText(cboAcademicYear.Text) & " WHERE id =" & General.DBText(lblFeeID.Text)

                General.ExecuteSQL(strSQL)

                ' Clearing the ID after an update makes the next save an insert unless another row
                ' is picked first.
                lblFeeID.Text = ""
            End If
            Cursor = Cursors.Default

            reloadData()
            Return True

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            Return False

        End Try
    End Function

    ''' <summary>
    ''' Looks up the ID of the residential area whose AreaName equals the given text. With several
    ''' matches the last one read wins. With no match, or on error, it returns 0. intID is a Short,
    ''' so the result is limited to Short range even though the function returns Integer.
    ''' </summary>
    Private Function GetLocationID(ByVal LocationName As String) As Integer
        '-------------------------------------------------------------
        'Purpose: Get location ID
        'Accepts: Location
        'Returns: Location ID
        '-------------------------------------------------------------
        Dim strSql As String
        Dim intID As Short
        Dim dr As SqlDataReader
        Try

            strSql = "SELECT ID FROM tblResidentialArea WHERE AreaName=" & General.DBText(LocationName)

            dr = General.CreateReader(strSql)

            While dr.Read
                intID = General.DBGetInteger(dr("ID"))
            End While

            dr.Close()

            dr = Nothing

            Return intID

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If

            Return 0

        End Try

    End Function

    ''' <summary>
    ''' Lists fees for the academic year and term in the entry controls, oldest id first. ShowFees
    ''' does the same for the Find controls and the radio buttons, newest first; both select lists
    ''' must keep the column names FormatDataGridViewCell uses.
    ''' </summary>
    Private Sub reloadData()
        '-----------------------------------------------------------------------------
        'Purpose: Redisplay the fees entered into database to datagridview
        'Accepts: Nothing
        'Returns: Fees entered
        '-----------------------------------------------------------------------------
        Dim strSql As String
        Dim term As String

        Try
            term = cboTerm.Text

            strSql = "select Trip,BusName,LocationName,amount,term,academicyear,locationid,busid,id FROM tblbusfeesetup WHERE AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Term=" & General.DBText(term) & " ORDER BY id"

            GetData(strSql)

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Builds LocationID and LocationName from the ticked items, putting a comma before each value.
    ''' Ticking "North" (ID 3) and "South" (ID 7) gives ",3,7" and ",North,South"; ticking nothing
    ''' gives empty strings. Each ticked item costs one GetLocationID query, and a name it cannot
    ''' find adds ",0".
    ''' </summary>
    Private Sub GetWhichLoction()
        '-------------------------------------------------------------
        'Purpose: Get location info
        'Accepts: Nothing
        'Returns: Location info
        '-------------------------------------------------------------
        Dim i As Integer
        Try

            LocationID = ""
            LocationName = ""

            For i = 0 To clbLocation.CheckedItems.Count - 1

                ' The comma before every value lets GetStudentFees wrap the stored list in commas
                ' and match whole IDs. After splitting, it also leaves an empty first element,
                ' which CheckLocation skips.
                LocationID = LocationID & "," & Trim(GetLocationID(clbLocation.CheckedItems(i).ToString))

                LocationName = LocationName & "," & RTrim(clbLocation.CheckedItems(i).ToString)

            Next


        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the clicked fee into the entry controls for editing. The bus is selected first, which
    ''' raises cboBus_SelectedIndexChanged and reloads clbLocation for that bus. CheckLocation then
    ''' ticks the fee's locations in that fresh list, so the order of these steps must stay.
    ''' ClearContent is used instead of ClearControlContent so the newly loaded list is not touched.
    ''' </summary>
    Private Sub dgvBusFee_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvBusFee.CellClick
        '-------------------------------------------------------------
        'Purpose Display fee selected
        'Accepts: marked row
        'Returns: Fee selected
        '-------------------------------------------------------------
        If dgvBusFee.CurrentRow.Cells("id").Value.ToString <> "" Then
            lblFeeID.Text = dgvBusFee.CurrentRow.Cells("id").Value.ToString
            cboBus.SelectedIndex = cboBus.Items.IndexOf(CInt(dgvBusFee.CurrentRow.Cells("busid").Value.ToString))
            Delete.Enabled = True
            ClearContent()
            rtbAmount.Text = dgvBusFee.CurrentRow.Cells("amount").Value.ToString
            cboTerm.Text = dgvBusFee.CurrentRow.Cells("term").Value.ToString
            cboAcademicYear.Text = dgvBusFee.CurrentRow.Cells("academicyear").Value.ToString
            cboJourneyType.Text = dgvBusFee.CurrentRow.Cells("Trip").Value.ToString

            'check the location
            CheckLocation()
        End If

    End Sub

    ''' <summary>
    ''' Clearing lblFeeID turns the next save into an insert.
    ''' </summary>
    Private Sub tsbNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbNew.Click
        '-------------------------------------------------------------
        'Purpose: Allow user add new fee
        'Accepts: Nothing
        'Returns: refresh page
        '-------------------------------------------------------------
        Dim termvisible As Boolean
        termvisible = False

        ClearControlContent()
        lblFeeID.Text = ""

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the fee whose id is in lblFeeID, reloads the grid and
    ''' clears both the selection and the ID.
    ''' </summary>
    Private Function DeleteFeeEntry() As Boolean
        '-------------------------------------------------------------
        'Purpose: Delete selected fee from database
        'Accepts: Nothing
        'Returns: 
        '-------------------------------------------------------------

        If MsgBox("Do you really wish to delete the fee?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then

            Dim strSql As String
            strSql = "DELETE FROM tblBusFeeSetup WHERE id = " & General.DBText(lblFeeID.Text)
            General.ExecuteSQL(strSql)

            reloadData()

            dgvBusFee.ClearSelection()

            ' With the ID cleared, a later save inserts rather than targeting the deleted row.
            lblFeeID.Text = ""
            tsbNew.Enabled = False

        Else
            Return False

        End If

    End Function

    ''' <summary>
    ''' Fills cboAcademicYear and cboFindAcademicYear from the distinct years in the Year table,
    ''' then selects the last item of cboAcademicYear. With no years the index becomes -1 and
    ''' nothing is selected. cboFindAcademicYear is left without a selection.
    ''' </summary>
    Private Sub GetAcademicYear()
        '-------------------------------------------------
        'Sub: GetAcademicYear()
        'Purpose: Get academic year
        'Parameters: nil
        'Returns: Nothing
        '-------------------------------------------------
        Dim strsql As String
        Dim drSource As SqlDataReader
        cboAcademicYear.Items.Clear()
        cboFindAcademicYear.Items.Clear()

        strsql = "SELECT DISTINCT academicyear FROM Year"
        drSource = General.CreateReader(strsql)

        While drSource.Read

            cboAcademicYear.Items.Add(drSource("academicyear").ToString)
            cboFindAcademicYear.Items.Add(drSource("academicyear").ToString)

        End While
        drSource.Close()
        drSource = Nothing

        cboAcademicYear.SelectedIndex = cboAcademicYear.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Deletes the fee in lblFeeID after confirmation, then reloads through
    ''' DeleteUpdateDataGridView. Afterwards lblFeeID takes the id of the grid's current row if
    ''' there is one, so a second press targets that row.
    ''' </summary>
    Private Sub Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete.Click
        '-------------------------------------------------------------
        'Purpose: Allow user to delete selected fee from database base
        'Accepts: Nothing
        'Returns: Refresh database
        '-------------------------------------------------------------
        Dim strSql As String

        If lblFeeID.Text <> String.Empty Then
            If MsgBox("Do want to delete the fee selected", MsgBoxStyle.YesNo, "ElneTec") = MsgBoxResult.Yes Then

                strSql = "DELETE tblBusFeeSetup WHERE ID=" & General.DBNum(lblFeeID.Text)

                DeleteUpdateDataGridView(strSql)

                ClearControlContent()

                If dgvBusFee.CurrentRow IsNot Nothing Then
                    lblFeeID.Text = dgvBusFee.CurrentRow.Cells("ID").Value.ToString
                Else
                    lblFeeID.Text = ""
                End If

            End If
        Else
            MsgBox("Select an item  to delete", MsgBoxStyle.OkOnly, "ElneTec")
        End If

    End Sub

    ''' <summary>
    ''' Draws one page per call. DrawDataGridView returns True while rows remain, and setting
    ''' HasMorePages makes the print document raise this event again for the next page. The draw
    ''' call sits outside the Try, so its errors are not logged here.
    ''' </summary>
    Private Sub MyPrintDocument_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles MyPrintDocument.PrintPage
        '-------------------------------------------------------------
        'Purpose:Allow user to to print document
        'Accepts: MyDataGridViewPrinter
        'Returns: Print document
        '-------------------------------------------------------------
        Dim more As Boolean = MyDataGridViewPrinter.DrawDataGridView(e.Graphics)

        Try

            If more Then
                e.HasMorePages = True
            End If

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

        End Try

    End Sub

    ''' <summary>
    ''' Loads the id, amount, term and year from the clicked row header. ClearControlContent unticks
    ''' the locations and clears the journey type, and unlike dgvBusFee_CellClick this handler
    ''' reloads neither the bus nor the locations.
    ''' </summary>
    Private Sub dgvBusFee_RowHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvBusFee.RowHeaderMouseClick
        '-------------------------------------------------------------
        'Purpose: Allow user to click on the datagridview
        'Accepts: Nothing
        'Returns: Datagridview is clickable
        '-------------------------------------------------------------

        lblFeeID.Text = dgvBusFee.CurrentRow.Cells("id").Value.ToString
        Delete.Enabled = True
        ClearControlContent()

        rtbAmount.Text = dgvBusFee.CurrentRow.Cells("amount").Value.ToString
        cboTerm.Text = dgvBusFee.CurrentRow.Cells("term").Value.ToString
        cboAcademicYear.Text = dgvBusFee.CurrentRow.Cells("academicyear").Value.ToString

    End Sub

    ''' <summary>
    ''' Lets through digits, backspace (8) and a single period (46). With "12.5" in the box another
    ''' period is rejected, while "125" still accepts one. Pasted text does not pass through this
    ''' handler.
    ''' </summary>
    Private Sub rtbAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles rtbAmount.KeyPress
        '-------------------------------------------------------------
        'Purpose: Accept only numeric values including '.'
        'Accepts: Nothing
        'Returns: Nothing
        '-------------------------------------------------------------
        If Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            ' allow numeric or backspace
            If Asc(e.KeyChar) = 46 Then
                ' allow period
                If DirectCast(sender, RichTextBox).Text.Contains(".") Then
                    ' check if a period has already been entered
                    ' another not allowed
                    e.Handled = True
                Else
                    ' first time entering a period
                    e.Handled = False
                End If
            Else
                e.Handled = False
            End If
        Else
            ' reject all other key board inputs
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Shows frmViewFees modally, then refreshes the grid from the Find controls once it closes.
    ''' </summary>
    Private Sub tsbViewFees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Purpose: Allow user to view the available fees
        'Accepts: Nothing
        'Returns: Get the view fees form
        '----------------------------------------------------

        frmViewFees.ShowDialog()
        ShowFees()

    End Sub

    ''' <summary>
    ''' Lists fees for the Find academic year and the term of the checked radio button, newest id
    ''' first. Trip holds that term label, and the trip column itself is not filtered. If no button
    ''' is checked, Trip is never assigned and reaches General.DBText as Nothing.
    ''' </summary>
    Private Sub ShowFees()
        'Purpose: Allow user to view the available fees
        'Accepts: Nothing
        'Returns: Fees of the selected term and academic year
        '----------------------------------------------------
        Dim Trip As String
        If rdoFirst.Checked = True Then
            Trip = "FIRST TERM"
        End If

        If rdoSecond.Checked = True Then
            Trip = "SECOND TERM"
        End If

        If rdoThird.Checked = True Then
            Trip = "THIRD TERM"
        End If

        Dim strSql As String
        strSql = "select Trip,BusName,LocationName,amount,term,academicyear,locationid,busid,id FROM tblbusfeesetup WHERE AcademicYear=" & General.DBText(cboFindAcademicYear.Text) & " AND Term=" & General.DBText(Trip) & " ORDER BY id DESC"

        GetData(strSql)

    End Sub

    ''' <summary>
    ''' Choosing another year in the Find list reloads the grid at once.
    ''' </summary>
    Private Sub cboFindAcademicYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFindAcademicYear.SelectedIndexChanged
        '-------------------------------------------------------------
        'Purpose: Redisplay the fees entered into database to datagridview
        'Accepts: Nothing
        'Returns: Fees entered
        '-------------------------------------------------------------
        ShowFees()
    End Sub

    ''' <summary>
    ''' A change of term raises CheckedChanged on both the button being unchecked and the one being
    ''' checked, so ShowFees can run twice per switch.
    ''' </summary>
    Private Sub rdoFirst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFirst.CheckedChanged
        '-------------------------------------------------------------
        'Purpose: Redisplay the fees entered into database to datagridview
        'Accepts: Nothing
        'Returns: Fees entered
        '-------------------------------------------------------------
        ShowFees()
    End Sub

    Private Sub rdoSecond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSecond.CheckedChanged
        '-------------------------------------------------------------
        'Purpose: Redisplay the fees entered into database to datagridview
        'Accepts: Nothing
        'Returns: Fees entered
        '-------------------------------------------------------------
        ShowFees()
    End Sub


    Private Sub rdoThird_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoThird.CheckedChanged
        '-------------------------------------------------------------
        'Purpose: Redisplay the fees entered into database to datagridview
        'Accepts: Nothing
        'Returns: Fees entered
        '-------------------------------------------------------------
        ShowFees()
    End Sub

    ''' <summary>
    ''' Runs the billing chain after confirmation. The calls must stay in this order, because each
    ''' one relies on the arrays or TermText left by the one before it.
    ''' </summary>
    Private Sub tsbApplyBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbApplyBill.Click
        '-------------------------------------------------------------
        'Purpose: Apply fees entered to all students on that particular trip
        'Accepts: Nothing
        'Returns: Applied bill to all students
        '-------------------------------------------------------------
        If MsgBoxResult.Yes = MsgBox("Do you really want to apply the fees to students on the bus below", MsgBoxStyle.YesNo, "ElneTec") Then
            ArrayCount()
            GetStudentBus()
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

    Private Sub tsbClone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClone.Click
    End Sub

    ''' <summary>
    ''' Shows frmCloneFee modally and, if its ValDat is True, inserts one tblBusFeeSetup row per
    ''' grid row for the target term and academic year chosen there. Rows are inserted only while
    ''' lblFeeID is empty. The chosen term becomes three flags, t1 to t3, stored as the strings
    ''' "True" or "False" because the Boolean results are converted to String. Errors are logged and
    ''' return False.
    ''' </summary>
    Private Function Clone() As Boolean
        '-------------------------------------------------------------
        'Purpose: Clone the listed fees into another academic year
        'Accepts: Nothing
        'Returns: Boolean
        '-------------------------------------------------------------
        'Display the clone form
        frmCloneFee.ShowDialog()

        ' Leaving without a value returns the Boolean default False when the clone dialog does not
        ' report valid data.
        If frmCloneFee.ValDat <> True Then Exit Function

        Dim strSql As String
        'For each row in the data grid view, check conditions and
        'insert accordingly.
        Try

            For i As Integer = 0 To dgvBusFee.Rows.Count - 1

                ' IIf evaluates both branches, so each cell's Value is read whether or not it is
                ' empty, and an empty value is replaced by "".
                Dim feecode As String = IIf(dgvBusFee.Rows(i).Cells("feecode").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("feecode").Value)
                Dim feename As String = IIf(dgvBusFee.Rows(i).Cells("fee_name").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("fee_name").Value)

                Dim t1 As String = IIf(frmCloneFee.cboTerm.Text = "FIRST TERM", True, False)
                Dim t2 As String = IIf(frmCloneFee.cboTerm.Text = "SECOND TERM", True, False)
                Dim t3 As String = IIf(frmCloneFee.cboTerm.Text = "THIRD TERM", True, False)

                Dim isfemale As String = IIf(dgvBusFee.Rows(i).Cells("Female").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("Female").Value)
                Dim ismale As String = IIf(dgvBusFee.Rows(i).Cells("Male").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("Male").Value)
                Dim isdaystudent As String = IIf(dgvBusFee.Rows(i).Cells("DayStudent").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("DayStudent").Value)
                Dim isboarding As String = IIf(dgvBusFee.Rows(i).Cells("Boarding").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("Boarding").Value)
                Dim amount As String = IIf(dgvBusFee.Rows(i).Cells("amount").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("amount").Value)
                Dim isforeign As String = IIf(dgvBusFee.Rows(i).Cells("InternationalStudent").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("InternationalStudent").Value)
                Dim isshow As String = IIf(dgvBusFee.Rows(i).Cells("isshow").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("isshow").Value)
                Dim islocal As String = IIf(dgvBusFee.Rows(i).Cells("LocalStudent").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("LocalStudent").Value)
                Dim ay As String = frmCloneFee.cboToAcademicYrs.Text
                Dim feetype As String = IIf(dgvBusFee.Rows(i).Cells("feetype").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("feetype").Value)
                Dim fid As String = IIf(dgvBusFee.Rows(i).Cells("formid").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("formid").Value)
                Dim form As String = IIf(dgvBusFee.Rows(i).Cells("form").Value.ToString() = String.Empty, "", dgvBusFee.Rows(i).Cells("form").Value)

                If lblFeeID.Text = String.Empty Then '-- means is a new item

                    strSql = "INSERT INTO tblBusFeeSetup (fee_name,amount,feetype,term1,term2,term3,Female,Male,DayStudent,Boarding,isshow,InternationalStudent,LocalStudent,Form,formID,AcademicYear,feecode) VALUES (" _
                             & General.DBText(feename) & "," & General.DBText(amount) & "," & General.DBText(feetype) & "," _
                             & General.DBText(t1) & "," & General.DBText(t2) & "," & General.DBText(t3) & "," _
                             & General.DBText(isfemale) & "," & General.DBText(ismale) & "," & General.DBText(isdaystudent) & "," & General.DBText(isboarding) & "," & General.DBText(isshow) & "," & General.DBText(isforeign) & "," & General.DBText(islocal) & "," & General.DBText(form) & "," & General.DBText(fid) & "," & General.DBText(ay) & "," & General.DBText(feecode) & ")"

                    General.ExecuteSQLReturn(strSql)

                End If

            Next

            Cursor = Cursors.Default

            reloadData()

            MsgBox("Bill successfully clone", MsgBoxStyle.Information, "ElneTec")

            Return True

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"

            General.SendEmail(message)

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Unticks every location in the list.
    ''' </summary>
    Private Sub lbkUncheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbkUncheckAll.LinkClicked
        '-------------------------------------------------------------
        'Purpose: Uncheck all locations
        'Accepts: Nothing
        'Returns: Nothing
        '-------------------------------------------------------------
        Dim blnval As Boolean = False
        UncheckAllLocations(blnval)

    End Sub

    ''' <summary>
    ''' Ticks every location in the list.
    ''' </summary>
    Private Sub lbCheckAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbCheckAll.LinkClicked
        '-------------------------------------------------------------
        'Purpose: Check all locations listed
        'Accepts: Nothing
        'Returns: Nothing
        '-------------------------------------------------------------
        Dim blnval As Boolean = True
        UncheckAllLocations(blnval)

    End Sub

    ''' <summary>
    ''' Ticks the locations stored in the current row's LocationID. ",3,7" splits into "", "3" and
    ''' "7"; the empty first element from the leading comma is skipped, and each number is looked up
    ''' in clbLocation through IndexOf. An ID with no matching item gives index -1, and
    ''' SetItemChecked then throws ArgumentOutOfRangeException, which nothing here catches.
    ''' </summary>
    Private Sub CheckLocation()
        '-------------------------------------------------------------
        'Purpose: Check the locations of the selected fee
        'Accepts: Nothing
        'Returns: Nothing
        '-------------------------------------------------------------
        Dim blnval As Boolean = False
        UncheckAllLocations(blnval)

        Dim strLocationIDs As String = dgvBusFee.CurrentRow.Cells("LocationID").Value.ToString

        Dim strArray As Array = strLocationIDs.Split(CType(",", Char))

        For i As Integer = 0 To strArray.Length - 1
            If strArray(i) <> String.Empty Then
                clbLocation.SetItemChecked(clbLocation.Items.IndexOf(CInt(strArray(i))), True)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Any change of bus, including the one made by dgvBusFee_CellClick, reloads the location list
    ''' and so drops every existing tick.
    ''' </summary>
    Private Sub cboBus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBus.SelectedIndexChanged
        '-------------------------------------------------------------
        'Purpose: Get location based on selected bus
        'Accepts: Nothing
        'Returns: Nothing
        '-------------------------------------------------------------

        GetLocation()

    End Sub

    ''' <summary>
    ''' Refills clbLocation, in alphabetical order, with the areas linked to the selected bus
    ''' through tblBusLocation, each item carrying its area id. The list is cleared first and there
    ''' is no error handling, so a failed query leaves it empty and passes the exception to the
    ''' caller.
    ''' </summary>
    Private Sub GetLocation()
        '-------------------------------------------------------------
        'Purpose: Get location for selected bus
        'Accepts:
        'Returns:
        '-------------------------------------------------------------
        clbLocation.Items.Clear()

        Dim strSql As String
        strSql = "SELECT id,areaname FROM tblResidentialArea INNER JOIN tblBusLocation ON tblBusLocation.location=tblResidentialArea.id WHERE bus=" & General.DBCombo(cboBus) & " ORDER BY areaname ASC"

        Dim dr As SqlDataReader
        dr = General.CreateReader(strSql)

        While dr.Read
            clbLocation.Items.Add(New ListItemData(dr("areaname"), dr("id")))
        End While

        dr.Close()

        dr = Nothing

    End Sub

    ''' <summary>
    ''' Image cell whose new-row value is the add icon, so the blank row at the bottom of dgvBusFee
    ''' shows add while data rows show the column's delete image.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class

End Class

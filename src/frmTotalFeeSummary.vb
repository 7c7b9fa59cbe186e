' Builds a per-fee summary of amounts billed to students for one term and academic year,
' optionally limited to one class, and shows it in a grid with a grand total. The report button
' runs a fixed sequence. Term flags come from the term combo. A count of matching Otherfees rows
' sizes StudentBillArray, and distinct fee names fill its first column. Thirty-one near-identical
' methods then each sum one row's fee across the Col1..Col30 slot pairs of tblStudentBill, writing
' the result to a Fee field and the array's second column. The grid is filled from the array, the
' grand total is the sum of the Fee fields, and those fields are reset; a second button copies the
' grid into tblPrintFeeSummary inside a transaction and opens the report viewer. Option Compare
' Text makes every = and <> string test in this file case-insensitive.
Option Compare Text

''' <summary>
''' Form state lives in class fields shared by the handlers and helpers. The grid keeps the last
''' report until the next click on btnPrintReport rebuilds it, and printing reads that grid rather
''' than recomputing anything.
''' </summary>
Public Class frmTotalFeeSummary
    ''' <summary>
    ''' Shared logger; each Catch block in this form writes the exception message and stack trace
    ''' through it with the category "Error".
    ''' </summary>
    Private el As New ErrorLogger
    ''' <summary>
    ''' Two-column table where column 0 holds a fee name and column 1 its summed amount. It starts
    ''' as a one-row placeholder and is replaced by ArrayCount on every report run. Rows whose
    ''' column 0 is still Nothing are skipped both by the total methods and by DisplayTotalFees.
    ''' </summary>
    Dim StudentBillArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' At most one of these three flags is True, and only when cboTerm shows one of the three term
    ''' names; any other text leaves all three False. They are concatenated into SQL, where VB
    ''' renders a Boolean as the text True or False, so FIRST TERM produces term1='True' AND
    ''' term2='False' AND term3='False'.
    ''' </summary>
    Dim Term1 As Boolean
    Dim Term2 As Boolean
    Dim Term3 As Boolean
    ''' <summary>
    ''' Row count returned by ArrayCount. It sizes StudentBillArray to IntCounter+1 rows and gates
    ''' each GetBillItemTotalN, which runs only when IntCounter &gt;= N (&gt;= 1 for row 0).
    ''' Example: a count of 4 gives rows 0 to 4, and totals 0 through 4 pass their guards, but row 4
    ''' stays empty because at most four names are read.
    ''' </summary>
    Dim IntCounter As Short

    ''' <summary>
    ''' Running totals, one per array row, so FeeN collects the amount for StudentBillArray row N.
    ''' Most total methods add into their field with +=, so the fields must be zero when a run
    ''' starts. ClearFees resets them after each report, and SumTotalFees adds all thirty-one for
    ''' the grand total.
    ''' </summary>
    Dim Fee0 As Decimal
    Dim Fee1 As Decimal
    Dim Fee2 As Decimal
    Dim Fee3 As Decimal
    Dim Fee4 As Decimal
    Dim Fee5 As Decimal
    Dim Fee6 As Decimal
    Dim Fee7 As Decimal
    Dim Fee8 As Decimal
    Dim Fee9 As Decimal
    Dim Fee10 As Decimal
    Dim Fee11 As Decimal
    Dim Fee12 As Decimal
    Dim Fee13 As Decimal
    Dim Fee14 As Decimal
    Dim Fee15 As Decimal
    Dim Fee16 As Decimal
    Dim Fee17 As Decimal
    Dim Fee18 As Decimal
    Dim Fee19 As Decimal
    Dim Fee20 As Decimal
    Dim Fee21 As Decimal
    Dim Fee22 As Decimal
    Dim Fee23 As Decimal
    Dim Fee24 As Decimal
    Dim Fee25 As Decimal
    Dim Fee26 As Decimal
    Dim Fee27 As Decimal
    Dim Fee28 As Decimal
    Dim Fee29 As Decimal
    Dim Fee30 As Decimal

    ''' <summary>
    ''' Applies the shared icon and theme colour, then loads the academic-year and class combos from
    ''' the database. Neither list depends on the other.
    ''' </summary>
    Private Sub frmTotalFeeSummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = Theme
        GetAcademicYear()
        GetClass()
    End Sub
    ''' <summary>
    ''' Fills cboClass with each class marked ISSHOW='Yes', sorted by name, leaving out the single
    ''' ClassID 233. There is no Try here, so a database error propagates to the Load handler.
    ''' </summary>
    Private Sub GetClass()
        Dim SQL As String
        Dim dr As SqlClient.SqlDataReader
        SQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        dr = CreateReader(SQL)
        Do While dr.Read
            ' Each item pairs the displayed class name with its numeric id through ListItemData.
            ' CInt means a classID that cannot convert to an integer throws.
            cboClass.Items.Add(New ListItemData(dr.Item("classname"), CInt(dr.Item("classID"))))
        Loop
        dr.Close()
        dr = Nothing

    End Sub

    ''' <summary>
    ''' Counts the Otherfees rows that match the chosen term and year and are shown, then replaces
    ''' StudentBillArray with a fresh (IntCounter+1) by 2 array. This discards the names and totals
    ''' from the previous run. It reads Term1..Term3, so GetTermInformation must run first, as
    ''' btnPrintReport_Click does.
    ''' </summary>
    Private Sub ArrayCount()
        Try
            Dim SQL As String
            'Count total fees for that term
            Dim rd1 As SqlClient.SqlDataReader
            Me.Cursor = Cursors.WaitCursor
            ' Count(*) counts rows, not distinct fee names, so the array can have more rows than
            ' GetBillItems later fills. Those extra rows stay Nothing and are skipped downstream.
            ' The year text goes through DBText before being concatenated.
            SQL = "SELECT Count(*) As IntCounter From Otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Isshow='Yes'"
            rd1 = CreateReader(SQL)
            Do While rd1.Read
                ' A COUNT query returns exactly one row, so this loop body runs once; the text
                ' result is converted implicitly to Short.
                IntCounter = (rd1.Item("IntCounter").ToString)
            Loop
            rd1.Close()
            rd1 = Nothing
            ' VB array bounds are upper indices, so (IntCounter, 1) gives IntCounter+1 rows and
            ' two columns. For example, a count of 5 gives rows 0 to 5, each with a name column
            ' and a total column.
            StudentBillArray = New Object(IntCounter, 1) {}
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the term combo text to the three flags. Under Option Compare Text, first term also
    ''' matches FIRST TERM. Empty or unrecognised text sets all three to False, and the Otherfees
    ''' queries then match only rows whose three flags are all stored as False.
    ''' </summary>
    Private Sub GetTermInformation()
        If cboTerm.Text = "FIRST TERM" Then
            Term1 = True
        Else
            Term1 = False
        End If
        If cboTerm.Text = "SECOND TERM" Then
            Term2 = True
        Else
            Term2 = False
        End If
        If cboTerm.Text = "THIRD TERM" Then
            Term3 = True
        Else
            Term3 = False
        End If
    End Sub
    ''' <summary>
    ''' Fills column 0 of StudentBillArray with the distinct fee names for the term and year, in
    ''' alphabetical order and starting at row 0. It writes into the array that ArrayCount created,
    ''' so it must run after ArrayCount. It recomputes the term flags itself, so its filter matches
    ''' ArrayCount's as long as the combo has not changed in between.
    ''' </summary>
    Private Sub GetBillItems()

        Dim SQL As String
        Dim rs As SqlClient.SqlDataReader
        Try
            GetTermInformation()
            Me.Cursor = Cursors.WaitCursor
            'Get Bill Items into an Array
            SQL = "SELECT DISTINCT fee_name FROM Otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND AcademicYear=" & DBText(cboAcademicYear.Text) & " AND Isshow='Yes' ORDER BY fee_name"
            rs = CreateReader(SQL)
            ' i starts at 0 by default, so the first name lands in row 0. Distinct names cannot
            ' outnumber the rows counted by the same filter, so i stays within the array that
            ' ArrayCount sized.
            Dim i As Integer
            Do While rs.Read
                ' The field passes through DBGetText before storage. Under VB late-bound
                ' comparison, an empty string stored here also counts as Nothing in the later <>
                ' Nothing tests.
                StudentBillArray(i, 0) = DBGetText(rs.Item("fee_name"))
                i += 1
            Loop
            rs.Close()
            rs = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
     
    End Sub
    ''' <summary>
    ''' Totals the fee named in row 0. A bill row can hold a fee in any of thirty slot pairs, where
    ''' ColNameN holds the name and ColN the amount, so one SUM query runs per slot and the thirty
    ''' results are added into Fee0. Example: if the fee sits in ColName3 on bills whose Col3 sums
    ''' to 500 and in ColName7 on others whose Col7 sums to 200, Fee0 ends at 700. With a count of
    ''' zero no names exist, and the guard skips the work.
    ''' </summary>
    Private Sub GetBillItemTotal0()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 1 Then
                ' Rows that GetBillItems did not reach are Nothing, and a late-bound comparison
                ' also treats an empty string as equal to Nothing. Such rows are skipped and their
                ' column 1 stays unset.
                If StudentBillArray(0, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        ' For slot i, sqlIN names the amount column and sqlNewTotal names the
                        ' matching name column; for example, i = 12 gives Col12 and ColName12.
                        ' These column names are built into the SQL text itself, while the values
                        ' go through DBText.
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        ' With chkAll unchecked, the query adds a Class filter built by DBCombo
                        ' from cboClass; with it checked, every class for the term and year is
                        ' summed. Term is matched against the combo text itself, not against the
                        ' Boolean flags used for Otherfees.
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(0, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(0, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            ' SUM over no matching rows yields NULL, meaning no bill carries this
                            ' fee in that slot for the filter. The test skips it, so that slot
                            ' adds nothing.
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                ' This is += on a class field, so any value left from an earlier
                                ' run would be added to. That is why btnPrintReport_Click calls
                                ' ClearFees once the grid is built.
                                Fee0 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        ' Each slot opens and closes its own reader, so one fee costs thirty
                        ' queries and a full run of thirty-one fees costs up to 930.
                        rs.Close()
                        rs = Nothing
                    Next i
                    ' Written to column 1 only after all thirty slots are summed; an exception
                    ' jumps to the Catch before this line, leaving column 1 unset for this row.
                    StudentBillArray(0, 1) = Fee0
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Same thirty-slot total as GetBillItemTotal0, here for row 1 into Fee1. Its guard is also
    ''' IntCounter &gt;= 1: with a count of 1 the array has rows 0 and 1, but only one name is read,
    ''' so row 1 is empty and the Nothing test skips it.
    ''' </summary>
    Private Sub GetBillItemTotal1()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 1 Then
                If StudentBillArray(1, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(1, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(1, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            ' A NULL sum for a slot is ignored rather than converted, so Fee1 only
                            ' ever grows by real totals.
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee1 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    ' Column 1 is what the grid shows and Fee1 is what SumTotalFees adds; after a
                    ' successful run both hold the same amount.
                    StudentBillArray(1, 1) = Fee1
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 2 into Fee2 with the thirty slot queries. The guard IntCounter &gt;= 2 ensures
    ''' row 2 exists, since the array's highest row index equals IntCounter.
    ''' </summary>
    Private Sub GetBillItemTotal2()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 2 Then
                If StudentBillArray(2, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(2, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(2, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee2 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    ' Fee2 feeds the grand total, and the array copy feeds the per-fee line in the
                    ' grid.
                    StudentBillArray(2, 1) = Fee2
                End If

            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 3 into Fee3. Example: with IntCounter = 3 the array has rows 0 to 3, and at most
    ''' three names fill rows 0 to 2, so this method passes the guard, finds row 3 empty and sums
    ''' nothing.
    ''' </summary>
    Private Sub GetBillItemTotal3()

        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 3 Then
                If StudentBillArray(3, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        ' chkAll is read on each slot iteration. No other code runs between
                        ' iterations on the UI thread, so all thirty slots use the same filter.
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(3, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(3, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee3 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    StudentBillArray(3, 1) = Fee3
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 4 into Fee4. Queries run only when row 4 holds a name, which takes at least five
    ''' distinct fee names for the term and year.
    ''' </summary>
    Private Sub GetBillItemTotal4()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 4 Then
                If StudentBillArray(4, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(4, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(4, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        ' CreateReader supplies an open reader for each query, and the reader is
                        ' closed before the next slot opens another.
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee4 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    StudentBillArray(4, 1) = Fee4
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 5 into Fee5. Each non-null slot sum is converted by DBGetDecimal and added, so
    ''' Fee5 is a Decimal sum of up to thirty partial sums.
    ''' </summary>
    Private Sub GetBillItemTotal5()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 5 Then
                If StudentBillArray(5, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(5, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(5, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee5 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    StudentBillArray(5, 1) = Fee5
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 6 into Fee6. When the class filter is used it depends on cboClass having a
    ''' selection, which ValidateFormData checks before any of these methods run.
    ''' </summary>
    Private Sub GetBillItemTotal6()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 6 Then
                If StudentBillArray(6, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(6, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(6, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee6 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    StudentBillArray(6, 1) = Fee6
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 7 into Fee7. A fee that appears in no slot for the filter still ends with 0 in
    ''' column 1, so it gets a grid line showing zero.
    ''' </summary>
    Private Sub GetBillItemTotal7()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 7 Then
                If StudentBillArray(7, 0) <> Nothing Then
                    For i As Integer = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(7, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(7, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee7 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next i
                    StudentBillArray(7, 1) = Fee7
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 8 into Fee8. From here on, the loop variable is declared at method level rather
    ''' than in the For header; the loop runs the same thirty slots.
    ''' </summary>
    Private Sub GetBillItemTotal8()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 8 Then
                If StudentBillArray(8, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(8, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(8, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee8 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(8, 1) = Fee8
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 9 into Fee9. The names are stored alphabetically, so this method handles the
    ''' tenth name in that order.
    ''' </summary>
    Private Sub GetBillItemTotal9()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 9 Then
                If StudentBillArray(9, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(9, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(9, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee9 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(9, 1) = Fee9
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 10 into Fee10; the queries run only when IntCounter is at least 10 and row 10
    ''' holds a name.
    ''' </summary>
    Private Sub GetBillItemTotal10()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer

        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 10 Then
                If StudentBillArray(10, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(10, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(10, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee10 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(10, 1) = Fee10
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 11 into Fee11. The SQL here differs from the neighbouring methods only in the row
    ''' index, so a change to the query shape has to be repeated in all thirty-one methods to keep
    ''' the totals consistent.
    ''' </summary>
    Private Sub GetBillItemTotal11()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 11 Then
                If StudentBillArray(11, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(11, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(11, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee11 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(11, 1) = Fee11
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 12 into Fee12. Example query for slot 5 with chkAll checked: SELECT SUM(Col5) AS
    ''' Total1 FROM tblStudentBill WHERE Term=&lt;term&gt; AND ColName5=&lt;fee&gt; AND
    ''' AcademicYear=&lt;year&gt;, where each value is rendered by DBText.
    ''' </summary>
    Private Sub GetBillItemTotal12()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 12 Then
                If StudentBillArray(12, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(12, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(12, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee12 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(12, 1) = Fee12
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 13 into Fee13. The alias Total1 is shared by every slot query and is the only
    ''' field read from the reader.
    ''' </summary>
    Private Sub GetBillItemTotal13()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 13 Then
                If StudentBillArray(13, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(13, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(13, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee13 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(13, 1) = Fee13
                End If
            End If

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 14 into Fee14. If CreateReader or Read throws, the Catch closes any reader still
    ''' held in rs before logging.
    ''' </summary>
    Private Sub GetBillItemTotal14()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 14 Then
                If StudentBillArray(14, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(14, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(14, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee14 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(14, 1) = Fee14
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 15 into Fee15. Each total method sets the wait cursor on entry and restores the
    ''' default on exit, so the cursor changes back between fees during a report run.
    ''' </summary>
    Private Sub GetBillItemTotal15()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 15 Then
                If StudentBillArray(15, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(15, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(15, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee15 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(15, 1) = Fee15
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 16 into Fee16. With chkAll checked, the class combo is not consulted even if an
    ''' item is still selected in it.
    ''' </summary>
    Private Sub GetBillItemTotal16()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 16 Then
                If StudentBillArray(16, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(16, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(16, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee16 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(16, 1) = Fee16
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 17 into Fee17. Amounts always come from tblStudentBill; Otherfees only supplies
    ''' the names to look for in the ColName columns.
    ''' </summary>
    Private Sub GetBillItemTotal17()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 17 Then
                If StudentBillArray(17, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(17, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(17, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee17 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(17, 1) = Fee17
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 18 into Fee18. The name match in the WHERE clause is performed by the database,
    ''' so its collation, not Option Compare Text, decides whether case matters.
    ''' </summary>
    Private Sub GetBillItemTotal18()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 18 Then
                If StudentBillArray(18, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(18, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(18, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee18 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(18, 1) = Fee18
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 19 into Fee19. A name from Otherfees that does not match any stored ColName value
    ''' under the filter produces NULL in every slot and a total of zero.
    ''' </summary>
    Private Sub GetBillItemTotal19()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 19 Then
                If StudentBillArray(19, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(19, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(19, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee19 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(19, 1) = Fee19
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 20 into Fee20. The guard reads IntCounter as set by ArrayCount earlier in the
    ''' same click; apart from that, the method's inputs are the form controls and row 20's name.
    ''' </summary>
    Private Sub GetBillItemTotal20()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 20 Then
                If StudentBillArray(20, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(20, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(20, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee20 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(20, 1) = Fee20
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 21 into Fee21. If one bill row lists the same fee in two different slots, both
    ''' slots' amounts are counted, because each slot is summed and added separately.
    ''' </summary>
    Private Sub GetBillItemTotal21()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 21 Then
                If StudentBillArray(21, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(21, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(21, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee21 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(21, 1) = Fee21
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 22 into Fee22. Example: IntCounter = 22 gives rows 0 to 22, and the names fill at
    ''' most rows 0 to 21, so this row is empty and skipped.
    ''' </summary>
    Private Sub GetBillItemTotal22()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 22 Then
                If StudentBillArray(22, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(22, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(22, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee22 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(22, 1) = Fee22
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 23 into Fee23. DBGetDecimal is reached only after the DBNull test, so it only
    ''' ever receives non-null sums.
    ''' </summary>
    Private Sub GetBillItemTotal23()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 23 Then
                If StudentBillArray(23, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(23, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(23, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee23 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(23, 1) = Fee23
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 24 into Fee24. When IntCounter is below 24 the array has no row 24 at all, so the
    ''' guard also keeps the Nothing test from indexing outside the array.
    ''' </summary>
    Private Sub GetBillItemTotal24()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 24 Then
                If StudentBillArray(24, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(24, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(24, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee24 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(24, 1) = Fee24
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 25 into Fee25. Each total method writes only its own row and its own field, so
    ''' the order of these calls has no effect on the results.
    ''' </summary>
    Private Sub GetBillItemTotal25()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 25 Then
                If StudentBillArray(25, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(25, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(25, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee25 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(25, 1) = Fee25
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 26 into Fee26. rs is declared outside the Try, so the Catch can see it and close
    ''' a reader that is still open.
    ''' </summary>
    Private Sub GetBillItemTotal26()

        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 26 Then
                If StudentBillArray(26, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(26, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(26, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee26 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(26, 1) = Fee26
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 27 into a local FeesTotal27, which starts at zero on every call, then copies the
    ''' result to Fee27 and column 1. This total does not depend on ClearFees having run, but Fee27
    ''' is assigned only when row 27 holds a name.
    ''' </summary>
    Private Sub GetBillItemTotal27()

        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Dim FeesTotal27 As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 27 Then
                If StudentBillArray(27, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(27, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(27, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                FeesTotal27 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    ' Fee27 still feeds SumTotalFees, so this copy is what brings the fee into the
                    ' grand total.
                    Fee27 = FeesTotal27
                    StudentBillArray(27, 1) = FeesTotal27
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 28 with the same local-accumulator pattern as row 27: FeesTotal28 restarts at
    ''' zero on each call and is copied into Fee28 and column 1 after all slots are summed.
    ''' </summary>
    Private Sub GetBillItemTotal28()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Dim FeesTotal28 As Decimal
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 28 Then
                If StudentBillArray(28, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(28, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(28, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                FeesTotal28 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    ' Without this copy, the grid would show the fee's amount while the
                    ' grand-total row left it out.
                    Fee28 = FeesTotal28
                    StudentBillArray(28, 1) = FeesTotal28
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 29 into Fee29, accumulating directly into the class field again, so it relies on
    ''' ClearFees from the previous run.
    ''' </summary>
    Private Sub GetBillItemTotal29()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 29 Then
                If StudentBillArray(29, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(29, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(29, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee29 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(29, 1) = Fee29
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Totals row 30 into Fee30, the highest row any method handles. It needs IntCounter &gt;= 30
    ''' and a name in row 30, which takes thirty-one distinct fee names.
    ''' </summary>
    Private Sub GetBillItemTotal30()
        Dim SQL As String
        Dim sqlNewTotal As String
        Dim sqlIN As String
        Dim rs As SqlClient.SqlDataReader
        Dim i As Integer
        Try
            Me.Cursor = Cursors.WaitCursor
            'Get Total of Each Bill Items in an Array Col1
            If IntCounter >= 30 Then
                If StudentBillArray(30, 0) <> Nothing Then
                    For i = 1 To 30
                        sqlIN = "Col" & i
                        sqlNewTotal = "ColName" & i
                        If chkAll.Checked = False Then
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(30, 0)) & " AND Class=" & DBCombo(cboClass) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        Else
                            SQL = "SELECT SUM(" & sqlIN & ") AS Total1 FROM tblStudentBill WHERE Term=" & DBText(cboTerm.Text) & " AND " & sqlNewTotal & "=" & DBText(StudentBillArray(30, 0)) & " AND AcademicYear=" & DBText(cboAcademicYear.Text)
                        End If
                        rs = CreateReader(SQL)
                        Do While rs.Read
                            If Not rs.Item("Total1") Is DBNull.Value Then
                                Fee30 += DBGetDecimal(rs.Item("Total1"))
                            End If
                        Loop
                        rs.Close()
                        rs = Nothing
                    Next
                    StudentBillArray(30, 1) = Fee30
                End If
            End If
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rs IsNot Nothing Then
                rs.Close()
                rs = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
        End Try
    End Sub
    ''' <summary>
    ''' Clears and refills cboAcademicYear from the Year table, newest id first. DISTINCT applies to
    ''' the (academicyear, id) pair, so a year with several ids can come back several times. Year1
    ''' remembers the last text added, and a row is dropped only when it repeats the year directly
    ''' before it.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim SQL As String
        Dim dr As SqlClient.SqlDataReader
        Dim Year1 As String

        Try
            cboAcademicYear.Items.Clear()
            SQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            dr = CreateReader(SQL)
            Do While dr.Read
                ' Year1 starts as Nothing, which compares equal to an empty string, so the first
                ' non-empty year is always added. Under Option Compare Text the repeat test
                ' ignores case.
                If Year1 <> dr.Item("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(dr.Item("academicyear"), CInt(dr.Item("id"))))
                    Year1 = dr.Item("academicyear").ToString
                End If

            Loop
            dr.Close()
            dr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds dgvFeeBreakDown from StudentBillArray: one line per named fee, numbered from 1 in
    ''' array order, followed by a total line whose amount comes from SumTotalFees. It must run
    ''' before ClearFees, because the grand total is read from the Fee fields rather than from the
    ''' array.
    ''' </summary>
    Private Function DisplayTotalFees() As Boolean
        Try
            dgvFeeBreakDown.Rows.Clear()
            Dim iCounter As Integer = 1
            Dim rwNew As DataGridViewRow
            ' GetUpperBound(0) equals IntCounter, so the loop covers every row, including trailing
            ' empty rows, which the Nothing test filters out.
            For i As Integer = 0 To StudentBillArray.GetUpperBound(0)
                If StudentBillArray(i, 0) <> Nothing Then
                    rwNew = New DataGridViewRow()
                    rwNew.CreateCells(dgvFeeBreakDown)
                    With rwNew
                        ' iCounter advances only for rows actually shown, so the numbering has no
                        ' gaps when array rows are skipped.
                        .Cells(0).Value = iCounter
                        .Cells(1).Value = StudentBillArray(i, 0)
                        ' FormatNumber turns the amount into text using the regional settings'
                        ' decimal places and digit grouping; the grid stores that text, not the
                        ' Decimal.
                        .Cells(2).Value = FormatNumber(StudentBillArray(i, 1))
                    End With
                    iCounter += 1
                    dgvFeeBreakDown.Rows.Add(rwNew)
                End If
            Next
            ' The total line leaves the number cell empty and puts TOTAL FEES CHARGED in the name
            ' cell. Because its name cell is set, SaveFormDataForPrint copies it like any other
            ' line.
            rwNew = New DataGridViewRow()
            rwNew.CreateCells(dgvFeeBreakDown)
            With rwNew
                .Cells(0).Value = ""
                .Cells(1).Value = "TOTAL FEES CHARGED"
                .Cells(2).Value = FormatNumber(SumTotalFees())
                .Cells(2).Style.ForeColor = Color.Blue
            End With
            dgvFeeBreakDown.Rows.Add(rwNew)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Checks, in order, that a term is selected, then an academic year, then a class unless all
    ''' classes are requested. On the first gap it shows a message, focuses that combo and returns
    ''' False, so the report is not built.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        If (cboTerm.SelectedIndex = -1) Then
            MsgBox("Select Term", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Return False
        End If
        If (cboAcademicYear.SelectedIndex = -1) Then
            MsgBox("Select Academic Year", MsgBoxStyle.Exclamation, "ElneTec")
            cboAcademicYear.Focus()
            Return False
        End If
        If chkAll.Checked = False Then
            If (cboClass.SelectedIndex = -1) Then
                MsgBox("Select Class", MsgBoxStyle.Exclamation, "ElneTec")
                cboClass.Focus()
                Return False
            End If
        End If

        Return True
    End Function
    ''' <summary>
    ''' Builds the report in a fixed order. Validation comes first, then the term flags, then
    ''' ArrayCount to create a fresh array, GetBillItems to fill the names, the thirty-one totals,
    ''' the display and finally ClearFees. ArrayCount must precede GetBillItems because GetBillItems
    ''' writes into the array ArrayCount creates, and DisplayTotalFees must precede ClearFees
    ''' because the total line reads the Fee fields.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click
        If ValidateFormData() = False Then Return
        ' Flags are set here because ArrayCount reads them; GetBillItems sets them again on its
        ' own.
        GetTermInformation()
        'Count TotalBilledItems in DB
        ArrayCount()
        'Get Bill Items into an Array
        GetBillItems()
        ' Each call handles one array row and skips itself when that row does not exist or holds
        ' no name. That is why all thirty-one are called no matter how many fees were found.
        GetBillItemTotal0()
        GetBillItemTotal1()
        GetBillItemTotal2()
        GetBillItemTotal3()
        GetBillItemTotal4()
        GetBillItemTotal5()
        GetBillItemTotal6()
        GetBillItemTotal7()
        GetBillItemTotal8()
        GetBillItemTotal9()
        GetBillItemTotal10()
        GetBillItemTotal11()
        GetBillItemTotal12()
        GetBillItemTotal13()
        GetBillItemTotal14()
        GetBillItemTotal15()
        GetBillItemTotal16()
        GetBillItemTotal17()
        GetBillItemTotal18()
        GetBillItemTotal19()
        GetBillItemTotal20()
        GetBillItemTotal21()
        GetBillItemTotal22()
        GetBillItemTotal23()
        GetBillItemTotal24()
        GetBillItemTotal25()
        GetBillItemTotal26()
        GetBillItemTotal27()
        GetBillItemTotal28()
        GetBillItemTotal29()
        GetBillItemTotal30()
        DisplayTotalFees()
        ' Zeroes the accumulators so the += in the total methods starts from zero on the next
        ' click. Fee27 and Fee28 are reset as well, although their methods assign rather than add.
        ClearFees()
        ' Printing is enabled only once a report has been built.
        btnPrint.Enabled = True

    End Sub
    ''' <summary>
    ''' Adds the thirty-one Fee fields. A field whose method did not run contributes its current
    ''' value, which is zero after ClearFees. Example: 700, 250 and 50 in Fee0 to Fee2 with the rest
    ''' at zero give 1000.
    ''' </summary>
    Private Function SumTotalFees() As Decimal
        Dim TotalFees As Decimal = 0
        TotalFees = Fee0 + Fee1 + Fee2 + Fee3 + Fee4 + Fee5 + Fee6 + Fee7 + Fee8 + Fee9 + Fee10 + Fee11 + _
                    Fee12 + Fee13 + Fee14 + Fee15 + Fee16 + Fee17 + Fee18 + Fee19 + Fee20 + Fee21 + Fee22 + _
                    Fee23 + Fee24 + Fee25 + Fee26 + Fee27 + Fee28 + Fee29 + Fee30
        Return TotalFees
    End Function
    ''' <summary>
    ''' Resets only the accumulators; StudentBillArray and the grid keep the last report, so a later
    ''' print still uses it.
    ''' </summary>
    Private Sub ClearFees()
        Fee0 = 0
        Fee1 = 0
        Fee2 = 0
        Fee3 = 0
        Fee4 = 0
        Fee5 = 0
        Fee6 = 0
        Fee7 = 0
        Fee8 = 0
        Fee9 = 0
        Fee10 = 0
        Fee11 = 0
        Fee12 = 0
        Fee13 = 0
        Fee14 = 0
        Fee15 = 0
        Fee16 = 0
        Fee17 = 0
        Fee18 = 0
        Fee19 = 0
        Fee20 = 0
        Fee21 = 0
        Fee22 = 0
        Fee23 = 0
        Fee24 = 0
        Fee25 = 0
        Fee26 = 0
        Fee27 = 0
        Fee28 = 0
        Fee29 = 0
        Fee30 = 0
    End Sub
    ''' <summary>
    ''' Copies the current grid into tblPrintFeeSummary, then shows the report viewer with its Tag
    ''' set to PrintFeeSummary.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        SaveFormDataForPrint()
        ' The Tag is assigned before Show, so it is already in place when the viewer form loads.
        ReportBuiltinViewer.Tag = "PrintFeeSummary"
        ReportBuiltinViewer.Show()

    End Sub
    ''' <summary>
    ''' Replaces the contents of tblPrintFeeSummary with the grid lines inside one transaction. All
    ''' existing rows are deleted, then each grid line with a fee-name value is inserted with its
    ''' number, name and amount. Any exception rolls the whole batch back, so the table keeps its
    ''' previous contents, and the function returns False.
    ''' </summary>
    Private Function SaveFormDataForPrint() As Boolean
        Dim rst As SqlClient.SqlDataReader
        Try
            Dim SQL As String
            Dim FeeID As String, FeeName As String, FeeTotal As Decimal
            Me.Cursor = Cursors.WaitCursor
            TransactionBegin()
            ' Deleting everything first leaves the table holding exactly one report. Because the
            ' delete runs inside the transaction, a later failure restores the old rows.
            ExecuteSQLReturn("DELETE FROM tblPrintFeeSummary")
            For i As Integer = 0 To dgvFeeBreakDown.Rows.Count - 1
                ' Lines without a fee-name value are skipped, such as a blank placeholder row if
                ' the grid shows one. The total line passes because its name cell holds text.
                If dgvFeeBreakDown.Rows(i).Cells("colFeeName").Value IsNot Nothing Then
                    ' IIf evaluates both branches, and here both are plain reads of the same cell.
                    ' The total line's empty number cell becomes an empty ID.
                    FeeID = IIf(dgvFeeBreakDown.Rows(i).Cells("colID").Value Is Nothing, "", dgvFeeBreakDown.Rows(i).Cells("colID").Value)
                    FeeName = IIf(dgvFeeBreakDown.Rows(i).Cells("colFeeName").Value Is Nothing, "", dgvFeeBreakDown.Rows(i).Cells("colFeeName").Value)
                    ' The amount cell holds the text produced by FormatNumber, and it is converted
                    ' implicitly back to Decimal here.
                    FeeTotal = IIf(dgvFeeBreakDown.Rows(i).Cells("colTotalAmt").Value Is Nothing, 0, dgvFeeBreakDown.Rows(i).Cells("colTotalAmt").Value)
                    ' Each value is rendered by DBText or DBNum before being concatenated into the
                    ' INSERT.
                    SQL = "INSERT INTO tblPrintFeeSummary (ID,FeeName,Amount) VALUES (" & DBText(FeeID) & "," & DBText(FeeName) & "," & DBNum(FeeTotal) & ")"
                    ExecuteSQLReturn(SQL)
                End If
            Next
            Me.Cursor = Cursors.Default
            ' The commit comes after every insert has run, so the delete and the inserts take
            ' effect together.
            TransactionCommit()
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            Dim strError As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strError)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Disables the class combo while all classes are requested. This matches ValidateFormData and
    ''' the total queries, which both ignore the class when chkAll is checked.
    ''' </summary>
    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        If chkAll.Checked = True Then
            cboClass.Enabled = False
        Else
            cboClass.Enabled = True
        End If
    End Sub
End Class

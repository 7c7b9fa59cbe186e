Option Compare Text

Public Class frmFeeSummary

    Dim el As New ErrorLogger
    ''' <summary>
    ''' Two-dimensional Object array with one column in use: column 0 holds fee names. It starts
    ''' with bounds (0,1), which is one row and two columns. ArrayCount redimensions it to (Count,
    ''' 0), giving Count+1 rows and a single column. For example, Count = 5 gives rows 0 to 5.
    ''' GetBillItems then fills rows from 0 up to the number of distinct names minus one, and any
    ''' rows left over stay Nothing.
    ''' </summary>
    Private StudentBillArray As Object(,) = New Object(0, 1) {}
    ''' <summary>
    ''' Exactly one of the three flags is True when cboTerm holds one of the three term names;
    ''' otherwise all three are False. Each flag is concatenated into SQL, so it becomes the text
    ''' 'True' or 'False' and is compared with the Otherfees term1/term2/term3 columns.
    ''' </summary>
    Private Term1 As Boolean
    Private Term2 As Boolean
    Private Term3 As Boolean

    ''' <summary>
    ''' Fills the academic year list at load time because every query on this form reads
    ''' cboAcademicYear.Text; with no year selected, that text is empty and the filters match
    ''' accordingly.
    ''' </summary>
    Private Sub frmFeeSummary_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
    End Sub

    ''' <summary>
    ''' Sizes StudentBillArray from the number of Otherfees rows matching the selected term and
    ''' year. It reads the Term flags, so GetTermInformation must run first. ReDim without Preserve
    ''' discards any fee names left from an earlier print.
    ''' </summary>
    Private Sub ArrayCount()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Counts rows rather than distinct fee names, under the same filter GetBillItems uses.
            ' The count is therefore at least the number of distinct names, so the array has room
            ' for every name GetBillItems reads.
            Dim strSql = "SELECT Count(*) As IntCounter From Otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Isshow='Yes'"
            Dim rdr As SqlClient.SqlDataReader = General.CreateReader(strSql)
            ' The reader value is converted implicitly from string to Int16. A count above 32767
            ' raises an overflow, which drops to the Catch, and the array keeps its previous size.
            Dim Count As Int16
            ' COUNT(*) always returns exactly one row, so this loop body runs once.
            Do While rdr.Read
                Count = rdr("IntCounter").ToString()
            Loop
            rdr.Close()
            rdr = Nothing
            ' Example: 4 matching rows give bounds (4,0), which is five slots indexed 0 to 4 in
            ' the first dimension.
            ReDim StudentBillArray(Count, 0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ' On failure the cursor is restored here because the normal reset is skipped. The
            ' error is then both logged and emailed, the same pattern every Catch in this form
            ' follows.
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the term combo's text to the three Boolean flags used in the Otherfees filters. With
    ''' Option Compare Text, the comparisons ignore case, so "first term" also sets Term1.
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
    ''' Loads the distinct fee names for the chosen term and year into column 0 of StudentBillArray,
    ''' in alphabetical order. ArrayCount must have sized the array beforehand. This method
    ''' refreshes the term flags itself before querying.
    ''' </summary>
    Private Sub GetBillItems()
        Dim rdr As SqlClient.SqlDataReader
        Try
            GetTermInformation()
            Me.Cursor = Cursors.WaitCursor
            ' DISTINCT together with ORDER BY fee_name means each name is stored once. The row
            ' index in the array is the name's alphabetical position, starting at 0.
            Dim strSql = "SELECT DISTINCT fee_name FROM Otherfees WHERE (term1='" & Term1 & "' AND term2='" & Term2 & "' AND term3='" & Term3 & "') AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND Isshow='Yes' ORDER BY fee_name"
            rdr = General.CreateReader(strSql)
            Dim c As Integer
            Do While rdr.Read
                ' c counts names read so far, so the n-th name goes to row n-1. If there were more
                ' names than array rows, the index would go out of range and control would pass to
                ' the Catch.
                StudentBillArray(c, 0) = General.DBGetText(rdr("fee_name"))
                c += 1
            Loop
            rdr.Close()
            rdr = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' rdr is still Nothing if CreateReader itself threw, so it is only closed when a
            ' reader was actually obtained.
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Adds up, across the thirty numbered column pairs of tblStudentBill, the amounts in colN on
    ''' rows where the matching ColNameN equals a fee name, for the selected term and year. Each
    ''' pair is queried separately, and every non-null sum is accumulated into colTotal. The fee
    ''' name comes from StudentBillArray, so ArrayCount and GetBillItems must run first.
    ''' </summary>
    Private Sub GetBillItemTotal()
        Dim rdr As SqlClient.SqlDataReader
        ' c is never assigned, so it stays 0, and every query below reads the fee name in row 0 of
        ' StudentBillArray, which is the alphabetically first fee.
        Dim c As Integer
        ' colTotal is declared As Object and starts as Nothing. Each addition below is late-bound
        ' against the Decimal returned by General.DBGetDecimal.
        Dim colTotal As Object
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Term is matched against the full combo text, for example "SECOND TERM". This differs
            ' from Otherfees, which is filtered by the three Boolean flags.
            Dim strSql = "SELECT SUM(col1) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName1=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                ' SUM returns NULL when no row has the fee in this name column. For example, if no
                ' bill lists the fee in ColName1, Total1 is DBNull and is skipped instead of being
                ' added.
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' Each pair's query uses its own reader, and that reader is closed before the next one
            ' is opened on the following pair.
            strSql = "SELECT SUM(col2) AS Total2 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName2=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total2") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total2"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col3) AS Total3 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName3=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total3") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total3"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' From column 4 onward, the alias Total1 is reused. The lookup in rdr("Total1") must
            ' match whatever alias the query string uses, or the read throws and control passes to
            ' the Catch.
            strSql = "SELECT SUM(col4) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName4=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col5) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName5=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col6) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName6=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col7) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName7=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col8) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName8=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col9) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName9=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' Each ColNameN condition is independent of the others. If one bill row names the same
            ' fee in, say, ColName2 and ColName10, both amounts are added to colTotal.
            strSql = "SELECT SUM(col10) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName10=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col11) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName11=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col12) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName12=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col13) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName13=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col14) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName14=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' An exception in any one of the thirty queries skips all the remaining pairs.
            ' colTotal then holds only the sums gathered before the failure.
            strSql = "SELECT SUM(col15) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName15=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col16) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName16=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col17) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName17=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col18) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName18=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col19) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName19=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' General.DBText is applied to every value placed in the SQL, that is the term, the
            ' fee name and the year, in the same way for each pair.
            strSql = "SELECT SUM(col20) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName20=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col21) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName21=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col22) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName22=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col23) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName23=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col24) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName24=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col25) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName25=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col26) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName26=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col27) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName27=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col28) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName28=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            strSql = "SELECT SUM(col29) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName29=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing

            ' This is the last numbered pair. The method covers exactly col1 to col30, so a bill
            ' column beyond 30 would need another block in this same pattern.
            strSql = "SELECT SUM(col30) AS Total1 FROM tblStudentBill WHERE Term=" & General.DBText(cboTerm.Text) & " AND ColName30=" & General.DBText(CStr(StudentBillArray(c, 0))) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text)
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If Not rdr("Total1") Is DBNull.Value Then
                    colTotal += General.DBGetDecimal(rdr("Total1"))
                End If
            Loop
            rdr.Close()
            rdr = Nothing
            rdr = Nothing
            ' Reached only when all thirty queries succeed; on any failure, the Catch restores the
            ' cursor instead.
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills cboAcademicYear from the Year table, with the highest id first. The DISTINCT applies
    ''' to the (academicyear, id) pair, so the same year can come back more than once with different
    ''' ids. strAcademicYear skips a year equal to the one just added, so only adjacent duplicates
    ''' collapse. For example, rows (A,7),(A,6),(B,5) give the items A and B. Rows (A,7),(B,6),(A,5)
    ''' would list A twice.
    ''' </summary>
    Private Sub GetAcademicYear()
        Dim rdr As SqlClient.SqlDataReader
        Dim strAcademicYear As String
        Try
            ' Clearing first means calling this again does not duplicate entries.
            cboAcademicYear.Items.Clear()
            Dim strSql = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            rdr = General.CreateReader(strSql)
            Do While rdr.Read
                If strAcademicYear <> rdr("academicyear").ToString Then
                    ' Each item keeps the year text and its Year id. Only the item's text, through
                    ' cboAcademicYear.Text, is used by the queries on this form.
                    cboAcademicYear.Items.Add(New ListItemData(CStr(rdr("academicyear")), CInt(rdr("id"))))
                    strAcademicYear = rdr("academicyear").ToString
                End If
            Loop
            rdr.Close()
            rdr = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim message As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(message)
            ' Unlike the other Catch blocks, this one closes the reader after logging and
            ' emailing. The order does not change the outcome.
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' The order is required. The flags must be set before ArrayCount filters on them, the array
    ''' must be sized before GetBillItems writes names into it, and the names must be loaded before
    ''' GetBillItemTotal reads row 0. Each step catches its own errors, so a failure in one step
    ''' does not stop the next from running.
    ''' </summary>
    Private Sub btnPrintReport_Click(sender As Object, e As EventArgs) Handles btnPrintReport.Click
        GetTermInformation()
        ArrayCount()
        GetBillItems()
        GetBillItemTotal()
    End Sub
End Class

' Builds printable student bills for a chosen academic year, term and class, and opens the
' built-in report viewer on them. On load the form fills the year and class lists and sizes the
' in-memory bill arrays from the student count. A print click then runs a fixed sequence. It reads
' bill rows into StudentBillArray and adds photos. It rewrites tblBillsMerge and tblDebitCredit
' inside one transaction, then writes the photos into the new rows. StudentBillArray's slot
' layout, one row per student, is the state every step shares; the smaller term and year helpers
' only read the combo boxes or General.
Option Compare Text
Imports System.Data.SqlClient

Public Class frmSelectBillToPrint
    Dim ArrearCredit As Decimal
    ''' <summary>
    ''' Bounds of 93 give 94 slots per row, but only slots 0 to 84 are written here. ArrayCount
    ''' re-dimensions the rows to the student count before any print.
    ''' </summary>
    Dim StudentBillArray(0, 93) As Object ' 93 - number of STudentBill fields
    ''' <summary>
    ''' Has the same shape as StudentBillArray and is re-dimensioned with it in ArrayCount.
    ''' </summary>
    Dim StudentFeeBillArray(0, 93) As Object
    Dim StudentTransportArray(0, 93) As Object
    ''' <summary>
    ''' CreateMergeTable reads each row as slot 0 StudentID, then Balance, Debit and Credit in slots
    ''' 1 to 3. Rows with an empty slot 0 are skipped.
    ''' </summary>
    Dim StudentBillArrearCredit(0, 3) As Object
    Dim el As ErrorLogger
    ''' <summary>
    ''' Holds the last feedue read by GetTotalBill(StudentID) and is not reset between calls.
    ''' </summary>
    Dim TotalBill As Decimal
    ''' <summary>
    ''' Holds the last sum read by GetTotalPayment and is not reset between calls.
    ''' </summary>
    Dim TotalPaid As Decimal

    ''' <summary>
    ''' Reads feedue for one student from vwTotalBill, stores it in the TotalBill field and returns
    ''' it. On any exception the error is logged and emailed and 0 is returned, so a caller cannot
    ''' tell a failed read from a zero bill.
    ''' </summary>
    Private Function GetTotalBill(ByVal StudentID As String) As Decimal

        Dim SQL As String
        Dim dr As SqlDataReader 'data reader/connection
        Dim PupilCounter As Integer = 1

        Try

            SQL = "SELECT feedue FROM vwTotalBill WHERE StudentID=" & General.DBText(StudentID)

            dr = General.CreateReader(SQL)

            ' When several rows match, each one overwrites the field, so the last row read wins.
            While dr.Read

                TotalBill = General.DBGetDecimal(dr.Item("feedue"))

            End While
            dr.Close()
            dr = Nothing

            ' When no row matches, the loop never runs and the value left in TotalBill by an
            ' earlier call is returned.
            Return TotalBill
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Sums unitprice over all feespaid rows for one student into the TotalPaid field and returns
    ''' it. Failure handling matches GetTotalBill(StudentID): log, email, close the reader and
    ''' return 0.
    ''' </summary>
    Private Function GetTotalPayment(ByVal StudentID As String) As Decimal

        Dim SQL As String
        Dim dr As SqlDataReader 'data reader/connection
        Dim PupilCounter As Integer = 1

        Try

            ' An aggregate with no GROUP BY always yields exactly one row, so the loop body runs
            ' once even when the student has no payments.
            SQL = "SELECT SUM(unitprice) AS TotalPaid FROM feespaid WHERE StudentID=" & General.DBText(StudentID)

            dr = General.CreateReader(SQL)

            While dr.Read

                TotalPaid = General.DBGetDecimal(dr.Item("TotalPaid"))

            End While
            dr.Close()
            dr = Nothing

            Return TotalPaid
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' ArrayCount runs last, so the bill arrays are sized before the user can press print.
    ''' </summary>
    Private Sub frmSelectBillToPrint_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetAcademicYear()
        GetClass()
        ArrayCount()
    End Sub
    ''' <summary>
    ''' Counts all students and re-dimensions the four arrays so that each has one row per student
    ''' plus one spare. If the count fails, the error is logged and the arrays keep their declared
    ''' single row. A later GetTotalBill() then fails on its second student and returns False.
    ''' </summary>
    Private Sub ArrayCount()
        Dim SQL As String
        Dim dr As SqlDataReader 'data reader/connection
        Dim intCount As Int16

        ' Get no of students
        Try
            Me.Cursor = Cursors.WaitCursor
            SQL = "SELECT Count(*) As IntCounter From Student"
            dr = General.CreateReader(SQL)
            While dr.Read()
                ' The count text is converted to Int16 on assignment. A count above 32767
                ' overflows, so the catch runs and the arrays are left at their original size.
                intCount = dr.Item("IntCounter").ToString()
            End While
            dr.Close()
            dr = Nothing

            ' ReDim without Preserve discards any earlier contents. The upper bound equals the
            ' count, so 250 students give rows 0 to 250, which is 251 rows.
            ReDim StudentBillArray(intCount, 93)
            ReDim StudentFeeBillArray(intCount, 93)
            ReDim StudentTransportArray(intCount, 93)
            ReDim StudentBillArrearCredit(intCount, 3)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the year list with each distinct academic year, newest first, and selects the first
    ''' entry. This method has no handler, so a database error here surfaces from the Load event.
    ''' </summary>
    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()

        Dim SQL As String
        SQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        Dim dr As SqlDataReader = General.CreateReader(SQL)

        While dr.Read
            cboAcademicYear.Items.Add(dr.Item("academicyear").ToString)
        End While
        dr.Close()
        dr = Nothing
        ' Index 0 is the newest year because of the DESC sort. If the Year table is empty there is
        ' no item 0, and this assignment throws.
        cboAcademicYear.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Adds each shown class to cboClass, keeping its ClassID alongside the name. The same ClassID
    ''' that GetTotalBill() excludes for "All" is left out here, and classes are listed
    ''' alphabetically.
    ''' </summary>
    Private Sub GetClass()
        Dim SQL As String
        SQL = "SELECT classID, CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim dr As SqlDataReader = General.CreateReader(SQL)
        While dr.Read
            cboClass.Items.Add(New ListItemData(dr.Item("classname"), dr.Item("classID")))
        End While

        dr.Close()
        dr = Nothing

    End Sub

    ''' <summary>
    ''' Loads every bill row for the selected term, year and class from vwTotalBillMerge into
    ''' StudentBillArray, starting at row 0. It returns False after a message, a log entry and an
    ''' email if anything fails; the click handler then stops before any table is changed.
    ''' </summary>
    Private Function GetTotalBill() As Boolean
        Dim SQL As String
        Dim dr As SqlDataReader 'data reader/connection
        Dim PupilCounter As Integer

        Try
            Me.Cursor = Cursors.WaitCursor

            ' Option Compare Text makes this check case-insensitive. "All" sorts the whole school
            ' by ClassID; a single class sorts by FirstName.
            If cboClass.Text = "All" Then
                SQL = "SELECT * FROM vwTotalBillMerge WHERE Term=" & General.DBText(cboTerm.Text) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " AND ClassID <> 233 ORDER BY ClassID"
            Else
                SQL = "SELECT * FROM vwTotalBillMerge WHERE Term=" & General.DBText(cboTerm.Text) & " AND ClassID=" & General.DBCombo(cboClass) & " AND AcademicYear=" & General.DBText(cboAcademicYear.Text) & " ORDER BY FirstName"
            End If

            dr = General.CreateReader(SQL)

            ' PupilCounter starts at 0, so the first student lands in row 0, matching the 0-based
            ' loops that later read the array.
            While dr.Read
                StudentBillArray(PupilCounter, 0) = General.DBGetText(dr.Item("ColName1")) 'ColName1
                ' A zero amount is stored as an empty string so the printed bill shows a blank
                ' instead of 0. IIf evaluates both branches, so the conversion runs twice for
                ' every amount.
                StudentBillArray(PupilCounter, 1) = IIf(General.DBGetDecimal(dr.Item("Col1")) = 0, "", General.DBGetDecimal(dr.Item("Col1"))) 'Col1

                StudentBillArray(PupilCounter, 2) = General.DBGetText(dr.Item("ColName2")) 'ColName2
                StudentBillArray(PupilCounter, 3) = IIf(General.DBGetDecimal(dr.Item("Col2")) = 0, "", General.DBGetDecimal(dr.Item("Col2"))) 'Col2

                StudentBillArray(PupilCounter, 4) = General.DBGetText(dr.Item("ColName3")) 'ColName3
                StudentBillArray(PupilCounter, 5) = IIf(General.DBGetDecimal(dr.Item("Col3")) = 0, "", General.DBGetDecimal(dr.Item("Col3"))) 'Col3

                StudentBillArray(PupilCounter, 6) = General.DBGetText(dr.Item("ColName4")) 'ColName4
                StudentBillArray(PupilCounter, 7) = IIf(General.DBGetDecimal(dr.Item("Col4")) = 0, "", General.DBGetDecimal(dr.Item("Col4"))) 'Col4

                StudentBillArray(PupilCounter, 8) = General.DBGetText(dr.Item("ColName5")) 'ColName5
                StudentBillArray(PupilCounter, 9) = IIf(General.DBGetDecimal(dr.Item("Col5")) = 0, "", General.DBGetDecimal(dr.Item("Col5"))) 'Col5

                StudentBillArray(PupilCounter, 10) = General.DBGetText(dr.Item("ColName6")) 'ColName6
                StudentBillArray(PupilCounter, 11) = IIf(General.DBGetDecimal(dr.Item("Col6")) = 0, "", General.DBGetDecimal(dr.Item("Col6"))) 'Col6

                StudentBillArray(PupilCounter, 12) = General.DBGetText(dr.Item("ColName7")) 'ColName7
                StudentBillArray(PupilCounter, 13) = IIf(General.DBGetDecimal(dr.Item("Col7")) = 0, "", General.DBGetDecimal(dr.Item("Col7"))) 'Col7

                StudentBillArray(PupilCounter, 14) = General.DBGetText(dr.Item("ColName8")) 'ColName8
                StudentBillArray(PupilCounter, 15) = IIf(General.DBGetDecimal(dr.Item("Col8")) = 0, "", General.DBGetDecimal(dr.Item("Col8"))) 'Col8

                StudentBillArray(PupilCounter, 16) = General.DBGetText(dr.Item("ColName9")) 'ColName9
                StudentBillArray(PupilCounter, 17) = IIf(General.DBGetDecimal(dr.Item("Col9")) = 0, "", General.DBGetDecimal(dr.Item("Col9"))) 'Col9

                StudentBillArray(PupilCounter, 18) = General.DBGetText(dr.Item("ColName10")) 'ColName10
                StudentBillArray(PupilCounter, 19) = IIf(General.DBGetDecimal(dr.Item("Col10")) = 0, "", General.DBGetDecimal(dr.Item("Col10"))) 'Col10

                StudentBillArray(PupilCounter, 20) = General.DBGetText(dr.Item("ColName11")) 'ColName11
                StudentBillArray(PupilCounter, 21) = IIf(General.DBGetDecimal(dr.Item("Col11")) = 0, "", General.DBGetDecimal(dr.Item("Col11"))) 'Col11

                StudentBillArray(PupilCounter, 22) = General.DBGetText(dr.Item("ColName12")) 'ColName12
                StudentBillArray(PupilCounter, 23) = IIf(General.DBGetDecimal(dr.Item("Col12")) = 0, "", General.DBGetDecimal(dr.Item("Col12"))) 'Col12

                StudentBillArray(PupilCounter, 24) = General.DBGetText(dr.Item("ColName13")) 'ColName13
                StudentBillArray(PupilCounter, 25) = IIf(General.DBGetDecimal(dr.Item("Col13")) = 0, "", General.DBGetDecimal(dr.Item("Col13"))) 'Col13

                StudentBillArray(PupilCounter, 26) = General.DBGetText(dr.Item("ColName14")) 'ColName14
                StudentBillArray(PupilCounter, 27) = IIf(General.DBGetDecimal(dr.Item("Col14")) = 0, "", General.DBGetDecimal(dr.Item("Col14"))) 'Col14

                StudentBillArray(PupilCounter, 28) = General.DBGetText(dr.Item("ColName15")) 'ColName15
                StudentBillArray(PupilCounter, 29) = IIf(General.DBGetDecimal(dr.Item("Col15")) = 0, "", General.DBGetDecimal(dr.Item("Col15"))) 'Col15

                StudentBillArray(PupilCounter, 30) = General.DBGetText(dr.Item("ColName16")) 'ColName16
                StudentBillArray(PupilCounter, 31) = IIf(General.DBGetDecimal(dr.Item("Col16")) = 0, "", General.DBGetDecimal(dr.Item("Col16"))) 'Col16

                StudentBillArray(PupilCounter, 32) = General.DBGetText(dr.Item("ColName17")) 'ColName17
                StudentBillArray(PupilCounter, 33) = IIf(General.DBGetDecimal(dr.Item("Col17")) = 0, "", General.DBGetDecimal(dr.Item("Col17"))) 'Col17

                StudentBillArray(PupilCounter, 34) = General.DBGetText(dr.Item("ColName18")) 'ColName18
                StudentBillArray(PupilCounter, 35) = IIf(General.DBGetDecimal(dr.Item("Col18")) = 0, "", General.DBGetDecimal(dr.Item("Col18"))) 'Col18

                StudentBillArray(PupilCounter, 36) = General.DBGetText(dr.Item("ColName19")) 'ColName19
                StudentBillArray(PupilCounter, 37) = IIf(General.DBGetDecimal(dr.Item("Col19")) = 0, "", General.DBGetDecimal(dr.Item("Col19"))) 'Col19

                StudentBillArray(PupilCounter, 38) = General.DBGetText(dr.Item("ColName20")) 'ColName20
                StudentBillArray(PupilCounter, 39) = IIf(General.DBGetDecimal(dr.Item("Col20")) = 0, "", General.DBGetDecimal(dr.Item("Col20"))) 'Col20

                StudentBillArray(PupilCounter, 40) = General.DBGetText(dr.Item("ColName21")) 'ColName21
                StudentBillArray(PupilCounter, 41) = IIf(General.DBGetDecimal(dr.Item("Col21")) = 0, "", General.DBGetDecimal(dr.Item("Col21"))) 'Col21

                StudentBillArray(PupilCounter, 42) = General.DBGetText(dr.Item("ColName22")) 'ColName22
                StudentBillArray(PupilCounter, 43) = IIf(General.DBGetDecimal(dr.Item("Col22")) = 0, "", General.DBGetDecimal(dr.Item("Col22"))) 'Col22

                StudentBillArray(PupilCounter, 44) = General.DBGetText(dr.Item("ColName23")) 'ColName23
                StudentBillArray(PupilCounter, 45) = IIf(General.DBGetDecimal(dr.Item("Col23")) = 0, "", General.DBGetDecimal(dr.Item("Col23"))) 'Col23

                StudentBillArray(PupilCounter, 46) = General.DBGetText(dr.Item("ColName24")) 'ColName24
                StudentBillArray(PupilCounter, 47) = IIf(General.DBGetDecimal(dr.Item("Col24")) = 0, "", General.DBGetDecimal(dr.Item("Col24"))) 'Col24

                StudentBillArray(PupilCounter, 48) = General.DBGetText(dr.Item("ColName25")) 'ColName25
                StudentBillArray(PupilCounter, 49) = IIf(General.DBGetDecimal(dr.Item("Col25")) = 0, "", General.DBGetDecimal(dr.Item("Col25"))) 'Col25

                StudentBillArray(PupilCounter, 50) = General.DBGetText(dr.Item("ColName26")) 'ColName26
                StudentBillArray(PupilCounter, 51) = IIf(General.DBGetDecimal(dr.Item("Col26")) = 0, "", General.DBGetDecimal(dr.Item("Col26"))) 'Col26

                StudentBillArray(PupilCounter, 52) = General.DBGetText(dr.Item("ColName27")) 'ColName27
                StudentBillArray(PupilCounter, 53) = IIf(General.DBGetDecimal(dr.Item("Col27")) = 0, "", General.DBGetDecimal(dr.Item("Col27"))) 'Col27

                StudentBillArray(PupilCounter, 54) = General.DBGetText(dr.Item("ColName28")) 'ColName28
                StudentBillArray(PupilCounter, 55) = IIf(General.DBGetDecimal(dr.Item("Col28")) = 0, "", General.DBGetDecimal(dr.Item("Col28"))) 'Col28

                StudentBillArray(PupilCounter, 56) = General.DBGetText(dr.Item("ColName29")) 'ColName29
                StudentBillArray(PupilCounter, 57) = IIf(General.DBGetDecimal(dr.Item("Col29")) = 0, "", General.DBGetDecimal(dr.Item("Col29"))) 'Col29

                StudentBillArray(PupilCounter, 58) = General.DBGetText(dr.Item("ColName30")) 'ColName30
                StudentBillArray(PupilCounter, 59) = IIf(General.DBGetDecimal(dr.Item("Col30")) = 0, "", General.DBGetDecimal(dr.Item("Col30"))) 'Col30

                ' Slots 60 to 67 hold the identity and header fields. Slot 60 (StudentID) is the
                ' key that GetPix, UpdateImages and CreateMergeTable use to pick and match rows.
                StudentBillArray(PupilCounter, 60) = General.DBGetText(dr.Item("StudentID"))
                StudentBillArray(PupilCounter, 61) = General.DBGetText(dr.Item("Term"))
                StudentBillArray(PupilCounter, 62) = General.DBGetText(dr.Item("AcademicYear"))
                StudentBillArray(PupilCounter, 63) = General.DBGetText(dr.Item("FirstName"))
                StudentBillArray(PupilCounter, 64) = General.DBGetText(dr.Item("MiddleNames"))
                StudentBillArray(PupilCounter, 65) = General.DBGetText(dr.Item("LastName"))
                StudentBillArray(PupilCounter, 66) = General.DBGetText(dr.Item("ClassName"))
                StudentBillArray(PupilCounter, 67) = General.DBGetText(dr.Item("TotalBill"))
                ' Slots 68 to 83 hold eight credit label and amount pairs. Labels sit on even
                ' slots and amounts on odd slots, and zero amounts are blanked as above.
                StudentBillArray(PupilCounter, 68) = General.DBGetText(dr.Item("Credit1")) 'Credit1

                StudentBillArray(PupilCounter, 69) = IIf(General.DBGetDecimal(dr.Item("Credit1Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit1Amount"))) 'Credit1Amount
                StudentBillArray(PupilCounter, 70) = General.DBGetText(dr.Item("Credit2")) 'Credit2
                StudentBillArray(PupilCounter, 71) = IIf(General.DBGetDecimal(dr.Item("Credit2Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit2Amount"))) 'Credit2Amount
                StudentBillArray(PupilCounter, 72) = General.DBGetText(dr.Item("Credit3")) 'Credit3
                StudentBillArray(PupilCounter, 73) = IIf(General.DBGetDecimal(dr.Item("Credit3Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit3Amount"))) 'Credit3Amount
                StudentBillArray(PupilCounter, 74) = General.DBGetText(dr.Item("Credit4")) 'Credit4
                StudentBillArray(PupilCounter, 75) = IIf(General.DBGetDecimal(dr.Item("Credit4Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit4Amount"))) 'Credit4Amount
                StudentBillArray(PupilCounter, 76) = General.DBGetText(dr.Item("Credit5")) 'Credit5
                StudentBillArray(PupilCounter, 77) = IIf(General.DBGetDecimal(dr.Item("Credit5Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit5Amount"))) 'Credit5Amount
                StudentBillArray(PupilCounter, 78) = General.DBGetText(dr.Item("Credit6")) 'Credit6
                StudentBillArray(PupilCounter, 79) = IIf(General.DBGetDecimal(dr.Item("Credit6Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit6Amount"))) 'Credit6Amount
                StudentBillArray(PupilCounter, 80) = General.DBGetText(dr.Item("Credit7")) 'Credit7
                StudentBillArray(PupilCounter, 81) = IIf(General.DBGetDecimal(dr.Item("Credit7Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit7Amount"))) 'Credit7Amount
                StudentBillArray(PupilCounter, 82) = General.DBGetText(dr.Item("Credit8")) 'Credit8
                StudentBillArray(PupilCounter, 83) = IIf(General.DBGetDecimal(dr.Item("Credit8Amount")) = 0, "", General.DBGetDecimal(dr.Item("Credit8Amount"))) 'Credit8Amount
                ' Slot 84 briefly holds the arrear amount. GetPix later overwrites it with the
                ' student's photo wherever a Student row is found.
                StudentBillArray(PupilCounter, 84) = IIf(General.DBGetDecimal(dr.Item("ArrearCreditAmt")) = 0, "", General.DBGetDecimal(dr.Item("ArrearCreditAmt"))) 'ArrearCreditAmt

                ' If the view returns more rows than the array holds, the next write throws
                ' IndexOutOfRangeException and the function returns False.
                PupilCounter = PupilCounter + 1
            End While
            dr.Close()
            dr = Nothing
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
            MsgBox("An error occurred when reading the bills. Please try again", vbInformation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Gives the term that follows General.CurrentTerm, with THIRD TERM wrapping to FIRST TERM.
    ''' Matching is case-insensitive under Option Compare Text, and any other text returns Nothing.
    ''' </summary>
    Private Function GetNextTerm() As String
        Dim ReturnValue As String

        If General.CurrentTerm = "FIRST TERM" Then
            ReturnValue = "SECOND TERM"
        End If
        If General.CurrentTerm = "SECOND TERM" Then
            ReturnValue = "THIRD TERM"
        End If
        If General.CurrentTerm = "THIRD TERM" Then
            ReturnValue = "FIRST TERM"
        End If
        Return ReturnValue
    End Function
    ''' <summary>
    ''' Looks up the start date of General's current term and year. It returns 1 January 1900 when
    ''' there is no such row. This method has no handler, so a failed query leaves the reader open
    ''' and the exception goes to the caller.
    ''' </summary>
    Private Function GetCurrentTermStartDate() As Date
        Dim SQL As String
        Dim dr As SqlDataReader

        Dim ReturnValue As Date

        SQL = "SELECT StartDate,EndDate FROM Year WHERE AcademicYear=" & General.DBText(General.CurrentAcademicYear) & " AND Term=" & General.DBText(General.CurrentTerm)

        dr = General.CreateReader(SQL)
        While dr.Read

            ' The date comes back as text and is converted to Date on assignment. If several rows
            ' match, the last one wins.
            ReturnValue = General.DBGetText(dr.Item("StartDate"))

        End While
        ' HasRows is checked after the read loop, which is still valid because it reports whether
        ' the result set had any rows at all.
        If dr.HasRows = False Then
            ReturnValue = #1/1/1900#
        End If
        dr.Close()
        dr = Nothing

        Return ReturnValue
    End Function
    ''' <summary>
    ''' Gives the term before the one selected in cboTerm, not before General.CurrentTerm. FIRST
    ''' TERM wraps to THIRD TERM, and unmatched text returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String
        Dim ReturnValue As String

        If cboTerm.Text = "FIRST TERM" Then
            ReturnValue = "THIRD TERM"
        End If
        If cboTerm.Text = "SECOND TERM" Then
            ReturnValue = "FIRST TERM"
        End If
        If cboTerm.Text = "THIRD TERM" Then
            ReturnValue = "SECOND TERM"
        End If
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Companion to GetPreviousTerm: gives the academic year that the previous term belongs to.
    ''' Only FIRST TERM steps back a year, because its previous term is the prior year's THIRD TERM.
    ''' </summary>
    Private Function GetCurrentOrPreviousAcademicYear() As String
        Dim ReturnValue As String

        If cboTerm.Text = "FIRST TERM" Then
            If Len(cboAcademicYear.Text) = 7 Then
                ' A seven-character year keeps its form: "2023/24" takes 2023 and gives
                ' "2022/23". Non-numeric leading text throws.
                ReturnValue = (CInt(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4)) - 1) & "/" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4), 2)
            Else
                ' Longer years are read from their last four characters: "2023/2024" takes 2024
                ' and gives "2022/2023". Text that does not end in four digits throws.
                ReturnValue = (CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 2) & "/" & (CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 1)
            End If
        Else
            ' SECOND TERM and THIRD TERM have their previous term in the same academic year, so
            ' the selected year is returned unchanged.
            ReturnValue = cboAcademicYear.Text
        End If

        Return ReturnValue
    End Function
    ''' <summary>
    ''' The order matters. GetTotalBill fills the rows, and GetPix reads the StudentID in slot 60 of
    ''' each one. CreateMergeTable empties and refills tblBillsMerge before UpdateImages writes the
    ''' photos into those rows. When the bills cannot be read, or CreateMergeTable rolls back, the
    ''' report does not open.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click

        If Not GetTotalBill() Then Exit Sub
        DebitCredit()
        ' This runs after DebitCredit and replaces slot 84's arrear amount with a photo wherever
        ' one is found. Any use of that amount has to come before this call.
        GetPix()
        If Not CreateMergeTable() Then Exit Sub
        ' UpdateImages opens its own connection instead of General's transaction. It can only
        ' update rows after CreateMergeTable has committed them.
        UpdateImages()

        ' The Tag tells the shared viewer form which report to show. ShowDialog blocks until the
        ' viewer is closed, and only then is this form closed.
        My.Forms.ReportBuiltinViewer.Tag = "AllStudentBillReport"
        My.Forms.ReportBuiltinViewer.ShowDialog()

        Me.Close()

    End Sub
    ''' <summary>
    ''' Writes each student's photo from slot 84 into the Pix column of that student's tblBillsMerge
    ''' row. Each row gets its own connection and command. The first failure ends the loop, leaving
    ''' later rows without photos, and the error is logged and emailed.
    ''' </summary>
    Private Sub UpdateImages()
        Dim constr As String = My.Settings.DBConnection
        Try
            ' The loop stops one short of the upper bound. The last row index is filled only when
            ' the view returned one more row than the student count.
            For intCounter As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1
                ' With the late-bound comparison, Nothing equals an empty string, so both unfilled
                ' rows and rows with a blank StudentID are skipped.
                If StudentBillArray(intCounter, 60) <> Nothing Then
                    Dim con As New SqlClient.SqlConnection(constr)
                    Dim cmd As New SqlClient.SqlCommand("UPDATE tblBillsMerge SET Pix=@image WHERE StudentID=" & General.DBText(StudentBillArray(intCounter, 60)), con)

                    Dim param As New SqlClient.SqlParameter("@Image", SqlDbType.VarBinary)
                    ' The value is whatever slot 84 holds, which is the photo bytes if GetPix
                    ' found a row, otherwise the arrear value from GetTotalBill().
                    param.Value = StudentBillArray(intCounter, 84)
                    cmd.Parameters.Add(param)
                    con.Open()
                    cmd.ExecuteNonQuery()
                    con.Close()
                    con.Dispose()
                End If
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces slot 84 of each array row with the image column from the matching Student row. The
    ''' query runs for every row up to one below the upper bound, including rows that GetTotalBill()
    ''' left unfilled. A failure stops the loop, closes the reader, and logs and emails the error.
    ''' </summary>
    Private Sub GetPix()
        Dim SQL As String
        Dim dr As SqlDataReader

        ' Gets images and puts them in the bill array
        Try
            For intCounter As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1
                ' The Student table is matched on Student_id, the column name used here, while the
                ' other queries use StudentID.
                SQL = "SELECT image FROM student WHERE Student_id=" & General.DBText(StudentBillArray(intCounter, 60))
                dr = General.CreateReader(SQL)
                While dr.Read()

                    ' If several rows match, the last image wins. If none match, slot 84 keeps the
                    ' arrear amount written by GetTotalBill().
                    StudentBillArray(intCounter, 84) = dr.Item("Image")

                End While
                dr.Close()
                dr = Nothing
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
            If Not dr Is Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the whole contents of tblBillsMerge and tblDebitCredit with the array data inside
    ''' one General transaction. It returns True after commit. On any exception it rolls back, shows
    ''' a message, logs and emails the error, and returns False.
    ''' </summary>
    Private Function CreateMergeTable() As Boolean
        Try
            General.TransactionBegin()
            Me.Cursor = Cursors.WaitCursor
            Dim SQL As String
            ' Both deletes run inside the transaction, so a failed insert later also restores the
            ' rows they removed.
            SQL = "DELETE FROM tblBillsMerge"
            General.ExecuteSQLReturn(SQL)

            SQL = "DELETE FROM tblDebitCredit"
            General.ExecuteSQLReturn(SQL)

            ' Unlike GetPix and UpdateImages, this loop includes the last row. Rows with an empty
            ' or unfilled StudentID in slot 60 are skipped.
            For intCounter As Integer = 0 To StudentBillArray.GetUpperBound(0)
                If StudentBillArray(intCounter, 60) <> Nothing Then
                    ' Only slots 0 to 83 are inserted, each passed through General.DBText, amounts
                    ' included, in the same order as the column list. Slot 84 is left out;
                    ' UpdateImages fills Pix after the commit.
                    SQL = "INSERT INTO tblBillsMerge(ColName1,Col1," & _
                          "ColName2,Col2," & _
                          "ColName3,Col3," & _
                          "ColName4,Col4," & _
                          "ColName5,Col5," & _
                          "ColName6,Col6," & _
                          "ColName7,Col7," & _
                          "ColName8,Col8," & _
                          "ColName9,Col9," & _
                          "ColName10,Col10," & _
                          "ColName11,Col11," & _
                          "ColName12,Col12," & _
                          "ColName13,Col13," & _
                          "ColName14,Col14," & _
                          "ColName15,Col15," & _
                          "ColName16,Col16," & _
                          "ColName17,Col17," & _
                          "ColName18,Col18," & _
                          "ColName19,Col19," & _
                          "ColName20,Col20," & _
                          "ColName21,Col21," & _
                          "ColName22,Col22," & _
                          "ColName23,Col23," & _
                          "ColName24,Col24," & _
                          "ColName25,Col25," & _
                          "ColName26,Col26," & _
                          "ColName27,Col27," & _
                          "ColName28,Col28," & _
                          "ColName29,Col29," & _
                          "ColName30,Col30," & _
                          "StudentID,Term," & _
                          "AcademicYear,FirstName," & _
                          "MiddleNames,LastName," & _
                          "ClassName,TotalBill," & _
                          "Credit1,Credit1Amount," & _
                          "Credit2,Credit2Amount," & _
                          "Credit3,Credit3Amount," & _
                          "Credit4,Credit4Amount," & _
                          "Credit5,Credit5Amount," & _
                          "Credit6,Credit6Amount," & _
                          "Credit7,Credit7Amount," & _
                          "Credit8,Credit8Amount" & _
                          ") VALUES (" & General.DBText(StudentBillArray(intCounter, 0)) & "," & General.DBText(StudentBillArray(intCounter, 1)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 2)) & "," & General.DBText(StudentBillArray(intCounter, 3)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 4)) & "," & General.DBText(StudentBillArray(intCounter, 5)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 6)) & "," & General.DBText(StudentBillArray(intCounter, 7)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 8)) & "," & General.DBText(StudentBillArray(intCounter, 9)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 10)) & "," & General.DBText(StudentBillArray(intCounter, 11)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 12)) & "," & General.DBText(StudentBillArray(intCounter, 13)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 14)) & "," & General.DBText(StudentBillArray(intCounter, 15)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 16)) & "," & General.DBText(StudentBillArray(intCounter, 17)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 18)) & "," & General.DBText(StudentBillArray(intCounter, 19)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 20)) & "," & General.DBText(StudentBillArray(intCounter, 21)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 22)) & "," & General.DBText(StudentBillArray(intCounter, 23)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 24)) & "," & General.DBText(StudentBillArray(intCounter, 25)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 26)) & "," & General.DBText(StudentBillArray(intCounter, 27)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 28)) & "," & General.DBText(StudentBillArray(intCounter, 29)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 30)) & "," & General.DBText(StudentBillArray(intCounter, 31)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 32)) & "," & General.DBText(StudentBillArray(intCounter, 33)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 34)) & "," & General.DBText(StudentBillArray(intCounter, 35)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 36)) & "," & General.DBText(StudentBillArray(intCounter, 37)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 38)) & "," & General.DBText(StudentBillArray(intCounter, 39)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 40)) & "," & General.DBText(StudentBillArray(intCounter, 41)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 42)) & "," & General.DBText(StudentBillArray(intCounter, 43)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 44)) & "," & General.DBText(StudentBillArray(intCounter, 45)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 46)) & "," & General.DBText(StudentBillArray(intCounter, 47)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 48)) & "," & General.DBText(StudentBillArray(intCounter, 49)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 50)) & "," & General.DBText(StudentBillArray(intCounter, 51)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 52)) & "," & General.DBText(StudentBillArray(intCounter, 53)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 54)) & "," & General.DBText(StudentBillArray(intCounter, 55)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 56)) & "," & General.DBText(StudentBillArray(intCounter, 57)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 58)) & "," & General.DBText(StudentBillArray(intCounter, 59)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 60)) & "," & General.DBText(StudentBillArray(intCounter, 61)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 62)) & "," & General.DBText(StudentBillArray(intCounter, 63)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 64)) & "," & General.DBText(StudentBillArray(intCounter, 65)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 66)) & "," & General.DBText(StudentBillArray(intCounter, 67)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 68)) & "," & General.DBText(StudentBillArray(intCounter, 69)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 70)) & "," & General.DBText(StudentBillArray(intCounter, 71)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 72)) & "," & General.DBText(StudentBillArray(intCounter, 73)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 74)) & "," & General.DBText(StudentBillArray(intCounter, 75)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 76)) & "," & General.DBText(StudentBillArray(intCounter, 77)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 78)) & "," & General.DBText(StudentBillArray(intCounter, 79)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 80)) & "," & General.DBText(StudentBillArray(intCounter, 81)) & "," & _
                          General.DBText(StudentBillArray(intCounter, 82)) & "," & General.DBText(StudentBillArray(intCounter, 83)) & ")"
                    General.ExecuteSQLReturn(SQL)
                End If
            Next

            ' Adds one tblDebitCredit row for each filled StudentBillArrearCredit row. Its three
            ' amounts go through General.DBNum rather than General.DBText.
            For intCounter As Integer = 0 To StudentBillArrearCredit.GetUpperBound(0)
                If StudentBillArrearCredit(intCounter, 0) <> Nothing Then
                    SQL = "INSERT INTO tblDebitCredit(StudentID,Balance,Debit,Credit) VALUES (" & _
                          General.DBText(StudentBillArrearCredit(intCounter, 0)) & "," & General.DBNum(StudentBillArrearCredit(intCounter, 1)) & "," & _
                          General.DBNum(StudentBillArrearCredit(intCounter, 2)) & "," & General.DBNum(StudentBillArrearCredit(intCounter, 3)) & ")"

                    General.ExecuteSQLReturn(SQL)
                End If
            Next

            ' Committing here is what makes the rows visible to UpdateImages' separate connection.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' After the rollback neither table has been changed, and returning False keeps the
            ' click handler from writing images or opening the report.
            General.TransactionRollback()
            MsgBox("An error occurred when creating Billing info, no data has committed to the Database. Please try again", vbInformation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String
            Message = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(Message)
            Return False
        End Try
    End Function

End Class

Option Compare Text

Imports System.Drawing.Printing
Imports System.IO
Imports System.Data.SqlClient
Imports elneTec.General
Imports System.Security.Cryptography
Imports System.Text

Public Class frmPrintMonthlyBill
    Inherits System.Windows.Forms.Form

    Dim ArrearCredit As Decimal
    ''' <summary>
    ''' Column layout, fixed by GetTotalBill and CreateMergeTable: 0 to 59 hold thirty fee name and
    ''' amount pairs, 60 the student ID, 61 to 67 term, year, the three names, class name and total
    ''' bill, 68 to 83 eight credit name and amount pairs, and 84 the photo bytes from GetPix. The
    ''' single row here is replaced by ArrayCount on load.
    ''' </summary>
    Dim StudentBillArray(0, 84) ' declaring two-dimensional array, 1 row, 0..84 columns
    ''' <summary>
    ''' Column layout: 0 student ID, 1 balance, 2 debit, 3 credit, matching the insert into
    ''' tblDebitCredit. Rows whose column 0 is empty are skipped there.
    ''' </summary>
    Dim StudentBillArrearCredit(0, 3) 'declaring two-dimensional array, 1 row, 0..3 columns
    Dim el As New ErrorLogger 'instantiating new object of logger class
    Dim Password As String
    Dim SenderName As String
    Dim UserName As String

    ''' <summary>
    ''' ArrayCount must run before any bill is loaded, because it sizes both arrays.
    ''' </summary>
    Private Sub frmPrintMonthlyBill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetAcademicYear() 'populate list of academic years
        GetClass() 'populate list of class
        ArrayCount()
    End Sub

    Private Sub ArrayCount()

        ' this sub is to count the number of students in the student table, the number is used to redefine the 2 arrays - StudentBillArray and StudentBillArrearCredit

        Dim strSQL As String 'SQL statement variable
        Dim dr As SqlDataReader 'datareader var to read returned record(s)
        ' Int16 caps the count at 32767. A larger count raises an overflow that is caught below,
        ' and the arrays keep their declared single row.
        Dim StudentCounter As Int16

        Try
            Me.Cursor = Cursors.WaitCursor

            ' This counts every student, not just the chosen class or year. That only gives enough
            ' rows while the bill view returns at most one row per student for a selection.
            strSQL = "SELECT Count(*) As IntCounter From Student" 'SQL query statement
            dr = CreateReader(strSQL) 'run query against Database

            While dr.Read

                ' Count(*) always returns exactly one row. The string is converted to Int16
                ' implicitly.
                StudentCounter = dr("IntCounter").ToString 'get total student count
            End While

            dr.Close() 'close datareader object after use
            dr = Nothing 'set reader object to nothing to release memory consumption


            ' ReDim takes an upper bound, not a length, so a count of 120 gives rows 0 to 120: one
            ' row per student plus one spare. ReDim without Preserve also empties both arrays, so
            ' this must run before any bills are loaded.
            ReDim StudentBillArray(StudentCounter, 84) 'redim array based on the total count
            ReDim StudentBillArrearCredit(StudentCounter, 3) 'redim array based on the total count

            Me.Cursor = Cursors.Default


        Catch ex As Exception
            ' Errors are written to the log file and then emailed. After a failure here, the
            ' arrays keep their previous size.
            Me.Cursor = Cursors.Default 'set form cursor to default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message
        End Try

    End Sub

    Private Sub GetAcademicYear()


        Dim StrSQL As String 'SQL statement variable
        Dim dr As SqlDataReader 'datareader var to read returned record(s)


        cboAcademicYear.Items.Clear() 'clear items currently on the combo box

        StrSQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        dr = CreateReader(StrSQL) 'run query against Database

        While dr.Read

            cboAcademicYear.Items.Add(dr("academicyear").ToString)
        End While

        dr.Close() 'close datareader object after use
        dr = Nothing 'set reader object to nothing to release memory consumption

        ' With the years sorted descending, index 0 is the latest. If the Year table is empty,
        ' this raises an out-of-range error; this method has no Try, so it reaches the Load
        ' handler.
        cboAcademicYear.SelectedIndex = 0 'get the most recent year added

    End Sub

    Private Sub GetClass()

        'this subprocedure is to populate the class combo box

        Dim strSQL As String 'SQL statement variable
        Dim dr As SqlDataReader 'datareader var to read returned record(s)

        'SQL query statement
        strSQL = "SELECT classID, CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        dr = CreateReader(strSQL) 'run query against Database

        While dr.Read

            cboClass.Items.Add(New ListItemData(dr("classname"), dr("classID")))

        End While
        dr.Close() 'close datareader object after use
        dr = Nothing 'set reader object to nothing to release memory consumption
    End Sub

    Private Function GetTotalBill() As Boolean

        ' this routine is to get Bill information for all students with their details

        Dim strSQL As String 'SQL statement variable
        Dim dr As SqlDataReader 'datareader var to read returned record(s)
        Dim StudentCount As Integer

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Option Compare Text makes this match "All" in any case. The all-class query orders
            ' by ClassID, while a single class is ordered by FirstName.
            If cboClass.Text = "All" Then

                'SQL query statement
                strSQL = "SELECT * FROM vwTotalMonthlyBillMerge WHERE Term=" & DBText(cboTerm.Text) & _
                                                                " AND BillMonth=" & DBText(cboMonth.Text) & _
                                                                " AND AcademicYear=" & DBText(cboAcademicYear.Text) & _
                                                       " AND ClassID <> 233 ORDER BY ClassID"

            Else
                strSQL = "SELECT * FROM vwTotalMonthlyBillMerge WHERE Term=" & DBText(cboTerm.Text) & _
                                                                " AND BillMonth=" & DBText(cboMonth.Text) & _
                                                                " AND ClassID=" & DBCombo(cboClass) & _
                                                                " AND AcademicYear=" & DBText(cboAcademicYear.Text) & " ORDER BY FirstName"

            End If


            dr = CreateReader(strSQL) 'run query against Database

            While dr.Read

                ' Fee pair N goes to columns 2N-2 and 2N-1. For example, ColName5 lands in 8 and
                ' Col5 in 9. CreateMergeTable reads the columns back in this exact order.
                StudentBillArray(StudentCount, 0) = DBGetText(dr("ColName1"))
                ' A zero amount is stored as an empty string so the report shows a blank instead
                ' of 0. IIf evaluates both branches, so DBGetDecimal runs twice per amount.
                StudentBillArray(StudentCount, 1) = IIf(DBGetDecimal(dr("Col1")) = 0, "", DBGetDecimal(dr("Col1")))
                StudentBillArray(StudentCount, 2) = DBGetText(dr("ColName2"))
                StudentBillArray(StudentCount, 3) = IIf(DBGetDecimal(dr("Col2")) = 0, "", DBGetDecimal(dr("Col2")))
                StudentBillArray(StudentCount, 4) = DBGetText(dr("ColName3"))
                StudentBillArray(StudentCount, 5) = IIf(DBGetDecimal(dr("Col3")) = 0, "", DBGetDecimal(dr("Col3")))
                StudentBillArray(StudentCount, 6) = DBGetText(dr("ColName4"))
                StudentBillArray(StudentCount, 7) = IIf(DBGetDecimal(dr("Col4")) = 0, "", DBGetDecimal(dr("Col4")))
                StudentBillArray(StudentCount, 8) = DBGetText(dr("ColName5"))
                StudentBillArray(StudentCount, 9) = IIf(DBGetDecimal(dr("Col5")) = 0, "", DBGetDecimal(dr("Col5")))
                StudentBillArray(StudentCount, 10) = DBGetText(dr("ColName6"))
                StudentBillArray(StudentCount, 11) = IIf(DBGetDecimal(dr("Col6")) = 0, "", DBGetDecimal(dr("Col6")))
                StudentBillArray(StudentCount, 12) = DBGetText(dr("ColName7"))
                StudentBillArray(StudentCount, 13) = IIf(DBGetDecimal(dr("Col7")) = 0, "", DBGetDecimal(dr("Col7")))
                StudentBillArray(StudentCount, 14) = DBGetText(dr("ColName8"))
                StudentBillArray(StudentCount, 15) = IIf(DBGetDecimal(dr("Col8")) = 0, "", DBGetDecimal(dr("Col8")))
                StudentBillArray(StudentCount, 16) = DBGetText(dr("ColName9"))
                StudentBillArray(StudentCount, 17) = IIf(DBGetDecimal(dr("Col9")) = 0, "", DBGetDecimal(dr("Col9")))
                StudentBillArray(StudentCount, 18) = DBGetText(dr("ColName10"))
                StudentBillArray(StudentCount, 19) = IIf(DBGetDecimal(dr("Col10")) = 0, "", DBGetDecimal(dr("Col10")))
                StudentBillArray(StudentCount, 20) = DBGetText(dr("ColName11"))
                StudentBillArray(StudentCount, 21) = IIf(DBGetDecimal(dr("Col11")) = 0, "", DBGetDecimal(dr("Col11")))
                StudentBillArray(StudentCount, 22) = DBGetText(dr("ColName12"))
                StudentBillArray(StudentCount, 23) = IIf(DBGetDecimal(dr("Col12")) = 0, "", DBGetDecimal(dr("Col12")))
                StudentBillArray(StudentCount, 24) = DBGetText(dr("ColName13"))
                StudentBillArray(StudentCount, 25) = IIf(DBGetDecimal(dr("Col13")) = 0, "", DBGetDecimal(dr("Col13")))
                StudentBillArray(StudentCount, 26) = DBGetText(dr("ColName14"))
                StudentBillArray(StudentCount, 27) = IIf(DBGetDecimal(dr("Col14")) = 0, "", DBGetDecimal(dr("Col14")))
                StudentBillArray(StudentCount, 28) = DBGetText(dr("ColName15"))
                StudentBillArray(StudentCount, 29) = IIf(DBGetDecimal(dr("Col15")) = 0, "", DBGetDecimal(dr("Col15")))
                StudentBillArray(StudentCount, 30) = DBGetText(dr("ColName16"))
                StudentBillArray(StudentCount, 31) = IIf(DBGetDecimal(dr("Col16")) = 0, "", DBGetDecimal(dr("Col16")))
                StudentBillArray(StudentCount, 32) = DBGetText(dr("ColName17"))
                StudentBillArray(StudentCount, 33) = IIf(DBGetDecimal(dr("Col17")) = 0, "", DBGetDecimal(dr("Col17")))
                StudentBillArray(StudentCount, 34) = DBGetText(dr("ColName18"))
                StudentBillArray(StudentCount, 35) = IIf(DBGetDecimal(dr("Col18")) = 0, "", DBGetDecimal(dr("Col18")))
                StudentBillArray(StudentCount, 36) = DBGetText(dr("ColName19"))
                StudentBillArray(StudentCount, 37) = IIf(DBGetDecimal(dr("Col19")) = 0, "", DBGetDecimal(dr("Col19")))
                StudentBillArray(StudentCount, 38) = DBGetText(dr("ColName20"))
                StudentBillArray(StudentCount, 39) = IIf(DBGetDecimal(dr("Col20")) = 0, "", DBGetDecimal(dr("Col20")))
                StudentBillArray(StudentCount, 40) = DBGetText(dr("ColName21"))
                StudentBillArray(StudentCount, 41) = IIf(DBGetDecimal(dr("Col21")) = 0, "", DBGetDecimal(dr("Col21")))
                StudentBillArray(StudentCount, 42) = DBGetText(dr("ColName22"))
                StudentBillArray(StudentCount, 43) = IIf(DBGetDecimal(dr("Col22")) = 0, "", DBGetDecimal(dr("Col22")))
                StudentBillArray(StudentCount, 44) = DBGetText(dr("ColName23"))
                StudentBillArray(StudentCount, 45) = IIf(DBGetDecimal(dr("Col23")) = 0, "", DBGetDecimal(dr("Col23")))
                StudentBillArray(StudentCount, 46) = DBGetText(dr("ColName24"))
                StudentBillArray(StudentCount, 47) = IIf(DBGetDecimal(dr("Col24")) = 0, "", DBGetDecimal(dr("Col24")))
                StudentBillArray(StudentCount, 48) = DBGetText(dr("ColName25"))
                StudentBillArray(StudentCount, 49) = IIf(DBGetDecimal(dr("Col25")) = 0, "", DBGetDecimal(dr("Col25")))
                StudentBillArray(StudentCount, 50) = DBGetText(dr("ColName26"))
                StudentBillArray(StudentCount, 51) = IIf(DBGetDecimal(dr("Col26")) = 0, "", DBGetDecimal(dr("Col26")))
                StudentBillArray(StudentCount, 52) = DBGetText(dr("ColName27"))
                StudentBillArray(StudentCount, 53) = IIf(DBGetDecimal(dr("Col27")) = 0, "", DBGetDecimal(dr("Col27")))
                StudentBillArray(StudentCount, 54) = DBGetText(dr("ColName28"))
                StudentBillArray(StudentCount, 55) = IIf(DBGetDecimal(dr("Col28")) = 0, "", DBGetDecimal(dr("Col28")))
                StudentBillArray(StudentCount, 56) = DBGetText(dr("ColName29"))
                StudentBillArray(StudentCount, 57) = IIf(DBGetDecimal(dr("Col29")) = 0, "", DBGetDecimal(dr("Col29")))
                StudentBillArray(StudentCount, 58) = DBGetText(dr("ColName30"))
                StudentBillArray(StudentCount, 59) = IIf(DBGetDecimal(dr("Col30")) = 0, "", DBGetDecimal(dr("Col30")))
                ' Column 60 is the key for GetPix, UpdateImages and CreateMergeTable. A row whose
                ' ID is empty is treated as unused and skipped by all three.
                StudentBillArray(StudentCount, 60) = DBGetText(dr("StudentID")) 'student id
                StudentBillArray(StudentCount, 61) = DBGetText(dr("Term"))
                StudentBillArray(StudentCount, 62) = DBGetText(dr("AcademicYear"))
                StudentBillArray(StudentCount, 63) = DBGetText(dr("FirstName"))
                StudentBillArray(StudentCount, 64) = DBGetText(dr("MiddleNames"))
                StudentBillArray(StudentCount, 65) = DBGetText(dr("LastName"))
                StudentBillArray(StudentCount, 66) = DBGetText(dr("ClassName"))
                StudentBillArray(StudentCount, 67) = DBGetText(dr("TotalBill"))
                StudentBillArray(StudentCount, 68) = DBGetText(dr("Credit1"))
                StudentBillArray(StudentCount, 69) = IIf(DBGetDecimal(dr("Credit1Amount")) = 0, "", DBGetDecimal(dr("Credit1Amount")))
                StudentBillArray(StudentCount, 70) = DBGetText(dr("Credit2"))
                StudentBillArray(StudentCount, 71) = IIf(DBGetDecimal(dr("Credit2Amount")) = 0, "", DBGetDecimal(dr("Credit2Amount")))
                StudentBillArray(StudentCount, 72) = DBGetText(dr("Credit3"))
                StudentBillArray(StudentCount, 73) = IIf(DBGetDecimal(dr("Credit3Amount")) = 0, "", DBGetDecimal(dr("Credit3Amount")))
                StudentBillArray(StudentCount, 74) = DBGetText(dr("Credit4"))
                StudentBillArray(StudentCount, 75) = IIf(DBGetDecimal(dr("Credit4Amount")) = 0, "", DBGetDecimal(dr("Credit4Amount")))
                StudentBillArray(StudentCount, 76) = DBGetText(dr("Credit5"))
                StudentBillArray(StudentCount, 77) = IIf(DBGetDecimal(dr("Credit5Amount")) = 0, "", DBGetDecimal(dr("Credit5Amount")))
                StudentBillArray(StudentCount, 78) = DBGetText(dr("Credit6"))
                StudentBillArray(StudentCount, 79) = IIf(DBGetDecimal(dr("Credit6Amount")) = 0, "", DBGetDecimal(dr("Credit6Amount")))
                StudentBillArray(StudentCount, 80) = DBGetText(dr("Credit7"))
                StudentBillArray(StudentCount, 81) = IIf(DBGetDecimal(dr("Credit7Amount")) = 0, "", DBGetDecimal(dr("Credit7Amount")))
                StudentBillArray(StudentCount, 82) = DBGetText(dr("Credit8"))
                StudentBillArray(StudentCount, 83) = IIf(DBGetDecimal(dr("Credit8Amount")) = 0, "", DBGetDecimal(dr("Credit8Amount")))


                ' If the view returns more rows than the array has, the next write raises an index
                ' error. It is caught below, leaving the rows already read in place.
                StudentCount = StudentCount + 1 'increment student count by 1 every cycle

            End While


            dr.Close() 'close datareader object after use
            dr = Nothing 'set reader object to nothing to release memory consumption

            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception

            Me.Cursor = Cursors.Default 'set form cursor to default
            ' dr is still Nothing when CreateReader itself threw.
            If dr IsNot Nothing Then

                dr.Close()  'close datareader object after use
                dr = Nothing 'set reader object to nothing to release memory consumption
            End If
            MsgBox("An error occurred when reading the bills. Please try again", vbInformation, "ElneTec")
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message
            Return False

        End Try

    End Function

    ''' <summary>
    ''' This reads CurrentTerm, not the term combo box. Any value other than the three terms returns
    ''' Nothing.
    ''' </summary>
    Private Function GetNextTerm() As String


        ' Option Compare Text makes these term comparisons ignore case.
        If CurrentTerm = "FIRST TERM" Then

            GetNextTerm = "SECOND TERM"

        End If

        If CurrentTerm = "SECOND TERM" Then

            GetNextTerm = "THIRD TERM"

        End If

        If CurrentTerm = "THIRD TERM" Then

            GetNextTerm = "FIRST TERM"

        End If

    End Function

    ''' <summary>
    ''' The terms cycle, so the term before the first is the third. Any other text returns Nothing.
    ''' </summary>
    Private Function GetPreviousTerm() As String

        If cboTerm.Text = "FIRST TERM" Then

            GetPreviousTerm = "THIRD TERM"

        End If

        If cboTerm.Text = "SECOND TERM" Then

            GetPreviousTerm = "FIRST TERM"

        End If

        If cboTerm.Text = "THIRD TERM" Then

            GetPreviousTerm = "SECOND TERM"

        End If


    End Function

    ''' <summary>
    ''' Worked example: "2013/2014" has length 9, its last four digits give 2014, and the result is
    ''' "2012/2013". The 7-character form "2013/14" uses the first four digits and gives "2012/13", in
    ''' the same form. Characters that are not digits where a year is read make CInt throw.
    ''' </summary>
    Private Function GetCurrentOrPreviousAcademicYear() As String

        ' this function is to handle cases when a fee of a previous term is not paid and arrear will be transfer onward to the current academic year
        ' for the first term the previous academic year is returned, for the other terms the selected academic year is returned

        If cboTerm.Text = "FIRST TERM" Then

            If Len(cboAcademicYear.Text) = 7 Then

                ' take the first four digits of the academic year, subtract 1 for the 1st part and keep their last two digits for the 2nd part, e.g. 2013/14 gives 2012/13

                GetCurrentOrPreviousAcademicYear = CInt(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4)) - 1 & "/" & Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Left(cboAcademicYear.Text, 4), 2)

            Else


                GetCurrentOrPreviousAcademicYear = CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 2 & "/" & CInt(Microsoft.VisualBasic.Right(cboAcademicYear.Text, 4)) - 1

            End If

        Else

            GetCurrentOrPreviousAcademicYear = cboAcademicYear.Text

        End If

    End Function

    ''' <summary>
    ''' The order matters. GetPix needs the student IDs that GetTotalBill fills. UpdateImages can
    ''' only update rows that CreateMergeTable has already inserted.
    ''' </summary>
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintReport.Click

        If Not GetTotalBill() Then Exit Sub 'get all bills for all students

        DebitCredit()


        GetPix()

        'CreateMergeTable inserts all data in temp table and generates the images for bill printing but does not have access to images in student table

        If Not CreateMergeTable() Then Exit Sub 'merge lump sum and bills into a table used as datasource for the report

        UpdateImages() 'this method is called to copy images from student table to temp merge table which could not be done inside CreateMergeTable() method


        ReportBuiltinViewer.Tag = "AllStudentBillReport"
        ReportBuiltinViewer.ShowDialog() 'display the report

        ' The arrays are never cleared between runs, so closing after the report keeps each form
        ' instance to one fill. ShowDialog is modal, so this runs only once the viewer is
        ' dismissed.
        Close()
    End Sub

    Private Sub UpdateImages()
        'this routine updates the tblBillsMerge images with images from the student table after generating and merging bills
        'we have two steps one to transfer and merge bills from bill to billmerge tables which we were not able to transfer images through
        'so in the 2nd step we update the images loaded from the student table into the tblBillsMerge table
        Dim dr As SqlDataReader
        Dim DBConnection As String = My.Settings.DBConnection


        ' The whole loop is inside one Try, so the first failure stops the updates for all
        ' remaining students.
        Try


            ' The loop stops one row short of the upper bound, so the spare row added by ReDim is
            ' never visited.
            For y As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1 'loop through the array of students

                ' Under late binding, comparing to Nothing also matches an empty string, so rows
                ' with an empty ID are skipped as well.
                If StudentBillArray(y, 60) <> Nothing Then


                    Dim MyConnection As New System.Data.SqlClient.SqlConnection(DBConnection)
                    ' This uses its own connection and runs after CreateMergeTable has committed,
                    ' so it is not part of that transaction. It updates every staged row carrying
                    ' this student ID.
                    Dim strUpdateCmd As New System.Data.SqlClient.SqlCommand("UPDATE tblBillsMerge SET Pix=@image WHERE StudentID=" & DBText(StudentBillArray(y, 60)), MyConnection)
                    Dim param3 As New System.Data.SqlClient.SqlParameter("@Image", SqlDbType.VarBinary)
                    param3.Value = StudentBillArray(y, 84)
                    strUpdateCmd.Parameters.Add(param3)
                    MyConnection.Open()
                    strUpdateCmd.ExecuteNonQuery()
                    MyConnection.Close()
                    MyConnection.Dispose()


                End If

            Next


        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message
        End Try

    End Sub

    Private Sub GetPix()
        'this routine loads the image from the student table to array
        Dim strSQL As String
        Dim dr As SqlDataReader

        Try

            ' This runs one query per student. If several rows match, the last one read wins.
            For y As Integer = 0 To StudentBillArray.GetUpperBound(0) - 1 'loop through the array of students

                'get student pix from student table

                strSQL = "SELECT image FROM student WHERE Student_id=" & DBText(StudentBillArray(y, 60))

                dr = CreateReader(strSQL)


                While dr.Read

                    StudentBillArray(y, 84) = dr("Image")

                End While
                dr.Close() 'close datareader object after use
                dr = Nothing 'set reader object to nothing to release memory consumption

            Next

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message


            If dr IsNot Nothing Then
                dr.Close()  'close datareader object after use
                dr = Nothing 'set reader object to nothing to release memory consumption
            End If

        End Try


    End Sub

    ''' <summary>
    ''' Both staging tables are emptied on every run, so they hold only the most recent selection.
    ''' </summary>
    Private Function CreateMergeTable() As Boolean

        'this function is used to insert all bill related data in tblBillsMerge for the report as one datasource 

        Dim strSQL As String


        Try

            'Setting up transaction
            'the code creates a transacion so that in case something wrong happen the transaction is not committed
            'the transaction allow better data integrity than using commit conventionally
            TransactionBegin()

            Me.Cursor = Cursors.WaitCursor


            ' The deletes come after TransactionBegin, so they fall inside the same unit that the
            ' catch block rolls back together with the inserts.
            strSQL = "DELETE FROM tblBillsMerge" 'delete all records in the table
            General.ExecuteSQLReturn(strSQL)

            strSQL = "DELETE FROM tblDebitCredit" 'delete all records in the table
            General.ExecuteSQLReturn(strSQL)

            ' Unlike GetPix and UpdateImages, this loop includes the last row. The empty-ID check
            ' below is what skips the spare row.
            For L As Integer = 0 To StudentBillArray.GetUpperBound(0)


                If StudentBillArray(L, 60) <> Nothing Then

                    ' Every value, amounts included, goes through DBText, so blanked zero amounts
                    ' are written as empty text. The photo in column 84 is not inserted here;
                    ' UpdateImages copies it afterwards.
                    strSQL = "INSERT INTO tblBillsMerge(ColName1,Col1,ColName2,Col2,ColName3,Col3,ColName4,Col4,ColName5,Col5," & _
                                                        "ColName6,Col6,ColName7,Col7,ColName8,Col8,ColName9,Col9,ColName10,Col10," & _
                                                        "ColName11,Col11,ColName12,Col12,ColName13,Col13,ColName14,Col14,ColName15,Col15," & _
                                                        "ColName16,Col16,ColName17,Col17,ColName18,Col18,ColName19,Col19,ColName20,Col20," & _
                                                        "ColName21,Col21,ColName22,Col22,ColName23,Col23,ColName24,Col24,ColName25,Col25," & _
                                                        "ColName26,Col26,ColName27,Col27,ColName28,Col28,ColName29,Col29,ColName30,Col30," & _
                                                        "StudentID,Term,AcademicYear,FirstName,MiddleNames,LastName,ClassName,TotalBill,Credit1,Credit1Amount," & _
                                                        "Credit2,Credit2Amount,Credit3,Credit3Amount,Credit4,Credit4Amount,Credit5,Credit5Amount," & _
                                                        "Credit6,Credit6Amount,Credit7,Credit7Amount,Credit8,Credit8Amount) VALUES (" & _
                                        DBText(StudentBillArray(L, 0)) & "," & _
                                        DBText(StudentBillArray(L, 1)) & "," & _
                                        DBText(StudentBillArray(L, 2)) & "," & _
                                        DBText(StudentBillArray(L, 3)) & "," & _
                                        DBText(StudentBillArray(L, 4)) & "," & _
                                        DBText(StudentBillArray(L, 5)) & "," & _
                                        DBText(StudentBillArray(L, 6)) & "," & _
                                        DBText(StudentBillArray(L, 7)) & "," & _
                                        DBText(StudentBillArray(L, 8)) & "," & _
                                        DBText(StudentBillArray(L, 9)) & "," & _
                                        DBText(StudentBillArray(L, 10)) & "," & _
                                        DBText(StudentBillArray(L, 11)) & "," & _
                                        DBText(StudentBillArray(L, 12)) & "," & _
                                        DBText(StudentBillArray(L, 13)) & "," & _
                                        DBText(StudentBillArray(L, 14)) & "," & _
                                        DBText(StudentBillArray(L, 15)) & "," & _
                                        DBText(StudentBillArray(L, 16)) & "," & _
                                        DBText(StudentBillArray(L, 17)) & "," & _
                                        DBText(StudentBillArray(L, 18)) & "," & _
                                        DBText(StudentBillArray(L, 19)) & "," & _
                                        DBText(StudentBillArray(L, 20)) & "," & _
                                        DBText(StudentBillArray(L, 21)) & "," & _
                                        DBText(StudentBillArray(L, 22)) & "," & _
                                        DBText(StudentBillArray(L, 23)) & "," & _
                                        DBText(StudentBillArray(L, 24)) & "," & _
                                        DBText(StudentBillArray(L, 25)) & "," & _
                                        DBText(StudentBillArray(L, 26)) & "," & _
                                        DBText(StudentBillArray(L, 27)) & "," & _
                                        DBText(StudentBillArray(L, 28)) & "," & _
                                        DBText(StudentBillArray(L, 29)) & "," & _
                                        DBText(StudentBillArray(L, 30)) & "," & _
                                       DBText(StudentBillArray(L, 31)) & "," & _
                                       DBText(StudentBillArray(L, 32)) & "," & _
                                        DBText(StudentBillArray(L, 33)) & "," & _
                                        DBText(StudentBillArray(L, 34)) & "," & _
                                        DBText(StudentBillArray(L, 35)) & "," & _
                                        DBText(StudentBillArray(L, 36)) & "," & _
                                        DBText(StudentBillArray(L, 37)) & "," & _
                                        DBText(StudentBillArray(L, 38)) & "," & _
                                        DBText(StudentBillArray(L, 39)) & "," & _
                                        DBText(StudentBillArray(L, 40)) & "," & _
                                        DBText(StudentBillArray(L, 41)) & "," & _
                                        DBText(StudentBillArray(L, 42)) & "," & _
                                        DBText(StudentBillArray(L, 43)) & "," & _
                                        DBText(StudentBillArray(L, 44)) & "," & _
                                        DBText(StudentBillArray(L, 45)) & "," & _
                                        DBText(StudentBillArray(L, 46)) & "," & _
                                        DBText(StudentBillArray(L, 47)) & "," & _
                                        DBText(StudentBillArray(L, 48)) & "," & _
                                        DBText(StudentBillArray(L, 49)) & "," & _
                                        DBText(StudentBillArray(L, 50)) & "," & _
                                        DBText(StudentBillArray(L, 51)) & "," & _
                                        DBText(StudentBillArray(L, 52)) & "," & _
                                        DBText(StudentBillArray(L, 53)) & "," & _
                                        DBText(StudentBillArray(L, 54)) & "," & _
                                        DBText(StudentBillArray(L, 55)) & "," & _
                                        DBText(StudentBillArray(L, 56)) & "," & _
                                        DBText(StudentBillArray(L, 57)) & "," & _
                                        DBText(StudentBillArray(L, 58)) & "," & _
                                        DBText(StudentBillArray(L, 59)) & "," & _
                                        DBText(StudentBillArray(L, 60)) & "," & _
                                        DBText(StudentBillArray(L, 61)) & "," & _
                                        DBText(StudentBillArray(L, 62)) & "," & _
                                        DBText(StudentBillArray(L, 63)) & "," & _
                                        DBText(StudentBillArray(L, 64)) & "," & _
                                        DBText(StudentBillArray(L, 65)) & "," & _
                                        DBText(StudentBillArray(L, 66)) & "," & _
                                        DBText(StudentBillArray(L, 67)) & "," & _
                                        DBText(StudentBillArray(L, 68)) & "," & _
                                        DBText(StudentBillArray(L, 69)) & "," & _
                                        DBText(StudentBillArray(L, 70)) & "," & _
                                       DBText(StudentBillArray(L, 71)) & "," & _
                                       DBText(StudentBillArray(L, 72)) & "," & _
                                        DBText(StudentBillArray(L, 73)) & "," & _
                                        DBText(StudentBillArray(L, 74)) & "," & _
                                        DBText(StudentBillArray(L, 75)) & "," & _
                                        DBText(StudentBillArray(L, 76)) & "," & _
                                        DBText(StudentBillArray(L, 77)) & "," & _
                                        DBText(StudentBillArray(L, 78)) & "," & _
                                        DBText(StudentBillArray(L, 79)) & "," & _
                                        DBText(StudentBillArray(L, 80)) & "," & _
                                        DBText(StudentBillArray(L, 81)) & "," & _
                                        DBText(StudentBillArray(L, 82)) & "," & _
                                        DBText(StudentBillArray(L, 83)) & ")"

                    General.ExecuteSQLReturn(strSQL)

                End If

            Next

            For i As Integer = 0 To StudentBillArrearCredit.GetUpperBound(0)

                If StudentBillArrearCredit(i, 0) <> Nothing Then

                    ' Balance, debit and credit go through DBNum, unlike the bill amounts above.
                    strSQL = "INSERT INTO tblDebitCredit(StudentID,Balance,Debit,Credit) VALUES (" & _
                    DBText(StudentBillArrearCredit(i, 0)) & "," & _
                    DBNum(StudentBillArrearCredit(i, 1)) & "," & _
                    DBNum(StudentBillArrearCredit(i, 2)) & "," & _
                    DBNum(StudentBillArrearCredit(i, 3)) & ")"
                    General.ExecuteSQLReturn(strSQL)

                End If

            Next

            TransactionCommit()

            Me.Cursor = Cursors.Default
            Return True

        Catch ex As Exception
            'if transaction IS NOT commited do not commit the change to the table

            TransactionRollback()
            Me.Cursor = Cursors.Default

            MsgBox("An error occurred when creating Billing info, no data has committed to the Database. Please try again", vbInformation, "ElneTec")

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message
            Return False

        End Try

    End Function

    Private Sub GetSMSDetails()
        'this routine retrieve SMS gateway information for bulk SMS messages
        Dim strUserName As String = "SMSUsername"
        Dim strPassword As String = "SMSPassword"
        Dim strSenderName As String = "SMSSenderName"
        Dim strUserNameSQL As String
        Dim strPasswordSQL As String
        Dim strSenderNameSQL As String

        Dim rd As SqlDataReader

        Try

            strUserNameSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(strUserName)
            strPasswordSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(strPassword)
            strSenderNameSQL = "SELECT ValueData FROM SystemValue WHERE ValueName = " & DBText(strSenderName)

            UserName = DBGetText(ExecuteSQLReturn(strUserNameSQL)) 'pass current SQL statement to be executed and store the result in the username variable
            ' The raw stored value is decrypted next. Text that is not valid Base64 makes Decrypt
            ' throw, which is caught below. UserName has been set by then, but SenderName is left
            ' unchanged.
            Password = ExecuteSQLReturn(strPasswordSQL) 'pass current SQL statement to be executed and store the result in the password variable

            Password = Decrypt(DBGetText(Password)) 'decrypt password
            SenderName = DBGetText(ExecuteSQLReturn(strSenderNameSQL)) 'pass current SQL statement to be executed and store the result in the sendername variable

        Catch ex As Exception 'catch all exceptions that occur
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error") 'write error message to txt file
            Dim msg As String = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error" 'variable to hold message to send as email message
            Call SendEmail(msg) 'send email message
            If rd IsNot Nothing Then
                rd.Close() 'close datareader object after use
                rd = Nothing 'set reader object to nothing to release memory consumption
            End If
        End Try


    End Sub

    ''' <summary>
    ''' Every value below must match the one used for encryption, or decryption fails or yields
    ''' garbage. A wrong key usually surfaces as a CryptographicException when the padding is
    ''' removed.
    ''' </summary>
    Public Function Decrypt(ByVal cipherText As String) As String
        ' This is a decryption function that turns the stored encrypted SMS password back into plain text.
        ' The same values must be supplied here as in the encryption to decrypt to the original value.

        Dim passPhrase As String = "mySMSvalue"
        Dim saltValue As String = "mySaltValue"
        Dim hashAlgorithm As String = "SHA1"             ' hashing algorithm used to derive the key
        Dim passwordIterations As Integer = 2                  ' number of times hashing algorithm is run
        Dim initVector As String = "@1B2c3D4e5F6g7H8" ' must be 16 bytes
        ' keySize \ 8 gives 256 \ 8 = 32 key bytes. RijndaelManaged keeps its default 128-bit
        ' block, which is why the vector must be 16 bytes.
        Dim keySize As Integer = 256                ' key size in bits

        ' Convert strings defining encryption key characteristics into byte arrays.
        Dim initVectorBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(initVector)
        Dim saltValueBytes As Byte() = System.Text.Encoding.ASCII.GetBytes(saltValue)

        ' Convert our cipher text into a byte array.
        Dim cipherTextBytes As Byte() = System.Convert.FromBase64String(cipherText)

        ' First, we must create a password, from which the key will be
        ' derived. This password will be generated from the specified passphrase and 
        ' salt value. The password will be created using the specified hash algorithm. 
        ' Password creation can be done in several iterations.
        Dim derivedPassword As New PasswordDeriveBytes(passPhrase, saltValueBytes, hashAlgorithm, passwordIterations)

        ' Use the password to generate pseudo-random bytes for the encryption
        ' key. Specify the size of the key in bytes (instead of bits).
        Dim keyBytes As Byte() = derivedPassword.GetBytes(keySize \ 8)

        ' Create uninitialized Rijndael encryption object.
        Dim symmetricKey As New RijndaelManaged()

        ' It is reasonable to set encryption mode to Cipher Block Chaining
        ' (CBC). Use default options for other symmetric key parameters.
        symmetricKey.Mode = CipherMode.CBC

        ' Generate decryptor from the existing key bytes and initialization 
        ' vector. Key size will be defined based on the number of the key 
        ' bytes.
        Dim decryptor As ICryptoTransform = symmetricKey.CreateDecryptor(keyBytes, initVectorBytes)

        ' Define memory stream which will be used to hold encrypted data.
        Dim memoryStream As New MemoryStream(cipherTextBytes)

        ' Define cryptographic stream which will be used to read the decrypted data.
        Dim cryptoStream As New CryptoStream(memoryStream, decryptor, CryptoStreamMode.Read)

        ' Since at this point we don't know what the size of decrypted data
        ' will be, allocate the buffer long enough to hold ciphertext;
        ' plaintext is never longer than ciphertext.
        Dim plainTextBytes As Byte() = New Byte(cipherTextBytes.Length - 1) {}

        ' Start decrypting.
        Dim decryptedByteCount As Integer = cryptoStream.Read(plainTextBytes, 0, plainTextBytes.Length)

        ' Close both streams.
        memoryStream.Close()
        cryptoStream.Close()

        ' Convert decrypted data into a string. 
        ' Let us assume that the original plaintext string was UTF8-encoded.
        Dim plainText As String = System.Text.Encoding.UTF8.GetString(plainTextBytes, 0, decryptedByteCount)

        Return plainText 'provides the return value
    End Function

    ''' <summary>
    ''' Encoding.Unicode produces little-endian UTF-16, and swapping each byte pair makes it
    ''' big-endian. For example, "A" gives 41 00, which becomes 00 41, and the result is "0041".
    ''' </summary>
    Public Function ConvertToUnicode(ByVal str As String) As String
        'this function converts the string to a hexadecimal string of its big-endian unicode characters for the SMS
        Dim strUS As String
        Dim bytStr() As Byte = System.Text.Encoding.Unicode.GetBytes(str)
        Dim bytTemp As Integer
        Dim intCounter As Integer
        Dim strHexaDecimal As String

        strUS = ""

        ' UTF-16 always yields an even byte count, so intCounter + 1 stays within the array.
        For intCounter = 0 To bytStr.Length - 1
            If intCounter Mod 2 = 0 Then
                bytTemp = bytStr(intCounter)
                bytStr(intCounter) = bytStr(intCounter + 1)
                bytStr(intCounter + 1) = bytTemp
            End If
        Next

        For intCounter = 0 To bytStr.Length - 1
            strHexaDecimal = Hex(bytStr(intCounter))
            ' Hex drops the leading zero, so a byte of 10 would come out as "A". Padding it to
            ' "0A" keeps every byte at two digits.
            If strHexaDecimal.Length = 1 Then
                strHexaDecimal = "0" + strHexaDecimal
            End If
            strUS = strUS & strHexaDecimal
        Next

        ConvertToUnicode = strUS
    End Function

    Private Sub GetStudentBill()

        Dim strSQL As String 'SQL statement variable
        Dim dr As SqlDataReader 'datareader var to read returned record(s)

        strSQL = "SELECT * FROM tblBillMerge"

        dr = CreateReader(strSQL) 'run query against Database

        While dr.Read

        End While


        dr.Close() 'close datareader object after use
        dr = Nothing 'set Student reader object to nothing to release memory consumption

    End Sub

    ''' <summary>
    ''' GetSMSDetails fills UserName, Password and SenderName before GetStudentBill runs.
    ''' </summary>
    Private Sub btsmsn_Click(sender As Object, e As EventArgs) Handles btsmsn.Click

        GetSMSDetails()

        GetStudentBill()

    End Sub


End Class

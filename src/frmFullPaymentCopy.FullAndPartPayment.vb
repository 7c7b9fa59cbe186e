' Fills a student payment grid from SQL Server. On load, the class lists are filled. Each listing
' routine then builds a query, reads it with a SqlDataReader and adds one row per record to
' dgvArrears, in a fixed column order: number, ID, full name, class, fee due, paid, bursary,
' balance. The full-payment listing keeps current students whose fee due, less payments and summed
' credits, is exactly zero, and the part-payment listing keeps those above zero. Both clear the
' grid first and can be narrowed to the class named in cboSelectClass, while the old-student
' listing appends without clearing. Each routine leaves its query text in lblSqlText and, on
' error, logs and emails the exception, closes the reader and restores the cursor.
Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Partial Public Class frmFullPaymentCopy
    Inherits System.Windows.Forms.Form

    Private Sub frmFullPaymentCopy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = My.Settings.ColorSetting

        ' The academic year is loaded before the class lists; both run once per form load.
        GetAcademicYear()

        GetClass()

    End Sub

    ''' <summary>
    ''' Fills cboSelectClass and cboClass from one read, so both lists always hold the same classes
    ''' in the same order.
    ''' </summary>
    Private Sub GetClass()

        ' BeginUpdate and EndUpdate stop both combo boxes from redrawing after each added item,
        ' and the paired calls at the end let them repaint once.
        cboSelectClass.BeginUpdate()
        cboClass.BeginUpdate()

        ' Only classes flagged ISSHOW='Yes' are listed, two class IDs are always left out, and
        ' names are sorted ascending.
        Dim strSQL As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc"
        Dim dr As SqlDataReader = General.CreateReader(strSQL)

        While dr.Read()
            ' Each entry carries the class name as its text and the class ID as its data, so a
            ' later lookup can use the ID rather than the name.
            cboSelectClass.Items.Add(New ListItemData(CStr(dr("classname")), CInt(dr("classID"))))
            cboClass.Items.Add(New ListItemData(CStr(dr("classname")), CInt(dr("classID"))))
        End While
        dr.Close()
        dr = Nothing

        cboSelectClass.EndUpdate()
        cboClass.EndUpdate()
    End Sub

    ''' <summary>
    ''' Lists students whose balance is exactly zero. Any non-empty FilterType narrows the list to
    ''' the class in cboSelectClass; its value is otherwise ignored.
    ''' </summary>
    Private Sub GetFullPayment(ByVal FilterType As String)
        Dim strSQL As String
        Dim dr As SqlDataReader
        Dim rowIndex As Integer = 1

        Try
            ' The grid is emptied first, so repeated calls replace rather than append.
            dgvArrears.Rows.Clear()

            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                ' Bursary is the sum of a student's tblStudentCredit amounts, or 0 if there are
                ' none. Balance is feedue minus amountpaid (NULL taken as 0) minus that bursary.
                ' For example, a fee of 500 with 400 paid and credits of 60 and 40 gives 500 - 400
                ' - 100 = 0, so the student is kept. The WHERE on TotalBill.studentid discards the
                ' FULL OUTER JOIN rows that have no TotalBill record, because NULL <> '' is not
                ' true.
                strSQL = "SELECT * FROM ( SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, " &
                         "dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                         " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                         " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance" &
                         " FROM         dbo.TotalBill INNER JOIN" &
                         " dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN" &
                         " dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID" &
                         " WHERE     (dbo.TotalBill.studentid <> '')" &
                         " GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                         " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue" &
                         " ) d WHERE d.Balance = 0"
            Else
                ' Same query as above, with the outer filter also comparing d.ClassName with the
                ' selected class text passed through General.DBText.
                strSQL = "SELECT * FROM ( SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, " &
                    "dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                    " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                    " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance" &
                    " FROM         dbo.TotalBill INNER JOIN" &
                    " dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN" &
                    " dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID" &
                    " WHERE     (dbo.TotalBill.studentid <> '')" &
                    " GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                    " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue" &
                    " ) d WHERE d.Balance = 0 AND d.ClassName=" & General.DBText(cboSelectClass.Text)
            End If

            dr = General.CreateReader(strSQL)

            While dr.Read()
                Dim TotalCredit, AmountPaid As Decimal
                Dim row As DataGridViewRow

                ' These two values are read per record but are not used in building the row.
                TotalCredit = General.DBGetDecimal(dr("feedue"))
                AmountPaid = General.DBGetDecimal(dr("AmountPaid"))

                row = New DataGridViewRow()
                row.CreateCells(dgvArrears)

                With row
                    ' Cell positions 0 to 7 must match the column order of dgvArrears. The row
                    ' number starts at 1 for each call.
                    .Cells(0).Value = rowIndex
                    .Cells(1).Value = General.DBGetText(dr("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = General.DBGetText(dr("FirstName")) & " " & General.DBGetText(dr("MiddleNames")) & " " & General.DBGetText(dr("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = General.DBGetText(dr("ClassName"))
                    .Cells(4).Value = General.DBGetDecimal(dr("feedue"))
                    .Cells(5).Value = General.DBGetDecimal(dr("AmountPaid"))
                    .Cells(6).Value = General.DBGetDecimal(dr("bursary"))
                    .Cells(7).Value = General.DBGetDecimal(dr("Balance"))
                End With

                dgvArrears.Rows.Add(row)
                rowIndex += 1
                ' The class selector and print button are enabled only once at least one record
                ' has been added. An empty result leaves them in their previous state.
                cboSelectClass.Enabled = True
                tsbPrint.Enabled = True
            End While
            ' The query text is kept on the form after a successful read, while a failed read
            ' leaves the previous text in place.
            lblSqlText.Text = strSQL

            dr.Close()
            dr = Nothing

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim myStackTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(myStackTrace)

            ' dr is checked because the exception may occur before CreateReader has returned a
            ' reader.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Lists old students whose amount paid equals the fee due. Credits are not counted here, so
    ''' the bursary cell (6) is left empty.
    ''' </summary>
    Private Sub GetFullPaymentOldStudents()
        Dim strSQL As String
        Dim dr As SqlDataReader
        Dim rowIndex As Integer = 1

        Try

            ' The grid is not cleared here, so these rows follow any rows already shown, and their
            ' numbering starts again at 1.
            Me.Cursor = Cursors.WaitCursor

            ' A NULL amountpaid is treated as 0 both in Balance and in the WHERE test. Every row
            ' returned therefore has a Balance of 0, and a row with a fee of 0 and nothing paid
            ' also matches.
            strSQL = "SELECT OldStudents.firstname, OldStudents.middlenames,OldStudents.lastname,TotalBill.studentid,TotalBill.amountpaid, TotalBill.feedue,(TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END) As Balance" &
                  " FROM TotalBill INNER JOIN OldStudents ON TotalBill.studentid = OldStudents.student_ID WHERE TotalBill.feedue = CASE WHEN TotalBill.amountpaid IS NOT NULL THEN TotalBill.amountpaid ELSE 0 END"

            dr = General.CreateReader(strSQL)

            While dr.Read()

                Dim row As New DataGridViewRow()
                row.CreateCells(dgvArrears)

                With row
                    .Cells(0).Value = rowIndex
                    .Cells(1).Value = General.DBGetText(dr("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = General.DBGetText(dr("FirstName")) & " " & General.DBGetText(dr("MiddleNames")) & " " & General.DBGetText(dr("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    ' The class cell always shows the fixed text "Old Student" instead of a value
                    ' read from the database.
                    .Cells(3).Value = General.DBGetText("Old Student")
                    .Cells(4).Value = General.DBGetDecimal(dr("feedue"))
                    .Cells(5).Value = General.DBGetDecimal(dr("AmountPaid"))
                    .Cells(7).Value = General.DBGetDecimal(dr("Balance"))
                End With

                dgvArrears.Rows.Add(row)
                rowIndex += 1
                ' Unlike the other listings, this one enables only printing and leaves the class
                ' selector untouched.
                tsbPrint.Enabled = True
            End While

            dr.Close()
            dr = Nothing

            lblSqlText.Text = strSQL

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim myStackTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(myStackTrace)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Lists students who still owe money: the same bursary and balance calculation as the
    ''' full-payment listing, but keeping rows with Balance &gt; 0. For example, a fee of 500, 300
    ''' paid and a bursary of 50 gives a balance of 150, so the row is listed.
    ''' </summary>
    Private Sub GetPartPayment(ByVal FilterType As String)
        Dim strSQL As String
        Dim dr As SqlDataReader


        Try
            dgvArrears.Rows.Clear()
            Me.Cursor = Cursors.WaitCursor

            If FilterType = "" Then
                strSQL = "SELECT * FROM ( SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, " &
                         "dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                         " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                         " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance" &
                         " FROM         dbo.TotalBill INNER JOIN" &
                         " dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN" &
                         " dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID" &
                         " WHERE     (dbo.TotalBill.studentid <> '')" &
                         " GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                         " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue" &
                         " ) d WHERE d.Balance > 0"
            Else
                strSQL = "SELECT * FROM ( SELECT     CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS bursary, dbo.vwStudentClass.firstname, " &
                    "dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, " &
                    " dbo.TotalBill.feedue, dbo.TotalBill.feedue - CASE WHEN TotalBill.amountpaid IS NOT NULL " &
                    " THEN TotalBill.amountpaid ELSE 0 END - CASE WHEN SUM(tblStudentCredit.Amount) IS NOT NULL THEN SUM(tblStudentCredit.Amount) ELSE 0 END AS Balance" &
                    " FROM         dbo.TotalBill INNER JOIN" &
                    " dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID FULL OUTER JOIN" &
                    " dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID" &
                    " WHERE     (dbo.TotalBill.studentid <> '')" &
                    " GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.TotalBill.studentid, " &
                    " dbo.TotalBill.amountpaid, dbo.TotalBill.feedue" &
                    " ) d WHERE d.Balance > 0 AND d.ClassName=" & General.DBText(cboSelectClass.Text)
            End If

            dr = General.CreateReader(strSQL)

            While dr.Read()

                Dim row As New DataGridViewRow()
                row.CreateCells(dgvArrears)

                With row
                    ' Row numbers come from the field intCounterPartPayment, which this method
                    ' only increments. Numbering therefore continues from its value at the time of
                    ' the call instead of restarting at 1.
                    .Cells(0).Value = intCounterPartPayment
                    .Cells(1).Value = General.DBGetText(dr("StudentID"))
                    .Cells(1).ToolTipText = "Double click to view details"
                    .Cells(2).Value = General.DBGetText(dr("FirstName")) & " " & General.DBGetText(dr("MiddleNames")) & " " & General.DBGetText(dr("LastName"))
                    .Cells(2).ToolTipText = "Double click to view details"
                    .Cells(3).Value = General.DBGetText(dr("ClassName"))
                    .Cells(4).Value = General.DBGetDecimal(dr("feedue"))
                    .Cells(5).Value = General.DBGetDecimal(dr("AmountPaid"))
                    .Cells(6).Value = General.DBGetDecimal(dr("bursary"))
                    .Cells(7).Value = General.DBGetDecimal(dr("Balance"))

                    ' The four running totals are added to for every listed student and never
                    ' reset in this method. A second call adds its rows on top of the first call's
                    ' sums; for the example above, _TotalBalance grows by 150.
                    _TotalBill += General.DBGetDecimal(dr("feedue"))

                    _TotalPaid += General.DBGetDecimal(dr("AmountPaid"))

                    _TotalBursary += General.DBGetDecimal(dr("bursary"))

                    _TotalBalance += General.DBGetDecimal(dr("Balance"))
                End With


                dgvArrears.Rows.Add(row)
                intCounterPartPayment += 1
                cboSelectClass.Enabled = True
                tsbPrint.Enabled = True
            End While

            dr.Close()
            dr = Nothing

            ' The query text is stored only after all rows have been read without error.
            lblSqlText.Text = strSQL

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The message and stack trace are written to the error log, then joined with line
            ' breaks and sent by email, so a failure is reported twice and the form stays open
            ' with whatever rows were added before it.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim myStackTrace As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(myStackTrace)

            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class

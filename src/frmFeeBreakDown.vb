' Builds a fee breakdown grid for a chosen academic year, class and term: on load the year and
' class combo boxes are filled from the database, and the print button runs three steps in a fixed
' order. ArrayCount sizes the shared StudentBillArray from a count query, GetBillItems fills its
' first column with distinct fee names, and CreateColumnHeader turns each filled slot into a grid
' column. Both query steps rebuild the Term1–Term3 flags from the term combo first. Option Compare
' Text makes every string comparison here case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmFeeBreakDown
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Holds one fee name per row in column 0; starts with a single empty slot until ArrayCount
    ''' resizes it.
    ''' </summary>
    Dim StudentBillArray(0, 0) As Object
    ''' <summary>
    ''' Set by GetTermInformation and embedded in the queries as the strings "True" or "False".
    ''' </summary>
    Dim Term1, Term2, Term3 As Boolean

    Private Sub frmFeeBreakDown_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetAcademicYear()
        GetClass()
    End Sub
    Private Sub GetClass()
        ' Each item keeps the class name for display and classID as its value.
        Dim SQL As String = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim rst As SqlDataReader = CreateReader(SQL)
        While rst.Read
            cboClass.Items.Add(New ListItemData(rst.Item("classname"), rst.Item("classID")))
        End While
        rst.Close()
        rst = Nothing
    End Sub
    ''' <summary>
    ''' Sets the array size before GetBillItems fills it; any failure is logged and emailed rather
    ''' than raised.
    ''' </summary>
    Private Sub ArrayCount()
        Dim SQL As String
        Try
            GetTermInformation()
            Dim rst As SqlDataReader
            Dim intCounter As Int16
            Me.Cursor = Cursors.WaitCursor
            ' The "All" branch counts every matching shown row instead of distinct fee names, so
            ' it may allow more slots than GetBillItems fills.
            If cboClass.Text = "All" Then
                SQL = "SELECT Count(*) As IntCounter From Otherfees WHERE (term1='" + CType(Term1, String) + "' AND term2='" + CType(Term2, String) + "' AND term3='" + CType(Term3, String) + "') AND AcademicYear=" + DBText(cboAcademicYear.Text) + " AND FormID like '%" + DBCombo(cboClass) + "%'  AND Isshow='Yes'"
            Else
                SQL = "SELECT Count(DISTINCT fee_name) As IntCounter From Otherfees WHERE (term1='" + CType(Term1, String) + "' AND term2='" + CType(Term2, String) + "' AND term3='" + CType(Term3, String) + "') AND AcademicYear=" + DBText(cboAcademicYear.Text) + " AND FormID like '%" + DBCombo(cboClass) + "%'"
            End If
            rst = CreateReader(SQL)
            While rst.Read
                intCounter = rst.Item("IntCounter").ToString
            End While
            rst.Close()
            rst = Nothing
            ' An upper bound of intCounter gives intCounter + 1 slots, e.g. a count of 3 gives
            ' indices 0–3, so the last slot stays Nothing and CreateColumnHeader skips it.
            ReDim StudentBillArray(intCounter, 0)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(body)
        End Try
    End Sub
    ''' <summary>
    ''' At most one flag ends up True; a term text matching none of the three leaves all False.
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
    Private Sub GetBillItems()
        Dim SQL As String
        Dim rst As SqlDataReader = Nothing
        Dim intCounter As Integer
        Dim Fee As Object
        Try
            GetTermInformation()
            Me.Cursor = Cursors.WaitCursor
            ' Sorted by fee_name, so the grid columns come out in alphabetical order.
            SQL = "SELECT DISTINCT fee_name FROM Otherfees WHERE (term1='" + CType(Term1, String) + "' AND term2='" + CType(Term2, String) + "' AND term3='" + CType(Term3, String) + "') AND AcademicYear=" + DBText(cboAcademicYear.Text) + " AND FormID like '%" + DBCombo(cboClass) + "%'  ORDER BY fee_name"
            rst = CreateReader(SQL)
            While rst.Read
                Fee = rst.Item("fee_name")
                ' Relies on ArrayCount having made at least as many rows as names returned here.
                StudentBillArray(intCounter, 0) = DBGetText(Fee)
                intCounter = intCounter + 1
            End While
            rst.Close()
            rst = Nothing
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(body)
        End Try
    End Sub
    Private Sub GetAcademicYear()
        Dim SQL As String
        Dim rst As SqlDataReader = Nothing
        Dim setCompare As String = Nothing
        Try
            cboAcademicYear.Items.Clear()
            SQL = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            rst = CreateReader(SQL)
            While rst.Read
                ' Rows come newest ID first, and a year is added only when it differs from the
                ' previous row's, so repeated years with several IDs appear once, carrying the
                ' highest ID.
                If setCompare <> rst.Item("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData(rst.Item("academicyear"), rst.Item("id")))
                    setCompare = rst.Item("academicyear").ToString
                End If
            End While
            rst.Close()
            rst = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            If rst IsNot Nothing Then
                rst.Close()
                rst = Nothing
            End If
        End Try
    End Sub
    Private Function CreateColumnHeader() As Boolean
        Try
            ' Clearing first means each print click rebuilds the columns instead of appending to
            ' the old ones.
            dgvFeeBreakDown.Columns.Clear()
            Dim ubound As Integer = StudentBillArray.GetUpperBound(0)
            For i As Integer = 0 To ubound
                ' Empty slots, such as the spare last row from ArrayCount, produce no column.
                If StudentBillArray(i, 0) <> Nothing Then
                    With dgvFeeBreakDown
                        ' Columns are named col0, col1 and so on by array index, with the fee name
                        ' as header text.
                        .Columns.Add("col" & CType(i, String), StudentBillArray(i, 0))
                    End With
                End If
            Next
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(body)
            Return False
        End Try
    End Function

    Private Sub btnPrintReport_Click(sender As Object, e As EventArgs) Handles btnPrintReport.Click
        ' The order matters: sizing, then filling, then building columns from the filled array.
        ArrayCount()
        GetBillItems()
        CreateColumnHeader()
    End Sub
End Class

Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmSystemTray

    ''' <summary>
    ''' Lists, numbered from 1, every student in StudentArray whose balance (column 4, set by
    ''' GetArrears) is above zero, with the total on btnTotalArrears. The same rows go into
    ''' #Arrears, which the printed arrears report reads through lblSqlText.
    ''' </summary>
    Private Sub PopulateGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            btnTotalArrears.Text = "GHC " & FormatNumber(ListArrears(StudentArray, dgvArrears, "#Arrears"), 2)
            lblSqlText.Text = "SELECT * FROM #Arrears ORDER BY CAST(VID AS int)"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

    ''' <summary>
    ''' The arrears list of the tray and of frmSendSMSFeeArrears: each student of students (ID, name,
    ''' class, balance, phone, first, middle and last name in columns 1 to 8) whose balance is above
    ''' zero goes, numbered from 1, into grid (the phone too when grid has a sixth column) and into the
    ''' temporary table. Returns the total of the balances.
    ''' </summary>
    Friend Shared Function ListArrears(ByVal students(,) As Object, ByVal grid As DataGridView, ByVal table As String) As Decimal
        Dim total As Decimal
        Dim counter As Integer = 1
        grid.Rows.Clear()
        ExecuteSQL("DELETE FROM " & table)
        For i As Integer = 0 To students.GetUpperBound(0) - 1
            If CStr(students(i, 1)) <> "" AndAlso CDec(students(i, 4)) > 0 Then
                Dim row As Integer = grid.Rows.Add(counter, students(i, 1), students(i, 2), students(i, 3), CDec(students(i, 4)))
                If grid.ColumnCount > 5 Then grid.Rows(row).Cells(5).Value = students(i, 5)
                total += CDec(students(i, 4))

                Dim cmd As New SqlCommand("INSERT INTO " & table & " (VID,StudentID,FirstName,MiddleNames,LastName,Arrears,ClassName) VALUES (@vid,@student,@first,@middle,@last,@arrears,@class)", HyperplusDB, HoldTransaction)
                cmd.Parameters.AddWithValue("@vid", CStr(counter))
                cmd.Parameters.AddWithValue("@student", students(i, 1))
                cmd.Parameters.AddWithValue("@first", students(i, 6))
                cmd.Parameters.AddWithValue("@middle", students(i, 7))
                cmd.Parameters.AddWithValue("@last", students(i, 8))
                cmd.Parameters.AddWithValue("@arrears", CDec(students(i, 4)))
                cmd.Parameters.AddWithValue("@class", students(i, 3))
                cmd.ExecuteNonQuery()
                counter += 1
            End If
        Next
        Return total
    End Function

End Class

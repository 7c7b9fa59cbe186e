Option Compare Text

Imports System.Data.SqlClient

Partial Public Class frmSendSMSFeeArrears

    ''' <summary>
    ''' Lists, numbered from 1, every student in StudentArray whose balance (column 4, set by
    ''' GetArrears) is above zero, with the total on btnTotalArrears. The same rows go into
    ''' #Arrearss, which the printed arrears report reads through lblSqlText.
    ''' </summary>
    Private Sub PopulateGrid()
        Dim TotalArrears As Decimal
        Dim counter As Integer = 1
        Try
            Me.Cursor = Cursors.WaitCursor
            dgvArrears.Rows.Clear()
            ExecuteSQL("DELETE FROM #Arrearss")
            For i As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                If CStr(StudentArray(i, 1)) <> "" AndAlso CDec(StudentArray(i, 4)) > 0 Then
                    dgvArrears.Rows.Add(counter, StudentArray(i, 1), StudentArray(i, 2), StudentArray(i, 3), CDec(StudentArray(i, 4)), StudentArray(i, 5))
                    TotalArrears += CDec(StudentArray(i, 4))

                    Dim cmd As New SqlCommand("INSERT INTO #Arrearss (VID,StudentID,FirstName,MiddleNames,LastName,Arrears,ClassName) VALUES (@vid,@student,@first,@middle,@last,@arrears,@class)", HyperplusDB, HoldTransaction)
                    cmd.Parameters.AddWithValue("@vid", CStr(counter))
                    cmd.Parameters.AddWithValue("@student", StudentArray(i, 1))
                    cmd.Parameters.AddWithValue("@first", StudentArray(i, 6))
                    cmd.Parameters.AddWithValue("@middle", StudentArray(i, 7))
                    cmd.Parameters.AddWithValue("@last", StudentArray(i, 8))
                    cmd.Parameters.AddWithValue("@arrears", CDec(StudentArray(i, 4)))
                    cmd.Parameters.AddWithValue("@class", StudentArray(i, 3))
                    cmd.ExecuteNonQuery()
                    counter += 1
                End If
            Next
            btnTotalArrears.Text = "GHC " & FormatNumber(TotalArrears, 2)
            lblSqlText.Text = "SELECT * FROM #Arrearss ORDER BY CAST(VID AS int)"
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errmsg)
        End Try
    End Sub

End Class

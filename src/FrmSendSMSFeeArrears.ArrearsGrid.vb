Option Compare Text

Partial Public Class frmSendSMSFeeArrears

    ''' <summary>
    ''' Lists, numbered from 1, every student in StudentArray whose balance (column 4, set by
    ''' GetArrears) is above zero, with the total on btnTotalArrears (frmSystemTray.ListArrears). The
    ''' same rows go into #Arrearss, which the printed arrears report reads through lblSqlText.
    ''' </summary>
    Private Sub PopulateGrid()
        Try
            Me.Cursor = Cursors.WaitCursor
            btnTotalArrears.Text = "GHC " & FormatNumber(frmSystemTray.ListArrears(StudentArray, dgvArrears, "#Arrearss"), 2)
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

' Reads reference data for the Bill form from the database and stores it in form state: a
' nationality id, the academic-year combo box, term start and end dates, and an exchange rate.
' Each lookup opens a reader with CreateReader, walks every row and closes the reader itself, so
' results land in fields shared with the rest of the class. In the single-value lookups, the last
' row read wins when a query returns several rows. GetNationality and ClearDataGridViewContent log
' errors and email them, while the other lookups let exceptions reach their caller.
Imports System
Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Math
Imports System.Deployment.Application

Partial Public Class Bill
    Inherits System.Windows.Forms.Form

    Private Sub GetNationality()
        Dim datareader As SqlDataReader = Nothing
        Try
            Dim sqlstr As String = "SELECT id FROM tblNationality WHERE Nationality like '%Ghanaian%'"
            datareader = CreateReader(sqlstr)
            While datareader.Read = True
                ' If several nationalities match the pattern, Ghanaian keeps the last id read;
                ' with no match it keeps whatever value it held before.
                Ghanaian = DBGetInteger(datareader("id"))
            End While
            datareader.Close()
            datareader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' The reader is closed here as well because the exception may be raised after it was
            ' opened.
            If datareader IsNot Nothing Then
                datareader.Close()
                datareader = Nothing
            End If
            Dim errorMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub

    Private Sub GetAcademicYear()
        cboAcademicYear.Items.Clear()

        Dim sqlstr As String
        sqlstr = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"

        Dim dtr As SqlDataReader = CreateReader(sqlstr)

        While dtr.Read
            cboAcademicYear.Items.Add(dtr("academicyear").ToString())
        End While

        dtr.Close()
        dtr = Nothing

        'set the default data
        If cboAcademicYear.Items.Count > 0 Then
            ' Rows arrive newest first because of the DESC ordering, so index 0 makes the latest
            ' academic year the default.
            cboAcademicYear.SelectedIndex = 0
        End If
    End Sub

    Private Sub GetAcademicYearDates(PreviousTerm, CurrentPreviousAcademicYear)
        Dim sqlstr As String
        ' Both values pass through DBText before being joined into the SQL text.
        sqlstr = "SELECT StartDate,EndDate FROM Year WHERE AcademicYear=" + DBText(CurrentPreviousAcademicYear) + " AND Term=" + DBText(PreviousTerm)

        Dim dtr As SqlDataReader = CreateReader(sqlstr)

        While dtr.Read
            StartDate = DBGetText(dtr("StartDate"))
            EndDate = DBGetText(dtr("EndDate"))
        End While

        ' With no matching term row, both dates fall back to 1 January 1900, so callers get a
        ' fixed value instead of dates left over from an earlier call.
        If Not dtr.HasRows Then
            StartDate = New DateTime(1900, 1, 1)
            EndDate = New DateTime(1900, 1, 1)
        End If

        dtr.Close()
        dtr = Nothing
    End Sub

    Private Function GetExchangeRate() As Decimal
        Dim sqlstr As String
        sqlstr = "SELECT ExchangeRate FROM tblExchangeRate"

        Dim dtr As SqlDataReader = CreateReader(sqlstr)

        While dtr.Read
            ' With no rows the function returns the Decimal default of zero; with several rows it
            ' returns the last rate read.
            GetExchangeRate = DBGetDecimal(dtr("ExchangeRate"))
        End While

        dtr.Close()
        dtr = Nothing
    End Function

    Protected Sub GetFeeAmount(sender As Object, e As EventArgs)
        Dim lbl As New Label

        Dim feeCmb As ComboBox
        feeCmb = DirectCast(sender, ComboBox)

        Dim FeeCmbNm As String = feeCmb.Name
        ' The match ignores case and inserts the text exactly as written, so a combo named cboFee1
        ' yields cbocedi1.
        Dim cediNm As String = Replace(FeeCmbNm, "fee", "cedi", , , vbTextCompare)
        lbl.Name = cediNm
        lbl.Text = "23"

    End Sub

    Private Sub ClearDataGridViewContent()
        Try
            If dgvFees.RowCount > 0 Then
                dgvFees.Rows.Clear()
                ' Adding rows is turned back on after the clear; when the grid is already empty,
                ' neither step runs.
                dgvFees.AllowUserToAddRows = True
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errorMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(errorMsg)
        End Try
    End Sub
End Class

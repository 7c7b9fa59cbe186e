Option Compare Text

Imports DataGridViewAutoFilter
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms.DataGridView

Partial Public Class frmMonthlyBill
    Inherits System.Windows.Forms.Form

    Private Sub GetTermInformation()
        'gets term information from the check buttons
        If Me.Text = "default" Then
            ' Option Compare Text makes these comparisons, and the "default" check above, ignore
            ' case, so "First Term" also matches.
            If CurrentTerm = "FIRST TERM" Then

                Term1 = True

            ElseIf CurrentTerm = "SECOND TERM" Then

                Term2 = True

            ElseIf CurrentTerm = "THIRD TERM" Then

                Term3 = True

            End If

            ' In this branch only the matching term flag is set: the other flags keep their
            ' earlier values, and SchoolTerm is left as it was.
            AcademicYear = CurrentAcademicYear

        Else

            If chk1stTerm.Checked = True Then

                Term1 = True
                SchoolTerm = "FIRST TERM"

            Else

                Term1 = False

            End If

            If chk2ndTerm.Checked = True Then

                Term2 = True
                SchoolTerm = "SECOND TERM"

            Else

                Term2 = False

            End If

            ' The checks run in order, so if more than one box were checked the last one sets
            ' SchoolTerm; if none is checked SchoolTerm keeps its earlier value.
            If chk3rdTerm.Checked = True Then

                Term3 = True
                SchoolTerm = "THIRD TERM"

            Else

                Term3 = False

            End If

        End If

    End Sub

    Private Sub GetNationality()
        'get nationality ID of Ghanaian for Nationality dictinction

        Dim dbreader As SqlDataReader = Nothing

        Try

            Dim strSQL As String
            ' The wildcards match any nationality containing the text, not only an exact name.
            strSQL = "SELECT id FROM tblNationality WHERE Nationality like '" & "%" & "Ghanaian" & "%" & "'"

            dbreader = CreateReader(strSQL)

            ' When several rows match, the id of the last one read is kept; when none match,
            ' Ghanaian keeps its previous value, which starts at 0.
            Do While dbreader.Read = True

                ' The value is narrowed to Short, so an id above 32767 raises an overflow error
                ' that the Catch below handles.
                Ghanaian = DBGetInteger(dbreader("id"))

            Loop

            dbreader.Close()
            dbreader = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            ' The reader is closed here because the error may have been raised before the Close in
            ' the Try block ran.
            If dbreader IsNot Nothing Then
                dbreader.Close()
                dbreader = Nothing
            End If

            Dim strMessage As String

            strMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' The error is not raised again, so callers carry on with whatever Ghanaian already
            ' held.
            SendEmail(strMessage)

        End Try

    End Sub

    Private Sub GetAcademicYear()
        'get academic year from the acdemicyear table in the year database

        'clear the dropdown
        cboAcademicYear.Items.Clear()

        'Get academic year
        Dim strSQL = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"

        Dim dbreader As SqlDataReader = CreateReader(strSQL)
        Do While dbreader.Read = True

            Me.cboAcademicYear.Items.Add(dbreader.Item("academicyear").ToString)

        Loop

        dbreader.Close()
        dbreader = Nothing

        ' The years are sorted newest first, so this selects the latest year; with no rows no
        ' year is selected.
        If cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0

    End Sub

    Private Function GetExchangeRate() As Decimal
        'Get exchange rate 
        Dim exchangeRate As Decimal
        Dim strSQL = "SELECT ExchangeRate FROM tblExchangeRate"

        Dim dbreader As SqlDataReader = CreateReader(strSQL)
        ' Only the last row's rate is returned, and 0 is returned when the table is empty.
        Do While dbreader.Read = True

            exchangeRate = DBGetDecimal(dbreader("ExchangeRate"))

        Loop

        dbreader.Close()
        dbreader = Nothing

        Return exchangeRate

    End Function

    Protected Sub GetFeeAmount(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim CedisData As Label = New Label
        Dim cmbVal As ComboBox = CType(sender, ComboBox)
        Dim feeName As String = cmbVal.Name
        Dim cedisName As String = Replace(feeName, "fee", "cedi")

        CedisData.Name = cedisName
        CedisData.Text = "23"

    End Sub

    Private Sub ClearDataGridViewContent()
        ''Removes all rows in the datagridview
        Try
            'delete the data-gridview so that new records will not be made invisible by  filter setting
            'delete rows in the datagridview

            If dgvFees.RowCount > 0 Then
                dgvFees.Rows.Clear()

                'set allowusertoaddrows to 'true'. It's status changes to 'false'
                'after the auto-filter and this affects the ability to add new rows
                'when this setting is 'false'

                dgvFees.AllowUserToAddRows = True

            End If

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim strMessage As String

            strMessage = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(strMessage)

        End Try

    End Sub

End Class

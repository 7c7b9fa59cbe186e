Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Weekly/daily transport fee set-up read by frmTransportationFee: for a term and academic year,
''' one row in tblTransportationFeeSetupBK per ticked week and residential area (the student's
''' ResidentialArea is the area ID) with the week's amount. Setting a week and area again replaces
''' its amount.
''' </summary>
Public Class frmTransportFeeSetup
    ''' <summary>
    ''' The one logger shared by every handler below. Each catch writes to it instead of rethrowing,
    ''' so the form stays open after a failed load, read, save or delete.
    ''' </summary>
    Dim el As New ErrorLogger

    Private Sub frmTransportFeeSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        Try
            ' Both lists are filled before either combo text is set. A failure in any query here
            ' skips the rest of the block, leaving the later lists and the year list empty.
            FillList(clbWeeks, "SELECT ID,WeekName FROM tblWeeks ORDER BY ID")
            FillList(clbArea, "SELECT ID,AreaName FROM tblResidentialArea ORDER BY AreaName")
            Dim dr As SqlDataReader = CreateReader("SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC")
            While dr.Read
                cboAcademicYear.Items.Add(DBGetText(dr("academicyear")))
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
        End Try
        ' Setting Text to an entry in the list selects it and raises SelectedIndexChanged. With no
        ' match the index stays -1 and the first year is picked instead, which the DESC order
        ' makes the highest academicyear.
        cboAcademicYear.Text = CurrentAcademicYear
        If cboAcademicYear.SelectedIndex = -1 AndAlso cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0
        cboTerm.Text = CurrentTerm
        If cboTerm.SelectedIndex = -1 Then cboTerm.SelectedIndex = 0
    End Sub

    Private Sub FillList(ByVal list As CheckedListBox, ByVal sql As String)
        Dim dr As SqlDataReader = CreateReader(sql)
        While dr.Read
            ' Each query must return the ID first and the name second, in the order ListItemData
            ' is given them here. btnSave later writes ItemData as the ID and ItemText as the
            ' name.
            list.Items.Add(New ListItemData(DBGetText(dr(1)), dr(0)))
        End While
        dr.Close()
    End Sub

    ''' <summary>
    ''' Wired to both combos, so a change of term or of year reloads the grid.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTerm.SelectedIndexChanged, cboAcademicYear.SelectedIndexChanged
        DisplaySetup()
    End Sub

    Private Function NewCommand(ByVal sql As String) As SqlCommand
        ' Commands run on HyperplusDB under HoldTransaction. Term and AcademicYear are bound from
        ' the combo text, so every read, save and delete here targets the period on screen.
        Dim cmd As New SqlCommand(sql, HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Term", cboTerm.Text)
        cmd.Parameters.AddWithValue("@AcademicYear", cboAcademicYear.Text)
        Return cmd
    End Function

    Private Sub DisplaySetup()
        Dim dr As SqlDataReader = Nothing
        dgvSetup.Rows.Clear()
        ' The grid is cleared before this check, so it stays empty until both a term and a year
        ' are selected.
        If cboTerm.SelectedIndex = -1 OrElse cboAcademicYear.SelectedIndex = -1 Then Exit Sub
        Try
            dr = NewCommand("SELECT WeekName,LocationName,Amt,WeekID,LocationID FROM tblTransportationFeeSetupBK WHERE Term=@Term AND AcademicYear=@AcademicYear ORDER BY WeekID,LocationName").ExecuteReader()
            While dr.Read
                ' Amounts are shown as N2 text in the current culture, for example 1500 as
                ' 1,500.00 in an English culture. WeekID and LocationID are kept in the row so the
                ' row can be deleted later.
                dgvSetup.Rows.Add(DBGetText(dr("WeekName")), DBGetText(dr("LocationName")), DBGetDecimal(dr("Amt")).ToString("N2"), dr("WeekID"), dr("LocationID"))
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' One row is written per ticked week and ticked area, so 3 weeks and 2 areas give 6 rows,
        ' all with the same amount.
        If clbWeeks.CheckedItems.Count = 0 OrElse clbArea.CheckedItems.Count = 0 Then
            MsgBox("Tick at least one week and one residential area", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        If nudAmount.Value <= 0 Then
            MsgBox("Enter the amount for a week", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        Try
            ' The deletes and inserts of all pairs run between TransactionBegin and
            ' TransactionCommit, and any exception goes to TransactionRollback instead of the
            ' commit.
            TransactionBegin()
            For Each week As ListItemData In clbWeeks.CheckedItems
                For Each area As ListItemData In clbArea.CheckedItems
                    ' Deleting first keeps at most one row per term, year, week and area, which is
                    ' how a repeated save replaces the amount.
                    DeleteSetup(week.ItemData, area.ItemData)
                    Dim cmd As SqlCommand = NewCommand("INSERT INTO tblTransportationFeeSetupBK (Term,AcademicYear,WeekID,WeekName,Amt,LocationID,LocationName) VALUES (@Term,@AcademicYear,@WeekID,@WeekName,@Amt,@LocationID,@LocationName)")
                    cmd.Parameters.AddWithValue("@WeekID", week.ItemData)
                    cmd.Parameters.AddWithValue("@WeekName", week.ItemText)
                    cmd.Parameters.AddWithValue("@Amt", nudAmount.Value)
                    cmd.Parameters.AddWithValue("@LocationID", area.ItemData)
                    cmd.Parameters.AddWithValue("@LocationName", area.ItemText)
                    cmd.ExecuteNonQuery()
                Next
            Next
            TransactionCommit()
            MsgBox("Transport fee set up", MsgBoxStyle.Information, "ElneTec")
        Catch ex As Exception
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
        ' Runs after a commit and after a rollback alike, so the grid shows what the table holds
        ' afterwards.
        DisplaySetup()
    End Sub

    ''' <summary>
    ''' The table has no ID column, so a row is known by its term, year, week and area.
    ''' </summary>
    Private Sub DeleteSetup(ByVal weekID As Integer, ByVal locationID As Integer)
        ' Matches on all four values, so any duplicate rows for the same week and area are removed
        ' together.
        Dim cmd As SqlCommand = NewCommand("DELETE FROM tblTransportationFeeSetupBK WHERE Term=@Term AND AcademicYear=@AcademicYear AND WeekID=@WeekID AND LocationID=@LocationID")
        cmd.Parameters.AddWithValue("@WeekID", weekID)
        cmd.Parameters.AddWithValue("@LocationID", locationID)
        cmd.ExecuteNonQuery()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dgvSetup.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Do you want to delete the fee selected", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Exit Sub
        Try
            ' The IDs stored in the current row, together with the term and year now selected,
            ' decide which rows are removed.
            DeleteSetup(CInt(dgvSetup.CurrentRow.Cells("colWeekID").Value), CInt(dgvSetup.CurrentRow.Cells("colLocationID").Value))
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
        DisplaySetup()
    End Sub
End Class

Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Weekly/daily feeding fee set-up read by frmFeedingFee: for a term and academic year, one row in
''' tblFeedingFeeSetup per ticked week with the week's amount, and the ticked classes stored as in
''' frmFeedingFeeSetupTermly (ClassID ",4,7", ClassName ",name1,name2").
''' </summary>
Public Class frmFeedingFeeSetup
    ''' <summary>
    ''' Logger shared by the Catch blocks. Here errors are only logged and never emailed.
    ''' </summary>
    Dim el As New ErrorLogger

    ''' <summary>
    ''' Weeks, classes and academic years are loaded first, and then the year and term are set to
    ''' the current ones. Selecting them fires the SelectedIndexChanged handler, which loads the
    ''' grid.
    ''' </summary>
    Private Sub frmFeedingFeeSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        Try
            FillList(clbWeeks, "SELECT ID,WeekName FROM tblWeeks ORDER BY ID")
            FillList(clbClass, "SELECT classID,CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME asc")
            Dim dr As SqlDataReader = CreateReader("SELECT DISTINCT academicyear FROM Year ORDER BY AcademicYear DESC")
            While dr.Read
                cboAcademicYear.Items.Add(DBGetText(dr("academicyear")))
            End While
            dr.Close()
        Catch ex As Exception
            ' A failure here is logged only. Any lists already filled stay filled, and the code
            ' below still runs.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
        End Try
        cboAcademicYear.Text = CurrentAcademicYear
        ' When the current year is not in the list, index 0 is chosen, which is the latest year
        ' because of the DESC order.
        If cboAcademicYear.SelectedIndex = -1 AndAlso cboAcademicYear.Items.Count > 0 Then cboAcademicYear.SelectedIndex = 0
        cboTerm.Text = CurrentTerm
        If cboTerm.SelectedIndex = -1 Then cboTerm.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Column 0 becomes the item value and column 1 the shown text, so every query passed in must
    ''' select the id first and the name second.
    ''' </summary>
    Private Sub FillList(ByVal list As CheckedListBox, ByVal sql As String)
        Dim dr As SqlDataReader = CreateReader(sql)
        While dr.Read
            list.Items.Add(New ListItemData(DBGetText(dr(1)), dr(0)))
        End While
        dr.Close()
    End Sub

    ''' <summary>
    ''' Either combo reloads the grid. While Load has set only one of them, DisplaySetup returns
    ''' without reading.
    ''' </summary>
    Private Sub cboTerm_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboTerm.SelectedIndexChanged, cboAcademicYear.SelectedIndexChanged
        DisplaySetup()
    End Sub

    ''' <summary>
    ''' Term and year are taken from the combos' Text at call time. The command runs on the shared
    ''' connection inside the held transaction.
    ''' </summary>
    Private Function NewCommand(ByVal sql As String) As SqlCommand
        Dim cmd As New SqlCommand(sql, HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Term", cboTerm.Text)
        cmd.Parameters.AddWithValue("@AcademicYear", cboAcademicYear.Text)
        Return cmd
    End Function

    ''' <summary>
    ''' The grid is cleared before the checks, so it stays empty when a combo has no selection or
    ''' the read fails.
    ''' </summary>
    Private Sub DisplaySetup()
        Dim dr As SqlDataReader = Nothing
        dgvSetup.Rows.Clear()
        If cboTerm.SelectedIndex = -1 OrElse cboAcademicYear.SelectedIndex = -1 Then Exit Sub
        Try
            dr = NewCommand("SELECT WeekName,ClassName,Amt,ID FROM tblFeedingFeeSetup WHERE Term=@Term AND AcademicYear=@AcademicYear ORDER BY ID").ExecuteReader()
            While dr.Read
                ' Only the outer commas are trimmed for display. For example, ",JHS 1,JHS 2" is
                ' shown as "JHS 1,JHS 2".
                dgvSetup.Rows.Add(DBGetText(dr("WeekName")), DBGetText(dr("ClassName")).Trim(","c), DBGetDecimal(dr("Amt")).ToString("N2"), dr("ID"))
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Every ticked week gets one row, all with the same amount and class lists. The grid is
    ''' reloaded whether the save succeeds or fails.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If clbWeeks.CheckedItems.Count = 0 OrElse clbClass.CheckedItems.Count = 0 Then
            MsgBox("Tick at least one week and one class", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        If nudAmount.Value <= 0 Then
            MsgBox("Enter the amount for a week", MsgBoxStyle.Exclamation, "ElneTec")
            Exit Sub
        End If
        ' Each class adds a leading comma, so ticking classes 4 and 7 stores ",4,7" and the
        ' matching ",name1,name2".
        Dim classID As String = "", className As String = ""
        For Each item As ListItemData In clbClass.CheckedItems
            classID &= "," & item.ItemData
            className &= "," & Trim(item.ItemText)
        Next
        Try
            TransactionBegin()
            For Each week As ListItemData In clbWeeks.CheckedItems
                ' Existing rows for the same term, year and week are not replaced, so saving a
                ' week twice leaves two rows.
                Dim cmd As SqlCommand = NewCommand("INSERT INTO tblFeedingFeeSetup (Term,AcademicYear,WeekID,WeekName,Amt,ClassID,ClassName) VALUES (@Term,@AcademicYear,@WeekID,@WeekName,@Amt,@ClassID,@ClassName)")
                cmd.Parameters.AddWithValue("@WeekID", CStr(week.ItemData))
                cmd.Parameters.AddWithValue("@WeekName", week.ItemText)
                cmd.Parameters.AddWithValue("@Amt", nudAmount.Value)
                cmd.Parameters.AddWithValue("@ClassID", classID)
                cmd.Parameters.AddWithValue("@ClassName", className)
                cmd.ExecuteNonQuery()
            Next
            TransactionCommit()
            MsgBox("Feeding fee set up", MsgBoxStyle.Information, "ElneTec")
        Catch ex As Exception
            ' Rolling back undoes the weeks already inserted in this save, so either all ticked
            ' weeks are stored or none are.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
        DisplaySetup()
    End Sub

    ''' <summary>
    ''' Only the grid's current row is deleted, by its ID and after a Yes answer. The grid is then
    ''' reloaded.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If dgvSetup.CurrentRow Is Nothing Then Exit Sub
        If MsgBox("Do you want to delete the fee selected", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Exit Sub
        Try
            Dim cmd As New SqlCommand("DELETE FROM tblFeedingFeeSetup WHERE ID=@ID", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@ID", CInt(dgvSetup.CurrentRow.Cells("colID").Value))
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
        DisplaySetup()
    End Sub
End Class

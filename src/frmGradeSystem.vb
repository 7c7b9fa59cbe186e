Public Class frmGradeSystem

    Private Sub GradeBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles GradeBindingNavigatorSaveItem.Click
        Me.Validate()
        ' A value the grid refuses (a word for a limit) stays in its cell to be corrected; nothing is saved till then.
        If Not Me.dgvGradeSystem.EndEdit() Then Exit Sub
        CommitRows(sender, e)
        Me.TableAdapterManager.UpdateAll(Me.GradeSysDataSet)
        MsgBox("Grade System saved")
        ' Runs after the save and reads the grid.
        Call InsertGradeSystem()
    End Sub

    ' Mono's DataView reports a committed new row as added again and Mono's grid then shows it twice, so the rows are
    ' rebuilt after each commit: before Add new (this runs before the navigator's own handler) and on Save. An edit
    ' the grid cannot commit is left open: rows rebuilt under it lose the cell being edited.
    Private Sub CommitRows(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        If Not Me.dgvGradeSystem.EndEdit() Then Exit Sub
        Me.dgvGradeSystem.CurrentCell = Nothing
        Me.GradeBindingSource.EndEdit()
        Me.GradeBindingSource.ResetBindings(False)
    End Sub

    Private Sub InsertGradeSystem()
        'Avoid duplication of grade system
        Try
            Dim rowIndex As Integer
            Dim strSQL As String

            ' The delete and all inserts share one transaction, so any exception rolls back and
            ' the table keeps its earlier rows.
            Call TransactionBegin()
            strSQL = "DELETE FROM tblDestinyGradeSystem"
            Call ExecuteSQL(strSQL)


            ' The grid has no new-row line (see Load), so every row is a band. Each band becomes four
            ' rows in the order grade, lower, upper, remark, so three bands give twelve rows.
            For rowIndex = 0 To dgvGradeSystem.Rows.Count - 1

                strSQL = "INSERT INTO tblDestinyGradeSystem(column_2) VALUES (" & _
                      DBText(dgvGradeSystem.Rows(rowIndex).Cells("colGrade").Value.ToString) & ")"

                Call ExecuteSQL(strSQL)

                strSQL = "INSERT INTO tblDestinyGradeSystem(column_2) VALUES (" & _
                                      DBText(dgvGradeSystem.Rows(rowIndex).Cells("colLowerLimit").Value.ToString) & ")"

                Call ExecuteSQL(strSQL)


                ' A blank or non-numeric upper limit makes CInt throw, rolling back everything.
                strSQL = "INSERT INTO tblDestinyGradeSystem(column_2) VALUES (" & _
                      DBText(CInt(dgvGradeSystem.Rows(rowIndex).Cells("colUpperLimit").Value).ToString) & ")"

                Call ExecuteSQL(strSQL)

                strSQL = "INSERT INTO tblDestinyGradeSystem(column_2) VALUES (" & _
                                      DBText(dgvGradeSystem.Rows(rowIndex).Cells("colRemarks").Value.ToString) & ")"
                Call ExecuteSQL(strSQL)
            Next

            Call TransactionCommit()

        Catch ex As Exception
            Call TransactionRollback()
            MsgBox("Grade System table could not be updated: " & ex.Message)
        End Try

    End Sub
    Private Sub frmGradeSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled while the grid is unbound: Mono's grid, bound during the fill, shows none of the rows.
        Me.dgvGradeSystem.DataSource = Nothing
        Me.GradeTableAdapter.Fill(Me.GradeSysDataSet.grade)
        Me.dgvGradeSystem.DataSource = Me.GradeBindingSource
        ' Mono's grid adds a row to the list on merely entering its new-row line, so bands are added with Add new only.
        Me.dgvGradeSystem.AllowUserToAddRows = False

    End Sub
End Class

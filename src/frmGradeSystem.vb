Public Class frmGradeSystem

    Private Sub GradeBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs) Handles GradeBindingNavigatorSaveItem.Click
        Me.Validate()
        Me.GradeBindingSource.EndEdit()
        ' Mono's DataView reports the committed new row as added again, which leaves a blank extra row in the grid.
        Me.GradeBindingSource.ResetBindings(False)
        Me.TableAdapterManager.UpdateAll(Me.GradeSysDataSet)
        MsgBox("Grade System saved")
        ' Runs after the save and reads the grid.
        Call InsertGradeSystem()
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


            ' Count - 2 stops before the grid's blank new-row line. Each band becomes four rows in
            ' the order grade, lower, upper, remark, so three bands give twelve rows.
            For rowIndex = 0 To dgvGradeSystem.Rows.Count - 2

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
        End Try

    End Sub
    ' Mono's grid, given a first row while its new-row line is current, starts a second add and fails: no new-row line while empty.
    Private Sub GradeBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles GradeBindingSource.ListChanged
        Me.dgvGradeSystem.AllowUserToAddRows = Me.GradeBindingSource.Count > 0
    End Sub
    Private Sub frmGradeSystem_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filled while the grid is unbound: Mono's grid, bound during the fill, shows none of the rows.
        Me.dgvGradeSystem.DataSource = Nothing
        Me.GradeTableAdapter.Fill(Me.GradeSysDataSet.grade)
        Me.dgvGradeSystem.DataSource = Me.GradeBindingSource

    End Sub
End Class

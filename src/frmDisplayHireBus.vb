Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Buses hired in (tblHireBus), laid out like frmDisplayMileage: choose a registration to list one
''' bus, Show All for every record, or Filter by date. Add New and Edit open frmHireBus.
''' </summary>
Public Class frmDisplayHireBus
    Dim el As New ErrorLogger
    ''' <summary>
    ''' The condition of the listing on screen, so it is shown again after an edit or a delete.
    ''' </summary>
    Private LastWhere As String = ""

    Private Sub frmDisplayHireBus_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' only admin can delete
        colDelete.Visible = (LoggedInGroupID = enGroupID.Group_Administrator)
        GetRegNo()
    End Sub

    ''' <summary>
    ''' Hired buses are not in tblVehicles, so the registrations come from the hire records.
    ''' </summary>
    Private Sub GetRegNo()
        Dim dr As SqlDataReader = CreateReader("SELECT DISTINCT regno FROM tblHireBus ORDER BY regno")
        While dr.Read
            cboRegNo.Items.Add(DBGetText(dr("regno")))
        End While
        dr.Close()
    End Sub

    Private Sub DisplayRecords(ByVal where As String)
        Dim dr As SqlDataReader = Nothing
        Dim i As Integer = 1
        LastWhere = where
        dgvDisplay.Rows.Clear()
        Try
            Dim cmd As New SqlCommand("SELECT tblHireBus.make,tblHireBus.model,tblHireBus.regno,tblHireBus.gallons,tblHireBus.cost,tblHireBus.comments,tblHireBus.datereceived,tblHireBus.id FROM tblHireBus " & where & " ORDER BY tblHireBus.datereceived", HyperplusDB, HoldTransaction)
            If where.Contains("@RegNo") Then cmd.Parameters.AddWithValue("@RegNo", cboRegNo.Text)
            If where.Contains("@Start") Then
                cmd.Parameters.AddWithValue("@Start", dtpStart.Value.Date)
                cmd.Parameters.AddWithValue("@End", dtpEnd.Value.Date)
            End If
            dr = cmd.ExecuteReader()
            ' The fields come in grid column order after the serial number; the last one is the ID.
            While dr.Read
                Dim row As New DataGridViewRow
                row.CreateCells(dgvDisplay)
                row.Cells(0).Value = i
                For f As Integer = 0 To dr.FieldCount - 1
                    If TypeOf dr(f) Is Date Then
                        row.Cells(f + 1).Value = CDate(dr(f)).ToString("dd-MMM-yyyy")
                    Else
                        row.Cells(f + 1).Value = DBGetText(dr(f))
                    End If
                Next
                dgvDisplay.Rows.Add(row)
                i += 1
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub cboRegNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRegNo.SelectedIndexChanged
        If cboRegNo.SelectedIndex = -1 Then Exit Sub
        DisplayRecords("WHERE tblHireBus.regno=@RegNo")
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        DisplayRecords("")
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' With a registration chosen only that vehicle is listed.
        Dim where As String = "WHERE tblHireBus.datereceived BETWEEN @Start AND @End"
        If cboRegNo.SelectedIndex <> -1 Then where &= " AND tblHireBus.regno=@RegNo"
        DisplayRecords(where)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        frmHireBus.Show()
    End Sub

    Private Sub dgvDisplay_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplay.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim id As String = dgvDisplay.Rows(e.RowIndex).Cells("colID").Value.ToString
        If e.ColumnIndex = colEdit.Index Then
            ' A separate instance, so the Add New form (the default instance) never opens in edit mode.
            Dim frm As New frmHireBus
            frm.lblID.Text = id
            frm.Tag = "Edit"
            frm.ShowDialog()
            frm.Dispose()
            DisplayRecords(LastWhere)
        ElseIf e.ColumnIndex = colDelete.Index Then
            If MsgBox("Do you want to delete the item selected", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Exit Sub
            Try
                Dim cmd As New SqlCommand("DELETE FROM tblHireBus WHERE id=@ID", HyperplusDB, HoldTransaction)
                cmd.Parameters.AddWithValue("@ID", CInt(id))
                cmd.ExecuteNonQuery()
                MsgBox("Delete successful", MsgBoxStyle.Information, "ElneTec")
            Catch ex As Exception
                el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
            End Try
            DisplayRecords(LastWhere)
        End If
    End Sub

End Class

Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Insurance and DVLA renewal dates per vehicle (tblInsuranceDVLA), laid out like frmDisplayMileage:
''' choose make, model and registration to list one vehicle, Show All for every record, or Filter
''' for renewals falling between two dates. Add New and Edit open frmDVLA. frmDisplayMaintenance and
''' frmDisplayFuelAllocation are this list over their own table.
''' </summary>
Public Class frmdisplayDLVA
    Dim el As New ErrorLogger
    ''' <summary>
    ''' The condition of the listing on screen, so it is shown again after an edit or a delete.
    ''' </summary>
    Private LastWhere As String = ""
    ''' <summary>
    ''' The list's table, the fields shown between the registration and the ID (in grid column order),
    ''' the field it is sorted by and the condition of Filter.
    ''' </summary>
    Private Table As String = "tblInsuranceDVLA", Fields As String = "tblInsuranceDVLA.insurance,tblInsuranceDVLA.dvla", OrderBy As String = "insurance"
    Private DateFilter As String = "(tblInsuranceDVLA.insurance BETWEEN @Start AND @End OR tblInsuranceDVLA.dvla BETWEEN @Start AND @End)"

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The same list over another table: its title, the date field it is sorted and filtered by, and the
    ''' fields shown with their column headers, in pairs.
    ''' </summary>
    Protected Sub New(ByVal title As String, ByVal table As String, ByVal dateField As String, ByVal ParamArray fieldsAndHeaders() As String)
        Me.New()
        Text = title
        Me.Table = table
        OrderBy = dateField
        DateFilter = table & "." & dateField & " BETWEEN @Start AND @End"
        dgvDisplay.Columns.Remove(colInsurance)
        dgvDisplay.Columns.Remove(colDVLA)
        Dim shown As New List(Of String)
        For i As Integer = 0 To fieldsAndHeaders.Length - 1 Step 2
            shown.Add(table & "." & fieldsAndHeaders(i))
            dgvDisplay.Columns.Insert(4 + i \ 2, New DataGridViewTextBoxColumn With {.HeaderText = fieldsAndHeaders(i + 1), .Width = 120})
        Next
        Fields = String.Join(",", shown)
    End Sub

    ''' <summary>
    ''' The entry form of the list: for Add New (no ID) its default instance; for Edit a separate instance
    ''' holding the record's ID, so the Add New form never opens in edit mode.
    ''' </summary>
    Protected Overridable Function EntryForm(ByVal id As String) As Form
        If id = "" Then Return frmDVLA
        Dim frm As New frmDVLA
        frm.lblID.Text = id
        Return frm
    End Function

    Private Sub frmdisplayDLVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' only admin can delete
        colDelete.Visible = (LoggedInGroupID = enGroupID.Group_Administrator)
        GetMake()
    End Sub

    ''' <summary>
    ''' Picking a make fills the models, picking a model fills the registrations, and picking a
    ''' registration lists that vehicle's records.
    ''' </summary>
    Private Sub GetMake()
        Dim dr As SqlDataReader = CreateReader("SELECT id,make FROM tblVehicleMake ORDER BY make asc")
        While dr.Read
            cboMake.Items.Add(New ListItemData(dr("make"), dr("id")))
        End While
        dr.Close()
    End Sub

    Private Sub cboMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMake.SelectedIndexChanged
        cboModel.Items.Clear()
        cboRegNo.Items.Clear()
        Dim cmd As New SqlCommand("SELECT DISTINCT model FROM tblVehicles WHERE make=@Make ORDER BY model", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Make", CType(cboMake.SelectedItem, ListItemData).ItemData)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        While dr.Read
            cboModel.Items.Add(DBGetText(dr("model")))
        End While
        dr.Close()
    End Sub

    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModel.SelectedIndexChanged
        cboRegNo.Items.Clear()
        Dim cmd As New SqlCommand("SELECT regno FROM tblVehicles WHERE make=@Make AND model=@Model ORDER BY regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Make", CType(cboMake.SelectedItem, ListItemData).ItemData)
        cmd.Parameters.AddWithValue("@Model", cboModel.Text)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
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
            Dim cmd As New SqlCommand("SELECT tblVehicleMake.make,tblVehicles.model," & Table & ".regno," & Fields & "," & Table & ".id FROM " & Table & " INNER JOIN tblVehicleMake ON tblVehicleMake.id=" & Table & ".make INNER JOIN tblVehicles ON tblVehicles.regno=" & Table & ".regno " & where & " ORDER BY " & Table & "." & OrderBy, HyperplusDB, HoldTransaction)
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
        DisplayRecords("WHERE " & Table & ".regno=@RegNo")
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        DisplayRecords("")
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' With a registration chosen only that vehicle is listed.
        Dim where As String = "WHERE " & DateFilter
        If cboRegNo.SelectedIndex <> -1 Then where &= " AND " & Table & ".regno=@RegNo"
        DisplayRecords(where)
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        EntryForm("").Show()
    End Sub

    Private Sub dgvDisplay_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplay.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim id As String = dgvDisplay.Rows(e.RowIndex).Cells("colID").Value.ToString
        If e.ColumnIndex = colEdit.Index Then
            Dim frm As Form = EntryForm(id)
            frm.Tag = "Edit"
            frm.ShowDialog()
            frm.Dispose()
            DisplayRecords(LastWhere)
        ElseIf e.ColumnIndex = colDelete.Index Then
            If MsgBox("Do you want to delete the item selected", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "ElneTec") <> MsgBoxResult.Yes Then Exit Sub
            Try
                Dim cmd As New SqlCommand("DELETE FROM " & Table & " WHERE id=@ID", HyperplusDB, HoldTransaction)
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

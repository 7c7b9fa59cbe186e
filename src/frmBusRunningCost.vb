Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Running cost of each vehicle between two dates: its fuel (tblFuelAllocation) and maintenance
''' (tblMaintenance) costs, matched to tblVehicles by registration number, and their total.
''' </summary>
Public Class frmBusRunningCost
    Dim el As New ErrorLogger

    Private Sub frmBusRunningCost_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ' The start date defaults to 1 January of the current year, and the grid is filled at once
        ' with that range.
        dtpStart.Value = New Date(Today.Year, 1, 1)
        DisplayCost()
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        DisplayCost()
    End Sub

    ''' <summary>
    ''' Sums one cost table per registration number over the chosen dates.
    ''' </summary>
    Private Function CostByRegNo(ByVal table As String, ByVal dateColumn As String) As Dictionary(Of String, Decimal)
        ' Keys ignore case, so "ab12" in a cost table and "AB12" in tblVehicles still match.
        Dim costs As New Dictionary(Of String, Decimal)(StringComparer.OrdinalIgnoreCase)
        ' Table and column names are joined into the text because parameters cannot name objects.
        ' Only the two fixed pairs from DisplayCost are passed. Dates are parameters, with time of
        ' day dropped, and BETWEEN includes both ends.
        Dim cmd As New SqlCommand("SELECT regno, SUM(cost) AS total FROM " & table & " WHERE " & dateColumn & " BETWEEN @Start AND @End GROUP BY regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@Start", dtpStart.Value.Date)
        cmd.Parameters.AddWithValue("@End", dtpEnd.Value.Date)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        While dr.Read
            ' The sum is assigned, not added. If two grouped regnos trim to the same key, the last
            ' one read replaces the earlier sum.
            costs(Trim(DBGetText(dr("regno")))) = DBGetDecimal(dr("total"))
        End While
        dr.Close()
        Return costs
    End Function

    Private Sub DisplayCost()
        Dim dr As SqlDataReader = Nothing
        Dim i As Integer = 1
        dgvDisplay.Rows.Clear()
        Try
            ' Both sums are read and their readers closed before the vehicle reader opens.
            Dim fuel As Dictionary(Of String, Decimal) = CostByRegNo("tblFuelAllocation", "datereceived")
            Dim maint As Dictionary(Of String, Decimal) = CostByRegNo("tblMaintenance", "maintdate")
            ' The LEFT JOIN keeps vehicles with no make row, and these show an empty make.
            dr = CreateReader("SELECT tblVehicles.regno,tblVehicles.busname,tblVehicleMake.make,tblVehicles.model FROM tblVehicles LEFT JOIN tblVehicleMake ON tblVehicleMake.id=tblVehicles.make ORDER BY tblVehicles.regno")
            While dr.Read
                Dim regNo As String = Trim(DBGetText(dr("regno")))
                Dim fuelCost As Decimal = 0, maintCost As Decimal = 0
                ' A vehicle with no cost rows gets 0. Example: fuel 1200.5 and no maintenance
                ' shows 1,200.50, 0.00 and 1,200.50.
                fuel.TryGetValue(regNo, fuelCost)
                maint.TryGetValue(regNo, maintCost)
                dgvDisplay.Rows.Add(i, regNo, DBGetText(dr("busname")), DBGetText(dr("make")), DBGetText(dr("model")),
                                    fuelCost.ToString("N2"), maintCost.ToString("N2"), (fuelCost + maintCost).ToString("N2"))
                i += 1
            End While
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            ' Rows added before the error stay in the grid.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

End Class

''' <summary>
''' Fuel allocations per vehicle (tblFuelAllocation): frmdisplayDLVA's list, filtered by the date
''' received. Add New and Edit open frmFuelAllocation.
''' </summary>
Public Class frmDisplayFuelAllocation
    Inherits frmdisplayDLVA

    Public Sub New()
        MyBase.New("Fuel Allocation", "tblFuelAllocation", "datereceived", "gallons", "Gallons", "cost", "Cost", "comments", "Comments", "datereceived", "Date Received")
    End Sub

    Protected Overrides Function EntryForm(ByVal id As String) As Form
        If id = "" Then Return frmFuelAllocation
        Dim frm As New frmFuelAllocation
        frm.lblID.Text = id
        Return frm
    End Function

End Class

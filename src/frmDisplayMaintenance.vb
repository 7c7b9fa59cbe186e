''' <summary>
''' Maintenance records per vehicle (tblMaintenance): frmdisplayDLVA's list, filtered by maintenance
''' date. Add New and Edit open frmMaintenance.
''' </summary>
Public Class frmDisplayMaintenance
    Inherits frmdisplayDLVA

    Public Sub New()
        MyBase.New("Vehicle Maintenance", "tblMaintenance", "maintdate", "repdetails", "Repair Details", "cost", "Cost", "maintdate", "Date")
    End Sub

    Protected Overrides Function EntryForm(ByVal id As String) As Form
        If id = "" Then Return frmMaintenance
        Dim frm As New frmMaintenance
        frm.lblID.Text = id
        Return frm
    End Function

End Class

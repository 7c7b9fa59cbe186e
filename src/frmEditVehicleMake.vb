''' <summary>
''' Edit dialog for the vehicle make selected in ListEditRecords (frmEditHouse's dialog).
''' </summary>
Public Class frmEditVehicleMake
    Inherits frmEditHouse

    Public Sub New()
        MyBase.New("Vehicle Make", "UPDATE tblVehicleMake SET MAKE = @Name WHERE ID = @ID")
    End Sub

End Class

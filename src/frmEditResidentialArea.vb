''' <summary>
''' Edit dialog for the residential area selected in ListEditRecords (frmEditHouse's dialog).
''' </summary>
Public Class frmEditResidentialArea
    Inherits frmEditHouse

    Public Sub New()
        MyBase.New("Residential Area", "UPDATE tblResidentialArea SET AreaName = @Name WHERE ID = @ID")
    End Sub

End Class

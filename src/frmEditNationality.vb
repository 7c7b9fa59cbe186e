''' <summary>
''' Edit dialog for the nationality selected in ListEditRecords (frmEditHouse's dialog).
''' </summary>
Public Class frmEditNationality
    Inherits frmEditHouse

    Public Sub New()
        MyBase.New("Nationality", "UPDATE tblNationality SET Nationality = @Name WHERE ID = @ID")
    End Sub

End Class

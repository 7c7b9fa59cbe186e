''' <summary>
''' Edit dialog for the progress-report remark selected in ListEditRecords (frmEditHouse's dialog).
''' </summary>
Public Class frmEditProgressReport
    Inherits frmEditHouse

    Public Sub New()
        MyBase.New("Remark", "UPDATE tblProgressReport SET Remark_Data = @Name WHERE ID = @ID", True)
    End Sub

End Class

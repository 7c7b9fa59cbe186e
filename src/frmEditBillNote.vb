''' <summary>
''' Edits the Bill Note selected in ListEditRecords.RecordsList (frmEditExpense's dialog).
''' </summary>
Public Class frmEditBillNote
    Inherits frmEditExpense

    Public Sub New()
        MyBase.New("Bill Note", "Please supply the bill note.", "UPDATE tblBillNote SET Note = @Name WHERE ID = @ID")
    End Sub

End Class

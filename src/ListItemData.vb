''' <summary>A list or combo box entry: the text shown and the ID behind it.</summary>
Public Class ListItemData

    Public ItemText As String
    Public ItemData As Integer

    Public Sub New(ByVal text As String, ByVal data As Integer)
        ItemText = text
        ItemData = data
    End Sub

    Public Overrides Function ToString() As String
        Return ItemText
    End Function

    ' Callers find an entry by its ID: Items.IndexOf(id).
    Public Overrides Function Equals(ByVal obj As Object) As Boolean
        If TypeOf obj Is Integer Then Return CInt(obj) = ItemData
        Return MyBase.Equals(obj)
    End Function

    Public Overrides Function GetHashCode() As Integer
        Return ItemData
    End Function

    Public Shared Narrowing Operator CType(ByVal item As ListItemData) As Integer
        Return item.ItemData
    End Operator

End Class

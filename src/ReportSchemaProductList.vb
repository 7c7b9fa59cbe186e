''' <summary>
''' Holds one product row of item name, item code and category name, each a string stored and
''' returned unchanged.
''' </summary>
Public Class ReportSchemaProductList
    Private StoredItemName As String
    Private StoredItemCode As String
    Private StoredItemCategoryName As String

    Public Property ItemName() As String
        Get
            Return StoredItemName
        End Get
        Set(ByVal value As String)
            StoredItemName = value
        End Set
    End Property

    Public Property ItemCode() As String
        Get
            Return StoredItemCode
        End Get
        Set(ByVal value As String)
            StoredItemCode = value
        End Set
    End Property

    ''' <summary>
    ''' Carries the category by its name only, not by the Int16 ID that ItemCategory also holds.
    ''' </summary>
    Public Property CategoryName() As String
        Get
            Return StoredItemCategoryName
        End Get
        Set(ByVal value As String)
            StoredItemCategoryName = value
        End Set
    End Property

End Class

''' <summary>
''' Holds one stock line: item name and code as text, and quantity, cost price and selling price as
''' Decimal, each returned exactly as set with no arithmetic between them.
''' </summary>
Public Class ReportSchemaCurrentStock
    Private StoredItemName As String
    Private StoredItemCode As String
    Private StoredItemQty As Decimal
    Private StoredCostPrice As Decimal
    Private StoredSellingPrice As Decimal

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
    ''' Quantity is Decimal rather than an integer, so fractional amounts are kept as given.
    ''' </summary>
    Public Property Qty() As Decimal
        Get
            Return StoredItemQty
        End Get
        Set(ByVal value As Decimal)
            StoredItemQty = value
        End Set
    End Property

    ''' <summary>
    ''' Cost is backed by StoredCostPrice; no margin or stock value is derived here, so callers do
    ''' that arithmetic themselves.
    ''' </summary>
    Public Property Cost() As Decimal
        Get
            Return StoredCostPrice
        End Get
        Set(ByVal value As Decimal)
            StoredCostPrice = value
        End Set
    End Property

    Public Property SellingPrice() As Decimal
        Get
            Return StoredSellingPrice
        End Get
        Set(ByVal value As Decimal)
            StoredSellingPrice = value
        End Set
    End Property

End Class

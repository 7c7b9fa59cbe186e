''' <summary>
''' Holds one fee line made of a fee name, an amount and an ID, exposed as strings through
''' properties over private fields.
''' </summary>
Public Class ReportSchemaFeeSummary

    Private StoredFeeName As String
    Private StoredAmount As Decimal
    Private StoredID As String

    Public Property FeeName() As String
        Get
            Return StoredFeeName
        End Get
        Set(ByVal value As String)
            StoredFeeName = value
        End Set
    End Property

    Public Property Amount() As String
        Get
            Return StoredAmount
        End Get
        Set(ByVal value As String)
            StoredAmount = value
        End Set
    End Property

    ''' <summary>
    ''' ID is text, so any numeric key is kept in its string form.
    ''' </summary>
    Public Property ID() As String
        Get
            Return StoredID
        End Get
        Set(ByVal value As String)
            StoredID = value
        End Set
    End Property
End Class

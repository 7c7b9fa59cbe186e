' Keeps a category name, an Int16 ID and a text show flag in private fields, each exposed through
' a property that stores and returns the value unchanged.
Imports MySql.Data.MySqlClient

Public Class ItemCategory
    Private StoredCategory As String
    Private CategoryID As Int16
    Private StoredShow As String

    Public Property CategoryName() As String
        Get
            Return StoredCategory
        End Get
        Set(ByVal value As String)
            StoredCategory = value
        End Set
    End Property

    ''' <summary>
    ''' Int16 keeps IDs within -32768 through 32767, so a wider value assigned here must fit that
    ''' range or its conversion fails.
    ''' </summary>
    Public Property ID() As Int16
        Get
            Return CategoryID
        End Get
        Set(ByVal value As Int16)
            CategoryID = value
        End Set
    End Property

    Public Property IsShow() As String
        Get
            Return StoredShow
        End Get
        Set(ByVal value As String)
            StoredShow = value
        End Set
    End Property

End Class

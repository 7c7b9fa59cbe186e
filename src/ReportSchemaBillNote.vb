''' <summary>
''' Wraps a single note string in a property that stores and returns it unchanged.
''' </summary>
Public Class ReportSchemaBillNote
    Private StoredNote As String

    Public Property Note() As String
        Get
            Return StoredNote
        End Get
        Set(ByVal value As String)
            StoredNote = value
        End Set
    End Property
End Class

''' <summary>
''' Carries one free-text info string behind a property that stores and returns it as set.
''' </summary>
Public Class ReportSchemaOtherStaffInfo
    Private StoredOtherInfo As String

    Public Property OtherInfo() As String
        Get
            Return StoredOtherInfo
        End Get
        Set(ByVal value As String)
            StoredOtherInfo = value
        End Set
    End Property
End Class

''' <summary>
''' Carries one free-text info string behind a single property that stores and returns it as set.
''' </summary>
Public Class ReportSchemaOtherStudentInfo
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

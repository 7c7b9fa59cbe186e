''' <summary>
''' Wraps one programme name string behind Program_name, which stores and returns it unchanged.
''' </summary>
Public Class ReportSchemaPrograms
    Private StoredProgramName As String

    Public Property Program_name() As String
        Get
            Return StoredProgramName
        End Get
        Set(ByVal value As String)
            StoredProgramName = value
        End Set
    End Property
End Class

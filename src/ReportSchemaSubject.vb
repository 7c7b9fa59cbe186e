''' <summary>
''' Holds a subject name and its category, both strings stored and returned unchanged.
''' </summary>
Public Class ReportSchemaSubject
    Private StoredSubjectName As String
    Private StoredCategory As String


    ''' <summary>
    ''' The category is free text, not linked to ItemCategory or to any ID.
    ''' </summary>
    Public Property Category() As String
        Get
            Return StoredCategory
        End Get
        Set(ByVal value As String)
            StoredCategory = value
        End Set
    End Property


    Public Property SubjectName() As String
        Get
            Return StoredSubjectName
        End Get
        Set(ByVal value As String)
            StoredSubjectName = value
        End Set
    End Property

End Class

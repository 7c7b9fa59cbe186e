''' <summary>
''' Holds a house name and the number of students in it, each stored and returned unchanged.
''' </summary>
Public Class ReportSchemaHouse

    Private StoredHouseName As String
    Private StoredNumOfStudents As Int32

    Public Property housename() As String
        Get
            Return StoredHouseName
        End Get
        Set(ByVal value As String)
            StoredHouseName = value
        End Set
    End Property

    ''' <summary>
    ''' An Int32 count, with no check against negative values.
    ''' </summary>
    Public Property NoOfStudent() As Int32
        Get
            Return StoredNumOfStudents
        End Get
        Set(ByVal value As Int32)
            StoredNumOfStudents = value
        End Set
    End Property
End Class

''' <summary>
''' Holds one student's entry on a class list: first, middle and last names, class name, student ID,
''' residency type and gender, all as strings stored and returned unchanged.
''' </summary>
Public Class ReportSchemaClassList
  
    Private StoredFirstName As String
    Private StoredMiddleName As String
    Private StoredLastName As String
    Private StoredClassName As String
    Private StoredStudentID As String
    Private StoredResidencyType As String
    Private StoredGender As String

    Public Property FirstName() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal value As String)
            StoredFirstName = value
        End Set
    End Property


    ''' <summary>
    ''' The property name is plural, but it is backed by the single StoredMiddleName string.
    ''' </summary>
    Public Property MiddleNames() As String
        Get
            Return StoredMiddleName
        End Get
        Set(ByVal value As String)
            StoredMiddleName = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal value As String)
            StoredLastName = value
        End Set
    End Property

    Public Property ClassName() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal value As String)
            StoredClassName = value
        End Set
    End Property

    Public Property Gender() As String
        Get
            Return StoredGender
        End Get
        Set(ByVal value As String)
            StoredGender = value
        End Set
    End Property

    ''' <summary>
    ''' ResidenceType reads and writes StoredResidencyType; the names differ but refer to one field.
    ''' </summary>
    Public Property ResidenceType() As String
        Get
            Return StoredResidencyType
        End Get
        Set(ByVal value As String)
            StoredResidencyType = value
        End Set
    End Property

    ''' <summary>
    ''' Callers reach the student ID only through student_ID, spelled with an underscore.
    ''' </summary>
    Public Property student_ID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property

End Class

''' <summary>
''' Holds one student's row for a week of attendance: first, middle and last name, student ID, a
''' week name and five day slots. Every value, the day slots included, is a string stored and
''' returned unchanged, so whatever marks a caller puts in the days come back exactly as given.
''' </summary>
Public Class ReportSchemaClassAttendance

    Private StoredFirstName As String
    Private StoredMiddleName As String
    Private StoredLastName As String
    Private StoredStudentID As String
    ''' <summary>
    ''' The week name is free text; nothing ties it to the five day slots beyond their sharing this
    ''' object.
    ''' </summary>
    Private StoredWeekName As String
    ''' <summary>
    ''' Day1 to Day5 are five separate fields rather than a collection, so a sixth day would need a
    ''' new field and property of its own.
    ''' </summary>
    Private StoredDay1 As String
    Private StoredDay2 As String
    Private StoredDay3 As String
    Private StoredDay4 As String
    Private StoredDay5 As String

    Public Property FirstName() As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal value As String)
            StoredFirstName = value
        End Set
    End Property

    Public Property MiddleName() As String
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

    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property

    Public Property WeekName() As String
        Get
            Return StoredWeekName
        End Get
        Set(ByVal value As String)
            StoredWeekName = value
        End Set
    End Property

    ''' <summary>
    ''' Slots are positional, with Day1 the first of the five, and each is independent, so a slot
    ''' left unset stays Nothing while the others hold values.
    ''' </summary>
    Public Property Day1() As String
        Get
            Return StoredDay1
        End Get
        Set(ByVal value As String)
            StoredDay1 = value
        End Set
    End Property

    Public Property Day2() As String
        Get
            Return StoredDay2
        End Get
        Set(ByVal value As String)
            StoredDay2 = value
        End Set
    End Property

    Public Property Day3() As String
        Get
            Return StoredDay3
        End Get
        Set(ByVal value As String)
            StoredDay3 = value
        End Set
    End Property

    Public Property Day4() As String
        Get
            Return StoredDay4
        End Get
        Set(ByVal value As String)
            StoredDay4 = value
        End Set
    End Property

    Public Property Day5() As String
        Get
            Return StoredDay5
        End Get
        Set(ByVal value As String)
            StoredDay5 = value
        End Set
    End Property

End Class

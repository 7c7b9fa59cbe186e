''' <summary>
''' Carries a student index number together with an attendance count and the total it is out of,
''' each held in a private field behind a property that returns it exactly as set.
''' </summary>
Public Class ReportSchemaAttendance
    Private Storedattendance As Int16
    Private StoredOutOf As Int16
    Private StoredStudentID As String

    ''' <summary>
    ''' Int16 limits both counts to -32768 through 32767.
    ''' </summary>
    Public Property OutOf() As Int16
        Get
            Return StoredOutOf
        End Get
        Set(ByVal value As Int16)
            StoredOutOf = value
        End Set
    End Property

    Public Property attendance() As Int16
        Get
            Return Storedattendance
        End Get
        Set(ByVal value As Int16)
            Storedattendance = value
        End Set
    End Property

    Public Property indexno() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property


End Class

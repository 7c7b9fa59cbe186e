''' <summary>
''' Pairs a student name with a Decimal total score, each returned exactly as set.
''' </summary>
Public Class ReportSchemaTerminalGraph
    Private StoredTotalScore As Decimal
    Private StoredStudentName As String

    ''' <summary>
    ''' The total is stored as given; nothing here sums subject scores to produce it.
    ''' </summary>
    Public Property TotalScore() As Decimal
        Get
            Return StoredTotalScore
        End Get
        Set(ByVal value As Decimal)
            StoredTotalScore = value
        End Set
    End Property

    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal value As String)
            StoredStudentName = value
        End Set
    End Property


End Class

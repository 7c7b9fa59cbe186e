''' <summary>
''' Gathers one student's billing figures: name, ID, class, programme, term and academic year, an
''' amount, arrears, credit, a total amount due, a details text and the fee currency. Each property
''' reads and writes its own private field with no arithmetic between them, so any total must be
''' worked out before it is set.
''' </summary>
Public Class ReportSchemaBill

    Private StoredStudentName As String
    Private StoredTerm As String
    Private StoredAcademicYear As String
    ''' <summary>
    ''' Decimal amounts start at zero and string fields at Nothing, so an amount that was never set
    ''' reads as 0 rather than as missing.
    ''' </summary>
    Private StoredAmountDue As Decimal
    Private StoredDetails As String
    Private StoredArrears As Decimal
    Private StoredCredit As Decimal
    Private StoredStudentID As String
    Private StoredStudentClass As String
    Private StoredProgramme As String
    Private StoredCurrency As String
    Private StoredTotalAmtDue As String

    Public Property TotalAmtDue() As Decimal
        Get
            Return StoredTotalAmtDue
        End Get
        Set(ByVal value As Decimal)
            StoredTotalAmtDue = value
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


    'Student ID
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property

    'Student Clas
    Public Property StudentClass() As String
        Get
            Return StoredStudentClass
        End Get
        Set(ByVal value As String)
            StoredStudentClass = value
        End Set
    End Property

    ''' <summary>
    ''' Details is free text, with no structure imposed on it.
    ''' </summary>
    Public Property Details() As String
        Get
            Return StoredDetails
        End Get
        Set(ByVal value As String)
            StoredDetails = value
        End Set
    End Property

    ''' <summary>
    ''' Arrears, Amount and Credit are set independently; for example, arrears of 100 and a credit
    ''' of 30 are stored as given, and no net figure of 70 is computed.
    ''' </summary>
    Public Property Arrear() As Decimal
        Get
            Return StoredArrears
        End Get
        Set(ByVal value As Decimal)
            StoredArrears = value
        End Set
    End Property

    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal value As String)
            StoredTerm = value
        End Set
    End Property

    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal value As String)
            StoredAcademicYear = value
        End Set
    End Property


    ''' <summary>
    ''' Amount reads and writes StoredAmountDue.
    ''' </summary>
    Public Property Amount() As Decimal
        Get
            Return StoredAmountDue
        End Get
        Set(ByVal value As Decimal)
            StoredAmountDue = value
        End Set
    End Property


    Public Property Credit() As Decimal
        Get
            Return StoredCredit
        End Get
        Set(ByVal value As Decimal)
            StoredCredit = value
        End Set
    End Property

    Public Property Programme() As String
        Get
            Return StoredProgramme
        End Get
        Set(ByVal value As String)
            StoredProgramme = value
        End Set
    End Property

    ''' <summary>
    ''' Currency is plain text kept beside the amounts, which carry no currency of their own.
    ''' </summary>
    Public Property FeeCurrency() As String
        Get
            Return StoredCurrency
        End Get
        Set(ByVal value As String)
            StoredCurrency = value
        End Set
    End Property

End Class

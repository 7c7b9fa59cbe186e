''' <summary>
''' Holds one summary line with details and particulars text plus debit and credit amounts, each
''' behind a property over one private field.
''' </summary>
Public Class ReportSchemaPrintIncomeExpenditureSummary

    Private StoredDetials As String
    Private StoredParticular As String
    Private StoredDebit As String
    Private StoredCredit As String


    ''' <summary>
    ''' Details reads and writes StoredDetials, spelled that way in the field name.
    ''' </summary>
    Public Property Details() As String
        Get
            Return StoredDetials
        End Get
        Set(ByVal value As String)
            StoredDetials = value
        End Set
    End Property

    ''' <summary>
    ''' Particulars is kept apart from Details; the class never joins the two strings.
    ''' </summary>
    Public Property Particulars() As String
        Get
            Return StoredParticular
        End Get
        Set(ByVal value As String)
            StoredParticular = value
        End Set
    End Property

    Public Property Debit() As Decimal
        Get
            Return StoredDebit
        End Get
        Set(ByVal value As Decimal)
            StoredDebit = value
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

End Class

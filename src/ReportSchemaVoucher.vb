''' <summary>
''' Holds one payment voucher: reference number, recipient, the amount as text and in words, account
''' category, authoriser, expense details, the person who entered it and the expense date. Each
''' property stores and returns one private field unchanged, and the amount and its wording are set
''' separately.
''' </summary>
Public Class ReportSchemaVoucher
    Private StoredVoucherNo As String
    Private StoredPayTo As String
    ''' <summary>
    ''' Amount is text, and AmountInWords is never derived from it, so a caller that changes one
    ''' must set the other to keep them matching, for example 250 and its spelled-out form.
    ''' </summary>
    Private StoredAmount As String
    Private StoredAmountInWord As String
    Private StoredAccountName As String
    Private StoredAuthorized As String
    Private StoredExpenseDetails As String
    Private StoredEnteredBy As String
    Private StoredExpenseDate As Date

    ''' <summary>
    ''' refNo exposes StoredVoucherNo and ReceivedBy exposes StoredPayTo; property and field names
    ''' differ across this class.
    ''' </summary>
    Public Property refNo() As String
        Get
            Return StoredVoucherNo
        End Get
        Set(ByVal value As String)
            StoredVoucherNo = value
        End Set
    End Property

    Public Property ReceivedBy() As String
        Get
            Return StoredPayTo
        End Get
        Set(ByVal value As String)
            StoredPayTo = value
        End Set
    End Property

    Public Property AmountInWords() As String
        Get
            Return StoredAmountInWord
        End Get
        Set(ByVal value As String)
            StoredAmountInWord = value
        End Set
    End Property

    Public Property CategoryName() As String
        Get
            Return StoredAccountName
        End Get
        Set(ByVal value As String)
            StoredAccountName = value
        End Set
    End Property

    Public Property AuthorizedBy() As String
        Get
            Return StoredAuthorized
        End Get
        Set(ByVal value As String)
            StoredAuthorized = value
        End Set
    End Property

    Public Property expensename() As String
        Get
            Return StoredExpenseDetails
        End Get
        Set(ByVal value As String)
            StoredExpenseDetails = value
        End Set
    End Property

    Public Property Amount() As String
        Get
            Return StoredAmount
        End Get
        Set(ByVal value As String)
            StoredAmount = value
        End Set
    End Property

    Public Property EnteredBy() As String
        Get
            Return StoredEnteredBy
        End Get
        Set(ByVal value As String)
            StoredEnteredBy = value
        End Set
    End Property


    Public Property dateofexpense() As Date
        Get
            ' Until it is set, the expense date holds Date's default value rather than Nothing.
            Return StoredExpenseDate
        End Get
        Set(ByVal value As Date)
            StoredExpenseDate = value
        End Set
    End Property


End Class

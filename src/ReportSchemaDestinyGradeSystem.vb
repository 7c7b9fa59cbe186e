''' <summary>
''' Holds a set of string values as a plain in-memory record. Each public Column_N property reads
''' and writes the private StoredColumn_N field with the same number, with no conversion, validation
''' or logic shared between properties. No call order is required: any property can be set or read
''' on its own, in any sequence. A value that has never been assigned reads back as Nothing, because
''' none of the fields has an initializer.
''' </summary>
Public Class ReportSchemaDestinyGradeSystem

    ''' <summary>
    ''' These fields are the backing storage for the properties below, matched by number. A caller
    ''' that sets Column_5 to "X" and then reads Column_5 gets "X" back, because the setter stores
    ''' the incoming value as it is, with no trimming, case change or length check.
    ''' </summary>
    Private StoredColumn_1 As String
    Private StoredColumn_2 As String
    Private StoredColumn_3 As String
    Private StoredColumn_4 As String
    Private StoredColumn_5 As String
    Private StoredColumn_6 As String
    Private StoredColumn_7 As String
    Private StoredColumn_8 As String
    Private StoredColumn_9 As String
    Private StoredColumn_10 As String
    Private StoredColumn_11 As String
    Private StoredColumn_12 As String
    Private StoredColumn_13 As String
    Private StoredColumn_14 As String
    Private StoredColumn_15 As String
    Private StoredColumn_16 As String
    Private StoredColumn_17 As String
    Private StoredColumn_18 As String
    Private StoredColumn_19 As String
    Private StoredColumn_20 As String
    Private StoredColumn_21 As String
    Private StoredColumn_22 As String
    Private StoredColumn_23 As String
    Private StoredColumn_24 As String
    Private StoredColumn_25 As String
    Private StoredColumn_26 As String
    Private StoredColumn_27 As String
    Private StoredColumn_28 As String
    Private StoredColumn_29 As String

    ''' <summary>
    ''' The setter accepts Nothing and the empty string just like any other value. A later read
    ''' therefore cannot tell a column that was never set from one that was set to Nothing, so code
    ''' that needs that distinction must track it elsewhere.
    ''' </summary>
    Public Property Column_2 As String
        Get
            Return StoredColumn_2
        End Get
        Set(value As String)
            ' Assigning here overwrites the earlier value and raises no event. Anything that
            ' displays or depends on this value must read the property again to see the change.
            StoredColumn_2 = value
        End Set
    End Property

    Public Property Column_3 As String
        Get
            Return StoredColumn_3
        End Get
        Set(value As String)
            StoredColumn_3 = value
        End Set
    End Property

    Public Property Column_4 As String
        Get
            Return StoredColumn_4
        End Get
        Set(value As String)
            StoredColumn_4 = value
        End Set
    End Property

    Public Property Column_5 As String
        Get
            Return StoredColumn_5
        End Get
        Set(value As String)
            StoredColumn_5 = value
        End Set
    End Property

    Public Property Column_6 As String
        Get
            Return StoredColumn_6
        End Get
        Set(value As String)
            StoredColumn_6 = value
        End Set
    End Property

    Public Property Column_7 As String
        Get
            Return StoredColumn_7
        End Get
        Set(value As String)
            StoredColumn_7 = value
        End Set
    End Property

    Public Property Column_8 As String
        Get
            Return StoredColumn_8
        End Get
        Set(value As String)
            StoredColumn_8 = value
        End Set
    End Property

    Public Property Column_9 As String
        Get
            Return StoredColumn_9
        End Get
        Set(value As String)
            StoredColumn_9 = value
        End Set
    End Property

    ''' <summary>
    ''' Every property follows the same get/set pair and keeps no history. Setting Column_10 to "B"
    ''' and then to "C" leaves StoredColumn_10 holding only "C".
    ''' </summary>
    Public Property Column_10 As String
        Get
            Return StoredColumn_10
        End Get
        Set(value As String)
            StoredColumn_10 = value
        End Set
    End Property

    Public Property Column_11 As String
        Get
            Return StoredColumn_11
        End Get
        Set(value As String)
            StoredColumn_11 = value
        End Set
    End Property

    Public Property Column_12 As String
        Get
            Return StoredColumn_12
        End Get
        Set(value As String)
            StoredColumn_12 = value
        End Set
    End Property

    Public Property Column_13 As String
        Get
            Return StoredColumn_13
        End Get
        Set(value As String)
            StoredColumn_13 = value
        End Set
    End Property

    Public Property Column_14 As String
        Get
            Return StoredColumn_14
        End Get
        Set(value As String)
            StoredColumn_14 = value
        End Set
    End Property

    Public Property Column_15 As String
        Get
            Return StoredColumn_15
        End Get
        Set(value As String)
            StoredColumn_15 = value
        End Set
    End Property

    ''' <summary>
    ''' The properties differ only in their number. To add a column, declare a new StoredColumn
    ''' field and a property whose getter and setter both name that same field. A mismatched number
    ''' would compile without error but silently read or write a neighbouring column's value.
    ''' </summary>
    Public Property Column_16 As String
        Get
            Return StoredColumn_16
        End Get
        Set(value As String)
            StoredColumn_16 = value
        End Set
    End Property

    Public Property Column_17 As String
        Get
            Return StoredColumn_17
        End Get
        Set(value As String)
            StoredColumn_17 = value
        End Set
    End Property

    Public Property Column_18 As String
        Get
            Return StoredColumn_18
        End Get
        Set(value As String)
            StoredColumn_18 = value
        End Set
    End Property

    Public Property Column_19 As String
        Get
            Return StoredColumn_19
        End Get
        Set(value As String)
            StoredColumn_19 = value
        End Set
    End Property

    Public Property Column_20 As String
        Get
            Return StoredColumn_20
        End Get
        Set(value As String)
            StoredColumn_20 = value
        End Set
    End Property

    Public Property Column_21 As String
        Get
            Return StoredColumn_21
        End Get
        Set(value As String)
            StoredColumn_21 = value
        End Set
    End Property

    Public Property Column_22 As String
        Get
            Return StoredColumn_22
        End Get
        Set(value As String)
            StoredColumn_22 = value
        End Set
    End Property

    ''' <summary>
    ''' Properties share no state, so setting Column_23 leaves Column_22 and Column_24 untouched.
    ''' Any rule that ties two columns together has to be enforced by the caller.
    ''' </summary>
    Public Property Column_23 As String
        Get
            Return StoredColumn_23
        End Get
        Set(value As String)
            StoredColumn_23 = value
        End Set
    End Property

    Public Property Column_24 As String
        Get
            Return StoredColumn_24
        End Get
        Set(value As String)
            StoredColumn_24 = value
        End Set
    End Property

    Public Property Column_25 As String
        Get
            Return StoredColumn_25
        End Get
        Set(value As String)
            StoredColumn_25 = value
        End Set
    End Property

    Public Property Column_26 As String
        Get
            Return StoredColumn_26
        End Get
        Set(value As String)
            StoredColumn_26 = value
        End Set
    End Property

    Public Property Column_27 As String
        Get
            Return StoredColumn_27
        End Get
        Set(value As String)
            StoredColumn_27 = value
        End Set
    End Property

    Public Property Column_28 As String
        Get
            Return StoredColumn_28
        End Get
        Set(value As String)
            StoredColumn_28 = value
        End Set
    End Property

    ''' <summary>
    ''' Column_29 is the highest-numbered property and pairs with StoredColumn_29, the last field
    ''' declared above.
    ''' </summary>
    Public Property Column_29 As String
        Get
            Return StoredColumn_29
        End Get
        Set(value As String)
            ' For example, setting Column_29 to "A" and then to "" leaves StoredColumn_29 holding
            ' "", since the last assignment wins and nothing of the earlier value is kept.
            StoredColumn_29 = value
        End Set
    End Property
End Class

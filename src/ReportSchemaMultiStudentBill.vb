''' <summary>
''' Holds one student's bill as a flat set of values for a report to bind to: the student's names,
''' ID, class, term and academic year, the money figures, thirty column-name and column-value string
''' pairs, eight credit label and amount pairs, and picture bytes. Every property except two reads
''' or writes its own private field, with no checks and no side effects, so values can be set in any
''' order and each is read back as stored. TotalBill keeps a Decimal in string form, and
''' ArrearCredit keeps text in Decimal form, converting on each access. Nothing here computes one
''' amount from another; a caller fills every figure itself.
''' </summary>
Public Class ReportSchemaMultiStudentBill
    ''' <summary>
    ''' The name fields start as Nothing, so reading FirstName, MiddleNames or LastName before any
    ''' set gives Nothing rather than an empty string.
    ''' </summary>
    Private StoredStudentFirstName As String
    Private StoredStudentMiddleNames As String
    Private StoredStudentLastName As String
    ''' <summary>
    ''' Term and AcademicYear are held as free text; the class neither parses nor validates them, so
    ''' any format the caller chooses passes through unchanged.
    ''' </summary>
    Private StoredTerm As String
    Private StoredAcademicYear As String
    ''' <summary>
    ''' The Decimal fields from here start at 0, so an amount that is never assigned reads back as 0
    ''' rather than failing.
    ''' </summary>
    Private StoredAmtDue As Decimal
    ''' <summary>
    ''' Backs the Debit property; no field of that name exists, so Debit and this arrears value are
    ''' one and the same storage.
    ''' </summary>
    Private StoredArrears As Decimal
    Private StoredCredit As Decimal
    Private StoredStudentID As String
    ''' <summary>
    ''' Balance is stored as given and is not derived from AmtDue, Debit or Credit; if those change,
    ''' the caller must set Balance again to keep them consistent.
    ''' </summary>
    Private StoredBalance As Decimal
    ''' <summary>
    ''' ClassName is the only member that reads or writes this field.
    ''' </summary>
    Private StoredStudentClass As String
    Private StoredProgramme As String
    ''' <summary>
    ''' Unlike the other amounts, the total is kept as text; TotalBill converts it to and from
    ''' Decimal on every access, so the string form is what persists between calls.
    ''' </summary>
    Private StoredTotalBill As String
    ''' <summary>
    ''' Thirty header strings, numbered to match StoredCol1 to StoredCol30; the class never links a
    ''' name to its column value, so the pairing holds only if callers use the same number for both.
    ''' </summary>
    Private StoredColName1 As String
    Private StoredColName2 As String
    Private StoredColName3 As String
    Private StoredColName4 As String
    Private StoredColName5 As String
    Private StoredColName6 As String
    Private StoredColName7 As String
    Private StoredColName8 As String
    Private StoredColName9 As String
    Private StoredColName10 As String
    Private StoredColName11 As String
    Private StoredColName12 As String
    Private StoredColName13 As String
    Private StoredColName14 As String
    Private StoredColName15 As String
    Private StoredColName16 As String
    Private StoredColName17 As String
    Private StoredColName18 As String
    Private StoredColName19 As String
    Private StoredColName20 As String
    Private StoredColName21 As String
    Private StoredColName22 As String
    Private StoredColName23 As String
    Private StoredColName24 As String
    Private StoredColName25 As String
    Private StoredColName26 As String
    Private StoredColName27 As String
    Private StoredColName28 As String
    Private StoredColName29 As String
    Private StoredColName30 As String
    ''' <summary>
    ''' Thirty value strings for the columns named above; they are plain text, so any amounts placed
    ''' here arrive already formatted by the caller and are never summed or checked against
    ''' TotalBill.
    ''' </summary>
    Private StoredCol1 As String
    Private StoredCol2 As String
    Private StoredCol3 As String
    Private StoredCol4 As String
    Private StoredCol5 As String
    Private StoredCol6 As String
    Private StoredCol7 As String
    Private StoredCol8 As String
    Private StoredCol9 As String
    Private StoredCol10 As String
    Private StoredCol11 As String
    Private StoredCol12 As String
    Private StoredCol13 As String
    Private StoredCol14 As String
    Private StoredCol15 As String
    Private StoredCol16 As String
    Private StoredCol17 As String
    Private StoredCol18 As String
    Private StoredCol19 As String
    Private StoredCol20 As String
    Private StoredCol21 As String
    Private StoredCol22 As String
    Private StoredCol23 As String
    Private StoredCol24 As String
    Private StoredCol25 As String
    Private StoredCol26 As String
    Private StoredCol27 As String
    Private StoredCol28 As String
    Private StoredCol29 As String
    Private StoredCol30 As String
    ''' <summary>
    ''' Eight credit labels, each paired only by its number with StoredCreditAmt1 to
    ''' StoredCreditAmt8; as with the columns, nothing else ties a label to its amount.
    ''' </summary>
    Private StoredCredit1 As String
    Private StoredCredit2 As String
    Private StoredCredit3 As String
    Private StoredCredit4 As String
    Private StoredCredit5 As String
    Private StoredCredit6 As String
    Private StoredCredit7 As String
    Private StoredCredit8 As String
    ''' <summary>
    ''' Credit amounts default to 0, so an unused slot among the eight reads back as 0 while its
    ''' label stays Nothing.
    ''' </summary>
    Private StoredCreditAmt1 As Decimal
    Private StoredCreditAmt2 As Decimal
    Private StoredCreditAmt3 As Decimal
    Private StoredCreditAmt4 As Decimal
    Private StoredCreditAmt5 As Decimal
    Private StoredCreditAmt6 As Decimal
    Private StoredCreditAmt7 As Decimal
    Private StoredCreditAmt8 As Decimal
    ''' <summary>
    ''' Backs ArrearCreditAmt, a Decimal passed through unchanged; it is separate from
    ''' StoredArrearCredit below, which has its own string-facing property.
    ''' </summary>
    Private StoredArrearCreditAmt As Decimal
    ''' <summary>
    ''' Held as Decimal although its property takes and returns a string; the setter parses on the
    ''' way in, so only numeric text can ever be stored here.
    ''' </summary>
    Private StoredArrearCredit As Decimal
    ''' <summary>
    ''' The setter keeps the caller's array reference rather than a copy, so later changes the
    ''' caller makes to that array show up when Pix is read.
    ''' </summary>
    Private StoredPix As Byte()

    Public Property Pix As Byte()
        Get
            ' Returns the stored array itself, so a reader that edits its elements changes the
            ' bytes every later reader of Pix sees; Nothing comes back until a value is set.
            Return StoredPix
        End Get
        Set(ByVal value As Byte())
            StoredPix = value
        End Set
    End Property
    ''' <summary>
    ''' Read back exactly as set; see the note on StoredBalance for why it can drift from the other
    ''' amounts.
    ''' </summary>
    Public Property Balance As Decimal
        Get
            Return StoredBalance
        End Get
        Set(ByVal value As Decimal)
            StoredBalance = value
        End Set
    End Property
    ''' <summary>
    ''' Amount due is stored and returned unchanged with no rounding, so a value such as 1250.505
    ''' keeps all its digits until something else formats it.
    ''' </summary>
    Public Property AmtDue As Decimal
        Get
            Return StoredAmtDue
        End Get
        Set(ByVal value As Decimal)
            StoredAmtDue = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to StoredStudentFirstName; the property name drops the Student prefix that the field
    ''' carries, as LastName and MiddleNames also do.
    ''' </summary>
    Public Property FirstName As String
        Get
            Return StoredStudentFirstName
        End Get
        Set(ByVal value As String)
            StoredStudentFirstName = value
        End Set
    End Property
    Public Property MiddleNames As String
        Get
            Return StoredStudentMiddleNames
        End Get
        Set(ByVal value As String)
            StoredStudentMiddleNames = value
        End Set
    End Property
    Public Property LastName As String
        Get
            Return StoredStudentLastName
        End Get
        Set(ByVal value As String)
            StoredStudentLastName = value
        End Set
    End Property
    ''' <summary>
    ''' Col1 through Col30 all follow one pattern: get returns the field with the same number and
    ''' set replaces it, with Nothing as the value before the first set. Adding a thirty-first
    ''' column means a new field and a new property, since there is no indexed access.
    ''' </summary>
    Public Property Col1 As String
        Get
            Return StoredCol1
        End Get
        Set(ByVal value As String)
            StoredCol1 = value
        End Set
    End Property
    Public Property Col2 As String
        Get
            Return StoredCol2
        End Get
        Set(ByVal value As String)
            StoredCol2 = value
        End Set
    End Property
    Public Property Col3 As String
        Get
            Return StoredCol3
        End Get
        Set(ByVal value As String)
            StoredCol3 = value
        End Set
    End Property
    Public Property Col4 As String
        Get
            Return StoredCol4
        End Get
        Set(ByVal value As String)
            StoredCol4 = value
        End Set
    End Property
    Public Property Col5 As String
        Get
            Return StoredCol5
        End Get
        Set(ByVal value As String)
            StoredCol5 = value
        End Set
    End Property
    Public Property Col6 As String
        Get
            Return StoredCol6
        End Get
        Set(ByVal value As String)
            StoredCol6 = value
        End Set
    End Property
    Public Property Col7 As String
        Get
            Return StoredCol7
        End Get
        Set(ByVal value As String)
            StoredCol7 = value
        End Set
    End Property
    Public Property Col8 As String
        Get
            Return StoredCol8
        End Get
        Set(ByVal value As String)
            StoredCol8 = value
        End Set
    End Property

    Public Property Col9 As String
        Get
            Return StoredCol9
        End Get
        Set(ByVal value As String)
            StoredCol9 = value
        End Set
    End Property


    Public Property Col10 As String
        Get
            Return StoredCol10
        End Get
        Set(ByVal value As String)
            StoredCol10 = value
        End Set
    End Property

    Public Property Col11 As String
        Get
            Return StoredCol11
        End Get
        Set(ByVal value As String)
            StoredCol11 = value
        End Set
    End Property
    Public Property Col12 As String
        Get
            Return StoredCol12
        End Get
        Set(ByVal value As String)
            StoredCol12 = value
        End Set
    End Property
    Public Property Col13 As String
        Get
            Return StoredCol13
        End Get
        Set(ByVal value As String)
            StoredCol13 = value
        End Set
    End Property
    Public Property Col14 As String
        Get
            Return StoredCol14
        End Get
        Set(ByVal value As String)
            StoredCol14 = value
        End Set
    End Property
    Public Property Col15 As String
        Get
            Return StoredCol15
        End Get
        Set(ByVal value As String)
            StoredCol15 = value
        End Set
    End Property
    Public Property Col16 As String
        Get
            Return StoredCol16
        End Get
        Set(ByVal value As String)
            StoredCol16 = value
        End Set
    End Property
    Public Property Col17 As String
        Get
            Return StoredCol17
        End Get
        Set(ByVal value As String)
            StoredCol17 = value
        End Set
    End Property
    Public Property Col18 As String
        Get
            Return StoredCol18
        End Get
        Set(ByVal value As String)
            StoredCol18 = value
        End Set
    End Property
    Public Property Col19 As String
        Get
            Return StoredCol19
        End Get
        Set(ByVal value As String)
            StoredCol19 = value
        End Set
    End Property
    Public Property Col20 As String
        Get
            Return StoredCol20
        End Get
        Set(ByVal value As String)
            StoredCol20 = value
        End Set
    End Property
    Public Property Col21 As String
        Get
            Return StoredCol21
        End Get
        Set(ByVal value As String)
            StoredCol21 = value
        End Set
    End Property
    Public Property Col22 As String
        Get
            Return StoredCol22
        End Get
        Set(ByVal value As String)
            StoredCol22 = value
        End Set
    End Property
    Public Property Col23 As String
        Get
            Return StoredCol23
        End Get
        Set(ByVal value As String)
            StoredCol23 = value
        End Set
    End Property
    Public Property Col24 As String
        Get
            Return StoredCol24
        End Get
        Set(ByVal value As String)
            StoredCol24 = value
        End Set
    End Property
    Public Property Col25 As String
        Get
            Return StoredCol25
        End Get
        Set(ByVal value As String)
            StoredCol25 = value
        End Set
    End Property
    Public Property Col26 As String
        Get
            Return StoredCol26
        End Get
        Set(ByVal value As String)
            StoredCol26 = value
        End Set
    End Property
    Public Property Col27 As String
        Get
            Return StoredCol27
        End Get
        Set(ByVal value As String)
            StoredCol27 = value
        End Set
    End Property
    Public Property Col28 As String
        Get
            Return StoredCol28
        End Get
        Set(ByVal value As String)
            StoredCol28 = value
        End Set
    End Property
    Public Property Col29 As String
        Get
            Return StoredCol29
        End Get
        Set(ByVal value As String)
            StoredCol29 = value
        End Set
    End Property
    ''' <summary>
    ''' Col30 is the last value slot; a bill needing more than thirty columns has nowhere to put the
    ''' extra values in this class.
    ''' </summary>
    Public Property Col30 As String
        Get
            Return StoredCol30
        End Get
        Set(ByVal value As String)
            StoredCol30 = value
        End Set
    End Property

    ''' <summary>
    ''' ColName1 through ColName30 mirror the Col properties one for one: each get and set touches
    ''' only the header field with the same number, so setting a header never alters its value
    ''' column.
    ''' </summary>
    Public Property ColName1 As String
        Get
            Return StoredColName1
        End Get
        Set(ByVal value As String)
            StoredColName1 = value
        End Set
    End Property

    Public Property ColName2 As String
        Get
            Return StoredColName2
        End Get
        Set(ByVal value As String)
            StoredColName2 = value
        End Set
    End Property

    Public Property ColName3 As String
        Get
            Return StoredColName3
        End Get
        Set(ByVal value As String)
            StoredColName3 = value
        End Set
    End Property

    Public Property ColName4 As String
        Get
            Return StoredColName4
        End Get
        Set(ByVal value As String)
            StoredColName4 = value
        End Set
    End Property

    Public Property ColName5 As String
        Get
            Return StoredColName5
        End Get
        Set(ByVal value As String)
            StoredColName5 = value
        End Set
    End Property

    Public Property ColName6 As String
        Get
            Return StoredColName6
        End Get
        Set(ByVal value As String)
            StoredColName6 = value
        End Set
    End Property

    Public Property ColName7 As String
        Get
            Return StoredColName7
        End Get
        Set(ByVal value As String)
            StoredColName7 = value
        End Set
    End Property

    Public Property ColName8 As String
        Get
            Return StoredColName8
        End Get
        Set(ByVal value As String)
            StoredColName8 = value
        End Set
    End Property
    Public Property ColName9 As String
        Get
            Return StoredColName9
        End Get
        Set(ByVal value As String)
            StoredColName9 = value
        End Set
    End Property
    Public Property ColName10 As String
        Get
            Return StoredColName10
        End Get
        Set(ByVal value As String)
            StoredColName10 = value
        End Set
    End Property
    Public Property ColName11 As String
        Get
            Return StoredColName11
        End Get
        Set(ByVal value As String)
            StoredColName11 = value
        End Set
    End Property
    Public Property ColName12 As String
        Get
            Return StoredColName12
        End Get
        Set(ByVal value As String)
            StoredColName12 = value
        End Set
    End Property
    Public Property ColName13 As String
        Get
            Return StoredColName13
        End Get
        Set(ByVal value As String)
            StoredColName13 = value
        End Set
    End Property
    Public Property ColName14 As String
        Get
            Return StoredColName14
        End Get
        Set(ByVal value As String)
            StoredColName14 = value
        End Set
    End Property
    Public Property ColName15 As String
        Get
            Return StoredColName15
        End Get
        Set(ByVal value As String)
            StoredColName15 = value
        End Set
    End Property
    Public Property ColName16 As String
        Get
            Return StoredColName16
        End Get
        Set(ByVal value As String)
            StoredColName16 = value
        End Set
    End Property
    Public Property ColName17 As String
        Get
            Return StoredColName17
        End Get
        Set(ByVal value As String)
            StoredColName17 = value
        End Set
    End Property
    Public Property ColName18 As String
        Get
            Return StoredColName18
        End Get
        Set(ByVal value As String)
            StoredColName18 = value
        End Set
    End Property
    Public Property ColName19 As String
        Get
            Return StoredColName19
        End Get
        Set(ByVal value As String)
            StoredColName19 = value
        End Set
    End Property
    Public Property ColName20 As String
        Get
            Return StoredColName20
        End Get
        Set(ByVal value As String)
            StoredColName20 = value
        End Set
    End Property
    Public Property ColName21 As String
        Get
            Return StoredColName21
        End Get
        Set(ByVal value As String)
            StoredColName21 = value
        End Set
    End Property
    Public Property ColName22 As String
        Get
            Return StoredColName22
        End Get
        Set(ByVal value As String)
            StoredColName22 = value
        End Set
    End Property
    Public Property ColName23 As String
        Get
            Return StoredColName23
        End Get
        Set(ByVal value As String)
            StoredColName23 = value
        End Set
    End Property
    Public Property ColName24 As String
        Get
            Return StoredColName24
        End Get
        Set(ByVal value As String)
            StoredColName24 = value
        End Set
    End Property
    Public Property ColName25 As String
        Get
            Return StoredColName25
        End Get
        Set(ByVal value As String)
            StoredColName25 = value
        End Set
    End Property
    Public Property ColName26 As String
        Get
            Return StoredColName26
        End Get
        Set(ByVal value As String)
            StoredColName26 = value
        End Set
    End Property
    Public Property ColName27 As String
        Get
            Return StoredColName27
        End Get
        Set(ByVal value As String)
            StoredColName27 = value
        End Set
    End Property
    Public Property ColName28 As String
        Get
            Return StoredColName28
        End Get
        Set(ByVal value As String)
            StoredColName28 = value
        End Set
    End Property
    Public Property ColName29 As String
        Get
            Return StoredColName29
        End Get
        Set(ByVal value As String)
            StoredColName29 = value
        End Set
    End Property
    Public Property ColName30 As String
        Get
            Return StoredColName30
        End Get
        Set(ByVal value As String)
            StoredColName30 = value
        End Set
    End Property

    ''' <summary>
    ''' StudentID is text, so leading zeros or letters in an identifier survive unchanged; the class
    ''' does nothing to check that it is unique.
    ''' </summary>
    Public Property StudentID As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property
    ''' <summary>
    ''' ClassName reads and writes StoredStudentClass; because the property and field names differ,
    ''' searching for one will not find the other.
    ''' </summary>
    Public Property ClassName As String
        Get
            Return StoredStudentClass
        End Get
        Set(ByVal value As String)
            StoredStudentClass = value
        End Set
    End Property
    ''' <summary>
    ''' Debit exposes StoredArrears under a different name; setting Debit changes the arrears value
    ''' and reading it returns the same field, so these are not two independent figures.
    ''' </summary>
    Public Property Debit As Decimal
        Get
            Return StoredArrears
        End Get
        Set(ByVal value As Decimal)
            StoredArrears = value
        End Set
    End Property
    Public Property Term As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal value As String)
            StoredTerm = value
        End Set
    End Property

    Public Property AcademicYear As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal value As String)
            StoredAcademicYear = value
        End Set
    End Property

    ''' <summary>
    ''' TotalBill presents a Decimal while holding a string. Setting 1500.50D stores the text
    ''' "1500.50", and reading converts that text back to 1500.50, because Decimal keeps its scale
    ''' through the conversion. Both steps use the current culture's number format, so the text held
    ''' depends on the culture in effect when the value was set.
    ''' </summary>
    Public Property TotalBill As Decimal
        Get
            ' CDec parses the held string back to Decimal; before any set the field is Nothing,
            ' which CDec turns into 0, so an unset total reads as 0 like the other amounts.
            Return CDec(StoredTotalBill)
        End Get
        Set(ByVal value As Decimal)
            ' CStr formats the Decimal as text with its trailing zeros intact, so 200.00D is
            ' stored as "200.00".
            StoredTotalBill = CStr(value)
        End Set
    End Property

    ''' <summary>
    ''' Credit is a single Decimal held apart from the eight numbered credit amounts; it is not
    ''' their sum unless the caller sets it so.
    ''' </summary>
    Public Property Credit As Decimal
        Get
            Return StoredCredit
        End Get
        Set(ByVal value As Decimal)
            StoredCredit = value
        End Set
    End Property
    ''' <summary>
    ''' Credit1 to Credit8 are text labels whose matching figures live in Credit1Amount to
    ''' Credit8Amount; each is filled separately, so a label can exist with an amount of 0, or an
    ''' amount can exist with a label of Nothing.
    ''' </summary>
    Public Property Credit1 As String
        Get
            Return StoredCredit1
        End Get
        Set(ByVal value As String)
            StoredCredit1 = value
        End Set
    End Property
    Public Property Credit2 As String
        Get
            Return StoredCredit2
        End Get
        Set(ByVal value As String)
            StoredCredit2 = value
        End Set
    End Property
    Public Property Credit3 As String
        Get
            Return StoredCredit3
        End Get
        Set(ByVal value As String)
            StoredCredit3 = value
        End Set
    End Property
    Public Property Credit4 As String
        Get
            Return StoredCredit4
        End Get
        Set(ByVal value As String)
            StoredCredit4 = value
        End Set
    End Property
    Public Property Credit5 As String
        Get
            Return StoredCredit5
        End Get
        Set(ByVal value As String)
            StoredCredit5 = value
        End Set
    End Property
    Public Property Credit6 As String
        Get
            Return StoredCredit6
        End Get
        Set(ByVal value As String)
            StoredCredit6 = value
        End Set
    End Property
    Public Property Credit7 As String
        Get
            Return StoredCredit7
        End Get
        Set(ByVal value As String)
            StoredCredit7 = value
        End Set
    End Property
    ''' <summary>
    ''' Credit8 is the last label slot, so at most eight credit lines can be carried per bill.
    ''' </summary>
    Public Property Credit8 As String
        Get
            Return StoredCredit8
        End Get
        Set(ByVal value As String)
            StoredCredit8 = value
        End Set
    End Property
    ''' <summary>
    ''' Credit1Amount to Credit8Amount pass Decimals straight through with no rounding or sign
    ''' check, so a negative entry is stored as given.
    ''' </summary>
    Public Property Credit1Amount As Decimal
        Get
            Return StoredCreditAmt1
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt1 = value
        End Set
    End Property
    Public Property Credit2Amount As Decimal
        Get
            Return StoredCreditAmt2
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt2 = value
        End Set
    End Property
    Public Property Credit3Amount As Decimal
        Get
            Return StoredCreditAmt3
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt3 = value
        End Set
    End Property
    Public Property Credit4Amount As Decimal
        Get
            Return StoredCreditAmt4
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt4 = value
        End Set
    End Property
    Public Property Credit5Amount As Decimal
        Get
            Return StoredCreditAmt5
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt5 = value
        End Set
    End Property
    Public Property Credit6Amount As Decimal
        Get
            Return StoredCreditAmt6
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt6 = value
        End Set
    End Property
    Public Property Credit7Amount As Decimal
        Get
            Return StoredCreditAmt7
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt7 = value
        End Set
    End Property
    Public Property Credit8Amount As Decimal
        Get
            Return StoredCreditAmt8
        End Get
        Set(ByVal value As Decimal)
            StoredCreditAmt8 = value
        End Set
    End Property
    ''' <summary>
    ''' ArrearCreditAmt is a plain Decimal pass-through, unlike ArrearCredit below, which converts
    ''' text.
    ''' </summary>
    Public Property ArrearCreditAmt As Decimal
        Get
            Return StoredArrearCreditAmt
        End Get
        Set(ByVal value As Decimal)
            StoredArrearCreditAmt = value
        End Set
    End Property
    ''' <summary>
    ''' ArrearCredit accepts and returns text but keeps a Decimal. Setting "75.5" stores 75.5D, and
    ''' reading returns "75.5"; before any set the getter returns "0" because the field starts at 0.
    ''' </summary>
    Public Property ArrearCredit As String
        Get
            ' CStr formats with the current culture, so the returned text uses that culture's
            ' decimal separator, which may be a comma.
            Return CStr(StoredArrearCredit)
        End Get
        Set(ByVal value As String)
            ' CDec parses with the current culture and raises InvalidCastException for text that
            ' is not a number, which leaves the previous value in place.
            StoredArrearCredit = CDec(value)
        End Set
    End Property

End Class

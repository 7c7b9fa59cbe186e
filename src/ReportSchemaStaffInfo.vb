''' <summary>
''' Holds one staff member's details as plain values for a report: names, department, gender,
''' qualifications, contact details, position, salary, addresses, employment and birth dates,
''' marital status, class, subject and staff ID. Each property reads or writes one private field
''' directly, with no validation or conversion, so anything set is read back exactly. Text fields
''' start as Nothing, and the two dates start at Date.MinValue until set.
''' </summary>
Public Class ReportSchemaStaffInfo
    Private StoredFirstName As String
    Private StoredMiddleNames As String
    Private StoredLastName As String
    Private Storeddeptname As String
    Private StoredGender As String
    Private StoredQualifications As String
    Private StoredPhone As String
    Private StoredPosition As String
    Private StoredEmail As String
    ''' <summary>
    ''' Salary is kept as text, not Decimal, so no arithmetic or numeric check is applied; whatever
    ''' formatting the caller supplies is what comes back.
    ''' </summary>
    Private StoredSalary As String
    Private StoredPostalAddress As String
    Private StoredPhysicalAddress As String
    ''' <summary>
    ''' Both dates default to Date.MinValue, midnight on 1 January of year 1, so an unset date reads
    ''' back as that value rather than as Nothing.
    ''' </summary>
    Private StoredDateEmployed As Date
    Private StoredDateBirth As Date
    Private StoredMaritalStatus As String
    Private StoredClassName As String
    Private StoredSubjectName As String
    Private StoredImage As Byte
    Private StoredStaffID As String

    Public Property FirstName As String
        Get
            Return StoredFirstName
        End Get
        Set(ByVal value As String)
            StoredFirstName = value
        End Set
    End Property
    ''' <summary>
    ''' MiddleName, singular, reads and writes StoredMiddleNames, plural; the field holds whatever
    ''' text is set, which may include several names.
    ''' </summary>
    Public Property MiddleName As String
        Get
            Return StoredMiddleNames
        End Get
        Set(ByVal value As String)
            StoredMiddleNames = value
        End Set
    End Property
    Public Property LastName As String
        Get
            Return StoredLastName
        End Get
        Set(ByVal value As String)
            StoredLastName = value
        End Set
    End Property
    ''' <summary>
    ''' Property names here mix casing, such as deptname beside FirstName; Visual Basic ignores
    ''' case, so code in the language resolves either spelling.
    ''' </summary>
    Public Property deptname As String
        Get
            Return Storeddeptname
        End Get
        Set(ByVal value As String)
            Storeddeptname = value
        End Set
    End Property
    Public Property Gender As String
        Get
            Return StoredGender
        End Get
        Set(ByVal value As String)
            StoredGender = value
        End Set
    End Property
    Public Property qualifications As String
        Get
            Return StoredQualifications
        End Get
        Set(ByVal value As String)
            StoredQualifications = value
        End Set
    End Property
    Public Property phone As String
        Get
            Return StoredPhone
        End Get
        Set(ByVal value As String)
            StoredPhone = value
        End Set
    End Property
    Public Property position As String
        Get
            Return StoredPosition
        End Get
        Set(ByVal value As String)
            StoredPosition = value
        End Set
    End Property
    Public Property email As String
        Get
            Return StoredEmail
        End Get
        Set(ByVal value As String)
            StoredEmail = value
        End Set
    End Property
    Public Property salary As String
        Get
            Return StoredSalary
        End Get
        Set(ByVal value As String)
            StoredSalary = value
        End Set
    End Property
    Public Property postaladdress As String
        Get
            Return StoredPostalAddress
        End Get
        Set(ByVal value As String)
            StoredPostalAddress = value
        End Set
    End Property
    Public Property physicaladdress As String
        Get
            Return StoredPhysicalAddress
        End Get
        Set(ByVal value As String)
            StoredPhysicalAddress = value
        End Set
    End Property
    ''' <summary>
    ''' dateemployed and datebirth pass Date values straight through; no check ensures that birth
    ''' comes before employment.
    ''' </summary>
    Public Property dateemployed As Date
        Get
            Return StoredDateEmployed
        End Get
        Set(ByVal value As Date)
            StoredDateEmployed = value
        End Set
    End Property
    Public Property datebirth As Date
        Get
            Return StoredDateBirth
        End Get
        Set(ByVal value As Date)
            StoredDateBirth = value
        End Set
    End Property
    Public Property MaritalStatus As String
        Get
            Return StoredMaritalStatus
        End Get
        Set(ByVal value As String)
            StoredMaritalStatus = value
        End Set
    End Property
    Public Property classname As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal value As String)
            StoredClassName = value
        End Set
    End Property
    Public Property subjectname As String
        Get
            Return StoredSubjectName
        End Get
        Set(ByVal value As String)
            StoredSubjectName = value
        End Set
    End Property

    ''' <summary>
    ''' staffID is text, so identifiers with letters or leading zeros keep their exact form.
    ''' </summary>
    Public Property staffID As String
        Get
            Return StoredStaffID
        End Get
        Set(ByVal value As String)
            StoredStaffID = value
        End Set
    End Property
End Class

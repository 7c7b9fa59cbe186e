''' <summary>
''' Holds one student's full record: personal and school details, then parallel father, mother and
''' guardian contact blocks, each with name, phone, email, education, postal and physical address,
''' religion and occupation, with the guardian block also carrying a relationship. Every property
''' reads and writes exactly one private field with no checks, so the object is filled one field at
''' a time and read back as given. Only the date of birth is a Date; admission year, commencement
''' and years of study are all kept as text.
''' </summary>
Public Class ReportSchemaStudentDetails
    ''' <summary>
    ''' Field names do not always match their properties; for example, StoredPlaceofBirth backs POB
    ''' and StoredClass backs classForm, so trace a value by its field.
    ''' </summary>
    Private StoredStudentName As String
    Private StoredParentID As String
    Private StoredHouse As String
    Private StoredProgram As String
    Private StoredStudentID As String
    ''' <summary>
    ''' The only Date field; every other field in this class is a String.
    ''' </summary>
    Private StoredDateBirth As Date
    Private StoredSex As String
    Private StoredPostalAddress As String
    Private StoredClass As String
    Private StoredNationality As String
    Private StoredStatus As String
    Private StoredPlaceofBirth As String
    ''' <summary>
    ''' Years of study are text, so no arithmetic is done on them here, and any number a caller
    ''' needs must be parsed from the string.
    ''' </summary>
    Private StoredNoOfYears As String
    Private StoredEducationlevel As String
    ''' <summary>
    ''' Admission and commencement values are strings, not Date, so they keep whatever format the
    ''' caller supplies and are never compared or validated as dates.
    ''' </summary>
    Private StoredDateAdmitted As String
    Private StoredDateCommenced As String
    Private StoredPhysicalAddress As String
    Private StoredYearGroup As String

    Private StoredResidence As String
    Private StoredStudentEmail As String
    Private StoredStudentPhone As String


    ''' <summary>
    ''' The father, mother and guardian blocks each have their own fields, so adding a contact
    ''' attribute to one block leaves the others without it unless each gets its own field and
    ''' property.
    ''' </summary>
    Private StoredFatherName As String
    Private StoredFatherOccupation As String
    ''' <summary>
    ''' Phone numbers are strings, which keeps leading zeros, spaces and plus signs exactly as
    ''' entered.
    ''' </summary>
    Private StoredFatherPhone As String
    Private StoredFatherReligion As String
    Private StoredFatherEmail As String
    Private StoredFatherEducation As String
    Private StoredFatherPostalAddress As String
    Private StoredFatherPhysicalAddress As String

    Private StoredMotherName As String
    Private StoredMotherOccupation As String
    Private StoredMotherPhone As String
    Private StoredMotherReligion As String
    Private StoredMotherEmail As String
    Private StoredMotherEducation As String
    Private StoredMotherPostalAddress As String
    Private StoredMotherPhysicalAddress As String

    ''' <summary>
    ''' Guardian fields are spelled Guidian throughout; search for that spelling when tracing
    ''' guardian data.
    ''' </summary>
    Private StoredGuidianName As String
    Private StoredFGuidianOccupation As String
    Private StoredGuidianPhone As String
    Private StoredGuidianReligion As String
    Private StoredGuidianEmail As String
    Private StoredGuidianEducation As String
    Private StoredGuidianPostalAddress As String
    Private StoredGuidianPhysicalAddress As String
    Private StoredGuidianRelationShip As String
    Private StoredGuidianOccupation As String

    '' Personal Information---------------------------------------------------

    Public Property Studentname() As String
        Get
            ' Studentname differs from StudentName only in case, and Visual Basic names ignore
            ' case, so a second property spelled either way would clash with this one.
            Return StoredStudentName
        End Get
        Set(ByVal value As String)
            StoredStudentName = value
        End Set
    End Property


    ''' <summary>
    ''' ParentID is kept as text and is not tied to the father, mother or guardian blocks; the class
    ''' looks nothing up by it.
    ''' </summary>
    Public Property ParentID() As String
        Get
            Return StoredParentID
        End Get
        Set(ByVal value As String)
            StoredParentID = value
        End Set
    End Property

    Public Property House() As String
        Get
            Return StoredHouse
        End Get
        Set(ByVal value As String)
            StoredHouse = value
        End Set
    End Property

    ''' <summary>
    ''' program is lowercase, but Visual Basic matches names regardless of case, so callers may
    ''' write Program and reach this same property.
    ''' </summary>
    Public Property program() As String
        Get
            Return StoredProgram
        End Get
        Set(ByVal value As String)
            StoredProgram = value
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

    ''' <summary>
    ''' Reading datebirth before it is set returns Date's default value rather than Nothing, so a
    ''' null check cannot tell an unset birth date apart.
    ''' </summary>
    Public Property datebirth() As Date
        Get
            Return StoredDateBirth
        End Get
        Set(ByVal value As Date)
            StoredDateBirth = value
        End Set
    End Property

    Public Property Sex() As String
        Get
            Return StoredSex
        End Get
        Set(ByVal value As String)
            StoredSex = value
        End Set
    End Property


    ''' <summary>
    ''' classForm reads and writes StoredClass, the student's class as text.
    ''' </summary>
    Public Property classForm() As String
        Get
            Return StoredClass
        End Get
        Set(ByVal value As String)
            StoredClass = value
        End Set
    End Property

    ''' <summary>
    ''' Postal and physical addresses are separate fields, so setting one never fills the other.
    ''' </summary>
    Public Property postaladdress() As String
        Get
            Return StoredPostalAddress
        End Get
        Set(ByVal value As String)
            StoredPostalAddress = value
        End Set
    End Property

    Public Property Nationality() As String
        Get
            Return StoredNationality
        End Get
        Set(ByVal value As String)
            StoredNationality = value
        End Set
    End Property

    Public Property Status() As String
        Get
            Return StoredStatus
        End Get
        Set(ByVal value As String)
            StoredStatus = value
        End Set
    End Property

    Public Property POB() As String
        Get
            Return StoredPlaceofBirth
        End Get
        Set(ByVal value As String)
            StoredPlaceofBirth = value
        End Set
    End Property

    Public Property StudentNoOfYears() As String
        Get
            Return StoredNoOfYears
        End Get
        Set(ByVal value As String)
            StoredNoOfYears = value
        End Set
    End Property


    Public Property Educationlevel() As String
        Get
            Return StoredEducationlevel
        End Get
        Set(ByVal value As String)
            StoredEducationlevel = value
        End Set
    End Property


    ''' <summary>
    ''' StudentAdmissionYear is backed by StoredDateAdmitted, so the same string serves as the
    ''' admission year or date, whichever the caller stores.
    ''' </summary>
    Public Property StudentAdmissionYear() As String
        Get
            Return StoredDateAdmitted
        End Get
        Set(ByVal value As String)
            StoredDateAdmitted = value
        End Set
    End Property

    ''' <summary>
    ''' Email is stored without format checks, so an empty or malformed address passes through
    ''' unchanged.
    ''' </summary>
    Public Property StudentEmail() As String
        Get
            Return StoredStudentEmail
        End Get
        Set(ByVal value As String)
            StoredStudentEmail = value
        End Set
    End Property

    Public Property StudentPhone() As String
        Get
            Return StoredStudentPhone
        End Get
        Set(ByVal value As String)
            StoredStudentPhone = value
        End Set
    End Property

    ''' <summary>
    ''' The commencement value is independent of StudentAdmissionYear; nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Public Property StudentDateCommenced() As String
        Get
            Return StoredDateCommenced
        End Get
        Set(ByVal value As String)
            StoredDateCommenced = value
        End Set
    End Property

    Public Property physicaladdress() As String
        Get
            Return StoredPhysicalAddress
        End Get
        Set(ByVal value As String)
            StoredPhysicalAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Year group is text and is not derived from the admission year or the commencement value.
    ''' </summary>
    Public Property StudentYearGroup() As String
        Get
            Return StoredYearGroup
        End Get
        Set(ByVal value As String)
            StoredYearGroup = value
        End Set
    End Property

    ''Father's Information-------------------------------------------------------------------------------
    Public Property FatherName() As String
        Get
            ' Each father property maps to one StoredFather field; the F_ prefix marks the block,
            ' matching M_ for the mother and G_ for the guardian.
            Return StoredFatherName
        End Get
        Set(ByVal value As String)
            StoredFatherName = value
        End Set
    End Property

    ''' <summary>
    ''' In the parent blocks, property names use CellPhone and EmailAddress while the fields use
    ''' Phone and Email.
    ''' </summary>
    Public Property F_CellPhone() As String
        Get
            Return StoredFatherPhone
        End Get
        Set(ByVal value As String)
            StoredFatherPhone = value
        End Set
    End Property

    Public Property F_EmailAddress() As String
        Get
            Return StoredFatherEmail
        End Get
        Set(ByVal value As String)
            StoredFatherEmail = value
        End Set
    End Property

    Public Property F_Education() As String
        Get
            Return StoredFatherEducation
        End Get
        Set(ByVal value As String)
            StoredFatherEducation = value
        End Set
    End Property

    Public Property F_PostalAddress() As String
        Get
            Return StoredFatherPostalAddress
        End Get
        Set(ByVal value As String)
            StoredFatherPostalAddress = value
        End Set
    End Property

    Public Property F_PhysicalAddress() As String
        Get
            Return StoredFatherPhysicalAddress
        End Get
        Set(ByVal value As String)
            StoredFatherPhysicalAddress = value
        End Set
    End Property

    Public Property F_Religion() As String
        Get
            Return StoredFatherReligion
        End Get
        Set(ByVal value As String)
            StoredFatherReligion = value
        End Set
    End Property

    Public Property F_Occupation() As String
        Get
            Return StoredFatherOccupation
        End Get
        Set(ByVal value As String)
            StoredFatherOccupation = value
        End Set
    End Property


    ''Mother's Information-------------------------------------------------------------------------------
    Public Property MotherName() As String
        Get
            ' The mother block mirrors the father block field for field, so both must change
            ' together to stay parallel.
            Return StoredMotherName
        End Get
        Set(ByVal value As String)
            StoredMotherName = value
        End Set
    End Property

    Public Property M_CellPhone() As String
        Get
            Return StoredMotherPhone
        End Get
        Set(ByVal value As String)
            StoredMotherPhone = value
        End Set
    End Property

    Public Property M_EmailAddress() As String
        Get
            Return StoredMotherEmail
        End Get
        Set(ByVal value As String)
            StoredMotherEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Each parent's education is text, separate from the student's own Educationlevel.
    ''' </summary>
    Public Property M_Education() As String
        Get
            Return StoredMotherEducation
        End Get
        Set(ByVal value As String)
            StoredMotherEducation = value
        End Set
    End Property

    Public Property M_PostalAddress() As String
        Get
            Return StoredMotherPostalAddress
        End Get
        Set(ByVal value As String)
            StoredMotherPostalAddress = value
        End Set
    End Property

    Public Property M_PhysicalAddress() As String
        Get
            Return StoredMotherPhysicalAddress
        End Get
        Set(ByVal value As String)
            StoredMotherPhysicalAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Religion is free text in each block, with no fixed list of values enforced.
    ''' </summary>
    Public Property M_Religion() As String
        Get
            Return StoredMotherReligion
        End Get
        Set(ByVal value As String)
            StoredMotherReligion = value
        End Set
    End Property

    Public Property M_Occupation() As String
        Get
            Return StoredMotherOccupation
        End Get
        Set(ByVal value As String)
            StoredMotherOccupation = value
        End Set
    End Property


    ''Guidian's Information-------------------------------------------------------------------------------
    Public Property G_Name() As String
        Get
            ' Unlike FatherName and MotherName, the guardian's name property takes the block
            ' prefix, G_Name.
            Return StoredGuidianName
        End Get
        Set(ByVal value As String)
            StoredGuidianName = value
        End Set
    End Property

    Public Property G_CellPhone() As String
        Get
            Return StoredGuidianPhone
        End Get
        Set(ByVal value As String)
            StoredGuidianPhone = value
        End Set
    End Property

    Public Property G_EmailAddress() As String
        Get
            Return StoredGuidianEmail
        End Get
        Set(ByVal value As String)
            StoredGuidianEmail = value
        End Set
    End Property

    Public Property G_Education() As String
        Get
            Return StoredGuidianEducation
        End Get
        Set(ByVal value As String)
            StoredGuidianEducation = value
        End Set
    End Property

    Public Property G_PostalAddress() As String
        Get
            Return StoredGuidianPostalAddress
        End Get
        Set(ByVal value As String)
            StoredGuidianPostalAddress = value
        End Set
    End Property

    Public Property G_PhysicalAddress() As String
        Get
            Return StoredGuidianPhysicalAddress
        End Get
        Set(ByVal value As String)
            StoredGuidianPhysicalAddress = value
        End Set
    End Property

    Public Property G_Relationship() As String
        Get
            ' G_Relationship has no counterpart in the father or mother blocks.
            Return StoredGuidianRelationShip
        End Get
        Set(ByVal value As String)
            StoredGuidianRelationShip = value
        End Set
    End Property

    Public Property G_Religion() As String
        Get
            Return StoredGuidianReligion
        End Get
        Set(ByVal value As String)
            StoredGuidianReligion = value
        End Set
    End Property

    Public Property G_Occupation() As String
        Get
            Return StoredGuidianOccupation
        End Get
        Set(ByVal value As String)
            StoredGuidianOccupation = value
        End Set
    End Property
End Class

''' <summary>
''' Holds four plain record classes that each carry one row of report data: a student's terminal
''' report, a sale line, a grade band and a scholarship entry. Every public property reads and
''' writes exactly one private backing field, with no validation, calculation or calls between
''' members, so properties can be set in any order and an unset field keeps its type's default
''' (Nothing for strings and the byte array, zero for numbers). Instances share no state with each
''' other or with the other classes. A caller fills a fresh object property by property and then
''' reads the values back, usually as one item in a list of such objects. A few properties expose a
''' type different from the field behind them, so those values are converted between text and number
''' on every get and set.
''' </summary>
Public Class ReportSchemaMultiStudentTerminalReport

    ''' <summary>
    ''' The student's name is kept as three separate strings; nothing joins them, so any full-name
    ''' text must be built by the reader from FirstName, MiddleName and LastName.
    ''' </summary>
    Private StoredStudentFirstName As String
    Private StoredStudentMiddleNames As String
    Private StoredStudentLastName As String
    Private StoredTerm As String
    Private StoredAcademicYear As String
    Private StoredClassName As String
    ''' <summary>
    ''' The only numeric field in the student-detail block; the ClassSize property exposes it as
    ''' String, so text passed in is converted to Integer on set and converted back to text on get.
    ''' </summary>
    Private StoredClassSize As Integer
    Private StoredStudentID As String
    ''' <summary>
    ''' Subjects occupy fifteen numbered slots instead of a collection, so a report can carry at
    ''' most fifteen subjects. Unused slots simply stay Nothing.
    ''' </summary>
    Private StoredSubject1 As String
    Private StoredSubject2 As String
    Private StoredSubject3 As String
    Private StoredSubject4 As String
    Private StoredSubject5 As String
    Private StoredSubject6 As String
    Private StoredSubject7 As String
    Private StoredSubject8 As String
    Private StoredSubject9 As String
    Private StoredSubject10 As String
    Private StoredSubject11 As String
    Private StoredSubject12 As String
    Private StoredSubject13 As String
    Private StoredSubject14 As String
    Private StoredSubject15 As String
    ''' <summary>
    ''' Every score, grade, remark, position and roll value below is kept as text exactly as
    ''' supplied, so formatting such as decimal places or a percent sign is preserved and no numeric
    ''' range is enforced. Slot N here is meant to pair with SubjectName N, but nothing in the class
    ''' ties the groups together; keeping the indexes aligned is up to whoever fills the object.
    ''' </summary>
    Private StoredTotalclassscorepercentage1 As String
    Private StoredTotalclassscorepercentage2 As String
    Private StoredTotalclassscorepercentage3 As String
    Private StoredTotalclassscorepercentage4 As String
    Private StoredTotalclassscorepercentage5 As String
    Private StoredTotalclassscorepercentage6 As String
    Private StoredTotalclassscorepercentage7 As String
    Private StoredTotalclassscorepercentage8 As String
    Private StoredTotalclassscorepercentage9 As String
    Private StoredTotalclassscorepercentage10 As String
    Private StoredTotalclassscorepercentage11 As String
    Private StoredTotalclassscorepercentage12 As String
    Private StoredTotalclassscorepercentage13 As String
    Private StoredTotalclassscorepercentage14 As String
    Private StoredTotalclassscorepercentage15 As String
    ''' <summary>
    ''' Dim at class level in a class declares a Private field, so these fields have the same access
    ''' as the Private ones above even though the keyword differs.
    ''' </summary>
    Dim Storedendoftermscorepercentage1 As String
    Dim Storedendoftermscorepercentage2 As String
    Dim Storedendoftermscorepercentage3 As String
    Dim Storedendoftermscorepercentage4 As String
    Dim Storedendoftermscorepercentage5 As String
    Dim Storedendoftermscorepercentage6 As String
    Dim Storedendoftermscorepercentage7 As String
    Dim Storedendoftermscorepercentage8 As String
    Dim Storedendoftermscorepercentage9 As String
    Dim Storedendoftermscorepercentage10 As String
    Dim Storedendoftermscorepercentage11 As String
    Dim Storedendoftermscorepercentage12 As String
    Dim Storedendoftermscorepercentage13 As String
    Dim Storedendoftermscorepercentage14 As String
    Dim Storedendoftermscorepercentage15 As String
    ''' <summary>
    ''' The overall figure for each slot is stored independently of the class-score and end-of-term
    ''' figures with the same index; it is not derived from them here.
    ''' </summary>
    Dim Storedoveralltotalpercentage1 As String
    Dim Storedoveralltotalpercentage2 As String
    Dim Storedoveralltotalpercentage3 As String
    Dim Storedoveralltotalpercentage4 As String
    Dim Storedoveralltotalpercentage5 As String
    Dim Storedoveralltotalpercentage6 As String
    Dim Storedoveralltotalpercentage7 As String
    Dim Storedoveralltotalpercentage8 As String
    Dim Storedoveralltotalpercentage9 As String
    Dim Storedoveralltotalpercentage10 As String
    Dim Storedoveralltotalpercentage11 As String
    Dim Storedoveralltotalpercentage12 As String
    Dim Storedoveralltotalpercentage13 As String
    Dim Storedoveralltotalpercentage14 As String
    Dim Storedoveralltotalpercentage15 As String
    ''' <summary>
    ''' Grade text per subject slot; the class does not look it up from any grade table, it only
    ''' holds what the caller supplies.
    ''' </summary>
    Dim StoredGrade1 As String
    Dim StoredGrade2 As String
    Dim StoredGrade3 As String
    Dim StoredGrade4 As String
    Dim StoredGrade5 As String
    Dim StoredGrade6 As String
    Dim StoredGrade7 As String
    Dim StoredGrade8 As String
    Dim StoredGrade9 As String
    Dim StoredGrade10 As String
    Dim StoredGrade11 As String
    Dim StoredGrade12 As String
    Dim StoredGrade13 As String
    Dim StoredGrade14 As String
    Dim StoredGrade15 As String
    ''' <summary>
    ''' Free-text remark per subject slot, paired by index with the subject name.
    ''' </summary>
    Dim Storedremark1 As String
    Dim Storedremark2 As String
    Dim Storedremark3 As String
    Dim Storedremark4 As String
    Dim Storedremark5 As String
    Dim Storedremark6 As String
    Dim Storedremark7 As String
    Dim Storedremark8 As String
    Dim Storedremark9 As String
    Dim Storedremark10 As String
    Dim Storedremark11 As String
    Dim Storedremark12 As String
    Dim Storedremark13 As String
    Dim Storedremark14 As String
    Dim Storedremark15 As String
    ''' <summary>
    ''' Per-subject positions are kept as strings, but the positions7 and positions8 properties
    ''' expose theirs as Decimal, so those two fields hold the text form of a number.
    ''' </summary>
    Dim Storedpositions1 As String
    Dim Storedpositions2 As String
    Dim Storedpositions3 As String
    Dim Storedpositions4 As String
    Dim Storedpositions5 As String
    Dim Storedpositions6 As String
    Dim Storedpositions7 As String
    Dim Storedpositions8 As String
    Dim Storedpositions9 As String
    Dim Storedpositions10 As String
    Dim Storedpositions11 As String
    Dim Storedpositions12 As String
    Dim Storedpositions13 As String
    Dim Storedpositions14 As String
    Dim Storedpositions15 As String
    ''' <summary>
    ''' Fifteen roll-count slots, one per subject index, each independent of ClassSize.
    ''' </summary>
    Dim StoredNoonroll1 As String
    Dim StoredNoonroll2 As String
    Dim StoredNoonroll3 As String
    Dim StoredNoonroll4 As String
    Dim StoredNoonroll5 As String
    Dim StoredNoonroll6 As String
    Dim StoredNoonroll7 As String
    Dim StoredNoonroll8 As String
    Dim StoredNoonroll9 As String
    Dim StoredNoonroll10 As String
    Dim StoredNoonroll11 As String
    Dim StoredNoonroll12 As String
    Dim StoredNoonroll13 As String
    Dim StoredNoonroll14 As String
    Dim StoredNoonroll15 As String
    ''' <summary>
    ''' Attendance and the total it is counted against are two separate strings; no ratio or
    ''' percentage is computed from them.
    ''' </summary>
    Dim StoredAttendance As String
    Dim StoredOutOf As String
    Dim StoredConduct As String
    Dim StoredInterest As String
    Dim StoredTeacherRemark As String
    ''' <summary>
    ''' Read and written through the HeadMasterRemarks property, not through a property named after
    ''' the field.
    ''' </summary>
    Dim StoredHeadTeacher As String
    ''' <summary>
    ''' Stored as supplied, not averaged from the per-subject percentages.
    ''' </summary>
    Dim StoredAverageScore As String
    ''' <summary>
    ''' Photo bytes; the Pix property hands back this same array reference, so a caller that changes
    ''' the returned array changes what the object holds.
    ''' </summary>
    Dim StoredPix() As Byte
    ''' <summary>
    ''' Overall position, separate from StoredClassPosition and the per-subject positions; none of
    ''' them is computed from another.
    ''' </summary>
    Dim StoredPosition As String
    Dim StoredAttitude As String
    Dim StoredHouseMaster As String
    Dim StoredHouse As String
    Dim StoredProgramme As String
    ''' <summary>
    ''' Exposed by the lower-case classposition property.
    ''' </summary>
    Dim StoredClassPosition As String

    ''' <summary>
    ''' The first of the per-student descriptive properties; like every property in this class it is
    ''' a direct pass-through with no checks, so empty or Nothing values are accepted.
    ''' </summary>
    Public Property Attitude() As String
        Get
            Return StoredAttitude
        End Get
        Set(ByVal value As String)
            StoredAttitude = value
        End Set
    End Property

    Public Property HouseMaster() As String
        Get
            Return StoredHouseMaster
        End Get
        Set(ByVal value As String)
            StoredHouseMaster = value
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

    Public Property Programme() As String
        Get
            Return StoredProgramme
        End Get
        Set(ByVal value As String)
            StoredProgramme = value
        End Set
    End Property

    ''' <summary>
    ''' Independent of classposition and positions1 to positions15; setting one never changes the
    ''' others.
    ''' </summary>
    Public Property Position() As String
        Get
            Return StoredPosition
        End Get
        Set(ByVal value As String)
            StoredPosition = value
        End Set
    End Property


    ''' <summary>
    ''' Noonroll1 to Noonroll15 each read and write their own field of the same number; there is no
    ''' indexed access, so code that loops over slots must name each property.
    ''' </summary>
    Public Property Noonroll1() As String
        Get
            Return StoredNoonroll1
        End Get
        Set(ByVal value As String)
            StoredNoonroll1 = value
        End Set
    End Property

    Public Property Noonroll2() As String
        Get
            Return StoredNoonroll2
        End Get
        Set(ByVal value As String)
            StoredNoonroll2 = value
        End Set
    End Property

    Public Property Noonroll3() As String
        Get
            Return StoredNoonroll3
        End Get
        Set(ByVal value As String)
            StoredNoonroll3 = value
        End Set
    End Property

    Public Property Noonroll4() As String
        Get
            Return StoredNoonroll4
        End Get
        Set(ByVal value As String)
            StoredNoonroll4 = value
        End Set
    End Property

    Public Property Noonroll5() As String
        Get
            Return StoredNoonroll5
        End Get
        Set(ByVal value As String)
            StoredNoonroll5 = value
        End Set
    End Property

    Public Property Noonroll6() As String
        Get
            Return StoredNoonroll6
        End Get
        Set(ByVal value As String)
            StoredNoonroll6 = value
        End Set
    End Property

    Public Property Noonroll7() As String
        Get
            Return StoredNoonroll7
        End Get
        Set(ByVal value As String)
            StoredNoonroll7 = value
        End Set
    End Property

    Public Property Noonroll8() As String
        Get
            Return StoredNoonroll8
        End Get
        Set(ByVal value As String)
            StoredNoonroll8 = value
        End Set
    End Property

    Public Property Noonroll9() As String
        Get
            Return StoredNoonroll9
        End Get
        Set(ByVal value As String)
            StoredNoonroll9 = value
        End Set
    End Property

    Public Property Noonroll10() As String
        Get
            Return StoredNoonroll10
        End Get
        Set(ByVal value As String)
            StoredNoonroll10 = value
        End Set
    End Property

    Public Property Noonroll11() As String
        Get
            Return StoredNoonroll11
        End Get
        Set(ByVal value As String)
            StoredNoonroll11 = value
        End Set
    End Property

    Public Property Noonroll12() As String
        Get
            Return StoredNoonroll12
        End Get
        Set(ByVal value As String)
            StoredNoonroll12 = value
        End Set
    End Property

    Public Property Noonroll13() As String
        Get
            Return StoredNoonroll13
        End Get
        Set(ByVal value As String)
            StoredNoonroll13 = value
        End Set
    End Property

    Public Property Noonroll14() As String
        Get
            Return StoredNoonroll14
        End Get
        Set(ByVal value As String)
            StoredNoonroll14 = value
        End Set
    End Property

    Public Property Noonroll15() As String
        Get
            Return StoredNoonroll15
        End Get
        Set(ByVal value As String)
            StoredNoonroll15 = value
        End Set
    End Property


    ''' <summary>
    ''' Returns and stores the array reference itself without copying it, so the object and the
    ''' caller share one buffer; assigning Nothing clears the photo.
    ''' </summary>
    Public Property Pix() As Byte()
        Get
            Return StoredPix
        End Get
        Set(ByVal value As Byte())
            StoredPix = value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return StoredStudentFirstName
        End Get
        Set(ByVal value As String)
            StoredStudentFirstName = value
        End Set
    End Property

    ''' <summary>
    ''' Holds all middle names in one string, whatever their count.
    ''' </summary>
    Public Property MiddleName() As String
        Get
            Return StoredStudentMiddleNames
        End Get
        Set(ByVal value As String)
            StoredStudentMiddleNames = value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return StoredStudentLastName
        End Get
        Set(ByVal value As String)
            StoredStudentLastName = value
        End Set
    End Property

    ''' <summary>
    ''' SubjectName1 to SubjectName15 map one-to-one onto StoredSubject1 to StoredSubject15; filling
    ''' slot 3 but not slot 2 leaves a Nothing gap, which the class does not compact.
    ''' </summary>
    Public Property SubjectName1() As String
        Get
            Return StoredSubject1
        End Get
        Set(ByVal value As String)
            StoredSubject1 = value
        End Set
    End Property

    Public Property SubjectName2() As String
        Get
            Return StoredSubject2
        End Get
        Set(ByVal value As String)
            StoredSubject2 = value
        End Set
    End Property

    Public Property SubjectName3() As String
        Get
            Return StoredSubject3
        End Get
        Set(ByVal value As String)
            StoredSubject3 = value
        End Set
    End Property

    Public Property SubjectName4() As String
        Get
            Return StoredSubject4
        End Get
        Set(ByVal value As String)
            StoredSubject4 = value
        End Set
    End Property

    Public Property SubjectName5() As String
        Get
            Return StoredSubject5
        End Get
        Set(ByVal value As String)
            StoredSubject5 = value
        End Set
    End Property

    Public Property SubjectName6() As String
        Get
            Return StoredSubject6
        End Get
        Set(ByVal value As String)
            StoredSubject6 = value
        End Set
    End Property

    Public Property SubjectName7() As String
        Get
            Return StoredSubject7
        End Get
        Set(ByVal value As String)
            StoredSubject7 = value
        End Set
    End Property

    Public Property SubjectName8() As String
        Get
            Return StoredSubject8
        End Get
        Set(ByVal value As String)
            StoredSubject8 = value
        End Set
    End Property


    Public Property SubjectName9() As String
        Get
            Return StoredSubject9
        End Get
        Set(ByVal value As String)
            StoredSubject9 = value
        End Set
    End Property

    Public Property SubjectName10() As String
        Get
            Return StoredSubject10
        End Get
        Set(ByVal value As String)
            StoredSubject10 = value
        End Set
    End Property

    Public Property SubjectName11() As String
        Get
            Return StoredSubject11
        End Get
        Set(ByVal value As String)
            StoredSubject11 = value
        End Set
    End Property

    Public Property SubjectName12() As String
        Get
            Return StoredSubject12
        End Get
        Set(ByVal value As String)
            StoredSubject12 = value
        End Set
    End Property

    Public Property SubjectName13() As String
        Get
            Return StoredSubject13
        End Get
        Set(ByVal value As String)
            StoredSubject13 = value
        End Set
    End Property

    Public Property SubjectName14() As String
        Get
            Return StoredSubject14
        End Get
        Set(ByVal value As String)
            StoredSubject14 = value
        End Set
    End Property

    Public Property SubjectName15() As String
        Get
            Return StoredSubject15
        End Get
        Set(ByVal value As String)
            StoredSubject15 = value
        End Set
    End Property

    ''' <summary>
    ''' Totalclassscorepercentage1 to 15 pass text straight through; a value such as "45.5" is
    ''' stored and returned unchanged, and no parsing takes place here.
    ''' </summary>
    Public Property Totalclassscorepercentage1() As String
        Get
            Return StoredTotalclassscorepercentage1
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage1 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage2() As String
        Get
            Return StoredTotalclassscorepercentage2
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage2 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage3() As String
        Get
            Return StoredTotalclassscorepercentage3
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage3 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage4() As String
        Get
            Return StoredTotalclassscorepercentage4
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage4 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage5() As String
        Get
            Return StoredTotalclassscorepercentage5
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage5 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage6() As String
        Get
            Return StoredTotalclassscorepercentage6
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage6 = value
        End Set
    End Property


    Public Property Totalclassscorepercentage7() As String
        Get
            Return StoredTotalclassscorepercentage7
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage7 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage8() As String
        Get
            Return StoredTotalclassscorepercentage8
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage8 = value
        End Set
    End Property


    Public Property Totalclassscorepercentage9() As String
        Get
            Return StoredTotalclassscorepercentage9
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage9 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage10() As String
        Get
            Return StoredTotalclassscorepercentage10
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage10 = value
        End Set
    End Property


    Public Property Totalclassscorepercentage11() As String
        Get
            Return StoredTotalclassscorepercentage11
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage11 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage12() As String
        Get
            Return StoredTotalclassscorepercentage12
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage12 = value
        End Set
    End Property


    Public Property Totalclassscorepercentage13() As String
        Get
            Return StoredTotalclassscorepercentage13
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage13 = value
        End Set
    End Property

    Public Property Totalclassscorepercentage14() As String
        Get
            Return StoredTotalclassscorepercentage14
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage14 = value
        End Set
    End Property


    Public Property Totalclassscorepercentage15() As String
        Get
            Return StoredTotalclassscorepercentage15
        End Get
        Set(ByVal value As String)
            StoredTotalclassscorepercentage15 = value
        End Set
    End Property


    ''' <summary>
    ''' The end-of-term figures for slots 1 to 15 follow the same pattern, one field per slot with
    ''' no conversion.
    ''' </summary>
    Public Property endoftermscorepercentage1() As String
        Get
            Return Storedendoftermscorepercentage1
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage1 = value
        End Set
    End Property


    Public Property endoftermscorepercentage2() As String
        Get
            Return Storedendoftermscorepercentage2
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage2 = value
        End Set
    End Property


    Public Property endoftermscorepercentage3() As String
        Get
            Return Storedendoftermscorepercentage3
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage3 = value
        End Set
    End Property


    Public Property endoftermscorepercentage4() As String
        Get
            Return Storedendoftermscorepercentage4
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage4 = value
        End Set
    End Property


    Public Property endoftermscorepercentage5() As String
        Get
            Return Storedendoftermscorepercentage5
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage5 = value
        End Set
    End Property


    Public Property endoftermscorepercentage6() As String
        Get
            Return Storedendoftermscorepercentage6
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage6 = value
        End Set
    End Property


    Public Property endoftermscorepercentage7() As String
        Get
            Return Storedendoftermscorepercentage7
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage7 = value
        End Set
    End Property


    Public Property endoftermscorepercentage8() As String
        Get
            Return Storedendoftermscorepercentage8
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage8 = value
        End Set
    End Property


    Public Property endoftermscorepercentage9() As String
        Get
            Return Storedendoftermscorepercentage9
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage9 = value
        End Set
    End Property


    Public Property endoftermscorepercentage10() As String
        Get
            Return Storedendoftermscorepercentage10
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage10 = value
        End Set
    End Property


    Public Property endoftermscorepercentage11() As String
        Get
            Return Storedendoftermscorepercentage11
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage11 = value
        End Set
    End Property


    Public Property endoftermscorepercentage12() As String
        Get
            Return Storedendoftermscorepercentage12
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage12 = value
        End Set
    End Property


    Public Property endoftermscorepercentage13() As String
        Get
            Return Storedendoftermscorepercentage13
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage13 = value
        End Set
    End Property


    Public Property endoftermscorepercentage14() As String
        Get
            Return Storedendoftermscorepercentage14
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage14 = value
        End Set
    End Property


    Public Property endoftermscorepercentage15() As String
        Get
            Return Storedendoftermscorepercentage15
        End Get
        Set(ByVal value As String)
            Storedendoftermscorepercentage15 = value
        End Set
    End Property


    ''' <summary>
    ''' Overall totals for slots 1 to 15; a caller that wants them consistent with the class and
    ''' end-of-term figures must compute them before setting.
    ''' </summary>
    Public Property overalltotalpercentage1() As String
        Get
            Return Storedoveralltotalpercentage1
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage1 = value
        End Set
    End Property


    Public Property overalltotalpercentage2() As String
        Get
            Return Storedoveralltotalpercentage2
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage2 = value
        End Set
    End Property


    Public Property overalltotalpercentage3() As String
        Get
            Return Storedoveralltotalpercentage3
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage3 = value
        End Set
    End Property


    Public Property overalltotalpercentage4() As String
        Get
            Return Storedoveralltotalpercentage4
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage4 = value
        End Set
    End Property


    Public Property overalltotalpercentage5() As String
        Get
            Return Storedoveralltotalpercentage5
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage5 = value
        End Set
    End Property


    Public Property overalltotalpercentage6() As String
        Get
            Return Storedoveralltotalpercentage6
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage6 = value
        End Set
    End Property


    Public Property overalltotalpercentage7() As String
        Get
            Return Storedoveralltotalpercentage7
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage7 = value
        End Set
    End Property


    Public Property overalltotalpercentage8() As String
        Get
            Return Storedoveralltotalpercentage8
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage8 = value
        End Set
    End Property


    Public Property overalltotalpercentage9() As String
        Get
            Return Storedoveralltotalpercentage9
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage9 = value
        End Set
    End Property


    Public Property overalltotalpercentage10() As String
        Get
            Return Storedoveralltotalpercentage10
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage10 = value
        End Set
    End Property


    Public Property overalltotalpercentage11() As String
        Get
            Return Storedoveralltotalpercentage11
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage11 = value
        End Set
    End Property


    Public Property overalltotalpercentage12() As String
        Get
            Return Storedoveralltotalpercentage12
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage12 = value
        End Set
    End Property


    Public Property overalltotalpercentage13() As String
        Get
            Return Storedoveralltotalpercentage13
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage13 = value
        End Set
    End Property


    Public Property overalltotalpercentage14() As String
        Get
            Return Storedoveralltotalpercentage14
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage14 = value
        End Set
    End Property


    Public Property overalltotalpercentage15() As String
        Get
            Return Storedoveralltotalpercentage15
        End Get
        Set(ByVal value As String)
            Storedoveralltotalpercentage15 = value
        End Set
    End Property


    ''' <summary>
    ''' Grade1 to Grade15 store text per slot, paired only by number with the subject slots.
    ''' </summary>
    Public Property Grade1() As String
        Get
            Return StoredGrade1
        End Get
        Set(ByVal value As String)
            StoredGrade1 = value
        End Set
    End Property

    Public Property Grade2() As String
        Get
            Return StoredGrade2
        End Get
        Set(ByVal value As String)
            StoredGrade2 = value
        End Set
    End Property

    Public Property Grade3() As String
        Get
            Return StoredGrade3
        End Get
        Set(ByVal value As String)
            StoredGrade3 = value
        End Set
    End Property

    Public Property Grade4() As String
        Get
            Return StoredGrade4
        End Get
        Set(ByVal value As String)
            StoredGrade4 = value
        End Set
    End Property

    Public Property Grade5() As String
        Get
            Return StoredGrade5
        End Get
        Set(ByVal value As String)
            StoredGrade5 = value
        End Set
    End Property

    Public Property Grade6() As String
        Get
            Return StoredGrade6
        End Get
        Set(ByVal value As String)
            StoredGrade6 = value
        End Set
    End Property

    Public Property Grade7() As String
        Get
            Return StoredGrade7
        End Get
        Set(ByVal value As String)
            StoredGrade7 = value
        End Set
    End Property

    Public Property Grade8() As String
        Get
            Return StoredGrade8
        End Get
        Set(ByVal value As String)
            StoredGrade8 = value
        End Set
    End Property

    Public Property Grade9() As String
        Get
            Return StoredGrade9
        End Get
        Set(ByVal value As String)
            StoredGrade9 = value
        End Set
    End Property

    Public Property Grade10() As String
        Get
            Return StoredGrade10
        End Get
        Set(ByVal value As String)
            StoredGrade10 = value
        End Set
    End Property

    Public Property Grade11() As String
        Get
            Return StoredGrade11
        End Get
        Set(ByVal value As String)
            StoredGrade11 = value
        End Set
    End Property


    Public Property Grade12() As String
        Get
            Return StoredGrade12
        End Get
        Set(ByVal value As String)
            StoredGrade12 = value
        End Set
    End Property

    Public Property Grade13() As String
        Get
            Return StoredGrade13
        End Get
        Set(ByVal value As String)
            StoredGrade13 = value
        End Set
    End Property

    Public Property Grade14() As String
        Get
            Return StoredGrade14
        End Get
        Set(ByVal value As String)
            StoredGrade14 = value
        End Set
    End Property

    Public Property Grade15() As String
        Get
            Return StoredGrade15
        End Get
        Set(ByVal value As String)
            StoredGrade15 = value
        End Set
    End Property


    ''' <summary>
    ''' remark1 to remark15 hold free text per slot and accept any length, including empty.
    ''' </summary>
    Public Property remark1() As String
        Get
            Return Storedremark1
        End Get
        Set(ByVal value As String)
            Storedremark1 = value
        End Set
    End Property


    Public Property remark2() As String
        Get
            Return Storedremark2
        End Get
        Set(ByVal value As String)
            Storedremark2 = value
        End Set
    End Property


    Public Property remark3() As String
        Get
            Return Storedremark3
        End Get
        Set(ByVal value As String)
            Storedremark3 = value
        End Set
    End Property


    Public Property remark4() As String
        Get
            Return Storedremark4
        End Get
        Set(ByVal value As String)
            Storedremark4 = value
        End Set
    End Property


    Public Property remark5() As String
        Get
            Return Storedremark5
        End Get
        Set(ByVal value As String)
            Storedremark5 = value
        End Set
    End Property


    Public Property remark6() As String
        Get
            Return Storedremark6
        End Get
        Set(ByVal value As String)
            Storedremark6 = value
        End Set
    End Property


    Public Property remark7() As String
        Get
            Return Storedremark7
        End Get
        Set(ByVal value As String)
            Storedremark7 = value
        End Set
    End Property


    Public Property remark8() As String
        Get
            Return Storedremark8
        End Get
        Set(ByVal value As String)
            Storedremark8 = value
        End Set
    End Property


    Public Property remark9() As String
        Get
            Return Storedremark9
        End Get
        Set(ByVal value As String)
            Storedremark9 = value
        End Set
    End Property


    Public Property remark10() As String
        Get
            Return Storedremark10
        End Get
        Set(ByVal value As String)
            Storedremark10 = value
        End Set
    End Property


    Public Property remark11() As String
        Get
            Return Storedremark11
        End Get
        Set(ByVal value As String)
            Storedremark11 = value
        End Set
    End Property


    Public Property remark12() As String
        Get
            Return Storedremark12
        End Get
        Set(ByVal value As String)
            Storedremark12 = value
        End Set
    End Property


    Public Property remark13() As String
        Get
            Return Storedremark13
        End Get
        Set(ByVal value As String)
            Storedremark13 = value
        End Set
    End Property


    Public Property remark14() As String
        Get
            Return Storedremark14
        End Get
        Set(ByVal value As String)
            Storedremark14 = value
        End Set
    End Property


    Public Property remark15() As String
        Get
            Return Storedremark15
        End Get
        Set(ByVal value As String)
            Storedremark15 = value
        End Set
    End Property


    ''' <summary>
    ''' positions1 to positions15 pass text through unchanged, except positions7 and positions8.
    ''' </summary>
    Public Property positions1() As String
        Get
            Return Storedpositions1
        End Get
        Set(ByVal value As String)
            Storedpositions1 = value
        End Set
    End Property


    Public Property positions2() As String
        Get
            Return Storedpositions2
        End Get
        Set(ByVal value As String)
            Storedpositions2 = value
        End Set
    End Property


    Public Property positions3() As String
        Get
            Return Storedpositions3
        End Get
        Set(ByVal value As String)
            Storedpositions3 = value
        End Set
    End Property


    Public Property positions4() As String
        Get
            Return Storedpositions4
        End Get
        Set(ByVal value As String)
            Storedpositions4 = value
        End Set
    End Property


    Public Property positions5() As String
        Get
            Return Storedpositions5
        End Get
        Set(ByVal value As String)
            Storedpositions5 = value
        End Set
    End Property


    Public Property positions6() As String
        Get
            Return Storedpositions6
        End Get
        Set(ByVal value As String)
            Storedpositions6 = value
        End Set
    End Property


    ''' <summary>
    ''' Exposes Decimal over a String field, so every access converts: setting 3 stores the text
    ''' "3", and reading converts that text back to 3. Text placed in the field must parse as a
    ''' number for the get to succeed.
    ''' </summary>
    Public Property positions7() As Decimal
        Get
            Return Storedpositions7
        End Get
        Set(ByVal value As Decimal)
            Storedpositions7 = value
        End Set
    End Property


    ''' <summary>
    ''' Same Decimal-over-String conversion as positions7, so the field always holds the text form
    ''' of the last Decimal set.
    ''' </summary>
    Public Property positions8() As Decimal
        Get
            Return Storedpositions8
        End Get
        Set(ByVal value As Decimal)
            Storedpositions8 = value
        End Set
    End Property


    Public Property positions9() As String
        Get
            Return Storedpositions9
        End Get
        Set(ByVal value As String)
            Storedpositions9 = value
        End Set
    End Property


    Public Property positions10() As String
        Get
            Return Storedpositions10
        End Get
        Set(ByVal value As String)
            Storedpositions10 = value
        End Set
    End Property


    Public Property positions11() As String
        Get
            Return Storedpositions11
        End Get
        Set(ByVal value As String)
            Storedpositions11 = value
        End Set
    End Property


    Public Property positions12() As String
        Get
            Return Storedpositions12
        End Get
        Set(ByVal value As String)
            Storedpositions12 = value
        End Set
    End Property


    Public Property positions13() As String
        Get
            Return Storedpositions13
        End Get
        Set(ByVal value As String)
            Storedpositions13 = value
        End Set
    End Property


    Public Property positions14() As String
        Get
            Return Storedpositions14
        End Get
        Set(ByVal value As String)
            Storedpositions14 = value
        End Set
    End Property


    Public Property positions15() As String
        Get
            Return Storedpositions15
        End Get
        Set(ByVal value As String)
            Storedpositions15 = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so identifiers with leading zeros or letters are preserved; nothing checks
    ''' them for uniqueness.
    ''' </summary>
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property

    Public Property ClassName() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal value As String)
            StoredClassName = value
        End Set
    End Property


    ''' <summary>
    ''' String property over an Integer field: setting "30" stores 30 and reading returns "30". Text
    ''' that is not a whole number fails conversion when it is set, because the field cannot hold
    ''' it.
    ''' </summary>
    Public Property ClassSize() As String
        Get
            Return StoredClassSize
        End Get
        Set(ByVal value As String)
            StoredClassSize = value
        End Set
    End Property

    ''' <summary>
    ''' Term and AcademicYear are free text; no format or range is checked.
    ''' </summary>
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
    ''' Attendance is read together with OutOf, which holds the count it is measured against; both
    ''' are text.
    ''' </summary>
    Public Property Attendance() As String
        Get
            Return StoredAttendance
        End Get
        Set(ByVal value As String)
            StoredAttendance = value
        End Set
    End Property


    Public Property OutOf() As String
        Get
            Return StoredOutOf
        End Get
        Set(ByVal value As String)
            StoredOutOf = value
        End Set
    End Property


    Public Property Conduct() As String
        Get
            Return StoredConduct
        End Get
        Set(ByVal value As String)
            StoredConduct = value
        End Set
    End Property

    Public Property Interest() As String
        Get
            Return StoredInterest
        End Get
        Set(ByVal value As String)
            StoredInterest = value
        End Set
    End Property

    ''' <summary>
    ''' Maps onto StoredTeacherRemark; the singular field name and the plural property name refer to
    ''' the same value.
    ''' </summary>
    Public Property TeacherRemarks() As String
        Get
            Return StoredTeacherRemark
        End Get
        Set(ByVal value As String)
            StoredTeacherRemark = value
        End Set
    End Property

    ''' <summary>
    ''' Returns only what was set; it is not recomputed from the subject percentages.
    ''' </summary>
    Public Property AverageScore() As String
        Get
            Return StoredAverageScore
        End Get
        Set(ByVal value As String)
            StoredAverageScore = value
        End Set
    End Property

    ''' <summary>
    ''' The property name and its field name differ, but they hold the same value.
    ''' </summary>
    Public Property HeadMasterRemarks() As String
        Get
            Return StoredHeadTeacher
        End Get
        Set(ByVal value As String)
            StoredHeadTeacher = value
        End Set
    End Property


    ''' <summary>
    ''' Overall class position, held separately from Position.
    ''' </summary>
    Public Property classposition() As String
        Get
            Return StoredClassPosition
        End Get
        Set(ByVal value As String)
            StoredClassPosition = value
        End Set
    End Property


End Class

''' <summary>
''' One line of a sale or issue. Each property maps to one field and nothing is derived, so related
''' values such as the total must be set explicitly.
''' </summary>
Public Class ReportSchemaSale

    ''' <summary>
    ''' Short limits the quantity to -32768 through 32767; assigning a larger value fails before it
    ''' reaches this field.
    ''' </summary>
    Private StoredQuantity As Short
    Private StoredPrice As Decimal
    Private StoredDiscount As Decimal
    ''' <summary>
    ''' Not calculated from quantity, price and discount: with Qty 2, UnitPrice 5 and Discount 1,
    ''' TotalPrice stays 0 until the caller sets it.
    ''' </summary>
    Private StoredToTalPrice As Decimal
    Private StoredCustomer As String
    ''' <summary>
    ''' Integer receipt number; duplicates across objects are not prevented here.
    ''' </summary>
    Private StoredReceiptNo As Integer
    Private StoredItemName As String
    ''' <summary>
    ''' Defaults to the minimum Date value until DateIssued is set.
    ''' </summary>
    Private StoredIssuedDate As Date
    ''' <summary>
    ''' Name of whoever recorded the line, kept as free text.
    ''' </summary>
    Private StoredEnteredBy As String


    Public Property Qty() As Short
        Get
            Return StoredQuantity
        End Get
        Set(ByVal value As Short)
            StoredQuantity = value
        End Set
    End Property

    Public Property UnitPrice() As Decimal
        Get
            Return StoredPrice
        End Get
        Set(ByVal value As Decimal)
            StoredPrice = value
        End Set
    End Property

    Public Property Discount() As Decimal
        Get
            Return StoredDiscount
        End Get
        Set(ByVal value As Decimal)
            StoredDiscount = value
        End Set
    End Property

    Public Property TotalPrice() As Decimal
        Get
            Return StoredToTalPrice
        End Get
        Set(ByVal value As Decimal)
            StoredToTalPrice = value
        End Set
    End Property

    ''' <summary>
    ''' IssueTo is the public name for the customer field.
    ''' </summary>
    Public Property IssueTo() As String
        Get
            Return StoredCustomer
        End Get
        Set(ByVal value As String)
            StoredCustomer = value
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through; no sequence or uniqueness rule applies inside this class.
    ''' </summary>
    Public Property ReceiptNo() As Integer
        Get
            Return StoredReceiptNo
        End Get
        Set(ByVal value As Integer)
            StoredReceiptNo = value
        End Set
    End Property

    ''' <summary>
    ''' Article is the public name for the item-name field.
    ''' </summary>
    Public Property Article() As String
        Get
            Return StoredItemName
        End Get
        Set(ByVal value As String)
            StoredItemName = value
        End Set
    End Property

    ''' <summary>
    ''' Date carries the time of day as well, so any time part passed in is kept.
    ''' </summary>
    Public Property DateIssued() As Date
        Get
            Return StoredIssuedDate
        End Get
        Set(ByVal value As Date)
            StoredIssuedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with no checks.
    ''' </summary>
    Public Property EnteredBy() As String
        Get
            Return StoredEnteredBy
        End Get
        Set(ByVal value As String)
            StoredEnteredBy = value
        End Set
    End Property
End Class

''' <summary>
''' One band of a grading scale. All four fields are strings, while Grade, Lower_Range and
''' Upper_Range expose numeric types, so those values are converted on every get and set.
''' </summary>
Public Class ReportSchemaGradeSystem
    ''' <summary>
    ''' The numeric properties keep their values here as text, so these fields only ever hold the
    ''' text form of whatever number was last assigned.
    ''' </summary>
    Private StoredGrade As String
    Private StoredLowerRange As String
    Private StoredUpperRange As String
    Private StoredComment As String

    ''' <summary>
    ''' Short over a String field: setting 1 stores "1", and reading converts it back to 1.
    ''' </summary>
    Public Property Grade() As Short
        Get
            Return StoredGrade
        End Get
        Set(ByVal value As Short)
            StoredGrade = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal over a String field: setting 80 stores "80". Nothing here checks that Lower_Range is
    ''' at most Upper_Range or that bands do not overlap.
    ''' </summary>
    Public Property Lower_Range() As Decimal
        Get
            Return StoredLowerRange
        End Get
        Set(ByVal value As Decimal)
            StoredLowerRange = value
        End Set
    End Property

    ''' <summary>
    ''' Same conversion as Lower_Range; the band's upper limit is stored as text and returned as
    ''' Decimal.
    ''' </summary>
    Public Property Upper_Range() As Decimal
        Get
            Return StoredUpperRange
        End Get
        Set(ByVal value As Decimal)
            StoredUpperRange = value
        End Set
    End Property

    ''' <summary>
    ''' Plain text pass-through with no conversion.
    ''' </summary>
    Public Property Comment() As String
        Get
            Return StoredComment
        End Get
        Set(ByVal value As String)
            StoredComment = value
        End Set
    End Property
End Class
''' <summary>
''' One scholarship row: a student, the class and term it applies to, and the amount granted.
''' </summary>
Public Class ReportSchemaStudentOnScholarship

    ''' <summary>
    ''' A single name string, unlike the three-part name in the terminal report record; the caller
    ''' decides how it is composed.
    ''' </summary>
    Private StoredStudentName As String
    Private StoredStudentID As String
    Private StoredClassName As String
    ''' <summary>
    ''' Decimal keeps monetary amounts exact with no binary rounding; no sign or range rule is
    ''' applied.
    ''' </summary>
    Private StoredAmount As Decimal
    Private StoredTerm As String
    Private StoredAcademicYear As String

    ''' <summary>
    ''' Text pass-through, like the other identifying fields in this class.
    ''' </summary>
    Public Property StudentID() As String
        Get
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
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
    ''' Term and AcademicYear are free text and are not checked against each other.
    ''' </summary>
    Public Property Term() As String
        Get
            Return StoredTerm
        End Get
        Set(ByVal value As String)
            StoredTerm = value
        End Set
    End Property

    Public Property ClassName() As String
        Get
            Return StoredClassName
        End Get
        Set(ByVal value As String)
            StoredClassName = value
        End Set
    End Property

    ''' <summary>
    ''' Returns whatever amount was last set, zero if none.
    ''' </summary>
    Public Property Amount() As Decimal
        Get
            Return StoredAmount
        End Get
        Set(ByVal value As Decimal)
            StoredAmount = value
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

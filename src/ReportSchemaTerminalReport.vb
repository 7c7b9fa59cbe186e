' Holds one line of a student's term report: student, school and parent details, term and year,
' one subject's class, exam and total scores with grade, position and remark, attendance against
' its possible count, conduct, interest, teacher and head remarks, class size, overall and class
' positions, and an average. Every value, scores and positions included, is a String stored and
' returned unchanged, so no total, average or ranking is computed here.
Imports MySql.Data.MySqlClient

''' <summary>
''' An instance holds only one Subject and one set of scores, so a report covering several subjects
''' needs one instance per subject, each carrying the student and term fields again.
''' </summary>
Public Class ReportSchemaTerminalReport

    Private StoredStudentName As String
    Private StoredStudentID As String
    Private StoredStudentClass As String
    Private StoredSchoolName As String
    Private StoredAddresPhone As String
    Private StoredTerm As String
    Private StoredAcademicYear As String
    Private StoredSubject As String
    ''' <summary>
    ''' Scores are strings, so they sort and compare as text unless a caller converts them; for
    ''' example, the text 9 sorts after 10.
    ''' </summary>
    Private StoredClassScore As String
    ''' <summary>
    ''' StoredExamSource backs the exam score, exposed as ExamSource.
    ''' </summary>
    Private StoredExamSource As String
    ''' <summary>
    ''' The total is stored rather than computed from the class and exam scores, so a caller that
    ''' changes either score must also set TotalScore.
    ''' </summary>
    Private StoredTotalScore As String
    Private StoredGrade As String
    ''' <summary>
    ''' Position, OverallPosition and classposition are three independent strings; none is derived
    ''' from another or from the scores.
    ''' </summary>
    Private StoredPosition As String
    Private StoredRemark As String
    Private StoredParentName As String
    Private StoredPostalAddress As String
    Private StoredProgramme As String
    ''' <summary>
    ''' Attendance and OutOf are kept apart as text, so any ratio, such as 45 of 60 days, must be
    ''' formed by the caller.
    ''' </summary>
    Private StoredClassSize As String
    Private StoredAttendance As String
    Private StoredOutOf As String
    Private StoredConduct As String
    Private StoredInterest As String
    Private StoredTeacherRemark As String
    ''' <summary>
    ''' StoredHeadTeacher holds the text exposed as HeadMasterRemarks.
    ''' </summary>
    Private StoredHeadTeacher As String
    Private StoredOverAllPosition As String
    ''' <summary>
    ''' The average is stored text, not computed from TotalScore values.
    ''' </summary>
    Private StoredAverageScore As String
    Private StoredClassPosition As String

    Public Property StudentName() As String
        Get
            Return StoredStudentName
        End Get
        Set(ByVal value As String)
            StoredStudentName = value
        End Set
    End Property


    ''' <summary>
    ''' Stores whatever ranking text the caller supplies; no ranking logic lives in this class.
    ''' </summary>
    Public Property OverallPosition() As String
        Get
            Return StoredOverAllPosition
        End Get
        Set(ByVal value As String)
            StoredOverAllPosition = value
        End Set
    End Property

    Public Property AverageScore() As String
        Get
            Return StoredAverageScore
        End Get
        Set(ByVal value As String)
            StoredAverageScore = value
        End Set
    End Property
    'Student ID
    Public Property StudentID() As String
        Get
            ' StudentID is text, so identifiers with letters or leading zeros keep their form.
            Return StoredStudentID
        End Get
        Set(ByVal value As String)
            StoredStudentID = value
        End Set
    End Property

    'Student Class
    Public Property StudentClass() As String
        Get
            Return StoredStudentClass
        End Get
        Set(ByVal value As String)
            StoredStudentClass = value
        End Set
    End Property

    'School name
    Public Property SchoolName() As String
        Get
            ' School name and AddresPhone are school-level values carried on each instance.
            Return StoredSchoolName
        End Get
        Set(ByVal value As String)
            StoredSchoolName = value
        End Set
    End Property

    'Addres
    Public Property AddresPhone() As String
        Get
            Return StoredAddresPhone
        End Get
        Set(ByVal value As String)
            StoredAddresPhone = value
        End Set
    End Property

    'Term
    Public Property Term() As String
        Get
            ' Term and AcademicYear are free text, and nothing checks them against each other.
            Return StoredTerm
        End Get
        Set(ByVal value As String)
            StoredTerm = value
        End Set
    End Property

    'Academic Year
    Public Property AcademicYear() As String
        Get
            Return StoredAcademicYear
        End Get
        Set(ByVal value As String)
            StoredAcademicYear = value
        End Set
    End Property

    'Subject
    Public Property Subject() As String
        Get
            Return StoredSubject
        End Get
        Set(ByVal value As String)
            StoredSubject = value
        End Set
    End Property

    'Class Score
    Public Property ClassScore() As String
        Get
            ' ClassScore and ExamSource are independent strings; an empty or Nothing value passes
            ' through unchanged.
            Return StoredClassScore
        End Get
        Set(ByVal value As String)
            StoredClassScore = value
        End Set
    End Property

    'Exam Score
    Public Property ExamSource() As String
        Get
            Return StoredExamSource
        End Get
        Set(ByVal value As String)
            StoredExamSource = value
        End Set
    End Property

    'Total Score
    Public Property TotalScore() As String
        Get
            Return StoredTotalScore
        End Get
        Set(ByVal value As String)
            StoredTotalScore = value
        End Set
    End Property

    'Grade
    Public Property Grade() As String
        Get
            Return StoredRemark
        End Get
        Set(ByVal value As String)
            StoredRemark = value
        End Set
    End Property

    'Position
    Public Property Position() As String
        Get
            Return StoredPosition
        End Get
        Set(ByVal value As String)
            StoredPosition = value
        End Set
    End Property

    'Remark
    Public Property Remark() As String
        Get
            Return StoredGrade
        End Get
        Set(ByVal value As String)
            StoredGrade = value
        End Set
    End Property

    'Parent Name
    Public Property ParentName() As String
        Get
            ' ParentName is a single string, not linked to any parent record by ID.
            Return StoredParentName
        End Get
        Set(ByVal value As String)
            StoredParentName = value
        End Set
    End Property

    'Postal Address
    Public Property PostalAddress() As String
        Get
            Return StoredPostalAddress
        End Get
        Set(ByVal value As String)
            StoredPostalAddress = value
        End Set
    End Property

    'Programme
    Public Property Programme() As String
        Get
            Return StoredProgramme
        End Get
        Set(ByVal value As String)
            StoredProgramme = value
        End Set
    End Property

    'Class Size
    Public Property ClassSize() As String
        Get
            Return StoredClassSize
        End Get
        Set(ByVal value As String)
            StoredClassSize = value
        End Set
    End Property

    'Attendance
    Public Property Attendance() As String
        Get
            Return StoredAttendance
        End Get
        Set(ByVal value As String)
            StoredAttendance = value
        End Set
    End Property

    'OutOF
    Public Property OutOf() As String
        Get
            Return StoredOutOf
        End Get
        Set(ByVal value As String)
            StoredOutOf = value
        End Set
    End Property

    'Conduct
    Public Property Conduct() As String
        Get
            ' Conduct and Interest are free text with no fixed set of values.
            Return StoredConduct
        End Get
        Set(ByVal value As String)
            StoredConduct = value
        End Set
    End Property

    'Interest
    Public Property Interest() As String
        Get
            Return StoredInterest
        End Get
        Set(ByVal value As String)
            StoredInterest = value
        End Set
    End Property

    'Teacher's Remarks
    Public Property TeacherRemarks() As String
        Get
            ' Teacher and head remarks are stored as given, with no length limit imposed here.
            Return StoredTeacherRemark
        End Get
        Set(ByVal value As String)
            StoredTeacherRemark = value
        End Set
    End Property

    'Head master's Remarks
    Public Property HeadMasterRemarks() As String
        Get
            Return StoredHeadTeacher
        End Get
        Set(ByVal value As String)
            StoredHeadTeacher = value
        End Set
    End Property

    Public Property classposition() As String
        Get
            ' classposition is lowercase, but Visual Basic ignores case, so ClassPosition in
            ' calling code reaches this property.
            Return StoredClassPosition
        End Get
        Set(ByVal value As String)
            StoredClassPosition = value
        End Set
    End Property
End Class

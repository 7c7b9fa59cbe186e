Partial Module General

    Public Const UseDBVersion As Integer = 1

    Public Enum LookupMethods
        ByTitle = 1
        ByAuthor = 2
        BySubject = 3
        ByKeywordAny = 4
        ByKeywordAll = 5
        ByPublisher = 6
        BySeries = 7
        BySeriesID = 8
        ByBarcode = 9
        ByDatabaseID = 10
        ByAuthorID = 11
        BySubjectID = 12
        ByPublisherID = 13
    End Enum
#Region "Security"
    Public Enum LibrarySecurity
        AddStudents = 1
        EditStudents = 2
        ViewPastStudentInfo = 3
        FilterStudentInfo = 4
        AddStaff = 5
        EditStaffDetails = 6
        ManageGeneralLedger = 7
        ManageBilling = 8
        ViewFeePaymentStatus = 9
        ReceiveFees = 10
        ViewStudentLedger = 11
        ManageDailyCashBook = 12
        ManageIncomeExpenditure = 13
        AddExpenses = 14
        ViewExpenses = 15
        EditExpenses = 16
        ReceiveFeesPastStudents = 17
        BillIndividuals = 18
        ManageStudentReport = 19
        ManageClassReport = 20
        ViewBroadSheet = 21
        ViewCummulativeRecord = 22
        ManageCA = 23
        FindCA = 24
        ManageAcademicYear = 25
        ManageGradeSystem = 26
        ManageClass = 27
        ManageHouse = 28
        ManageSchoolDetails = 29
        ManagePercentage = 30
        ManageProgrammes = 31
        OtherStaffInfo = 32
        OtherStudentInfo = 33
        ManageSubjects = 34
        ManageUsers = 35
        ManageFeeSetup = 36
        ManageIDPrefix = 37
        ManageDepartment = 38
        ManageGroupActivity = 39
        ManageNationality = 40
        ManageExchangeRate = 41
        ManagePromotion = 42
        ManageBillNote = 43
        ManageUserConnectivity = 44
        SendSMS = 45
        AdministrativeTools = 46
        ManageAdministration = 47
        ManageSystemSetup = 48
        ManageAccounts = 49
        ManageFleet = 50
        ManageBookShop = 51
        ManageAcademics = 52
        ViewTermlyBill = 53
        ReceiveTransportationFee = 54
        ReceiveFeedingFee = 55
        ViewDailyCashBook = 56
        SMSArrearsToParents = 57
        ViweIncomeExpenditureSummary = 58
        PrintBill = 59
        ManageCreditType = 60
        ViewFeeSummary = 61
        ReceiveMonthlyFee = 62
        ManageScholarship = 63
        EnterOtherIncome = 64
        ManageExpenditure = 65
        SetupFeedingFeeWeeks = 66
        ReceiveFeedingFeeWeekly = 67
        FeedingFeeSetupWeekly = 68
        FeedingFeeSetupTermly = 69
        ReceiveFeedingTermly = 70
        ViewFeedingFeeLedger = 71
        viewFeedingFeeStatement = 72
        ManageTermlyTransportation = 73
        ManageWeeklyTransportation = 74
        ManageFleetDetails = 75
        ManageFleetSystemSetup = 76
    End Enum

    Public Const MaxLibrarySecurity As LibrarySecurity = LibrarySecurity.ManageFleetSystemSetup

#End Region

#Region "License File Code"

    Public Enum LicenseStatus
        ValidLicense = 0
        MissingLicenseFile
        CorruptLicenseFile
        InvalidSignature
        NotYetLicensed
        LicenseExpired
        VersionMismatch
    End Enum

    Public Structure LicenseFileDetail
        Dim Status As LicenseStatus
        Dim Licensee As String
        Dim LicenseDate As Date
        Dim ExpireDate As Date
        Dim CoveredVersion As String
        Dim SerialNumber As String
    End Structure
#End Region

    Public Const ProgramTitle As String = "ElneTec"
    Public Const NotAuthorizedMessage As String = "You are not authorized to perform this task."
    Public Const WillEndConnection As String = "The new connection will end the present one. Do you want to continue"
    Public Const DefaultLicenseFile As String = "LibraryLicense.lic"
    Public Const MatchPresent As Integer = 0
    Public Const MatchNone As Integer = 1

    Public ActiveID() As Integer

#Region "Important Objects"
    Public HyperplusDB As System.Data.SqlClient.SqlConnection
    Public HoldTransaction As System.Data.SqlClient.SqlTransaction
    Public TempFileLocation As String = System.IO.Path.GetTempPath & "TeltaLix"
#End Region

#Region "Global objects"

    ' Login details
    Public LoggedInUserID As Integer
    Public LoggedInUserName As String
    Public LoggedInGroupID As Integer

    ' System values

    Public DefaultItemLocation As Integer       ' Location by ServerLocation.ID
    Public SearchMatchLimit As Integer

    Public SecurityProfile(MaxLibrarySecurity) As Boolean

    Public MainHelpFile As String
    Public gblItemName As String
    Public MainAdminHelpFile As String

    Public FineGraceDays As Integer
    Public SchoolName As String
    Public SchoolLocation As String
    Public SchoolFax1 As String
    Public PRIMARY As String
    Public SchoolEmail As String
    Public SchoolWeb As String
    Public SchoolPostal As String
    Public SchoolTel1 As String
    Public ReceiptNumber As String
    Public SchoolMotto As String
    Public AmountInWords As String
    Public SHS As String
    Public JHS As String
    Public CurrentAcademicYear As String
    Public CurrentTerm As String
    Public CurrentParentID As Integer
    Public CurrentStartDate As Date
    Public CurrentEndDate As Date
    Public TermStartDate As Date
    Public TermEndDate As Date
    Public CurrentStaffID As Integer = "0"
    Public CurrentStudentID As String = "0"
    '---
    Public BeginPeriod As Date
    Public EndPeriod As Date
    Public Printx As Integer
    Public Percentage1 As Integer
    Public Percentage2 As Integer
    Public Theme As Color = Color.Orange
    Public Stage As String
#End Region

End Module

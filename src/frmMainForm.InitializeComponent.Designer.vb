Partial Class frmMainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainForm))
        Me.MainMenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsersConnectivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDisconnectUser = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreference = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrinterSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.SmsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddStudent = New System.Windows.Forms.ToolStripMenuItem()
        Me.StudentInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditStudentInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewStudentsPast = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAllStudentReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintClassList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentPop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndividualAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStaff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddStaff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditStaffInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStaffList = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMgtStaffAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndividualStaffAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAccountSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGeneralAccounts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthlyBill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInvoice = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveFeedingFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveTransportFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRetrieveReceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentGL = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDailyCashBook = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIncomeExpenditure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIncomeExpenSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpenditure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpenditureAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewExpenditure = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditExpense = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveFeesOldStudents = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintBills = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTermlyBill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintMonthlyBill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreditType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillIndividual = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeSummary = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpectedBreakDown = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveMonthlyFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthlyPaymentHistory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthlyStudentLedger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScholarship = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOtherIncome = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAcademics = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClassReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBroadSheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCummulative = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPastStudentCA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFindCA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrintReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.frmPastStudentReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAddModifyConduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTeacherRemark = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuComm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPSED = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtCreativity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMathDev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKUW = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEnglishLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaths = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuScience = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTechnology = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPSHE = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRME = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSocialStudies = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFrench = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGhanaLanguage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSocialPersonalDev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLearningDevelopment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPhysicalEducationRecActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProgressReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadinessAndWorkHabitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathAndReasoningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhysicalDevelopmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrossMotorSkillsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineMotorSkillsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageDevelopementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NurseryUpperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialEmotionalDevelopmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadinessWorkHabitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathReasoningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhysicalDevelopementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineMotorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageDevelopmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KG1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadinessAndWorkHabitsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhysicalDevelopmentToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrossMotorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineMotorSkillsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprehensionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumeracyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhonicsphonologicalAwarenessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScienceAndNatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DayAndNightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WritingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KG2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadinessAndWorkHabitsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhysicalDevelopmentToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineMotorSkillsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprehensionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConceptOfPrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhonicsphonologicalAwarenessToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathematicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WritingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrimaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WritingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpeakingListeningSkillsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ScienceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OtherSubjectAreasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwimmingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PianoLessonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForeignLanguageFrenchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BehaviourAffectingAllLearningToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreKGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadinessAndWorkHabitsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrossMotorSkillsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FineMotorSkillsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ComprehensionToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MathematicsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NamesAllTheExternalBodyPartsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProgressReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintProgressReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SMSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSMS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSMSConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMessageStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCreditStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSMSArrears = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportFeedingFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingWeekly = New System.Windows.Forms.ToolStripMenuItem()
        Me.munFeedingTermly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReportTransportFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.munTransportWeekly = New System.Windows.Forms.ToolStripMenuItem()
        Me.munTransportTermly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentScholarship = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeding = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingWeeks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingFeeSetupWeekly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveFeedingFeeWeekly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingFeeSetupTermly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveFeedingFeeTermly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingLedger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingStatement = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFleet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTermlyTransportation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLocationBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBusFeeSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiveBusFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLedger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeStatement = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBusRunningCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdustFeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeeklyDailyTransport = New System.Windows.Forms.ToolStripMenuItem()
        Me.WeeksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransportFeeSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiveBusFeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFleetManagment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInsurance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVehicleMaint = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFuelAllocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMileage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDowntime = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRunningCost = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHireBus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFleetSystemSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBodyType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVehicleMake = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVehicles = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncludeOnBillToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResidentialAreaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBookshop = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewOrde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModifyOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShippmentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIssueItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesReturn = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceivedItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIssuedItems = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCurrentStock = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProductDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProductList = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIndustry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemCategory = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuItemType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUOM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSuppliers = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustProductIDToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLibrary = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewBooksByToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ISBNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PublisherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReturnBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LendBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BookOverdueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BooksBorrowedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdministration = New System.Windows.Forms.ToolStripMenuItem()
        Me.InventoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaptureSignatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LettersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdmissionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FeeReminderToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToParentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSystemSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTerminalReportType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdminTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteBill = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdateDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMoveCA = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdjustClassSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdjustStudentID = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdjustStaffID = New System.Windows.Forms.ToolStripMenuItem()
        Me.stClassManually = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeTermAcademic = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNoClass = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdateClassInCA = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearStudentBillAndFeesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdjustReceipt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdjustProductIDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAcademicYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGradeSystem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClassForm = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHouses = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAttendance = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConduct = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuInterest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemarks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAttitude = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewSHS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNewJHS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLegacy = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeadTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHeadMaster = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHeadMistress = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSchoolDetails = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPercentage = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuProgram = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStaffInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuModifyStudentID = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSubjects = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMedicalInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReceiptDescription = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSysUsers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFees = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTermly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMonthly = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeeNames = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFeedingFeeSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransportFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWeeks = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResidentialArea = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStudentIDPrefix = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDepartment = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGroupActivity = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNationality = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExchangeRate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPromote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPromoteCriteria = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPromoteStu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBillNote = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuReOpening = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExpenseType = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuDeleteBillFee = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdmissionYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetFont = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIncomeType = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuActivationCode = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOnlineHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbAddStaff = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddStudent = New System.Windows.Forms.ToolStripButton()
        Me.tsbStudent = New System.Windows.Forms.ToolStripButton()
        Me.tsbStaffInfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbAllStudents = New System.Windows.Forms.ToolStripButton()
        Me.tsbPastStudent = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReport = New System.Windows.Forms.ToolStripButton()
        Me.tsbCA = New System.Windows.Forms.ToolStripButton()
        Me.tsbCummulative = New System.Windows.Forms.ToolStripButton()
        Me.tsbFindCA = New System.Windows.Forms.ToolStripButton()
        Me.tsbClassReport = New System.Windows.Forms.ToolStripButton()
        Me.tsbBoardSheet = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDailyCash = New System.Windows.Forms.ToolStripButton()
        Me.tsbBill = New System.Windows.Forms.ToolStripButton()
        Me.tsbEditExpenditure = New System.Windows.Forms.ToolStripButton()
        Me.tsbGeneralLedger = New System.Windows.Forms.ToolStripButton()
        Me.tsbStudentLedger = New System.Windows.Forms.ToolStripButton()
        Me.tsbExpenses = New System.Windows.Forms.ToolStripButton()
        Me.tsbReceipt = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAcademicYear = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddExpenses = New System.Windows.Forms.ToolStripButton()
        Me.tsbAddClass = New System.Windows.Forms.ToolStripButton()
        Me.tsbColor = New System.Windows.Forms.ToolStripButton()
        Me.tsbProgrammes = New System.Windows.Forms.ToolStripButton()
        Me.tsbDepartments = New System.Windows.Forms.ToolStripButton()
        Me.tsbExchangeRate = New System.Windows.Forms.ToolStripButton()
        Me.tsbFeeSetup = New System.Windows.Forms.ToolStripButton()
        Me.tsbGradeSystem = New System.Windows.Forms.ToolStripButton()
        Me.tsbGroupActivity = New System.Windows.Forms.ToolStripButton()
        Me.tsbHouses = New System.Windows.Forms.ToolStripButton()
        Me.tsbNationality = New System.Windows.Forms.ToolStripButton()
        Me.tsbOtherStaffInfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbOtherStudentInfo = New System.Windows.Forms.ToolStripButton()
        Me.tsbPercentage = New System.Windows.Forms.ToolStripButton()
        Me.tsbSchoolDetails = New System.Windows.Forms.ToolStripButton()
        Me.tsbSubject = New System.Windows.Forms.ToolStripButton()
        Me.tsbSMS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.lblTeacherRemark = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.mnuHeadSignature = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainMenuStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenuStrip
        '
        Me.MainMenuStrip.BackColor = System.Drawing.Color.DarkOrange
        Me.MainMenuStrip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.MainMenuStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MainMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuStudent, Me.mnuStaff, Me.mnuAccountSetup, Me.mnuAcademics, Me.SMSToolStripMenuItem1, Me.mnuReport, Me.mnuFeeding, Me.mnuFleet, Me.mnuBookshop, Me.mnuLibrary, Me.mnuAdministration, Me.mnuSystemSetup, Me.HelpToolStripMenuItem})
        Me.MainMenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MainMenuStrip.Name = "MainMenuStrip"
        Me.MainMenuStrip.Size = New System.Drawing.Size(985, 24)
        Me.MainMenuStrip.TabIndex = 0
        Me.MainMenuStrip.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUsersConnectivity, Me.mnuPreference, Me.mnuExit, Me.SmsToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(39, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuUsersConnectivity
        '
        Me.mnuUsersConnectivity.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSystemUsers, Me.mnuDisconnectUser})
        Me.mnuUsersConnectivity.Image = CType(resources.GetObject("mnuUsersConnectivity.Image"), System.Drawing.Image)
        Me.mnuUsersConnectivity.Name = "mnuUsersConnectivity"
        Me.mnuUsersConnectivity.Size = New System.Drawing.Size(184, 26)
        Me.mnuUsersConnectivity.Text = "User"
        Me.mnuUsersConnectivity.Visible = False
        '
        'mnuSystemUsers
        '
        Me.mnuSystemUsers.Name = "mnuSystemUsers"
        Me.mnuSystemUsers.Size = New System.Drawing.Size(176, 22)
        Me.mnuSystemUsers.Text = "System Users ..."
        '
        'mnuDisconnectUser
        '
        Me.mnuDisconnectUser.Name = "mnuDisconnectUser"
        Me.mnuDisconnectUser.Size = New System.Drawing.Size(176, 22)
        Me.mnuDisconnectUser.Text = "Disconnect User ..."
        '
        'mnuPreference
        '
        Me.mnuPreference.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrinterSettings, Me.mnuReportSettings, Me.mnuColor})
        Me.mnuPreference.Name = "mnuPreference"
        Me.mnuPreference.Size = New System.Drawing.Size(184, 26)
        Me.mnuPreference.Text = "Preference"
        '
        'mnuPrinterSettings
        '
        Me.mnuPrinterSettings.Name = "mnuPrinterSettings"
        Me.mnuPrinterSettings.Size = New System.Drawing.Size(158, 22)
        Me.mnuPrinterSettings.Text = "Printer Settings"
        Me.mnuPrinterSettings.Visible = False
        '
        'mnuReportSettings
        '
        Me.mnuReportSettings.Name = "mnuReportSettings"
        Me.mnuReportSettings.Size = New System.Drawing.Size(158, 22)
        Me.mnuReportSettings.Text = "Report Settings"
        Me.mnuReportSettings.Visible = False
        '
        'mnuColor
        '
        Me.mnuColor.Name = "mnuColor"
        Me.mnuColor.Size = New System.Drawing.Size(158, 22)
        Me.mnuColor.Text = "Color"
        '
        'mnuExit
        '
        Me.mnuExit.Image = CType(resources.GetObject("mnuExit.Image"), System.Drawing.Image)
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(184, 26)
        Me.mnuExit.Text = "E&xit"
        '
        'SmsToolStripMenuItem
        '
        Me.SmsToolStripMenuItem.Image = CType(resources.GetObject("SmsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SmsToolStripMenuItem.Name = "SmsToolStripMenuItem"
        Me.SmsToolStripMenuItem.Size = New System.Drawing.Size(184, 26)
        Me.SmsToolStripMenuItem.Text = "sms"
        '
        'mnuStudent
        '
        Me.mnuStudent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddStudent, Me.StudentInfoToolStripMenuItem, Me.mnuAllStudentReport, Me.mnuPrintClassList, Me.mnuStudentPop, Me.mnuStudentAttendance, Me.mnuIndividualAttendance})
        Me.mnuStudent.Name = "mnuStudent"
        Me.mnuStudent.Size = New System.Drawing.Size(67, 20)
        Me.mnuStudent.Text = "Students"
        '
        'mnuAddStudent
        '
        Me.mnuAddStudent.Image = CType(resources.GetObject("mnuAddStudent.Image"), System.Drawing.Image)
        Me.mnuAddStudent.Name = "mnuAddStudent"
        Me.mnuAddStudent.Size = New System.Drawing.Size(194, 26)
        Me.mnuAddStudent.Text = "Add Student"
        '
        'StudentInfoToolStripMenuItem
        '
        Me.StudentInfoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEditStudentInfo, Me.ViewStudentsPast})
        Me.StudentInfoToolStripMenuItem.Image = CType(resources.GetObject("StudentInfoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StudentInfoToolStripMenuItem.Name = "StudentInfoToolStripMenuItem"
        Me.StudentInfoToolStripMenuItem.Size = New System.Drawing.Size(194, 26)
        Me.StudentInfoToolStripMenuItem.Text = "Student Info..."
        '
        'mnuEditStudentInfo
        '
        Me.mnuEditStudentInfo.Image = CType(resources.GetObject("mnuEditStudentInfo.Image"), System.Drawing.Image)
        Me.mnuEditStudentInfo.Name = "mnuEditStudentInfo"
        Me.mnuEditStudentInfo.Size = New System.Drawing.Size(169, 26)
        Me.mnuEditStudentInfo.Text = "Current Students"
        '
        'ViewStudentsPast
        '
        Me.ViewStudentsPast.Image = CType(resources.GetObject("ViewStudentsPast.Image"), System.Drawing.Image)
        Me.ViewStudentsPast.Name = "ViewStudentsPast"
        Me.ViewStudentsPast.Size = New System.Drawing.Size(169, 26)
        Me.ViewStudentsPast.Text = "Past Students"
        '
        'mnuAllStudentReport
        '
        Me.mnuAllStudentReport.Image = CType(resources.GetObject("mnuAllStudentReport.Image"), System.Drawing.Image)
        Me.mnuAllStudentReport.Name = "mnuAllStudentReport"
        Me.mnuAllStudentReport.Size = New System.Drawing.Size(194, 26)
        Me.mnuAllStudentReport.Text = "All Student Details"
        '
        'mnuPrintClassList
        '
        Me.mnuPrintClassList.Name = "mnuPrintClassList"
        Me.mnuPrintClassList.Size = New System.Drawing.Size(194, 26)
        Me.mnuPrintClassList.Text = "Print Class List"
        '
        'mnuStudentPop
        '
        Me.mnuStudentPop.Name = "mnuStudentPop"
        Me.mnuStudentPop.Size = New System.Drawing.Size(194, 26)
        Me.mnuStudentPop.Text = "Student Population"
        '
        'mnuStudentAttendance
        '
        Me.mnuStudentAttendance.Name = "mnuStudentAttendance"
        Me.mnuStudentAttendance.Size = New System.Drawing.Size(194, 26)
        Me.mnuStudentAttendance.Text = "Manage Attendance"
        Me.mnuStudentAttendance.Visible = False
        '
        'mnuIndividualAttendance
        '
        Me.mnuIndividualAttendance.Name = "mnuIndividualAttendance"
        Me.mnuIndividualAttendance.Size = New System.Drawing.Size(194, 26)
        Me.mnuIndividualAttendance.Text = "Individual Attendance"
        Me.mnuIndividualAttendance.Visible = False
        '
        'mnuStaff
        '
        Me.mnuStaff.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAddStaff, Me.mnuEditStaffInfo, Me.mnuStaffList, Me.mnuMgtStaffAttendance, Me.mnuIndividualStaffAttendance})
        Me.mnuStaff.Name = "mnuStaff"
        Me.mnuStaff.Size = New System.Drawing.Size(43, 20)
        Me.mnuStaff.Text = "Staff"
        '
        'mnuAddStaff
        '
        Me.mnuAddStaff.Image = CType(resources.GetObject("mnuAddStaff.Image"), System.Drawing.Image)
        Me.mnuAddStaff.Name = "mnuAddStaff"
        Me.mnuAddStaff.Size = New System.Drawing.Size(194, 26)
        Me.mnuAddStaff.Text = "Add Staff"
        '
        'mnuEditStaffInfo
        '
        Me.mnuEditStaffInfo.Image = CType(resources.GetObject("mnuEditStaffInfo.Image"), System.Drawing.Image)
        Me.mnuEditStaffInfo.Name = "mnuEditStaffInfo"
        Me.mnuEditStaffInfo.Size = New System.Drawing.Size(194, 26)
        Me.mnuEditStaffInfo.Text = "Staff Info..."
        '
        'mnuStaffList
        '
        Me.mnuStaffList.Name = "mnuStaffList"
        Me.mnuStaffList.Size = New System.Drawing.Size(194, 26)
        Me.mnuStaffList.Text = "Staff List"
        '
        'mnuMgtStaffAttendance
        '
        Me.mnuMgtStaffAttendance.Name = "mnuMgtStaffAttendance"
        Me.mnuMgtStaffAttendance.Size = New System.Drawing.Size(194, 26)
        Me.mnuMgtStaffAttendance.Text = "Manage Attendance"
        Me.mnuMgtStaffAttendance.Visible = False
        '
        'mnuIndividualStaffAttendance
        '
        Me.mnuIndividualStaffAttendance.Name = "mnuIndividualStaffAttendance"
        Me.mnuIndividualStaffAttendance.Size = New System.Drawing.Size(194, 26)
        Me.mnuIndividualStaffAttendance.Text = "Individual Attendance"
        Me.mnuIndividualStaffAttendance.Visible = False
        '
        'mnuAccountSetup
        '
        Me.mnuAccountSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGeneralAccounts, Me.mnuBill, Me.mnuMonthlyBill, Me.mnuFeeStatus, Me.mnuInvoice, Me.mnuReceipt, Me.mnuReceiveFeedingFee, Me.mnuReceiveTransportFee, Me.mnuRetrieveReceipt, Me.mnuStudentGL, Me.mnuDailyCashBook, Me.CashBookToolStripMenuItem, Me.mnuIncomeExpenditure, Me.mnuIncomeExpenSummary, Me.mnuExpenditure, Me.mnuReceiveFeesOldStudents, Me.mnuPrintBills, Me.mnuCreditType, Me.mnuBillIndividual, Me.mnuFeeSummary, Me.mnuExpectedBreakDown, Me.mnuReceiveMonthlyFee, Me.mnuMonthlyPaymentHistory, Me.mnuMonthlyStudentLedger, Me.mnuScholarship, Me.mnuOtherIncome})
        Me.mnuAccountSetup.Name = "mnuAccountSetup"
        Me.mnuAccountSetup.Size = New System.Drawing.Size(68, 20)
        Me.mnuAccountSetup.Text = "Accounts"
        '
        'mnuGeneralAccounts
        '
        Me.mnuGeneralAccounts.Image = CType(resources.GetObject("mnuGeneralAccounts.Image"), System.Drawing.Image)
        Me.mnuGeneralAccounts.Name = "mnuGeneralAccounts"
        Me.mnuGeneralAccounts.Size = New System.Drawing.Size(244, 26)
        Me.mnuGeneralAccounts.Text = "General Ledger"
        Me.mnuGeneralAccounts.Visible = False
        '
        'mnuBill
        '
        Me.mnuBill.Image = CType(resources.GetObject("mnuBill.Image"), System.Drawing.Image)
        Me.mnuBill.Name = "mnuBill"
        Me.mnuBill.Size = New System.Drawing.Size(244, 26)
        Me.mnuBill.Text = "Termly Bill"
        '
        'mnuMonthlyBill
        '
        Me.mnuMonthlyBill.Name = "mnuMonthlyBill"
        Me.mnuMonthlyBill.Size = New System.Drawing.Size(244, 26)
        Me.mnuMonthlyBill.Text = "Monthly Bill"
        Me.mnuMonthlyBill.Visible = False
        '
        'mnuFeeStatus
        '
        Me.mnuFeeStatus.Image = CType(resources.GetObject("mnuFeeStatus.Image"), System.Drawing.Image)
        Me.mnuFeeStatus.Name = "mnuFeeStatus"
        Me.mnuFeeStatus.Size = New System.Drawing.Size(244, 26)
        Me.mnuFeeStatus.Text = "Fee Payment Status"
        '
        'mnuInvoice
        '
        Me.mnuInvoice.Name = "mnuInvoice"
        Me.mnuInvoice.Size = New System.Drawing.Size(244, 26)
        Me.mnuInvoice.Text = "Invoice"
        Me.mnuInvoice.Visible = False
        '
        'mnuReceipt
        '
        Me.mnuReceipt.Image = CType(resources.GetObject("mnuReceipt.Image"), System.Drawing.Image)
        Me.mnuReceipt.Name = "mnuReceipt"
        Me.mnuReceipt.Size = New System.Drawing.Size(244, 26)
        Me.mnuReceipt.Text = "Receive Fees"
        '
        'mnuReceiveFeedingFee
        '
        Me.mnuReceiveFeedingFee.Name = "mnuReceiveFeedingFee"
        Me.mnuReceiveFeedingFee.Size = New System.Drawing.Size(244, 26)
        Me.mnuReceiveFeedingFee.Text = "Receive Feeding Fee"
        '
        'mnuReceiveTransportFee
        '
        Me.mnuReceiveTransportFee.Image = CType(resources.GetObject("mnuReceiveTransportFee.Image"), System.Drawing.Image)
        Me.mnuReceiveTransportFee.Name = "mnuReceiveTransportFee"
        Me.mnuReceiveTransportFee.Size = New System.Drawing.Size(244, 26)
        Me.mnuReceiveTransportFee.Text = "Receive Transportation Fee"
        '
        'mnuRetrieveReceipt
        '
        Me.mnuRetrieveReceipt.Image = CType(resources.GetObject("mnuRetrieveReceipt.Image"), System.Drawing.Image)
        Me.mnuRetrieveReceipt.Name = "mnuRetrieveReceipt"
        Me.mnuRetrieveReceipt.Size = New System.Drawing.Size(244, 26)
        Me.mnuRetrieveReceipt.Text = "Retrieve/Correct Receipt"
        Me.mnuRetrieveReceipt.Visible = False
        '
        'mnuStudentGL
        '
        Me.mnuStudentGL.Image = CType(resources.GetObject("mnuStudentGL.Image"), System.Drawing.Image)
        Me.mnuStudentGL.Name = "mnuStudentGL"
        Me.mnuStudentGL.Size = New System.Drawing.Size(244, 26)
        Me.mnuStudentGL.Text = "Student Ledger"
        '
        'mnuDailyCashBook
        '
        Me.mnuDailyCashBook.Image = CType(resources.GetObject("mnuDailyCashBook.Image"), System.Drawing.Image)
        Me.mnuDailyCashBook.Name = "mnuDailyCashBook"
        Me.mnuDailyCashBook.Size = New System.Drawing.Size(244, 26)
        Me.mnuDailyCashBook.Text = "Daily Cash Book"
        '
        'CashBookToolStripMenuItem
        '
        Me.CashBookToolStripMenuItem.Name = "CashBookToolStripMenuItem"
        Me.CashBookToolStripMenuItem.Size = New System.Drawing.Size(244, 26)
        Me.CashBookToolStripMenuItem.Text = "SMS Arrear to Parents"
        '
        'mnuIncomeExpenditure
        '
        Me.mnuIncomeExpenditure.Image = CType(resources.GetObject("mnuIncomeExpenditure.Image"), System.Drawing.Image)
        Me.mnuIncomeExpenditure.Name = "mnuIncomeExpenditure"
        Me.mnuIncomeExpenditure.Size = New System.Drawing.Size(244, 26)
        Me.mnuIncomeExpenditure.Text = "Income and Expenditure"
        '
        'mnuIncomeExpenSummary
        '
        Me.mnuIncomeExpenSummary.Name = "mnuIncomeExpenSummary"
        Me.mnuIncomeExpenSummary.Size = New System.Drawing.Size(244, 26)
        Me.mnuIncomeExpenSummary.Text = "Income Expenditure Summary"
        '
        'mnuExpenditure
        '
        Me.mnuExpenditure.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExpenditureAdd, Me.mnuViewExpenditure, Me.mnuEditExpense})
        Me.mnuExpenditure.Image = CType(resources.GetObject("mnuExpenditure.Image"), System.Drawing.Image)
        Me.mnuExpenditure.Name = "mnuExpenditure"
        Me.mnuExpenditure.Size = New System.Drawing.Size(244, 26)
        Me.mnuExpenditure.Text = "Expenditure"
        '
        'mnuExpenditureAdd
        '
        Me.mnuExpenditureAdd.Image = CType(resources.GetObject("mnuExpenditureAdd.Image"), System.Drawing.Image)
        Me.mnuExpenditureAdd.Name = "mnuExpenditureAdd"
        Me.mnuExpenditureAdd.Size = New System.Drawing.Size(189, 26)
        Me.mnuExpenditureAdd.Text = "Add/Modify Expense"
        '
        'mnuViewExpenditure
        '
        Me.mnuViewExpenditure.Image = CType(resources.GetObject("mnuViewExpenditure.Image"), System.Drawing.Image)
        Me.mnuViewExpenditure.Name = "mnuViewExpenditure"
        Me.mnuViewExpenditure.Size = New System.Drawing.Size(189, 26)
        Me.mnuViewExpenditure.Text = "View Expense"
        '
        'mnuEditExpense
        '
        Me.mnuEditExpense.Image = CType(resources.GetObject("mnuEditExpense.Image"), System.Drawing.Image)
        Me.mnuEditExpense.Name = "mnuEditExpense"
        Me.mnuEditExpense.Size = New System.Drawing.Size(189, 26)
        Me.mnuEditExpense.Text = "Edit Expense"
        Me.mnuEditExpense.Visible = False
        '
        'mnuReceiveFeesOldStudents
        '
        Me.mnuReceiveFeesOldStudents.Name = "mnuReceiveFeesOldStudents"
        Me.mnuReceiveFeesOldStudents.Size = New System.Drawing.Size(244, 26)
        Me.mnuReceiveFeesOldStudents.Text = "Receive Fees (Old Students)"
        Me.mnuReceiveFeesOldStudents.Visible = False
        '
        'mnuPrintBills
        '
        Me.mnuPrintBills.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTermlyBill, Me.mnuPrintMonthlyBill})
        Me.mnuPrintBills.Image = CType(resources.GetObject("mnuPrintBills.Image"), System.Drawing.Image)
        Me.mnuPrintBills.Name = "mnuPrintBills"
        Me.mnuPrintBills.Size = New System.Drawing.Size(244, 26)
        Me.mnuPrintBills.Text = "Print Bills"
        '
        'mnuTermlyBill
        '
        Me.mnuTermlyBill.Name = "mnuTermlyBill"
        Me.mnuTermlyBill.Size = New System.Drawing.Size(137, 22)
        Me.mnuTermlyBill.Text = "Termly Bill"
        '
        'mnuPrintMonthlyBill
        '
        Me.mnuPrintMonthlyBill.Name = "mnuPrintMonthlyBill"
        Me.mnuPrintMonthlyBill.Size = New System.Drawing.Size(137, 22)
        Me.mnuPrintMonthlyBill.Text = "Monthly Bill"
        '
        'mnuCreditType
        '
        Me.mnuCreditType.Name = "mnuCreditType"
        Me.mnuCreditType.Size = New System.Drawing.Size(244, 26)
        Me.mnuCreditType.Text = "Credit Type"
        '
        'mnuBillIndividual
        '
        Me.mnuBillIndividual.Name = "mnuBillIndividual"
        Me.mnuBillIndividual.Size = New System.Drawing.Size(244, 26)
        Me.mnuBillIndividual.Text = "Bill Individual Student"
        '
        'mnuFeeSummary
        '
        Me.mnuFeeSummary.Name = "mnuFeeSummary"
        Me.mnuFeeSummary.Size = New System.Drawing.Size(244, 26)
        Me.mnuFeeSummary.Text = "Fee Summary"
        '
        'mnuExpectedBreakDown
        '
        Me.mnuExpectedBreakDown.Name = "mnuExpectedBreakDown"
        Me.mnuExpectedBreakDown.Size = New System.Drawing.Size(244, 26)
        Me.mnuExpectedBreakDown.Text = "Expected Fee Break Down"
        Me.mnuExpectedBreakDown.Visible = False
        '
        'mnuReceiveMonthlyFee
        '
        Me.mnuReceiveMonthlyFee.Name = "mnuReceiveMonthlyFee"
        Me.mnuReceiveMonthlyFee.Size = New System.Drawing.Size(244, 26)
        Me.mnuReceiveMonthlyFee.Text = "Receive Monthly Fee"
        '
        'mnuMonthlyPaymentHistory
        '
        Me.mnuMonthlyPaymentHistory.Name = "mnuMonthlyPaymentHistory"
        Me.mnuMonthlyPaymentHistory.Size = New System.Drawing.Size(244, 26)
        Me.mnuMonthlyPaymentHistory.Text = "Monthly Fee Payment History"
        Me.mnuMonthlyPaymentHistory.Visible = False
        '
        'mnuMonthlyStudentLedger
        '
        Me.mnuMonthlyStudentLedger.Name = "mnuMonthlyStudentLedger"
        Me.mnuMonthlyStudentLedger.Size = New System.Drawing.Size(244, 26)
        Me.mnuMonthlyStudentLedger.Text = "Monthly Student Ledger"
        Me.mnuMonthlyStudentLedger.Visible = False
        '
        'mnuScholarship
        '
        Me.mnuScholarship.Name = "mnuScholarship"
        Me.mnuScholarship.Size = New System.Drawing.Size(244, 26)
        Me.mnuScholarship.Text = "Scholarship/Bursary/Discount"
        '
        'mnuOtherIncome
        '
        Me.mnuOtherIncome.Name = "mnuOtherIncome"
        Me.mnuOtherIncome.Size = New System.Drawing.Size(244, 26)
        Me.mnuOtherIncome.Text = "Enter Other Income"
        '
        'mnuAcademics
        '
        Me.mnuAcademics.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStudentReport, Me.mnuClassReport, Me.mnuBroadSheet, Me.mnuCummulative, Me.mnuCA, Me.mnuPastStudentCA, Me.mnuFindCA, Me.mnuPrintReport, Me.frmPastStudentReport, Me.mnuAddModifyConduct, Me.mnuTeacherRemark, Me.mnuProgressReport, Me.ProgressReportToolStripMenuItem, Me.PrintProgressReportToolStripMenuItem})
        Me.mnuAcademics.Name = "mnuAcademics"
        Me.mnuAcademics.Size = New System.Drawing.Size(79, 20)
        Me.mnuAcademics.Text = "Academics"
        '
        'mnuStudentReport
        '
        Me.mnuStudentReport.Image = CType(resources.GetObject("mnuStudentReport.Image"), System.Drawing.Image)
        Me.mnuStudentReport.Name = "mnuStudentReport"
        Me.mnuStudentReport.Size = New System.Drawing.Size(340, 26)
        Me.mnuStudentReport.Text = "Student Report"
        '
        'mnuClassReport
        '
        Me.mnuClassReport.Image = CType(resources.GetObject("mnuClassReport.Image"), System.Drawing.Image)
        Me.mnuClassReport.Name = "mnuClassReport"
        Me.mnuClassReport.Size = New System.Drawing.Size(340, 26)
        Me.mnuClassReport.Text = "Class Report"
        '
        'mnuBroadSheet
        '
        Me.mnuBroadSheet.Image = CType(resources.GetObject("mnuBroadSheet.Image"), System.Drawing.Image)
        Me.mnuBroadSheet.Name = "mnuBroadSheet"
        Me.mnuBroadSheet.Size = New System.Drawing.Size(340, 26)
        Me.mnuBroadSheet.Text = "Broad Sheet"
        '
        'mnuCummulative
        '
        Me.mnuCummulative.Image = CType(resources.GetObject("mnuCummulative.Image"), System.Drawing.Image)
        Me.mnuCummulative.Name = "mnuCummulative"
        Me.mnuCummulative.Size = New System.Drawing.Size(340, 26)
        Me.mnuCummulative.Text = "Cummulative Record"
        '
        'mnuCA
        '
        Me.mnuCA.Image = CType(resources.GetObject("mnuCA.Image"), System.Drawing.Image)
        Me.mnuCA.Name = "mnuCA"
        Me.mnuCA.Size = New System.Drawing.Size(340, 26)
        Me.mnuCA.Text = "Continuous Assessment"
        '
        'mnuPastStudentCA
        '
        Me.mnuPastStudentCA.Image = CType(resources.GetObject("mnuPastStudentCA.Image"), System.Drawing.Image)
        Me.mnuPastStudentCA.Name = "mnuPastStudentCA"
        Me.mnuPastStudentCA.Size = New System.Drawing.Size(340, 26)
        Me.mnuPastStudentCA.Text = "Past Student Cont. Assessment"
        Me.mnuPastStudentCA.Visible = False
        '
        'mnuFindCA
        '
        Me.mnuFindCA.Image = CType(resources.GetObject("mnuFindCA.Image"), System.Drawing.Image)
        Me.mnuFindCA.Name = "mnuFindCA"
        Me.mnuFindCA.Size = New System.Drawing.Size(340, 26)
        Me.mnuFindCA.Text = "Find Continuous Assessment"
        '
        'mnuPrintReport
        '
        Me.mnuPrintReport.Image = CType(resources.GetObject("mnuPrintReport.Image"), System.Drawing.Image)
        Me.mnuPrintReport.Name = "mnuPrintReport"
        Me.mnuPrintReport.Size = New System.Drawing.Size(340, 26)
        Me.mnuPrintReport.Text = "Print Report"
        '
        'frmPastStudentReport
        '
        Me.frmPastStudentReport.Name = "frmPastStudentReport"
        Me.frmPastStudentReport.Size = New System.Drawing.Size(340, 26)
        Me.frmPastStudentReport.Text = "Find Past Student Report"
        '
        'mnuAddModifyConduct
        '
        Me.mnuAddModifyConduct.Name = "mnuAddModifyConduct"
        Me.mnuAddModifyConduct.Size = New System.Drawing.Size(340, 26)
        Me.mnuAddModifyConduct.Text = "Add / Modify Conduct, Attitude, Interest, Remarks"
        '
        'mnuTeacherRemark
        '
        Me.mnuTeacherRemark.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuComm, Me.mnuPSED, Me.mnuArtCreativity, Me.mnuMathDev, Me.mnuKUW, Me.mnuEnglishLanguage, Me.mnuMaths, Me.mnuScience, Me.mnuTechnology, Me.mnuPSHE, Me.mnuRME, Me.mnuSocialStudies, Me.mnuFrench, Me.mnuGhanaLanguage, Me.mnuSocialPersonalDev, Me.mnuLearningDevelopment, Me.mnuPhysicalEducationRecActivity})
        Me.mnuTeacherRemark.Name = "mnuTeacherRemark"
        Me.mnuTeacherRemark.Size = New System.Drawing.Size(340, 26)
        Me.mnuTeacherRemark.Text = "Teacher Remarks"
        '
        'mnuComm
        '
        Me.mnuComm.Name = "mnuComm"
        Me.mnuComm.Size = New System.Drawing.Size(322, 22)
        Me.mnuComm.Text = "Communication, Language and Literacy"
        '
        'mnuPSED
        '
        Me.mnuPSED.Name = "mnuPSED"
        Me.mnuPSED.Size = New System.Drawing.Size(322, 22)
        Me.mnuPSED.Text = "Personal, Social and Emotional Development"
        '
        'mnuArtCreativity
        '
        Me.mnuArtCreativity.Name = "mnuArtCreativity"
        Me.mnuArtCreativity.Size = New System.Drawing.Size(322, 22)
        Me.mnuArtCreativity.Text = "Arts and Creativity"
        '
        'mnuMathDev
        '
        Me.mnuMathDev.Name = "mnuMathDev"
        Me.mnuMathDev.Size = New System.Drawing.Size(322, 22)
        Me.mnuMathDev.Text = "Mathematical Developement"
        '
        'mnuKUW
        '
        Me.mnuKUW.Name = "mnuKUW"
        Me.mnuKUW.Size = New System.Drawing.Size(322, 22)
        Me.mnuKUW.Text = "Knowledge and Understanding of the World"
        '
        'mnuEnglishLanguage
        '
        Me.mnuEnglishLanguage.Name = "mnuEnglishLanguage"
        Me.mnuEnglishLanguage.Size = New System.Drawing.Size(322, 22)
        Me.mnuEnglishLanguage.Text = "English Language"
        '
        'mnuMaths
        '
        Me.mnuMaths.Name = "mnuMaths"
        Me.mnuMaths.Size = New System.Drawing.Size(322, 22)
        Me.mnuMaths.Text = "Mathematics"
        '
        'mnuScience
        '
        Me.mnuScience.Name = "mnuScience"
        Me.mnuScience.Size = New System.Drawing.Size(322, 22)
        Me.mnuScience.Text = "Science"
        '
        'mnuTechnology
        '
        Me.mnuTechnology.Name = "mnuTechnology"
        Me.mnuTechnology.Size = New System.Drawing.Size(322, 22)
        Me.mnuTechnology.Text = "Technology"
        '
        'mnuPSHE
        '
        Me.mnuPSHE.Name = "mnuPSHE"
        Me.mnuPSHE.Size = New System.Drawing.Size(322, 22)
        Me.mnuPSHE.Text = "PSHE"
        '
        'mnuRME
        '
        Me.mnuRME.Name = "mnuRME"
        Me.mnuRME.Size = New System.Drawing.Size(322, 22)
        Me.mnuRME.Text = "RME"
        '
        'mnuSocialStudies
        '
        Me.mnuSocialStudies.Name = "mnuSocialStudies"
        Me.mnuSocialStudies.Size = New System.Drawing.Size(322, 22)
        Me.mnuSocialStudies.Text = "Social Studies"
        '
        'mnuFrench
        '
        Me.mnuFrench.Name = "mnuFrench"
        Me.mnuFrench.Size = New System.Drawing.Size(322, 22)
        Me.mnuFrench.Text = "French"
        '
        'mnuGhanaLanguage
        '
        Me.mnuGhanaLanguage.Name = "mnuGhanaLanguage"
        Me.mnuGhanaLanguage.Size = New System.Drawing.Size(322, 22)
        Me.mnuGhanaLanguage.Text = "Ghanaian Language"
        '
        'mnuSocialPersonalDev
        '
        Me.mnuSocialPersonalDev.Name = "mnuSocialPersonalDev"
        Me.mnuSocialPersonalDev.Size = New System.Drawing.Size(322, 22)
        Me.mnuSocialPersonalDev.Text = "Social and Personal Development"
        '
        'mnuLearningDevelopment
        '
        Me.mnuLearningDevelopment.Name = "mnuLearningDevelopment"
        Me.mnuLearningDevelopment.Size = New System.Drawing.Size(322, 22)
        Me.mnuLearningDevelopment.Text = "Learning Development"
        '
        'mnuPhysicalEducationRecActivity
        '
        Me.mnuPhysicalEducationRecActivity.Name = "mnuPhysicalEducationRecActivity"
        Me.mnuPhysicalEducationRecActivity.Size = New System.Drawing.Size(322, 22)
        Me.mnuPhysicalEducationRecActivity.Text = "Physical Education and Recreational Activites"
        '
        'mnuProgressReport
        '
        Me.mnuProgressReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu, Me.NurseryUpperToolStripMenuItem, Me.KG1ToolStripMenuItem, Me.KG2ToolStripMenuItem, Me.PrimaryToolStripMenuItem, Me.PreKGToolStripMenuItem})
        Me.mnuProgressReport.Name = "mnuProgressReport"
        Me.mnuProgressReport.Size = New System.Drawing.Size(340, 26)
        Me.mnuProgressReport.Text = "Progress Report Setup"
        '
        'mnu
        '
        Me.mnu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialAndEmotionalDevelopmentToolStripMenuItem, Me.ReadinessAndWorkHabitsToolStripMenuItem, Me.MathAndReasoningToolStripMenuItem, Me.PhysicalDevelopmentToolStripMenuItem, Me.LanguageDevelopementToolStripMenuItem})
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(153, 22)
        Me.mnu.Text = "Nursery Lower"
        '
        'SocialAndEmotionalDevelopmentToolStripMenuItem
        '
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem.Name = "SocialAndEmotionalDevelopmentToolStripMenuItem"
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem.Text = "Social and Emotional Development"
        '
        'ReadinessAndWorkHabitsToolStripMenuItem
        '
        Me.ReadinessAndWorkHabitsToolStripMenuItem.Name = "ReadinessAndWorkHabitsToolStripMenuItem"
        Me.ReadinessAndWorkHabitsToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ReadinessAndWorkHabitsToolStripMenuItem.Text = "Readiness and Work Habits "
        '
        'MathAndReasoningToolStripMenuItem
        '
        Me.MathAndReasoningToolStripMenuItem.Name = "MathAndReasoningToolStripMenuItem"
        Me.MathAndReasoningToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.MathAndReasoningToolStripMenuItem.Text = "Math and Reasoning "
        '
        'PhysicalDevelopmentToolStripMenuItem
        '
        Me.PhysicalDevelopmentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrossMotorSkillsToolStripMenuItem, Me.FineMotorSkillsToolStripMenuItem3})
        Me.PhysicalDevelopmentToolStripMenuItem.Name = "PhysicalDevelopmentToolStripMenuItem"
        Me.PhysicalDevelopmentToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.PhysicalDevelopmentToolStripMenuItem.Text = "Physical Development"
        '
        'GrossMotorSkillsToolStripMenuItem
        '
        Me.GrossMotorSkillsToolStripMenuItem.Name = "GrossMotorSkillsToolStripMenuItem"
        Me.GrossMotorSkillsToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.GrossMotorSkillsToolStripMenuItem.Text = "Gross Motor Skills"
        '
        'FineMotorSkillsToolStripMenuItem3
        '
        Me.FineMotorSkillsToolStripMenuItem3.Name = "FineMotorSkillsToolStripMenuItem3"
        Me.FineMotorSkillsToolStripMenuItem3.Size = New System.Drawing.Size(173, 22)
        Me.FineMotorSkillsToolStripMenuItem3.Text = "Fine Motor Skills"
        '
        'LanguageDevelopementToolStripMenuItem
        '
        Me.LanguageDevelopementToolStripMenuItem.Name = "LanguageDevelopementToolStripMenuItem"
        Me.LanguageDevelopementToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.LanguageDevelopementToolStripMenuItem.Text = "Language Developement"
        '
        'NurseryUpperToolStripMenuItem
        '
        Me.NurseryUpperToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialEmotionalDevelopmentToolStripMenuItem, Me.ReadinessWorkHabitToolStripMenuItem, Me.MathReasoningToolStripMenuItem, Me.PhysicalDevelopementToolStripMenuItem, Me.FineMotorToolStripMenuItem, Me.LanguageDevelopmentToolStripMenuItem})
        Me.NurseryUpperToolStripMenuItem.Name = "NurseryUpperToolStripMenuItem"
        Me.NurseryUpperToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NurseryUpperToolStripMenuItem.Text = "Nursery Upper"
        '
        'SocialEmotionalDevelopmentToolStripMenuItem
        '
        Me.SocialEmotionalDevelopmentToolStripMenuItem.Name = "SocialEmotionalDevelopmentToolStripMenuItem"
        Me.SocialEmotionalDevelopmentToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.SocialEmotionalDevelopmentToolStripMenuItem.Text = "Social and Emotional Development"
        '
        'ReadinessWorkHabitToolStripMenuItem
        '
        Me.ReadinessWorkHabitToolStripMenuItem.Name = "ReadinessWorkHabitToolStripMenuItem"
        Me.ReadinessWorkHabitToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.ReadinessWorkHabitToolStripMenuItem.Text = "Readiness and Work Habit"
        '
        'MathReasoningToolStripMenuItem
        '
        Me.MathReasoningToolStripMenuItem.Name = "MathReasoningToolStripMenuItem"
        Me.MathReasoningToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.MathReasoningToolStripMenuItem.Text = "Math and Reasoning"
        '
        'PhysicalDevelopementToolStripMenuItem
        '
        Me.PhysicalDevelopementToolStripMenuItem.Name = "PhysicalDevelopementToolStripMenuItem"
        Me.PhysicalDevelopementToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.PhysicalDevelopementToolStripMenuItem.Text = "Gross Motor Skills"
        '
        'FineMotorToolStripMenuItem
        '
        Me.FineMotorToolStripMenuItem.Name = "FineMotorToolStripMenuItem"
        Me.FineMotorToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.FineMotorToolStripMenuItem.Text = "Fine Motor Skills"
        '
        'LanguageDevelopmentToolStripMenuItem
        '
        Me.LanguageDevelopmentToolStripMenuItem.Name = "LanguageDevelopmentToolStripMenuItem"
        Me.LanguageDevelopmentToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.LanguageDevelopmentToolStripMenuItem.Text = "Language Development"
        '
        'KG1ToolStripMenuItem
        '
        Me.KG1ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialAndEmotionalDevelopmentToolStripMenuItem1, Me.ReadinessAndWorkHabitsToolStripMenuItem1, Me.PhysicalDevelopmentToolStripMenuItem1, Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem, Me.ComprehensionToolStripMenuItem, Me.NumeracyToolStripMenuItem, Me.PhonicsphonologicalAwarenessToolStripMenuItem, Me.ScienceAndNatureToolStripMenuItem, Me.DayAndNightToolStripMenuItem, Me.WritingToolStripMenuItem})
        Me.KG1ToolStripMenuItem.Name = "KG1ToolStripMenuItem"
        Me.KG1ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.KG1ToolStripMenuItem.Text = "KG 1"
        '
        'SocialAndEmotionalDevelopmentToolStripMenuItem1
        '
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem1.Name = "SocialAndEmotionalDevelopmentToolStripMenuItem1"
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem1.Text = "Social and Emotional Development"
        '
        'ReadinessAndWorkHabitsToolStripMenuItem1
        '
        Me.ReadinessAndWorkHabitsToolStripMenuItem1.Name = "ReadinessAndWorkHabitsToolStripMenuItem1"
        Me.ReadinessAndWorkHabitsToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.ReadinessAndWorkHabitsToolStripMenuItem1.Text = "Readiness and work habits "
        '
        'PhysicalDevelopmentToolStripMenuItem1
        '
        Me.PhysicalDevelopmentToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrossMotorToolStripMenuItem, Me.FineMotorSkillsToolStripMenuItem})
        Me.PhysicalDevelopmentToolStripMenuItem1.Name = "PhysicalDevelopmentToolStripMenuItem1"
        Me.PhysicalDevelopmentToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.PhysicalDevelopmentToolStripMenuItem1.Text = "Physical development"
        '
        'GrossMotorToolStripMenuItem
        '
        Me.GrossMotorToolStripMenuItem.Name = "GrossMotorToolStripMenuItem"
        Me.GrossMotorToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.GrossMotorToolStripMenuItem.Text = "Gross Motor Skills"
        '
        'FineMotorSkillsToolStripMenuItem
        '
        Me.FineMotorSkillsToolStripMenuItem.Name = "FineMotorSkillsToolStripMenuItem"
        Me.FineMotorSkillsToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.FineMotorSkillsToolStripMenuItem.Text = "Fine Motor Skills"
        '
        'LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem
        '
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem.Name = "LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem"
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem.Text = "Language Development, Vocabulary and memory skills"
        '
        'ComprehensionToolStripMenuItem
        '
        Me.ComprehensionToolStripMenuItem.Name = "ComprehensionToolStripMenuItem"
        Me.ComprehensionToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.ComprehensionToolStripMenuItem.Text = "Comprehension"
        '
        'NumeracyToolStripMenuItem
        '
        Me.NumeracyToolStripMenuItem.Name = "NumeracyToolStripMenuItem"
        Me.NumeracyToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.NumeracyToolStripMenuItem.Text = "Numeracy"
        '
        'PhonicsphonologicalAwarenessToolStripMenuItem
        '
        Me.PhonicsphonologicalAwarenessToolStripMenuItem.Name = "PhonicsphonologicalAwarenessToolStripMenuItem"
        Me.PhonicsphonologicalAwarenessToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.PhonicsphonologicalAwarenessToolStripMenuItem.Text = "Phonics/Phonological Awareness"
        '
        'ScienceAndNatureToolStripMenuItem
        '
        Me.ScienceAndNatureToolStripMenuItem.Name = "ScienceAndNatureToolStripMenuItem"
        Me.ScienceAndNatureToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.ScienceAndNatureToolStripMenuItem.Text = "Farm Animals"
        '
        'DayAndNightToolStripMenuItem
        '
        Me.DayAndNightToolStripMenuItem.Name = "DayAndNightToolStripMenuItem"
        Me.DayAndNightToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.DayAndNightToolStripMenuItem.Text = "Day and Night"
        '
        'WritingToolStripMenuItem
        '
        Me.WritingToolStripMenuItem.Name = "WritingToolStripMenuItem"
        Me.WritingToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.WritingToolStripMenuItem.Text = "Writing"
        '
        'KG2ToolStripMenuItem
        '
        Me.KG2ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialAndEmotionalDevelopmentToolStripMenuItem2, Me.ReadinessAndWorkHabitsToolStripMenuItem2, Me.PhysicalDevelopmentToolStripMenuItem2, Me.FineMotorSkillsToolStripMenuItem2, Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1, Me.ComprehensionToolStripMenuItem1, Me.ConceptOfPrintToolStripMenuItem, Me.PhonicsphonologicalAwarenessToolStripMenuItem1, Me.ReadingToolStripMenuItem, Me.MathematicsToolStripMenuItem, Me.WritingToolStripMenuItem1})
        Me.KG2ToolStripMenuItem.Name = "KG2ToolStripMenuItem"
        Me.KG2ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.KG2ToolStripMenuItem.Text = "KG 2"
        '
        'SocialAndEmotionalDevelopmentToolStripMenuItem2
        '
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem2.Name = "SocialAndEmotionalDevelopmentToolStripMenuItem2"
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem2.Size = New System.Drawing.Size(374, 22)
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem2.Text = "Social and Emotional Development"
        '
        'ReadinessAndWorkHabitsToolStripMenuItem2
        '
        Me.ReadinessAndWorkHabitsToolStripMenuItem2.Name = "ReadinessAndWorkHabitsToolStripMenuItem2"
        Me.ReadinessAndWorkHabitsToolStripMenuItem2.Size = New System.Drawing.Size(374, 22)
        Me.ReadinessAndWorkHabitsToolStripMenuItem2.Text = "Readiness and work habits "
        '
        'PhysicalDevelopmentToolStripMenuItem2
        '
        Me.PhysicalDevelopmentToolStripMenuItem2.Name = "PhysicalDevelopmentToolStripMenuItem2"
        Me.PhysicalDevelopmentToolStripMenuItem2.Size = New System.Drawing.Size(374, 22)
        Me.PhysicalDevelopmentToolStripMenuItem2.Text = "Gross motor skills"
        '
        'FineMotorSkillsToolStripMenuItem2
        '
        Me.FineMotorSkillsToolStripMenuItem2.Name = "FineMotorSkillsToolStripMenuItem2"
        Me.FineMotorSkillsToolStripMenuItem2.Size = New System.Drawing.Size(374, 22)
        Me.FineMotorSkillsToolStripMenuItem2.Text = "Fine Motor Skills"
        '
        'LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1
        '
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1.Name = "LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1"
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem1.Text = "Language Development, Vocabulary and memory skills"
        '
        'ComprehensionToolStripMenuItem1
        '
        Me.ComprehensionToolStripMenuItem1.Name = "ComprehensionToolStripMenuItem1"
        Me.ComprehensionToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.ComprehensionToolStripMenuItem1.Text = "Comprehension"
        '
        'ConceptOfPrintToolStripMenuItem
        '
        Me.ConceptOfPrintToolStripMenuItem.Name = "ConceptOfPrintToolStripMenuItem"
        Me.ConceptOfPrintToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.ConceptOfPrintToolStripMenuItem.Text = "Concept of Print"
        '
        'PhonicsphonologicalAwarenessToolStripMenuItem1
        '
        Me.PhonicsphonologicalAwarenessToolStripMenuItem1.Name = "PhonicsphonologicalAwarenessToolStripMenuItem1"
        Me.PhonicsphonologicalAwarenessToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.PhonicsphonologicalAwarenessToolStripMenuItem1.Text = "Phonics/Phonological Awareness"
        '
        'ReadingToolStripMenuItem
        '
        Me.ReadingToolStripMenuItem.Name = "ReadingToolStripMenuItem"
        Me.ReadingToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.ReadingToolStripMenuItem.Text = "Reading"
        '
        'MathematicsToolStripMenuItem
        '
        Me.MathematicsToolStripMenuItem.Name = "MathematicsToolStripMenuItem"
        Me.MathematicsToolStripMenuItem.Size = New System.Drawing.Size(374, 22)
        Me.MathematicsToolStripMenuItem.Text = "Mathematics "
        '
        'WritingToolStripMenuItem1
        '
        Me.WritingToolStripMenuItem1.Name = "WritingToolStripMenuItem1"
        Me.WritingToolStripMenuItem1.Size = New System.Drawing.Size(374, 22)
        Me.WritingToolStripMenuItem1.Text = "Writing"
        '
        'PrimaryToolStripMenuItem
        '
        Me.PrimaryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadingToolStripMenuItem1, Me.WritingToolStripMenuItem2, Me.SpeakingListeningSkillsToolStripMenuItem, Me.MathsToolStripMenuItem, Me.ScienceToolStripMenuItem, Me.SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem, Me.OtherSubjectAreasToolStripMenuItem, Me.SwimmingToolStripMenuItem, Me.PianoLessonsToolStripMenuItem, Me.ForeignLanguageFrenchToolStripMenuItem, Me.BehaviourAffectingAllLearningToolStripMenuItem})
        Me.PrimaryToolStripMenuItem.Name = "PrimaryToolStripMenuItem"
        Me.PrimaryToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PrimaryToolStripMenuItem.Text = "Primary"
        '
        'ReadingToolStripMenuItem1
        '
        Me.ReadingToolStripMenuItem1.Name = "ReadingToolStripMenuItem1"
        Me.ReadingToolStripMenuItem1.Size = New System.Drawing.Size(263, 22)
        Me.ReadingToolStripMenuItem1.Text = "Reading"
        '
        'WritingToolStripMenuItem2
        '
        Me.WritingToolStripMenuItem2.Name = "WritingToolStripMenuItem2"
        Me.WritingToolStripMenuItem2.Size = New System.Drawing.Size(263, 22)
        Me.WritingToolStripMenuItem2.Text = "Writing"
        '
        'SpeakingListeningSkillsToolStripMenuItem
        '
        Me.SpeakingListeningSkillsToolStripMenuItem.Name = "SpeakingListeningSkillsToolStripMenuItem"
        Me.SpeakingListeningSkillsToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.SpeakingListeningSkillsToolStripMenuItem.Text = "Speaking && Listening Skills"
        '
        'MathsToolStripMenuItem
        '
        Me.MathsToolStripMenuItem.Name = "MathsToolStripMenuItem"
        Me.MathsToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.MathsToolStripMenuItem.Text = "Mathematics"
        '
        'ScienceToolStripMenuItem
        '
        Me.ScienceToolStripMenuItem.Name = "ScienceToolStripMenuItem"
        Me.ScienceToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.ScienceToolStripMenuItem.Text = "Science"
        '
        'SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem
        '
        Me.SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem.Name = "SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem"
        Me.SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.SOCIALSTUDIESHISTORYGEOGRAPHYToolStripMenuItem.Text = "Social Studies (History Geography)"
        '
        'OtherSubjectAreasToolStripMenuItem
        '
        Me.OtherSubjectAreasToolStripMenuItem.Name = "OtherSubjectAreasToolStripMenuItem"
        Me.OtherSubjectAreasToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.OtherSubjectAreasToolStripMenuItem.Text = "Arts"
        '
        'SwimmingToolStripMenuItem
        '
        Me.SwimmingToolStripMenuItem.Name = "SwimmingToolStripMenuItem"
        Me.SwimmingToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.SwimmingToolStripMenuItem.Text = "Swimming"
        '
        'PianoLessonsToolStripMenuItem
        '
        Me.PianoLessonsToolStripMenuItem.Name = "PianoLessonsToolStripMenuItem"
        Me.PianoLessonsToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.PianoLessonsToolStripMenuItem.Text = "Piano Lessons"
        '
        'ForeignLanguageFrenchToolStripMenuItem
        '
        Me.ForeignLanguageFrenchToolStripMenuItem.Name = "ForeignLanguageFrenchToolStripMenuItem"
        Me.ForeignLanguageFrenchToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.ForeignLanguageFrenchToolStripMenuItem.Text = "Foreign Language (French)"
        '
        'BehaviourAffectingAllLearningToolStripMenuItem
        '
        Me.BehaviourAffectingAllLearningToolStripMenuItem.Name = "BehaviourAffectingAllLearningToolStripMenuItem"
        Me.BehaviourAffectingAllLearningToolStripMenuItem.Size = New System.Drawing.Size(263, 22)
        Me.BehaviourAffectingAllLearningToolStripMenuItem.Text = "Behaviour Affecting All Learning"
        '
        'PreKGToolStripMenuItem
        '
        Me.PreKGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SocialAndEmotionalDevelopmentToolStripMenuItem3, Me.ReadinessAndWorkHabitsToolStripMenuItem3, Me.GrossMotorSkillsToolStripMenuItem1, Me.FineMotorSkillsToolStripMenuItem1, Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2, Me.ComprehensionToolStripMenuItem2, Me.MathematicsToolStripMenuItem1, Me.TransportationToolStripMenuItem, Me.NamesAllTheExternalBodyPartsToolStripMenuItem})
        Me.PreKGToolStripMenuItem.Name = "PreKGToolStripMenuItem"
        Me.PreKGToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.PreKGToolStripMenuItem.Text = "Pre KG"
        '
        'SocialAndEmotionalDevelopmentToolStripMenuItem3
        '
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem3.Name = "SocialAndEmotionalDevelopmentToolStripMenuItem3"
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem3.Size = New System.Drawing.Size(376, 22)
        Me.SocialAndEmotionalDevelopmentToolStripMenuItem3.Text = "Social and Emotional Development"
        '
        'ReadinessAndWorkHabitsToolStripMenuItem3
        '
        Me.ReadinessAndWorkHabitsToolStripMenuItem3.Name = "ReadinessAndWorkHabitsToolStripMenuItem3"
        Me.ReadinessAndWorkHabitsToolStripMenuItem3.Size = New System.Drawing.Size(376, 22)
        Me.ReadinessAndWorkHabitsToolStripMenuItem3.Text = "Readiness and Work Habits "
        '
        'GrossMotorSkillsToolStripMenuItem1
        '
        Me.GrossMotorSkillsToolStripMenuItem1.Name = "GrossMotorSkillsToolStripMenuItem1"
        Me.GrossMotorSkillsToolStripMenuItem1.Size = New System.Drawing.Size(376, 22)
        Me.GrossMotorSkillsToolStripMenuItem1.Text = "Gross Motor Skills"
        '
        'FineMotorSkillsToolStripMenuItem1
        '
        Me.FineMotorSkillsToolStripMenuItem1.Name = "FineMotorSkillsToolStripMenuItem1"
        Me.FineMotorSkillsToolStripMenuItem1.Size = New System.Drawing.Size(376, 22)
        Me.FineMotorSkillsToolStripMenuItem1.Text = "Fine Motor Skills"
        '
        'LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2
        '
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2.Name = "LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2"
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2.Size = New System.Drawing.Size(376, 22)
        Me.LanguageDevelopmentVocabularyAndMemorySkillsToolStripMenuItem2.Text = "Language Development, Vocabulary and Memory Skills"
        '
        'ComprehensionToolStripMenuItem2
        '
        Me.ComprehensionToolStripMenuItem2.Name = "ComprehensionToolStripMenuItem2"
        Me.ComprehensionToolStripMenuItem2.Size = New System.Drawing.Size(376, 22)
        Me.ComprehensionToolStripMenuItem2.Text = "Comprehension"
        '
        'MathematicsToolStripMenuItem1
        '
        Me.MathematicsToolStripMenuItem1.Name = "MathematicsToolStripMenuItem1"
        Me.MathematicsToolStripMenuItem1.Size = New System.Drawing.Size(376, 22)
        Me.MathematicsToolStripMenuItem1.Text = "Mathematics"
        '
        'TransportationToolStripMenuItem
        '
        Me.TransportationToolStripMenuItem.Name = "TransportationToolStripMenuItem"
        Me.TransportationToolStripMenuItem.Size = New System.Drawing.Size(376, 22)
        Me.TransportationToolStripMenuItem.Text = "Transportation"
        '
        'NamesAllTheExternalBodyPartsToolStripMenuItem
        '
        Me.NamesAllTheExternalBodyPartsToolStripMenuItem.Name = "NamesAllTheExternalBodyPartsToolStripMenuItem"
        Me.NamesAllTheExternalBodyPartsToolStripMenuItem.Size = New System.Drawing.Size(376, 22)
        Me.NamesAllTheExternalBodyPartsToolStripMenuItem.Text = "Names all the external body parts"
        '
        'ProgressReportToolStripMenuItem
        '
        Me.ProgressReportToolStripMenuItem.Name = "ProgressReportToolStripMenuItem"
        Me.ProgressReportToolStripMenuItem.Size = New System.Drawing.Size(340, 26)
        Me.ProgressReportToolStripMenuItem.Text = "Enter Progress Report"
        '
        'PrintProgressReportToolStripMenuItem
        '
        Me.PrintProgressReportToolStripMenuItem.Name = "PrintProgressReportToolStripMenuItem"
        Me.PrintProgressReportToolStripMenuItem.Size = New System.Drawing.Size(340, 26)
        Me.PrintProgressReportToolStripMenuItem.Text = "Print Progress Report"
        '
        'SMSToolStripMenuItem1
        '
        Me.SMSToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSMS, Me.mnuSMSConfig, Me.mnuMessageStatus, Me.mnuCreditStatus, Me.mnuSMSArrears})
        Me.SMSToolStripMenuItem1.Name = "SMSToolStripMenuItem1"
        Me.SMSToolStripMenuItem1.Size = New System.Drawing.Size(46, 20)
        Me.SMSToolStripMenuItem1.Text = "SMS"
        '
        'mnuSMS
        '
        Me.mnuSMS.Image = CType(resources.GetObject("mnuSMS.Image"), System.Drawing.Image)
        Me.mnuSMS.Name = "mnuSMS"
        Me.mnuSMS.Size = New System.Drawing.Size(199, 26)
        Me.mnuSMS.Text = "Send SMS"
        '
        'mnuSMSConfig
        '
        Me.mnuSMSConfig.Name = "mnuSMSConfig"
        Me.mnuSMSConfig.Size = New System.Drawing.Size(199, 26)
        Me.mnuSMSConfig.Text = "SMS Configuration"
        '
        'mnuMessageStatus
        '
        Me.mnuMessageStatus.Name = "mnuMessageStatus"
        Me.mnuMessageStatus.Size = New System.Drawing.Size(199, 26)
        Me.mnuMessageStatus.Text = "Message Status"
        '
        'mnuCreditStatus
        '
        Me.mnuCreditStatus.Name = "mnuCreditStatus"
        Me.mnuCreditStatus.Size = New System.Drawing.Size(199, 26)
        Me.mnuCreditStatus.Text = "Credit Status"
        '
        'mnuSMSArrears
        '
        Me.mnuSMSArrears.Name = "mnuSMSArrears"
        Me.mnuSMSArrears.Size = New System.Drawing.Size(199, 26)
        Me.mnuSMSArrears.Text = "SMS Arrear to Parents"
        '
        'mnuReport
        '
        Me.mnuReport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuReportFeedingFee, Me.mnuReportTransportFee, Me.mnuStudentScholarship, Me.ParentsToolStripMenuItem})
        Me.mnuReport.Name = "mnuReport"
        Me.mnuReport.Size = New System.Drawing.Size(62, 20)
        Me.mnuReport.Text = "Reports"
        '
        'mnuReportFeedingFee
        '
        Me.mnuReportFeedingFee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeedingWeekly, Me.munFeedingTermly})
        Me.mnuReportFeedingFee.Name = "mnuReportFeedingFee"
        Me.mnuReportFeedingFee.Size = New System.Drawing.Size(190, 22)
        Me.mnuReportFeedingFee.Text = "Feeding Fee Report"
        '
        'mnuFeedingWeekly
        '
        Me.mnuFeedingWeekly.Name = "mnuFeedingWeekly"
        Me.mnuFeedingWeekly.Size = New System.Drawing.Size(113, 22)
        Me.mnuFeedingWeekly.Text = "Weekly"
        '
        'munFeedingTermly
        '
        Me.munFeedingTermly.Name = "munFeedingTermly"
        Me.munFeedingTermly.Size = New System.Drawing.Size(113, 22)
        Me.munFeedingTermly.Text = "Termly"
        '
        'mnuReportTransportFee
        '
        Me.mnuReportTransportFee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.munTransportWeekly, Me.munTransportTermly})
        Me.mnuReportTransportFee.Name = "mnuReportTransportFee"
        Me.mnuReportTransportFee.Size = New System.Drawing.Size(190, 22)
        Me.mnuReportTransportFee.Text = "Transport Fee Report"
        '
        'munTransportWeekly
        '
        Me.munTransportWeekly.Name = "munTransportWeekly"
        Me.munTransportWeekly.Size = New System.Drawing.Size(113, 22)
        Me.munTransportWeekly.Text = "Weekly"
        '
        'munTransportTermly
        '
        Me.munTransportTermly.Name = "munTransportTermly"
        Me.munTransportTermly.Size = New System.Drawing.Size(113, 22)
        Me.munTransportTermly.Text = "Termly"
        '
        'mnuStudentScholarship
        '
        Me.mnuStudentScholarship.Name = "mnuStudentScholarship"
        Me.mnuStudentScholarship.Size = New System.Drawing.Size(190, 22)
        Me.mnuStudentScholarship.Text = "Student Scholarship"
        '
        'ParentsToolStripMenuItem
        '
        Me.ParentsToolStripMenuItem.Name = "ParentsToolStripMenuItem"
        Me.ParentsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ParentsToolStripMenuItem.Text = "Parents"
        Me.ParentsToolStripMenuItem.Visible = False
        '
        'mnuFeeding
        '
        Me.mnuFeeding.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeedingWeeks, Me.mnuFeedingFeeSetupWeekly, Me.mnuReceiveFeedingFeeWeekly, Me.mnuFeedingFeeSetupTermly, Me.mnuReceiveFeedingFeeTermly, Me.mnuFeedingLedger, Me.mnuFeedingStatement})
        Me.mnuFeeding.Name = "mnuFeeding"
        Me.mnuFeeding.Size = New System.Drawing.Size(64, 20)
        Me.mnuFeeding.Text = "Feeding"
        '
        'mnuFeedingWeeks
        '
        Me.mnuFeedingWeeks.Name = "mnuFeedingWeeks"
        Me.mnuFeedingWeeks.Size = New System.Drawing.Size(242, 22)
        Me.mnuFeedingWeeks.Text = "Weeks"
        '
        'mnuFeedingFeeSetupWeekly
        '
        Me.mnuFeedingFeeSetupWeekly.Name = "mnuFeedingFeeSetupWeekly"
        Me.mnuFeedingFeeSetupWeekly.Size = New System.Drawing.Size(242, 22)
        Me.mnuFeedingFeeSetupWeekly.Text = "Feeding Fee Setup - Weekly"
        '
        'mnuReceiveFeedingFeeWeekly
        '
        Me.mnuReceiveFeedingFeeWeekly.Name = "mnuReceiveFeedingFeeWeekly"
        Me.mnuReceiveFeedingFeeWeekly.Size = New System.Drawing.Size(242, 22)
        Me.mnuReceiveFeedingFeeWeekly.Text = "Receive Feeding Fee -  Weekly"
        '
        'mnuFeedingFeeSetupTermly
        '
        Me.mnuFeedingFeeSetupTermly.Name = "mnuFeedingFeeSetupTermly"
        Me.mnuFeedingFeeSetupTermly.Size = New System.Drawing.Size(242, 22)
        Me.mnuFeedingFeeSetupTermly.Text = "Feeding Fee Setup - Termly"
        '
        'mnuReceiveFeedingFeeTermly
        '
        Me.mnuReceiveFeedingFeeTermly.Name = "mnuReceiveFeedingFeeTermly"
        Me.mnuReceiveFeedingFeeTermly.Size = New System.Drawing.Size(242, 22)
        Me.mnuReceiveFeedingFeeTermly.Text = "Receive Feeding Fee - Termly"
        '
        'mnuFeedingLedger
        '
        Me.mnuFeedingLedger.Name = "mnuFeedingLedger"
        Me.mnuFeedingLedger.Size = New System.Drawing.Size(242, 22)
        Me.mnuFeedingLedger.Text = "Feeding Fee Ledger"
        '
        'mnuFeedingStatement
        '
        Me.mnuFeedingStatement.Name = "mnuFeedingStatement"
        Me.mnuFeedingStatement.Size = New System.Drawing.Size(242, 22)
        Me.mnuFeedingStatement.Text = "Feeding Fee Statement"
        '
        'mnuFleet
        '
        Me.mnuFleet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTermlyTransportation, Me.mnuWeeklyDailyTransport, Me.mnuFleetManagment, Me.mnuFleetSystemSetup})
        Me.mnuFleet.Name = "mnuFleet"
        Me.mnuFleet.Size = New System.Drawing.Size(98, 20)
        Me.mnuFleet.Text = "Transportation"
        '
        'mnuTermlyTransportation
        '
        Me.mnuTermlyTransportation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLocationBus, Me.mnuStudentBus, Me.mnuBusFeeSetup, Me.mnuReceiveBusFee, Me.mnuLedger, Me.mnuFeeStatement, Me.mnuBusRunningCost, Me.AdustFeeToolStripMenuItem})
        Me.mnuTermlyTransportation.Name = "mnuTermlyTransportation"
        Me.mnuTermlyTransportation.Size = New System.Drawing.Size(236, 22)
        Me.mnuTermlyTransportation.Text = "Termly Transportation"
        '
        'mnuLocationBus
        '
        Me.mnuLocationBus.Name = "mnuLocationBus"
        Me.mnuLocationBus.Size = New System.Drawing.Size(490, 22)
        Me.mnuLocationBus.Text = "Add/Remove Location to Bus"
        '
        'mnuStudentBus
        '
        Me.mnuStudentBus.Name = "mnuStudentBus"
        Me.mnuStudentBus.Size = New System.Drawing.Size(490, 22)
        Me.mnuStudentBus.Text = "Add/Remove Student to Bus"
        '
        'mnuBusFeeSetup
        '
        Me.mnuBusFeeSetup.Name = "mnuBusFeeSetup"
        Me.mnuBusFeeSetup.Size = New System.Drawing.Size(490, 22)
        Me.mnuBusFeeSetup.Text = "Bus Fee Setup"
        '
        'mnuReceiveBusFee
        '
        Me.mnuReceiveBusFee.Name = "mnuReceiveBusFee"
        Me.mnuReceiveBusFee.Size = New System.Drawing.Size(490, 22)
        Me.mnuReceiveBusFee.Text = "Receive Bus Fee"
        '
        'mnuLedger
        '
        Me.mnuLedger.Name = "mnuLedger"
        Me.mnuLedger.Size = New System.Drawing.Size(490, 22)
        Me.mnuLedger.Text = "Transport Ledger"
        '
        'mnuFeeStatement
        '
        Me.mnuFeeStatement.Name = "mnuFeeStatement"
        Me.mnuFeeStatement.Size = New System.Drawing.Size(490, 22)
        Me.mnuFeeStatement.Text = "Bus Fee Statement"
        '
        'mnuBusRunningCost
        '
        Me.mnuBusRunningCost.Name = "mnuBusRunningCost"
        Me.mnuBusRunningCost.Size = New System.Drawing.Size(490, 22)
        Me.mnuBusRunningCost.Text = "Bus Running Cost"
        Me.mnuBusRunningCost.Visible = False
        '
        'AdustFeeToolStripMenuItem
        '
        Me.AdustFeeToolStripMenuItem.Name = "AdustFeeToolStripMenuItem"
        Me.AdustFeeToolStripMenuItem.Size = New System.Drawing.Size(490, 22)
        Me.AdustFeeToolStripMenuItem.Text = "Adjust Fee(use change the fee charged for student either increase or reduce)"
        Me.AdustFeeToolStripMenuItem.Visible = False
        '
        'mnuWeeklyDailyTransport
        '
        Me.mnuWeeklyDailyTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeeksToolStripMenuItem, Me.TransportFeeSetupToolStripMenuItem, Me.ReceiveBusFeeToolStripMenuItem})
        Me.mnuWeeklyDailyTransport.Name = "mnuWeeklyDailyTransport"
        Me.mnuWeeklyDailyTransport.Size = New System.Drawing.Size(236, 22)
        Me.mnuWeeklyDailyTransport.Text = "Weekly && Daily Transportation"
        '
        'WeeksToolStripMenuItem
        '
        Me.WeeksToolStripMenuItem.Name = "WeeksToolStripMenuItem"
        Me.WeeksToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.WeeksToolStripMenuItem.Text = "Weeks"
        '
        'TransportFeeSetupToolStripMenuItem
        '
        Me.TransportFeeSetupToolStripMenuItem.Name = "TransportFeeSetupToolStripMenuItem"
        Me.TransportFeeSetupToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.TransportFeeSetupToolStripMenuItem.Text = "Transport Fee Setup"
        '
        'ReceiveBusFeeToolStripMenuItem
        '
        Me.ReceiveBusFeeToolStripMenuItem.Name = "ReceiveBusFeeToolStripMenuItem"
        Me.ReceiveBusFeeToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ReceiveBusFeeToolStripMenuItem.Text = "Receive Bus Fee"
        '
        'mnuFleetManagment
        '
        Me.mnuFleetManagment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsurance, Me.mnuVehicleMaint, Me.mnuFuelAllocation, Me.mnuMileage, Me.mnuDowntime, Me.mnuRunningCost, Me.mnuHireBus})
        Me.mnuFleetManagment.Name = "mnuFleetManagment"
        Me.mnuFleetManagment.Size = New System.Drawing.Size(236, 22)
        Me.mnuFleetManagment.Text = "Fleet Managment"
        '
        'mnuInsurance
        '
        Me.mnuInsurance.Name = "mnuInsurance"
        Me.mnuInsurance.Size = New System.Drawing.Size(189, 22)
        Me.mnuInsurance.Text = "Insurance and DVLA"
        '
        'mnuVehicleMaint
        '
        Me.mnuVehicleMaint.Name = "mnuVehicleMaint"
        Me.mnuVehicleMaint.Size = New System.Drawing.Size(189, 22)
        Me.mnuVehicleMaint.Text = "Vehicle Maintenance"
        '
        'mnuFuelAllocation
        '
        Me.mnuFuelAllocation.Name = "mnuFuelAllocation"
        Me.mnuFuelAllocation.Size = New System.Drawing.Size(189, 22)
        Me.mnuFuelAllocation.Text = "Fuel Allocation "
        '
        'mnuMileage
        '
        Me.mnuMileage.Name = "mnuMileage"
        Me.mnuMileage.Size = New System.Drawing.Size(189, 22)
        Me.mnuMileage.Text = "Vehicle Mileage "
        '
        'mnuDowntime
        '
        Me.mnuDowntime.Name = "mnuDowntime"
        Me.mnuDowntime.Size = New System.Drawing.Size(189, 22)
        Me.mnuDowntime.Text = "Vehicle Downtime"
        '
        'mnuRunningCost
        '
        Me.mnuRunningCost.Name = "mnuRunningCost"
        Me.mnuRunningCost.Size = New System.Drawing.Size(189, 22)
        Me.mnuRunningCost.Text = "Bus Running Cost"
        '
        'mnuHireBus
        '
        Me.mnuHireBus.Name = "mnuHireBus"
        Me.mnuHireBus.Size = New System.Drawing.Size(189, 22)
        Me.mnuHireBus.Text = "Hire Bus"
        '
        'mnuFleetSystemSetup
        '
        Me.mnuFleetSystemSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBodyType, Me.mnuVehicleMake, Me.mnuVehicles, Me.IncludeOnBillToolStripMenuItem, Me.ResidentialAreaToolStripMenuItem})
        Me.mnuFleetSystemSetup.Name = "mnuFleetSystemSetup"
        Me.mnuFleetSystemSetup.Size = New System.Drawing.Size(236, 22)
        Me.mnuFleetSystemSetup.Text = "System Setup"
        '
        'mnuBodyType
        '
        Me.mnuBodyType.Name = "mnuBodyType"
        Me.mnuBodyType.Size = New System.Drawing.Size(164, 22)
        Me.mnuBodyType.Text = "Body Type"
        Me.mnuBodyType.Visible = False
        '
        'mnuVehicleMake
        '
        Me.mnuVehicleMake.Name = "mnuVehicleMake"
        Me.mnuVehicleMake.Size = New System.Drawing.Size(164, 22)
        Me.mnuVehicleMake.Text = "Vehicle Make"
        '
        'mnuVehicles
        '
        Me.mnuVehicles.Name = "mnuVehicles"
        Me.mnuVehicles.Size = New System.Drawing.Size(164, 22)
        Me.mnuVehicles.Text = "Vehicles"
        '
        'IncludeOnBillToolStripMenuItem
        '
        Me.IncludeOnBillToolStripMenuItem.Checked = True
        Me.IncludeOnBillToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.IncludeOnBillToolStripMenuItem.Name = "IncludeOnBillToolStripMenuItem"
        Me.IncludeOnBillToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.IncludeOnBillToolStripMenuItem.Text = "Include on Bill"
        '
        'ResidentialAreaToolStripMenuItem
        '
        Me.ResidentialAreaToolStripMenuItem.Name = "ResidentialAreaToolStripMenuItem"
        Me.ResidentialAreaToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ResidentialAreaToolStripMenuItem.Text = "Residential Area"
        '
        'mnuBookshop
        '
        Me.mnuBookshop.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OrderToolStripMenuItem, Me.ShippmentToolStripMenuItem, Me.SalesToolStripMenuItem, Me.ReportToolStripMenuItem, Me.ProductsToolStripMenuItem, Me.SetupToolStripMenuItem, Me.SellToolStripMenuItem})
        Me.mnuBookshop.Name = "mnuBookshop"
        Me.mnuBookshop.Size = New System.Drawing.Size(79, 20)
        Me.mnuBookshop.Text = "Book Shop"
        '
        'OrderToolStripMenuItem
        '
        Me.OrderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewOrde, Me.mnuModifyOrder})
        Me.OrderToolStripMenuItem.Name = "OrderToolStripMenuItem"
        Me.OrderToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.OrderToolStripMenuItem.Text = "New / Modify Order"
        Me.OrderToolStripMenuItem.Visible = False
        '
        'mnuNewOrde
        '
        Me.mnuNewOrde.Name = "mnuNewOrde"
        Me.mnuNewOrde.Size = New System.Drawing.Size(175, 22)
        Me.mnuNewOrde.Text = "New/ Modify Order"
        Me.mnuNewOrde.Visible = False
        '
        'mnuModifyOrder
        '
        Me.mnuModifyOrder.Name = "mnuModifyOrder"
        Me.mnuModifyOrder.Size = New System.Drawing.Size(175, 22)
        Me.mnuModifyOrder.Text = "Modify Order"
        Me.mnuModifyOrder.Visible = False
        '
        'ShippmentToolStripMenuItem
        '
        Me.ShippmentToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIssueItems})
        Me.ShippmentToolStripMenuItem.Name = "ShippmentToolStripMenuItem"
        Me.ShippmentToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ShippmentToolStripMenuItem.Text = "Receive Items"
        '
        'mnuIssueItems
        '
        Me.mnuIssueItems.Name = "mnuIssueItems"
        Me.mnuIssueItems.Size = New System.Drawing.Size(136, 22)
        Me.mnuIssueItems.Text = "Issue Items"
        Me.mnuIssueItems.Visible = False
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewSales, Me.mnuSalesReturn})
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SalesToolStripMenuItem.Text = "Sales"
        Me.SalesToolStripMenuItem.Visible = False
        '
        'mnuNewSales
        '
        Me.mnuNewSales.Name = "mnuNewSales"
        Me.mnuNewSales.Size = New System.Drawing.Size(152, 22)
        Me.mnuNewSales.Text = "New Sales"
        Me.mnuNewSales.Visible = False
        '
        'mnuSalesReturn
        '
        Me.mnuSalesReturn.Name = "mnuSalesReturn"
        Me.mnuSalesReturn.Size = New System.Drawing.Size(152, 22)
        Me.mnuSalesReturn.Text = "Return Item(s)"
        Me.mnuSalesReturn.Visible = False
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InventoryToolStripMenuItem1, Me.mnuReceivedItems, Me.mnuIssuedItems, Me.mnuCurrentStock})
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ReportToolStripMenuItem.Text = "Report"
        '
        'InventoryToolStripMenuItem1
        '
        Me.InventoryToolStripMenuItem1.Name = "InventoryToolStripMenuItem1"
        Me.InventoryToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.InventoryToolStripMenuItem1.Text = "Issued Items left"
        Me.InventoryToolStripMenuItem1.Visible = False
        '
        'mnuReceivedItems
        '
        Me.mnuReceivedItems.Name = "mnuReceivedItems"
        Me.mnuReceivedItems.Size = New System.Drawing.Size(162, 22)
        Me.mnuReceivedItems.Text = "Received Items"
        '
        'mnuIssuedItems
        '
        Me.mnuIssuedItems.Name = "mnuIssuedItems"
        Me.mnuIssuedItems.Size = New System.Drawing.Size(162, 22)
        Me.mnuIssuedItems.Text = "Sales Report"
        '
        'mnuCurrentStock
        '
        Me.mnuCurrentStock.Name = "mnuCurrentStock"
        Me.mnuCurrentStock.Size = New System.Drawing.Size(162, 22)
        Me.mnuCurrentStock.Text = "Current Stock"
        '
        'ProductsToolStripMenuItem
        '
        Me.ProductsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductDetails, Me.mnuProductList})
        Me.ProductsToolStripMenuItem.Name = "ProductsToolStripMenuItem"
        Me.ProductsToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.ProductsToolStripMenuItem.Text = "Products"
        '
        'mnuProductDetails
        '
        Me.mnuProductDetails.Name = "mnuProductDetails"
        Me.mnuProductDetails.Size = New System.Drawing.Size(157, 22)
        Me.mnuProductDetails.Text = "Product Details"
        '
        'mnuProductList
        '
        Me.mnuProductList.Name = "mnuProductList"
        Me.mnuProductList.Size = New System.Drawing.Size(157, 22)
        Me.mnuProductList.Text = "Product List"
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuIndustry, Me.mnuItemCategory, Me.mnuItemType, Me.mnuUOM, Me.mnuSuppliers, Me.AdjustProductIDToolStripMenuItem1})
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'mnuIndustry
        '
        Me.mnuIndustry.Name = "mnuIndustry"
        Me.mnuIndustry.Size = New System.Drawing.Size(189, 22)
        Me.mnuIndustry.Text = "Industry"
        '
        'mnuItemCategory
        '
        Me.mnuItemCategory.Name = "mnuItemCategory"
        Me.mnuItemCategory.Size = New System.Drawing.Size(189, 22)
        Me.mnuItemCategory.Text = "Item Category"
        '
        'mnuItemType
        '
        Me.mnuItemType.Name = "mnuItemType"
        Me.mnuItemType.Size = New System.Drawing.Size(189, 22)
        Me.mnuItemType.Text = "Item Type"
        '
        'mnuUOM
        '
        Me.mnuUOM.Name = "mnuUOM"
        Me.mnuUOM.Size = New System.Drawing.Size(189, 22)
        Me.mnuUOM.Text = "Unit of Measurement"
        '
        'mnuSuppliers
        '
        Me.mnuSuppliers.Name = "mnuSuppliers"
        Me.mnuSuppliers.Size = New System.Drawing.Size(189, 22)
        Me.mnuSuppliers.Text = "Suppliers"
        '
        'AdjustProductIDToolStripMenuItem1
        '
        Me.AdjustProductIDToolStripMenuItem1.Name = "AdjustProductIDToolStripMenuItem1"
        Me.AdjustProductIDToolStripMenuItem1.Size = New System.Drawing.Size(189, 22)
        Me.AdjustProductIDToolStripMenuItem1.Text = "Adjust Product ID"
        '
        'SellToolStripMenuItem
        '
        Me.SellToolStripMenuItem.Name = "SellToolStripMenuItem"
        Me.SellToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SellToolStripMenuItem.Text = "Sell"
        '
        'mnuLibrary
        '
        Me.mnuLibrary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddBooksToolStripMenuItem, Me.ViewBooksByToolStripMenuItem, Me.DeleteBooksToolStripMenuItem, Me.EditBooksToolStripMenuItem, Me.ReturnBookToolStripMenuItem, Me.LendBookToolStripMenuItem, Me.BookOverdueToolStripMenuItem, Me.BooksBorrowedToolStripMenuItem, Me.FinesToolStripMenuItem})
        Me.mnuLibrary.Name = "mnuLibrary"
        Me.mnuLibrary.Size = New System.Drawing.Size(56, 20)
        Me.mnuLibrary.Text = "Library"
        Me.mnuLibrary.Visible = False
        '
        'AddBooksToolStripMenuItem
        '
        Me.AddBooksToolStripMenuItem.Name = "AddBooksToolStripMenuItem"
        Me.AddBooksToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.AddBooksToolStripMenuItem.Text = "Add Books"
        '
        'ViewBooksByToolStripMenuItem
        '
        Me.ViewBooksByToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AuthorToolStripMenuItem, Me.TitleToolStripMenuItem, Me.ISBNToolStripMenuItem, Me.PublisherToolStripMenuItem})
        Me.ViewBooksByToolStripMenuItem.Enabled = False
        Me.ViewBooksByToolStripMenuItem.Name = "ViewBooksByToolStripMenuItem"
        Me.ViewBooksByToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ViewBooksByToolStripMenuItem.Text = "View Books By ..."
        '
        'AuthorToolStripMenuItem
        '
        Me.AuthorToolStripMenuItem.Name = "AuthorToolStripMenuItem"
        Me.AuthorToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.AuthorToolStripMenuItem.Text = "Author"
        '
        'TitleToolStripMenuItem
        '
        Me.TitleToolStripMenuItem.Name = "TitleToolStripMenuItem"
        Me.TitleToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.TitleToolStripMenuItem.Text = "Title"
        '
        'ISBNToolStripMenuItem
        '
        Me.ISBNToolStripMenuItem.Name = "ISBNToolStripMenuItem"
        Me.ISBNToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.ISBNToolStripMenuItem.Text = "ISBN #"
        '
        'PublisherToolStripMenuItem
        '
        Me.PublisherToolStripMenuItem.Name = "PublisherToolStripMenuItem"
        Me.PublisherToolStripMenuItem.Size = New System.Drawing.Size(126, 22)
        Me.PublisherToolStripMenuItem.Text = "Publisher"
        '
        'DeleteBooksToolStripMenuItem
        '
        Me.DeleteBooksToolStripMenuItem.Enabled = False
        Me.DeleteBooksToolStripMenuItem.Name = "DeleteBooksToolStripMenuItem"
        Me.DeleteBooksToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.DeleteBooksToolStripMenuItem.Text = "Delete Books"
        '
        'EditBooksToolStripMenuItem
        '
        Me.EditBooksToolStripMenuItem.Enabled = False
        Me.EditBooksToolStripMenuItem.Name = "EditBooksToolStripMenuItem"
        Me.EditBooksToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.EditBooksToolStripMenuItem.Text = "Edit Books"
        '
        'ReturnBookToolStripMenuItem
        '
        Me.ReturnBookToolStripMenuItem.Enabled = False
        Me.ReturnBookToolStripMenuItem.Name = "ReturnBookToolStripMenuItem"
        Me.ReturnBookToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ReturnBookToolStripMenuItem.Text = "Return Book"
        '
        'LendBookToolStripMenuItem
        '
        Me.LendBookToolStripMenuItem.Enabled = False
        Me.LendBookToolStripMenuItem.Name = "LendBookToolStripMenuItem"
        Me.LendBookToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.LendBookToolStripMenuItem.Text = "Lend Book"
        '
        'BookOverdueToolStripMenuItem
        '
        Me.BookOverdueToolStripMenuItem.Enabled = False
        Me.BookOverdueToolStripMenuItem.Name = "BookOverdueToolStripMenuItem"
        Me.BookOverdueToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.BookOverdueToolStripMenuItem.Text = "Book Overdue"
        '
        'BooksBorrowedToolStripMenuItem
        '
        Me.BooksBorrowedToolStripMenuItem.Enabled = False
        Me.BooksBorrowedToolStripMenuItem.Name = "BooksBorrowedToolStripMenuItem"
        Me.BooksBorrowedToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.BooksBorrowedToolStripMenuItem.Text = "Books Borrowed"
        '
        'FinesToolStripMenuItem
        '
        Me.FinesToolStripMenuItem.Enabled = False
        Me.FinesToolStripMenuItem.Name = "FinesToolStripMenuItem"
        Me.FinesToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.FinesToolStripMenuItem.Text = "Fines"
        '
        'mnuAdministration
        '
        Me.mnuAdministration.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InventoryToolStripMenuItem, Me.CaptureSignatureToolStripMenuItem, Me.LettersToolStripMenuItem})
        Me.mnuAdministration.Name = "mnuAdministration"
        Me.mnuAdministration.Size = New System.Drawing.Size(97, 20)
        Me.mnuAdministration.Text = "Administration"
        '
        'InventoryToolStripMenuItem
        '
        Me.InventoryToolStripMenuItem.Name = "InventoryToolStripMenuItem"
        Me.InventoryToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.InventoryToolStripMenuItem.Text = "Inventory"
        '
        'CaptureSignatureToolStripMenuItem
        '
        Me.CaptureSignatureToolStripMenuItem.Name = "CaptureSignatureToolStripMenuItem"
        Me.CaptureSignatureToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.CaptureSignatureToolStripMenuItem.Text = "Capture Signature"
        Me.CaptureSignatureToolStripMenuItem.Visible = False
        '
        'LettersToolStripMenuItem
        '
        Me.LettersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdmissionToolStripMenuItem1, Me.FeeReminderToolStripMenuItem1, Me.ToParentsToolStripMenuItem})
        Me.LettersToolStripMenuItem.Name = "LettersToolStripMenuItem"
        Me.LettersToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.LettersToolStripMenuItem.Text = "Letters"
        Me.LettersToolStripMenuItem.Visible = False
        '
        'AdmissionToolStripMenuItem1
        '
        Me.AdmissionToolStripMenuItem1.Name = "AdmissionToolStripMenuItem1"
        Me.AdmissionToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.AdmissionToolStripMenuItem1.Text = "Admission"
        '
        'FeeReminderToolStripMenuItem1
        '
        Me.FeeReminderToolStripMenuItem1.Name = "FeeReminderToolStripMenuItem1"
        Me.FeeReminderToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
        Me.FeeReminderToolStripMenuItem1.Text = "Fee Reminder"
        '
        'ToParentsToolStripMenuItem
        '
        Me.ToParentsToolStripMenuItem.Name = "ToParentsToolStripMenuItem"
        Me.ToParentsToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ToParentsToolStripMenuItem.Text = "To Parents"
        '
        'mnuSystemSetup
        '
        Me.mnuSystemSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTerminalReportType, Me.mnuAcademicYear, Me.mnuGradeSystem, Me.mnuClassForm, Me.mnuHouses, Me.ToolStripMenuItem3, Me.mnuSchoolDetails, Me.mnuPercentage, Me.mnuProgram, Me.mnuStaffInfo, Me.mnuModifyStudentID, Me.mnuStudentInfo, Me.mnuSubjects, Me.mnuMedicalInfo, Me.mnuReceiptDescription, Me.mnuSysUsers, Me.mnuFees, Me.mnuStudentIDPrefix, Me.mnuDepartment, Me.mnuGroupActivity, Me.mnuNationality, Me.mnuExchangeRate, Me.mnuPromote, Me.ToolStripMenuItem2, Me.mnuBillNote, Me.mnuReOpening, Me.mnuExpenseType, Me.mnuDeleteBillFee, Me.mnuAdmissionYear, Me.mnuSetFont, Me.mnuIncomeType})
        Me.mnuSystemSetup.Name = "mnuSystemSetup"
        Me.mnuSystemSetup.Size = New System.Drawing.Size(94, 20)
        Me.mnuSystemSetup.Text = "System Setup"
        '
        'mnuTerminalReportType
        '
        Me.mnuTerminalReportType.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdminTools, Me.mnuDeleteBill, Me.mnuUpdateDatabase, Me.mnuMoveCA, Me.mnuChangeClass, Me.mnuAdjustClassSize, Me.mnuAdjustStudentID, Me.mnuAdjustStaffID, Me.stClassManually, Me.mnuChangeTermAcademic, Me.mnuNoClass, Me.mnuUpdateClassInCA, Me.DeToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ClearStudentBillAndFeesToolStripMenuItem, Me.mnuAdjustReceipt, Me.mnuActivity, Me.AdjustProductIDToolStripMenuItem})
        Me.mnuTerminalReportType.Name = "mnuTerminalReportType"
        Me.mnuTerminalReportType.Size = New System.Drawing.Size(208, 26)
        Me.mnuTerminalReportType.Text = "Administrative Tools"
        '
        'mnuAdminTools
        '
        Me.mnuAdminTools.Name = "mnuAdminTools"
        Me.mnuAdminTools.Size = New System.Drawing.Size(289, 22)
        Me.mnuAdminTools.Text = "Fix Billing Issues"
        '
        'mnuDeleteBill
        '
        Me.mnuDeleteBill.Name = "mnuDeleteBill"
        Me.mnuDeleteBill.Size = New System.Drawing.Size(289, 22)
        Me.mnuDeleteBill.Text = "Delete All Bill and Fees"
        Me.mnuDeleteBill.Visible = False
        '
        'mnuUpdateDatabase
        '
        Me.mnuUpdateDatabase.Name = "mnuUpdateDatabase"
        Me.mnuUpdateDatabase.Size = New System.Drawing.Size(289, 22)
        Me.mnuUpdateDatabase.Text = "Update Database"
        '
        'mnuMoveCA
        '
        Me.mnuMoveCA.Name = "mnuMoveCA"
        Me.mnuMoveCA.Size = New System.Drawing.Size(289, 22)
        Me.mnuMoveCA.Text = "Move Continuous Assessment"
        '
        'mnuChangeClass
        '
        Me.mnuChangeClass.Name = "mnuChangeClass"
        Me.mnuChangeClass.Size = New System.Drawing.Size(289, 22)
        Me.mnuChangeClass.Text = "Change CA Class"
        '
        'mnuAdjustClassSize
        '
        Me.mnuAdjustClassSize.Name = "mnuAdjustClassSize"
        Me.mnuAdjustClassSize.Size = New System.Drawing.Size(289, 22)
        Me.mnuAdjustClassSize.Text = "Adjust Class Size"
        '
        'mnuAdjustStudentID
        '
        Me.mnuAdjustStudentID.Name = "mnuAdjustStudentID"
        Me.mnuAdjustStudentID.Size = New System.Drawing.Size(289, 22)
        Me.mnuAdjustStudentID.Text = "Adjust Student ID"
        '
        'mnuAdjustStaffID
        '
        Me.mnuAdjustStaffID.Name = "mnuAdjustStaffID"
        Me.mnuAdjustStaffID.Size = New System.Drawing.Size(289, 22)
        Me.mnuAdjustStaffID.Text = "Adjust Staff ID"
        '
        'stClassManually
        '
        Me.stClassManually.Name = "stClassManually"
        Me.stClassManually.Size = New System.Drawing.Size(289, 22)
        Me.stClassManually.Text = "Adjust Class Manually"
        '
        'mnuChangeTermAcademic
        '
        Me.mnuChangeTermAcademic.Name = "mnuChangeTermAcademic"
        Me.mnuChangeTermAcademic.Size = New System.Drawing.Size(289, 22)
        Me.mnuChangeTermAcademic.Text = "Change Term and Academic Year in CA"
        '
        'mnuNoClass
        '
        Me.mnuNoClass.Name = "mnuNoClass"
        Me.mnuNoClass.Size = New System.Drawing.Size(289, 22)
        Me.mnuNoClass.Text = "CA with no Class"
        '
        'mnuUpdateClassInCA
        '
        Me.mnuUpdateClassInCA.Name = "mnuUpdateClassInCA"
        Me.mnuUpdateClassInCA.Size = New System.Drawing.Size(289, 22)
        Me.mnuUpdateClassInCA.Text = "Update Class in CA"
        '
        'DeToolStripMenuItem
        '
        Me.DeToolStripMenuItem.Name = "DeToolStripMenuItem"
        Me.DeToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.DeToolStripMenuItem.Text = "de"
        Me.DeToolStripMenuItem.Visible = False
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.ClearToolStripMenuItem.Text = "Clear Student Photos"
        Me.ClearToolStripMenuItem.Visible = False
        '
        'ClearStudentBillAndFeesToolStripMenuItem
        '
        Me.ClearStudentBillAndFeesToolStripMenuItem.Name = "ClearStudentBillAndFeesToolStripMenuItem"
        Me.ClearStudentBillAndFeesToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.ClearStudentBillAndFeesToolStripMenuItem.Text = "Clear Student Bill and Fees"
        Me.ClearStudentBillAndFeesToolStripMenuItem.Visible = False
        '
        'mnuAdjustReceipt
        '
        Me.mnuAdjustReceipt.Name = "mnuAdjustReceipt"
        Me.mnuAdjustReceipt.Size = New System.Drawing.Size(289, 22)
        Me.mnuAdjustReceipt.Text = "Adjust Receipt"
        '
        'mnuActivity
        '
        Me.mnuActivity.Name = "mnuActivity"
        Me.mnuActivity.Size = New System.Drawing.Size(289, 22)
        Me.mnuActivity.Text = "System Activity"
        '
        'AdjustProductIDToolStripMenuItem
        '
        Me.AdjustProductIDToolStripMenuItem.Name = "AdjustProductIDToolStripMenuItem"
        Me.AdjustProductIDToolStripMenuItem.Size = New System.Drawing.Size(289, 22)
        Me.AdjustProductIDToolStripMenuItem.Text = "Adjust Product ID"
        '
        'mnuAcademicYear
        '
        Me.mnuAcademicYear.Image = CType(resources.GetObject("mnuAcademicYear.Image"), System.Drawing.Image)
        Me.mnuAcademicYear.Name = "mnuAcademicYear"
        Me.mnuAcademicYear.Size = New System.Drawing.Size(208, 26)
        Me.mnuAcademicYear.Text = "Academic Year"
        '
        'mnuGradeSystem
        '
        Me.mnuGradeSystem.Image = CType(resources.GetObject("mnuGradeSystem.Image"), System.Drawing.Image)
        Me.mnuGradeSystem.Name = "mnuGradeSystem"
        Me.mnuGradeSystem.Size = New System.Drawing.Size(208, 26)
        Me.mnuGradeSystem.Text = "Grade System"
        '
        'mnuClassForm
        '
        Me.mnuClassForm.Image = CType(resources.GetObject("mnuClassForm.Image"), System.Drawing.Image)
        Me.mnuClassForm.Name = "mnuClassForm"
        Me.mnuClassForm.Size = New System.Drawing.Size(208, 26)
        Me.mnuClassForm.Text = "Classes / Forms"
        '
        'mnuHouses
        '
        Me.mnuHouses.Image = CType(resources.GetObject("mnuHouses.Image"), System.Drawing.Image)
        Me.mnuHouses.Name = "mnuHouses"
        Me.mnuHouses.Size = New System.Drawing.Size(208, 26)
        Me.mnuHouses.Text = "Houses"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAttendance, Me.mnuConduct, Me.mnuInterest, Me.mnuRemarks, Me.mnuAttitude, Me.ReportTypeToolStripMenuItem, Me.HeadTypeToolStripMenuItem, Me.mnuHeadSignature})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 26)
        Me.ToolStripMenuItem3.Text = "Terminal Report Details"
        '
        'mnuAttendance
        '
        Me.mnuAttendance.Name = "mnuAttendance"
        Me.mnuAttendance.Size = New System.Drawing.Size(212, 22)
        Me.mnuAttendance.Text = "Attendance"
        '
        'mnuConduct
        '
        Me.mnuConduct.Name = "mnuConduct"
        Me.mnuConduct.Size = New System.Drawing.Size(212, 22)
        Me.mnuConduct.Text = "Conduct"
        '
        'mnuInterest
        '
        Me.mnuInterest.Name = "mnuInterest"
        Me.mnuInterest.Size = New System.Drawing.Size(212, 22)
        Me.mnuInterest.Text = "Interest"
        '
        'mnuRemarks
        '
        Me.mnuRemarks.Name = "mnuRemarks"
        Me.mnuRemarks.Size = New System.Drawing.Size(212, 22)
        Me.mnuRemarks.Text = "Remarks"
        '
        'mnuAttitude
        '
        Me.mnuAttitude.Name = "mnuAttitude"
        Me.mnuAttitude.Size = New System.Drawing.Size(212, 22)
        Me.mnuAttitude.Text = "Attitude"
        '
        'ReportTypeToolStripMenuItem
        '
        Me.ReportTypeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewSHS, Me.mnuNewJHS, Me.mnuLegacy})
        Me.ReportTypeToolStripMenuItem.Name = "ReportTypeToolStripMenuItem"
        Me.ReportTypeToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ReportTypeToolStripMenuItem.Text = "Report Type"
        '
        'mnuNewSHS
        '
        Me.mnuNewSHS.CheckOnClick = True
        Me.mnuNewSHS.Name = "mnuNewSHS"
        Me.mnuNewSHS.Size = New System.Drawing.Size(127, 22)
        Me.mnuNewSHS.Text = "New SHS"
        '
        'mnuNewJHS
        '
        Me.mnuNewJHS.CheckOnClick = True
        Me.mnuNewJHS.Name = "mnuNewJHS"
        Me.mnuNewJHS.Size = New System.Drawing.Size(127, 22)
        Me.mnuNewJHS.Text = "New JHS"
        '
        'mnuLegacy
        '
        Me.mnuLegacy.Checked = True
        Me.mnuLegacy.CheckOnClick = True
        Me.mnuLegacy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLegacy.Name = "mnuLegacy"
        Me.mnuLegacy.Size = New System.Drawing.Size(127, 22)
        Me.mnuLegacy.Text = "Legacy"
        '
        'HeadTypeToolStripMenuItem
        '
        Me.HeadTypeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHeadMaster, Me.mnuHeadMistress})
        Me.HeadTypeToolStripMenuItem.Name = "HeadTypeToolStripMenuItem"
        Me.HeadTypeToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.HeadTypeToolStripMenuItem.Text = "Head Type"
        '
        'mnuHeadMaster
        '
        Me.mnuHeadMaster.Checked = True
        Me.mnuHeadMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuHeadMaster.Name = "mnuHeadMaster"
        Me.mnuHeadMaster.Size = New System.Drawing.Size(180, 22)
        Me.mnuHeadMaster.Text = "Head Master"
        '
        'mnuHeadMistress
        '
        Me.mnuHeadMistress.Name = "mnuHeadMistress"
        Me.mnuHeadMistress.Size = New System.Drawing.Size(180, 22)
        Me.mnuHeadMistress.Text = "Head Mistress"
        '
        'mnuSchoolDetails
        '
        Me.mnuSchoolDetails.Image = CType(resources.GetObject("mnuSchoolDetails.Image"), System.Drawing.Image)
        Me.mnuSchoolDetails.Name = "mnuSchoolDetails"
        Me.mnuSchoolDetails.Size = New System.Drawing.Size(208, 26)
        Me.mnuSchoolDetails.Text = "School Details"
        '
        'mnuPercentage
        '
        Me.mnuPercentage.Image = CType(resources.GetObject("mnuPercentage.Image"), System.Drawing.Image)
        Me.mnuPercentage.Name = "mnuPercentage"
        Me.mnuPercentage.Size = New System.Drawing.Size(208, 26)
        Me.mnuPercentage.Text = "Percentage"
        '
        'mnuProgram
        '
        Me.mnuProgram.Image = CType(resources.GetObject("mnuProgram.Image"), System.Drawing.Image)
        Me.mnuProgram.Name = "mnuProgram"
        Me.mnuProgram.Size = New System.Drawing.Size(208, 26)
        Me.mnuProgram.Text = "Programmes"
        '
        'mnuStaffInfo
        '
        Me.mnuStaffInfo.Image = CType(resources.GetObject("mnuStaffInfo.Image"), System.Drawing.Image)
        Me.mnuStaffInfo.Name = "mnuStaffInfo"
        Me.mnuStaffInfo.Size = New System.Drawing.Size(208, 26)
        Me.mnuStaffInfo.Text = "Other Staff Info"
        '
        'mnuModifyStudentID
        '
        Me.mnuModifyStudentID.Name = "mnuModifyStudentID"
        Me.mnuModifyStudentID.Size = New System.Drawing.Size(208, 26)
        Me.mnuModifyStudentID.Text = "Modify StudentID"
        '
        'mnuStudentInfo
        '
        Me.mnuStudentInfo.Image = CType(resources.GetObject("mnuStudentInfo.Image"), System.Drawing.Image)
        Me.mnuStudentInfo.Name = "mnuStudentInfo"
        Me.mnuStudentInfo.Size = New System.Drawing.Size(208, 26)
        Me.mnuStudentInfo.Text = "Other Student Info"
        '
        'mnuSubjects
        '
        Me.mnuSubjects.Image = CType(resources.GetObject("mnuSubjects.Image"), System.Drawing.Image)
        Me.mnuSubjects.Name = "mnuSubjects"
        Me.mnuSubjects.Size = New System.Drawing.Size(208, 26)
        Me.mnuSubjects.Text = "Subjects"
        '
        'mnuMedicalInfo
        '
        Me.mnuMedicalInfo.AccessibleName = ""
        Me.mnuMedicalInfo.Name = "mnuMedicalInfo"
        Me.mnuMedicalInfo.Size = New System.Drawing.Size(208, 26)
        Me.mnuMedicalInfo.Text = "Medical Info"
        '
        'mnuReceiptDescription
        '
        Me.mnuReceiptDescription.Image = CType(resources.GetObject("mnuReceiptDescription.Image"), System.Drawing.Image)
        Me.mnuReceiptDescription.Name = "mnuReceiptDescription"
        Me.mnuReceiptDescription.Size = New System.Drawing.Size(208, 26)
        Me.mnuReceiptDescription.Text = "Receipt Description"
        '
        'mnuSysUsers
        '
        Me.mnuSysUsers.Image = CType(resources.GetObject("mnuSysUsers.Image"), System.Drawing.Image)
        Me.mnuSysUsers.Name = "mnuSysUsers"
        Me.mnuSysUsers.Size = New System.Drawing.Size(208, 26)
        Me.mnuSysUsers.Text = "Users"
        '
        'mnuFees
        '
        Me.mnuFees.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTermly, Me.mnuMonthly, Me.mnuFeeNames, Me.mnuFeedingFeeSetup, Me.mnuTransportFee, Me.mnuWeeks, Me.mnuResidentialArea})
        Me.mnuFees.Image = CType(resources.GetObject("mnuFees.Image"), System.Drawing.Image)
        Me.mnuFees.Name = "mnuFees"
        Me.mnuFees.Size = New System.Drawing.Size(208, 26)
        Me.mnuFees.Text = "Fee Setup"
        '
        'mnuTermly
        '
        Me.mnuTermly.Name = "mnuTermly"
        Me.mnuTermly.Size = New System.Drawing.Size(185, 22)
        Me.mnuTermly.Text = "Termly Fee Setup"
        '
        'mnuMonthly
        '
        Me.mnuMonthly.Name = "mnuMonthly"
        Me.mnuMonthly.Size = New System.Drawing.Size(185, 22)
        Me.mnuMonthly.Text = "Monthly Fee Setup"
        Me.mnuMonthly.Visible = False
        '
        'mnuFeeNames
        '
        Me.mnuFeeNames.Name = "mnuFeeNames"
        Me.mnuFeeNames.Size = New System.Drawing.Size(185, 22)
        Me.mnuFeeNames.Text = "Fee Names"
        Me.mnuFeeNames.Visible = False
        '
        'mnuFeedingFeeSetup
        '
        Me.mnuFeedingFeeSetup.Name = "mnuFeedingFeeSetup"
        Me.mnuFeedingFeeSetup.Size = New System.Drawing.Size(185, 22)
        Me.mnuFeedingFeeSetup.Text = "Feeding Fee Setup"
        '
        'mnuTransportFee
        '
        Me.mnuTransportFee.Name = "mnuTransportFee"
        Me.mnuTransportFee.Size = New System.Drawing.Size(185, 22)
        Me.mnuTransportFee.Text = "Transport Fee Setup"
        '
        'mnuWeeks
        '
        Me.mnuWeeks.Name = "mnuWeeks"
        Me.mnuWeeks.Size = New System.Drawing.Size(185, 22)
        Me.mnuWeeks.Text = "Weeks"
        '
        'mnuResidentialArea
        '
        Me.mnuResidentialArea.Name = "mnuResidentialArea"
        Me.mnuResidentialArea.Size = New System.Drawing.Size(185, 22)
        Me.mnuResidentialArea.Text = "Residential Area"
        '
        'mnuStudentIDPrefix
        '
        Me.mnuStudentIDPrefix.Image = CType(resources.GetObject("mnuStudentIDPrefix.Image"), System.Drawing.Image)
        Me.mnuStudentIDPrefix.Name = "mnuStudentIDPrefix"
        Me.mnuStudentIDPrefix.Size = New System.Drawing.Size(208, 26)
        Me.mnuStudentIDPrefix.Text = "Student ID Prefix"
        '
        'mnuDepartment
        '
        Me.mnuDepartment.Image = CType(resources.GetObject("mnuDepartment.Image"), System.Drawing.Image)
        Me.mnuDepartment.Name = "mnuDepartment"
        Me.mnuDepartment.Size = New System.Drawing.Size(208, 26)
        Me.mnuDepartment.Text = "Department"
        '
        'mnuGroupActivity
        '
        Me.mnuGroupActivity.Image = CType(resources.GetObject("mnuGroupActivity.Image"), System.Drawing.Image)
        Me.mnuGroupActivity.Name = "mnuGroupActivity"
        Me.mnuGroupActivity.Size = New System.Drawing.Size(208, 26)
        Me.mnuGroupActivity.Text = "Group Activity"
        '
        'mnuNationality
        '
        Me.mnuNationality.Image = CType(resources.GetObject("mnuNationality.Image"), System.Drawing.Image)
        Me.mnuNationality.Name = "mnuNationality"
        Me.mnuNationality.Size = New System.Drawing.Size(208, 26)
        Me.mnuNationality.Text = "Nationality"
        '
        'mnuExchangeRate
        '
        Me.mnuExchangeRate.Image = CType(resources.GetObject("mnuExchangeRate.Image"), System.Drawing.Image)
        Me.mnuExchangeRate.Name = "mnuExchangeRate"
        Me.mnuExchangeRate.Size = New System.Drawing.Size(208, 26)
        Me.mnuExchangeRate.Text = "Exchange Rate"
        '
        'mnuPromote
        '
        Me.mnuPromote.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPromoteCriteria, Me.mnuPromoteStu})
        Me.mnuPromote.Image = CType(resources.GetObject("mnuPromote.Image"), System.Drawing.Image)
        Me.mnuPromote.Name = "mnuPromote"
        Me.mnuPromote.Size = New System.Drawing.Size(208, 26)
        Me.mnuPromote.Text = "Promotion"
        '
        'mnuPromoteCriteria
        '
        Me.mnuPromoteCriteria.Name = "mnuPromoteCriteria"
        Me.mnuPromoteCriteria.Size = New System.Drawing.Size(180, 22)
        Me.mnuPromoteCriteria.Text = "Promotion Criteria"
        Me.mnuPromoteCriteria.Visible = False
        '
        'mnuPromoteStu
        '
        Me.mnuPromoteStu.Name = "mnuPromoteStu"
        Me.mnuPromoteStu.Size = New System.Drawing.Size(180, 22)
        Me.mnuPromoteStu.Text = "Promote Students"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 26)
        Me.ToolStripMenuItem2.Text = "Educational Level"
        '
        'mnuBillNote
        '
        Me.mnuBillNote.Name = "mnuBillNote"
        Me.mnuBillNote.Size = New System.Drawing.Size(208, 26)
        Me.mnuBillNote.Text = "Bill Note"
        '
        'mnuReOpening
        '
        Me.mnuReOpening.Name = "mnuReOpening"
        Me.mnuReOpening.Size = New System.Drawing.Size(208, 26)
        Me.mnuReOpening.Text = "Re-Opening Date"
        '
        'mnuExpenseType
        '
        Me.mnuExpenseType.Name = "mnuExpenseType"
        Me.mnuExpenseType.Size = New System.Drawing.Size(208, 26)
        Me.mnuExpenseType.Text = "Expense Type"
        '
        'mnuDeleteBillFee
        '
        Me.mnuDeleteBillFee.Name = "mnuDeleteBillFee"
        Me.mnuDeleteBillFee.Size = New System.Drawing.Size(208, 26)
        Me.mnuDeleteBillFee.Text = "Delete Fee and Bill "
        Me.mnuDeleteBillFee.Visible = False
        '
        'mnuAdmissionYear
        '
        Me.mnuAdmissionYear.Name = "mnuAdmissionYear"
        Me.mnuAdmissionYear.Size = New System.Drawing.Size(208, 26)
        Me.mnuAdmissionYear.Text = "Admission Year"
        '
        'mnuSetFont
        '
        Me.mnuSetFont.Name = "mnuSetFont"
        Me.mnuSetFont.Size = New System.Drawing.Size(208, 26)
        Me.mnuSetFont.Text = "Set Font"
        '
        'mnuIncomeType
        '
        Me.mnuIncomeType.Name = "mnuIncomeType"
        Me.mnuIncomeType.Size = New System.Drawing.Size(208, 26)
        Me.mnuIncomeType.Text = "Income Type"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout, Me.mnuActivationCode, Me.mnuRegister, Me.ToolStripMenuItem1, Me.mnuOnlineHelp, Me.mnuUpdate})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(174, 22)
        Me.mnuAbout.Text = "About ElneTec"
        '
        'mnuActivationCode
        '
        Me.mnuActivationCode.Enabled = False
        Me.mnuActivationCode.Name = "mnuActivationCode"
        Me.mnuActivationCode.Size = New System.Drawing.Size(174, 22)
        Me.mnuActivationCode.Text = "Activation Code"
        Me.mnuActivationCode.Visible = False
        '
        'mnuRegister
        '
        Me.mnuRegister.Enabled = False
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(174, 22)
        Me.mnuRegister.Text = "Register"
        Me.mnuRegister.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem1.Text = "ma"
        Me.ToolStripMenuItem1.Visible = False
        '
        'mnuOnlineHelp
        '
        Me.mnuOnlineHelp.Name = "mnuOnlineHelp"
        Me.mnuOnlineHelp.Size = New System.Drawing.Size(174, 22)
        Me.mnuOnlineHelp.Text = "Online Help"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Size = New System.Drawing.Size(174, 22)
        Me.mnuUpdate.Text = "Check for Updates"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbAddStaff, Me.tsbAddStudent, Me.tsbStudent, Me.tsbStaffInfo, Me.tsbAllStudents, Me.tsbPastStudent, Me.ToolStripSeparator1, Me.tsbReport, Me.tsbCA, Me.tsbCummulative, Me.tsbFindCA, Me.tsbClassReport, Me.tsbBoardSheet, Me.ToolStripSeparator2, Me.tsbDailyCash, Me.tsbBill, Me.tsbEditExpenditure, Me.tsbGeneralLedger, Me.tsbStudentLedger, Me.tsbExpenses, Me.tsbReceipt, Me.ToolStripSeparator3, Me.tsbAcademicYear, Me.tsbAddExpenses, Me.tsbAddClass, Me.tsbColor, Me.tsbProgrammes, Me.tsbDepartments, Me.tsbExchangeRate, Me.tsbFeeSetup, Me.tsbGradeSystem, Me.tsbGroupActivity, Me.tsbHouses, Me.tsbNationality, Me.tsbOtherStaffInfo, Me.tsbOtherStudentInfo, Me.tsbPercentage, Me.tsbSchoolDetails, Me.tsbSubject, Me.tsbSMS, Me.ToolStripButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(985, 27)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbAddStaff
        '
        Me.tsbAddStaff.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddStaff.Image = CType(resources.GetObject("tsbAddStaff.Image"), System.Drawing.Image)
        Me.tsbAddStaff.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddStaff.Name = "tsbAddStaff"
        Me.tsbAddStaff.Size = New System.Drawing.Size(24, 24)
        Me.tsbAddStaff.Text = "Add Staff"
        '
        'tsbAddStudent
        '
        Me.tsbAddStudent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddStudent.Image = CType(resources.GetObject("tsbAddStudent.Image"), System.Drawing.Image)
        Me.tsbAddStudent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddStudent.Name = "tsbAddStudent"
        Me.tsbAddStudent.Size = New System.Drawing.Size(24, 24)
        Me.tsbAddStudent.Text = "Add Student"
        '
        'tsbStudent
        '
        Me.tsbStudent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStudent.Image = CType(resources.GetObject("tsbStudent.Image"), System.Drawing.Image)
        Me.tsbStudent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStudent.Name = "tsbStudent"
        Me.tsbStudent.Size = New System.Drawing.Size(24, 24)
        Me.tsbStudent.Text = "Student Information"
        '
        'tsbStaffInfo
        '
        Me.tsbStaffInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStaffInfo.Image = CType(resources.GetObject("tsbStaffInfo.Image"), System.Drawing.Image)
        Me.tsbStaffInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStaffInfo.Name = "tsbStaffInfo"
        Me.tsbStaffInfo.Size = New System.Drawing.Size(24, 24)
        Me.tsbStaffInfo.Text = "Staff info"
        '
        'tsbAllStudents
        '
        Me.tsbAllStudents.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAllStudents.Image = CType(resources.GetObject("tsbAllStudents.Image"), System.Drawing.Image)
        Me.tsbAllStudents.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAllStudents.Name = "tsbAllStudents"
        Me.tsbAllStudents.Size = New System.Drawing.Size(24, 24)
        Me.tsbAllStudents.Text = "View All Students"
        '
        'tsbPastStudent
        '
        Me.tsbPastStudent.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPastStudent.Image = CType(resources.GetObject("tsbPastStudent.Image"), System.Drawing.Image)
        Me.tsbPastStudent.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPastStudent.Name = "tsbPastStudent"
        Me.tsbPastStudent.Size = New System.Drawing.Size(24, 24)
        Me.tsbPastStudent.Text = "Past Student"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'tsbReport
        '
        Me.tsbReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbReport.Image = CType(resources.GetObject("tsbReport.Image"), System.Drawing.Image)
        Me.tsbReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReport.Name = "tsbReport"
        Me.tsbReport.Size = New System.Drawing.Size(24, 24)
        Me.tsbReport.Text = "Report"
        '
        'tsbCA
        '
        Me.tsbCA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCA.Image = CType(resources.GetObject("tsbCA.Image"), System.Drawing.Image)
        Me.tsbCA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCA.Name = "tsbCA"
        Me.tsbCA.Size = New System.Drawing.Size(24, 24)
        Me.tsbCA.Text = "Continuous Assessment"
        '
        'tsbCummulative
        '
        Me.tsbCummulative.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbCummulative.Image = CType(resources.GetObject("tsbCummulative.Image"), System.Drawing.Image)
        Me.tsbCummulative.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCummulative.Name = "tsbCummulative"
        Me.tsbCummulative.Size = New System.Drawing.Size(24, 24)
        Me.tsbCummulative.Text = "Cummulative"
        '
        'tsbFindCA
        '
        Me.tsbFindCA.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFindCA.Image = CType(resources.GetObject("tsbFindCA.Image"), System.Drawing.Image)
        Me.tsbFindCA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFindCA.Name = "tsbFindCA"
        Me.tsbFindCA.Size = New System.Drawing.Size(24, 24)
        Me.tsbFindCA.Text = "Find Continuous Assessment"
        '
        'tsbClassReport
        '
        Me.tsbClassReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClassReport.Image = CType(resources.GetObject("tsbClassReport.Image"), System.Drawing.Image)
        Me.tsbClassReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClassReport.Name = "tsbClassReport"
        Me.tsbClassReport.Size = New System.Drawing.Size(24, 24)
        Me.tsbClassReport.Text = "Class Report"
        '
        'tsbBoardSheet
        '
        Me.tsbBoardSheet.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBoardSheet.Image = CType(resources.GetObject("tsbBoardSheet.Image"), System.Drawing.Image)
        Me.tsbBoardSheet.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBoardSheet.Name = "tsbBoardSheet"
        Me.tsbBoardSheet.Size = New System.Drawing.Size(24, 24)
        Me.tsbBoardSheet.Text = "Broad Sheet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'tsbDailyCash
        '
        Me.tsbDailyCash.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDailyCash.Image = CType(resources.GetObject("tsbDailyCash.Image"), System.Drawing.Image)
        Me.tsbDailyCash.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDailyCash.Name = "tsbDailyCash"
        Me.tsbDailyCash.Size = New System.Drawing.Size(24, 24)
        Me.tsbDailyCash.Text = "Daily Cash Register"
        '
        'tsbBill
        '
        Me.tsbBill.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbBill.Image = CType(resources.GetObject("tsbBill.Image"), System.Drawing.Image)
        Me.tsbBill.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbBill.Name = "tsbBill"
        Me.tsbBill.Size = New System.Drawing.Size(24, 24)
        Me.tsbBill.Text = "Bill"
        '
        'tsbEditExpenditure
        '
        Me.tsbEditExpenditure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbEditExpenditure.Image = CType(resources.GetObject("tsbEditExpenditure.Image"), System.Drawing.Image)
        Me.tsbEditExpenditure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEditExpenditure.Name = "tsbEditExpenditure"
        Me.tsbEditExpenditure.Size = New System.Drawing.Size(24, 24)
        Me.tsbEditExpenditure.Text = "Edit Expenditure"
        '
        'tsbGeneralLedger
        '
        Me.tsbGeneralLedger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGeneralLedger.Image = CType(resources.GetObject("tsbGeneralLedger.Image"), System.Drawing.Image)
        Me.tsbGeneralLedger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGeneralLedger.Name = "tsbGeneralLedger"
        Me.tsbGeneralLedger.Size = New System.Drawing.Size(24, 24)
        Me.tsbGeneralLedger.Text = "General Ledge"
        '
        'tsbStudentLedger
        '
        Me.tsbStudentLedger.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbStudentLedger.Image = CType(resources.GetObject("tsbStudentLedger.Image"), System.Drawing.Image)
        Me.tsbStudentLedger.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbStudentLedger.Name = "tsbStudentLedger"
        Me.tsbStudentLedger.Size = New System.Drawing.Size(24, 24)
        Me.tsbStudentLedger.Text = "Student Ledge"
        '
        'tsbExpenses
        '
        Me.tsbExpenses.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExpenses.Image = CType(resources.GetObject("tsbExpenses.Image"), System.Drawing.Image)
        Me.tsbExpenses.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExpenses.Name = "tsbExpenses"
        Me.tsbExpenses.Size = New System.Drawing.Size(24, 24)
        Me.tsbExpenses.Text = "Add Expense"
        '
        'tsbReceipt
        '
        Me.tsbReceipt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbReceipt.Image = CType(resources.GetObject("tsbReceipt.Image"), System.Drawing.Image)
        Me.tsbReceipt.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReceipt.Name = "tsbReceipt"
        Me.tsbReceipt.Size = New System.Drawing.Size(24, 24)
        Me.tsbReceipt.Text = "Receipt"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'tsbAcademicYear
        '
        Me.tsbAcademicYear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAcademicYear.Image = CType(resources.GetObject("tsbAcademicYear.Image"), System.Drawing.Image)
        Me.tsbAcademicYear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAcademicYear.Name = "tsbAcademicYear"
        Me.tsbAcademicYear.Size = New System.Drawing.Size(24, 24)
        Me.tsbAcademicYear.Text = "Academic Year"
        '
        'tsbAddExpenses
        '
        Me.tsbAddExpenses.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddExpenses.Enabled = False
        Me.tsbAddExpenses.Image = CType(resources.GetObject("tsbAddExpenses.Image"), System.Drawing.Image)
        Me.tsbAddExpenses.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddExpenses.Name = "tsbAddExpenses"
        Me.tsbAddExpenses.Size = New System.Drawing.Size(24, 24)
        Me.tsbAddExpenses.Text = "Add Expenses"
        Me.tsbAddExpenses.Visible = False
        '
        'tsbAddClass
        '
        Me.tsbAddClass.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddClass.Image = CType(resources.GetObject("tsbAddClass.Image"), System.Drawing.Image)
        Me.tsbAddClass.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddClass.Name = "tsbAddClass"
        Me.tsbAddClass.Size = New System.Drawing.Size(24, 24)
        Me.tsbAddClass.Text = "Add Class"
        '
        'tsbColor
        '
        Me.tsbColor.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbColor.Image = CType(resources.GetObject("tsbColor.Image"), System.Drawing.Image)
        Me.tsbColor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbColor.Name = "tsbColor"
        Me.tsbColor.Size = New System.Drawing.Size(24, 24)
        Me.tsbColor.Text = "Change Default Color/theme"
        '
        'tsbProgrammes
        '
        Me.tsbProgrammes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbProgrammes.Image = CType(resources.GetObject("tsbProgrammes.Image"), System.Drawing.Image)
        Me.tsbProgrammes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbProgrammes.Name = "tsbProgrammes"
        Me.tsbProgrammes.Size = New System.Drawing.Size(24, 24)
        Me.tsbProgrammes.Text = "Programmes"
        '
        'tsbDepartments
        '
        Me.tsbDepartments.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDepartments.Image = CType(resources.GetObject("tsbDepartments.Image"), System.Drawing.Image)
        Me.tsbDepartments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDepartments.Name = "tsbDepartments"
        Me.tsbDepartments.Size = New System.Drawing.Size(24, 24)
        Me.tsbDepartments.Text = "Add Department"
        '
        'tsbExchangeRate
        '
        Me.tsbExchangeRate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbExchangeRate.Image = CType(resources.GetObject("tsbExchangeRate.Image"), System.Drawing.Image)
        Me.tsbExchangeRate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExchangeRate.Name = "tsbExchangeRate"
        Me.tsbExchangeRate.Size = New System.Drawing.Size(24, 24)
        Me.tsbExchangeRate.Text = "Exchange Rate"
        Me.tsbExchangeRate.Visible = False
        '
        'tsbFeeSetup
        '
        Me.tsbFeeSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbFeeSetup.Image = CType(resources.GetObject("tsbFeeSetup.Image"), System.Drawing.Image)
        Me.tsbFeeSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFeeSetup.Name = "tsbFeeSetup"
        Me.tsbFeeSetup.Size = New System.Drawing.Size(24, 24)
        Me.tsbFeeSetup.Text = "Fee Setup"
        '
        'tsbGradeSystem
        '
        Me.tsbGradeSystem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGradeSystem.Image = CType(resources.GetObject("tsbGradeSystem.Image"), System.Drawing.Image)
        Me.tsbGradeSystem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGradeSystem.Name = "tsbGradeSystem"
        Me.tsbGradeSystem.Size = New System.Drawing.Size(24, 24)
        Me.tsbGradeSystem.Text = "Grade System"
        '
        'tsbGroupActivity
        '
        Me.tsbGroupActivity.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGroupActivity.Image = CType(resources.GetObject("tsbGroupActivity.Image"), System.Drawing.Image)
        Me.tsbGroupActivity.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGroupActivity.Name = "tsbGroupActivity"
        Me.tsbGroupActivity.Size = New System.Drawing.Size(24, 24)
        Me.tsbGroupActivity.Text = "Group Activity"
        '
        'tsbHouses
        '
        Me.tsbHouses.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHouses.Image = CType(resources.GetObject("tsbHouses.Image"), System.Drawing.Image)
        Me.tsbHouses.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbHouses.Name = "tsbHouses"
        Me.tsbHouses.Size = New System.Drawing.Size(24, 24)
        Me.tsbHouses.Text = "Houses"
        '
        'tsbNationality
        '
        Me.tsbNationality.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbNationality.Image = CType(resources.GetObject("tsbNationality.Image"), System.Drawing.Image)
        Me.tsbNationality.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbNationality.Name = "tsbNationality"
        Me.tsbNationality.Size = New System.Drawing.Size(24, 24)
        Me.tsbNationality.Text = "Nationality"
        '
        'tsbOtherStaffInfo
        '
        Me.tsbOtherStaffInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOtherStaffInfo.Image = CType(resources.GetObject("tsbOtherStaffInfo.Image"), System.Drawing.Image)
        Me.tsbOtherStaffInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOtherStaffInfo.Name = "tsbOtherStaffInfo"
        Me.tsbOtherStaffInfo.Size = New System.Drawing.Size(24, 24)
        Me.tsbOtherStaffInfo.Text = "Other Staff Info"
        '
        'tsbOtherStudentInfo
        '
        Me.tsbOtherStudentInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOtherStudentInfo.Image = CType(resources.GetObject("tsbOtherStudentInfo.Image"), System.Drawing.Image)
        Me.tsbOtherStudentInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOtherStudentInfo.Name = "tsbOtherStudentInfo"
        Me.tsbOtherStudentInfo.Size = New System.Drawing.Size(24, 24)
        Me.tsbOtherStudentInfo.Text = "Other Student Info"
        '
        'tsbPercentage
        '
        Me.tsbPercentage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPercentage.Image = CType(resources.GetObject("tsbPercentage.Image"), System.Drawing.Image)
        Me.tsbPercentage.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPercentage.Name = "tsbPercentage"
        Me.tsbPercentage.Size = New System.Drawing.Size(24, 24)
        Me.tsbPercentage.Text = "Exam Percentage"
        '
        'tsbSchoolDetails
        '
        Me.tsbSchoolDetails.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSchoolDetails.Image = CType(resources.GetObject("tsbSchoolDetails.Image"), System.Drawing.Image)
        Me.tsbSchoolDetails.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSchoolDetails.Name = "tsbSchoolDetails"
        Me.tsbSchoolDetails.Size = New System.Drawing.Size(24, 24)
        Me.tsbSchoolDetails.Text = "School Details"
        '
        'tsbSubject
        '
        Me.tsbSubject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSubject.Image = CType(resources.GetObject("tsbSubject.Image"), System.Drawing.Image)
        Me.tsbSubject.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSubject.Name = "tsbSubject"
        Me.tsbSubject.Size = New System.Drawing.Size(24, 24)
        Me.tsbSubject.Text = "Subjects"
        '
        'tsbSMS
        '
        Me.tsbSMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSMS.Image = CType(resources.GetObject("tsbSMS.Image"), System.Drawing.Image)
        Me.tsbSMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSMS.Name = "tsbSMS"
        Me.tsbSMS.Size = New System.Drawing.Size(24, 24)
        Me.tsbSMS.Text = "SMS Arrear to Parents"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(24, 24)
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTeacherRemark
        '
        Me.lblTeacherRemark.AutoSize = True
        Me.lblTeacherRemark.Location = New System.Drawing.Point(234, 290)
        Me.lblTeacherRemark.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTeacherRemark.Name = "lblTeacherRemark"
        Me.lblTeacherRemark.Size = New System.Drawing.Size(0, 13)
        Me.lblTeacherRemark.TabIndex = 2
        Me.lblTeacherRemark.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(257, 230)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'mnuHeadSignature
        '
        Me.mnuHeadSignature.Name = "mnuHeadSignature"
        Me.mnuHeadSignature.Size = New System.Drawing.Size(212, 22)
        Me.mnuHeadSignature.Text = "Upload Head's Signature"
        '
        'frmMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(985, 399)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblTeacherRemark)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MainMenuStrip)
        Me.Name = "frmMainForm"
        Me.Text = "ElneTec"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenuStrip.ResumeLayout(False)
        Me.MainMenuStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

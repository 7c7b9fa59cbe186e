-- elneTec database: the tables and views the program uses that no code of the program creates,
-- and the rows the first start needs. Tables and views that frmUpdateDB creates are left to
-- System Setup > Administrative Tools > Update Database, which is meant to run on a database made from this script.
-- Two exceptions: tempcontinuousassessment, made here with all of ContinuousAssessment's columns because frmMoveCA copies
-- into it with INSERT ... SELECT * (the CREATE in frmMoveCA/frmUpdateDB lacks the six columns the ALTERs add to
-- ContinuousAssessment), and tblStudentCredit, with the columns of frmUpdateDB.FeeTables.vb, because vw_FeePaymentStatus reads it.
-- frmUpdateDB.StudentViews.vb re-creates vwStudentClass, vwStudentDetails, vwStudentInformation and vw_FeePaymentStatus with the same text.
-- Same column order, for INSERT x SELECT * FROM y: Student/OldStudents, studentotherinfo/oldstudentotherinfo,
-- studentsubject/oldstudentsubject, ContinuousAssessment/CAPastStudents/tempcontinuousassessment.

CREATE TABLE [dbo].[Student] (
    [student_ID] [varchar](50), [firstname] [varchar](255), [middlenames] [varchar](255), [lastname] [varchar](255),
    [OtherNames] [varchar](255), [sex] [int], [datebirth] [datetime], [PlaceOfBirth] [varchar](255), [Nationality] [int],
    [class] [int], [house] [int], [program] [int], [educationlevel] [int], [parentid] [varchar](50), [dateadmitted] [datetime],
    [datecommenced] [datetime], [noofyears] [int], [AdmissionYear] [varchar](10), [physicaladdress] [varchar](4000),
    [postaladdress] [varchar](4000), [PhoneSMS] [varchar](255), [EmailAddress] [varchar](255), [ResidenceType] [int],
    [Status] [int], [image] [varbinary](max), [ResidentialArea] [int], [YearGroup] [varchar](10)
)
GO
CREATE TABLE [dbo].[OldStudents] (
    [student_ID] [varchar](50), [firstname] [varchar](255), [middlenames] [varchar](255), [lastname] [varchar](255),
    [OtherNames] [varchar](255), [sex] [int], [datebirth] [datetime], [PlaceOfBirth] [varchar](255), [Nationality] [int],
    [class] [int], [house] [int], [program] [int], [educationlevel] [int], [parentid] [varchar](50), [dateadmitted] [datetime],
    [datecommenced] [datetime], [noofyears] [int], [AdmissionYear] [varchar](10), [physicaladdress] [varchar](4000),
    [postaladdress] [varchar](4000), [PhoneSMS] [varchar](255), [EmailAddress] [varchar](255), [ResidenceType] [int],
    [Status] [int], [image] [varbinary](max), [ResidentialArea] [int], [YearGroup] [varchar](10)
)
GO
CREATE TABLE [dbo].[studentotherinfo] (
    [student_id] [varchar](50), [specify1] [int], [otherinfo1] [varchar](250), [specify2] [int], [otherinfo2] [varchar](250),
    [specify3] [int], [otherinfo3] [varchar](250), [specify4] [int], [otherinfo4] [varchar](250), [specify5] [int],
    [otherinfo5] [varchar](250)
)
GO
CREATE TABLE [dbo].[oldstudentotherinfo] (
    [student_id] [varchar](50), [specify1] [int], [otherinfo1] [varchar](250), [specify2] [int], [otherinfo2] [varchar](250),
    [specify3] [int], [otherinfo3] [varchar](250), [specify4] [int], [otherinfo4] [varchar](250), [specify5] [int],
    [otherinfo5] [varchar](250)
)
GO
CREATE TABLE [dbo].[studentsubject] (
    [student_id] [varchar](50),
    [subject] [int]
)
GO
CREATE TABLE [dbo].[oldstudentsubject] (
    [student_id] [varchar](50),
    [subject] [int]
)
GO
CREATE TABLE [dbo].[tblFather] (
    [stu_ParentID] [varchar](50), [f_title] [int], [fatherfirstname] [varchar](100), [fatherlastname] [varchar](100),
    [f_occupation] [varchar](100), [f_religion] [varchar](100), [f_education] [varchar](100), [f_physicaladdress] [varchar](250),
    [f_postaladdress] [varchar](250), [f_cellphone] [varchar](50), [f_emailaddress] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblMother] (
    [stu_ParentID] [varchar](50), [m_title] [int], [motherfirstname] [varchar](100), [motherlastname] [varchar](100),
    [m_occupation] [varchar](100), [m_religion] [varchar](100), [m_education] [varchar](100), [m_physicaladdress] [varchar](250),
    [m_postaladdress] [varchar](250), [m_cellphone] [varchar](50), [m_emailaddress] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblGuardian] (
    [stu_ParentID] [varchar](50), [G_title] [int], [G_firstname] [varchar](100), [G_lastname] [varchar](100),
    [G_occupation] [varchar](100), [G_religion] [varchar](100), [G_education] [varchar](100), [G_physicaladdress] [varchar](250),
    [G_postaddress] [varchar](250), [G_cellphone] [varchar](50), [G_emailaddress] [varchar](100), [G_relationship] [varchar](100)
)
GO
CREATE TABLE [dbo].[ContinuousAssessment] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [cae1] [decimal](18, 2), [cae2] [decimal](18, 2), [cae3] [decimal](18, 2),
    [cae4] [decimal](18, 2), [cae_subtotal] [decimal](18, 2), [classtest1] [decimal](18, 2), [classtest2] [decimal](18, 2),
    [classtest3] [decimal](18, 2), [classtest_subtotal] [decimal](18, 2), [project_homework1] [decimal](18, 2),
    [project_homework2] [decimal](18, 2), [project_homework3] [decimal](18, 2), [project_homework4] [decimal](18, 2),
    [pro_home_subtotal] [decimal](18, 2), [Totalclassscore] [decimal](18, 2), [TotalClassScorePercentage] [decimal](18, 2),
    [endoftermscore] [decimal](18, 2), [endoftermscorepercentage] [decimal](18, 2), [overalltotalpercentage] [decimal](18, 2),
    [Remark] [varchar](50), [Class] [int], [Subject] [int], [positions] [int], [Term] [varchar](50), [AcademicYear] [varchar](50),
    [Student_ID] [varchar](50), [Program] [int], [fullname] [varchar](50), [EnteredBy] [varchar](150),
    [SubjectType] [varchar](20), [AverageScore] [decimal](18, 2), [Programme] [varchar](50), [House] [varchar](50),
    [classposition] [int], [PromoteEligible] [int]
)
GO
CREATE TABLE [dbo].[CAPastStudents] (
    [ID] [int] NULL, [cae1] [decimal](18, 2), [cae2] [decimal](18, 2), [cae3] [decimal](18, 2), [cae4] [decimal](18, 2),
    [cae_subtotal] [decimal](18, 2), [classtest1] [decimal](18, 2), [classtest2] [decimal](18, 2), [classtest3] [decimal](18, 2),
    [classtest_subtotal] [decimal](18, 2), [project_homework1] [decimal](18, 2), [project_homework2] [decimal](18, 2),
    [project_homework3] [decimal](18, 2), [project_homework4] [decimal](18, 2), [pro_home_subtotal] [decimal](18, 2),
    [Totalclassscore] [decimal](18, 2), [TotalClassScorePercentage] [decimal](18, 2), [endoftermscore] [decimal](18, 2),
    [endoftermscorepercentage] [decimal](18, 2), [overalltotalpercentage] [decimal](18, 2), [Remark] [varchar](50), [Class] [int],
    [Subject] [int], [positions] [int], [Term] [varchar](50), [AcademicYear] [varchar](50), [Student_ID] [varchar](50),
    [Program] [int], [fullname] [varchar](50), [EnteredBy] [varchar](150), [SubjectType] [varchar](20),
    [AverageScore] [decimal](18, 2), [Programme] [varchar](50), [House] [varchar](50), [classposition] [int],
    [PromoteEligible] [int]
)
GO
CREATE TABLE [dbo].[tempcontinuousassessment] (
    [ID] [int] NOT NULL, [cae1] [decimal](18, 2), [cae2] [decimal](18, 2), [cae3] [decimal](18, 2), [cae4] [decimal](18, 2),
    [cae_subtotal] [decimal](18, 2), [classtest1] [decimal](18, 2), [classtest2] [decimal](18, 2), [classtest3] [decimal](18, 2),
    [classtest_subtotal] [decimal](18, 2), [project_homework1] [decimal](18, 2), [project_homework2] [decimal](18, 2),
    [project_homework3] [decimal](18, 2), [project_homework4] [decimal](18, 2), [pro_home_subtotal] [decimal](18, 2),
    [Totalclassscore] [decimal](18, 2), [TotalClassScorePercentage] [decimal](18, 2), [endoftermscore] [decimal](18, 2),
    [endoftermscorepercentage] [decimal](18, 2), [overalltotalpercentage] [decimal](18, 2), [Remark] [varchar](50), [Class] [int],
    [Subject] [int], [positions] [int], [Term] [varchar](50), [AcademicYear] [varchar](50), [Student_ID] [varchar](50),
    [Program] [int], [fullname] [varchar](50), [EnteredBy] [varchar](150), [SubjectType] [varchar](20),
    [AverageScore] [decimal](18, 2), [Programme] [varchar](50), [House] [varchar](50), [classposition] [int],
    [PromoteEligible] [int]
)
GO
CREATE TABLE [dbo].[TEMPCA] (
    [id] [int] IDENTITY(1,1) NOT NULL, [cae1] [decimal](18, 2), [cae2] [decimal](18, 2), [cae3] [decimal](18, 2),
    [cae4] [decimal](18, 2), [cae_subtotal] [decimal](18, 2), [classtest1] [decimal](18, 2), [classtest2] [decimal](18, 2),
    [classtest3] [decimal](18, 2), [classtest_subtotal] [decimal](18, 2), [project_homework1] [decimal](18, 2),
    [project_homework2] [decimal](18, 2), [project_homework3] [decimal](18, 2), [project_homework4] [decimal](18, 2),
    [pro_home_subtotal] [decimal](18, 2), [Totalclassscore] [decimal](18, 2), [TotalClassScorePercentage] [decimal](18, 2),
    [endoftermscore] [decimal](18, 2), [endoftermscorepercentage] [decimal](18, 2), [overalltotalpercentage] [decimal](18, 2),
    [Remark] [varchar](50), [Class] [int], [Subject] [int], [positions] [int], [Term] [varchar](50), [AcademicYear] [varchar](50),
    [Student_ID] [varchar](50), [Program] [int], [fullname] [varchar](50), [EnteredBy] [varchar](150), [TimeStamp] [datetime]
)
GO
CREATE TABLE [dbo].[attendance] (
    [att_ID] [int] IDENTITY(1,1) NOT NULL,
    [indexno] [varchar](50),
    [attendance] [int],
    [outof] [int],
    [class] [varchar](50),
    [term] [varchar](15),
    [academicyear] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblweeklyattendance] (
    [StudentID] [varchar](50), [WeekName] [varchar](50), [Term] [varchar](15), [AcademicYear] [varchar](15), [ClassID] [int],
    [Day1] [bit], [Day2] [bit], [Day3] [bit], [Day4] [bit], [Day5] [bit]
)
GO
CREATE TABLE [dbo].[tblpromotecriteria] (
    [class] [int],
    [subject] [int],
    [mark] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[staff] (
    [id] [int] IDENTITY(1,1) NOT NULL, [staffID] [varchar](50), [firstname] [varchar](100), [middlename] [varchar](100),
    [lastname] [varchar](100), [sex] [int], [maritalstatus] [int], [datebirth] [datetime], [dateemployed] [datetime],
    [department] [int], [position] [varchar](100), [qualifications] [varchar](4000), [phone] [varchar](100),
    [email] [varchar](100), [salary] [varchar](50), [physicaladdress] [varchar](4000), [postaladdress] [varchar](4000),
    [image] [varchar](400), [isshow] [varchar](3), [HavePassword] [bit], [Staff_StudentID] [varchar](50)
)
GO
CREATE TABLE [dbo].[oldstaff] (
    [staffID] [varchar](50), [firstname] [varchar](100), [middlename] [varchar](100), [lastname] [varchar](100), [sex] [int],
    [maritalstatus] [int], [datebirth] [datetime], [dateemployed] [datetime], [department] [int], [position] [varchar](100),
    [qualifications] [varchar](4000), [phone] [varchar](100), [email] [varchar](100), [salary] [varchar](50),
    [physicaladdress] [varchar](4000), [postaladdress] [varchar](4000), [image] [varchar](400)
)
GO
CREATE TABLE [dbo].[staffotherinfo] (
    [staffID] [varchar](50), [specify1] [int], [otherinfo1] [varchar](250), [specify2] [int], [otherinfo2] [varchar](250),
    [specify3] [int], [otherinfo3] [varchar](250), [specify4] [int], [otherinfo4] [varchar](250), [specify5] [int],
    [otherinfo5] [varchar](250), [specify6] [int], [otherinfo6] [varchar](250), [specify7] [int], [otherinfo7] [varchar](250),
    [specify8] [int], [otherinfo8] [varchar](250), [specify9] [int], [otherinfo9] [varchar](250), [specify10] [int],
    [otherinfo10] [varchar](250)
)
GO
CREATE TABLE [dbo].[oldstaffotherinfo] (
    [student_id] [varchar](50), [specify1] [int], [otherinfo1] [varchar](250), [specify2] [int], [otherinfo2] [varchar](250),
    [specify3] [int], [otherinfo3] [varchar](250), [specify4] [int], [otherinfo4] [varchar](250), [specify5] [int],
    [otherinfo5] [varchar](250), [specify6] [int], [otherinfo6] [varchar](250), [specify7] [int], [otherinfo7] [varchar](250),
    [specify8] [int], [otherinfo8] [varchar](250), [specify9] [int], [otherinfo9] [varchar](250), [specify10] [int],
    [otherinfo10] [varchar](250)
)
GO
CREATE TABLE [dbo].[staffsubject] (
    [staffID] [varchar](50),
    [form] [int],
    [subject] [int]
)
GO
CREATE TABLE [dbo].[CLASS] (
    [ClassID] [int] IDENTITY(1,1) NOT NULL,
    [ClassName] [varchar](50),
    [ISSHOW] [varchar](3) DEFAULT 'Yes',
    [no_on_roll] [int]
)
GO
CREATE TABLE [dbo].[SUBJECT] (
    [SubjectID] [int] IDENTITY(1,1) NOT NULL,
    [SubjectName] [varchar](100),
    [CATEGORY] [varchar](50),
    [stage] [varchar](50)
)
GO
CREATE TABLE [dbo].[HOUSE] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [housename] [varchar](50)
)
GO
CREATE TABLE [dbo].[programs] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [program_name] [varchar](50)
)
GO
CREATE TABLE [dbo].[Department] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [deptname] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblNationality] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [Nationality] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblEducationLevel] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [EduLevel] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblGender] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Gender] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblResidenceType] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [ResidenceType] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblStatus] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [Status] [varchar](50)
)
GO
CREATE TABLE [dbo].[title] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [title] [varchar](50),
    [sex] [varchar](2)
)
GO
CREATE TABLE [dbo].[other_stu_info] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [otherinfo] [varchar](250)
)
GO
CREATE TABLE [dbo].[other_instru_info] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [otherinfo] [varchar](250)
)
GO
-- Made by frmUpdateDB (medicalinfo, tblTotalAttendance + AlterTotalAttendance, the report value lists).
CREATE TABLE [dbo].[medicalinfo] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [otherinfo] [varchar](4000)
)
GO
CREATE TABLE [dbo].[tblTotalAttendance] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Attendance] [int],
    [Term] [varchar](20),
    [AcademicYear] [varchar](9)
)
GO
CREATE TABLE [dbo].[tblConductValues] ([ID] [int] IDENTITY(1,1) NOT NULL, [Conduct_Data] [varchar](250))
GO
CREATE TABLE [dbo].[tblInterestValues] ([ID] [int] IDENTITY(1,1) NOT NULL, [Interest_Data] [varchar](250))
GO
CREATE TABLE [dbo].[tblRemarkValues] ([ID] [int] IDENTITY(1,1) NOT NULL, [Remark_Data] [varchar](250))
GO
CREATE TABLE [dbo].[tblAttitudeValues] ([ID] [int] IDENTITY(1,1) NOT NULL, [Attitude_Data] [varchar](250))
GO
CREATE TABLE [dbo].[tblAcademicYear] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [AcademicYear] [varchar](15)
)
GO
CREATE TABLE [dbo].[Year] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [startdate] [datetime],
    [enddate] [datetime],
    [term] [varchar](50),
    [academicyear] [varchar](50)
)
GO
CREATE TABLE [dbo].[studentIDPrefix] (
    [prefix] [varchar](20)
)
GO
CREATE TABLE [dbo].[tblReOpeningDate] (
    [OpeningDate] [datetime]
)
GO
CREATE TABLE [dbo].[tblExchangeRate] (
    [ExchangeRate] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblBillNote] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Note] [varchar](400)
)
GO
CREATE TABLE [dbo].[ReceiptDescription] (
    [DescId] [int] IDENTITY(1,1) NOT NULL,
    [DescriptionText] [varchar](250)
)
GO
CREATE TABLE [dbo].[ExpenseType] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [categoryname] [varchar](100),
    [isshow] [varchar](3)
)
GO
CREATE TABLE [dbo].[tblCurrencyType] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [CurrencyType] [varchar](50),
    [symbol] [varchar](10)
)
GO
CREATE TABLE [dbo].[tblRegions] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [RegionName] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblLocation] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [Name] [varchar](100),
    [isshow] [varchar](3)
)
GO
CREATE TABLE [dbo].[tblIndustry] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [IndustryName] [varchar](100),
    [isshow] [varchar](3)
)
GO
CREATE TABLE [dbo].[tblCodes] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [Code] [varchar](50),
    [Description] [varchar](250),
    [CodeType] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblTax] (
    [TaxName] [varchar](50),
    [Amount] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[school_Details] (
    [school_id] [int] IDENTITY(1,1) NOT NULL, [school_name] [varchar](4000), [school_logo] [varbinary](max),
    [school_location] [varchar](400), [school_postal] [varchar](400), [school_tel1] [varchar](400), [school_tel2] [varchar](400),
    [school_tel3] [varchar](400), [school_tel4] [varchar](400), [school_fax] [varchar](400), [school_fax2] [varchar](400),
    [school_email] [varchar](400), [school_web] [varchar](400)
)
GO
CREATE TABLE [dbo].[grade] (
    [grade_ID] [int] IDENTITY(1,1) NOT NULL,
    [grade] [varchar](50),
    [lower_range] [float],
    [upper_range] [float],
    [comment] [varchar](250),
    [name] [varchar](250)
)
GO
CREATE TABLE [dbo].[percentage] (
    [percentage_id] [int] IDENTITY(1,1) NOT NULL,
    [percentage1] [int],
    [percentage2] [int],
    [levels] [varchar](50)
)
GO
CREATE TABLE [dbo].[SystemValue] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [ValueName] [varchar](100),
    [ValueData] [varchar](400)
)
GO
CREATE TABLE [dbo].[UserName] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [FullName] [varchar](100), [LoginID] [varchar](50), [Password] [varchar](50),
    [Active] [bit] DEFAULT 0, [GroupID] [int] DEFAULT 0, [Staff_StudentID] [varchar](50), [FirstName] [varchar](50), [LastName] [varchar](50)
)
GO
CREATE TABLE [dbo].[GroupName] (
    [ID] [int] NOT NULL,
    [FullName] [varchar](100)
)
GO
CREATE TABLE [dbo].[Activity] (
    [ID] [int] NOT NULL,
    [FullName] [varchar](100)
)
GO
CREATE TABLE [dbo].[GroupActivity] (
    [GroupID] [int],
    [ActivityID] [int]
)
GO
CREATE TABLE [dbo].[auto_student_id] (
    [auto_student_id] [int]
)
GO
CREATE TABLE [dbo].[auto_staff_ID] (
    [auto_ID] [int]
)
GO
CREATE TABLE [dbo].[auto_parent_id] (
    [auto_parent_id] [int]
)
GO
CREATE TABLE [dbo].[autoIssueID] (
    [auto_ID] [int]
)
GO
CREATE TABLE [dbo].[autoReceiveID] (
    [auto_ID] [int]
)
GO
CREATE TABLE [dbo].[tblAutoClientID] (
    [AutoID] [int]
)
GO
CREATE TABLE [dbo].[tblClientIDPrefix] (
    [IDPrefix] [varchar](10)
)
GO
CREATE TABLE [dbo].[receipt] (
    [receiptno] [int]
)
GO
CREATE TABLE [dbo].[otherfees] (
    [id] [int] IDENTITY(1,1) NOT NULL, [feecode] [varchar](50), [fee_name] [varchar](100), [amount] [decimal](18, 2),
    [feetype] [varchar](50), [form] [varchar](1000), [FormID] [varchar](600), [term1] [bit], [term2] [bit],
    [term3] [bit], [Female] [bit], [Male] [bit], [DayStudent] [bit], [Boarding] [bit],
    [InternationalStudent] [bit], [LocalStudent] [bit], [academicyear] [varchar](15), [isshow] [varchar](3),
    [BillMonth] [varchar](12)
)
GO
CREATE TABLE [dbo].[tblStudentBill] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [StudentID] [varchar](50), [Term] [varchar](50), [AcademicYear] [varchar](15),
    [BillDate] [datetime], [AmountPaid] [decimal](18, 2), [EnteredBy] [varchar](100), [Class] [int], [BillMonth] [varchar](15),
    [ColName1] [varchar](100), [Col1] [decimal](18, 2), [ColName2] [varchar](100), [Col2] [decimal](18, 2),
    [ColName3] [varchar](100), [Col3] [decimal](18, 2), [ColName4] [varchar](100), [Col4] [decimal](18, 2),
    [ColName5] [varchar](100), [Col5] [decimal](18, 2), [ColName6] [varchar](100), [Col6] [decimal](18, 2),
    [ColName7] [varchar](100), [Col7] [decimal](18, 2), [ColName8] [varchar](100), [Col8] [decimal](18, 2),
    [ColName9] [varchar](100), [Col9] [decimal](18, 2), [ColName10] [varchar](100), [Col10] [decimal](18, 2),
    [ColName11] [varchar](100), [Col11] [decimal](18, 2), [ColName12] [varchar](100), [Col12] [decimal](18, 2),
    [ColName13] [varchar](100), [Col13] [decimal](18, 2), [ColName14] [varchar](100), [Col14] [decimal](18, 2),
    [ColName15] [varchar](100), [Col15] [decimal](18, 2), [ColName16] [varchar](100), [Col16] [decimal](18, 2),
    [ColName17] [varchar](100), [Col17] [decimal](18, 2), [ColName18] [varchar](100), [Col18] [decimal](18, 2),
    [ColName19] [varchar](100), [Col19] [decimal](18, 2), [ColName20] [varchar](100), [Col20] [decimal](18, 2),
    [ColName21] [varchar](100), [Col21] [decimal](18, 2), [ColName22] [varchar](100), [Col22] [decimal](18, 2),
    [ColName23] [varchar](100), [Col23] [decimal](18, 2), [ColName24] [varchar](100), [Col24] [decimal](18, 2),
    [ColName25] [varchar](100), [Col25] [decimal](18, 2), [ColName26] [varchar](100), [Col26] [decimal](18, 2),
    [ColName27] [varchar](100), [Col27] [decimal](18, 2), [ColName28] [varchar](100), [Col28] [decimal](18, 2),
    [ColName29] [varchar](100), [Col29] [decimal](18, 2), [ColName30] [varchar](100), [Col30] [decimal](18, 2), [FeeCode1] [int],
    [FeeCode2] [int], [FeeCode3] [int], [FeeCode4] [int], [FeeCode5] [int], [FeeCode6] [int], [FeeCode7] [int], [FeeCode8] [int],
    [FeeCode9] [int], [FeeCode10] [int], [FeeCode11] [int], [FeeCode12] [int], [FeeCode13] [int], [FeeCode14] [int],
    [FeeCode15] [int], [FeeCode16] [int], [FeeCode17] [int], [FeeCode18] [int], [FeeCode19] [int], [FeeCode20] [int],
    [FeeCode21] [int], [FeeCode22] [int], [FeeCode23] [int], [FeeCode24] [int], [FeeCode25] [int], [FeeCode26] [int],
    [FeeCode27] [int], [FeeCode28] [int], [FeeCode29] [int], [FeeCode30] [int], [Credit1] [varchar](50),
    [Credit1Amount] [decimal](18, 2), [Credit2] [varchar](50), [Credit2Amount] [decimal](18, 2), [Credit3] [varchar](50),
    [Credit3Amount] [decimal](18, 2), [Credit4] [varchar](50), [Credit4Amount] [decimal](18, 2), [Credit5] [varchar](50),
    [Credit5Amount] [decimal](18, 2), [Credit6] [varchar](50), [Credit6Amount] [decimal](18, 2), [Credit7] [varchar](50),
    [Credit7Amount] [decimal](18, 2), [Credit8] [varchar](50), [Credit8Amount] [decimal](18, 2), [ArrearCredit] [varchar](50),
    [ArrearCreditAmt] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblBillsMerge] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [StudentID] [varchar](50), [FirstName] [varchar](255), [MiddleNames] [varchar](255),
    [LastName] [varchar](255), [ClassName] [varchar](50), [Term] [varchar](50), [AcademicYear] [varchar](15),
    [TotalBill] [varchar](50), [ColName1] [varchar](100), [Col1] [varchar](50), [ColName2] [varchar](100), [Col2] [varchar](50),
    [ColName3] [varchar](100), [Col3] [varchar](50), [ColName4] [varchar](100), [Col4] [varchar](50), [ColName5] [varchar](100),
    [Col5] [varchar](50), [ColName6] [varchar](100), [Col6] [varchar](50), [ColName7] [varchar](100), [Col7] [varchar](50),
    [ColName8] [varchar](100), [Col8] [varchar](50), [ColName9] [varchar](100), [Col9] [varchar](50), [ColName10] [varchar](100),
    [Col10] [varchar](50), [ColName11] [varchar](100), [Col11] [varchar](50), [ColName12] [varchar](100), [Col12] [varchar](50),
    [ColName13] [varchar](100), [Col13] [varchar](50), [ColName14] [varchar](100), [Col14] [varchar](50),
    [ColName15] [varchar](100), [Col15] [varchar](50), [ColName16] [varchar](100), [Col16] [varchar](50),
    [ColName17] [varchar](100), [Col17] [varchar](50), [ColName18] [varchar](100), [Col18] [varchar](50),
    [ColName19] [varchar](100), [Col19] [varchar](50), [ColName20] [varchar](100), [Col20] [varchar](50),
    [ColName21] [varchar](100), [Col21] [varchar](50), [ColName22] [varchar](100), [Col22] [varchar](50),
    [ColName23] [varchar](100), [Col23] [varchar](50), [ColName24] [varchar](100), [Col24] [varchar](50),
    [ColName25] [varchar](100), [Col25] [varchar](50), [ColName26] [varchar](100), [Col26] [varchar](50),
    [ColName27] [varchar](100), [Col27] [varchar](50), [ColName28] [varchar](100), [Col28] [varchar](50),
    [ColName29] [varchar](100), [Col29] [varchar](50), [ColName30] [varchar](100), [Col30] [varchar](50), [Credit1] [varchar](50),
    [Credit1Amount] [decimal](18, 2), [Credit2] [varchar](50), [Credit2Amount] [decimal](18, 2), [Credit3] [varchar](50),
    [Credit3Amount] [decimal](18, 2), [Credit4] [varchar](50), [Credit4Amount] [decimal](18, 2), [Credit5] [varchar](50),
    [Credit5Amount] [decimal](18, 2), [Credit6] [varchar](50), [Credit6Amount] [decimal](18, 2), [Credit7] [varchar](50),
    [Credit7Amount] [decimal](18, 2), [Credit8] [varchar](50), [Credit8Amount] [decimal](18, 2), [ArrearCredit] [varchar](6),
    [ArrearCreditAmt] [decimal](18, 2), [Pix] [varbinary](max)
)
GO
CREATE TABLE [dbo].[tblBillMerge] (
    [StudentID] [varchar](50)
)
GO
CREATE TABLE [dbo].[Totalbill] (
    [id] [int] IDENTITY(1,1) NOT NULL,
    [studentid] [varchar](50),
    [feedue] [decimal](18, 2),
    [AmountPaid] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[BillSetup] (
    [StudentID] [varchar](50),
    [Amount] [decimal](18, 2),
    [Type] [varchar](100),
    [Term_1] [varchar](15),
    [Term_2] [varchar](15),
    [Term_3] [varchar](15),
    [AcademicYear] [varchar](15)
)
GO
CREATE TABLE [dbo].[BillPayable] (
    [StudentID] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblDebitCredit] (
    [StudentID] [varchar](50),
    [Debit] [decimal](18, 2),
    [Credit] [decimal](18, 2),
    [Balance] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[feesPaid] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [itemname] [varchar](150), [unitprice] [decimal](18, 2), [quantity] [varchar](50),
    [totalprice] [decimal](18, 2), [PaymentDate] [datetime], [StudentID] [varchar](50), [ReceiptNo] [varchar](50),
    [itemcode] [varchar](50), [Firstterm] [decimal](18, 2), [secondterm] [decimal](18, 2), [thirdterm] [decimal](18, 2),
    [paymenttype] [varchar](50), [receivedfrom] [varchar](150), [academicyear] [varchar](15), [cashpayment] [bit],
    [chequepayment] [bit], [bankdraft] [varchar](5), [payinslip] [varchar](5), [chequeamount] [decimal](18, 2),
    [ReceivedBy] [varchar](100), [bankdraftamount] [varchar](50), [payinslipamount] [varchar](50), [draftreceiptno] [varchar](50),
    [chequeno] [varchar](50), [Bank] [varchar](100), [Branch] [varchar](100), [PayInSlipNo] [varchar](50),
    [AmtPaid] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[feePaid] (
    [itemcode] [varchar](50),
    [itemname] [varchar](150),
    [quantity] [int],
    [unitprice] [decimal](18, 2),
    [totalcost] [decimal](18, 2),
    [receiptno] [varchar](50)
)
GO
CREATE TABLE [dbo].[PrintStudentBill] (
    [StudentName] [varchar](250), [StudentID] [varchar](50), [StudentClass] [varchar](50), [Term] [varchar](50),
    [AcademicYear] [varchar](15), [Details] [varchar](250), [Amount] [decimal](18, 2), [TotalAmtDue] [decimal](18, 2),
    [FeeCurrency] [varchar](50), [Arrear] [decimal](18, 2), [Credit] [decimal](18, 2), [Programme] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblPrintDailyCash] (
    [PaymentDate] [datetime], [ReceiptNo] [varchar](50), [StudentID] [varchar](50), [StudentName] [varchar](250),
    [ClassName] [varchar](50), [ItemName] [varchar](150), [UnitPrice] [decimal](18, 2), [ChequeAmount] [decimal](18, 2),
    [chequeno] [varchar](50), [PayInSlipAmount] [varchar](50), [PayInSlipNo] [varchar](50), [draftreceiptno] [decimal](18, 2),
    [bankdraftamount] [varchar](50), [Bank] [varchar](100), [Branch] [varchar](100), [ReceivedBy] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblStudentFeedingLedger] (
    [StudentID] [varchar](50),
    [StudentName] [varchar](100),
    [TransDate] [varchar](50),
    [ReceiptNo] [varchar](50),
    [Particulars] [varchar](150),
    [Debit] [decimal](18, 2),
    [Credit] [decimal](18, 2),
    [Balance] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[Expenses] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [RefNo] [varchar](50), [expensecategory] [int], [expensename] [varchar](250),
    [amount] [decimal](18, 2), [dateofexpense] [datetime], [AuthorizedBy] [varchar](100), [ReceivedBy] [varchar](100),
    [Currency] [varchar](10), [CashPayment] [varchar](5), [ChequePayment] [varchar](5), [CashAmount] [varchar](50),
    [ChequeAmount] [decimal](18, 2), [ChequeNo] [varchar](50), [ChequeBank] [varchar](100), [ChequeBranch] [varchar](100),
    [AmountInWords] [varchar](400), [EnteredBy] [varchar](100), [DateEntered] [datetime]
)
GO
CREATE TABLE [dbo].[tblAccounts] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [AccountName] [varchar](100),
    [Abbrev] [varchar](10),
    [Type] [varchar](1),
    [Description] [varchar](250)
)
GO
CREATE TABLE [dbo].[tblEntry] (
    [TransID] [varchar](50),
    [TransactionDate] [datetime],
    [AccountType] [int],
    [OtherAC] [int],
    [Description] [varchar](250),
    [Dr_Amount] [decimal](18, 2),
    [Cr_Amount] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[PrintStudentReport] (
    [StudentName] [varchar](250), [StudentID] [varchar](50), [StudentClass] [varchar](50), [Term] [varchar](50),
    [AcademicYear] [varchar](15), [Subject] [varchar](100), [ClassScore] [varchar](50), [ExamSource] [varchar](50),
    [TotalScore] [varchar](50), [Grade] [varchar](20), [Position] [varchar](50), [Remark] [varchar](100),
    [Programme] [varchar](50), [ClassSize] [varchar](50), [PostalAddress] [varchar](4000), [ParentName] [varchar](250),
    [Attendance] [decimal](18, 2), [OutOf] [decimal](18, 2), [Conduct] [varchar](4000), [Interest] [varchar](4000),
    [TeacherRemarks] [varchar](4000), [HeadMasterRemarks] [varchar](4000), [OverallPosition] [varchar](50),
    [AverageScore] [varchar](50)
)
GO
CREATE TABLE [dbo].[PrintStudentInfo] (
    [Studentname] [varchar](250), [StudentID] [varchar](250), [Nationality] [varchar](250), [Status] [varchar](250),
    [datebirth] [datetime], [dateadmitted] [datetime], [sex] [varchar](250), [classForm] [varchar](250),
    [physicaladdress] [varchar](250), [postaladdress] [varchar](250), [program] [varchar](250), [parentid] [varchar](250),
    [educationlevel] [varchar](250), [house] [varchar](250), [POB] [varchar](250), [f_title] [varchar](250),
    [fatherName] [varchar](250), [f_occupation] [varchar](250), [f_religion] [varchar](250), [f_education] [varchar](250),
    [f_physicaladdress] [varchar](250), [f_postaladdress] [varchar](250), [F_CellPhone] [varchar](250),
    [f_emailaddress] [varchar](250), [m_title] [varchar](250), [mothername] [varchar](250), [m_occupation] [varchar](250),
    [m_religion] [varchar](250), [m_education] [varchar](250), [m_physicaladdress] [varchar](250),
    [m_postaladdress] [varchar](250), [m_cellphone] [varchar](250), [m_emailaddress] [varchar](250), [G_title] [varchar](250),
    [G_name] [varchar](250), [G_occupation] [varchar](250), [G_religion] [varchar](250), [G_education] [varchar](250),
    [G_physicaladdress] [varchar](250), [G_postaddress] [varchar](250), [G_cellphone] [varchar](250),
    [G_emailaddress] [varchar](250), [G_relationship] [varchar](250)
)
GO
CREATE TABLE [dbo].[tblReportMerge] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [StudentID] [varchar](50), [FirstName] [varchar](50), [MiddleName] [varchar](50),
    [LastName] [varchar](50), [Term] [varchar](50), [AcademicYear] [varchar](50), [ClassName] [varchar](50),
    [ClassSize] [varchar](50), [Programme] [varchar](50), [category] [varchar](50), [Attendance] [int], [OutOf] [int],
    [Conduct] [varchar](4000), [Interest] [varchar](4000), [TeacherRemarks] [varchar](4000), [HeadMasterRemarks] [varchar](4000),
    [Position] [varchar](50), [AverageScore] [varchar](50), [classposition] [int], [housemaster] [varchar](4000),
    [attitude] [varchar](4000), [house] [varchar](50), [Pix] [varbinary](max), [SubjectName1] [varchar](50),
    [Totalclassscorepercentage1] [varchar](50), [endoftermscorepercentage1] [varchar](50),
    [overalltotalpercentage1] [varchar](50), [Grade1] [varchar](50), [remark1] [varchar](50), [positions1] [varchar](50),
    [noonroll1] [varchar](50), [SubjectName2] [varchar](50), [Totalclassscorepercentage2] [varchar](50),
    [endoftermscorepercentage2] [varchar](50), [overalltotalpercentage2] [varchar](50), [Grade2] [varchar](50),
    [remark2] [varchar](50), [positions2] [varchar](50), [noonroll2] [varchar](50), [SubjectName3] [varchar](50),
    [Totalclassscorepercentage3] [varchar](50), [endoftermscorepercentage3] [varchar](50),
    [overalltotalpercentage3] [varchar](50), [Grade3] [varchar](50), [remark3] [varchar](50), [positions3] [varchar](50),
    [noonroll3] [varchar](50), [SubjectName4] [varchar](50), [Totalclassscorepercentage4] [varchar](50),
    [endoftermscorepercentage4] [varchar](50), [overalltotalpercentage4] [varchar](50), [Grade4] [varchar](50),
    [remark4] [varchar](50), [positions4] [varchar](50), [noonroll4] [varchar](50), [SubjectName5] [varchar](50),
    [Totalclassscorepercentage5] [varchar](50), [endoftermscorepercentage5] [varchar](50),
    [overalltotalpercentage5] [varchar](50), [Grade5] [varchar](50), [remark5] [varchar](50), [positions5] [varchar](50),
    [noonroll5] [varchar](50), [SubjectName6] [varchar](50), [Totalclassscorepercentage6] [varchar](50),
    [endoftermscorepercentage6] [varchar](50), [overalltotalpercentage6] [varchar](50), [Grade6] [varchar](50),
    [remark6] [varchar](50), [positions6] [varchar](50), [noonroll6] [varchar](50), [SubjectName7] [varchar](50),
    [Totalclassscorepercentage7] [varchar](50), [endoftermscorepercentage7] [varchar](50),
    [overalltotalpercentage7] [varchar](50), [Grade7] [varchar](50), [remark7] [varchar](50), [positions7] [varchar](50),
    [noonroll7] [varchar](50), [SubjectName8] [varchar](50), [Totalclassscorepercentage8] [varchar](50),
    [endoftermscorepercentage8] [varchar](50), [overalltotalpercentage8] [varchar](50), [Grade8] [varchar](50),
    [remark8] [varchar](50), [positions8] [varchar](50), [noonroll8] [varchar](50), [SubjectName9] [varchar](50),
    [Totalclassscorepercentage9] [varchar](50), [endoftermscorepercentage9] [varchar](50),
    [overalltotalpercentage9] [varchar](50), [Grade9] [varchar](50), [remark9] [varchar](50), [positions9] [varchar](50),
    [noonroll9] [varchar](50), [SubjectName10] [varchar](50), [Totalclassscorepercentage10] [varchar](50),
    [endoftermscorepercentage10] [varchar](50), [overalltotalpercentage10] [varchar](50), [Grade10] [varchar](50),
    [remark10] [varchar](50), [positions10] [varchar](50), [noonroll10] [varchar](50), [SubjectName11] [varchar](50),
    [Totalclassscorepercentage11] [varchar](50), [endoftermscorepercentage11] [varchar](50),
    [overalltotalpercentage11] [varchar](50), [Grade11] [varchar](50), [remark11] [varchar](50), [positions11] [varchar](50),
    [noonroll11] [varchar](50), [SubjectName12] [varchar](50), [Totalclassscorepercentage12] [varchar](50),
    [endoftermscorepercentage12] [varchar](50), [overalltotalpercentage12] [varchar](50), [Grade12] [varchar](50),
    [remark12] [varchar](50), [positions12] [varchar](50), [noonroll12] [varchar](50), [SubjectName13] [varchar](50),
    [Totalclassscorepercentage13] [varchar](50), [endoftermscorepercentage13] [varchar](50),
    [overalltotalpercentage13] [varchar](50), [Grade13] [varchar](50), [remark13] [varchar](50), [positions13] [varchar](50),
    [noonroll13] [varchar](50), [SubjectName14] [varchar](50), [Totalclassscorepercentage14] [varchar](50),
    [endoftermscorepercentage14] [varchar](50), [overalltotalpercentage14] [varchar](50), [Grade14] [varchar](50),
    [remark14] [varchar](50), [positions14] [varchar](50), [noonroll14] [varchar](50), [SubjectName15] [varchar](50),
    [Totalclassscorepercentage15] [varchar](50), [endoftermscorepercentage15] [varchar](50),
    [overalltotalpercentage15] [varchar](50), [Grade15] [varchar](50), [remark15] [varchar](50), [positions15] [varchar](50),
    [noonroll15] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblDestinyRemarks] (
    [Column_2] [varchar](250), [Column_3] [varchar](250), [Column_4] [varchar](250), [Column_5] [varchar](250),
    [Column_6] [varchar](250), [Column_7] [varchar](250), [Column_8] [varchar](250), [Column_9] [varchar](250),
    [Column_10] [varchar](250), [Column_11] [varchar](250), [Column_12] [varchar](250), [Column_13] [varchar](250),
    [Column_14] [varchar](250), [Column_15] [varchar](250), [Column_16] [varchar](250), [Column_17] [varchar](250),
    [Column_18] [varchar](250), [Column_19] [varchar](250), [Column_20] [varchar](250), [Column_21] [varchar](250),
    [Column_22] [varchar](250), [Column_23] [varchar](250), [Column_24] [varchar](250), [Column_25] [varchar](250),
    [Column_26] [varchar](250), [Column_27] [varchar](250), [Column_28] [varchar](250), [Column_29] [varchar](250),
    [Column_30] [varchar](250), [Column_31] [varchar](250), [Column_32] [varchar](250), [Column_33] [varchar](250),
    [Column_34] [varchar](250), [Column_35] [varchar](250), [Column_36] [varchar](250), [Column_37] [varchar](250),
    [Column_38] [varchar](250), [Column_39] [varchar](250), [Column_40] [varchar](250), [Column_41] [varchar](250),
    [Column_42] [varchar](250), [Column_43] [varchar](250), [Column_44] [varchar](250), [Column_45] [varchar](250),
    [Column_46] [varchar](250), [Column_47] [varchar](250), [Column_48] [varchar](250), [Column_49] [varchar](250),
    [Column_50] [varchar](250), [Column_51] [varchar](250), [Column_52] [varchar](250), [Column_53] [varchar](250),
    [Column_54] [varchar](250), [Column_55] [varchar](250), [Column_56] [varchar](250), [Column_57] [varchar](250),
    [Column_58] [varchar](250), [Column_59] [varchar](250), [Column_60] [varchar](250), [Column_61] [varchar](250),
    [Column_62] [varchar](250), [Column_63] [varchar](250), [Column_64] [varchar](250), [Column_65] [varchar](250),
    [Column_66] [varchar](250), [Column_67] [varchar](250), [Column_68] [varchar](250), [Column_69] [varchar](250),
    [Column_70] [varchar](250), [Column_71] [varchar](250), [Column_72] [varchar](250), [Column_73] [varchar](250),
    [Column_74] [varchar](250), [Column_75] [varchar](250), [Column_76] [varchar](250), [Column_77] [varchar](250),
    [Column_78] [varchar](250), [Column_79] [varchar](250), [Column_80] [varchar](250), [Column_81] [varchar](250),
    [Column_82] [varchar](250), [Column_83] [varchar](250), [Column_84] [varchar](250), [Column_85] [varchar](250),
    [Column_86] [varchar](250), [Column_87] [varchar](250), [Column_88] [varchar](250), [Column_89] [varchar](250),
    [Column_90] [varchar](250), [Column_91] [varchar](250), [Column_92] [varchar](250), [Column_93] [varchar](250),
    [Column_94] [varchar](250), [Column_95] [varchar](250), [Column_96] [varchar](250), [Column_97] [varchar](250),
    [Column_98] [varchar](250), [Column_99] [varchar](250), [Column_100] [varchar](250), [Column_101] [varchar](250),
    [Column_102] [varchar](250), [Column_103] [varchar](250), [Column_104] [varchar](250), [Column_105] [varchar](250),
    [Column_106] [varchar](250), [Column_107] [varchar](250), [Column_108] [varchar](250), [Column_109] [varchar](250),
    [Column_110] [varchar](250), [Column_111] [varchar](250), [Column_112] [varchar](250), [Column_113] [varchar](250),
    [Column_114] [varchar](250), [Column_115] [varchar](250), [Column_116] [varchar](250), [Column_117] [varchar](250),
    [Column_118] [varchar](250), [Column_119] [varchar](250), [Column_120] [varchar](250), [Column_121] [varchar](250),
    [Column_122] [varchar](250), [Column_123] [varchar](250), [Column_124] [varchar](250), [Column_125] [varchar](250),
    [Column_126] [varchar](250), [Column_127] [varchar](250), [Column_128] [varchar](250), [Column_129] [varchar](250),
    [Column_130] [varchar](250), [Column_131] [varchar](250), [Column_132] [varchar](250), [Column_133] [varchar](250),
    [Column_134] [varchar](250), [Column_135] [varchar](250), [Column_136] [varchar](250), [Column_137] [varchar](250),
    [Column_138] [varchar](250), [Column_139] [varchar](250), [Column_140] [varchar](250), [Column_141] [varchar](250),
    [Column_142] [varchar](250), [Column_143] [varchar](250), [Column_144] [varchar](250), [Column_145] [varchar](250),
    [Column_146] [varchar](250), [Column_147] [varchar](250), [Column_148] [varchar](250), [Column_149] [varchar](250),
    [Column_150] [varchar](250), [Column_151] [varchar](250), [Column_152] [varchar](250), [Column_153] [varchar](250),
    [Column_154] [varchar](250), [Column_155] [varchar](250), [Column_156] [varchar](250), [Column_157] [varchar](250),
    [Column_159] [varchar](250), [Column_160] [varchar](250), [Column_161] [varchar](250), [Column_162] [varchar](250),
    [Column_163] [varchar](250), [Column_164] [varchar](250), [Column_165] [varchar](250), [Column_166] [varchar](250),
    [Column_167] [varchar](250), [Column_168] [varchar](250), [Column_169] [varchar](250), [Column_170] [varchar](250),
    [Column_171] [varchar](250), [Column_172] [varchar](250), [Column_173] [varchar](250), [Column_174] [varchar](250),
    [Column_175] [varchar](250), [Column_176] [varchar](250), [Column_177] [varchar](250), [Column_178] [varchar](250),
    [Column_179] [varchar](250), [Column_180] [varchar](250), [Column_181] [varchar](250), [Column_182] [varchar](250),
    [Column_183] [varchar](250), [Column_184] [varchar](250), [Column_185] [varchar](250), [Column_186] [varchar](250),
    [Column_187] [varchar](250), [Column_188] [varchar](250), [Column_189] [varchar](250), [Column_190] [varchar](250),
    [Column_191] [varchar](250), [Column_192] [varchar](250), [Column_193] [varchar](250), [Column_194] [varchar](250),
    [Column_195] [varchar](250), [Column_196] [varchar](250), [Column_197] [varchar](250), [Column_198] [varchar](250),
    [Column_199] [varchar](250), [Column_200] [varchar](250), [Column_201] [varchar](250), [Column_202] [varchar](250),
    [Column_203] [varchar](250), [Column_204] [varchar](250), [Column_205] [varchar](250), [Column_206] [varchar](250),
    [Column_207] [varchar](250), [Column_208] [varchar](250), [Column_209] [varchar](250), [Column_210] [varchar](250),
    [Column_211] [varchar](250), [Column_212] [varchar](250), [Column_213] [varchar](250), [Column_214] [varchar](250),
    [Column_215] [varchar](250), [Column_216] [varchar](250), [Column_217] [varchar](250), [Column_218] [varchar](250),
    [Column_219] [varchar](250), [Column_220] [varchar](250), [Column_221] [varchar](250), [Column_222] [varchar](250),
    [Column_223] [varchar](250), [Column_224] [varchar](250), [Column_225] [varchar](250), [Column_226] [varchar](250),
    [Column_227] [varchar](250), [Column_228] [varchar](250), [Column_229] [varchar](250), [Column_230] [varchar](250),
    [Column_231] [varchar](250), [Column_232] [varchar](250), [Column_233] [varchar](250), [Column_234] [varchar](250),
    [Column_235] [varchar](250), [Column_236] [varchar](250), [Column_237] [varchar](250), [Column_238] [varchar](250),
    [Column_239] [varchar](250), [Column_240] [varchar](250), [Column_241] [varchar](250), [Column_242] [varchar](250),
    [Column_243] [varchar](250), [Column_244] [varchar](250), [Column_245] [varchar](250), [Column_246] [varchar](250),
    [Column_247] [varchar](250), [Column_248] [varchar](250), [Column_249] [varchar](250), [Column_250] [varchar](250),
    [Column_251] [varchar](250), [Column_252] [varchar](250), [Column_253] [varchar](250), [Column_254] [varchar](250),
    [Column_255] [varchar](250), [Column_256] [varchar](250), [Column_257] [varchar](250), [Column_258] [varchar](250),
    [Column_259] [varchar](250), [Column_260] [varchar](250), [Column_261] [varchar](250), [Column_262] [varchar](250),
    [Column_263] [varchar](250), [Column_264] [varchar](250), [Column_265] [varchar](250), [Column_266] [varchar](250),
    [Column_267] [varchar](250), [Column_268] [varchar](250), [Column_269] [varchar](250), [Column_270] [varchar](250),
    [Column_271] [varchar](250), [Column_272] [varchar](250), [Column_273] [varchar](250)
)
GO
CREATE TABLE [dbo].[ClassReport] (
    [StudentName] [varchar](250),
    [TotalScore] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblItemCategory] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [CategoryName] [varchar](50),
    [IsShow] [varchar](3),
    [CatID] [int]
)
GO
CREATE TABLE [dbo].[tblUnits] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [UnitName] [varchar](50),
    [isshow] [varchar](3),
    [MainUnitQty] [varchar](50),
    [SubUnitQty] [varchar](50),
    [Units] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblItemLocQty] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [ItemCode] [varchar](50),
    [Location] [int],
    [Qty] [decimal](18, 2),
    [ReceivedDate] [datetime]
)
GO
CREATE TABLE [dbo].[tblItemUoM] (
    [ItemCode] [varchar](50),
    [StandardUoM] [int],
    [ShipUoM] [int],
    [ReceiveUoM] [int]
)
GO
CREATE TABLE [dbo].[tblProductVendors] (
    [VendorID] [int],
    [ItemCode] [varchar](50),
    [UnitPrice] [decimal](18, 2),
    [Price] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblItemsIssued] (
    [issueNo] [int], [Itemcode] [varchar](50), [ItemName] [varchar](100), [CategoryID] [int], [Qty] [decimal](18, 2),
    [Price] [decimal](18, 2), [SubTotal] [decimal](18, 2), [GrandTotal] [decimal](18, 2), [IssuedBy] [varchar](100),
    [IssuedDate] [datetime], [Receiver] [varchar](100), [Remark] [varchar](250)
)
GO
CREATE TABLE [dbo].[tblItems] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [ItemCode] [varchar](50), [ItemName] [varchar](100), [Description] [text],
    [ReceivedDate] [datetime], [CategoryID] [int], [Cost] [decimal](18, 2), [Picture] [varbinary](max), [Type] [int],
    [ClassID] [varchar](250), [Remarks] [varchar](250), [SellingPrice] [decimal](18, 2), [barcodeval] [varchar](100),
    [ReceivedBy] [varchar](100), [ReceivedID] [varchar](50), [Qty] [decimal](18, 2), [SubTotal] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblItemType] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [CategoryName] [int], [IsShow] [char](3), [ItemType] [varchar](50), [ItemCode] [varchar](50)
)
GO
CREATE TABLE [dbo].[tblItemLocQtyHistory] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [ItemCode] [varchar](50), [Location] [int], [Qty] [float], [QtyBefore] [float],
    [QtyAfter] [float], [ReceivedDate] [datetime], [TransType] [varchar](20), [UserID] [int], [Customer] [varchar](100),
    [ClassID] [decimal](18, 0)
)
GO
CREATE TABLE [dbo].[tblIssues] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [ReceiptNo] [varchar](50), [DateIssued] [datetime], [ItemCode] [varchar](50),
    [Article] [varchar](100), [Qty] [decimal](18, 2), [Unit] [varchar](50), [UnitPrice] [decimal](18, 2),
    [Discount] [decimal](18, 2), [TotalPrice] [decimal](18, 2), [Class] [int], [IssueTo] [varchar](100), [SaleType] [varchar](50),
    [EnteredBy] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblProductMovement] (
    [ItemCode] [varchar](50),
    [MovementDate] [datetime],
    [Region] [varchar](100),
    [Office] [varchar](100),
    [Qty] [decimal](18, 2),
    [QtyBefore] [decimal](18, 2),
    [QtyAfter] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblPrintOrderHistory] (
    [ActivityNo] [varchar](50),
    [Vendor] [varchar](100),
    [OrderDate] [datetime],
    [Qty] [decimal](18, 2),
    [UnitPrice] [decimal](18, 2),
    [TotalPrice] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[sales] (
    [receiptno] [varchar](50), [dateofsale] [datetime], [customername] [varchar](100), [itemcode] [varchar](50),
    [itemname] [varchar](100), [itemcategory] [varchar](50), [unitprice] [decimal](18, 2), [quantity] [int],
    [totalcost] [decimal](18, 2), [discountpercentage] [decimal](18, 2), [discountamount] [decimal](18, 2),
    [taxespercentage] [decimal](18, 2), [taxamount] [decimal](18, 2), [totalbill] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[customerCreditLimit] (
    [customerID] [varchar](50),
    [creditavailable] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblClientContact] (
    [ClientID] [int], [Address] [varchar](250), [PostalAddress] [varchar](250), [Region] [int], [City] [varchar](50),
    [Phone1] [varchar](50), [Phone2] [varchar](50), [CellPhone] [varchar](50), [Fax] [varchar](50), [Email1] [varchar](100),
    [Email2] [varchar](100), [Website] [varchar](100)
)
GO
CREATE TABLE [dbo].[tblClientIndustry] (
    [ClientID] [int],
    [Industry] [int],
    [BizNature] [varchar](250)
)
GO
CREATE TABLE [dbo].[PatronCopy] (
    [ID] [int] IDENTITY(1,1) NOT NULL, [Patron] [int], [ItemCopy] [int], [ProcessDate] [datetime], [DueDate] [datetime],
    [Returned] [int], [Missing] [int], [Fine] [decimal](18, 2), [Paid] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[ItemCopy] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [ItemID] [int],
    [Reference] [bit],
    [Missing] [bit]
)
GO
CREATE TABLE [dbo].[NamedItem] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [MediaType] [int]
)
GO
CREATE TABLE [dbo].[CodeMediaType] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [DailyFine] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblStudentCredit] (
    [ID] [int] IDENTITY(1,1) NOT NULL,
    [StudentID] [varchar](50),
    [CreditType] [varchar](100),
    [Amount] [decimal](18, 2),
    [AcademicYear] [varchar](10),
    [Term] [varchar](12)
)
GO
-- The feeding and transport tables below are those frmUpdateDB creates with fewer columns than the code uses
-- (Clone, ledgers, AmountPaid): declared here with frmUpdateDB's columns and the ones the code adds.
CREATE TABLE [dbo].[tblBusFeeSetup] (
    [id] [int] IDENTITY(1,1) NOT NULL, [academicyear] [varchar](9), [term] [varchar](11), [LocationID] [varchar](100),
    [LocationName] [varchar](600), [BusName] [varchar](100), [BusID] [int], [Trip] [varchar](11), [Amount] [decimal](18, 2),
    [feecode] [varchar](50), [fee_name] [varchar](100), [feetype] [varchar](50), [Form] [varchar](1000), [formID] [varchar](600),
    [term1] [varchar](5), [term2] [varchar](5), [term3] [varchar](5), [Female] [varchar](5), [Male] [varchar](5),
    [DayStudent] [varchar](5), [Boarding] [varchar](5), [InternationalStudent] [varchar](5), [LocalStudent] [varchar](5), [isshow] [varchar](3)
)
GO
CREATE TABLE [dbo].[tblFeedingFeeSetupTermly] (
    [id] [int] IDENTITY(1,1) NOT NULL, [AcademicYear] [varchar](9), [term] [varchar](11), [ClassID] [varchar](100),
    [ClassName] [varchar](600), [Amount] [decimal](18, 2),
    [feecode] [varchar](50), [fee_name] [varchar](100), [feetype] [varchar](50), [Form] [varchar](1000), [formID] [varchar](600),
    [term1] [varchar](5), [term2] [varchar](5), [term3] [varchar](5), [Female] [varchar](5), [Male] [varchar](5),
    [DayStudent] [varchar](5), [Boarding] [varchar](5), [InternationalStudent] [varchar](5), [LocalStudent] [varchar](5), [isshow] [varchar](3)
)
GO
CREATE TABLE [dbo].[tblTransportLedger] (
    [id] [int] IDENTITY(1,1) NOT NULL, [Amount] [decimal](18, 2), [Type] [varchar](200), [Term] [varchar](15),
    [AcademicYear] [varchar](50), [StudentID] [varchar](50), [BillDate] [datetime], [StudentName] [varchar](100),
    [TransDate] [varchar](50), [ReceiptNo] [varchar](50), [Particulars] [varchar](150), [Debit] [decimal](18, 2),
    [Credit] [decimal](18, 2), [Balance] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblStudentFeedingBill] (
    [ID] [bigint] IDENTITY(1,1) NOT NULL, [StudentID] [varchar](255), [Term] [varchar](255), [AcademicYear] [varchar](255),
    [Bus] [int], [ColName1] [varchar](255), [Col1] [decimal](18, 2), [BillDate] [datetime], [AmountPaid] [decimal](18, 2)
)
GO
CREATE TABLE [dbo].[tblStudentTransportBill] (
    [ID] [bigint] IDENTITY(1,1) NOT NULL, [StudentID] [varchar](255), [Term] [varchar](255), [AcademicYear] [varchar](255),
    [Bus] [int], [ColName1] [varchar](255), [Col1] [decimal](18, 2), [ColName2] [varchar](255), [Col2] [decimal](18, 2),
    [ColName3] [varchar](255), [Col3] [decimal](18, 2), [ColName4] [varchar](255), [Col4] [decimal](18, 2),
    [ColName5] [varchar](255), [Col5] [decimal](18, 2), [ColName6] [varchar](255), [Col6] [decimal](18, 2),
    [BillDate] [datetime], [AmountPaid] [decimal](18, 2)
)
GO

CREATE VIEW [dbo].[vwStudentClass] AS SELECT dbo.Student.student_ID, dbo.Student.student_ID AS studentid, dbo.Student.firstname,
    dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.parentid, dbo.Student.PhoneSMS, dbo.Student.class, dbo.class.classname,
    dbo.class.no_on_roll, dbo.programs.program_name FROM dbo.Student INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID
    LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id
GO
-- frmUpdateDB.StudentAndAssessmentColumns.vb's CreateView() holds this view, but nothing calls it; EditStudentInfo and the CA screens read it.
CREATE VIEW [dbo].[VW_studentsubject] AS SELECT dbo.studentsubject.student_id, dbo.Student.firstname,dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.educationlevel, dbo.subject.subjectname,dbo.studentsubject.subject, dbo.Student.class, dbo.subject.category FROM dbo.studentsubject INNER JOIN dbo.Student ON dbo.studentsubject.student_id = dbo.Student.student_ID INNER JOIN dbo.subject ON dbo.studentsubject.subject = dbo.subject.subjectID
GO
CREATE VIEW [dbo].[vwStudentDetails] AS SELECT dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname,
    dbo.Student.class, dbo.house.housename, dbo.programs.program_name FROM dbo.Student
    LEFT OUTER JOIN dbo.house ON dbo.Student.house = dbo.house.id LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id
GO
CREATE VIEW [dbo].[vwStudentInformation] AS SELECT dbo.house.housename, dbo.tblNationality.Nationality, dbo.programs.program_name,
    dbo.tblGender.Gender, dbo.class.classname, dbo.tblResidenceType.ResidenceType, dbo.Student.student_ID, dbo.Student.firstname,
    dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.datebirth, dbo.Student.PlaceOfBirth, dbo.Student.postaladdress,
    dbo.Student.PhoneSMS AS Phone, dbo.Student.EmailAddress, dbo.Student.AdmissionYear, dbo.Student.parentid, dbo.Student.datecommenced,
    dbo.Student.noofyears, dbo.Student.physicaladdress, dbo.Student.dateadmitted, dbo.Student.YearGroup FROM dbo.Student
    LEFT OUTER JOIN dbo.house ON dbo.Student.house = dbo.house.id
    LEFT OUTER JOIN dbo.tblNationality ON dbo.Student.Nationality = dbo.tblNationality.id
    LEFT OUTER JOIN dbo.programs ON dbo.Student.program = dbo.programs.id
    LEFT OUTER JOIN dbo.tblGender ON dbo.Student.sex = dbo.tblGender.ID LEFT OUTER JOIN dbo.class ON dbo.Student.class = dbo.class.classID
    LEFT OUTER JOIN dbo.tblResidenceType ON dbo.Student.ResidenceType = dbo.tblResidenceType.ID
GO
CREATE VIEW [dbo].[vw_FeePaymentStatus] AS SELECT CASE WHEN SUM(dbo.tblStudentCredit.Amount) IS NOT NULL THEN SUM(dbo.tblStudentCredit.Amount) ELSE 0 END AS bursary,
    dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames, dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname,
    dbo.vwStudentClass.class, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid, dbo.TotalBill.feedue, dbo.TotalBill.feedue
    - CASE WHEN dbo.TotalBill.amountpaid IS NOT NULL THEN dbo.TotalBill.amountpaid ELSE 0 END
    - CASE WHEN SUM(dbo.tblStudentCredit.Amount) IS NOT NULL THEN SUM(dbo.tblStudentCredit.Amount) ELSE 0 END AS balance FROM dbo.TotalBill
    INNER JOIN dbo.vwStudentClass ON dbo.TotalBill.studentid = dbo.vwStudentClass.student_ID
    FULL OUTER JOIN dbo.tblStudentCredit ON dbo.tblStudentCredit.StudentID = dbo.vwStudentClass.student_ID
    WHERE (dbo.TotalBill.studentid <> '') GROUP BY dbo.vwStudentClass.firstname, dbo.vwStudentClass.middlenames,
    dbo.vwStudentClass.lastname, dbo.vwStudentClass.classname, dbo.vwStudentClass.class, dbo.TotalBill.studentid, dbo.TotalBill.amountpaid,
    dbo.TotalBill.feedue
GO
CREATE VIEW [dbo].[vwStudentFather] AS SELECT dbo.tblFather.stu_ParentID, dbo.title.title AS F_Title, dbo.tblFather.FatherFirstName,
    dbo.tblFather.FatherLastName, dbo.tblFather.F_occupation, dbo.tblFather.F_PostalAddress, dbo.tblFather.F_CellPhone,
    dbo.tblFather.F_EmailAddress, dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname,
    dbo.Student.class FROM dbo.tblFather INNER JOIN dbo.Student ON dbo.tblFather.stu_ParentID = dbo.Student.parentid
    LEFT OUTER JOIN dbo.title ON dbo.tblFather.F_title = dbo.title.id
GO
CREATE VIEW [dbo].[vwStudentMother] AS SELECT dbo.tblMother.stu_ParentID, dbo.title.title AS M_Title, dbo.tblMother.MotherFirstName,
    dbo.tblMother.MotherLastName, dbo.tblMother.M_occupation, dbo.tblMother.M_PostalAddress, dbo.tblMother.M_CellPhone,
    dbo.tblMother.M_EmailAddress, dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname,
    dbo.Student.class FROM dbo.tblMother INNER JOIN dbo.Student ON dbo.tblMother.stu_ParentID = dbo.Student.parentid
    LEFT OUTER JOIN dbo.title ON dbo.tblMother.M_title = dbo.title.id
GO
CREATE VIEW [dbo].[vwStudentGuardian] AS SELECT dbo.tblGuardian.stu_ParentID, dbo.title.title AS G_Title, dbo.tblGuardian.G_FirstName,
    dbo.tblGuardian.G_LastName, dbo.tblGuardian.G_relationship, dbo.tblGuardian.G_postaddress, dbo.tblGuardian.G_CellPhone,
    dbo.tblGuardian.G_EmailAddress, dbo.Student.student_ID, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname,
    dbo.Student.class FROM dbo.tblGuardian INNER JOIN dbo.Student ON dbo.tblGuardian.stu_ParentID = dbo.Student.parentid
    LEFT OUTER JOIN dbo.title ON dbo.tblGuardian.G_title = dbo.title.id
GO
CREATE VIEW [dbo].[vwPastStudentCA] AS SELECT dbo.CAPastStudents.ID, dbo.CAPastStudents.Student_ID, dbo.CAPastStudents.Subject,
    dbo.CAPastStudents.Class, dbo.CAPastStudents.Term, dbo.CAPastStudents.AcademicYear, dbo.CAPastStudents.cae_subtotal,
    dbo.CAPastStudents.classtest_subtotal, dbo.CAPastStudents.pro_home_subtotal, dbo.CAPastStudents.Totalclassscore,
    dbo.CAPastStudents.TotalClassScorePercentage, dbo.CAPastStudents.endoftermscore, dbo.CAPastStudents.endoftermscorepercentage,
    dbo.CAPastStudents.overalltotalpercentage, dbo.CAPastStudents.Remark, dbo.CAPastStudents.positions, dbo.CAPastStudents.Program,
    dbo.OldStudents.firstname, dbo.OldStudents.middlenames, dbo.OldStudents.lastname, dbo.class.classname FROM dbo.CAPastStudents
    INNER JOIN dbo.OldStudents ON dbo.CAPastStudents.Student_ID = dbo.OldStudents.Student_ID
    INNER JOIN dbo.class ON dbo.CAPastStudents.Class = dbo.class.classID
GO
CREATE VIEW [dbo].[vwClassReport] AS SELECT dbo.ContinuousAssessment.ID, dbo.ContinuousAssessment.Student_ID,
    dbo.ContinuousAssessment.Subject, dbo.ContinuousAssessment.Class, dbo.ContinuousAssessment.Term, dbo.ContinuousAssessment.AcademicYear,
    dbo.ContinuousAssessment.cae_subtotal, dbo.ContinuousAssessment.classtest_subtotal, dbo.ContinuousAssessment.pro_home_subtotal,
    dbo.ContinuousAssessment.Totalclassscore, dbo.ContinuousAssessment.TotalClassScorePercentage, dbo.ContinuousAssessment.endoftermscore,
    dbo.ContinuousAssessment.endoftermscorepercentage, dbo.ContinuousAssessment.overalltotalpercentage, dbo.ContinuousAssessment.Remark,
    dbo.ContinuousAssessment.positions, dbo.ContinuousAssessment.Program, dbo.Student.firstname, dbo.Student.middlenames,
    dbo.Student.lastname FROM dbo.ContinuousAssessment
    INNER JOIN dbo.Student ON dbo.ContinuousAssessment.Student_ID = dbo.Student.student_ID
GO
CREATE VIEW [dbo].[vwCummulative] AS SELECT dbo.ContinuousAssessment.Student_ID, dbo.ContinuousAssessment.Subject, dbo.subject.subjectname,
    dbo.ContinuousAssessment.Term, dbo.ContinuousAssessment.AcademicYear, dbo.ContinuousAssessment.Class,
    dbo.ContinuousAssessment.overalltotalpercentage FROM dbo.ContinuousAssessment
    INNER JOIN dbo.subject ON dbo.ContinuousAssessment.Subject = dbo.subject.subjectID
GO
CREATE VIEW [dbo].[vwPastStudentCummulative] AS SELECT dbo.CAPastStudents.Student_ID, dbo.CAPastStudents.Subject, dbo.subject.subjectname,
    dbo.CAPastStudents.Term, dbo.CAPastStudents.AcademicYear, dbo.CAPastStudents.Class, dbo.CAPastStudents.overalltotalpercentage
    FROM dbo.CAPastStudents INNER JOIN dbo.subject ON dbo.CAPastStudents.Subject = dbo.subject.subjectID
GO
CREATE VIEW [dbo].[vwStaffSubject] AS SELECT dbo.staffsubject.staffID, dbo.staffsubject.form, dbo.class.classID, dbo.class.classname,
    dbo.staffsubject.subject, dbo.subject.subjectname FROM dbo.staffsubject
    INNER JOIN dbo.class ON dbo.staffsubject.form = dbo.class.classID
    INNER JOIN dbo.subject ON dbo.staffsubject.subject = dbo.subject.subjectID
GO
CREATE VIEW [dbo].[vwStaffInfo] AS SELECT dbo.staff.staffID, dbo.staff.firstname, dbo.staff.middlename, dbo.staff.lastname,
    dbo.Department.deptname, CASE dbo.staff.sex WHEN 0 THEN 'Female' WHEN 1 THEN 'Male' END AS Gender,
    CASE dbo.staff.maritalstatus WHEN 0 THEN 'Single' WHEN 1 THEN 'Married' WHEN 2 THEN 'Divorced' WHEN 3 THEN 'Separated' END AS MaritalStatus,
    dbo.staff.datebirth, dbo.staff.dateemployed, dbo.staff.position, dbo.staff.qualifications, dbo.staff.phone, dbo.staff.email,
    dbo.staff.salary, dbo.staff.image, dbo.staff.postaladdress, dbo.staff.physicaladdress FROM dbo.staff
    LEFT OUTER JOIN dbo.Department ON dbo.staff.department = dbo.Department.id
GO
CREATE VIEW [dbo].[vwStaffInformation] AS SELECT dbo.staff.staffID, dbo.staff.firstname, dbo.staff.middlename, dbo.staff.lastname,
    dbo.Department.deptname, CASE dbo.staff.sex WHEN 0 THEN 'Female' WHEN 1 THEN 'Male' END AS Gender,
    CASE dbo.staff.maritalstatus WHEN 0 THEN 'Single' WHEN 1 THEN 'Married' WHEN 2 THEN 'Divorced' WHEN 3 THEN 'Separated' END AS MaritalStatus,
    dbo.staff.datebirth, dbo.staff.dateemployed, dbo.staff.position, dbo.staff.qualifications, dbo.staff.phone, dbo.staff.email,
    dbo.staff.salary, dbo.staff.image, dbo.staff.postaladdress, dbo.staff.physicaladdress, dbo.class.classname, dbo.subject.subjectname
    FROM dbo.staff LEFT OUTER JOIN dbo.Department ON dbo.staff.department = dbo.Department.id
    LEFT OUTER JOIN dbo.staffsubject ON dbo.staff.staffID = dbo.staffsubject.staffID
    LEFT OUTER JOIN dbo.class ON dbo.staffsubject.form = dbo.class.classID
    LEFT OUTER JOIN dbo.subject ON dbo.staffsubject.subject = dbo.subject.subjectID
GO
CREATE VIEW [dbo].[vwGroupActivity] AS SELECT dbo.GroupActivity.GroupID, dbo.GroupActivity.ActivityID, dbo.Activity.FullName
    FROM dbo.GroupActivity INNER JOIN dbo.Activity ON dbo.GroupActivity.ActivityID = dbo.Activity.ID
GO
CREATE VIEW [dbo].[vwAccounts] AS SELECT dbo.tblEntry.TransID, dbo.tblEntry.TransactionDate, dbo.tblEntry.Description,
    dbo.tblEntry.AccountType, T.AccountName AS TransName, dbo.tblEntry.OtherAC, O.AccountName, dbo.tblEntry.Dr_Amount,
    dbo.tblEntry.Cr_Amount FROM dbo.tblEntry INNER JOIN dbo.tblAccounts AS T ON dbo.tblEntry.AccountType = T.ID
    LEFT OUTER JOIN dbo.tblAccounts AS O ON dbo.tblEntry.OtherAC = O.ID
GO
CREATE VIEW [dbo].[vwExpenditure] AS SELECT dbo.Expenses.ID, dbo.Expenses.RefNo, dbo.Expenses.dateofexpense, dbo.Expenses.expensecategory,
    dbo.ExpenseType.categoryname, dbo.Expenses.expensename, dbo.Expenses.amount, dbo.Expenses.AuthorizedBy, dbo.Expenses.ReceivedBy,
    dbo.Expenses.CashPayment, dbo.Expenses.ChequePayment, dbo.Expenses.ChequeAmount, dbo.Expenses.ChequeNo, dbo.Expenses.AmountInWords,
    dbo.Expenses.EnteredBy FROM dbo.Expenses INNER JOIN dbo.ExpenseType ON dbo.Expenses.expensecategory = dbo.ExpenseType.id
GO
CREATE VIEW [dbo].[vwDailyCashRegister] AS SELECT dbo.feesPaid.ID, dbo.feesPaid.StudentID, dbo.feesPaid.ReceiptNo, dbo.feesPaid.PaymentDate,
    dbo.feesPaid.itemname, dbo.feesPaid.unitprice, dbo.feesPaid.quantity, dbo.feesPaid.totalprice, dbo.feesPaid.cashpayment,
    dbo.feesPaid.chequepayment, dbo.feesPaid.bankdraft, dbo.feesPaid.payinslip, dbo.feesPaid.chequeamount, dbo.feesPaid.chequeno,
    dbo.feesPaid.draftreceiptno, dbo.feesPaid.bankdraftamount, dbo.feesPaid.payinslipamount, dbo.feesPaid.PayInSlipNo, dbo.feesPaid.Bank,
    dbo.feesPaid.Branch, dbo.feesPaid.ReceivedBy, dbo.Student.firstname, dbo.Student.middlenames, dbo.Student.lastname, dbo.class.classname,
    dbo.class.classID FROM dbo.feesPaid INNER JOIN dbo.Student ON dbo.feesPaid.StudentID = dbo.Student.student_ID
    INNER JOIN dbo.class ON dbo.Student.class = dbo.class.classID
GO
CREATE VIEW [dbo].[vwTotalOldStudentbill] AS SELECT CASE WHEN Col1 IS NOT NULL THEN Col1 ELSE 0 END
    + CASE WHEN Col2 IS NOT NULL THEN Col2 ELSE 0 END + CASE WHEN Col3 IS NOT NULL THEN Col3 ELSE 0 END
    + CASE WHEN Col4 IS NOT NULL THEN Col4 ELSE 0 END + CASE WHEN Col5 IS NOT NULL THEN Col5 ELSE 0 END
    + CASE WHEN Col6 IS NOT NULL THEN Col6 ELSE 0 END + CASE WHEN Col7 IS NOT NULL THEN Col7 ELSE 0 END
    + CASE WHEN Col8 IS NOT NULL THEN Col8 ELSE 0 END + CASE WHEN Col9 IS NOT NULL THEN Col9 ELSE 0 END
    + CASE WHEN Col10 IS NOT NULL THEN Col10 ELSE 0 END + CASE WHEN Col11 IS NOT NULL THEN Col11 ELSE 0 END
    + CASE WHEN Col12 IS NOT NULL THEN Col12 ELSE 0 END + CASE WHEN Col13 IS NOT NULL THEN Col13 ELSE 0 END
    + CASE WHEN Col14 IS NOT NULL THEN Col14 ELSE 0 END + CASE WHEN Col15 IS NOT NULL THEN Col15 ELSE 0 END
    + CASE WHEN Col16 IS NOT NULL THEN Col16 ELSE 0 END + CASE WHEN Col17 IS NOT NULL THEN Col17 ELSE 0 END
    + CASE WHEN Col18 IS NOT NULL THEN Col18 ELSE 0 END + CASE WHEN Col19 IS NOT NULL THEN Col19 ELSE 0 END
    + CASE WHEN Col20 IS NOT NULL THEN Col20 ELSE 0 END + CASE WHEN Col21 IS NOT NULL THEN Col21 ELSE 0 END
    + CASE WHEN Col22 IS NOT NULL THEN Col22 ELSE 0 END + CASE WHEN Col23 IS NOT NULL THEN Col23 ELSE 0 END
    + CASE WHEN Col24 IS NOT NULL THEN Col24 ELSE 0 END + CASE WHEN Col25 IS NOT NULL THEN Col25 ELSE 0 END
    + CASE WHEN Col26 IS NOT NULL THEN Col26 ELSE 0 END + CASE WHEN Col27 IS NOT NULL THEN Col27 ELSE 0 END
    + CASE WHEN Col28 IS NOT NULL THEN Col28 ELSE 0 END + CASE WHEN Col29 IS NOT NULL THEN Col29 ELSE 0 END
    + CASE WHEN Col30 IS NOT NULL THEN Col30 ELSE 0 END AS TotalBill,
    CASE WHEN dbo.tblStudentBill.AmountPaid IS NOT NULL THEN dbo.tblStudentBill.AmountPaid ELSE 0 END AS AmountPaid, dbo.tblStudentBill.ID,
    dbo.tblStudentBill.StudentID, dbo.tblStudentBill.Term, dbo.tblStudentBill.AcademicYear FROM dbo.tblStudentBill
    INNER JOIN dbo.OldStudents ON dbo.tblStudentBill.StudentID = dbo.OldStudents.Student_ID
GO
CREATE VIEW [dbo].[vwIssuedStockLeft] AS SELECT dbo.tblItemsIssued.Itemcode AS ItemCode, dbo.tblItemsIssued.ItemName, dbo.tblItemLocQty.Qty
    FROM dbo.tblItemsIssued INNER JOIN dbo.tblItemLocQty ON dbo.tblItemsIssued.Itemcode = dbo.tblItemLocQty.ItemCode
    GROUP BY dbo.tblItemsIssued.Itemcode, dbo.tblItemsIssued.ItemName, dbo.tblItemLocQty.Qty
GO

-- Start-up check: General.GetSystemValue("DatabaseVersion") must be 1 (General.Designer.vb UseDBVersion).
INSERT INTO SystemValue ([ValueName], [ValueData]) VALUES ('DatabaseVersion', '1')
GO
-- The groups frmGroupActivity hard-codes (btnSave_Click: 1 Administrator ... 7 Proprietor); nothing inserts them.
INSERT INTO GroupName ([ID], [FullName]) VALUES (1, 'Administrator')
INSERT INTO GroupName ([ID], [FullName]) VALUES (2, 'User')
INSERT INTO GroupName ([ID], [FullName]) VALUES (3, 'Accountant')
INSERT INTO GroupName ([ID], [FullName]) VALUES (4, 'Instructor')
INSERT INTO GroupName ([ID], [FullName]) VALUES (5, 'Head Teacher')
INSERT INTO GroupName ([ID], [FullName]) VALUES (6, 'Cashier')
INSERT INTO GroupName ([ID], [FullName]) VALUES (7, 'Proprietor')
GO
-- The 76 rights (General.LibrarySecurity 1..76); the same rows frmUpdateDB.InventoryTables.vb Activity() writes.
INSERT INTO Activity ([ID], [FullName]) VALUES (1, 'Add Students Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (2, 'Edit Student Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (3, 'View Past Student Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (4, 'Filter Student Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (5, 'Add Staff Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (6, 'Edit Staff Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (7, 'Manage General Ledger')
INSERT INTO Activity ([ID], [FullName]) VALUES (8, 'Manage Billing')
INSERT INTO Activity ([ID], [FullName]) VALUES (9, 'View Student Payment Status')
INSERT INTO Activity ([ID], [FullName]) VALUES (10, 'Receive Fees')
INSERT INTO Activity ([ID], [FullName]) VALUES (11, 'View Student Ledger')
INSERT INTO Activity ([ID], [FullName]) VALUES (12, 'Manage Daily Cash Book')
INSERT INTO Activity ([ID], [FullName]) VALUES (13, 'Manage Income & Expenditure')
INSERT INTO Activity ([ID], [FullName]) VALUES (14, 'Add Expense')
INSERT INTO Activity ([ID], [FullName]) VALUES (15, 'View Expense')
INSERT INTO Activity ([ID], [FullName]) VALUES (16, 'Edit Expense')
INSERT INTO Activity ([ID], [FullName]) VALUES (17, 'Receive Fee(Past Students)')
INSERT INTO Activity ([ID], [FullName]) VALUES (18, 'Bill Individual Students')
INSERT INTO Activity ([ID], [FullName]) VALUES (19, 'Manage Student Reports')
INSERT INTO Activity ([ID], [FullName]) VALUES (20, 'Manage Class Report')
INSERT INTO Activity ([ID], [FullName]) VALUES (21, 'View BroadSheet')
INSERT INTO Activity ([ID], [FullName]) VALUES (22, 'View Cummulative Record')
INSERT INTO Activity ([ID], [FullName]) VALUES (23, 'Manage Continuous Assessment')
INSERT INTO Activity ([ID], [FullName]) VALUES (24, 'Find Continuous Assessment')
INSERT INTO Activity ([ID], [FullName]) VALUES (25, 'Manage Academic Year')
INSERT INTO Activity ([ID], [FullName]) VALUES (26, 'Manage Grade System')
INSERT INTO Activity ([ID], [FullName]) VALUES (27, 'Manage Class')
INSERT INTO Activity ([ID], [FullName]) VALUES (28, 'Manage House')
INSERT INTO Activity ([ID], [FullName]) VALUES (29, 'Manage School Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (30, 'Manage Percentage')
INSERT INTO Activity ([ID], [FullName]) VALUES (31, 'Manage Programmes')
INSERT INTO Activity ([ID], [FullName]) VALUES (32, 'Manage Other Staff Info')
INSERT INTO Activity ([ID], [FullName]) VALUES (33, 'Manage Other Student Info')
INSERT INTO Activity ([ID], [FullName]) VALUES (34, 'Manage Subjects')
INSERT INTO Activity ([ID], [FullName]) VALUES (35, 'Manage Users')
INSERT INTO Activity ([ID], [FullName]) VALUES (36, 'Manage Fee Setup')
INSERT INTO Activity ([ID], [FullName]) VALUES (37, 'Manage ID Prefix')
INSERT INTO Activity ([ID], [FullName]) VALUES (38, 'Manage Departments')
INSERT INTO Activity ([ID], [FullName]) VALUES (39, 'Manage Group Activity')
INSERT INTO Activity ([ID], [FullName]) VALUES (40, 'Manage Nationality')
INSERT INTO Activity ([ID], [FullName]) VALUES (41, 'Manage Exchange Rate')
INSERT INTO Activity ([ID], [FullName]) VALUES (42, 'Promote Students')
INSERT INTO Activity ([ID], [FullName]) VALUES (43, 'Manage Bill Note')
INSERT INTO Activity ([ID], [FullName]) VALUES (44, 'Manage User Connectivity')
INSERT INTO Activity ([ID], [FullName]) VALUES (45, 'Send SMS')
INSERT INTO Activity ([ID], [FullName]) VALUES (46, 'Use Administrative Tool')
INSERT INTO Activity ([ID], [FullName]) VALUES (47, 'Manage Administration')
INSERT INTO Activity ([ID], [FullName]) VALUES (48, 'Manage System Setup')
INSERT INTO Activity ([ID], [FullName]) VALUES (49, 'Manage Accounts')
INSERT INTO Activity ([ID], [FullName]) VALUES (50, 'Manage Fleet')
INSERT INTO Activity ([ID], [FullName]) VALUES (51, 'Manage Book Shop')
INSERT INTO Activity ([ID], [FullName]) VALUES (52, 'Manage Academics')
INSERT INTO Activity ([ID], [FullName]) VALUES (53, 'View Termly Bill')
INSERT INTO Activity ([ID], [FullName]) VALUES (54, 'Receive Transportation Fee')
INSERT INTO Activity ([ID], [FullName]) VALUES (55, 'Receive Feeding Fee')
INSERT INTO Activity ([ID], [FullName]) VALUES (56, 'View Daily Cash Book')
INSERT INTO Activity ([ID], [FullName]) VALUES (57, 'SMS Arrears to Parents')
INSERT INTO Activity ([ID], [FullName]) VALUES (58, 'View Income & Expenditure Summary')
INSERT INTO Activity ([ID], [FullName]) VALUES (59, 'Print Bill')
INSERT INTO Activity ([ID], [FullName]) VALUES (60, 'Manage Credit Type')
INSERT INTO Activity ([ID], [FullName]) VALUES (61, 'View Fee Summary')
INSERT INTO Activity ([ID], [FullName]) VALUES (62, 'Receive Monthly Fee')
INSERT INTO Activity ([ID], [FullName]) VALUES (63, 'Manage Scholarship')
INSERT INTO Activity ([ID], [FullName]) VALUES (64, 'Enter Other Income')
INSERT INTO Activity ([ID], [FullName]) VALUES (65, 'Manage Expenditure')
INSERT INTO Activity ([ID], [FullName]) VALUES (66, 'Setup Feeding Fee Weeks')
INSERT INTO Activity ([ID], [FullName]) VALUES (67, 'Receive Feeding Fee - Weekly')
INSERT INTO Activity ([ID], [FullName]) VALUES (68, 'Feeding Fee Setup - Weekly')
INSERT INTO Activity ([ID], [FullName]) VALUES (69, 'Feeding Fee Setup - Termly')
INSERT INTO Activity ([ID], [FullName]) VALUES (70, 'Receive Feeding - Termly')
INSERT INTO Activity ([ID], [FullName]) VALUES (71, 'View Feeding Fee Ledger')
INSERT INTO Activity ([ID], [FullName]) VALUES (72, 'view Feeding Fee Statement')
INSERT INTO Activity ([ID], [FullName]) VALUES (73, 'Manage Termly Transportation')
INSERT INTO Activity ([ID], [FullName]) VALUES (74, 'Manage Weekly Transportation')
INSERT INTO Activity ([ID], [FullName]) VALUES (75, 'Manage Fleet Details')
INSERT INTO Activity ([ID], [FullName]) VALUES (76, 'Manage Fleet System Setup')
GO
-- Group 1 holds every right; ChangeUser -> ReprocessSecuritySet reads GroupActivity WHERE GroupID = 1.
INSERT INTO GroupActivity (GroupID, ActivityID) SELECT 1, ID FROM Activity
GO
-- First administrator: login ADMIN, password admin. Password = General.EncryptPassword("ADMIN", "admin")
-- (HMACSHA1 keyed by the upper-cased login, UTF-16, hex without padding, first 20 characters).
-- Staff_StudentID '0': ChangeUser assigns it to the Integer CurrentStaffID, so it must be a number and not NULL.
INSERT INTO UserName ([FullName], [LoginID], [Password], [Active], [GroupID], [Staff_StudentID]) VALUES ('Administrator', 'ADMIN', '5BECDC98BE3E013EF8BB', 1, 1, '0')
GO
-- Counters: the code reads the row and UPDATEs it, but never inserts it.
INSERT INTO auto_student_id ([auto_student_id]) VALUES (1)
GO
INSERT INTO auto_staff_ID ([auto_ID]) VALUES (1)
GO
INSERT INTO auto_parent_id ([auto_parent_id]) VALUES (1)
GO
INSERT INTO autoIssueID ([auto_ID]) VALUES (1)
GO
INSERT INTO autoReceiveID ([auto_ID]) VALUES (1)
GO
INSERT INTO receipt ([receiptno]) VALUES (1)
GO
INSERT INTO tblAutoClientID ([AutoID]) VALUES (1)
GO
-- frmAddVendor builds supplier IDs as "C" & IDPrefix & AutoID; nothing inserts the prefix row.
INSERT INTO tblClientIDPrefix ([IDPrefix]) VALUES ('')
GO
-- Single-row settings the screens only UPDATE (frmExchangeRate, frmReOpeningDate, StudentIDPrefix).
INSERT INTO tblExchangeRate ([ExchangeRate]) VALUES (1)
GO
-- StudentIDPrefix updates WHERE prefix = the one shown; an empty one goes as NULL and matches nothing.
INSERT INTO studentIDPrefix ([prefix]) VALUES ('S')
GO
INSERT INTO tblReOpeningDate ([OpeningDate]) VALUES ('1-Jan-2024')
GO
-- The school profile frmSchoolInfo only UPDATEs; it and the reports read school_logo as image bytes (here a 1x1 JPEG)
-- and the level boxes as 'True'/'False' text, as the form saves them.
INSERT INTO school_Details ([school_name], [school_tel3], [school_tel4], [school_fax2], [school_logo]) VALUES ('', 'False', 'False', 'False', 0xffd8ffe000104a46494600010100000100010000ffdb004300100b0c0e0c0a100e0d0e1211101318281a181616183123251d283a333d3c3933383740485c4e404457453738506d51575f626768673e4d71797064785c656763ffc0000b080001000101011100ffc40014000100000000000000000000000000000007ffc40014100100000000000000000000000000000000ffda0008010100003f00407fffd9)
GO
-- Lookups read by ID but never inserted: sex 1 = Female, 2 = Male and residence 1 = Day, 2 = Boarding (AddStudent2.StudentFees.vb);
-- Nationality 1 = 'Ghanaian' (AddStudent2.StudentFees.vb, AddStudent2.Lookups.vb); Location 1 (frmProduct.Saving.vb inserts Location 1);
-- title.sex 'M'/'F'/'MF' (EditStudentInfo.DataBinding.vb); currency 'GHC' (Expenses.vb). IDENTITY numbers them in this order.
INSERT INTO tblGender ([Gender]) VALUES ('Female')
INSERT INTO tblGender ([Gender]) VALUES ('Male')
GO
INSERT INTO tblResidenceType ([ResidenceType]) VALUES ('Day')
INSERT INTO tblResidenceType ([ResidenceType]) VALUES ('Boarding')
GO
INSERT INTO tblNationality ([Nationality]) VALUES ('Ghanaian')
GO
INSERT INTO tblLocation ([Name], [isshow]) VALUES ('Main Store', 'Yes')
GO
INSERT INTO title ([title], [sex]) VALUES ('Mr', 'M')
INSERT INTO title ([title], [sex]) VALUES ('Mrs', 'F')
INSERT INTO title ([title], [sex]) VALUES ('Miss', 'F')
INSERT INTO title ([title], [sex]) VALUES ('Dr', 'MF')
INSERT INTO title ([title], [sex]) VALUES ('Rev', 'MF')
GO
INSERT INTO tblCurrencyType ([CurrencyType], [symbol]) VALUES ('Ghana Cedi', 'GHC')
GO

' Brings the database schema for transport fees, fleet records, items and progress remarks into
' existence by sending fixed T-SQL batches to ExecuteSQLStmt. Each table method builds one batch
' that looks in sys.objects for a user table ('U') of that name in dbo and runs CREATE TABLE only
' when none is found. Calling a method again against an existing database therefore leaves that
' table and its rows untouched. AltertblTempTermPayment applies the same guard idea to column
' renames. The methods take no arguments and share no state, none needs another to have run first,
' and none declares keys or indexes.
Imports System.Data.SqlClient
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.Reporting.WinForms
Imports WebCam_Capture
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

#Region "Functions"

    ''' <summary>
    ''' Creates the vehicle table that records an insurance date and a DVLA date per registration;
    ''' bodytype and make are int columns, while regno and model are stored as text.
    ''' </summary>
    Private Sub tblInsuranceDVLA()
        ' The guard filters on type 'U', so only an existing user table stops the CREATE; a
        ' different kind of object with this name in dbo would let the guard pass, and the CREATE
        ' would then fail on the name clash. The closing bracket of [PRIMARY] ends that token, so
        ' the appended End is read as the batch's END without a space before it.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblInsuranceDVLA]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblInsuranceDVLA](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[bodytype] [int] NULL," &
            "[make] [int] NULL," &
            "[insurance] [date] NULL," &
            "[dvla] [date] NULL," &
            "[regno] [varchar](15) NULL," &
            "[model] [varchar](30) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ' The whole IF ... BEGIN ... END text goes out as one statement, so the existence test and
        ' the CREATE run in the same batch.
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the downtime log, one row per breakdown with a down date, a repair date and free
    ''' comments for a registration.
    ''' </summary>
    Private Sub tblDownTime()
        ' TEXTIMAGE_ON [PRIMARY] appears here because comments uses the text type, whose data SQL
        ' Server can place on its own filegroup; this clause keeps it on PRIMARY with the rows.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblDownTime]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblDownTime](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[make] [int] NULL," &
            "[comments] [text] NULL," &
            "[downdate] [date] NULL," &
            "[repairdate] [date] NULL," &
            "[regno] [varchar](15) NULL," &
            "[model] [varchar](30) NULL" &
            ") ON [PRIMARY] TEXTIMAGE_ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the lookup of body type names; its identity id is an int, the same type as the
    ''' bodytype column in tblInsuranceDVLA.
    ''' </summary>
    Private Sub tblbodytype()
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblbodytype]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblbodytype](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[bodytype] [varchar](50) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the link from a student to a bus, location and trip. There is no identity column, so
    ''' rows differ only by their values and identical rows can coexist.
    ''' </summary>
    Private Sub tblStudentBus()
        ' studentid is varchar(20) here, while several other tables in this file allow 50 or 255
        ' characters, so a longer id fits there but not in this table.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblStudentBus]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblStudentBus](" &
            "[bus] [int] NULL," &
            "[studentid] [varchar](20) NULL," &
            "[locationid] [int] NULL," &
            "[location] [varchar](50) NULL," &
            "[trip] [varchar](12) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the record of bus fee payments: amount, payment date, term and academic year per
    ''' student and bus.
    ''' </summary>
    Private Sub tblReceiveBusFee()
        ' amt is decimal(18, 2), so amounts keep two decimal places; a value such as 12.345 is
        ' rounded to 12.35 when stored.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblReceiveBusFee]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblReceiveBusFee](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[bus] [int] NULL," &
            "[studentid] [varchar](20) NULL," &
            "[term] [varchar](11) NULL," &
            "[academicyear] [varchar](9) NULL," &
            "[amt] [decimal](18, 2) NULL," &
            "[paymentdate] [date] NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the fee setup for each academic year, term, location, bus and trip, with the fee
    ''' amount.
    ''' </summary>
    Private Sub tblBusFeeSetup()
        ' Location and bus are stored both as identifiers and as names, with LocationName allowing
        ' up to 600 characters. LocationID is varchar(100) rather than int, so it holds text, not
        ' a number.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblBusFeeSetup]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblBusFeeSetup](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[academicyear] [varchar](9) NULL," &
            "[term] [varchar](11) NULL," &
            "[LocationID] [varchar](100) NULL," &
            "[LocationName] [varchar](600) NULL," &
            "[BusName] [varchar](100) NULL," &
            "[BusID] [int] NULL," &
            "[Trip] [varchar](11) NULL," &
            "[Amount] [decimal](18, 2) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates a per-student transport bill row with up to six labelled charges. Each ColNameN
    ''' holds a label and ColN the matching amount, so a bill with more than six charges does not
    ''' fit in one row.
    ''' </summary>
    Private Sub tblStudentTransportBill()
        ' ID is bigint, giving a wider identity range than the int ids used elsewhere. BillDate is
        ' datetime, so it keeps the time of day, unlike the date columns in the bus tables.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblStudentTransportBill]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblStudentTransportBill](" &
            "[ID] [bigint] IDENTITY(1,1) NOT NULL," &
            "[StudentID] [varchar](255) NULL," &
            "[Term] [varchar](255) NULL," &
            "[AcademicYear] [varchar](255) NULL," &
            "[Bus] [int] NULL," &
            "[ColName1] [varchar](255) NULL," &
            "[Col1] [decimal](18, 2) NULL," &
            "[ColName2] [varchar](255) NULL," &
            "[Col2] [decimal](18, 2) NULL," &
            "[ColName3] [varchar](255) NULL," &
            "[Col3] [decimal](18, 2) NULL," &
            "[ColName4] [varchar](255) NULL," &
            "[Col4] [decimal](18, 2) NULL," &
            "[ColName5] [varchar](255) NULL," &
            "[Col5] [decimal](18, 2) NULL," &
            "[ColName6] [varchar](255) NULL," &
            "[Col6] [decimal](18, 2) NULL," &
            "[BillDate] [datetime] NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates a per-student total of fee due and amount paid, both decimal(18, 2); nothing in the
    ''' table enforces one row per student.
    ''' </summary>
    Private Sub tblTotalTransportBill()
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTotalTransportBill]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblTotalTransportBill](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[feedue] [decimal](18, 2) NULL," &
            "[amountpaid] [decimal](18, 2) NULL," &
            "[studentid] [varchar](50) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates a ledger of transport amounts, each tagged by a Type text, a term, an academic year
    ''' and a student.
    ''' </summary>
    Private Sub tblTransportLedger()
        ' Type is free text of up to 200 characters; the table itself does not limit it to a fixed
        ' set of values.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportLedger]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblTransportLedger](" &
            "[id] [int] IDENTITY(1,1) NOT NULL," &
            "[Amount] [decimal](18, 2) NULL," &
            "[Type] [varchar](200) NULL," &
            "[Term] [varchar](15) NULL," &
            "[AcademicYear] [varchar](50) NULL," &
            "[StudentID] [varchar](50) NULL," &
            "[BillDate] [datetime] NULL" &
            ") ON [PRIMARY] End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the line items of transport fee receipts: item, unit price, total, payment details,
    ''' receipt number, and who paid and who received.
    ''' </summary>
    Private Sub tblTransportfeesPaid()
        ' term is int here, while the other transport tables keep term as text. totalprice is
        ' varchar while unitprice is decimal, so sums over totalprice need a conversion. The
        ' identity column ID comes last, after the data columns.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTransportfeesPaid]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblTransportfeesPaid](" &
            "[itemname] [varchar](150) NULL," &
            "[unitprice] [decimal](18, 2) NULL," &
            "[totalprice] [varchar](150) NULL," &
            "[PaymentDate] [datetime] NULL," &
            "[StudentID] [varchar](50) NULL," &
            "[ReceiptNo] [varchar](50) NULL," &
            "[term] [int] NULL," &
            "[paymenttype] [varchar](50) NULL," &
            "[receivedfrom] [varchar](50) NULL," &
            "[academicyear] [varchar](12) NULL," &
            "[ReceivedBy] [varchar](50) NULL," &
            "[ID] [bigint] IDENTITY(1,1) NOT NULL" &
            ") ON [PRIMARY] End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the list of receipt description texts, keyed by an identity DescId.
    ''' </summary>
    Private Sub tblTranReceiptDescr()
        ' DescriptionText is fixed-width char(100), so stored values are padded with trailing
        ' spaces; a 20-character text comes back followed by 80 spaces unless it is trimmed.
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTranReceiptDescr]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblTranReceiptDescr](" &
            "[DescId] [int] IDENTITY(1,1) NOT NULL," &
            "[DescriptionText] [char](100) NULL" &
            ") ON [PRIMARY] End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Creates the pairing of bus numbers with location names. With no key, one bus can list many
    ''' locations and the same pair can appear twice.
    ''' </summary>
    Private Sub tblBusLocation()
        Dim sqlstr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblBusLocation]') AND type in (N'U')) " &
            "BEGIN " &
            "CREATE TABLE [dbo].[tblBusLocation](" &
            "[bus] [int] NULL," &
            "[location] [varchar](50) NULL" &
            ") ON [PRIMARY]" &
            "End"
        ExecuteSQLStmt(sqlstr)
    End Sub
    ''' <summary>
    ''' Renames three columns of tblTempTermPayment: TotalBill to Feedue, totalbursary to bursary,
    ''' and FeePaid to Amountpaid. Unlike the table creators, it is Public.
    ''' </summary>
    Public Sub AltertblTempTermPayment()
        ' The one variable is reused for all three batches, and each batch is sent before the
        ' variable is assigned again.
        Dim SqlStr As String
        ' Each rename is guarded on the new name being absent, so a second run after the renames
        ' does nothing. The guard does not check the table or the old column. If
        ' tblTempTermPayment is missing, Object_ID yields NULL, no row matches, the guard passes,
        ' and sp_rename is asked to rename a column it cannot find.
        SqlStr = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Feedue') and Object_ID = Object_ID(N'tblTempTermPayment')) BEGIN  EXEC SP_RENAME 'tblTempTermPayment.TotalBill','Feedue','Column' End"
        ExecuteSQLStmt(SqlStr)
        ' The guard queries sys.columns by name, so whether a differently cased 'Bursary' counts
        ' as present depends on the database collation.
        SqlStr = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'bursary') and Object_ID = Object_ID(N'tblTempTermPayment')) BEGIN  EXEC SP_RENAME 'tblTempTermPayment.totalbursary','bursary','Column' End"
        ExecuteSQLStmt(SqlStr)
        ' Each rename is a separate batch with its own guard, so a column that was already renamed
        ' is skipped on its own while the other two are still checked.
        SqlStr = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Amountpaid') and Object_ID = Object_ID(N'tblTempTermPayment')) BEGIN  EXEC SP_RENAME 'tblTempTermPayment.FeePaid','Amountpaid','Column' End"
        ExecuteSQLStmt(SqlStr)
    End Sub
    ''' <summary>
    ''' Creates a table of remark types and remark texts tied to a Class_ID stored as varchar(30).
    ''' </summary>
    Private Sub tblProgressReport()
        ' This text uses unbracketed type names such as int and varchar(250); SQL Server reads
        ' them the same as the bracketed forms used above.
        Dim SqlStr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblProgressReport]') AND type in (N'U')) " _
            & "BEGIN CREATE TABLE [dbo].[tblProgressReport] ([ID] int IDENTITY(1, 1) NOT NULL," _
            & "[Remark_Type] varchar(250) NULL," _
            & "[Remark_Data] varchar(400) NULL," _
            & "[Class_ID] varchar(30) NULL)ON [PRIMARY] End"
        ExecuteSQLStmt(SqlStr)
    End Sub
    ''' <summary>
    ''' Creates the item inventory: code, name, description, received date, category, cost, a
    ''' picture as binary data, type, class and remarks.
    ''' </summary>
    Private Sub tblItems()
        ' Picture is varbinary(max), so a whole image can be stored with the item. With no
        ' TEXTIMAGE_ON clause, the text and varbinary(max) data go to the table's own filegroup,
        ' here PRIMARY.
        Dim SqlStr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblItems]') AND type in (N'U')) " _
            & "BEGIN CREATE TABLE [dbo].[tblItems](" _
            & "[ID] [int] IDENTITY(1,1) NOT NULL," _
            & "[ItemCode] [varchar](50) NULL," _
            & "[ItemName] [varchar](100) NULL," _
            & "[Description] [text] NULL," _
            & "[ReceivedDate] [datetime] NULL," _
            & "[CategoryID] [int] NULL," _
            & "[Cost] [decimal](18, 2) NULL," _
            & "[Picture] [varbinary](max) NULL," _
            & "[Type] [int] NULL," _
            & "[ClassID] [varchar](250) NULL," _
            & "[Remarks] [text] NULL" _
            & ")ON [PRIMARY] End"
        ExecuteSQLStmt(SqlStr)
    End Sub
    ''' <summary>
    ''' Creates a table of waybill identifiers, each stored as text next to an int identity.
    ''' </summary>
    Private Sub tblAutoWayBillID()
        Dim SqlStr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblAutoWayBillID]') AND type in (N'U')) " _
     & "BEGIN  CREATE TABLE [dbo].[tblAutoWayBillID](" _
         & "[ID] int IDENTITY(1, 1) NOT NULL," _
         & "[auto_ID] varchar(250) NULL )" _
         & "ON [PRIMARY] End"
        ExecuteSQLStmt(SqlStr)
    End Sub
    ''' <summary>
    ''' Creates the mapping of item codes to classes. ItemCode is varchar(20) here but varchar(50)
    ''' in tblItems, and ClassID is int here but varchar(250) in tblItems, so values taken from
    ''' tblItems must fit these narrower types.
    ''' </summary>
    Private Sub tblClassItems()
        Dim SqlStr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblClassItems]') AND type in (N'U')) " _
    & "BEGIN  CREATE TABLE [dbo].[tblClassItems](" _
           & "[ItemCode] varchar(20) NULL," _
           & "[ClassID] int NULL )" _
        & "ON [PRIMARY] End"
        ExecuteSQLStmt(SqlStr)
    End Sub
    ''' <summary>
    ''' Creates the continuous-assessment progress table: one row per student, academic year, term
    ''' and class, with sixteen remark slots.
    ''' </summary>
    Private Sub tblCAProgressReport()
        ' Each slot has six columns (remarktype, remarkdata, outstanding, achieved, need and
        ' types), first without a number and then with the suffixes 1 to 15, giving 5 + 16 × 6 =
        ' 101 columns in all. outstanding and achieved are bit flags, and need is an int.
        Dim SqlStr As String = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblCAProgressReport]') AND type in (N'U')) " _
            & "BEGIN CREATE TABLE [dbo].[tblCAProgressReport]([id] [int] IDENTITY(1,1) NOT NULL,[studentid] [varchar](20) NULL,[academicyear] [varchar](15) NULL,[term] [varchar](10) NULL,[class] [int] NULL,[remarktype] [varchar](250) NULL,[remarkdata] [varchar](400) NULL,[outstanding] [bit] NULL,[achieved] [bit] NULL,[need] [int] NULL," _
            & "[types] [varchar](250) NULL," _
            & "[remarktype1] [varchar](250) NULL," _
            & "[remarkdata1] [varchar](400) NULL," _
            & "[outstanding1] [bit] NULL," _
            & "[achieved1] [bit] NULL," _
            & "[need1] [int] NULL," _
            & "[types1] [varchar](250) NULL," _
            & "[remarktype2] [varchar](250) NULL," _
            & "[remarkdata2] [varchar](400) NULL," _
            & "[outstanding2] [bit] NULL," _
            & "[achieved2] [bit] NULL," _
            & "[need2] [int] NULL," _
            & "[types2] [varchar](250) NULL," _
            & "[remarktype3] [varchar](250) NULL," _
            & "[remarkdata3] [varchar](400) NULL," _
            & "[outstanding3] [bit] NULL," _
            & "[achieved3] [bit] NULL," _
            & "[need3] [int] NULL," _
            & "[types3] [varchar](250) NULL," _
            & "[remarktype4] [varchar](250) NULL," _
            & "[remarkdata4] [varchar](400) NULL," _
            & "[outstanding4] [bit] NULL," _
            & "[achieved4] [bit] NULL," _
            & "[need4] [int] NULL," _
            & "[types4] [varchar](250) NULL," _
            & "[remarktype5] [varchar](250) NULL," _
            & "[remarkdata5] [varchar](400) NULL," _
            & "[outstanding5] [bit] NULL," _
            & "[achieved5] [bit] NULL," _
            & "[need5] [int] NULL," _
            & "[types5] [varchar](250) NULL," _
            & "[remarktype6] [varchar](250) NULL," _
            & "[remarkdata6] [varchar](400) NULL," _
            & "[outstanding6] [bit] NULL," _
            & "[achieved6] [bit] NULL," _
            & "[need6] [int] NULL," _
            & "[types6] [varchar](250) NULL," _
            & "[remarktype7] [varchar](250) NULL," _
            & "[remarkdata7] [varchar](400) NULL," _
            & "[outstanding7] [bit] NULL," _
            & "[achieved7] [bit] NULL," _
            & "[need7] [int] NULL," _
            & "[types7] [varchar](250) NULL," _
            & "[remarktype8] [varchar](250) NULL," _
            & "[remarkdata8] [varchar](400) NULL," _
            & "[outstanding8] [bit] NULL," _
            & "[achieved8] [bit] NULL," _
            & "[need8] [int] NULL," _
            & "[types8] [varchar](250) NULL," _
            & "[remarktype9] [varchar](250) NULL," _
            & "[remarkdata9] [varchar](400) NULL," _
            & "[outstanding9] [bit] NULL," _
            & "[achieved9] [bit] NULL," _
            & "[need9] [int] NULL," _
            & "[types9] [varchar](250) NULL," _
            & "[remarktype10] [varchar](250) NULL," _
            & "[remarkdata10] [varchar](400) NULL," _
            & "[outstanding10] [bit] NULL," _
            & "[achieved10] [bit] NULL," _
            & "[need10] [int] NULL," _
            & "[types10] [varchar](250) NULL," _
            & "[remarktype11] [varchar](250) NULL," _
            & "[remarkdata11] [varchar](400) NULL," _
            & "[outstanding11] [bit] NULL," _
            & "[achieved11] [bit] NULL," _
            & "[need11] [int] NULL," _
            & "[types11] [varchar](250) NULL," _
            & "[remarktype12] [varchar](250) NULL," _
            & "[remarkdata12] [varchar](400) NULL," _
            & "[outstanding12] [bit] NULL," _
            & "[achieved12] [bit] NULL," _
            & "[need12] [int] NULL," _
            & "[types12] [varchar](250) NULL," _
            & "[remarktype13] [varchar](250) NULL," _
            & "[remarkdata13] [varchar](400) NULL," _
            & "[outstanding13] [bit] NULL," _
            & "[achieved13] [bit] NULL," _
            & "[need13] [int] NULL," _
            & "[types13] [varchar](250) NULL," _
            & "[remarktype14] [varchar](250) NULL," _
            & "[remarkdata14] [varchar](400) NULL," _
            & "[outstanding14] [bit] NULL," _
            & "[achieved14] [bit] NULL," _
            & "[need14] [int] NULL," _
            & "[types14] [varchar](250) NULL," _
            & "[remarktype15] [varchar](250) NULL," _
            & "[remarkdata15] [varchar](400) NULL," _
            & "[outstanding15] [bit] NULL," _
            & "[achieved15] [bit] NULL," _
            & "[need15] [int] NULL," _
            & "[types15] [varchar](250) NULL" _
            & ") ON [PRIMARY] End"
        ' As with every creator here, a later change to this column list only reaches databases
        ' where the table does not exist yet, because the guard skips an existing table rather
        ' than altering it.
        ExecuteSQLStmt(SqlStr)
    End Sub
#End Region


End Class

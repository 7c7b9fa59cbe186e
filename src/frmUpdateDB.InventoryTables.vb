' Brings an existing SQL Server database up to the schema the program expects for inventory,
' transport and feeding records, and seeds some reference rows. Each routine builds one T-SQL
' batch as a string and hands it to ExecuteSQLStmt. Most routines guard themselves with IF NOT
' EXISTS against sys.objects or sys.columns, so a second run changes nothing. Views are rebuilt by
' dropping and then recreating them in two separate calls. The views read tables and columns that
' other routines here create, so those routines must run before the view routines;
' UpdateItemCategory alone reads data back and inserts rows conditionally.
Imports System.Data.SqlClient
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form
#Region "Functions"
    ''' <summary>
    ''' Adds customer and location to tblItemLocQtyHistory, one guarded ALTER per column, so if one
    ''' column already exists the other is still added. OBJECT_ID on a table that doesn't exist
    ''' yields NULL, the NOT EXISTS then holds, and the ALTER itself fails, so the table must
    ''' already be present. Both columns are nullable, which is what lets them be added to a table
    ''' that already holds rows.
    ''' </summary>
    Sub AltertblItemLocQtyHistory()


        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'customer') and Object_ID = Object_ID(N'tblItemLocQtyHistory')) BEGIN  ALTER TABLE tblItemLocQtyHistory ADD customer Varchar(100) NULL  End"
            ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'location') and Object_ID = Object_ID(N'tblItemLocQtyHistory')) BEGIN  ALTER TABLE tblItemLocQtyHistory ADD location [int] NULL  End"
            ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Every statement here targets tblUnits and adds three varchar(50) columns, each checked and
    ''' added on its own. Quantities therefore arrive as text, and callers that do arithmetic on
    ''' MainUnitQty or SubUnitQty have to convert them.
    ''' </summary>
    Sub AltertblItemUnit()


        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'MainUnitQty') and Object_ID = Object_ID(N'tblUnits')) BEGIN  ALTER TABLE tblUnits ADD MainUnitQty Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'SubUnitQty') and Object_ID = Object_ID(N'tblUnits')) BEGIN  ALTER TABLE tblUnits ADD SubUnitQty Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Units') and Object_ID = Object_ID(N'tblUnits')) BEGIN  ALTER TABLE tblUnits ADD Units Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Unlike the add-column routines, this one is guarded by IF EXISTS, so it reruns the ALTER
    ''' COLUMN on every call, setting city to varchar(50) and nullable. If any stored city is longer
    ''' than 50 characters, SQL Server rejects the change instead of truncating, and the statement
    ''' fails.
    ''' </summary>
    Sub Altertblclientcontact()
        Dim sql As String
        sql = "IF EXISTS(select * from sys.columns  WHERE(Name = N'city') and Object_ID = Object_ID(N'tblclientcontact')) BEGIN  ALTER TABLE tblclientcontact ALTER COLUMN city varchar(50) NULL  End"
        ExecuteSQLStmt(sql)


    End Sub
    ''' <summary>
    ''' CatID is one of the columns named by the tblItemCategory inserts in UpdateItemCategory, so
    ''' this routine has to run before that one.
    ''' </summary>
    Sub AltertblItemCategory()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'CatID') and Object_ID = Object_ID(N'tblItemCategory')) BEGIN  ALTER TABLE tblItemCategory ADD CatID INT NULL  End"
        ExecuteSQLStmt(sql)


    End Sub
    ''' <summary>
    ''' Remarks and SellingPrice are selected by vwProductDetails. This routine must therefore run
    ''' before that view is created, or CREATE VIEW fails on an unknown column. Each of the three
    ''' columns is guarded separately.
    ''' </summary>
    Sub AltertblItems()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Remarks') and Object_ID = Object_ID(N'tblItems')) BEGIN  ALTER TABLE tblItems ADD Remarks Varchar(250) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'SellingPrice') and Object_ID = Object_ID(N'tblItems')) BEGIN  ALTER TABLE tblItems ADD SellingPrice decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'ClassID') and Object_ID = Object_ID(N'tblItems')) BEGIN  ALTER TABLE tblItems ADD ClassID varchar(250) NULL  End"
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' The table is created only when no user table (type 'U') of that name exists under dbo. An
    ''' already existing tblStorageInfo is left as it is, even if its columns differ, so a later
    ''' column change for deployed databases needs its own ALTER routine. vwProductDetails joins
    ''' this table on ItemCode.
    ''' </summary>
    Sub tblStorageInfo()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblStorageInfo]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblStorageInfo](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[reorderPoint] [int] NULL," &
        "[ReorderQty] [float] NULL," &
        "[Location] [varchar](50) NULL," &
        "[VendorID] [varchar](50) NULL," &
        "[ItemCode] [varchar](50) NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' tblBalances holds an opening and a closing figure for each of the twelve months, 24
    ''' decimal(18,2) columns in all, next to ItemCode and Year. decimal(18,2) keeps two places, so
    ''' 12.345 is stored as 12.35. Editing this column list has no effect where the table already
    ''' exists, because the guard skips the whole CREATE.
    ''' </summary>
    Sub tblBalances()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblBalances]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblBalances](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[ItemCode] [varchar](30) NULL," &
        "[Jan_Open] [decimal](18, 2) NULL," &
        "[Jan_Close] [decimal](18, 2) NULL," &
        "[Feb_Open] [decimal](18, 2) NULL," &
        "[Feb_Close] [decimal](18, 2) NULL," &
        "[Mar_Open] [decimal](18, 2) NULL," &
        "[Mar_Close] [decimal](18, 2) NULL," &
        "[Apr_Open] [decimal](18, 2) NULL," &
        "[Apr_Close] [decimal](18, 2) NULL," &
        "[May_Open] [decimal](18, 2) NULL," &
        "[May_Close] [decimal](18, 2) NULL," &
        "[Jun_Open] [decimal](18, 2) NULL," &
        "[Jun_Close] [decimal](18, 2) NULL," &
        "[Jul_Open] [decimal](18, 2) NULL," &
        "[Jul_Close] [decimal](18, 2) NULL," &
        "[Aug_Open] [decimal](18, 2) NULL," &
        "[Aug_Close] [decimal](18, 2) NULL," &
        "[Sep_Open] [decimal](18, 2) NULL," &
        "[Sep_Close] [decimal](18, 2) NULL," &
        "[Oct_Open] [decimal](18, 2) NULL," &
        "[Oct_Close] [decimal](18, 2) NULL," &
        "[Nov_Open] [decimal](18, 2) NULL," &
        "[Nov_Close] [decimal](18, 2) NULL," &
        "[Dec_Open] [decimal](18, 2) NULL," &
        "[Dec_Close] [decimal](18, 2) NULL," &
        "[Year] [int] NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' The drop and the create are sent in two separate ExecuteSQLStmt calls because CREATE VIEW
    ''' must be the first statement in its batch, and SQL Server rejects a single string holding
    ''' both. Dropping first is what lets the CREATE succeed when the routine runs again.
    ''' </summary>
    Private Sub vwItemCategory()

        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemCategory]')) DROP VIEW [dbo].[vwItemCategory]"
        ExecuteSQLStmt(sql)

        ' The inner join keeps only items whose CategoryID matches an existing tblItemCategory.ID.
        ' Items with a NULL or unknown category don't appear in the view.
        sql = "CREATE VIEW [dbo].[vwItemCategory] " & _
                    "AS " & _
                    "SELECT dbo.tblItems.CategoryID, dbo.tblItemCategory.CategoryName, dbo.tblItems.ItemName, dbo.tblItems.ID, dbo.tblItems.ItemCode " & _
                    "FROM dbo.tblItems INNER JOIN dbo.tblItemCategory ON dbo.tblItems.CategoryID = dbo.tblItemCategory.ID"

        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' Rebuilt the same way as vwItemCategory. The select list needs tblStorageInfo and the
    ''' tblItems columns Remarks and SellingPrice, so tblStorageInfo and AltertblItems must have run
    ''' before this.
    ''' </summary>
    Private Sub vwProductDetails()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwProductDetails]')) DROP VIEW [dbo].[vwProductDetails]"
        ExecuteSQLStmt(sql)

        ' An item appears only if it has a tblStorageInfo row, a matching category and a
        ' tblItemUoM row. The storage and UoM joins are both on ItemCode, so an item with two
        ' storage rows and one UoM row comes out as two rows, one per location.
        sql = "CREATE VIEW [dbo].[vwProductDetails] " &
                  "AS " &
                  "SELECT dbo.tblStorageInfo.Location, dbo.tblStorageInfo.ReorderQty,dbo.tblStorageInfo.reorderPoint,dbo.tblItemCategory.CategoryName, dbo.tblItems.ItemName, dbo.tblItems.Description, dbo.tblItems.ID,dbo.tblItems.ReceivedDate, dbo.tblItems.CategoryID, dbo.tblItems.Cost, dbo.tblItems.Picture, dbo.tblItems.Type,dbo.tblItemUoM.ReceiveUoM, dbo.tblItemUoM.ShipUoM, dbo.tblItemUoM.StandardUoM,dbo.tblItems.ItemCode, dbo.tblItems.Remarks, dbo.tblItems.SellingPrice, dbo.tblItems.barcodeval " &
                  "FROM dbo.tblItems INNER JOIN dbo.tblStorageInfo ON dbo.tblItems.ItemCode = dbo.tblStorageInfo.ItemCode INNER JOIN dbo.tblItemCategory ON dbo.tblItems.CategoryID = dbo.tblItemCategory.ID INNER JOIN dbo.tblItemUoM ON dbo.tblItems.ItemCode = dbo.tblItemUoM.ItemCode"

        ExecuteSQLStmt(sql)


    End Sub
    ''' <summary>
    ''' VendorID is int here but varchar(50) in tblStorageInfo, so a join between the two tables on
    ''' VendorID compares int with varchar.
    ''' </summary>
    Sub tblVendorItems()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblVendorItems]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblVendorItems](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[VendorID] [int] NULL," &
        "[ItemCode] [varchar](50) NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' vwCurrentStock joins this table on ItemCode. The column is varchar(20) here against
    ''' varchar(50) in the other item tables, so a longer code can't be stored in it.
    ''' </summary>
    Sub tblItemCode()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblItemCode]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblItemCode](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[ItemCode] [varchar](20) NULL," &
        "[ItemName] [varchar](400) NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Unlike the other new tables, this one has no identity column. CategoryID is text of up to
    ''' 400 characters rather than int.
    ''' </summary>
    Sub tblSupplierCategory()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblSupplierCategory]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblSupplierCategory](" &
        "[SupplierID] [int] NOT NULL," &
        "[CategoryID] [varchar](400) NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Resets Activity to a fixed list of 76 entries on every call. TRUNCATE runs first so that the
    ''' inserts below never meet rows left from an earlier run; without it, a rerun would duplicate
    ''' the list or fail on a key. Any Activity row added by other means is lost at each call.
    ''' TRUNCATE TABLE also fails if another table references Activity through a foreign key.
    ''' </summary>
    Private Sub Activity()


        Dim sql As String
        sql = "TRUNCATE TABLE ACTIVITY"
        ExecuteSQLStmt(sql)

        ' All 76 INSERTs travel as one batch inside BEGIN ... End. The trailing space in each
        ' literal keeps adjacent statements apart once the strings are concatenated. A new
        ' activity is added by appending another INSERT before the closing End. A name containing
        ' a single quote must have it doubled inside the literal, or the whole batch fails to
        ' parse.
        sql = " BEGIN INSERT INTO Activity(ID,FULLNAME) VALUES ('1','Add Students Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('2','Edit Student Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('3','View Past Student Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('4','Filter Student Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('5','Add Staff Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('6','Edit Staff Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('7','Manage General Ledger') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('8','Manage Billing') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('9','View Student Payment Status') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('10','Receive Fees') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('11','View Student Ledger') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('12','Manage Daily Cash Book') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('13','Manage Income & Expenditure') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('14','Add Expense') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('15','View Expense') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('16','Edit Expense') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('17','Receive Fee(Past Students)') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('18','Bill Individual Students') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('19','Manage Student Reports') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('20','Manage Class Report') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('21','View BroadSheet') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('22','View Cummulative Record') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('23','Manage Continuous Assessment') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('24','Find Continuous Assessment') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('25','Manage Academic Year') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('26','Manage Grade System') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('27','Manage Class') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('28','Manage House') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('29','Manage School Details') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('30','Manage Percentage') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('31','Manage Programmes') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('32','Manage Other Staff Info') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('33','Manage Other Student Info') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('34','Manage Subjects') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('35','Manage Users') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('36','Manage Fee Setup') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('37','Manage ID Prefix') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('38','Manage Departments') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('39','Manage Group Activity') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('40','Manage Nationality') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('41','Manage Exchange Rate') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('42','Promote Students') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('43','Manage Bill Note') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('44','Manage User Connectivity') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('45','Send SMS') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('46','Use Administrative Tool') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('47','Manage Administration') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('48','Manage System Setup') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('49','Manage Accounts') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('50','Manage Fleet') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('51','Manage Book Shop') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('52','Manage Academics') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('53','View Termly Bill') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('54','Receive Transportation Fee') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('55','Receive Feeding Fee') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('56','View Daily Cash Book') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('57','SMS Arrears to Parents') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('58','View Income & Expenditure Summary') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('59','Print Bill') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('60','Manage Credit Type') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('61','View Fee Summary') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('62','Receive Monthly Fee') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('63','Manage Scholarship') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('64','Enter Other Income') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('65','Manage Expenditure') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('66','Setup Feeding Fee Weeks') " & _
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('67','Receive Feeding Fee - Weekly') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('68','Feeding Fee Setup - Weekly') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('69','Feeding Fee Setup - Termly') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('70','Receive Feeding - Termly') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('71','View Feeding Fee Ledger') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('72','view Feeding Fee Statement') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('73','Manage Termly Transportation') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('74','Manage Weekly Transportation') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('75','Manage Fleet Details') " &
                    "INSERT INTO Activity(ID,FULLNAME) VALUES ('76','Manage Fleet System Setup') End"
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' The CREATE already includes costprice and sellingprice. AltertblReceiveAdvice separately
    ''' adds costprice to a tblReceiveAdvice that exists without it, because this guard skips the
    ''' CREATE whenever the table is present.
    ''' </summary>
    Sub tblReceiveAdvice()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblReceiveAdvice]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblReceiveAdvice](" &
        "[ID] [int] IDENTITY(1,1) NOT NULL," &
        "[ProForma] [varchar](50) NULL," &
        "[DeliveryType] [varchar](10) NULL," &
        "[SRA] [varchar](50) NULL," &
        "[AdviceNo] [varchar](50) NULL," &
        "[Details] [varchar](250) NULL," &
        "[Vocabulary] [varchar](50) NULL," &
        "[OrderedQty] [decimal](18, 2) NULL," &
        "[ReceivedQty] [decimal](18, 2) NULL," &
        "[Balance] [decimal](18, 2) NULL," &
        "[EnteredBy] [varchar](50) NULL," &
        "[ReceivedDate] [datetime] NULL," &
        "[ItemCode] [varchar](50) NULL," &
        "[ItemCodeID] [int] NULL," &
        "[costprice] [decimal](18, 2) NULL," &
        "[sellingprice] [decimal](18, 2) NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)
    End Sub
    Private Sub vwCurrentStock()
        Dim sql As String
        ' Same drop-then-create sequence as the other views, for the same batch rule.
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwCurrentStock]')) DROP VIEW [dbo].[vwCurrentStock]"
        ExecuteSQLStmt(sql)

        ' Quantities are not summed. Each tblItemLocQty row whose ItemCode exists in tblItemCode
        ' gives one view row, so an item held at two locations appears twice, and rows with no
        ' matching code are dropped.
        sql = "CREATE VIEW [dbo].[vwCurrentStock] " & _
                    "AS " & _
                    "SELECT dbo.tblItemLocQty.Qty, dbo.tblItemCode.ItemName, dbo.tblItemCode.ItemCode " & _
                    "FROM dbo.tblItemLocQty INNER JOIN dbo.tblItemCode ON dbo.tblItemLocQty.ItemCode = dbo.tblItemCode.ItemCode"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Adds Qty as decimal(18,2) to tblitems. The guard and the ALTER name the table the same way,
    ''' so both refer to one object.
    ''' </summary>
    Private Sub AlterItems()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Qty') and Object_ID = Object_ID(N'tblitems')) BEGIN  ALTER TABLE tblitems ADD Qty decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub
    Private Sub AltertblBusfeesetup()
        Dim sql As String
        ' Adds BusName to tblBusfeesetup only when it is absent.
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'BusName') and Object_ID = Object_ID(N'tblBusfeesetup')) BEGIN  ALTER TABLE tblBusfeesetup ADD BusName varchar(50) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    Private Sub AltertblReceiveAdvice()
        ' SQL and Sql are the same variable, because Visual Basic identifiers are
        ' case-insensitive.
        Dim SQL As String
        Sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'costprice') and Object_ID = Object_ID(N'tblReceiveAdvice')) BEGIN  ALTER TABLE tblReceiveAdvice ADD costprice decimal(18,2) NULL  End"
        ExecuteSQLStmt(Sql)

        ' ClassID is added here as varchar(300), while AltertblItems gives tblItems.ClassID
        ' varchar(250). Values copied between the two columns must fit the shorter one.
        Sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'ClassID') and Object_ID = Object_ID(N'tblReceiveAdvice')) BEGIN  ALTER TABLE tblReceiveAdvice ADD ClassID varchar(300) NULL  End"
        ExecuteSQLStmt(Sql)
    End Sub
    ''' <summary>
    ''' Mirrors the CategoryName, IsShow and CatID columns of tblItemCategory. UpdateItemCategory
    ''' inserts into both tables, so this routine must run before it. IsShow is char(3): 'Yes' fills
    ''' it exactly, and 'No' is stored padded with one trailing space.
    ''' </summary>
    Sub tblTempItemCategory()
        Dim sql As String
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTempItemCategory]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblTempItemCategory](" & _
        " [ID] [int] IDENTITY(1,1) NOT NULL," & _
        "[CategoryName] [varchar](50) NULL," & _
        "[IsShow] [char](3) NULL," & _
        "[CatID] [int] NULL) ON [PRIMARY] End"

        ExecuteSQLStmt(sql)


    End Sub
    Sub AltertblPrintProgressReport_KG1()
        Dim sql As String
        ' Adds remarkdata117 to tblPrintProgressReport_KG1 unless it is already there.
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'remarkdata117') and Object_ID = Object_ID(N'tblPrintProgressReport_KG1')) BEGIN  ALTER TABLE tblPrintProgressReport_KG1 ADD remarkdata117 varchar(400)  End"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Seeds four default categories, each with its own item types. For each name, the routine
    ''' opens a reader only to test HasRows, closes it, and only when no row matched inserts the
    ''' category, its item types and a mirror row in tblTempItemCategory. Once the categories exist,
    ''' later runs add nothing. The match is on the exact literal, so the name in each SELECT and in
    ''' its INSERT must stay identical, 'Statonery' included, or every run adds another copy.
    ''' </summary>
    Sub UpdateItemCategory()
        Dim sql As String

        sql = "SELECT * FROM tblItemCategory WHERE CategoryName='Books'"
        Dim rs As SqlDataReader
        rs = CreateReader(sql)
        Dim sw As Boolean

        sw = rs.HasRows

        ' The reader is closed and released before any insert, since only HasRows is needed; this
        ' way no open reader remains while the inserts below execute.
        rs.Close()
        rs = Nothing

        If Not (sw) Then
            'insert into tblitemcategory
            Dim id As Int16

            ' OUTPUT INSERTED.ID makes the INSERT itself return the new identity, which becomes
            ' the parent key for the item types. For example, if Books receives ID 12, the next
            ' two statements store 12 for 'Text Book' and 'Exercise Book'. The value is held in an
            ' Int16, so it has to fall within that type's range.
            id = ExecuteSQLReturn("INSERT INTO tblItemCategory(CategoryName,IsShow,CatID)OUTPUT INSERTED.ID VALUES('Books','Yes','0')")
            ' The tblItemType column named CategoryName receives the category's numeric ID, not
            ' its name. Code reading tblItemType must therefore match that column against
            ' tblItemCategory.ID.
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id)) & ",'Yes','Text Book')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id)) & ",'Yes','Exercise Book')")
            ' The mirror row always gets CatID '0'. tblTempItemCategory is not checked on its own;
            ' a row is added only in the same branch as the tblItemCategory insert.
            ExecuteSQL("INSERT INTO tblTempItemCategory(CategoryName,IsShow,CatID)VALUES('Books','Yes','0')")
        End If

        sql = "SELECT * FROM tblItemCategory WHERE CategoryName='School Uniforms'"
        rs = CreateReader(sql)
        Dim sw1 As Boolean
        sw1 = rs.HasRows
        rs.Close()
        rs = Nothing

        If Not (sw1) Then
            'insert into tblitemcategory
            Dim id1 As Int16
            ' Same pattern as Books, with its own flag and ID variable, so one block's result
            ' can't leak into the next. Four uniform types follow.
            id1 = ExecuteSQLReturn("INSERT INTO tblItemCategory(CategoryName,IsShow,CatID)OUTPUT INSERTED.ID VALUES ('School Uniforms','Yes','0')")

            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id1)) & ",'Yes','Shirt - Boys')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id1)) & ",'Yes','Shirt - Girls')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id1)) & ",'Yes','Friday Wear - Boys')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id1)) & ",'Yes','Friday Wear - Girls')")
            ExecuteSQL("INSERT INTO tblTempItemCategory(CategoryName,IsShow,CatID)VALUES('School Uniforms','Yes','0')")
        End If

        sql = "SELECT * FROM tblItemCategory WHERE CategoryName='Statonery'"
        rs = CreateReader(sql)
        Dim sw2 As Boolean

        sw2 = rs.HasRows
        rs.Close()
        rs = Nothing

        If Not (sw2) Then
            'insert into tblitemcategory
            Dim id2 As Int16
            ' Each category name is checked independently, so a database that already has some of
            ' the four gets only the missing ones and their types.
            id2 = ExecuteSQLReturn("INSERT INTO tblItemCategory(CategoryName,IsShow,CatID)OUTPUT INSERTED.ID VALUES ('Statonery','Yes','0')")

            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id2)) & ",'Yes','Eraser')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id2)) & ",'Yes','Sharpner')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id2)) & ",'Yes','Pencil')")
            ExecuteSQL("INSERT INTO tblTempItemCategory(CategoryName,IsShow,CatID)VALUES('Statonery','Yes','0')")
        End If

        sql = "SELECT * FROM tblItemCategory WHERE CategoryName='Laptop Computers'"
        rs = CreateReader(sql)
        Dim sw3 As Boolean


        sw3 = rs.HasRows
        rs.Close()
        rs = Nothing

        If Not (sw3) Then
            'insert into tblitemcategory
            Dim id3 As Int16
            id3 = ExecuteSQLReturn("INSERT INTO tblItemCategory(CategoryName,IsShow,CatID)OUTPUT INSERTED.ID VALUES ('Laptop Computers','Yes','0')")

            ' The Laptop Computers category receives both a Desktop PC and a Laptop Computer type.
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id3)) & ",'Yes','Desktop PC')")
            ExecuteSQL("INSERT INTO tblItemType(CategoryName,IsShow,ItemType)VALUES(" & DBNum(CStr(id3)) & ",'Yes','Laptop Computer')")
            ExecuteSQL("INSERT INTO tblTempItemCategory(CategoryName,IsShow,CatID)VALUES('Laptop Computers','Yes','0')")

        End If

    End Sub
    Private Sub tblHireBus()
        Dim sql As String
        ' The table is created only if absent. comments uses the text type, and regno is capped at
        ' 15 characters.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblHireBus]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblHireBus](" &
        "[id] [int] IDENTITY(1,1) Not NULL," &
        "[make] [varchar](50) NULL," &
        "[comments] [text] NULL," &
        "[datereceived] [date] NULL," &
        "[regno] [varchar](15) NULL," &
        "[model] [varchar](30) NULL," &
        "[gallons] [decimal](18, 2) NULL," &
        "[cost] [decimal](18, 2) NULL) ON [PRIMARY]  End"

        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' The same column goes to two tables, tblPrintProgressReport_KG2 and
    ''' tblPrintProgressReportKG2, and each is guarded on its own, so either may already have the
    ''' column without affecting the other. An ALTER against a table that doesn't exist fails.
    ''' </summary>
    Sub AltertblPrintProgressReport_KG2()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'remarkdata117') and Object_ID = Object_ID(N'tblPrintProgressReport_KG2')) BEGIN  ALTER TABLE tblPrintProgressReport_KG2 ADD remarkdata117 varchar(400)  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'remarkdata117') and Object_ID = Object_ID(N'tblPrintProgressReportKG2')) BEGIN  ALTER TABLE tblPrintProgressReportKG2 ADD remarkdata117 varchar(400)  End"
        ExecuteSQLStmt(sql)
    End Sub
    Private Sub tblFeedingFeeSetupTermly()
        Dim sql As String
        ' AcademicYear is limited to 9 characters and term to 11. SQL Server rejects longer values
        ' on insert rather than truncating them.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFeeSetupTermly]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblFeedingFeeSetupTermly](" &
        "[id] [int] IDENTITY(1,1) Not NULL," &
        "[AcademicYear] [varchar](9) NULL," &
        "[term] [varchar](11) NULL," &
        "[ClassID] [varchar](100) NULL," &
        "[ClassName] [varchar](600) NULL," &
        "[Amount] [Decimal](18, 2) NULL) On [PRIMARY]  End"
        ExecuteSQLStmt(sql)
    End Sub

    Private Sub tblStudentFeedingBill()
        Dim sql As String
        ' The identity here is bigint, unlike the int identities elsewhere. ColName1 is a varchar
        ' paired with the decimal Col1, the same pair shape that vwTotalStudentTranportbill reads
        ' from tblStudentTransportBill.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblStudentFeedingBill]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblStudentFeedingBill](" &
        "[ID] [bigint] IDENTITY(1,1) Not NULL," &
        "[StudentID] [varchar](255) NULL," &
        "[Term] [varchar](255) NULL," &
        "[AcademicYear] [varchar](255) NULL," &
        "[Bus] [Int] NULL," &
        "[ColName1] [varchar](255) NULL," &
        "[Col1] [Decimal](18, 2) NULL," &
        "[BillDate] [DateTime] NULL) On [PRIMARY]  End"
        ExecuteSQLStmt(sql)
    End Sub

    Private Sub tblTotalFeedingBill()
        Dim sql As String
        ' One row carries FeeDue and amountpaid against a studentid stored as text.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblTotalFeedingBill]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblTotalFeedingBill](" &
        "[id] [int] IDENTITY(1,1) Not NULL," &
        "[FeeDue] [Decimal](18, 2) NULL," &
        "[amountpaid] [Decimal](18, 2) NULL," &
        "[studentid] [varchar](50) NULL) On [PRIMARY]  End"
        ExecuteSQLStmt(sql)
    End Sub

    Private Sub tblFeedingLedger()
        Dim sql As String
        ' Each row records an Amount with a Type label, a term, an academic year and a BillDate
        ' for one StudentID.
        sql = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingLedger]') AND type in (N'U')) BEGIN CREATE TABLE [dbo].[tblFeedingLedger](" &
        "[id] [int] IDENTITY(1,1) Not NULL," &
        "[Amount] [Decimal](18, 2) NULL," &
        "[Type] [varchar](200) NULL," &
        "[Term] [varchar](15) NULL," &
        "[AcademicYear] [varchar](50) NULL," &
        "[StudentID] [varchar](50) NULL," &
        "[BillDate] [DateTime] NULL) On [PRIMARY]  End"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Creating this view needs tblStudentTransportBill, including its AmountPaid column, plus
    ''' Student and class to exist; if any is absent, the DROP still runs and the CREATE fails,
    ''' leaving no view.
    ''' </summary>
    Sub vwTotalStudentTranportbill()
        Dim sql As String
        sql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalStudentTranportbill]')) DROP VIEW [dbo].[vwTotalStudentTranportbill]"
        ExecuteSQLStmt(sql)
        ' TotalBill is just Col1 under another name, evaluated row by row. A bill row with Col1 =
        ' 150.00 shows TotalBill 150.00, and nothing is summed across rows. The inner joins drop
        ' bills whose StudentID has no Student row and students whose class has no class row.
        ' vbCrLf only puts line breaks into the stored view text.
        sql = "CREATE VIEW [dbo].[vwTotalStudentTranportbill] " & _
                "AS " & _
                "SELECT  Col1  AS TotalBill,tblStudentTransportBill.Term, tblStudentTransportBill.AcademicYear, " & vbCrLf &
                "                  tblStudentTransportBill.StudentID, Student.firstname, Student.middlenames, " & vbCrLf &
                "				  Student.lastname, class.classname, tblStudentTransportBill.ID, class.classID, " & vbCrLf &
                "				  tblStudentTransportBill.ColName1, tblStudentTransportBill.Col1, " & vbCrLf &
                "                  tblStudentTransportBill.BillDate, tblStudentTransportBill.AmountPaid" & vbCrLf &
                "                  FROM     tblStudentTransportBill INNER JOIN" & vbCrLf &
                "                  Student ON tblStudentTransportBill.StudentID = Student.student_ID INNER JOIN" & vbCrLf &
                "                  class ON Student.class = class.classID"
        ExecuteSQLStmt(sql)
    End Sub
#End Region
End Class

' Sets up part of a SQL Server schema. It creates five user tables only when they are missing: a
' very wide print table of per-student remark columns, product orders, item types, clients and
' item quantity history. It also drops and recreates eight views that join orders to clients and
' items to vendors, categories, units and locations. Each method builds one T-SQL string and
' passes it to ExecuteSQLStmt or CreateTable. The IF NOT EXISTS guard leaves existing tables and
' their data untouched on a rerun, while every view gets its current definition on every run. A
' view can be created only once each table it reads exists, so the table methods must run before
' the views built on them.
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes sure the print table exists with one row per student, academic year, term and class.
    ''' The row holds identifying columns, a long run of numbered remark groups and a final fullname
    ''' column. The method only creates the table and never alters it, so the CREATE inside the
    ''' string takes effect only on a database that does not have the table yet. The WidenRemarkData
    ''' call after it runs on every call, for new and existing databases alike.
    ''' </summary>
    Private Sub tblPrintProgressReportPK()
        Dim Str As String
        ' The remark columns come in groups: one unsuffixed group plus groups 1 to 100. Each group
        ' has remarkdata (400 characters), outstanding, achieved and need (3 characters each) and
        ' types (250). A remarktype column (250) exists only in the unsuffixed group, in groups 1
        ' to 15 and in group 41, so code that writes remarktype16, for example, names a column
        ' this definition does not create.
        Str = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblPrintProgressReportPK]') AND type in (N'U')) " +
            "BEGIN " +
                        "CREATE TABLE [dbo].[tblPrintProgressReportPK](" +
                                      "[id] [int] NOT NULL," +
                                      "[studentid] [varchar](20) NULL," +
                                      "[academicyear] [varchar](15) NULL," +
                                      "[term] [varchar](20) NULL," +
                                      "[class] [int] NULL," +
                                      "[remarktype] [varchar](250) NULL," +
                                      "[remarkdata] [varchar](400) NULL," +
                                      "[outstanding] [varchar](3) NULL," +
                                      "[achieved] [varchar](3) NULL," +
                                      "[need] [varchar](3) NULL," +
                                      "[types] [varchar](250) NULL," +
                                      "[remarktype1] [varchar](250) NULL," +
                                      "[remarkdata1] [varchar](400) NULL," +
                                      "[outstanding1] [varchar](3) NULL," +
                                      "[achieved1] [varchar](3) NULL," +
                                      "[need1] [varchar](3) NULL," +
                                      "[types1] [varchar](250) NULL," +
                                      "[remarktype2] [varchar](250) NULL," +
                                      "[remarkdata2] [varchar](400) NULL," +
                                      "[outstanding2] [varchar](3) NULL," +
                                      "[achieved2] [varchar](3) NULL," +
                                      "[need2] [varchar](3) NULL," +
                                      "[types2] [varchar](250) NULL," +
                                      "[remarktype3] [varchar](250) NULL," +
                                      "[remarkdata3] [varchar](400) NULL," +
                                      "[outstanding3] [varchar](3) NULL," +
                                      "[achieved3] [varchar](3) NULL," +
                                      "[need3] [varchar](3) NULL," +
                                      "[types3] [varchar](250) NULL," +
                                      "[remarktype4] [varchar](250) NULL," +
                                      "[remarkdata4] [varchar](400) NULL," +
                                      "[outstanding4] [varchar](3) NULL," +
                                      "[achieved4] [varchar](3) NULL," +
                                      "[need4] [varchar](3) NULL," +
                                      "[types4] [varchar](250) NULL," +
                                      "[remarktype5] [varchar](250) NULL," +
                                      "[remarkdata5] [varchar](400) NULL," +
                                      "[outstanding5] [varchar](3) NULL," +
                                      "[achieved5] [varchar](3) NULL," +
                                      "[need5] [varchar](3) NULL," +
                                      "[types5] [varchar](250) NULL," +
                                      "[remarktype6] [varchar](250) NULL," +
                                      "[remarkdata6] [varchar](400) NULL," +
                                      "[outstanding6] [varchar](3) NULL," +
                                      "[achieved6] [varchar](3) NULL," +
                                      "[need6] [varchar](3) NULL," +
                                      "[types6] [varchar](250) NULL," +
                                      "[remarktype7] [varchar](250) NULL," +
                                      "[remarkdata7] [varchar](400) NULL," +
                                      "[outstanding7] [varchar](3) NULL," +
                                      "[achieved7] [varchar](3) NULL," +
                                      "[need7] [varchar](3) NULL," +
                                      "[types7] [varchar](250) NULL," +
                                      "[remarktype8] [varchar](250) NULL," +
                                      "[remarkdata8] [varchar](400) NULL," +
                                      "[outstanding8] [varchar](3) NULL," +
                                      "[achieved8] [varchar](3) NULL," +
                                      "[need8] [varchar](3) NULL," +
                                      "[types8] [varchar](250) NULL," +
                                      "[remarktype9] [varchar](250) NULL," +
                                      "[remarkdata9] [varchar](400) NULL," +
                                      "[outstanding9] [varchar](3) NULL," +
                                      "[achieved9] [varchar](3) NULL," +
                                      "[need9] [varchar](3) NULL," +
                                      "[types9] [varchar](250) NULL," +
                                      "[remarktype10] [varchar](250) NULL," +
                                      "[remarkdata10] [varchar](400) NULL," +
                                      "[outstanding10] [varchar](3) NULL," +
                                      "[achieved10] [varchar](3) NULL," +
                                      "[need10] [varchar](3) NULL," +
                                      "[types10] [varchar](250) NULL," +
                                      "[remarktype11] [varchar](250) NULL," +
                                      "[remarkdata11] [varchar](400) NULL," +
                                      "[outstanding11] [varchar](3) NULL," +
                                      "[achieved11] [varchar](3) NULL," +
                                      "[need11] [varchar](3) NULL," +
                                      "[types11] [varchar](250) NULL," +
                                      "[remarktype12] [varchar](250) NULL," +
                                      "[remarkdata12] [varchar](400) NULL," +
                                      "[outstanding12] [varchar](3) NULL," +
                                      "[achieved12] [varchar](3) NULL," +
                                      "[need12] [varchar](3) NULL," +
                                      "[types12] [varchar](250) NULL," +
                                      "[remarktype13] [varchar](250) NULL," +
                                      "[remarkdata13] [varchar](400) NULL," +
                                      "[outstanding13] [varchar](3) NULL," +
                                      "[achieved13] [varchar](3) NULL," +
                                      "[need13] [varchar](3) NULL," +
                                      "[types13] [varchar](250) NULL," +
                                      "[remarktype14] [varchar](250) NULL," +
                                      "[remarkdata14] [varchar](400) NULL," +
                                      "[outstanding14] [varchar](3) NULL," +
                                      "[achieved14] [varchar](3) NULL," +
                                      "[need14] [varchar](3) NULL," +
                                      "[types14] [varchar](250) NULL," +
                                      "[remarktype15] [varchar](250) NULL," +
                                      "[remarkdata15] [varchar](400) NULL," +
                                      "[outstanding15] [varchar](3) NULL," +
                                      "[achieved15] [varchar](3) NULL," +
                                      "[need15] [varchar](3) NULL," +
                                      "[types15] [varchar](250) NULL," +
                                      "[remarkdata16] [varchar](400) NULL," +
                                      "[outstanding16] [varchar](3) NULL," +
                                      "[achieved16] [varchar](3) NULL," +
                                      "[need16] [varchar](3) NULL," +
                                      "[types16] [varchar](250) NULL," +
                                      "[remarkdata17] [varchar](400) NULL," +
                                      "[outstanding17] [varchar](3) NULL," +
                                      "[achieved17] [varchar](3) NULL," +
                                      "[need17] [varchar](3) NULL," +
                                      "[types17] [varchar](250) NULL," +
                                      "[remarkdata18] [varchar](400) NULL," +
                                      "[outstanding18] [varchar](3) NULL," +
                                      "[achieved18] [varchar](3) NULL," +
                                      "[need18] [varchar](3) NULL," +
                                      "[types18] [varchar](250) NULL," +
                                      "[remarkdata19] [varchar](400) NULL," +
                                      "[outstanding19] [varchar](3) NULL," +
                                      "[achieved19] [varchar](3) NULL," +
                                      "[need19] [varchar](3) NULL," +
                                      "[types19] [varchar](250) NULL," +
                                      "[remarkdata20] [varchar](400) NULL," +
                                      "[outstanding20] [varchar](3) NULL," +
                                      "[achieved20] [varchar](3) NULL," +
                                      "[need20] [varchar](3) NULL," +
                                      "[types20] [varchar](250) NULL," +
                                      "[remarkdata21] [varchar](400) NULL," +
                                      "[outstanding21] [varchar](3) NULL," +
                                      "[achieved21] [varchar](3) NULL," +
                                      "[need21] [varchar](3) NULL," +
                                      "[types21] [varchar](250) NULL," +
                                      "[remarkdata22] [varchar](400) NULL," +
                                      "[outstanding22] [varchar](3) NULL," +
                                      "[achieved22] [varchar](3) NULL," +
                                      "[need22] [varchar](3) NULL," +
                                      "[types22] [varchar](250) NULL," +
                                      "[remarkdata23] [varchar](400) NULL," +
                                      "[outstanding23] [varchar](3) NULL," +
                                      "[achieved23] [varchar](3) NULL," +
                                      "[need23] [varchar](3) NULL," +
                                      "[types23] [varchar](250) NULL," +
                                      "[remarkdata24] [varchar](400) NULL," +
                                      "[outstanding24] [varchar](3) NULL," +
                                      "[achieved24] [varchar](3) NULL," +
                                      "[need24] [varchar](3) NULL," +
                                      "[types24] [varchar](250) NULL," +
                                      "[remarkdata25] [varchar](400) NULL," +
                                      "[outstanding25] [varchar](3) NULL," +
                                      "[achieved25] [varchar](3) NULL," +
                                      "[need25] [varchar](3) NULL," +
                                      "[types25] [varchar](250) NULL," +
                                      "[remarkdata26] [varchar](400) NULL," +
                                      "[outstanding26] [varchar](3) NULL," +
                                      "[achieved26] [varchar](3) NULL," +
                                      "[need26] [varchar](3) NULL," +
                                      "[types26] [varchar](250) NULL," +
                                      "[remarkdata27] [varchar](400) NULL," +
                                      "[outstanding27] [varchar](3) NULL," +
                                      "[achieved27] [varchar](3) NULL," +
                                      "[need27] [varchar](3) NULL," +
                                      "[types27] [varchar](250) NULL," +
                                      "[remarkdata28] [varchar](400) NULL," +
                                      "[outstanding28] [varchar](3) NULL," +
                                      "[achieved28] [varchar](3) NULL," +
                                      "[need28] [varchar](3) NULL," +
                                      "[types28] [varchar](250) NULL," +
                                      "[remarkdata29] [varchar](400) NULL," +
                                      "[outstanding29] [varchar](3) NULL," +
                                      "[achieved29] [varchar](3) NULL," +
                                      "[need29] [varchar](3) NULL," +
                                      "[types29] [varchar](250) NULL," +
                                      "[remarkdata30] [varchar](400) NULL," +
                                      "[outstanding30] [varchar](3) NULL," +
                                      "[achieved30] [varchar](3) NULL," +
                                      "[need30] [varchar](3) NULL," +
                                      "[types30] [varchar](250) NULL," +
                                      "[remarkdata31] [varchar](400) NULL," +
                                      "[outstanding31] [varchar](3) NULL," +
                                      "[achieved31] [varchar](3) NULL," +
                                      "[need31] [varchar](3) NULL," +
                                      "[types31] [varchar](250) NULL," +
                                      "[remarkdata32] [varchar](400) NULL," +
                                      "[outstanding32] [varchar](3) NULL," +
                                      "[achieved32] [varchar](3) NULL," +
                                      "[need32] [varchar](3) NULL," +
                                      "[types32] [varchar](250) NULL," +
                                      "[remarkdata33] [varchar](400) NULL," +
                                      "[outstanding33] [varchar](3) NULL," +
                                      "[achieved33] [varchar](3) NULL," +
                                      "[need33] [varchar](3) NULL," +
                                      "[types33] [varchar](250) NULL," +
                                      "[remarkdata34] [varchar](400) NULL," +
                                      "[outstanding34] [varchar](3) NULL," +
                                      "[achieved34] [varchar](3) NULL," +
                                      "[need34] [varchar](3) NULL," +
                                      "[types34] [varchar](250) NULL," +
                                      "[remarkdata35] [varchar](400) NULL," +
                                      "[outstanding35] [varchar](3) NULL," +
                                      "[achieved35] [varchar](3) NULL," +
                                      "[need35] [varchar](3) NULL," +
                                      "[types35] [varchar](250) NULL," +
                                      "[remarkdata36] [varchar](400) NULL," +
                                      "[outstanding36] [varchar](3) NULL," +
                                      "[achieved36] [varchar](3) NULL," +
                                      "[need36] [varchar](3) NULL," +
                                      "[types36] [varchar](250) NULL," +
                                      "[remarkdata37] [varchar](400) NULL," +
                                      "[outstanding37] [varchar](3) NULL," +
                                      "[achieved37] [varchar](3) NULL," +
                                      "[need37] [varchar](3) NULL," +
                                      "[types37] [varchar](250) NULL," +
                                      "[remarkdata38] [varchar](400) NULL," +
                                      "[outstanding38] [varchar](3) NULL," +
                                      "[achieved38] [varchar](3) NULL," +
                                      "[need38] [varchar](3) NULL," +
                                      "[types38] [varchar](250) NULL," +
                                      "[remarkdata39] [varchar](400) NULL," +
                                      "[outstanding39] [varchar](3) NULL," +
                                      "[achieved39] [varchar](3) NULL," +
                                      "[need39] [varchar](3) NULL," +
                                      "[types39] [varchar](250) NULL," +
                                      "[remarkdata40] [varchar](400) NULL," +
                                      "[outstanding40] [varchar](3) NULL," +
                                      "[achieved40] [varchar](3) NULL," +
                                      "[need40] [varchar](3) NULL," +
                                      "[types40] [varchar](250) NULL," +
                                      "[remarktype41] [varchar](250) NULL," +
                                      "[remarkdata41] [varchar](400) NULL," +
                                      "[outstanding41] [varchar](3) NULL," +
                                      "[achieved41] [varchar](3) NULL," +
                                      "[need41] [varchar](3) NULL," +
                                      "[types41] [varchar](250) NULL," +
                                      "[remarkdata42] [varchar](400) NULL," +
                                      "[outstanding42] [varchar](3) NULL," +
                                      "[achieved42] [varchar](3) NULL," +
                                      "[need42] [varchar](3) NULL," +
                                      "[types42] [varchar](250) NULL," +
                                      "[remarkdata43] [varchar](400) NULL," +
                                      "[outstanding43] [varchar](3) NULL," +
                                      "[achieved43] [varchar](3) NULL," +
                                      "[need43] [varchar](3) NULL," +
                                      "[types43] [varchar](250) NULL," +
                                      "[remarkdata44] [varchar](400) NULL," +
                                      "[outstanding44] [varchar](3) NULL," +
                                      "[achieved44] [varchar](3) NULL," +
                                      "[need44] [varchar](3) NULL," +
                                      "[types44] [varchar](250) NULL," +
                                      "[remarkdata45] [varchar](400) NULL," +
                                      "[outstanding45] [varchar](3) NULL," +
                                      "[achieved45] [varchar](3) NULL," +
                                      "[need45] [varchar](3) NULL," +
                                      "[types45][varchar](250) NULL," +
                                      "[remarkdata46] [varchar](400) NULL," +
                                      "[outstanding46] [varchar](3) NULL," +
                                      "[achieved46] [varchar](3) NULL," +
                                      "[need46] [varchar](3) NULL," +
                                      "[types46] [varchar](250) NULL," +
                                      "[remarkdata47] [varchar](400) NULL," +
                                      "[outstanding47] [varchar](3) NULL," +
                                      "[achieved47] [varchar](3) NULL," +
                                      "[need47] [varchar](3) NULL," +
                                      "[types47] [varchar](250) NULL," +
                                      "[remarkdata48] [varchar](400) NULL," +
                                      "[outstanding48] [varchar](3) NULL," +
                                      "[achieved48] [varchar](3) NULL," +
                                      "[need48] [varchar](3) NULL," +
                                      "[types48] [varchar](250) NULL," +
                                      "[remarkdata49] [varchar](400) NULL," +
                                      "[outstanding49] [varchar](3) NULL," +
                                      "[achieved49] [varchar](3) NULL," +
                                      "[need49] [varchar](3) NULL," +
                                      "[types49] [varchar](250) NULL," +
                                      "[remarkdata50] [varchar](400) NULL," +
                                      "[outstanding50] [varchar](3) NULL," +
                                      "[achieved50] [varchar](3) NULL," +
                                      "[need50] [varchar](3) NULL," +
                                      "[types50] [varchar](250) NULL," +
                                      "[remarkdata51] [varchar](400) NULL," +
                                      "[outstanding51] [varchar](3) NULL," +
                                      "[achieved51] [varchar](3) NULL," +
                                      "[need51] [varchar](3) NULL," +
                                      "[types51] [varchar](250) NULL," +
                                      "[remarkdata52] [varchar](400) NULL," +
                                      "[outstanding52] [varchar](3) NULL," +
                                      "[achieved52] [varchar](3) NULL," +
                                      "[need52] [varchar](3) NULL," +
                                      "[types52] [varchar](250) NULL," +
                                      "[remarkdata53] [varchar](400) NULL," +
                                      "[outstanding53] [varchar](3) NULL," +
                                      "[achieved53] [varchar](3) NULL," +
                                      "[need53] [varchar](3) NULL," +
                                      "[types53] [varchar](250) NULL," +
                                      "[remarkdata54] [varchar](400) NULL," +
                                      "[outstanding54] [varchar](3) NULL," +
                                      "[achieved54] [varchar](3) NULL," +
                                      "[need54] [varchar](3) NULL," +
                                      "[types54] [varchar](250) NULL," +
                                      "[remarkdata55] [varchar](400) NULL," +
                                      "[outstanding55] [varchar](3) NULL," +
                                      "[achieved55] [varchar](3) NULL," +
                                      "[need55] [varchar](3) NULL," +
                                      "[types55] [varchar](250) NULL," +
                                      "[remarkdata56] [varchar](400) NULL," +
                                      "[outstanding56] [varchar](3) NULL," +
                                      "[achieved56] [varchar](3) NULL," +
                                      "[need56] [varchar](3) NULL," +
                                      "[types56] [varchar](250) NULL," +
                                      "[remarkdata57] [varchar](400) NULL," +
                                      "[outstanding57] [varchar](3) NULL," +
                                      "[achieved57] [varchar](3) NULL," +
                                      "[need57] [varchar](3) NULL," +
                                      "[types57] [varchar](250) NULL," +
                                      "[remarkdata58] [varchar](400) NULL," +
                                      "[outstanding58] [varchar](3) NULL," +
                                      "[achieved58] [varchar](3) NULL," +
                                      "[need58] [varchar](3) NULL," +
                                      "[types58] [varchar](250) NULL," +
                                      "[remarkdata59] [varchar](400) NULL," +
                                      "[outstanding59] [varchar](3) NULL," +
                                      "[achieved59] [varchar](3) NULL," +
                                      "[need59] [varchar](3) NULL," +
                                      "[types59] [varchar](250) NULL," +
                                      "[remarkdata60] [varchar](400) NULL," +
                                      "[outstanding60] [varchar](3) NULL," +
                                      "[achieved60] [varchar](3) NULL," +
                                      "[need60] [varchar](3) NULL," +
                                      "[types60] [varchar](250) NULL," +
                                      "[remarkdata61] [varchar](400) NULL," +
                                      "[outstanding61] [varchar](3) NULL," +
                                      "[achieved61] [varchar](3) NULL," +
                                      "[need61] [varchar](3) NULL," +
                                      "[types61] [varchar](250) NULL," +
                                      "[remarkdata62] [varchar](400) NULL," +
                                      "[outstanding62] [varchar](3) NULL," +
                                      "[achieved62] [varchar](3) NULL," +
                                      "[need62] [varchar](3) NULL," +
                                      "[types62] [varchar](250) NULL," +
                                      "[remarkdata63] [varchar](400) NULL," +
                                      "[outstanding63] [varchar](3) NULL," +
                                      "[achieved63] [varchar](3) NULL," +
                                      "[need63] [varchar](3) NULL," +
                                      "[types63] [varchar](250) NULL," +
                                      "[remarkdata64] [varchar](400) NULL," +
                                      "[outstanding64] [varchar](3) NULL," +
                                      "[achieved64] [varchar](3) NULL," +
                                      "[need64] [varchar](3) NULL," +
                                      "[types64] [varchar](250) NULL," +
                                      "[remarkdata65] [varchar](400) NULL," +
                                      "[outstanding65] [varchar](3) NULL," +
                                      "[achieved65] [varchar](3) NULL," +
                                      "[need65] [varchar](3) NULL," +
                                      "[types65] [varchar](250) NULL," +
                                      "[remarkdata66] [varchar](400) NULL," +
                                      "[outstanding66] [varchar](3) NULL," +
                                      "[achieved66] [varchar](3) NULL," +
                                      "[need66] [varchar](3) NULL," +
                                      "[types66] [varchar](250) NULL," +
                                      "[remarkdata67] [varchar](400) NULL," +
                                      "[outstanding67] [varchar](3) NULL," +
                                      "[achieved67] [varchar](3) NULL," +
                                      "[need67] [varchar](3) NULL," +
                                      "[types67] [varchar](250) NULL," +
                                      "[remarkdata68] [varchar](400) NULL," +
                                      "[outstanding68] [varchar](3) NULL," +
                                      "[achieved68] [varchar](3) NULL," +
                                      "[need68] [varchar](3) NULL," +
                                      "[types68] [varchar](250) NULL," +
                                      "[remarkdata69] [varchar](400) NULL," +
                                      "[outstanding69] [varchar](3) NULL," +
                                      "[achieved69] [varchar](3) NULL," +
                                      "[need69] [varchar](3) NULL," +
                                      "[types69] [varchar](250) NULL," +
                                      "[remarkdata70] [varchar](400) NULL," +
                                      "[outstanding70] [varchar](3) NULL," +
                                      "[achieved70] [varchar](3) NULL," +
                                      "[need70] [varchar](3) NULL," +
                                      "[types70] [varchar](250) NULL," +
                                      "[remarkdata71] [varchar](400) NULL," +
                                      "[outstanding71] [varchar](3) NULL," +
                                      "[achieved71] [varchar](3) NULL," +
                                      "[need71] [varchar](3) NULL," +
                                      "[types71] [varchar](250) NULL," +
                                      "[remarkdata72] [varchar](400) NULL," +
                                      "[outstanding72] [varchar](3) NULL," +
                                      "[achieved72] [varchar](3) NULL," +
                                      "[need72] [varchar](3) NULL," +
                                      "[types72] [varchar](250) NULL," +
                                      "[remarkdata73] [varchar](400) NULL," +
                                      "[outstanding73] [varchar](3) NULL," +
                                      "[achieved73] [varchar](3) NULL," +
                                      "[need73] [varchar](3) NULL," +
                                      "[types73] [varchar](250) NULL," +
                                      "[remarkdata74] [varchar](400) NULL," +
                                      "[outstanding74] [varchar](3) NULL," +
                                      "[achieved74] [varchar](3) NULL," +
                                      "[need74] [varchar](3) NULL," +
                                      "[types74] [varchar](250) NULL," +
                                      "[remarkdata75] [varchar](400) NULL," +
                                      "[outstanding75] [varchar](3) NULL," +
                                      "[achieved75] [varchar](3) NULL," +
                                      "[need75] [varchar](3) NULL," +
                                      "[types75] [varchar](250) NULL," +
                                      "[remarkdata76] [varchar](400) NULL," +
                                      "[outstanding76] [varchar](3) NULL," +
                                      "[achieved76] [varchar](3) NULL," +
                                      "[need76] [varchar](3) NULL," +
                                      "[types76] [varchar](250) NULL," +
                                      "[remarkdata77] [varchar](400) NULL," +
                                      "[outstanding77] [varchar](3) NULL," +
                                      "[achieved77] [varchar](3) NULL," +
                                      "[need77] [varchar](3) NULL," +
                                      "[types77] [varchar](250) NULL," +
                                      "[remarkdata78] [varchar](400) NULL," +
                                      "[outstanding78] [varchar](3) NULL," +
                                      "[achieved78] [varchar](3) NULL," +
                                      "[need78] [varchar](3) NULL," +
                                      "[types78] [varchar](250) NULL," +
                                      "[remarkdata79] [varchar](400) NULL," +
                                      "[outstanding79] [varchar](3) NULL," +
                                      "[achieved79] [varchar](3) NULL," +
                                      "[need79] [varchar](3) NULL," +
                                      "[types79] [varchar](250) NULL," +
                                      "[remarkdata80] [varchar](400) NULL," +
                                      "[outstanding80] [varchar](3) NULL," +
                                      "[achieved80] [varchar](3) NULL," +
                                      "[need80] [varchar](3) NULL," +
                                      "[types80] [varchar](250) NULL," +
                                      "[remarkdata81] [varchar](400) NULL," +
                                      "[outstanding81] [varchar](3) NULL," +
                                      "[achieved81] [varchar](3) NULL," +
                                      "[need81] [varchar](3) NULL," +
                                      "[types81] [varchar](250) NULL," +
                                      "[remarkdata82] [varchar](400) NULL," +
                                      "[outstanding82] [varchar](3) NULL," +
                                      "[achieved82] [varchar](3) NULL," +
                                      "[need82] [varchar](3) NULL," +
                                      "[types82] [varchar](250) NULL," +
                                      "[remarkdata83] [varchar](400) NULL," +
                                      "[outstanding83] [varchar](3) NULL," +
                                      "[achieved83] [varchar](3) NULL," +
                                      "[need83] [varchar](3) NULL," +
                                      "[types83] [varchar](250) NULL," +
                                      "[remarkdata84] [varchar](400) NULL," +
                                      "[outstanding84] [varchar](3) NULL," +
                                      "[achieved84] [varchar](3) NULL," +
                                      "[need84] [varchar](3) NULL," +
                                      "[types84] [varchar](250) NULL," +
                                      "[remarkdata85] [varchar](400) NULL," +
                                      "[outstanding85] [varchar](3) NULL," +
                                      "[achieved85] [varchar](3) NULL," +
                                      "[need85] [varchar](3) NULL," +
                                      "[types85] [varchar](250) NULL," +
                                      "[remarkdata86] [varchar](400) NULL," +
                                      "[outstanding86] [varchar](3) NULL," +
                                      "[achieved86] [varchar](3) NULL," +
                                      "[need86] [varchar](3) NULL," +
                                      "[types86] [varchar](250) NULL," +
                                      "[remarkdata87] [varchar](400) NULL," +
                                      "[outstanding87] [varchar](3) NULL," +
                                      "[achieved87] [varchar](3) NULL," +
                                      "[need87] [varchar](3) NULL," +
                                      "[types87] [varchar](250) NULL," +
                                      "[remarkdata88] [varchar](400) NULL," +
                                      "[outstanding88] [varchar](3) NULL," +
                                      "[achieved88] [varchar](3) NULL," +
                                      "[need88] [varchar](3) NULL," +
                                      "[types88] [varchar](250) NULL," +
                                      "[remarkdata89] [varchar](400) NULL," +
                                      "[outstanding89] [varchar](3) NULL," +
                                      "[achieved89] [varchar](3) NULL," +
                                      "[need89] [varchar](3) NULL," +
                                      "[types89] [varchar](250) NULL," +
                                      "[remarkdata90] [varchar](400) NULL," +
                                      "[outstanding90] [varchar](3) NULL," +
                                      "[achieved90] [varchar](3) NULL," +
                                      "[need90] [varchar](3) NULL," +
                                      "[types90] [varchar](250) NULL," +
                                      "[remarkdata91] [varchar](400) NULL," +
                                      "[outstanding91] [varchar](3) NULL," +
                                      "[achieved91] [varchar](3) NULL," +
                                      "[need91] [varchar](3) NULL," +
                                      "[types91] [varchar](250) NULL," +
                                      "[remarkdata92] [varchar](400) NULL," +
                                      "[outstanding92] [varchar](3) NULL," +
                                      "[achieved92] [varchar](3) NULL," +
                                      "[need92] [varchar](3) NULL," +
                                      "[types92] [varchar](250) NULL," +
                                      "[remarkdata93] [varchar](400) NULL," +
                                      "[outstanding93] [varchar](3) NULL," +
                                      "[achieved93] [varchar](3) NULL," +
                                      "[need93] [varchar](3) NULL," +
                                      "[types93] [varchar](250) NULL," +
                                      "[remarkdata94] [varchar](400) NULL," +
                                      "[outstanding94] [varchar](3) NULL," +
                                      "[achieved94] [varchar](3) NULL," +
                                      "[need94] [varchar](3) NULL," +
                                      "[types94] [varchar](250) NULL," +
                                      "[remarkdata95] [varchar](400) NULL," +
                                      "[outstanding95] [varchar](3) NULL," +
                                      "[achieved95] [varchar](3) NULL," +
                                      "[need95] [varchar](3) NULL," +
                                      "[types95] [varchar](250) NULL," +
                                      "[remarkdata96] [varchar](400) NULL," +
                                      "[outstanding96] [varchar](3) NULL," +
                                      "[achieved96] [varchar](3) NULL," +
                                      "[need96] [varchar](3) NULL," +
                                      "[types96] [varchar](250) NULL," +
                                      "[remarkdata97] [varchar](400) NULL," +
                                      "[outstanding97] [varchar](3) NULL," +
                                      "[achieved97] [varchar](3) NULL," +
                                      "[need97] [varchar](3) NULL," +
                                      "[types97] [varchar](250) NULL," +
                                      "[remarkdata98] [varchar](400) NULL," +
                                      "[outstanding98] [varchar](3) NULL," +
                                      "[achieved98] [varchar](3) NULL," +
                                      "[need98] [varchar](3) NULL," +
                                      "[types98] [varchar](250) NULL," +
                                      "[remarkdata99] [varchar](400) NULL," +
                                      "[outstanding99] [varchar](3) NULL," +
                                      "[achieved99] [varchar](3) NULL," +
                                      "[need99] [varchar](3) NULL," +
                                      "[types99] [varchar](250) NULL," +
                                      "[remarkdata100] [varchar](400) NULL," +
                                      "[outstanding100] [varchar](3) NULL," +
                                      "[achieved100] [varchar](3) NULL," +
                                      "[need100] [varchar](3) NULL," +
                                      "[types100] [varchar](250) NULL," +
                                      "[fullname] [varchar](100) NULL," +
                        ") ON [PRIMARY] " +
            "END"
        ' The string is sent as one statement, with the guard and the CREATE inside a single BEGIN
        ' block. Lengths, new columns or renamed columns edited in the string only reach databases
        ' that lack the table. Where tblPrintProgressReportPK already exists, the IF NOT EXISTS
        ' test on sys.objects with type U skips the whole CREATE, and the existing columns stay as
        ' they were.
        ExecuteSQLStmt(Str)
        ' This is called with the table name whether the CREATE above ran or was skipped. Because
        ' it follows the CREATE, a fresh database already has the table when this call is reached.
        ' It is the only step in this method that also touches a database where the table existed
        ' before.
        WidenRemarkData("tblPrintProgressReportPK")

    End Sub

    ''' <summary>
    ''' Recreates vwUndeliveredOrder, which lists proforma, supplier id and supplier business name
    ''' per order not yet received. It reads tblProductOrder and tblClient, so both tables must already exist when
    ''' this runs, since CREATE VIEW fails on a table that is not there.
    ''' </summary>
    Private Sub vwUndeliveredOrder()
        Dim strsql As String

        ' The drop is sent as a statement of its own because T-SQL requires CREATE VIEW to be the
        ' first statement in its batch; combining it with this IF EXISTS would make the create
        ' fail. Testing sys.views first keeps the drop from raising an error on a database where
        ' the view was never made.
        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwUndeliveredOrder]')) DROP VIEW [dbo].[vwUndeliveredOrder]"
        ExecuteSQLStmt(strsql)

        ' The INNER JOIN on Supplier = ClientID leaves out any order whose Supplier is NULL or
        ' points at no existing client. Only orders still marked Received "No", as a new order is
        ' saved, are listed.
        strsql = "CREATE VIEW [dbo].[vwUndeliveredOrder] AS SELECT dbo.tblProductOrder.Proforma, dbo.tblProductOrder.Supplier, " +
                 "dbo.tblClient.BusinessName FROM dbo.tblProductOrder INNER JOIN dbo.tblClient ON dbo.tblProductOrder.Supplier = dbo.tblClient.ClientID " +
                 "WHERE dbo.tblProductOrder.Received = 'No'"
        ' Received is char(3), so a stored 'No' is padded to 'No ' with a trailing space. SQL
        ' Server ignores trailing spaces when comparing with =, so this filter still matches the
        ' padded value.
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwOrderHistory, which shows every product order joined to the client row of its
    ''' supplier. It exposes amount, quantity, unit price, status, date, item code, activity number,
    ''' and the client's ID and business name. Unlike vwUndeliveredOrder it has no Received filter,
    ''' so received and pending orders both appear. It reads tblProductOrder and tblClient, so both
    ''' must exist before this runs.
    ''' </summary>
    Private Sub vwOrderHistory()
        Dim strsql As String

        ' If the CREATE below fails, for instance because one of its tables is absent, the
        ' database is left without this view until a later run succeeds, since the drop has
        ' already taken effect.
        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwOrderHistory]')) DROP VIEW [dbo].[vwOrderHistory]"
        ExecuteSQLStmt(strsql)

        ' When ClientID values are unique, each order matches at most one client row and appears
        ' once. An order whose Supplier is NULL, or names no client, does not appear in the
        ' history at all. Example: an order with Supplier 100 is listed with the BusinessName of
        ' client 100, the first ID that tblClient's identity column gives out.
        strsql = "CREATE VIEW [dbo].[vwOrderHistory] AS SELECT dbo.tblProductOrder.TotalAmount, dbo.tblProductOrder.ActivityNo, dbo.tblProductOrder.UnitPrice," +
                 "dbo.tblProductOrder.Quantity, dbo.tblClient.BusinessName,dbo.tblProductOrder.Status, dbo.tblProductOrder.TransactDate, " +
                 "dbo.tblProductOrder.ItemCode, dbo.tblClient.ClientID FROM dbo.tblProductOrder INNER JOIN dbo.tblClient ON " +
                 "dbo.tblProductOrder.Supplier = dbo.tblClient.ClientID"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwMovementHistory as a plain projection of tblItemLocQtyHistory, with no join and
    ''' no filter, so every history row appears exactly once. It leaves out the Location column,
    ''' which vwItemQty carries instead. The source table must exist before the CREATE is sent.
    ''' </summary>
    Private Sub vwMovementHistory()
        Dim strsql As String

        ' Dropping a view also discards any permissions granted on it, so grants made directly on
        ' vwMovementHistory do not survive a run of this method. The same holds for every view
        ' that is dropped and recreated here.
        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwMovementHistory]')) DROP VIEW [dbo].[vwMovementHistory]"
        ExecuteSQLStmt(strsql)

        ' The column names are unqualified because only one table is read. The ID column exposed
        ' here is the identity value of the history row, which lets a caller go from a view row
        ' back to the exact row in tblItemLocQtyHistory.
        strsql = "CREATE VIEW [dbo].[vwMovementHistory] AS SELECT ReceivedDate, QtyAfter, QtyBefore, Qty, ItemCode, UserID, TransType, ID, " +
                 "Customer FROM dbo.tblItemLocQtyHistory"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwItemQtyPrice, which pairs each price row in tblProductVendors with the item's
    ''' name, category ID, stock quantity and cost from tblItems. Both tables must exist when the
    ''' CREATE is sent.
    ''' </summary>
    Private Sub vwItemQtyPrice()
        Dim strsql As String

        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemQtyPrice]')) DROP VIEW [dbo].[vwItemQtyPrice]"
        ExecuteSQLStmt(strsql)

        ' The inner join on ItemCode gives one row per vendor row, not one per item. An item
        ' listed by three vendors appears three times, once with each vendor's Price and the same
        ' Qty and Cost. An item with no vendor row does not appear at all. Summing Qty from this
        ' view therefore counts an item once for each vendor.
        strsql = "CREATE VIEW [dbo].[vwItemQtyPrice] AS SELECT dbo.tblProductVendors.Price, dbo.tblItems.ItemCode, dbo.tblItems.ItemName," +
                 "dbo.tblItems.CategoryID, dbo.tblItems.Qty, dbo.tblItems.Cost FROM dbo.tblProductVendors INNER JOIN dbo.tblItems ON " +
                 "dbo.tblProductVendors.ItemCode = dbo.tblItems.ItemCode"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwItemQty, which adds the item name, the picture and the category name to each row
    ''' of quantity history. It reads tblItemLocQtyHistory, tblItems and tblItemCategory, so all
    ''' three must exist first.
    ''' </summary>
    Private Sub vwItemQty()
        Dim strsql As String

        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemQty]')) DROP VIEW [dbo].[vwItemQty]"
        ExecuteSQLStmt(strsql)

        ' Two inner joins are chained: history to tblItems on ItemCode, then tblItems to
        ' tblItemCategory through CategoryID = ID. A history row is dropped when its ItemCode
        ' matches no item, or when the item's CategoryID is NULL or matches no category. Totals
        ' taken from this view can therefore be lower than totals from tblItemLocQtyHistory
        ' itself. Location passes through as the raw int; the location name is only available in
        ' vwItemLocQty.
        strsql = "CREATE VIEW [dbo].[vwItemQty] AS SELECT dbo.tblItemLocQtyHistory.Qty, dbo.tblItemLocQtyHistory.QtyBefore, " +
                 "dbo.tblItemLocQtyHistory.QtyAfter,dbo.tblItems.ItemName, dbo.tblItemLocQtyHistory.Location,dbo.tblItemCategory.CategoryName, " +
                 "dbo.tblItemLocQtyHistory.ID, dbo.tblItems.Picture FROM dbo.tblItemLocQtyHistory INNER JOIN dbo.tblItems ON " +
                 "dbo.tblItemLocQtyHistory.ItemCode = dbo.tblItems.ItemCode INNER JOIN dbo.tblItemCategory ON dbo.tblItems.CategoryID = dbo.tblItemCategory.ID"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwItemLocQty, which adds the location Name from tblLocation to each per-location
    ''' quantity row of tblItemLocQty.
    ''' </summary>
    Private Sub vwItemLocQty()
        Dim strsql As String

        ' sys.views is tested rather than sys.objects, so only a view of this name is dropped. A
        ' table named vwItemLocQty would be left alone, and the CREATE below would then fail on
        ' the name clash.
        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemLocQty]')) DROP VIEW [dbo].[vwItemLocQty]"
        ExecuteSQLStmt(strsql)

        ' tblItemLocQty.Location holds a tblLocation ID; for example, Location 3 shows the Name of
        ' the tblLocation row whose ID is 3. A quantity row with a NULL or unknown location is
        ' left out by the inner join, so an item's stock at such a location does not show here.
        strsql = "CREATE VIEW [dbo].[vwItemLocQty] AS SELECT dbo.tblItemLocQty.Location, dbo.tblItemLocQty.Qty, dbo.tblItemLocQty.ItemCode," +
            "dbo.tblItemLocQty.ID, dbo.tblLocation.Name FROM dbo.tblItemLocQty INNER JOIN dbo.tblLocation ON dbo.tblItemLocQty.Location = dbo.tblLocation.ID"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwItemDetails, which lists each item with its category name and the unit name that
    ''' tblUnits holds for the item's ShipUoM. It reads four tables: tblItems, tblItemCategory,
    ''' tblItemUoM and tblUnits.
    ''' </summary>
    Private Sub vwItemDetails()
        Dim strsql As String

        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemDetails]')) DROP VIEW [dbo].[vwItemDetails]"
        ExecuteSQLStmt(strsql)

        ' The join path runs item to category, item to tblItemUoM, then ShipUoM to tblUnits.ID.
        ' Every join is inner, so an item appears only if it has a category, a tblItemUoM row and
        ' a matching unit. An item with two tblItemUoM rows appears twice, once for each unit
        ' name.
        strsql = "CREATE VIEW [dbo].[vwItemDetails] AS SELECT dbo.tblItemCategory.CategoryName, dbo.tblItems.ItemName, dbo.tblUnits.UnitName, dbo.tblItems.ItemCode " +
                 "FROM dbo.tblItems INNER JOIN dbo.tblItemCategory ON dbo.tblItems.CategoryID = dbo.tblItemCategory.ID INNER JOIN " +
                 "dbo.tblItemUoM ON dbo.tblItems.ItemCode = dbo.tblItemUoM.ItemCode INNER JOIN dbo.tblUnits ON dbo.tblItemUoM.ShipUoM = dbo.tblUnits.ID"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Recreates vwItemCategoryType, which lists each item type with its IsShow flag, its ID and
    ''' the name of the category it belongs to.
    ''' </summary>
    Private Sub vwItemCategoryType()
        Dim strsql As String

        strsql = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwItemCategoryType]')) DROP VIEW [dbo].[vwItemCategoryType]"
        ExecuteSQLStmt(strsql)

        ' tblItemType.CategoryName is declared int in the tblItemType table below and is matched
        ' against tblItemCategory.ID. Despite its name, it stores a category ID, and the readable
        ' name comes from tblItemCategory.CategoryName. A type whose CategoryName is NULL or
        ' unknown is left out of the view.
        strsql = "CREATE VIEW [dbo].[vwItemCategoryType] AS SELECT dbo.tblItemCategory.CategoryName, dbo.tblItemType.IsShow, dbo.tblItemType.ItemType, " +
                 "dbo.tblItemType.ID FROM dbo.tblItemType INNER JOIN dbo.tblItemCategory ON dbo.tblItemType.CategoryName = dbo.tblItemCategory.ID"
        ExecuteSQLStmt(strsql)
    End Sub
    ''' <summary>
    ''' Creates tblProductOrder when it is missing. Both vwUndeliveredOrder and vwOrderHistory read
    ''' it, so it must exist before either view is recreated. The guarded statement goes through
    ''' CreateTable rather than ExecuteSQLStmt.
    ''' </summary>
    Private Sub tblProductOrder()
        Dim Str As String
        ' Supplier is an int so that it can match tblClient.ClientID, the join key that both order
        ' views use. Quantity, UnitPrice, TotalAmount and VATPercentage are decimal(18, 2) and
        ' keep two decimal places; converting 12.345 to this type in SQL Server gives 12.35.
        ' Received and the other char(3) values come back from a reader space-padded, so 'No' is
        ' read as 'No '. ID numbers the orders 1, 2, 3 and so on as rows are inserted.
        Str = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblProductOrder]') AND type in (N'U')) " +
            "BEGIN " +
                        "CREATE TABLE [dbo].[tblProductOrder](" +
                                      "[ID] [int] IDENTITY(1,1) NOT NULL," +
                                      "[Supplier] [int] NULL," +
                                      "[VAT] [varchar](50) NULL," +
                                      "[TIN] [varchar](50) NULL," +
                                      "[Site] [varchar](50) NULL," +
                                      "[Proforma] [varchar](50) NULL," +
                                      "[Instruction] [varchar](150) NULL," +
                                      "[Quantity] [decimal](18, 2) NULL," +
                                      "[UnitPrice] [decimal](18, 2) NULL," +
                                      "[Class] [varchar](10) NULL," +
                                      "[Item] [varchar](10) NULL," +
                                      "[SubItem] [varchar](10) NULL," +
                                      "[SubSubItem] [varchar](10) NULL," +
                                      "[Validity] [varchar](50) NULL," +
                                      "[TransactDate] [datetime] NULL," +
                                      "[EnteredBy] [varchar](50) NULL," +
                                      "[Description] [varchar](2000) NULL," +
                                      "[ActivityNo] [varchar](50) NULL," +
                                      "[TotalAmount] [decimal](18, 2) NULL," +
                                      "[Received] [char](3) NULL," +
                                      "[ItemCode] [varchar](50) NULL," +
                                      "[Status] [varchar](50) NULL," +
                                      "[VATPercentage] [decimal](18, 2) NULL" +
                        ") ON [PRIMARY] " +
            "End"
        CreateTable(Str)

    End Sub
    ''' <summary>
    ''' Creates tblItemType when it is missing. vwItemCategoryType joins it to tblItemCategory, so
    ''' it must exist before that view is recreated.
    ''' </summary>
    Private Sub tblItemType()
        Dim Str As String
        ' IsShow is char(3), so a shorter value is padded with spaces when stored. Code that reads
        ' it back directly gets the padded string, for example 'No ' rather than 'No', and must
        ' trim it before comparing in .NET. ID is generated from 1 upward and is the value
        ' vwItemCategoryType exposes as ID.
        Str = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblItemType]') AND type in (N'U')) " +
            "BEGIN " +
                        "CREATE TABLE [dbo].[tblItemType](" +
                            "[ID] [int] IDENTITY(1,1) NOT NULL," +
                            "[CategoryName] [int] NULL," +
                            "[IsShow] [char](3) NULL," +
                            "[ItemType] [varchar](50) NULL" +
                        ") ON [PRIMARY] " +
            "End"
        CreateTable(Str)

    End Sub
    ''' <summary>
    ''' Creates tblClient when it is missing. Its ClientID is the value that
    ''' tblProductOrder.Supplier refers to in vwUndeliveredOrder and vwOrderHistory.
    ''' </summary>
    Private Sub tblClient()
        Dim Str As String
        ' IDENTITY(100,1) starts the generated IDs at 100 and steps by 1, so the first client gets
        ' 100 and the second 101. With the seed as written, an order whose Supplier is below 100
        ' cannot match a generated client. Inserts leave ClientID out, since SQL Server rejects
        ' explicit values for an identity column unless IDENTITY_INSERT is on.
        Str = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblClient]') AND type in (N'U')) " +
            "BEGIN " +
                        "CREATE TABLE [dbo].[tblClient](" +
                            "[ClientID] [int] IDENTITY(100,1) NOT NULL," +
                            "[BusinessName] [varchar](200) NULL," +
                            "[VAT] [varchar](50) NULL," +
                            "[TIN] [varchar](50) NULL," +
                            "[CreatedBy] [varchar](50) NULL," +
                            "[LastUpdate] [datetime] NULL," +
                            "[Site] [varchar](250) NULL" +
                        ") ON [PRIMARY] " +
            "End"
        CreateTable(Str)
    End Sub
    ''' <summary>
    ''' Creates tblItemLocQtyHistory when it is missing. Both vwMovementHistory and vwItemQty read
    ''' it, so it must exist before either view is recreated.
    ''' </summary>
    Private Sub tblItemLocQtyHistory()
        Dim Str As String
        ' Qty, QtyBefore and QtyAfter are float, an approximate type. A fractional quantity such
        ' as 0.1 is not held exactly, so an equality test on these columns can miss a value that
        ' looks equal. ItemCode is the key that vwItemQty joins to tblItems. TransType holds at
        ' most 20 characters and Customer at most 50. ID is generated from 1 upward.
        Str = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblItemLocQtyHistory]') AND type in (N'U')) " +
            "BEGIN " +
                        "CREATE TABLE [dbo].[tblItemLocQtyHistory](" +
                                      "[ID] [int] IDENTITY(1,1) NOT NULL," +
                                      "[ItemCode] [varchar](50) NULL," +
                                      "[Location] [int] NULL," +
                                      "[Qty] [float] NULL," +
                                      "[QtyBefore] [float] NULL," +
                                      "[QtyAfter] [float] NULL," +
                                      "[ReceivedDate] [datetime] NULL," +
                                      "[TransType] [varchar](20) NULL," +
                                      "[UserID] [int] NULL," +
                                      "[Customer] [varchar](50) NULL" +
                        ") ON [PRIMARY] " +
            "End"
        ' The guarded statement is passed to ExecuteSQLStmt, as the print table's is, while
        ' tblProductOrder, tblItemType and tblClient go through CreateTable.
        ExecuteSQLStmt(Str)

    End Sub
End Class

Imports System.Data.SqlClient
Imports Microsoft.ReportingServices.RdlExpressions.ExpressionHostObjectModel
Imports Microsoft.Office.Interop
Imports System.Math
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds every missing report-card column to tblReportMerge. Each column gets its own existence
    ''' check, so the method can run on every upgrade, or again after a partial run, and only the
    ''' missing columns are added. Every column is added as NULL with no default, which SQL Server
    ''' allows on a table that already holds rows; a NOT NULL column without a default would fail
    ''' there.
    ''' </summary>
    Public Sub AltertblReportMerge()
        ' sqlQuery is reused for every statement in this method. Each assignment replaces the
        ' whole text, so each call sends only the statement built just before it. If a call were
        ' moved above its assignment, it would resend the previous column's statement. That
        ' statement's guard would skip it, and the intended column would never be added.
        Dim sqlQuery As String ' declaration of variables with the type STRING
        ' The column name is matched through sys.columns under the database collation. The table
        ' name is unqualified, so Object_ID resolves it in the connection's default schema. If the
        ' table is not found, Object_ID gives NULL, the check finds nothing, and the ALTER fails
        ' instead of being skipped.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
                " WHERE(Name = N'Position') and Object_ID = Object_ID(N'tblReportMerge')) " & _
                "BEGIN " & _
                " ALTER TABLE tblReportMerge ADD Position Varchar(50) NULL " & _
                " End"


        ' Each guarded statement is sent separately, so a column added here stays even if a later
        ' statement fails.
        Call ExecuteSQLStmt(sqlQuery)

        ' AverageScore is text, not a number, so any SQL sort or comparison on it is by
        ' characters: '9' sorts after '10'.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
                " WHERE(Name = N'AverageScore') and Object_ID = Object_ID(N'tblReportMerge')) " & _
                "BEGIN " & _
                " ALTER TABLE tblReportMerge ADD AverageScore Varchar(50) NULL " & _
                " End"

        ' On a first run, sys.columns has no AverageScore row for the table, so NOT EXISTS is true
        ' and the ALTER adds the column with NULL in every existing row. On a second run the check
        ' finds one row, the BEGIN...End block is skipped, and nothing changes.
        Call ExecuteSQLStmt(sqlQuery)

        ' Each subject set here has seven columns with the same suffix: SubjectName,
        ' Totalclassscorepercentage, endoftermscorepercentage, overalltotalpercentage, Grade,
        ' remark and positions. A new set must follow the same names and Varchar(50) types as the
        ' sets below.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName10') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName10 Varchar(50) NULL " & _
               " End"


        ' The column name appears twice in each statement, once in the check and once in the
        ' ALTER, and both must be edited together. Suppose the check said N'SubjectName10' but the
        ' ALTER added SubjectNam10. Every rerun would then find no SubjectName10, try the ALTER
        ' again and fail with a duplicate column error.
        Call ExecuteSQLStmt(sqlQuery)

        ' Percentages are stored as Varchar(50), so code that reads them has to convert them
        ' before doing arithmetic. A text comparison ranks '100' below '95'.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage10') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage10 Varchar(50) NULL " & _
        " End"

        ' Rows that existed before this column was added hold NULL here, and SqlClient returns
        ' that as DBNull.Value. Code that reads the column must test for DBNull before converting
        ' the text to a number.
        Call ExecuteSQLStmt(sqlQuery)

        ' The joined pieces rely on their leading and trailing spaces to keep tokens apart.
        ' Without the space after BEGIN the batch would read BEGINALTER and fail to parse, so new
        ' pieces must keep the same spacing.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage10') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage10 Varchar(50) NULL " & _
        " End"

        ' The lowercase first letter of endoftermscorepercentage10 matters under a case-sensitive
        ' database collation. There, a check written with other capitals would find no row, and
        ' the ALTER would add a second column whose name differs only in case.
        Call ExecuteSQLStmt(sqlQuery)

        ' The N prefix makes each name literal Unicode, the same kind of type as the sysname
        ' values in sys.columns.name that it is compared with.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage10') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage10 Varchar(50) NULL " & _
       " End"

        ' Under SQL Server's default ANSI_WARNINGS setting, an insert or update that puts more
        ' than 50 characters into any of these Varchar(50) columns fails with a truncation error
        ' instead of storing a shortened value.
        Call ExecuteSQLStmt(sqlQuery)

        ' Grade10 is added with no CHECK constraint, so any text up to 50 characters is accepted;
        ' the database itself does not limit it to a set of grade letters.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade10') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade10 Varchar(50) NULL " & _
           " End"

        ' Call is optional in Visual Basic, so writing ExecuteSQLStmt(sqlQuery) alone would behave
        ' the same.
        Call ExecuteSQLStmt(sqlQuery)

        ' T-SQL keywords are not case-sensitive, so the mixed-case BEGIN and End in these strings
        ' open and close the block just as BEGIN and END would.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark10') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark10 Varchar(50) NULL " & _
           " End"
        ' The IF governs only the BEGIN...End block that follows it, so the ALTER is the only
        ' statement made conditional by each check.
        Call ExecuteSQLStmt(sqlQuery)

        ' positions10 is text, unlike the whole-class classposition added next as int, so the two
        ' must not be compared or joined without conversion.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions10') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions10 Varchar(50) NULL " & _
         " End"

        ' ALTER TABLE ADD places each new column after the existing ones. On a table that gets
        ' every column in one run, the columns follow the order of these calls; a table that
        ' already had some of them gets the rest in a different order. Code that reads
        ' tblReportMerge should therefore go by column name, not by ordinal position.
        Call ExecuteSQLStmt(sqlQuery)

        ' classposition is the only int column this method adds. Values written to it must be
        ' whole numbers or NULL; text such as '1st' is rejected.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
    " WHERE(Name = N'classposition') " & _
    " and Object_ID = Object_ID(N'tblReportMerge')) " & _
    "BEGIN " & _
    " ALTER TABLE tblReportMerge ADD classposition int NULL " & _
    " End"
        ' An int column holds whole numbers from -2,147,483,648 to 2,147,483,647. A value such as
        ' '3rd' fits positions10 as text, but classposition accepts only 3.
        Call ExecuteSQLStmt(sqlQuery)

        ' Subject set 11 repeats the seven-column pattern of set 10 with suffix 11.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName11') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName11 Varchar(50) NULL " & _
               " End"

        ' Trace of a partial run: if an earlier run stopped right after SubjectName11 was added,
        ' the next run finds SubjectName11 and skips it. It then adds Totalclassscorepercentage11
        ' and the columns after it.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage11') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage11 Varchar(50) NULL " & _
        " End"

        ' Only the digit suffix changes from set to set, so a copied block needs the suffix
        ' changed in both places. If the check said Grade12 while the ALTER still said Grade11,
        ' the check would find nothing and the ALTER would fail because Grade11 already exists.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage11') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage11 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        ' Because percentages are stored as text, '75' and '75.0' are different strings. They
        ' compare unequal in SQL even though they mean the same number.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage11') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage11 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade11') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade11 Varchar(50) NULL " & _
           " End"

        ' Grade values compared in SQL follow the database collation; under a case-insensitive
        ' collation 'a' and 'A' compare equal.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark11') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark11 Varchar(50) NULL " & _
           " End"
        ' An empty string and NULL are different values in these columns. A row whose remark was
        ' set to '' is not matched by IS NULL.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions11') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions11 Varchar(50) NULL " & _
         " End"

        Call ExecuteSQLStmt(sqlQuery)

        ' Subject set 12 follows the same seven-column pattern.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName12') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName12 Varchar(50) NULL " & _
               " End"
        Call ExecuteSQLStmt(sqlQuery)
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage12') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage12 Varchar(50) NULL " & _
        " End"

        ' Adding a nullable column with no default changes only the table's metadata in SQL
        ' Server, so these statements do not rewrite the rows already stored.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage12') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage12 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage12') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage12 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade12') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade12 Varchar(50) NULL " & _
           " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark12') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark12 Varchar(50) NULL " & _
           " End"
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions12') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions12 Varchar(50) NULL " & _
         " End"

        ' Each statement queries sys.columns afresh, so the method runs 65 separate checks in all.
        ' On a database that already has every column, each check finds its row and the method
        ' changes nothing.
        Call ExecuteSQLStmt(sqlQuery)

        ' Subject set 13 follows the same seven-column pattern.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName13') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName13 Varchar(50) NULL " & _
               " End"
        Call ExecuteSQLStmt(sqlQuery)
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage13') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage13 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage13') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage13 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage13') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage13 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade13') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade13 Varchar(50) NULL " & _
           " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark13') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark13 Varchar(50) NULL " & _
           " End"
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions13') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions13 Varchar(50) NULL " & _
         " End"

        ' The set numbers exist only in the column names, since SQL has no array of columns. Code
        ' that walks through subjects has to build names such as "Grade" & n as strings and use
        ' only suffixes whose columns exist.
        Call ExecuteSQLStmt(sqlQuery)

        ' Subject set 14 follows the same seven-column pattern.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName14') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName14 Varchar(50) NULL " & _
               " End"
        Call ExecuteSQLStmt(sqlQuery)
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage14') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage14 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage14') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage14 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage14') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage14 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade14') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade14 Varchar(50) NULL " & _
           " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark14') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark14 Varchar(50) NULL " & _
           " End"
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions14') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions14 Varchar(50) NULL " & _
         " End"

        ' Set 14 ends here; the remaining subject columns all carry the suffix 15.
        Call ExecuteSQLStmt(sqlQuery)

        ' Subject set 15 is the last set this method adds; the numbered subject columns here run
        ' from 10 to 15 only.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
               " WHERE(Name = N'SubjectName15') and Object_ID = Object_ID(N'tblReportMerge')) " & _
               "BEGIN " & _
               " ALTER TABLE tblReportMerge ADD SubjectName15 Varchar(50) NULL " & _
               " End"
        Call ExecuteSQLStmt(sqlQuery)
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'Totalclassscorepercentage15') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD Totalclassscorepercentage15 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'endoftermscorepercentage15') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD endoftermscorepercentage15 Varchar(50) NULL " & _
        " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'overalltotalpercentage15') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD overalltotalpercentage15 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'Grade15') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD Grade15 Varchar(50) NULL " & _
           " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
           " WHERE(Name = N'remark15') " & _
           " and Object_ID = Object_ID(N'tblReportMerge')) " & _
           "BEGIN " & _
           " ALTER TABLE tblReportMerge ADD remark15 Varchar(50) NULL " & _
           " End"
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'positions15') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD positions15 Varchar(50) NULL " & _
         " End"

        ' The guard tests the name only, not the type or length. If a column called positions15
        ' already exists with another type, the check finds it and this statement leaves that
        ' column unchanged.
        Call ExecuteSQLStmt(sqlQuery)

        ' Pix holds raw bytes as Varbinary(Max), which allows up to 2 GB per row. It is nullable,
        ' so rows without a photo need no placeholder.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
         " WHERE(Name = N'Pix') " & _
         " and Object_ID = Object_ID(N'tblReportMerge')) " & _
         "BEGIN " & _
         " ALTER TABLE tblReportMerge ADD Pix Varbinary(Max) NULL " & _
         " End"

        ' SqlClient returns a Varbinary(Max) value as a Byte array, and as DBNull.Value for a row
        ' that has none.
        Call ExecuteSQLStmt(sqlQuery)

        ' noonroll1 to noonroll15 are fifteen separate numbered text columns added one by one.
        ' Each has its own check, so a database that already has some of them only gets the rest.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll1') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll1 Varchar(50) NULL " & _
       " End"

        ' On a database that already had noonroll1 to noonroll5, the first five checks each find
        ' their row. Only noonroll6 onward are added.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll2') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll2 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll3') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll3 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll4') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll4 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll5') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll5 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll6') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll6 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll7') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll7 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll8') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll8 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll9') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll9 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll10') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll10 Varchar(50) NULL " & _
       " End"

        ' The noonroll names sort as text, so in an alphabetical list of columns noonroll10 comes
        ' before noonroll2.
        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll11') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll11 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll12') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll12 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll13') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll13 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll14') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll14 Varchar(50) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'noonroll15') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD noonroll15 Varchar(50) NULL " & _
       " End"

        ' Once this call succeeds, all fifteen noonroll columns exist, whether they were added now
        ' or found by their checks.
        Call ExecuteSQLStmt(sqlQuery)

        ' attitude and housemaster are the only Varchar(4000) columns, for longer free text. A
        ' value over 4000 characters will not fit. Being non-Unicode varchar, they may lose
        ' characters outside the database code page.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'attitude') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD attitude Varchar(4000) NULL " & _
       " End"

        ' varchar stores only the characters actually written, so a short attitude value takes
        ' little space even though the column allows up to 4000.
        Call ExecuteSQLStmt(sqlQuery)

        ' Same 4000-character, non-Unicode limit as attitude.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'housemaster') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD housemaster Varchar(4000) NULL " & _
       " End"

        Call ExecuteSQLStmt(sqlQuery)

        ' house and programme go back to Varchar(50), so names longer than 50 characters will not
        ' fit.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
        " WHERE(Name = N'house') " & _
        " and Object_ID = Object_ID(N'tblReportMerge')) " & _
        "BEGIN " & _
        " ALTER TABLE tblReportMerge ADD house Varchar(50) NULL " & _
        " End"

        ' house is checked and added on its own, so a database that already has house but lacks
        ' programme gets only programme.
        Call ExecuteSQLStmt(sqlQuery)

        ' programme is the last column added; any new column belongs after it as another guarded
        ' statement of the same form, so reruns stay harmless.
        sqlQuery = "IF NOT EXISTS(select * from sys.columns " & _
       " WHERE(Name = N'programme') " & _
       " and Object_ID = Object_ID(N'tblReportMerge')) " & _
       "BEGIN " & _
       " ALTER TABLE tblReportMerge ADD programme Varchar(50) NULL " & _
       " End"

        ' Once every statement in this method has succeeded, all 65 columns named here exist, and
        ' running the method again changes nothing.
        Call ExecuteSQLStmt(sqlQuery)
    End Sub
End Class

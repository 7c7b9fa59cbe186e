' Brings an existing SQL Server school database up to date by creating a view and adding,
' dropping, renaming or retyping columns on student, assessment, attendance, fee, conduct and
' billing tables. Except for CreateTable and CreateView, every statement carries a sys.columns
' check, so running the Alter methods again leaves the schema unchanged. Each change goes as its
' own batch to ExecuteSQLStmt. CreateTable instead runs its statement directly on the shared conn.
' Nothing here sets the order of the methods, but the tables they name must already exist.
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.ComponentModel
Partial Public Class frmUpdateDB
    Inherits Form

    ''' <summary>
    ''' Runs any non-query statement the caller passes, not only CREATE TABLE, on the shared conn.
    ''' The connection is closed first because SqlConnection does not accept a new ConnectionString
    ''' while it is open. The connection stays open when the method returns.
    ''' </summary>
    Public Sub CreateTable(sql As String)
        If conn.State = ConnectionState.Open Then conn.Close()
        conn.ConnectionString = connectionString
        conn.Open()
        cmd = New SqlCommand(sql, conn)
        ' Only a SqlException raised by the statement itself is caught and shown in a message box.
        ' A failure in Open above, or any other exception type, goes to the caller.
        Try
            cmd.ExecuteNonQuery()
        Catch ex As SqlException
            MessageBox.Show(ex.Message.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Creates VW_studentsubject, which has one row per studentsubject entry. Each row joins the
    ''' entry to its student (student_id = student_ID) and its subject (subject = subjectID).
    ''' Because both joins are inner joins, an entry whose student or subject row is missing is left
    ''' out.
    ''' </summary>
    Public Sub CreateView()
        ' This assigns the shared sql member, not a local variable. Unlike the column changes
        ' below, the statement has no existence check, so once the view exists a second run gets
        ' SQL Server's "already exists" error.
        sql = "CREATE VIEW [dbo].[VW_studentsubject] AS SELECT dbo.studentsubject.student_id, dbo.Student.firstname,dbo.Student.middlenames, dbo.Student.lastname, dbo.Student.educationlevel, dbo.subject.subjectname,dbo.studentsubject.subject, dbo.Student.class, dbo.subject.category FROM dbo.studentsubject INNER JOIN dbo.Student ON dbo.studentsubject.student_id = dbo.Student.student_ID INNER JOIN dbo.subject ON dbo.studentsubject.subject = dbo.subject.subjectID"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Adds EnteredBy, SubjectType, AverageScore, Programme and House to both ContinuousAssessment
    ''' and CAPastStudents, with matching types on each table. It also adds classposition to the
    ''' first table and Fullname and Program to the second. The local sql hides the shared member
    ''' that CreateView writes.
    ''' </summary>
    Public Sub AlterContinuousAssessment()
        Dim sql As String
        ' The ALTER runs only when no column with this name belongs to the table. If the table
        ' itself is missing, Object_ID returns NULL, so the NOT EXISTS is true and the ALTER then
        ' fails on the unknown table. Rows already in the table get NULL in the new column.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'EnteredBy') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD EnteredBy Varchar(100) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'SubjectType') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD SubjectType Varchar(20) NULL  End"
        ExecuteSQLStmt(sql)

        ' decimal(18,2) keeps two places after the point and up to sixteen before it. For example,
        ' 72.456 is stored as 72.46.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'AverageScore') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD AverageScore decimal(18,2)  NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'Programme') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD Programme varchar(50) NULL  End"
        ExecuteSQLStmt(sql)


        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'House') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD House varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        ' Here the position is a whole number. tblConduct gets a decimal ClassPosition further
        ' down.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'classposition') and Object_ID = Object_ID(N'ContinuousAssessment')) " & _
              "BEGIN  ALTER TABLE ContinuousAssessment " & _
              "ADD classposition int NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'EnteredBy') and Object_ID = Object_ID(N'CAPastStudents')) " & _
              "BEGIN  ALTER TABLE CAPastStudents " & _
              "ADD EnteredBy Varchar(100) NULL  End"
        ExecuteSQLStmt(sql)
        ' This single name column takes the place of the FirstName, MiddleNames and LastName
        ' columns that AlterCAPastStudent drops.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
             "WHERE(Name = N'Fullname') and Object_ID = Object_ID(N'CAPastStudents')) " & _
             "BEGIN  ALTER TABLE CAPastStudents " & _
             "ADD Fullname Varchar(100) NULL  End"
        ExecuteSQLStmt(sql)
        ' Program (int) and Programme (varchar(50)) are separate columns, and this table ends up
        ' with both.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
            "WHERE(Name = N'Program') and Object_ID = Object_ID(N'CAPastStudents')) " & _
            "BEGIN  ALTER TABLE CAPastStudents " & _
            "ADD Program int NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
             "WHERE(Name = N'AverageScore') and Object_ID = Object_ID(N'CAPastStudents')) " & _
             "BEGIN  ALTER TABLE CAPastStudents " & _
             "ADD AverageScore decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'SubjectType') and Object_ID = Object_ID(N'CAPastStudents')) " & _
              "BEGIN  ALTER TABLE CAPastStudents " & _
              "ADD SubjectType Varchar(20) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
                 "WHERE(Name = N'Programme') and Object_ID = Object_ID(N'CAPastStudents')) " & _
                 "BEGIN  ALTER TABLE CAPastStudents " & _
                 "ADD Programme varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
           "WHERE(Name = N'House') and Object_ID = Object_ID(N'CAPastStudents')) " & _
           "BEGIN  ALTER TABLE CAPastStudents " & _
           "ADD House varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

    End Sub
    ''' <summary>
    ''' The guards here are reversed: a column is dropped only if it is still present, so repeat
    ''' runs do nothing. A drop deletes that column's data for every row, and SQL Server refuses it
    ''' while a constraint or index depends on the column.
    ''' </summary>
    Public Sub AlterCAPastStudent()
        Dim sql As String
        ' The check uses 'Firstname' but the drop uses FirstName. The two refer to the same column
        ' only under a case-insensitive collation, which is SQL Server's default.
        sql = "IF EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'Firstname') and Object_ID = Object_ID(N'CAPastStudents')) " & _
              "BEGIN  ALTER TABLE CAPastStudents " & _
              "DROP COLUMN FirstName  End"
        ExecuteSQLStmt(sql)

        sql = "IF EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'MiddleNames') and Object_ID = Object_ID(N'CAPastStudents')) " & _
        "BEGIN  ALTER TABLE CAPastStudents " & _
        "DROP COLUMN MiddleNames  End"
        ExecuteSQLStmt(sql)

        sql = "IF EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'LastName') and Object_ID = Object_ID(N'CAPastStudents')) " & _
        "BEGIN  ALTER TABLE CAPastStudents " & _
        "DROP COLUMN LastName  End"
        ExecuteSQLStmt(sql)
    End Sub
    ''' <summary>
    ''' Besides the image column, this also adds ResidentialArea as an int, the same as
    ''' AlterOldStudents does for OldStudents.
    ''' </summary>
    Public Sub AlterStudentImage()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
           "WHERE(Name = N'ResidentialArea') and Object_ID = Object_ID(N'Student')) " & _
           "BEGIN  ALTER TABLE Student " & _
           "ADD ResidentialArea int NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'image') and Object_ID = Object_ID(N'Student')) " & _
              "BEGIN  ALTER TABLE Student " & _
              "ADD image Varbinary(max) NULL  End"
        ExecuteSQLStmt(sql)
        ' This runs whether or not the column was just added. A freshly added column is already
        ' varbinary(max), but an older image column of another type is converted, and the
        ' conversion fails if its stored values cannot be cast.
        sql = "IF EXISTS(select * from sys.columns  " & _
                 "WHERE(Name = N'image') and Object_ID = Object_ID(N'Student')) " & _
                 "BEGIN  ALTER TABLE Student " & _
                 "ALTER COLUMN image Varbinary(max) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Adds the nullable int OutOf to Attendance, guarded in the same way as the other column
    ''' additions.
    ''' </summary>
    Public Sub AlterAttendance()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
              "WHERE(Name = N'OutOf') and Object_ID = Object_ID(N'Attendance')) " & _
              "BEGIN  ALTER TABLE Attendance " & _
              "ADD OutOf Int NULL  End"
        ExecuteSQLStmt(sql)

    End Sub

    Public Sub AlterReceiptDescription()
        Dim sql As String
        ' The guard tests the new name, so the rename happens at most once. If neither Description
        ' nor DescriptionText exists, sp_rename raises an error. The 'Column' argument tells
        ' sp_rename that the first name is a table.column pair.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
            "WHERE(Name = N'DescriptionText') and Object_ID = Object_ID(N'ReceiptDescription')) " & _
            "BEGIN  " & _
            "EXEC SP_RENAME 'ReceiptDescription.Description','DescriptionText','Column' " & _
            "End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Adds WeekID (int) and Balance (decimal(18,2)) to tblFeedingFee. Both are nullable and are
    ''' skipped if already present.
    ''' </summary>
    Public Sub AltertblFeedingFee()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'WeekID') and Object_ID = Object_ID(N'tblFeedingFee')) " & _
          "BEGIN  ALTER TABLE tblFeedingFee " & _
          "ADD WeekID int NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Balance') and Object_ID = Object_ID(N'tblFeedingFee')) " & _
          "BEGIN  ALTER TABLE tblFeedingFee " & _
          "ADD Balance decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    Public Sub AltertblConduct()
        Dim sql As String
        ' No NULL keyword is given here, so whether the column accepts nulls depends on the
        ' session's ANSI null default setting rather than on this statement.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'TotalAverage') and Object_ID = Object_ID(N'tblConduct')) " & _
          "BEGIN  ALTER TABLE tblConduct " & _
          "ADD TotalAverage decimal(18,2)  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'ClassPosition') and Object_ID = Object_ID(N'tblConduct')) " & _
        "BEGIN  ALTER TABLE tblConduct " & _
        "ADD ClassPosition decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)
        ' varchar(4000) holds up to 4000 single-byte characters. The attitude column below has the
        ' same limit.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'housemaster') and Object_ID = Object_ID(N'tblConduct')) " & _
        "BEGIN  ALTER TABLE tblConduct " & _
        "ADD housemaster varchar(4000) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'attitude') and Object_ID = Object_ID(N'tblConduct')) " & _
        "BEGIN  ALTER TABLE tblConduct " & _
        "ADD attitude varchar(4000) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Adds ResidentialArea, renames StudentID to Student_ID, and changes the type of three
    ''' existing columns to Datetime or Text, each allowing NULL.
    ''' </summary>
    Public Sub AlterOldStudents()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'ResidentialArea') and Object_ID = Object_ID(N'OldStudents')) " & _
          "BEGIN  ALTER TABLE OldStudents " & _
          "ADD ResidentialArea int NULL  End"
        ExecuteSQLStmt(sql)

        ' Like the ReceiptDescription rename, this is guarded on the target name. It errors if the
        ' table has neither StudentID nor Student_ID.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
        "WHERE(Name = N'Student_ID') and Object_ID = Object_ID(N'OldStudents')) " & _
        "BEGIN  " & _
        "EXEC SP_RENAME 'OldStudents.StudentID','Student_ID','Column' " & _
        "End"
        ExecuteSQLStmt(sql)

        ' Existing values are converted in place. If any stored value cannot become a Datetime,
        ' the whole ALTER fails and the column keeps its old type.
        sql = "IF EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'datebirth') and Object_ID = Object_ID(N'OldStudents')) " & _
          "BEGIN  ALTER TABLE OldStudents " & _
          "ALTER COLUMN datebirth Datetime NULL  End"
        ExecuteSQLStmt(sql)

        ' The name being checked ends with a space. SQL Server ignores trailing spaces when it
        ' compares strings with =, so the check still finds postaladdress.
        sql = "IF EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'postaladdress ') and Object_ID = Object_ID(N'OldStudents')) " & _
         "BEGIN  ALTER TABLE OldStudents " & _
         "ALTER COLUMN postaladdress Text NULL  End"
        ExecuteSQLStmt(sql)
        sql = "IF EXISTS(select * from sys.columns  " & _
           "WHERE(Name = N'physicalAddress') and Object_ID = Object_ID(N'OldStudents')) " & _
           "BEGIN  ALTER TABLE OldStudents " & _
           "ALTER COLUMN physicalAddress Text NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    Public Sub AlterTotalAttendance()
        Dim sql As String
        ' Adds Term (up to 20 characters) and AcademicYear (up to 9 characters) to
        ' tblTotalAttendance so its totals can be tied to a term and a year.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Term') " & _
          " and Object_ID = Object_ID(N'tblTotalAttendance')) " & _
          "BEGIN  ALTER TABLE tblTotalAttendance " & _
          "ADD Term Varchar(20) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'AcademicYear') " & _
         " and Object_ID = Object_ID(N'tblTotalAttendance')) " & _
         "BEGIN  ALTER TABLE tblTotalAttendance " & _
         "ADD AcademicYear Varchar(9) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub

    ''' <summary>
    ''' Adds labels Credit1 through Credit8 as varchar(50) and amounts Credit1Amount through
    ''' Credit7Amount as decimal(18,2). It also adds an arrear credit label and amount, plus a
    ''' binary Pix column.
    ''' </summary>
    Public Sub AltertblBillsMerge()
        Dim sql As String
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Credit1') " & _
          "and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD Credit1 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Credit2') " & _
          " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD Credit2 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit3') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit3 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit4') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit4 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit5') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit5 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit6') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit6 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit7') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit7 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Credit8') " & _
          " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD Credit8 Varchar(50) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Credit1Amount') " & _
          " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD Credit1Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'Credit2Amount') " & _
          " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD Credit2Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit3Amount') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit3Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit4Amount') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit4Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit5Amount') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit5Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit6Amount') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit6Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Credit7Amount') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Credit7Amount Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)
        ' The label column holds at most six characters. SQL Server rejects a longer value with a
        ' truncation error rather than cutting it short.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
          "WHERE(Name = N'ArrearCredit') " & _
          " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
          "BEGIN  ALTER TABLE tblBillsMerge " & _
          "ADD ArrearCredit Varchar(6) NULL  End"
        ExecuteSQLStmt(sql)

        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'ArrearCreditAmt') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD ArrearCreditAmt Decimal(18,2) NULL  End"
        ExecuteSQLStmt(sql)

        ' varbinary(max) holds binary data of any length up to SQL Server's 2 GB limit, the same
        ' type used for Student.image.
        sql = "IF NOT EXISTS(select * from sys.columns  " & _
         "WHERE(Name = N'Pix') " & _
         " and Object_ID = Object_ID(N'tblBillsMerge')) " & _
         "BEGIN  ALTER TABLE tblBillsMerge " & _
         "ADD Pix Varbinary(Max) NULL  End"
        ExecuteSQLStmt(sql)
    End Sub
End Class

' Brings the database schema for feeding and transport fee records up to date by sending DDL
' statements through ExecuteSQLStmt. Each statement checks the SQL Server catalog first, so the
' methods can be rerun against a database in any state. The feeding-bill view is always dropped
' and rebuilt, while the transport column additions and the feeding-payments table creation are
' skipped when the object already exists. The methods share no state and can run in any order,
' provided the tables they read or alter already exist.
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    Public Sub vwTotalStudentFeedingbill()

        Dim sSQL As String


        ' Dropping first lets the CREATE below run on every upgrade. CREATE VIEW fails if the view
        ' exists, and SQL Server requires it to be the only statement in its batch, so the drop
        ' and the create are sent as separate calls.
        sSQL = " IF  EXISTS (SELECT * FROM sys.views WHERE object_id = OBJECT_ID(N'[dbo].[vwTotalStudentFeedingbill]')) DROP VIEW [dbo].[vwTotalStudentFeedingbill]"
        Call ExecuteSQLStmt(sSQL)

        ' TotalBill is just Col1 under another name, so the view exposes Col1 twice. The inner
        ' joins leave out any bill whose student, or whose student's class row, cannot be found.
        sSQL = "CREATE VIEW [dbo].[vwTotalStudentFeedingbill] AS SELECT  Col1  AS TotalBill,tblStudentFeedingBill.Term, tblStudentFeedingBill.AcademicYear, 
                  tblStudentFeedingBill.StudentID, Student.firstname, Student.middlenames, 
				  Student.lastname, class.classname, tblStudentFeedingBill.ID, class.classID, 
				  tblStudentFeedingBill.ColName1, tblStudentFeedingBill.Col1, 
                  tblStudentFeedingBill.BillDate, tblStudentFeedingBill.AmountPaid
                  FROM     tblStudentFeedingBill INNER JOIN
                  Student ON tblStudentFeedingBill.StudentID = Student.student_ID INNER JOIN
                  class ON Student.class = class.classID"

        Call ExecuteSQLStmt(sSQL)

    End Sub


    Public Sub AltertblTransportfeesPaid()

        Dim sSQL As String

        ' Each check looks the column up by name on this table and skips the ALTER when it is
        ' already there, so reruns add nothing. The new columns are nullable, so existing rows
        ' simply get NULL.
        sSQL = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Bus') and Object_ID = Object_ID(N'tblTransportfeesPaid')) BEGIN  ALTER TABLE tblTransportfeesPaid ADD Bus INT NULL  End"
        ExecuteSQLStmt(sSQL)

        sSQL = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'TotalBill')  and Object_ID = Object_ID(N'tblTransportfeesPaid')) BEGIN  ALTER TABLE tblTransportfeesPaid ADD TotalBill decimal(18,2) NULL  End"
        ExecuteSQLStmt(sSQL)

        sSQL = "IF NOT EXISTS(select * from sys.columns  WHERE(Name = N'Classname')  and Object_ID = Object_ID(N'tblTransportfeesPaid')) BEGIN  ALTER TABLE tblTransportfeesPaid ADD Classname varchar(50) NULL  End"
        ExecuteSQLStmt(sSQL)

    End Sub

    Private Sub tblFeedingFeesPaid()
        Dim sSQL As String

        '******************CREATE Feeding fees paid Table***********

        sSQL = "IF NOT EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[tblFeedingFeesPaid]') AND type in (N'U')) " &
               "BEGIN " &
               "CREATE TABLE [dbo].[tblFeedingFeesPaid](" &
                   "[itemname] [varchar](150) NULL," &
                   "[unitprice] [Decimal](18, 2) NULL," &
                   "[totalprice] [varchar](150) NULL," &
                   "[PaymentDate] [DateTime] NULL," &
                   "[StudentID] [varchar](50) NULL," &
                   "[ReceiptNo] [varchar](50) NULL," &
                   "[paymenttype] [varchar](50) NULL," &
                   "[receivedfrom] [varchar](50) NULL," &
                   "[classname] [varchar](50) NULL," &
                   "[ReceivedBy] [varchar](50) NULL," &
                   "[ID] [BigInt] IDENTITY(1, 1) Not NULL," &
                   "[TotalBill] [Decimal](18, 2) NULL" &
               ") On [PRIMARY] " &
               " End"

        ' ID is an identity column starting at 1, so inserts must not supply it.
        ExecuteSQLStmt(sSQL)
    End Sub

End Class

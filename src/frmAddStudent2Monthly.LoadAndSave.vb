' Saves a new student's father, mother, guardian, optional other-info and optional medical rows in
' one database transaction, and fills the form's lookup combos when it loads. On load, the form is
' cleared and student details are fetched before three lookup tables fill the specify, medical and
' title combos. ArrayCount sizes the shared StudentArray, StudentFeeArray and StudentBillArray
' from a student count. GetTotalBill reads column 4 of StudentArray and writes StudentBillArray,
' so it depends on those arrays already being sized and filled. Each method logs errors, emails
' the message and stack trace, and does not rethrow. Option Compare Text makes the string
' comparisons below case-insensitive, so a sex value of "m" matches "M".
Option Compare Text

Imports System.Web
Partial Public Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every insert ran and TransactionCommit was reached. Any exception
    ''' skips the remaining inserts, restores the cursor, calls TransactionRollback, logs and emails
    ''' the error, and returns False.
    ''' </summary>
    Private Function SaveFormData() As Boolean
        Dim Ssql As String

        Try


            ' The transaction is opened before any insert, so the rollback in the catch block
            ' covers every statement that follows.
            TransactionBegin()

            Me.Cursor = Cursors.WaitCursor
            ' Each field goes through DBCombo, DBText or DBNum before being joined into the SQL
            ' text. The father, mother and guardian rows all carry the same CurrentParentID, which
            ' links them to one parent record.
            Ssql = "INSERT INTO tblFather (f_title,fatherfirstname,fatherlastname,f_occupation,f_religion,f_education,f_physicaladdress,f_postaladdress,F_CellPhone,f_emailaddress,stu_parentID) VALUES (" &
            DBCombo(cboFatherTitle) & "," & DBText(txtFatherFirstName.Text) & "," & DBText(txtFatherLastName.Text) & "," & DBText(txtFatherOccupation.Text) & "," & DBText(txtFatherReligion.Text) & "," & DBText(txtFatherEduLevel.Text) & "," & DBText(txtFatherResidentialAddress.Text) & "," & DBText(txtFatherPostalAddress.Text) & "," & DBText(txtFatherPhone.Text) & "," & DBText(txtFatherEmailAddress.Text) & "," & DBNum(CurrentParentID) & ")"
            ExecuteSQLReturn(Ssql)

            Ssql = "INSERT INTO tblMother (m_title,motherfirstname,motherlastname,m_occupation,m_religion,m_education,m_physicaladdress,m_postaladdress,m_cellphone,m_emailaddress,stu_parentID) VALUES (" & DBCombo(cboMotherTitle) & "," & DBText(txtMotherFirstName.Text) & "," & DBText(txtMotherLastName.Text) & "," & DBText(txtMotherOccupation.Text) & "," & DBText(txtMotherReligion.Text) & "," & DBText(txtMotherEduLevel.Text) & "," & DBText(txtMotherResidentialAddress.Text) & "," & DBText(txtMotherPostalAddress.Text) & "," & DBText(txtMotherPhone.Text) & "," & DBText(txtMotherEmailAddress.Text) & "," & DBNum(CurrentParentID) & ")"
            ExecuteSQLReturn(Ssql)


            Ssql = "INSERT INTO tblGuardian (G_title,G_firstname,G_lastname,G_occupation,G_religion,G_education,G_physicaladdress,G_postaddress,G_cellphone,G_emailaddress,G_relationship,stu_parentID) VALUES (" &
         DBCombo(cboGuardianTitle) & "," & DBText(txtGuardianFirstName.Text) & "," & DBText(txtGuardianLastName.Text) & "," &
         DBText(txtGuardianOccupation.Text) & "," & DBText(txtGuardianReligion.Text) & "," & DBText(txtGuardianEduLevel.Text) & "," &
         DBText(txtGuardianResidentialAddress.Text) & "," & DBText(txtGuardainPostalAddress.Text) & "," &
         DBText(txtGuardianPhone.Text) & "," & DBText(txtGuardianEmailAddress.Text) & "," & DBText(txtGuardianRelationToStudent.Text) & "," & DBNum(CurrentParentID) & ")"
            ExecuteSQLReturn(Ssql)

            ' This parses as (txtSpecify1.Text = "") = False, so it is true only when the first
            ' text box is non-empty. Only that box decides: if it is blank, nothing from slots 2
            ' to 5 is saved either. The student_id is the AddStudent prefix label followed by
            ' CurrentStudentID; a prefix "S" with ID 42 gives "S42".
            If txtSpecify1.Text = "" = False Then
                Ssql = "INSERT INTO studentotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,student_id) VALUES (" & DBCombo(cboSpecify1) & "," & DBText(txtSpecify1.Text) & "," & DBCombo(cboSpecify2) & "," & DBText(txtSpecify2.Text) & "," & DBCombo(cboSpecify3) & "," & DBText(txtSpecify3.Text) & "," & DBCombo(cboSpecify4) & "," & DBText(txtSpecify4.Text) & "," & DBCombo(cboSpecify5) & "," & DBText(txtSpecify5.Text) & "," & DBText(AddStudent.lblPrefix.Text & CurrentStudentID) & ")"
                ExecuteSQLReturn(Ssql)
            End If

            ' Same gate as above: all twenty medical slots are written in one row, and only when
            ' txtmed1 has text. The row uses the same prefixed student_id as the other-info row.
            If txtmed1.Text = "" = False Then
                Ssql = "INSERT INTO medinfo (med1,info1,med2,info2,med3,info3,med4,info4,med5,info5,med6,info6,med7,info7,med8,info8,med9,info9,med10,info10,med11,info11,med12,info12,med13,info13,med14,info14,med15,info15,med16,info16,med17,info17,med18,info18,med19,info19,med20,info20,student_id) VALUES (" & DBCombo(cbomed1) &
                 "," & DBText(txtmed1.Text) & "," & DBCombo(cbomed2) & "," & DBText(txtmed2.Text) &
                 "," & DBCombo(cbomed3) & "," & DBText(txtmed3.Text) & "," & DBCombo(cbomed4) & "," & DBText(txtmed4.Text) & "," & DBCombo(cbomed5) & "," & DBText(txtmed5.Text) & "," & DBCombo(cbomed6) & "," & DBText(txtmed6.Text) & "," & DBCombo(cbomed7) & "," & DBText(txtmed7.Text) & "," & DBCombo(cbomed8) & "," & DBText(txtmed8.Text) & "," & DBCombo(cbomed9) & "," & DBText(txtmed9.Text) & "," & DBCombo(cbomed10) & "," & DBText(txtmed10.Text) & "," & DBCombo(cbomed11) & "," & DBText(txtmed11.Text) & "," & DBCombo(cbomed12) & "," & DBText(txtmed12.Text) & "," & DBCombo(cbomed13) & "," & DBText(txtmed13.Text) & "," & DBCombo(cbomed14) & "," & DBText(txtmed14.Text) & "," & DBCombo(cbomed15) & "," & DBText(txtmed15.Text) & "," & DBCombo(cbomed16) & "," & DBText(txtmed16.Text) & "," & DBCombo(cbomed17) & "," & DBText(txtmed17.Text) & "," & DBCombo(cbomed18) & "," & DBText(txtmed18.Text) & "," & DBCombo(cbomed19) & "," & DBText(txtmed19.Text) & "," & DBCombo(cbomed20) & "," & DBText(txtmed20.Text) & "," & DBText(AddStudent.lblPrefix.Text & CurrentStudentID) & ")"
                ExecuteSQLReturn(Ssql)
            End If

            ' Commit is reached only after all three parent inserts and any optional inserts
            ' succeed.
            TransactionCommit()
            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            TransactionRollback()
            ' The same message and stack trace go both to the error log and, through SendEmail,
            ' out by email.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MyMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MyMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' ClearFormContent and GetStudentDetail run before the combos are filled and outside the Try.
    ''' An exception from either of them is not caught by the handler below.
    ''' </summary>
    Private Sub AddStudent2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.BackColor = Theme

        ClearFormContent()
        GetStudentDetail()

        Try

            Dim sSQL As String = "SELECT id,otherinfo FROM other_stu_info ORDER BY otherinfo asc"
            Dim Reader As SqlClient.SqlDataReader = CreateReader(sSQL)
            With Reader

                ' Each reader row becomes a separate ListItemData for each of the five combos. All
                ' five therefore list the same entries in the same alphabetical order.
                Do While .Read()
                    cboSpecify1.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cboSpecify2.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cboSpecify3.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cboSpecify4.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cboSpecify5.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))

                Loop
            End With

            ' The reader is closed before the next CreateReader call, so only one reader is open
            ' at a time.
            Reader.Close()
            Reader = Nothing

            sSQL = "SELECT id,otherinfo FROM medicalinfo ORDER BY otherinfo asc"
            Reader = CreateReader(sSQL)

            With Reader

                ' Each medical lookup row is added to all twenty cbomed combos in alphabetical
                ' order.
                Do While .Read()
                    cbomed1.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed2.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed3.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed4.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed5.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed6.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed7.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed8.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed9.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed10.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed11.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed12.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed13.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed14.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed15.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed16.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed17.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed18.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed19.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))
                    cbomed20.Items.Add(New ListItemData(.Item("otherinfo"), .Item("ID")))

                Loop
            End With

            Reader.Close()
            Reader = Nothing

            sSQL = "SELECT id,title,sex FROM title ORDER BY title asc"
            Reader = CreateReader(sSQL)
            With Reader

                Do While .Read()
                    ' A title with sex "M" goes only to the father combo, "F" only to the mother
                    ' combo, and "MF" to both. The guardian combo receives every title whatever
                    ' its sex value.
                    If .Item("sex") = "M" Or .Item("sex") = "MF" Then
                        cboFatherTitle.Items.Add(New ListItemData(.Item("title"), .Item("ID")))
                    End If
                    If .Item("sex") = "F" Or .Item("sex") = "MF" Then
                        cboMotherTitle.Items.Add(New ListItemData(.Item("title"), .Item("ID")))
                    End If

                    cboGuardianTitle.Items.Add(New ListItemData(.Item("title"), .Item("ID")))
                Loop
            End With

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception
            ' If the lookups fail, the combos keep whatever rows were added before the error, and
            ' the form still opens.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MyMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MyMsg)
        End Try

    End Sub

    ''' <summary>
    ''' Counts only the students whose class, sex, residence type, nationality, house and student_ID
    ''' are all non-null. That count sets the first dimension of the three shared arrays.
    ''' </summary>
    Private Sub ArrayCount()
        Try
            Dim Reader As SqlClient.SqlDataReader
            Dim sSQL As String

            Dim intstudents As Short

            Me.Cursor = Cursors.WaitCursor

            sSQL = "SELECT Count(*) As IntCounter From Student WHERE (Class is not null) AND (Sex is not null) AND (ResidenceType is not null) AND  (Nationality is not null) AND (House is not null) AND (student_ID is not null)"

            Reader = CreateReader(sSQL)

            With Reader

                Do While .Read()
                    ' The count arrives as text and is converted implicitly to Short. A count
                    ' above 32767 would throw, jump to the catch block, and leave the arrays
                    ' unresized.
                    intstudents = .Item("IntCounter").ToString()
                Loop
            End With

            Reader.Close()
            Reader = Nothing

            ' ReDim takes upper bounds and does not preserve contents. With 10 students, every
            ' array gets rows 0 to 10; the second dimension runs 0 to 5, 0 to 35, or 0 to 1.
            ReDim StudentArray(intstudents, 5)
            ReDim StudentFeeArray(intstudents, 35)
            ReDim StudentBillArray(intstudents, 1)

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MyMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MyMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when tblStudentBill has a row for the student, the current month name and
    ''' CurrentAcademicYear. In month 3 the month is MonthName(3), such as "March" in an English
    ''' culture. A database error also returns False, so callers cannot tell an error apart from "no
    ''' bill".
    ''' </summary>
    Private Function GetBill(ByVal StudentID As String) As Boolean
        Dim sSQL As String
        Dim MyValue As Boolean

        Dim Reader As SqlClient.SqlDataReader = Nothing

        Try

            sSQL = "SELECT StudentID FROM tblStudentBill WHERE  StudentID=" & DBText(StudentID) & " AND BillMonth=" & DBText(MonthName(Today.Month)) & " AND AcademicYear=" & DBText(CurrentAcademicYear)
            Reader = CreateReader(sSQL)
            MyValue = Reader.HasRows

            Reader.Close()
            Reader = Nothing
            Return MyValue

        Catch ex As Exception
            ' The reader is closed only if CreateReader succeeded before the failure.
            If Reader Is Nothing = False Then
                Reader.Close()
                Reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MyMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MyMsg)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' For each student row, stores the summed TotalBill from vwTotalStudentBill and that row's
    ''' student ID into StudentBillArray.
    ''' </summary>
    Private Sub GetTotalBill()
        Dim sSQL As String
        Dim Reader As SqlClient.SqlDataReader = Nothing

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The loop stops at GetUpperBound(0) - 1. With the bound of 10 set by ArrayCount for
            ' 10 students, i runs 0 to 9, and row 10 is never visited.
            For i As Integer = 0 To StudentArray.GetUpperBound(0) - 1
                ' Rows whose column 4 equals Nothing get no query, and their StudentBillArray
                ' entries are left unchanged.
                If StudentArray(i, 4) <> Nothing Then

                    ' SUM returns a single row, so the loop below normally runs once per student.
                    sSQL = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & DBText(StudentArray(i, 4))

                    Reader = CreateReader(sSQL)

                    Do While Reader.Read()
                        Dim myValue = Reader.Item("TotalBill")
                        StudentBillArray(i, 0) = DBGetDecimal(myValue)
                        ' Column 1 repeats the student ID, so each bill row can be matched back to
                        ' StudentArray row i.
                        StudentBillArray(i, 1) = StudentArray(i, 4)
                    Loop

                    Reader.Close()
                    Reader = Nothing

                End If
            Next i

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' One failing query ends the whole loop. Rows processed before the failure keep their
            ' totals; later rows stay unchanged.
            Me.Cursor = Cursors.Default
            If Reader Is Nothing = False Then
                Reader.Close()
                Reader = Nothing
            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim MyMsg As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            SendEmail(MyMsg)
        End Try
    End Sub

End Class

' Loads the lookup lists for the student form's extra-info, medical and title combo boxes. It
' writes the father, mother, guardian, other-info and medical records for a new student, and
' computes and stores each student's fee total. SaveFormData links the parent rows through
' General.CurrentParentID and the info rows through the prefixed student ID, all inside one
' transaction. GetTotalBill fills StudentBillArray with a total and student ID per row of
' StudentArray, and UpdateBill writes those pairs to Totalbill and BillSetup, so fresh totals need
' GetTotalBill to run first. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True once every insert is committed and False after a rollback. Exceptions are
    ''' logged and emailed here, not passed to the caller, so the Boolean is the only failure
    ''' signal.
    ''' </summary>
    Private Function SaveFormData() As Boolean

        Try

            ' The transaction opens before the first insert so the rollback in the Catch can undo
            ' any rows already written when a later insert fails.
            General.TransactionBegin()

            Me.Cursor = Cursors.WaitCursor
            Dim SaveSQLQuery As String

            ' The father row takes its title from the combo via DBCombo and its text fields via
            ' DBText. It is tied to the family by General.CurrentParentID, which has to be set
            ' before saving.
            SaveSQLQuery = "INSERT INTO tblFather (f_title,fatherfirstname,fatherlastname,f_occupation,f_religion,f_education,f_physicaladdress,f_postaladdress,F_CellPhone,f_emailaddress,stu_parentID) VALUES (" & _
            General.DBCombo(cboFatherTitle) & "," & General.DBText(txtFatherFirstName.Text) & "," & _
            General.DBText(txtFatherLastName.Text) & "," & General.DBText(txtFatherOccupation.Text) & "," & _
            General.DBText(txtFatherReligion.Text) & "," & General.DBText(txtFatherEduLevel.Text) & "," & _
            General.DBText(txtFatherResidentialAddress.Text) & "," & General.DBText(txtFatherPostalAddress.Text) & "," & _
            General.DBText(txtFatherPhone.Text) & "," & _
            General.DBText(txtFatherEmailAddress.Text) & "," & _
            General.DBNum(General.CurrentParentID) & ")"

            General.ExecuteSQLReturn(SaveSQLQuery)

            ' The mother row has the same column layout and the same parent ID, so the father and
            ' mother rows share one family link.
            SaveSQLQuery = "INSERT INTO tblMother (m_title,motherfirstname,motherlastname,m_occupation,m_religion,m_education,m_physicaladdress,m_postaladdress,m_cellphone,m_emailaddress,stu_parentID) VALUES (" & _
            General.DBCombo(cboMotherTitle) & "," & General.DBText(txtMotherFirstName.Text) & "," & _
            General.DBText(txtMotherLastName.Text) & "," & General.DBText(txtMotherOccupation.Text) & "," & _
            General.DBText(txtMotherReligion.Text) & "," & General.DBText(txtMotherEduLevel.Text) & "," & _
            General.DBText(txtMotherResidentialAddress.Text) & "," & General.DBText(txtMotherPostalAddress.Text) & "," & _
            General.DBText(txtMotherPhone.Text) & "," & _
            General.DBText(txtMotherEmailAddress.Text) & "," & _
            General.DBNum(General.CurrentParentID) & ")"

            General.ExecuteSQLReturn(SaveSQLQuery)

            ' The guardian row adds a relationship column and takes its postal address from
            ' txtGuardainPostalAddress. Otherwise it matches the father and mother inserts.
            SaveSQLQuery = "INSERT INTO tblGuardian (G_title,G_firstname,G_lastname,G_occupation,G_religion,G_education,G_physicaladdress,G_postaddress,G_cellphone,G_emailaddress,G_relationship,stu_parentID) VALUES (" & _
            General.DBCombo(cboGuardianTitle) & "," & General.DBText(txtGuardianFirstName.Text) & "," & _
            General.DBText(txtGuardianLastName.Text) & "," & General.DBText(txtGuardianOccupation.Text) & "," & _
            General.DBText(txtGuardianReligion.Text) & "," & General.DBText(txtGuardianEduLevel.Text) & "," & _
            General.DBText(txtGuardianResidentialAddress.Text) & "," & General.DBText(txtGuardainPostalAddress.Text) & "," & _
            General.DBText(txtGuardianPhone.Text) & "," & _
            General.DBText(txtGuardianEmailAddress.Text) & "," & _
            General.DBText(txtGuardianRelationToStudent.Text) & "," & _
            General.DBNum(General.CurrentParentID) & ")"

            General.ExecuteSQLReturn(SaveSQLQuery)

            ' The whole other-info row depends on the first text box alone. If only boxes 2 to 5
            ' are filled, nothing is saved, and an empty box 2 is still written when box 1 has
            ' text.
            If txtSpecify1.Text <> "" Then

                ' The student key is the label prefix joined to CurrentStudentID; for example, a
                ' prefix of S and an ID of 42 give S42. The medical insert below builds the same
                ' key.
                SaveSQLQuery = "INSERT INTO studentotherinfo (specify1,otherinfo1,specify2,otherinfo2,specify3,otherinfo3,specify4,otherinfo4,specify5,otherinfo5,student_id) VALUES (" & _
                General.DBCombo(cboSpecify1) & "," & General.DBText(txtSpecify1.Text) & "," & _
                General.DBCombo(cboSpecify2) & "," & General.DBText(txtSpecify2.Text) & "," & _
                General.DBCombo(cboSpecify3) & "," & General.DBText(txtSpecify3.Text) & "," & _
                General.DBCombo(cboSpecify4) & "," & General.DBText(txtSpecify4.Text) & "," & _
                General.DBCombo(cboSpecify5) & "," & General.DBText(txtSpecify5.Text) & "," & _
                General.DBText(AddStudent.lblPrefix.Text & General.CurrentStudentID) & ")"

                General.ExecuteSQLReturn(SaveSQLQuery)
            End If

            ' The same gate applies here: the twenty medical pairs are written as one row only
            ' when the first medical text box is non-empty.
            If txtmed1.Text <> "" Then
                SaveSQLQuery = "INSERT INTO medinfo (med1,info1,med2,info2,med3,info3,med4,info4,med5,info5,med6,info6,med7,info7,med8,info8,med9,info9,med10,info10,med11,info11,med12,info12,med13,info13,med14,info14,med15,info15,med16,info16,med17,info17,med18,info18,med19,info19,med20,info20,student_id) VALUES (" & _
                General.DBCombo(cbomed1) & "," & General.DBText(txtmed1.Text) & "," & _
                General.DBCombo(cbomed2) & "," & General.DBText(txtmed2.Text) & "," & _
                General.DBCombo(cbomed3) & "," & General.DBText(txtmed3.Text) & "," & _
                General.DBCombo(cbomed4) & "," & General.DBText(txtmed4.Text) & "," & _
                General.DBCombo(cbomed5) & "," & General.DBText(txtmed5.Text) & "," & _
                General.DBCombo(cbomed6) & "," & General.DBText(txtmed6.Text) & "," & _
                General.DBCombo(cbomed7) & "," & General.DBText(txtmed7.Text) & "," & _
                General.DBCombo(cbomed8) & "," & General.DBText(txtmed8.Text) & "," & _
                General.DBCombo(cbomed9) & "," & General.DBText(txtmed9.Text) & "," & _
                General.DBCombo(cbomed10) & "," & General.DBText(txtmed10.Text) & "," & _
                General.DBCombo(cbomed11) & "," & General.DBText(txtmed11.Text) & "," & _
                General.DBCombo(cbomed12) & "," & General.DBText(txtmed12.Text) & "," & _
                General.DBCombo(cbomed13) & "," & General.DBText(txtmed13.Text) & "," & _
                General.DBCombo(cbomed14) & "," & General.DBText(txtmed14.Text) & "," & _
                General.DBCombo(cbomed15) & "," & General.DBText(txtmed15.Text) & "," & _
                General.DBCombo(cbomed16) & "," & General.DBText(txtmed16.Text) & "," & _
                General.DBCombo(cbomed17) & "," & General.DBText(txtmed17.Text) & "," & _
                General.DBCombo(cbomed18) & "," & General.DBText(txtmed18.Text) & "," & _
                General.DBCombo(cbomed19) & "," & General.DBText(txtmed19.Text) & "," & _
                General.DBCombo(cbomed20) & "," & General.DBText(txtmed20.Text) & "," & _
                General.DBText(AddStudent.lblPrefix.Text & General.CurrentStudentID) & ")"

                General.ExecuteSQLReturn(SaveSQLQuery)
            End If


            ' The commit runs only after every insert has succeeded, so the parent, guardian and
            ' info rows are stored together or not at all.
            General.TransactionCommit()

            Me.Cursor = Cursors.Default

            SaveFormData = True
        Catch ex As Exception
            ' Any failure rolls back the whole save and restores the cursor before the error is
            ' logged and emailed.
            General.TransactionRollback()
            Me.Cursor = Cursors.Default

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
            SaveFormData = False

            Exit Function
        End Try

    End Function


    ''' <summary>
    ''' Applies the theme colour and runs ClearFormContent and GetStudentDetail. It then fills the
    ''' combo boxes from three lookup tables, so their items exist before the user picks values for
    ''' SaveFormData.
    ''' </summary>
    Private Sub AddStudent2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = General.Theme

        ClearFormContent()
        GetStudentDetail()

        ' The reader is declared outside the Try so the Catch can close whichever reader was open
        ' when the error happened.
        Dim ndr As SqlDataReader = Nothing
        Try

            Dim SQLquery As String

            SQLquery = "SELECT id,otherinfo FROM other_stu_info ORDER BY otherinfo asc"

            ndr = General.CreateReader(SQLquery)

            ' Each lookup row goes into all five specify combos, so they offer identical lists in
            ' alphabetical order. Each ListItemData pairs the display text with the row ID.
            While ndr.Read

                cboSpecify1.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cboSpecify2.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cboSpecify3.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cboSpecify4.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cboSpecify5.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))

            End While

            ' Each reader is closed and cleared before the next query reuses the variable, so only
            ' one reader is open at a time.
            ndr.Close()
            ndr = Nothing

            SQLquery = "SELECT id,otherinfo FROM medicalinfo ORDER BY otherinfo asc"

            ndr = General.CreateReader(SQLquery)

            While ndr.Read

                ' All twenty medical combos get the same alphabetical list from the medicalinfo
                ' table.
                cbomed1.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed2.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed3.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed4.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed5.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed6.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed7.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed8.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed9.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed10.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed11.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed12.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed13.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed14.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed15.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed16.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed17.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed18.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed19.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))
                cbomed20.Items.Add(New ListItemData(ndr("otherinfo"), CInt(ndr("ID"))))

            End While

            ndr.Close()
            ndr = Nothing

            ' Titles are split by the sex column: M or MF go to the father list, F or MF to the
            ' mother list, and every title goes to the guardian list. For example, an MF title
            ' appears in all three boxes and an F title in the mother and guardian boxes. Under
            ' Option Compare Text, lower-case m or f match too.
            SQLquery = "SELECT id,title,sex FROM title ORDER BY title asc"
            ndr = General.CreateReader(SQLquery)
            While ndr.Read
                If ndr("sex") = "M" Or ndr("sex") = "MF" Then
                    cboFatherTitle.Items.Add(New ListItemData(ndr("title"), CInt(ndr("ID"))))
                End If
                If ndr("sex") = "F" Or ndr("sex") = "MF" Then
                    cboMotherTitle.Items.Add(New ListItemData(ndr("title"), CInt(ndr("ID"))))
                End If
                cboGuardianTitle.Items.Add(New ListItemData(ndr("title"), CInt(ndr("ID"))))

            End While

            ndr.Close()

            ndr = Nothing
        Catch ex As Exception
            ' If a query fails mid-read, the open reader is closed before the error is logged and
            ' emailed.
            If Not ndr Is Nothing Then
                ndr.Close()
                ndr = Nothing
            End If
            General.TransactionRollback()

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)

            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' For each StudentArray row holding a student ID in column 4, sums TotalBill from
    ''' vwTotalStudentBill. It stores the sum in column 0 and the ID in column 1 of the same row
    ''' index in StudentBillArray, which is what UpdateBill reads.
    ''' </summary>
    Private Sub GetTotalBill()
        Dim SQLquery As String
        Dim ndr As SqlDataReader

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The loop stops at GetUpperBound(0) - 1, so for an upper bound of 10 it scans rows 0
            ' to 9 and never reads row 10.
            For i = 0 To StudentArray.GetUpperBound(0) - 1

                ' Rows without a student ID are skipped, and their StudentBillArray row is left as
                ' it was.
                If StudentArray(i, 4) <> Nothing Then

                    SQLquery = "SELECT SUM(TotalBill) AS TotalBill FROM vwTotalStudentBill WHERE  StudentID=" & General.DBText(StudentArray(i, 4))

                    ndr = General.CreateReader(SQLquery)
                    ' SUM returns one row even when the student has no bill rows, with a NULL
                    ' total in that case. The stored total is whatever DBGetDecimal makes of that
                    ' value.
                    While ndr.Read

                        StudentBillArray(i, 0) = General.DBGetDecimal(ndr("TotalBill"))
                        StudentBillArray(i, 1) = StudentArray(i, 4)

                    End While

                    ndr.Close()

                    ndr = Nothing
                End If
            Next i

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            'If an error occured the recordset may be open and 
            'marked as locked when user tries again, the error can occur
            If Not ndr Is Nothing Then
                ndr.Close()
                ndr = Nothing
            End If
            ' Unlike UpdateBill, no message is shown. StudentBillArray may be only partly filled
            ' when this path is taken.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)

            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' In one transaction, for each StudentBillArray row with a student ID, it updates the existing
    ''' Totalbill and BillSetup rows or inserts new ones. Term1, Term2, Term3 and
    ''' General.CurrentAcademicYear must hold the values to record before it runs.
    ''' </summary>
    Private Function UpdateBill() As Boolean
        Dim SQLquery As String
        Dim ndr As SqlDataReader
        Dim intCount As Integer
        Try

            General.TransactionBegin()
            Me.Cursor = Cursors.WaitCursor

            ' It uses the same bound as GetTotalBill, so the two loops cover the same row indexes.
            For i = 0 To StudentBillArray.GetUpperBound(0) - 1
                If StudentBillArray(i, 1) <> Nothing Then

                    'CHECK TO SEE IF STUDENT HAS ANY BILLS ALREADY (IF THEY DO, RUN UPDATE SQL, IF NOT RUN INSERT

                    SQLquery = "SELECT count(*) as counter FROM Totalbill where studentid=" & General.DBText(StudentBillArray(i, 1))

                    ndr = General.CreateReader(SQLquery)
                    While ndr.Read

                        ' COUNT(*) always returns exactly one row, so intCount is overwritten for
                        ' every student and never carries over from the previous one.
                        intCount = General.DBGetInteger(ndr("counter"))

                    End While
                    ndr.Close()
                    ndr = Nothing


                    If intCount > 0 Then 'STUDENT HAS A BILL ALREADY

                        ' Both the Totalbill update and the BillSetup update match on the student
                        ' ID only, so every row for that student gets the new amount.
                        SQLquery = "UPDATE Totalbill SET feedue =" & General.DBNum(StudentBillArray(i, 0)) & " where studentid=" & General.DBText(StudentBillArray(i, 1))

                        General.ExecuteSQL(SQLquery)

                        'update billsetup
                        SQLquery = "UPDATE BillSetup SET Amount=" & General.DBNum(StudentBillArray(i, 0)) & "," & _
                                                   "Type=" & General.DBText("Total fee due for the following term(s)") & ",Term_1=" & General.DBText(Term1) & ",Term_2=" & General.DBText(Term2) & "," & _
                                                   "Term_3=" & General.DBText(Term3) & ",AcademicYear=" & General.DBText(General.CurrentAcademicYear) & " WHERE StudentID=" & General.DBText(StudentBillArray(i, 1))

                        ' If Totalbill already has a row but BillSetup has none for the student,
                        ' this update changes nothing and no BillSetup row is created.
                        General.ExecuteSQLReturn(SQLquery)

                    Else 'STUDENT HAS NO BILL ALREADY

                        ' A student with no Totalbill row gets both a Totalbill row and a
                        ' BillSetup row carrying the same amount and student ID.
                        SQLquery = "INSERT INTO Totalbill (feedue,studentid) VALUES (" & General.DBText(StudentBillArray(i, 0)) & "," & _
                                    General.DBText(StudentBillArray(i, 1)) & ")"

                        General.ExecuteSQLReturn(SQLquery)
                        'insert into billsetup table
                        SQLquery = "INSERT INTO BillSetup (Amount,Type,Term_1,Term_2,Term_3,AcademicYear,StudentID) VALUES (" & General.DBNum(StudentBillArray(i, 0)) & "," & _
                                                     General.DBText("Total fee due for the following term(s)") & "," & General.DBText(Term1) & "," & General.DBText(Term2) & "," & General.DBText(Term3) & "," & _
                                                     General.DBText(General.CurrentAcademicYear) & "," & General.DBText(StudentBillArray(i, 1)) & ")"

                        General.ExecuteSQLReturn(SQLquery)

                    End If
                End If
            Next i

            ' The commit runs only after every student is processed, so one failing student rolls
            ' back the bills of all of them.
            General.TransactionCommit()
            Me.Cursor = Cursors.Default
            UpdateBill = True
        Catch ex As Exception
            ' On failure it closes any open reader, rolls back, tells the user nothing was saved,
            ' logs and emails the error, and returns False.
            If Not ndr Is Nothing Then
                ndr.Close()
                ndr = Nothing
            End If
            General.TransactionRollback()
            MsgBox("An error occurred when updating Billing info, no data has committed to the Database. Please try again", MsgBoxStyle.Information, "ElneTec")

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String
            errmsg = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errmsg)
            UpdateBill = False
            Exit Function
        End Try

    End Function

End Class

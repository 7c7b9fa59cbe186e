Option Compare Text
Imports System.Data.SqlClient


''' <summary>
''' Collects an academic year, a class and a subject, then opens one of three result views and hands
''' it this form.
''' </summary>
Public Class frmFindCA
    ''' <summary>
    ''' Logger used by the Try/Catch helpers to record exception messages and stack traces.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub frmFindCA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Tag = ""
    End Sub
    Private Sub GetAcademicYear()
        Dim myReader As SqlDataReader
        Try
            Dim oldyear As String

            cboAcademicYear.Items.Clear()
            ' DISTINCT covers both columns, so one year can return several rows with different
            ' ids; the loop below removes the repeats.
            Dim sqltext As String = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            myReader = General.CreateReader(sqltext)
            Do While myReader.Read()
                ' Only a year that differs from the previous row is added, and rows come in
                ' descending id order, so each run keeps its highest id. For example, rows
                ' (2020,5), (2020,4), (2019,3) give 2020 with id 5 and 2019 with id 3.
                If Not oldyear = myReader("academicyear").ToString Then
                    cboAcademicYear.Items.Add(New ListItemData((myReader("academicyear")), myReader("id")))
                    oldyear = myReader("academicyear").ToString
                End If

            Loop
            myReader.Close()
            myReader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' The reader may still be Nothing if CreateReader itself failed, so it is closed only
            ' when it was obtained.
            If Not myReader Is Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
        End Try
    End Sub
    Private Sub frmFindCALoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme

        On Error GoTo ErrorHandler
        GetAcademicYear()

        cboClass.Items.Clear()
        Dim sqlText As String
        ' Administrators get every class except two fixed IDs; other users get only the classes
        ' linked to their staff ID in vwStaffSubject.
        If General.LoggedInGroupID = enGroupID.Group_Administrator Then
            sqlText = "SELECT Distinct ClassID,ClassName FROM class WHERE (Classid <> 233 AND ClassID <> 234)"
        Else
            sqlText = "SELECT Distinct ClassID,ClassName FROM vwStaffSubject WHERE staffID=" & General.CurrentStaffID
        End If

        Dim myClassesReader As SqlDataReader = General.CreateReader(sqlText)

        Do While myClassesReader.Read()

            ' Each item pairs the class name with its ClassID, which later queries read back
            ' through General.DBCombo(cboClass).
            cboClass.Items.Add(New ListItemData((myClassesReader("ClassName")), myClassesReader("ClassID")))
        Loop
        myClassesReader.Close()
        myClassesReader = Nothing

        ' No subject buttons are shown until a class is picked.
        tlpSubject.Controls.Clear()
ErrorHandler:
        General.GeneralError("SelectCAOptions_Load.SelectCAOption", Err.GetException())
        ' Resume Next keeps the cleanup below from raising a second error while the reader is
        ' closed.
        On Error Resume Next
        If Not myClassesReader Is Nothing Then
            myClassesReader.Close()
            myClassesReader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shared CheckedChanged handler for the generated subject buttons. It runs on both check and
    ''' uncheck, so only the newly checked button copies its text and Name (the SubjectID) into the
    ''' hidden fields, enables Continue and refreshes the roll count.
    ''' </summary>
    Protected Sub populateSubjectListBox(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rdo As RadioButton = CType(sender, RadioButton)
        If rdo.Checked = True Then

            If cboClass.Text <> "" Then
                btnContinue.Enabled = True
                txtSubject.Text = rdo.Text
                txtSubjectID.Text = rdo.Name
                Call GetNumberOnRoll()
            End If

        End If
    End Sub
    Private Sub cboClass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboClass.SelectedIndexChanged
        On Error GoTo ErrorHandler
        tlpSubject.Controls.Clear()
        Dim sqlText As String
        ' Staff see only the subjects assigned to them for the chosen class, sorted by subject ID;
        ' administrators see every subject.
        If General.LoggedInGroupID = enGroupID.Group_Administrator Then
            sqlText = "SELECT SubjectID,SubjectName FROM Subject"
        Else
            sqlText = "SELECT StaffSubject.Subject As SubjectID,Subject.SubjectName FROM StaffSubject INNER JOIN Subject ON  Subject = SubjectID WHERE form=" & General.DBCombo(cboClass) & " and staffID=" & General.CurrentStaffID & " ORDER BY subject asc"
        End If

        Dim myClassesReader As SqlDataReader = General.CreateReader(sqlText)
        Dim row As Integer
        Do While myClassesReader.Read()
            Dim r As New RadioButton
            Me.Cursor = Cursors.WaitCursor
            AddHandler r.CheckedChanged, AddressOf populateSubjectListBox
            r.Text = myClassesReader("SubjectName").ToString
            ' The SubjectID is kept in the button's Name so that populateSubjectListBox can copy
            ' it into txtSubjectID.
            r.Name = myClassesReader("SubjectID").ToString


            r.AutoSize = True
            tlpSubject.Controls.Add(r)
            row = row + 1
        Loop
        Me.Cursor = Cursors.Default
        myClassesReader.Close()
        myClassesReader = Nothing

ErrorHandler:
        General.GeneralError("SelectCAOptions_Load.SelectCAOption", Err.GetException())
        On Error Resume Next
        Me.Cursor = Cursors.Default
        If Not myClassesReader Is Nothing Then
            myClassesReader.Close()
            myClassesReader = Nothing
        End If
    End Sub
    Private Sub GetNumberOnRoll()
        Dim myClassesReader As SqlDataReader
        Try


            ' Reads the class's no_on_roll. With several rows the last one wins, and with none
            ' txtRoll keeps its earlier value.
            Dim sqlText As String = "SELECT no_on_roll FROM Class WHERE classID=" & General.DBCombo(cboClass)
            myClassesReader = General.CreateReader(sqlText)
            Do While myClassesReader.Read()
                txtRoll.Text = myClassesReader("no_on_roll").ToString
            Loop
            myClassesReader.Close()
            myClassesReader = Nothing
        Catch ex As Exception
            If Not myClassesReader Is Nothing Then
                myClassesReader.Close()
                myClassesReader = Nothing

            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            ' Unlike GetAcademicYear, this failure is also emailed through General.SendEmail.
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' Each checked view option opens its form after passing in this form through SelectCAOptions.
    ''' The checks are independent, so every checked option opens its view.
    ''' </summary>
    Private Sub btnContinue_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        If rdoFull.Checked = True Then
            frmCAFullview.Text = "Find Continuous Assessment"
            frmCAFullview.Tag = "Find"
            frmCAFullview.SelectCAOptions = Me
            frmCAFullview.Show()
        End If

        If rdoReport.Checked = True Then
            frmReportView.SelectCAOptions = Me
            frmReportView.Show()
        End If

        If rdoSummary.Checked = True Then
            frmCAPartialView.Text = "Find Continuous Assessment"
            frmCAPartialView.Tag = "Find"
            frmCAPartialView.SelectCAOptions = Me
            frmCAPartialView.Show()
        End If
    End Sub

    Private Sub txtSubjectID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubjectID.KeyDown

    End Sub
End Class

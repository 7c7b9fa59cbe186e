' Lets a user pick a class, then a subject, then a type of CA view, and opens the matching form.
' Loading the form fills the class combo box. Choosing a class rebuilds the subject radio buttons.
' Checking a subject fills the subject, roll-count and category fields. Continue opens the chosen
' view in read-only or modify mode, depending on whether Me.Tag holds "PastStudent". Option
' Compare Text makes that Tag comparison case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Public Class SelectCAOptions
    ''' <summary>
    ''' GetNumberOnRoll and GetSubjectType use this logger to record caught exceptions before
    ''' emailing them.
    ''' </summary>
    Dim el As New ErrorLogger
    Private Sub SelectCAOptions_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing Tag on close means the "PastStudent" read-only mode does not carry over once
        ' the form is closed.
        Me.Tag = ""
    End Sub
    Private Sub SelectCAOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Icon = My.Resources.elnetec
        BackColor = General.Theme
        ' Any failure below jumps to L0, which reports the error and closes the reader if it was
        ' opened.
        On Error GoTo L0

        cboClass.Items.Clear()
        Dim sSQL As String

        ' Administrators see every class except IDs 233 and 234, while other staff see only the
        ' classes listed for their staff ID in vwStaffSubject.
        If General.LoggedInGroupID = enGroupID.Group_Administrator Then
            sSQL = "SELECT Distinct ClassID,ClassName FROM class WHERE (Classid <> 233 AND ClassID <> 234) order by classname"
        Else
            sSQL = "SELECT Distinct ClassID,ClassName FROM vwStaffSubject WHERE staffID=" & General.CurrentStaffID & " order by classname"
        End If
        Dim rdr As SqlDataReader = General.CreateReader(sSQL)


        Do While rdr.Read = True
            ' Each item pairs the class name shown to the user with its ClassID, and later queries
            ' build their class filter from cboClass through DBCombo.
            cboClass.Items.Add(New ListItemData(rdr.Item("ClassName"), rdr.Item("ClassID")))
        Loop
        rdr.Close()
        rdr = Nothing

        ' No subject buttons exist until a class is chosen.
        tlpSubject.Controls.Clear()
        Exit Sub

L0:     'Error Handle
        General.GeneralError("SelectCAOptions_Load.SelectCAOption", Err.GetException)
        ' Resume Next keeps a failing Close inside the handler from raising a second error.
        On Error Resume Next

        If Not rdr Is Nothing Then
            rdr.Close()
            rdr = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Shared CheckedChanged handler for every subject button built in
    ''' cboClass_SelectedIndexChanged. It fires both for the button being unchecked and the one
    ''' being checked, so the Checked test acts only on the new choice. Nothing happens until a
    ''' class is shown.
    ''' </summary>
    Protected Sub populateSubjectListBox(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim rdoBtn As RadioButton = sender

        If rdoBtn.Checked = True Then
            If Not cboClass.Text = "" Then
                btnContinue.Enabled = True
                txtSubject.Text = rdoBtn.Text
                ' Name carries the SubjectID text, for example "12". GetSubjectType's Short
                ' parameter converts it to 12, so txtSubjectID must be set before that call.
                txtSubjectID.Text = rdoBtn.Name
                GetNumberOnRoll()
                GetSubjectType(txtSubjectID.Text)
            End If
        End If
    End Sub

    Private Sub cboClass_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboClass.SelectedIndexChanged

        Dim index As Integer

        On Error GoTo L0
        ' The previous class's subject buttons are removed before the new set is built.
        tlpSubject.Controls.Clear()

        Dim sSQL As String

        ' Administrators get every subject, while other staff get only the subjects assigned to
        ' them for the selected class.
        If General.LoggedInGroupID = enGroupID.Group_Administrator Then
            sSQL = "SELECT SubjectID,SubjectName FROM Subject ORDER BY SubjectName"
        Else
            sSQL = "SELECT StaffSubject.Subject As SubjectID,Subject.SubjectName FROM StaffSubject INNER JOIN Subject ON  Subject = SubjectID WHERE form=" & DBCombo(cboClass) & " and staffID=" & General.CurrentStaffID & " ORDER BY subject asc"
        End If
        Dim rdr As SqlDataReader = General.CreateReader(sSQL)

        Do While rdr.Read = True
            Dim rdoBtn As New RadioButton
            Me.Cursor = Cursors.WaitCursor
            AddHandler rdoBtn.CheckedChanged, AddressOf populateSubjectListBox
            rdoBtn.Text = (rdr.Item("SubjectName").ToString)
            ' Storing SubjectID in Name lets populateSubjectListBox recover the ID from the sender
            ' alone.
            rdoBtn.Name = rdr.Item("SubjectID").ToString
            rdoBtn.AutoSize = True
            ' Radio buttons that share the tlpSubject container are mutually exclusive, so only
            ' one subject can be checked at a time.
            tlpSubject.Controls.Add(rdoBtn)
            index += 1
        Loop
        Me.Cursor = Cursors.Default
        rdr.Close()
        rdr = Nothing
        Exit Sub

L0:     'Error Handle
        General.GeneralError("SelectCAOptions_Load.SelectCAOption", Err.GetException)
        On Error Resume Next

        If Not rdr Is Nothing Then
            rdr.Close()
            rdr = Nothing
        End If

    End Sub
    Private Sub GetNumberOnRoll()
        Dim sSQL As String
        Dim rdr As SqlDataReader = Nothing
        Try


            ' Only the last row read sets txtRoll. If no row comes back, the box keeps its
            ' previous value.
            sSQL = "SELECT no_on_roll FROM Class WHERE classID=" & DBCombo(cboClass)

            rdr = General.CreateReader(sSQL)

            Do While rdr.Read = True
                txtRoll.Text = rdr.Item("no_on_roll").ToString
            Loop
            rdr.Close()
            rdr = Nothing

        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing

            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrormsg As String = ex.Message & vbNewLine _
               & ex.StackTrace & vbNewLine _
               & "Error"
            General.SendEmail(strErrormsg)
        End Try
    End Sub
    Private Sub GetSubjectType(ByVal subid As Short)
        Dim sSQL As String
        Dim rdr As SqlDataReader = Nothing
        Try


            sSQL = "SELECT category FROM subject WHERE subjectid=" & DBNum(subid)

            rdr = General.CreateReader(sSQL)

            Do While rdr.Read = True
                ' If the subject has no row, the label keeps the category of the earlier
                ' selection.
                lblsubjecttype.Text = rdr.Item("category").ToString
            Loop
            rdr.Close()
            rdr = Nothing

        Catch ex As Exception
            If Not rdr Is Nothing Then
                rdr.Close()
                rdr = Nothing

            End If
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strErrormsg As String = ex.Message & vbNewLine _
               & ex.StackTrace & vbNewLine _
               & "Error"
            General.SendEmail(strErrormsg)
        End Try
    End Sub

    ''' <summary>
    ''' Each view option is tested separately. A "PastStudent" Tag opens the target form as
    ''' ReadOnly, otherwise as Modify, and the mode is written to both the target's Text and Tag.
    ''' </summary>
    Private Sub btnContinue_Click_1(sender As System.Object, e As System.EventArgs) Handles btnContinue.Click

        If rdoFull.Checked Then
            If Me.Tag = "PastStudent" Then
                frmCAFullview.Text = "ReadOnly"
                frmCAFullview.Tag = "ReadOnly"
            Else
                frmCAFullview.Text = "Modify"
                frmCAFullview.Tag = "Modify"
            End If

            ' The full view receives a reference to this form.
            frmCAFullview.SelectCAOptions = Me
            frmCAFullview.Show()
        End If
        If rdoSBA.Checked Then
            If Me.Tag = "PastStudent" Then
                frmCASummaryView.Text = "ReadOnly"
                frmCASummaryView.Tag = "ReadOnly"
            Else

            End If

            frmCASummaryView.Show()
        End If

        If rdoReport.Checked Then
            ' The report view is always opened in Modify mode, whatever this form's Tag holds.
            frmReportView.Tag = "Modify"
            frmReportView.SelectCAOptions = Me
            frmReportView.Show()
        End If
        If rdoSummary.Checked Then
            If Me.Tag = "PastStudent" Then
                frmCAPartialView.Text = "ReadOnly"
                frmCAPartialView.Tag = "ReadOnly"
            Else
                frmCAPartialView.Text = "Modify"
                frmCAPartialView.Tag = "Modify"
            End If

            frmCAPartialView.SelectCAOptions = Me
            frmCAPartialView.Show()

        End If
        If rdoConverted.Checked Then
            If Me.Tag = "PastStudent" Then
                EnterCA.Text = "ReadOnly"
                EnterCA.Tag = "ReadOnly"
            Else
                EnterCA.Text = "Modify"
                EnterCA.Tag = "Modify"
            End If

            EnterCA.Show()
        End If
        If rdoStudentView.Checked Then
            If Me.Tag = "PastStudent" Then
                frmCAClassView.Text = "ReadOnly"
                frmCAClassView.Tag = "ReadOnly"
            Else
                frmCAClassView.Text = "Modify"
                frmCAClassView.Tag = "Modify"
            End If

            frmCAClassView.Show()

        End If
    End Sub

    Private Sub txtSubjectID_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSubjectID.KeyDown
        MsgBox("ensure only numeric keys are enabled")
    End Sub

    Private Sub rdoStudentView_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoStudentView.CheckedChanged
        ' Student view disables the subject panel, while the other view options enable it. Every
        ' option enables Continue. Because these handlers also fire on uncheck, the panel state is
        ' settled by whichever option's handler runs last.
        tlpSubject.Enabled = False
        btnContinue.Enabled = True
    End Sub

    Private Sub rdoReport_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoReport.CheckedChanged
        tlpSubject.Enabled = True
        btnContinue.Enabled = True
    End Sub

    Private Sub rdoConverted_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoConverted.CheckedChanged
        tlpSubject.Enabled = True
        btnContinue.Enabled = True
    End Sub

    Private Sub rdoSummary_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoSummary.CheckedChanged
        tlpSubject.Enabled = True
        btnContinue.Enabled = True
    End Sub

    Private Sub rdoFull_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoFull.CheckedChanged
        tlpSubject.Enabled = True
        btnContinue.Enabled = True
    End Sub

    Private Sub rdoSBA_CheckedChanged(sender As Object, e As EventArgs) Handles rdoSBA.CheckedChanged
        tlpSubject.Enabled = True
        btnContinue.Enabled = True
    End Sub
End Class

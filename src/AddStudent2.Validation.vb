' Checks and resets the parent, guardian, other-information and medical fields of the AddStudent2
' form. ValidateFormData runs its checks top to bottom and stops at the first failure: it shows a
' message box, moves focus to the offending control (usually painting it yellow) and returns
' False. It returns True only when no check fails. ClearFormContent blanks every text box and
' clears every combo selection in those groups, then empties the item lists of the three title
' combos. Option Compare Text makes the string comparisons here text-based rather than binary,
' though every comparison in this file is against an empty string.
Option Compare Text

Imports WebCam_Capture

Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

#Region "Class Calls"
#End Region

#Region "Methods/Procedures"
    ''' <summary>
    ''' Returns True when the parent, guardian, other-information and medical fields are consistent,
    ''' otherwise False after a single message. Because each failing branch returns at once, the
    ''' user sees one problem per call, and the order of the checks decides which field is reported
    ''' first. For example, if the father's last name and the mother's phone are both missing, only
    ''' the father's last name is reported.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        '----------------------The Following Are Father Info--------------------
        If Trim(Me.txtFatherFirstName.Text) = "" Or Trim(Me.txtFatherFirstName.Text) = "" Then
            ' The mother test is reached only when the father's first name is blank, and the
            ' guardian test only when the mother's is also blank. So the message appears only when
            ' all three first names are blank after trimming. A single filled first name in any of
            ' the three groups lets this check pass.
            If Trim(Me.txtMotherFirstName.Text) = "" Or Trim(Me.txtMotherFirstName.Text) = "" Then
                If Trim(Me.txtGuardianFirstName.Text) = "" Or Trim(Me.txtGuardianFirstName.Text) = "" Then
                    MsgBox("Please supply a First Name", MsgBoxStyle.Exclamation, "ElneTec")
                    ' Focus and the yellow highlight always go to the father's first name here,
                    ' even though filling the mother's or guardian's first name would satisfy the
                    ' rule just as well.
                    Me.txtFatherFirstName.Focus()
                    Me.txtFatherFirstName.BackColor = Color.Yellow
                    Return False
                End If
            End If
        End If

        ' Once a father's first name is given, his last name and then his phone become required.
        ' The ElseIf means the phone is tested only when the last name is present. With first name
        ' "A", last name "" and phone "", only the last-name message appears. The phone message
        ' comes on the next attempt.
        If Trim(Me.txtFatherFirstName.Text) <> "" Then
            If Trim(Me.txtFatherLastName.Text) = "" Then
                MsgBox("Please supply a Father Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtFatherLastName.Focus()
                Me.txtFatherLastName.BackColor = Color.Yellow
                Return False
            ElseIf Trim(Me.txtFatherPhone.Text) = "" Then
                MsgBox("Please supply a Father phone number", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtFatherPhone.Focus()
                Me.txtFatherPhone.BackColor = Color.Yellow
                Return False
            End If
        End If

        '------------------The Following Are Mother Info-------------------
        If Trim(Me.txtMotherFirstName.Text) <> "" Then
            ' This uses the same rule as the father block and runs independently of it. With
            ' father fields complete, mother first name "B", mother last name "C" and mother phone
            ' "", the check fails here on the phone.
            If Trim(Me.txtMotherLastName.Text) = "" Then
                MsgBox("Please supply a Mother Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtMotherLastName.Focus()
                Me.txtMotherLastName.BackColor = Color.Yellow
                Return False
            ElseIf Trim(Me.txtMotherPhone.Text) = "" Then
                MsgBox("Please supply a Mother phone number", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtMotherPhone.Focus()
                Me.txtMotherPhone.BackColor = Color.Yellow
                Return False
            End If
        End If

        '------------------The Following Are Guardian Info-------------------
        If Trim(Me.txtGuardianFirstName.Text) <> "" Then
            ' The guardian block is checked even when father and mother are already complete. Any
            ' non-blank guardian first name therefore demands a guardian last name and phone.
            If Trim(Me.txtGuardianLastName.Text) = "" Then
                MsgBox("Please supply a Guardain Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtGuardianLastName.Focus()
                Me.txtGuardianLastName.BackColor = Color.Yellow
                Return False
            ElseIf Trim(Me.txtGuardianPhone.Text) = "" Then
                MsgBox("Please supply a Guardain phone number", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtGuardianPhone.Focus()
                Me.txtGuardianPhone.BackColor = Color.Yellow
                Return False
            End If
        End If

        'Other Information Data Validation
        If Trim(Me.cboSpecify1.Text) <> "" And Me.txtSpecify1.Text = "" Then
            ' Each other-information pair must be filled on both sides or left empty on both. The
            ' combo text is trimmed but the text box is compared untrimmed, so a text box holding
            ' only spaces counts as filled. For example, combo "X" with text "" fails here, while
            ' combo "" with text "" passes both branches.
            MsgBox("Please supply Other Inform 1", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtSpecify1.Focus()
            Me.txtSpecify1.BackColor = Color.Yellow
            Return False
        ElseIf Trim(Me.cboSpecify1.Text) = "" And Me.txtSpecify1.Text <> "" Then
            ' This is the reverse case: detail text was typed but no item was chosen in the
            ' matching combo. Here the combo, not the text box, receives focus and the highlight.
            MsgBox("Please select Other Info 1", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboSpecify1.Focus()
            Me.cboSpecify1.BackColor = Color.Yellow
            Return False
        End If

        ' Pairs 2 to 5 repeat the pair 1 rule. They are checked in numeric order, so the
        ' lowest-numbered incomplete pair is the one reported.
        If Trim(Me.cboSpecify2.Text) <> "" And Me.txtSpecify2.Text = "" Then
            MsgBox("Please supply Other Inform 2", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtSpecify2.Focus()
            Me.txtSpecify2.BackColor = Color.Yellow
            Return False
        ElseIf Trim(Me.cboSpecify2.Text) = "" And Me.txtSpecify2.Text <> "" Then
            MsgBox("Please select Other Info 2", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboSpecify2.Focus()
            Me.cboSpecify2.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cboSpecify3.Text) <> "" And Me.txtSpecify3.Text = "" Then
            MsgBox("Please supply Other Inform 3", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtSpecify3.Focus()
            Me.txtSpecify3.BackColor = Color.Yellow
            Return False
        ElseIf Trim(Me.cboSpecify3.Text) = "" And Me.txtSpecify3.Text <> "" Then
            MsgBox("Please select Other Info 3", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboSpecify3.Focus()
            Me.cboSpecify3.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cboSpecify4.Text) <> "" And Me.txtSpecify4.Text = "" Then
            MsgBox("Please supply Other Inform 4", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtSpecify4.Focus()
            Me.txtSpecify4.BackColor = Color.Yellow
            Return False
        ElseIf Trim(Me.cboSpecify4.Text) = "" And Me.txtSpecify4.Text <> "" Then
            MsgBox("Please select Other Info 4", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboSpecify4.Focus()
            Me.cboSpecify4.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cboSpecify5.Text) <> "" And Me.txtSpecify5.Text = "" Then
            MsgBox("Please supply Other Inform 5", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtSpecify5.Focus()
            Me.txtSpecify5.BackColor = Color.Yellow
            Return False
        ElseIf Trim(Me.cboSpecify5.Text) = "" And Me.txtSpecify5.Text <> "" Then
            MsgBox("Please select Other Info 5", MsgBoxStyle.Exclamation, "ElneTec")
            Me.cboSpecify5.Focus()
            Me.cboSpecify5.BackColor = Color.Yellow
            Return False
        End If

        'Medical Information Data Validation
        If Trim(Me.cbomed1.Text) <> "" And Me.txtmed1.Text = "" Then
            ' Medical rows are checked in one direction only. A chosen combo needs its text box
            ' filled, but text in a text box whose combo is blank passes. Rows 1 to 20 are checked
            ' in order, and the first failing row is reported.
            MsgBox("Please supply Medical Info 1", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed1.Focus()
            Me.txtmed1.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed2.Text) <> "" And Me.txtmed2.Text = "" Then
            MsgBox("Please supply Medical Info 2", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed2.Focus()
            Me.txtmed2.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed3.Text) <> "" And Me.txtmed3.Text = "" Then
            MsgBox("Please supply Medical Info 3", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed3.Focus()
            Me.txtmed3.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed4.Text) <> "" And Me.txtmed4.Text = "" Then
            MsgBox("Please supply Medical Info 4", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed4.Focus()
            Me.txtmed4.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed5.Text) <> "" And Me.txtmed5.Text = "" Then
            MsgBox("Please supply Medical Info 5", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed5.Focus()
            Me.txtmed5.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed6.Text) <> "" And Me.txtmed6.Text = "" Then
            MsgBox("Please supply Medical Info 6", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed6.Focus()
            Me.txtmed6.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed7.Text) <> "" And Me.txtmed7.Text = "" Then
            MsgBox("Please supply Medical Info 7", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed7.Focus()
            Me.txtmed7.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed8.Text) <> "" And Me.txtmed8.Text = "" Then
            MsgBox("Please supply Medical Info 8", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed8.Focus()
            Me.txtmed8.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed9.Text) <> "" And Me.txtmed9.Text = "" Then
            MsgBox("Please supply Medical Info 9", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed9.Focus()
            Me.txtmed9.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed10.Text) <> "" And Me.txtmed10.Text = "" Then
            MsgBox("Please supply Medical Info 10", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed10.Focus()
            Me.txtmed10.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed11.Text) <> "" And Me.txtmed11.Text = "" Then
            MsgBox("Please supply Medical Info 11", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed11.Focus()
            Me.txtmed11.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed12.Text) <> "" And Me.txtmed12.Text = "" Then
            MsgBox("Please supply Medical Info 12", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed12.Focus()
            Me.txtmed12.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed13.Text) <> "" And Me.txtmed13.Text = "" Then
            MsgBox("Please supply Medical Info 13", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed13.Focus()
            Me.txtmed13.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed14.Text) <> "" And Me.txtmed14.Text = "" Then
            MsgBox("Please supply Medical Info 14", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed14.Focus()
            Me.txtmed14.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed15.Text) <> "" And Me.txtmed15.Text = "" Then
            MsgBox("Please supply Medical Info 15", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed15.Focus()
            Me.txtmed15.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed16.Text) <> "" And Me.txtmed16.Text = "" Then
            MsgBox("Please supply Medical Info 16", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed16.Focus()
            Me.txtmed16.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed17.Text) <> "" And Me.txtmed17.Text = "" Then
            MsgBox("Please supply Medical Info 17", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed17.Focus()
            Me.txtmed17.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed18.Text) <> "" And Me.txtmed18.Text = "" Then
            MsgBox("Please supply Medical Info 18", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed18.Focus()
            Me.txtmed18.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed19.Text) <> "" And Me.txtmed19.Text = "" Then
            MsgBox("Please supply Medical Info 19", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed19.Focus()
            Me.txtmed19.BackColor = Color.Yellow
            Return False
        End If

        If Trim(Me.cbomed20.Text) <> "" And Me.txtmed20.Text = "" Then
            MsgBox("Please supply Medical Info 20", MsgBoxStyle.Exclamation, "ElneTec")
            Me.txtmed20.Focus()
            Me.txtmed20.BackColor = Color.Yellow
            Return False
        End If

        'check email where data has been supplied
        If Trim(Me.txtFatherEmailAddress.Text) <> "" Then
            ' An email is validated only when the trimmed box is non-blank, so an empty address is
            ' accepted. General.IsValidEmail receives the untrimmed text. On failure, focus moves
            ' to the box but its background colour is left as it was.
            Dim bEmailCheck As Boolean = General.IsValidEmail(Me.txtFatherEmailAddress.Text)
            If bEmailCheck = False Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtFatherEmailAddress.Focus()
                Return False
            End If
        End If
        If Trim(Me.txtMotherEmailAddress.Text) <> "" Then
            ' The mother's email is reached only after the father's email is blank or has passed.
            ' The same message text is used for all three addresses, so the focused box is what
            ' tells the user which one failed.
            Dim bEmailCheck As Boolean = General.IsValidEmail(Me.txtMotherEmailAddress.Text)
            If bEmailCheck = False Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtMotherEmailAddress.Focus()
                Return False
            End If
        End If
        If Trim(Me.txtGuardianEmailAddress.Text) <> "" Then
            Dim bEmailCheck As Boolean = General.IsValidEmail(Me.txtGuardianEmailAddress.Text)
            If bEmailCheck = False Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                Me.txtGuardianEmailAddress.Focus()
                Return False
            End If
        End If

        ' Reaching this line means every check above passed.
        Return True
    End Function

    ''' <summary>
    ''' Returns the family, other-information and medical controls to empty. Text boxes get empty
    ''' text and most combos get SelectedIndex -1, which leaves no item selected. Clearing both
    ''' halves of each other-information and medical pair leaves them in the both-empty state that
    ''' ValidateFormData accepts.
    ''' </summary>
    Private Sub ClearFormContent()
        ' The father title combo is reset through its Text property, while the mother and guardian
        ' title combos below are reset through SelectedIndex. Its items are removed at the end of
        ' this method in any case.
        Me.cboFatherTitle.Text = ""
        Me.txtFatherFirstName.Text = ""
        Me.txtFatherLastName.Text = ""
        Me.txtFatherOccupation.Text = ""
        Me.txtFatherReligion.Text = ""
        Me.txtFatherEduLevel.Text = ""
        Me.txtFatherResidentialAddress.Text = ""
        Me.txtFatherPostalAddress.Text = ""
        Me.txtFatherPhone.Text = ""
        Me.txtFatherEmailAddress.Text = ""
        Me.cboMotherTitle.SelectedIndex = -1
        Me.txtMotherFirstName.Text = ""
        Me.txtMotherLastName.Text = ""
        Me.txtMotherOccupation.Text = ""
        Me.txtMotherReligion.Text = ""
        Me.txtMotherEduLevel.Text = ""
        Me.txtMotherResidentialAddress.Text = ""
        Me.txtMotherPostalAddress.Text = ""
        Me.txtMotherPhone.Text = ""
        Me.txtMotherEmailAddress.Text = ""
        Me.cboGuardianTitle.SelectedIndex = -1
        Me.txtGuardianFirstName.Text = ""
        Me.txtGuardianLastName.Text = ""
        Me.txtGuardianOccupation.Text = ""
        Me.txtGuardianReligion.Text = ""
        Me.txtGuardianEduLevel.Text = ""
        Me.txtGuardianResidentialAddress.Text = ""
        ' The postal address box for the guardian is cleared through the control name as it
        ' stands, txtGuardainPostalAddress.
        Me.txtGuardainPostalAddress.Text = ""
        Me.txtGuardianPhone.Text = ""
        Me.txtGuardianEmailAddress.Text = ""
        Me.txtGuardianRelationToStudent.Text = ""
        ' Each other-information combo is cleared together with its text box, so that no
        ' half-filled pair remains to trip the pair rule in ValidateFormData.
        Me.cboSpecify1.SelectedIndex = -1
        Me.txtSpecify1.Text = ""
        Me.cboSpecify2.SelectedIndex = -1
        Me.txtSpecify2.Text = ""
        Me.cboSpecify3.SelectedIndex = -1
        Me.txtSpecify3.Text = ""

        Me.cboSpecify4.SelectedIndex = -1
        Me.txtSpecify4.Text = ""
        Me.cboSpecify5.SelectedIndex = -1
        Me.txtSpecify5.Text = ""
        ' All twenty medical combos are cleared first, followed by their twenty text boxes. After
        ' both loops every medical row is blank and passes its check.
        Me.cbomed1.SelectedIndex = -1
        Me.cbomed2.SelectedIndex = -1
        Me.cbomed3.SelectedIndex = -1
        Me.cbomed4.SelectedIndex = -1
        Me.cbomed5.SelectedIndex = -1
        Me.cbomed6.SelectedIndex = -1
        Me.cbomed7.SelectedIndex = -1
        Me.cbomed8.SelectedIndex = -1
        Me.cbomed9.SelectedIndex = -1
        Me.cbomed10.SelectedIndex = -1
        Me.cbomed11.SelectedIndex = -1
        Me.cbomed12.SelectedIndex = -1
        Me.cbomed13.SelectedIndex = -1
        Me.cbomed14.SelectedIndex = -1
        Me.cbomed15.SelectedIndex = -1
        Me.cbomed16.SelectedIndex = -1
        Me.cbomed17.SelectedIndex = -1
        Me.cbomed18.SelectedIndex = -1
        Me.cbomed19.SelectedIndex = -1
        Me.cbomed20.SelectedIndex = -1
        Me.txtmed1.Text = ""
        Me.txtmed2.Text = ""
        Me.txtmed3.Text = ""
        Me.txtmed4.Text = ""
        Me.txtmed5.Text = ""
        Me.txtmed6.Text = ""
        Me.txtmed7.Text = ""
        Me.txtmed8.Text = ""
        Me.txtmed9.Text = ""
        Me.txtmed10.Text = ""
        Me.txtmed11.Text = ""
        Me.txtmed12.Text = ""
        Me.txtmed13.Text = ""
        Me.txtmed14.Text = ""
        Me.txtmed15.Text = ""
        Me.txtmed16.Text = ""
        Me.txtmed17.Text = ""
        Me.txtmed18.Text = ""
        Me.txtmed19.Text = ""
        Me.txtmed20.Text = ""
        ' Removing the items of the three title combos runs after their text and selection resets,
        ' so they end up empty with no choices. Whatever code fills these lists must run again
        ' before a title can be picked for the next entry.
        Me.cboFatherTitle.Items.Clear()
        Me.cboGuardianTitle.Items.Clear()
        Me.cboMotherTitle.Items.Clear()
    End Sub

#End Region

End Class

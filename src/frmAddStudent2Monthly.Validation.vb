' Checks and resets the contact, other-info and medical fields of the student entry form.
' ValidateFormData runs its checks in a fixed order: at least one first name, then the last name
' and phone of each contact whose first name is filled, then the other-info and medical pairs,
' then any typed email addresses. It stops at the first failure, shows a message, moves focus to
' the offending control and returns False. ClearFormContent blanks the same fields and also
' removes every item from the three title combo boxes, so those lists stay empty until items are
' added again. Option Compare Text makes the string equality tests here compare as text rather
' than binary.
Option Compare Text

Partial Public Class frmAddStudent2Monthly
    Inherits Form

    ''' <summary>
    ''' Returns True only when every check below passes. Each check is a guard that returns False as
    ''' soon as it fails, so a call shows at most one message and never looks at later fields.
    ''' Controls turned yellow on failure keep that colour, because nothing in this method resets
    ''' it.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        'Check the Contacts if some have been provided. to enforce std policy 
        If Trim(txtFatherFirstName.Text) = "" Or Trim(txtFatherFirstName.Text) = "" Then
            If Trim(txtMotherFirstName.Text) = "" Or Trim(txtMotherFirstName.Text) = "" Then
                If Trim(txtGuardianFirstName.Text) = "" Or Trim(txtGuardianFirstName.Text) = "" Then

                    MsgBox("Please supply a First Name", MsgBoxStyle.Exclamation, "ElneTec")
                    txtFatherFirstName.Focus()
                    txtFatherFirstName.BackColor = Color.Yellow
                    Return False
                End If
            End If
        End If

        ' Each contact block runs only for a contact whose first name is filled, and it asks for
        ' the last name before the phone. With father first name "John" and both other fields
        ' empty, only the last-name message appears; the phone check is not reached on that call.
        If Not Trim(txtFatherFirstName.Text) = "" Then
            If Trim(txtFatherLastName.Text) = "" Then
                MsgBox("Please supply a Father Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                txtFatherLastName.Focus()
                txtFatherLastName.BackColor = Color.Yellow
                Return False
            End If
            If Trim(txtFatherPhone.Text) = "" Then
                MsgBox("Please supply a Father phone number", MsgBoxStyle.Exclamation, "ElneTec")
                txtFatherPhone.Focus()
                txtFatherPhone.BackColor = Color.Yellow
                Return False
            End If
        End If
        ' The mother's fields follow the same rule, checked only after the father block has
        ' passed.
        If Not Trim(txtMotherFirstName.Text) = "" Then
            If Trim(txtMotherLastName.Text) = "" Then
                MsgBox("Please supply a Mother Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                txtMotherLastName.Focus()
                txtMotherLastName.BackColor = Color.Yellow
                Return False
            End If
            If Trim(txtMotherPhone.Text) = "" Then
                MsgBox("Please supply a Mother phone number", MsgBoxStyle.Exclamation, "ElneTec")
                txtMotherPhone.Focus()
                txtMotherPhone.BackColor = Color.Yellow
                Return False
            End If
        End If
        ' The guardian's fields follow the same rule. The relation-to-student field is not
        ' required here, although ClearFormContent blanks it.
        If Not Trim(txtGuardianFirstName.Text) = "" Then
            If Trim(txtGuardianLastName.Text) = "" Then
                MsgBox("Please supply a Guardain Last Name", MsgBoxStyle.Exclamation, "ElneTec")
                txtGuardianLastName.Focus()
                txtGuardianLastName.BackColor = Color.Yellow
                Return False
            End If
            If Trim(txtGuardianPhone.Text) = "" Then
                MsgBox("Please supply a Guardain phone number", MsgBoxStyle.Exclamation, "ElneTec")
                txtGuardianPhone.Focus()
                txtGuardianPhone.BackColor = Color.Yellow
                Return False
            End If
        End If
        'check other info
        If (Not Trim(cboSpecify1.Text) = "") And txtSpecify1.Text = "" Then
            ' Reached when a category is chosen in the combo box but its detail box is empty. The
            ' combo text is trimmed and the detail text is not, so a detail of only spaces counts
            ' as filled.
            MsgBox("Please supply Other Inform 1", MsgBoxStyle.Exclamation, "ElneTec")
            txtSpecify1.Focus()
            txtSpecify1.BackColor = Color.Yellow
            Return False
        ElseIf (Trim(cboSpecify1.Text) = "") And txtSpecify1.Text <> "" Then
            ' Reached in the reverse case: detail text is typed but no category is chosen. A pair
            ' therefore passes only when both sides are blank or both are filled.
            MsgBox("Please select Other Info 1", MsgBoxStyle.Exclamation, "ElneTec")
            cboSpecify1.Focus()
            cboSpecify1.BackColor = Color.Yellow
            Return False
        End If

        ' Other-info pairs 2 to 5 repeat the two-way rule of pair 1 and are checked in number
        ' order, so the lowest failing pair is the one reported.
        If (Not Trim(cboSpecify2.Text) = "") And txtSpecify2.Text = "" Then
            MsgBox("Please supply Other Inform 2", MsgBoxStyle.Exclamation, "ElneTec")
            txtSpecify2.Focus()
            txtSpecify2.BackColor = Color.Yellow
            Return False
        ElseIf (Trim(cboSpecify2.Text) = "") And txtSpecify2.Text <> "" Then
            MsgBox("Please select Other Info 2", MsgBoxStyle.Exclamation, "ElneTec")
            cboSpecify2.Focus()
            cboSpecify2.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cboSpecify3.Text) = "") And txtSpecify3.Text = "" Then
            MsgBox("Please supply Other Inform 3", MsgBoxStyle.Exclamation, "ElneTec")
            txtSpecify3.Focus()
            txtSpecify3.BackColor = Color.Yellow
            Return False
        ElseIf (Trim(cboSpecify3.Text) = "") And txtSpecify3.Text <> "" Then
            MsgBox("Please select Other Info 3", MsgBoxStyle.Exclamation, "ElneTec")
            cboSpecify3.Focus()
            cboSpecify3.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cboSpecify4.Text) = "") And txtSpecify4.Text = "" Then
            MsgBox("Please supply Other Inform 4", MsgBoxStyle.Exclamation, "ElneTec")
            txtSpecify4.Focus()
            txtSpecify4.BackColor = Color.Yellow
            Return False
        ElseIf (Trim(cboSpecify4.Text) = "") And txtSpecify4.Text <> "" Then
            MsgBox("Please select Other Info 4", MsgBoxStyle.Exclamation, "ElneTec")
            cboSpecify4.Focus()
            cboSpecify4.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cboSpecify5.Text) = "") And txtSpecify5.Text = "" Then
            MsgBox("Please supply Other Inform 5", MsgBoxStyle.Exclamation, "ElneTec")
            txtSpecify5.Focus()
            txtSpecify5.BackColor = Color.Yellow
            Return False
        ElseIf (Trim(cboSpecify5.Text) = "") And txtSpecify5.Text <> "" Then
            MsgBox("Please select Other Info 5", MsgBoxStyle.Exclamation, "ElneTec")
            cboSpecify5.Focus()
            cboSpecify5.BackColor = Color.Yellow
            Return False
        End If
        ' Medical pairs are checked one way only. A chosen medical item needs detail text, but
        ' detail text with no chosen item is accepted, unlike the other-info pairs.
        If (Not Trim(cbomed1.Text) = "") And txtmed1.Text = "" Then
            MsgBox("Please supply Medical Info 1", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed1.Focus()
            txtmed1.BackColor = Color.Yellow
            Return False
        End If

        ' Rows run from 1 to 20 in order. With items chosen in rows 3 and 7 and both details
        ' empty, row 3 is reported and row 7 is not reached on that call.
        If (Not Trim(cbomed2.Text) = "") And txtmed2.Text = "" Then
            MsgBox("Please supply Medical Info 2", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed2.Focus()
            txtmed2.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed3.Text) = "") And txtmed3.Text = "" Then
            MsgBox("Please supply Medical Info 3", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed3.Focus()
            txtmed3.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed4.Text) = "") And txtmed4.Text = "" Then
            MsgBox("Please supply Medical Info 4", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed4.Focus()
            txtmed4.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed5.Text) = "") And txtmed5.Text = "" Then
            MsgBox("Please supply Medical Info 5", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed5.Focus()
            txtmed5.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed6.Text) = "") And txtmed6.Text = "" Then
            MsgBox("Please supply Medical Info 6", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed6.Focus()
            txtmed6.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed7.Text) = "") And txtmed7.Text = "" Then
            MsgBox("Please supply Medical Info 7", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed7.Focus()
            txtmed7.BackColor = Color.Yellow
            Return False
        End If

        ' The detail comparison is untrimmed here as well, so spaces alone satisfy the check for
        ' this row and every other medical row.
        If (Not Trim(cbomed8.Text) = "") And txtmed8.Text = "" Then
            MsgBox("Please supply Medical Info 8", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed8.Focus()
            txtmed8.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed9.Text) = "") And txtmed9.Text = "" Then
            MsgBox("Please supply Medical Info 9", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed9.Focus()
            txtmed9.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed10.Text) = "") And txtmed10.Text = "" Then
            MsgBox("Please supply Medical Info 10", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed10.Focus()
            txtmed10.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed11.Text) = "") And txtmed11.Text = "" Then
            MsgBox("Please supply Medical Info 11", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed11.Focus()
            txtmed11.BackColor = Color.Yellow
            Return False
        End If
        If (Not Trim(cbomed12.Text) = "") And txtmed12.Text = "" Then
            MsgBox("Please supply Medical Info 12", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed12.Focus()
            txtmed12.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed13.Text) = "") And txtmed13.Text = "" Then
            MsgBox("Please supply Medical Info 13", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed13.Focus()
            txtmed13.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed14.Text) = "") And txtmed14.Text = "" Then
            MsgBox("Please supply Medical Info 14", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed14.Focus()
            txtmed14.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed15.Text) = "") And txtmed15.Text = "" Then
            MsgBox("Please supply Medical Info 15", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed15.Focus()
            txtmed15.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed16.Text) = "") And txtmed16.Text = "" Then
            MsgBox("Please supply Medical Info 16", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed16.Focus()
            txtmed16.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed17.Text) = "") And txtmed17.Text = "" Then
            MsgBox("Please supply Medical Info 17", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed17.Focus()
            txtmed17.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed18.Text) = "") And txtmed18.Text = "" Then
            MsgBox("Please supply Medical Info 18", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed18.Focus()
            txtmed18.BackColor = Color.Yellow
            Return False
        End If

        If (Not Trim(cbomed19.Text) = "") And txtmed19.Text = "" Then
            MsgBox("Please supply Medical Info 19", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed19.Focus()
            txtmed19.BackColor = Color.Yellow
            Return False
        End If

        ' This is the last medical row; passing it moves on to the optional email checks.
        If (Not Trim(cbomed20.Text) = "") And txtmed20.Text = "" Then
            MsgBox("Please supply Medical Info 20", MsgBoxStyle.Exclamation, "ElneTec")
            txtmed20.Focus()
            txtmed20.BackColor = Color.Yellow
            Return False
        End If

        ' Email addresses are optional: a blank or spaces-only box is skipped. A non-blank box
        ' must pass IsValidEmail, which receives the untrimmed text. No yellow highlight is set
        ' for emails; only focus moves.
        If Not Trim(txtFatherEmailAddress.Text) = "" Then
            If Not IsValidEmail(txtFatherEmailAddress.Text) Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                txtFatherEmailAddress.Focus()
                Return False
            End If
        End If

        ' The mother's address uses the same message as the father's, so the focused control is
        ' the only sign of which address failed.
        If Not Trim(txtMotherEmailAddress.Text) = "" Then
            If Not IsValidEmail(txtMotherEmailAddress.Text) Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                txtMotherEmailAddress.Focus()
                Return False
            End If
        End If
        ' The guardian's address is checked last, so an invalid father or mother address is
        ' reported before this one.
        If Not Trim(txtGuardianEmailAddress.Text) = "" Then
            If Not IsValidEmail(txtGuardianEmailAddress.Text) Then
                MsgBox("Please supply a valid email address", MsgBoxStyle.Exclamation, "ElneTec")
                txtGuardianEmailAddress.Focus()
                Return False
            End If
        End If
        ' Reached only after all the contact, other-info, medical and email checks have passed.
        Return True
    End Function

    ''' <summary>
    ''' Resets the contact, other-info and medical inputs to blank. Combo selections are cleared by
    ''' setting SelectedIndex to -1, except the father title, whose Text is emptied instead. Yellow
    ''' highlights left by ValidateFormData are not reset here.
    ''' </summary>
    Private Sub ClearFormContent()
        'Parents
        cboFatherTitle.Text = ""
        txtFatherFirstName.Text = ""
        txtFatherLastName.Text = ""
        txtFatherOccupation.Text = ""
        txtFatherReligion.Text = ""
        txtFatherEduLevel.Text = ""
        txtFatherResidentialAddress.Text = ""
        txtFatherPostalAddress.Text = ""
        txtFatherPhone.Text = ""
        txtFatherEmailAddress.Text = ""
        'Mother Info TextBoxes
        cboMotherTitle.SelectedIndex = -1
        txtMotherFirstName.Text = ""
        txtMotherLastName.Text = ""
        txtMotherOccupation.Text = ""
        txtMotherReligion.Text = ""
        txtMotherEduLevel.Text = ""
        txtMotherResidentialAddress.Text = ""
        txtMotherPostalAddress.Text = ""
        txtMotherPhone.Text = ""
        txtMotherEmailAddress.Text = ""
        'Guardian
        cboGuardianTitle.SelectedIndex = -1
        ' The guardian group also includes the relation-to-student box, which has no counterpart
        ' for the father or mother.
        txtGuardianFirstName.Text = ""
        txtGuardianLastName.Text = ""
        txtGuardianOccupation.Text = ""
        txtGuardianReligion.Text = ""
        txtGuardianEduLevel.Text = ""
        txtGuardianResidentialAddress.Text = ""
        txtGuardainPostalAddress.Text = ""
        txtGuardianPhone.Text = ""
        txtGuardianEmailAddress.Text = ""
        txtGuardianRelationToStudent.Text = ""
        'OtherInfo
        cboSpecify1.SelectedIndex = -1
        txtSpecify1.Text = ""

        cboSpecify2.SelectedIndex = -1
        txtSpecify2.Text = ""

        cboSpecify3.SelectedIndex = -1
        txtSpecify3.Text = ""

        cboSpecify4.SelectedIndex = -1
        txtSpecify4.Text = ""

        cboSpecify5.SelectedIndex = -1
        txtSpecify5.Text = ""

        ' All twenty medical combo boxes are deselected but keep their items, unlike the title
        ' combo boxes cleared below.
        cbomed1.SelectedIndex = -1
        cbomed2.SelectedIndex = -1
        cbomed3.SelectedIndex = -1
        cbomed4.SelectedIndex = -1
        cbomed5.SelectedIndex = -1
        cbomed6.SelectedIndex = -1
        cbomed7.SelectedIndex = -1
        cbomed8.SelectedIndex = -1
        cbomed9.SelectedIndex = -1
        cbomed10.SelectedIndex = -1
        cbomed11.SelectedIndex = -1
        cbomed12.SelectedIndex = -1
        cbomed13.SelectedIndex = -1
        cbomed14.SelectedIndex = -1
        cbomed15.SelectedIndex = -1
        cbomed16.SelectedIndex = -1
        cbomed17.SelectedIndex = -1
        cbomed18.SelectedIndex = -1
        cbomed19.SelectedIndex = -1
        cbomed20.SelectedIndex = -1
        ' Blanking every detail box together with its combo leaves each medical row in the state
        ' that the one-way medical check accepts.
        txtmed1.Text = ""
        txtmed2.Text = ""
        txtmed3.Text = ""
        txtmed4.Text = ""
        txtmed5.Text = ""
        txtmed6.Text = ""
        txtmed7.Text = ""
        txtmed8.Text = ""
        txtmed9.Text = ""
        txtmed10.Text = ""
        txtmed11.Text = ""
        txtmed12.Text = ""
        txtmed13.Text = ""
        txtmed14.Text = ""
        txtmed15.Text = ""
        txtmed16.Text = ""
        txtmed17.Text = ""
        txtmed18.Text = ""
        txtmed19.Text = ""
        txtmed20.Text = ""
        'Clear Others

        cboFatherTitle.Items.Clear()
        ' Along with the father title list just above, the guardian and mother title lists lose
        ' all their items. Their earlier deselection is overridden, and nothing can be chosen in
        ' them until items are added again.
        cboGuardianTitle.Items.Clear()
        cboMotherTitle.Items.Clear()

    End Sub 'ClearFormContent
End Class

' Prefills the parent and guardian boxes on this second admission form by copying the surname,
' both addresses and the SMS phone from the AddStudent form's boxes.
Imports System.Data.SqlClient


Partial Public Class AddStudent2
    Inherits System.Windows.Forms.Form

    Private Sub GetStudentDetail()
        Try
            ' The father shares the student's surname, not the student's first name, so his
            ' first-name box is left empty for the user to fill.
            txtFatherFirstName.Text = ""
            txtFatherLastName.Text = AddStudent.txtLastName.Text
            txtFatherPostalAddress.Text = AddStudent.txtPostalAddress.Text
            txtFatherResidentialAddress.Text = AddStudent.txtResidentialAddress.Text
            txtFatherPhone.Text = AddStudent.txtPhoneSMS.Text

            ' The mother also takes the student's surname, and her first-name box is left as it
            ' is.
            txtMotherLastName.Text = AddStudent.txtLastName.Text
            txtMotherPostalAddress.Text = AddStudent.txtPostalAddress.Text
            txtMotherResidentialAddress.Text = AddStudent.txtResidentialAddress.Text
            txtMotherPhone.Text = AddStudent.txtPhoneSMS.Text

            ' Only the guardian's contact details are copied, because the guardian's name boxes
            ' are never filled here.
            txtGuardainPostalAddress.Text = AddStudent.txtPostalAddress.Text
            txtGuardianResidentialAddress.Text = AddStudent.txtResidentialAddress.Text
            txtGuardianPhone.Text = AddStudent.txtPhoneSMS.Text
        Catch ex As Exception
            ' A failure is only logged through el, and boxes filled before the error keep their
            ' copied values.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim str2 As [String] = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
        End Try

    End Sub

End Class

Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmAddStudent2Monthly
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the student's surname, addresses and SMS phone into the father, mother and guardian
    ''' fields. Each assignment replaces existing text, so calling this after the user has typed
    ''' parent details discards those edits.
    ''' </summary>
    Private Sub GetStudentDetail()
        Try

            ' My.Forms.AddStudent is the form's default instance, which My.Forms creates on first
            ' use. If the student details were typed into a separately created AddStudent window,
            ' every value read here comes from a blank default instance instead.
            ' The father's first name is not the student's and is left for the user to enter.
            txtFatherFirstName.Text = ""
            txtFatherLastName.Text = My.Forms.AddStudent.txtLastName.Text

            txtFatherPostalAddress.Text = My.Forms.AddStudent.txtPostalAddress.Text
            txtFatherResidentialAddress.Text = My.Forms.AddStudent.txtResidentialAddress.Text
            ' The same txtPhoneSMS value goes to all three phone fields. Changing which student
            ' field is read here affects the father, mother and guardian alike.
            txtFatherPhone.Text = My.Forms.AddStudent.txtPhoneSMS.Text

            ' The mother's first name is not copied and is left for the user to enter.
            txtMotherLastName.Text = My.Forms.AddStudent.txtLastName.Text
            txtMotherPostalAddress.Text = My.Forms.AddStudent.txtPostalAddress.Text
            txtMotherResidentialAddress.Text = My.Forms.AddStudent.txtResidentialAddress.Text
            txtMotherPhone.Text = My.Forms.AddStudent.txtPhoneSMS.Text

            ' Only the guardian's addresses and phone are prefilled. The guardian's first and last
            ' names stay as they are, because a guardian may not share the student's surname.
            txtGuardainPostalAddress.Text = My.Forms.AddStudent.txtPostalAddress.Text
            txtGuardianResidentialAddress.Text = My.Forms.AddStudent.txtResidentialAddress.Text
            txtGuardianPhone.Text = My.Forms.AddStudent.txtPhoneSMS.Text


        Catch ex As Exception
            ' An exception stops the copying at the failing line. Fields assigned before it keep
            ' the new text, and fields after it keep whatever they already held, so the form can
            ' be left partly prefilled.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strMsg As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            Exit Sub
        End Try
    End Sub
End Class

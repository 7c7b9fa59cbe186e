' Looks up students for the individual billing form. One routine reads the current student's sex,
' residence type, nationality and house into form-level fields. Two others fill lsbStudent with
' matching students, either by class or by the ID or names typed into the search boxes. Each
' routine opens a reader through General.CreateReader, reads the rows and closes it; on failure it
' logs through el and closes any open reader, and two of the routines also email the error. Option
' Compare Text makes string tests such as StudentType = "StudentID" ignore case.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Partial Public Class frmBillIndividual
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' If the query returns several rows, the last row's values remain in the fields. If it returns
    ''' none, the fields keep whatever they held before.
    ''' </summary>
    Private Sub GetGenderResidence()

        Dim SQLstring As String

        Dim Reader As SqlDataReader

        Try

            ' The lookup uses lblStudentID's text, so that label must hold the student ID before
            ' this runs.
            SQLstring = "SELECT Sex,ResidenceType,Nationality,House FROM Student WHERE student_id=" & General.DBText(lblStudentID.Text)
            Reader = General.CreateReader(SQLstring)
            While Reader.Read()

                Gender = General.DBGetInteger(Reader.Item("Sex"))
                ResidenceType = General.DBGetInteger(Reader.Item("ResidenceType"))
                Nationality = General.DBGetInteger(Reader.Item("Nationality"))
                House = General.DBGetInteger(Reader.Item("House"))

            End While

            Reader.Close()
            Reader = Nothing
        Catch ex As Exception

            ' Reader is still Nothing if CreateReader itself failed, so it is closed only when it
            ' exists.
            If Not Reader Is Nothing Then

                Reader.Close()
                Reader = Nothing

            End If

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim err As String = ex.Message + Environment.NewLine + ex.StackTrace
            err += Environment.NewLine + "Error"

            General.SendEmail(err)

        End Try

    End Sub

    Private Sub GetStudentInClass(ByVal classname As String)

        ' The list is cleared before the query, so a failed query leaves it empty rather than
        ' stale.
        lsbStudent.Items.Clear()

        Dim SQLstring As String
        Dim Reader As SqlDataReader

        Try

            ' The class value goes through DBNum, not DBText, and rows are sorted by last name.
            SQLstring = "SELECT student_id,firstname,middlenames,lastname FROM student WHERE class=" & General.DBNum(classname) & " ORDER BY lastname asc"
            Reader = General.CreateReader(SQLstring)

            Dim StudentListitem As ListViewItem

            While Reader.Read()

                StudentListitem = lsbStudent.Items.Add(Reader("student_id").ToString)
                ' Names show here as first, middle, last, while GetStudent shows last, first,
                ' middle and adds a phone column.
                StudentListitem.SubItems.Add(Reader("FirstName").ToString + " " + Reader("middlenames").ToString + " " + Reader("LastName").ToString)

            End While

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim err As String = ex.Message + Environment.NewLine + ex.StackTrace
            err += Environment.NewLine + "Error"

            If Not Reader Is Nothing Then

                Reader.Close()
                Reader = Nothing

            End If

        End Try

    End Sub

    ''' <summary>
    ''' A StudentType of "StudentID", in any case, searches by the index number box; any other value
    ''' searches by the name boxes.
    ''' </summary>
    Private Sub GetStudent(ByVal StudentType As String)

        lsbStudent.Items.Clear()

        Dim SQLstring As String
        Dim Reader As SqlDataReader

        Try

            ' Both branches below replace this default query.
            SQLstring = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" + General.DBText(rtbIndexNo.Text)

            If StudentType = "StudentID" Then
                SQLstring = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE student_id=" + General.DBText(rtbIndexNo.Text)
            Else
                ' With both names, both are matched. With only the first name, that name alone is
                ' matched. Otherwise only the last name box is used.
                If rtbFirstName.Text <> "" And rtbLastName.Text <> "" Then

                    ' This query lists its columns in a different order, but rows are read by
                    ' column name, so the list layout is unchanged.
                    SQLstring = "SELECT student_id,FirstName,LastName,middlenames,PhoneSMS FROM Student WHERE FirstName like " + General.DBText(rtbFirstName.Text) + " AND LastName like " + General.DBText(rtbLastName.Text) + "ORDER BY student_id"
                ElseIf rtbFirstName.Text <> "" And rtbLastName.Text = "" Then

                    SQLstring = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE FirstName like " + General.DBText(rtbFirstName.Text) + " ORDER BY student_id"
                Else

                    SQLstring = "SELECT student_id,firstname,middlenames,lastname,PhoneSMS FROM student WHERE LastName like " + General.DBText(rtbLastName.Text) + " ORDER BY student_id"
                End If
            End If

            Reader = General.CreateReader(SQLstring)

            Dim StudentListitem As ListViewItem

            While Reader.Read()

                StudentListitem = lsbStudent.Items.Add(Reader("student_id").ToString)
                StudentListitem.SubItems.Add(Reader("LastName").ToString + " " + Reader("FirstName").ToString + " " + Reader("middlenames").ToString)
                StudentListitem.SubItems.Add(General.DBGetText(Reader("PhoneSMS").ToString))

            End While

            ' HasRows still reports whether the query returned anything after the loop, so the
            ' message appears only when nothing matched.
            If Not Reader.HasRows Then

                MsgBox("No Records found", MsgBoxStyle.Information, "ElneTec")

            End If

            Reader.Close()
            Reader = Nothing

        Catch ex As Exception

            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            Dim err As String = ex.Message + Environment.NewLine + ex.StackTrace
            err += Environment.NewLine + "Error"

            General.SendEmail(err)

            If Not Reader Is Nothing Then

                Reader.Close()
                Reader = Nothing

            End If

        End Try

    End Sub

    Private Sub btnAddItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'For the Items to be billed
        frmAddToMonthlyBill.Show()

    End Sub
End Class

' Turns the student record shown on the form into printable text, and splits text into pages for
' printing. The toolbar print handler joins the form's control values into the shared
' documentContents field and hands the job to PrintDocument2. ReadDocument instead loads
' documentContents from a file in the configured print folder and copies it into stringToPrint.
' The PrintDocument1 page handler uses up stringToPrint page by page and refills it from
' documentContents once the last page is out. Both paths write documentContents, so whichever ran
' last decides what that refill holds.
Option Compare Text
Option Explicit On

Imports System.IO
Imports System.Drawing.Printing

Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole report string in one pass and then prints it. Any exception while reading
    ''' controls or starting the print job is caught below and shown as a message box.
    ''' </summary>
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Try

            ' Assigning here rather than appending discards text left by an earlier print or by
            ' ReadDocument, so each click starts a fresh report.
            documentContents = vbNewLine + vbNewLine
            documentContents += vbTab + vbTab + "[ STUDENTS INFORMATION ]" + vbNewLine + vbNewLine
            documentContents = documentContents + "Student ID :" + vbTab + txtStudent_ID.Text + vbTab + vbTab + "Parent ID:" + vbTab + txtParentID.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Name :" + vbTab + txtFirstname.Text + " " + txtMiddlename.Text + " " + txtLastName.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Sex :" + vbTab + cboSex.Text + vbTab + vbTab + "Date of Birth :" + vbTab + dtpDOB.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Date Admitted :" + vbTab + dtpDOA.Text + vbTab + "Class:" + vbTab + cboClass.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Programme :" + vbTab + cboProgramme.Text + vbTab + vbTab + "House:" + vbTab + cboHouse.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Postal Address :" + vbTab + txtPostalAddress.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Residential Address :" + vbTab + txtResidentialAddress.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Admission commence :" + vbTab + dtpDAC.Text + vbTab + "Course Duration:" + vbTab + nudCourseDuration.Text + vbNewLine + vbNewLine
            documentContents = documentContents + "Subjects :" + vbNewLine
            'SUBJECTS
            Dim p As Integer = 0
            ' p counts the subjects already on the current row. At p 0 and 1 a name is only
            ' tab-prefixed. At p 2 a line break is added and p is set to -1, so the increment
            ' brings it back to 0. With five subjects the rows hold three and then two, and the
            ' second row ends without a line break.
            For k As Integer = 0 To lvwSubStudOffered.Items.Count - 1
                If p < 2 Then
                    documentContents = documentContents + vbTab + lvwSubStudOffered.Items(k).Text
                Else
                    documentContents = documentContents + vbTab + lvwSubStudOffered.Items(k).Text + vbNewLine
                    p = -1
                End If
                p += 1
            Next
            ' Each of the ten specify pairs is added only when its combo box has text. The
            ' matching text box value follows after a tab even when it is empty.
            If cboSpecify1.Text <> "" Then
                documentContents = documentContents + cboSpecify1.Text + vbTab + txtSpecify1.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify2.Text <> "" Then
                documentContents = documentContents + cboSpecify2.Text + vbTab + txtSpecify2.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify3.Text <> "" Then
                documentContents = documentContents + cboSpecify3.Text + vbTab + txtSpecify3.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify4.Text <> "" Then
                documentContents = documentContents + cboSpecify4.Text + vbTab + txtSpecify4.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify5.Text <> "" Then
                documentContents = documentContents + cboSpecify5.Text + vbTab + txtSpecify5.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify6.Text <> "" Then
                documentContents = documentContents + cboSpecify6.Text + vbTab + txtSpecify6.Text + vbNewLine + vbNewLine
            End If
            If cboSpecify7.Text <> "" Then
                documentContents = documentContents + cboSpecify7.Text + vbTab + txtSpecify7.Text + vbNewLine + vbNewLine
            End If

            If cboSpecify8.Text <> "" Then
                documentContents = documentContents + cboSpecify8.Text + vbTab + txtSpecify8.Text + vbNewLine + vbNewLine
            End If

            If cboSpecify9.Text <> "" Then
                documentContents = documentContents + cboSpecify9.Text + vbTab + txtSpecify9.Text + vbNewLine + vbNewLine
            End If

            If cboSpecify10.Text <> "" Then
                documentContents = documentContents + cboSpecify10.Text + vbTab + txtSpecify10.Text + vbNewLine + vbNewLine
            End If

            ' Blank lines separate the subjects and specify lines from the parent sections that
            ' follow.
            documentContents = documentContents + vbNewLine + vbNewLine

            ' PARENTS INFO
            If txtFatherFirstName.Text <> "" Then

                ' This father section, like the mother and guardian sections below, appears only
                ' when that person's first name is filled in. Every other field in the section is
                ' printed as it stands, empty or not.
                documentContents = documentContents + vbTab + vbTab + "[ FATHER INFORMATION ]" + vbNewLine + vbNewLine
                documentContents = documentContents + "Name :" + vbTab + cboFatherTitle.Text + " " + txtFatherFirstName.Text + " " + txtFatherLastName.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Postal Address :" + vbTab + txtFatherPostalAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Residential Address :" + vbTab + txtFatherResidentialAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Cell/Home Phone :" + vbTab + txtFatherPhone.Text + vbTab + vbTab + "Email Address:" + vbTab + txtFatherEmailAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Educational Level :" + vbTab + txtFatherEduLevel.Text + vbTab + vbTab + "Occupation:" + vbTab + txtFatherOccupation.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Religion :" + vbTab + txtFatherReligion.Text + vbNewLine + vbNewLine + vbNewLine
            End If
            ' Same layout as the father section, read from the mother's controls.
            If txtMotherFirstName.Text <> "" Then
                documentContents = documentContents + vbTab + vbTab + "[ MOTHER INFORMATION ]" + vbNewLine + vbNewLine
                documentContents = documentContents + "Name :" + vbTab + cboMotherTitle.Text + " " + txtMotherFirstName.Text + " " + txtMotherLastName.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Postal Address :" + vbTab + txtMotherPostalAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Residential Address :" + vbTab + txtMotherResidentialAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Cell/Home Phone :" + vbTab + txtMotherPhone.Text + vbTab + vbTab + "Email Address:" + vbTab + txtMotherEmailAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Educational Level :" + vbTab + txtMotherEduLevel.Text + vbTab + vbTab + "Occupation:" + vbTab + txtMotherOccupation.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Religion :" + vbTab + txtMotherReligion.Text + vbNewLine + vbNewLine + vbNewLine
            End If

            ' The guardian section adds a relation-to-student line to the fields the father and
            ' mother sections print.
            If txtGuardianFirstName.Text <> "" Then
                documentContents = documentContents + vbTab + vbTab + "[ GUARDIAN INFORMATION ]" + vbNewLine + vbNewLine
                documentContents = documentContents + "Name :" + vbTab + cboGuardianTitle.Text + " " + txtGuardianFirstName.Text + " " + txtGuardianLastName.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Postal Address :" + vbTab + txtGuardianPostalAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Residential Address :" + vbTab + txtGuardianResidentialAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Cell/Home Phone :" + vbTab + txtGuardianPhone.Text + vbTab + vbTab + "Email Address:" + vbTab + txtGuardianEmailAddress.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Educational Level :" + vbTab + txtGuardianEduLevel.Text + vbTab + vbTab + "GuardianShip Commenced:" + vbTab + vbNewLine + vbNewLine
                documentContents = documentContents + "Relation To Student:" + vbTab + txtGuardianRelationToStudent.Text + vbTab + vbTab + "Occupation:" + vbTab + txtGuardianOccupation.Text + vbNewLine + vbNewLine
                documentContents = documentContents + "Religion :" + vbTab + txtGuardianReligion.Text + vbNewLine + vbNewLine + vbNewLine
            End If
            ' This method fills documentContents only. stringToPrint, which the PrintDocument1
            ' page handler reads, is left unchanged.
            PrintDocument2.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the print text from a file and primes stringToPrint. It must run before PrintDocument1
    ''' prints; otherwise the page handler works on whatever stringToPrint already held.
    ''' </summary>
    Private Sub ReadDocument()
        Dim strFileName As String = "trash.txt"
        Dim strPath As String = My.Settings.PrintFolder
        ' The folder and file name are joined with no separator added, so the PrintFolder setting
        ' must end in one. FileMode.Open throws if the file does not exist, and nothing here
        ' catches it.
        Dim strFilePath As String = strPath & strFileName
        ' Sets the name PrintDocument1 reports for its print job to the file's name.
        PrintDocument1.DocumentName = strFileName
        Using fsSource As New FileStream(strFilePath, FileMode.Open)
            Using reader As New StreamReader(fsSource)
                documentContents = reader.ReadToEnd()
            End Using
        End Using
        ' The page handler consumes stringToPrint, while documentContents keeps the full text for
        ' the reset after the last page.
        stringToPrint = documentContents
    End Sub

    ''' <summary>
    ''' Called once per page. Each call prints as much of the remaining text as fits and trims it
    ''' off, so successive calls walk through the document.
    ''' </summary>
    Public Sub printDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim charactersPrinted As Integer = 0
        Dim linesPrinted As Integer = 0
        ' MeasureString reports how many characters fit inside the margin rectangle, using the
        ' same font and format as the drawing call. That count tells how far to advance for the
        ' next page.
        e.Graphics.MeasureString(stringToPrint, Me.Font, e.MarginBounds.Size, StringFormat.GenericTypographic, charactersPrinted, linesPrinted)
        ' The whole remaining string is drawn but clipped to the margin bounds, so only the
        ' measured part appears on this page.
        e.Graphics.DrawString(stringToPrint, Me.Font, System.Drawing.Brushes.Black, e.MarginBounds, StringFormat.GenericTypographic)
        ' Example: with 5,000 characters left and 3,200 fitting, 1,800 remain and another page is
        ' requested. Once the rest fits, the length becomes 0 and printing stops.
        stringToPrint = stringToPrint.Substring(charactersPrinted)
        e.HasMorePages = (stringToPrint.Length > 0)
        If Not e.HasMorePages Then
            ' Refilling stringToPrint with the full text lets a later print or preview of
            ' PrintDocument1 start again from the first page.
            stringToPrint = documentContents
        End If
    End Sub
End Class

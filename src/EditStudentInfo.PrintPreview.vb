' Builds a plain-text student record and pages it onto printed sheets. WriteDocument fills file
' number 1 with fixed-column text taken from the form's controls, section by section, and skips
' any section whose first-name field (or first extra-info field) is empty. The print-preview
' button runs WriteDocument, then ReadDocument, then shows PrintPreviewDialog1 on PrintDocument1.
' The PrintDocument2 page handler draws a bold heading on the first page, then as much of
' stringToPrint as fits on each page, and carries the rest over. It shares the class fields count,
' stringToPrint and documentContents between pages and resets them when the text runs out.
Option Compare Text
Option Explicit On
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Partial Public Class EditStudentInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds trash.txt in the print folder on each call, because OpenMode.Output truncates it.
    ''' TAB(n) jumps to column n, SPC(n) writes n spaces, and PrintLine(1) on its own writes a blank
    ''' line, so each field is followed by an empty line. File number 1 must not already be open
    ''' elsewhere in the program, or FileOpen raises an error.
    ''' </summary>
    Private Sub WriteDocument()
        FileOpen(1, My.Settings.PrintFolder & "trash.txt", OpenMode.Output)
        Dim subject As String
        ' The student section, subject list included, is written only when a first name is
        ' entered. The parent, guardian and other-info sections below are decided separately, so
        ' they can appear without it.
        If txtFirstname.Text <> "" Then

            ' Print leaves the line open after the title. The title starts at column 50 and runs
            ' 17 characters, which is past column 40, so TAB(40) in the next call moves to a new
            ' line and the asterisk rule starts on its own line.
            Print(1, TAB(50), "NORTHWOOD COLLEGE")
            PrintLine(1, TAB(40), "***************************************************************")
            PrintLine(1)
            PrintLine(1, TAB(50), "[ STUDENT INFORMATION ]")
            PrintLine(1)
            PrintLine(1, SPC(13), "Student ID :", SPC(2), txtStudent_ID.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Parent ID :", SPC(2), txtParentID.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Name :", SPC(2), txtFirstname.Text & " " & txtMiddlename.Text & " " & txtLastName.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Sex :", SPC(2), cboSex.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Programme :", SPC(2), cboProgramme.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Date of Birth :", SPC(2), dtpDOB.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Class/Form : :", SPC(2), cboClass.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Date Admitted :", SPC(2), dtpDAC.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "House :", SPC(2), cboHouse.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Course Duration :", SPC(2), nudCourseDuration.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Admission Commence :", SPC(2), dtpDAC.Text, TAB(65))
            PrintLine(1)
            PrintLine(1, SPC(13), "Postal Address :", SPC(2), txtPostalAddress.Text)
            PrintLine(1)
            ' Each extra pair is written only when its text box has text, labelled with whatever
            ' the matching combo box shows. An empty combo gives just the indent, two spaces and
            ' the value.
            If txtSpecify1.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify1.Text, SPC(2), txtSpecify1.Text)
                PrintLine(1)
            End If
            If txtSpecify2.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify2.Text, SPC(2), txtSpecify2.Text)
                PrintLine(1)
            End If
            If txtSpecify3.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify3.Text, SPC(2), txtSpecify3.Text)
                PrintLine(1)
            End If
            If txtSpecify4.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify4.Text, SPC(2), txtSpecify4.Text)
                PrintLine(1)
            End If
            If txtSpecify5.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify5.Text, SPC(2), txtSpecify5.Text)
                PrintLine(1)
            End If
            If txtSpecify6.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify6.Text, SPC(2), txtSpecify6.Text)
                PrintLine(1)
            End If
            If txtSpecify7.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify7.Text, SPC(2), txtSpecify7.Text)
                PrintLine(1)
            End If
            If txtSpecify8.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify8.Text, SPC(2), txtSpecify8.Text)
                PrintLine(1)
            End If
            If txtSpecify9.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify9.Text, SPC(2), txtSpecify9.Text)
                PrintLine(1)
            End If
            If txtSpecify10.Text <> "" Then
                PrintLine(1, SPC(13), cboSpecify10.Text, SPC(2), txtSpecify10.Text)
                PrintLine(1)
            End If

            PrintLine(1, SPC(13), "Subjects:")

            ' Writes one line per ListView item at column 50. An empty list leaves only the
            ' "Subjects:" heading.
            For i As Integer = 0 To lvwSubStudOffered.Items.Count - 1
                subject = lvwSubStudOffered.Items(i).Text
                PrintLine(1, TAB(50), subject)

            Next

            PrintLine(1)
            PrintLine(1)


        End If
        ' Written only when the father's first name is filled in. The remaining father fields
        ' print even when empty, giving a label with nothing after it.
        If txtFatherFirstName.Text <> "" Then
            PrintLine(1, TAB(50), "[ FATHER INFORMATION ]")
            PrintLine(1)
            PrintLine(1)
            PrintLine(1, SPC(13), "Name :", SPC(2), cboFatherTitle.Text & " " & txtFatherFirstName.Text & " " & txtFatherLastName.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Residential Address :", SPC(2), txtFatherResidentialAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Postal Address :", SPC(2), txtFatherPostalAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Cell/Home Phone :", SPC(2), txtFatherPhone.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Occupation :", SPC(2), txtFatherOccupation.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Educational Level :", SPC(2), txtFatherEduLevel.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Email Address :", SPC(2), txtFatherEmailAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Religion :", SPC(2), txtFatherReligion.Text)
            PrintLine(1)
        End If
        ' This blank line is written whether or not either parent section appeared.
        PrintLine(1)
        If txtMotherFirstName.Text <> "" Then
            PrintLine(1)
            PrintLine(1, TAB(50), "[ MOTHER INFORMATION ]")
            PrintLine(1)
            PrintLine(1)
            PrintLine(1, SPC(13), "Name :", SPC(2), cboMotherTitle.Text & " " & txtMotherFirstName.Text & " " & txtMotherLastName.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Postal Address :", SPC(2), txtMotherPostalAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Residential Address :", SPC(2), txtMotherResidentialAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Cell/Home Phone :", SPC(2), txtMotherPhone.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Occupation :", SPC(2), txtMotherOccupation.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Educational Level :", SPC(2), txtMotherEduLevel.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Email Address :", SPC(2), txtMotherEmailAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Religion :", SPC(2), txtMotherReligion.Text)
            PrintLine(1)
        End If


        ' This heading starts at column 20, unlike the student and parent headings. The section
        ' ends with the "Guardianship Commence" label and an empty value, with no trailing blank
        ' line.
        If txtGuardianFirstName.Text <> "" Then
            PrintLine(1)
            PrintLine(1, TAB(20), "[ GUARDIAN INFORMATION ]")
            PrintLine(1)
            PrintLine(1)
            PrintLine(1, SPC(13), "Name :", SPC(2), cboGuardianTitle.Text & " " & txtGuardianFirstName.Text & " " & txtGuardianLastName.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Postal Address :", SPC(2), txtGuardianPostalAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Residential Address :", SPC(2), txtGuardianResidentialAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Postal Address :", SPC(2), txtGuardianPostalAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Cell/Home Phone :", SPC(2), txtGuardianPhone.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Occupation :", SPC(2), txtGuardianOccupation.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Educational Level :", SPC(2), txtGuardianEduLevel.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Email Address :", SPC(2), txtGuardianEmailAddress.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Religion :", SPC(2), txtGuardianReligion.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Relationship To Student :", SPC(2), txtGuardianRelationToStudent.Text)
            PrintLine(1)
            PrintLine(1, SPC(13), "Guardianship Commence :", SPC(2), "")

        End If


        ' The whole section depends only on the first extra field. If txtSpecify1 is empty, fields
        ' 2 to 10 are not listed here even when filled, though they still appear in the student
        ' section when that section is written. Inside, each field is checked again and labelled
        ' by its position instead of its combo box.
        If txtSpecify1.Text <> "" Then

            PrintLine(1)


            PrintLine(1, TAB(20), "[ OTHER INFORMATION ]")
            PrintLine(1)
            PrintLine(1)

            If txtSpecify1.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 1 :", SPC(2), txtSpecify1.Text)
                PrintLine(1)
            End If
            If txtSpecify2.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 2 :", SPC(2), txtSpecify2.Text)
                PrintLine(1)
            End If
            If txtSpecify3.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 3 :", SPC(2), txtSpecify3.Text)
                PrintLine(1)
            End If
            If txtSpecify4.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 4 :", SPC(2), txtSpecify4.Text)
                PrintLine(1)
            End If

            If txtSpecify5.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 5 :", SPC(2), txtSpecify5.Text)
                PrintLine(1)
            End If
            If txtSpecify6.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 6 :", SPC(2), txtSpecify6.Text)
                PrintLine(1)
            End If
            If txtSpecify7.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 7 :", SPC(2), txtSpecify7.Text)
                PrintLine(1)
            End If
            If txtSpecify8.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 8 :", SPC(2), txtSpecify8.Text)
                PrintLine(1)
            End If
            If txtSpecify9.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 9 :", SPC(2), txtSpecify9.Text)
                PrintLine(1)
            End If
            If txtSpecify10.Text <> "" Then
                PrintLine(1, SPC(13), "Other Info 10 :", SPC(2), txtSpecify10.Text)
                PrintLine(1)
            End If
        End If
        PrintLine(1)
        ' Closing flushes and releases file number 1, so the file is complete and the number is
        ' free for the next call.
        FileClose(1)
    End Sub
    Private Sub tsbPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbPrintPreview.Click
        ' WriteDocument finishes and closes the file before ReadDocument runs. The dialog is then
        ' pointed at PrintDocument1 and shown modally, so this handler returns only after the
        ' preview closes.
        WriteDocument()
        ReadDocument()
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs once per page, and printing keeps calling it while HasMorePages is set true. Page state
    ''' lives in class fields: count marks whether the heading has been drawn, and stringToPrint
    ''' holds the text not yet printed.
    ''' </summary>
    Private Sub Printdocument2_PrintPage(ByVal sender As Object, _
      ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage


        ' Sets the name the print job carries while it is queued.
        PrintDocument2.DocumentName = "Student Information"
        ' Mono's printer Graphics places text in points (fonts sized for 96 dpi) whatever the page unit,
        ' and clips to the box in 1/100 inch: in points scaled by 0.72, text and box meet.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.Graphics.PageUnit = GraphicsUnit.Point : e.Graphics.Transform = New Matrix(0.72F, 0, 0, 0.72F, 0, 0)
        ' To make more than one page.
        '
        Dim printFont As Font
        Dim stringForPage As String _
            = String.Empty

        ' make the StringFormat of the page.
        '
        Dim fmt As New StringFormat

        ' When the word wrapping clips a line,
        ' move down and print the remaining characters.
        '
        Dim intLinesFilled, intCharsFitted As Integer
        Dim startBox As RectangleF
        Dim tabStops() As Single
        Dim headers As String

        ' print the student info if not done.
        '
        If count < 1 Then
            ' Draw the headers for the columns.
            '
            headers += ControlChars.Tab & "Northwood College" & ControlChars.CrLf
            headers += ControlChars.Tab & _
                "-------------------------------------------------------"

            ' The heading box covers the whole margin area, and the two heading lines fill only
            ' its top.
            Dim headerBox As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
            printFont = New Font("Arial", 16, FontStyle.Bold)
            ReDim tabStops(1)
            ' Tab stop entries are offsets from the previous stop. With a 650-unit margin width
            ' (Letter paper, one-inch margins, hundredths of an inch), the leading tab lands at
            ' 260 and a second tab would land at 520.
            tabStops(0) = e.MarginBounds.Width * 4 / 10
            tabStops(1) = e.MarginBounds.Width * 4 / 10

            fmt.SetTabStops(0, tabStops)

            '	The method Graphics.MeasureString can measure the display area of 
            '	the text for the given font within such a bounding 
            '	box, taking tabstops into account. 
            e.Graphics.DrawString(headers & "", printFont, Brushes.Black, headerBox, fmt)
            printFont.Dispose()
            ' stringToPrint is loaded from documentContents only on the first page. Later pages
            ' continue from whatever the previous page left.
            stringToPrint = documentContents
            ' Once count is 1, later pages of the same run skip the heading.
            count += 1
        End If



        ' Draws the correct number of characters on this page.
        '
        printFont = New Font("Arial", 8, FontStyle.Regular)
        ' The body box starts six 8-point line heights below the top margin, leaving room for the
        ' heading. Its height is the margin height minus 4.5 line heights, so its bottom edge sits
        ' 1.5 line heights below the bottom margin. The top offset applies on every page,
        ' including those without a heading.
        startBox = New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top + (printFont.GetHeight(e.Graphics) * 6), e.MarginBounds.Width, e.MarginBounds.Height - (printFont.GetHeight(e.Graphics) * 4.5))
        ' Four stops 120 units apart put tabs in the text at 120, 240, 360 and 480 from the box's
        ' left edge.
        ReDim tabStops(3)
        tabStops(0) = 120
        tabStops(1) = 120
        tabStops(2) = 120
        tabStops(3) = 120

        fmt.SetTabStops(0, tabStops)
        printFont.Dispose()
        printFont = New Font("Arial", 8, FontStyle.Regular)
        ' intCharsFitted receives how many characters of stringToPrint fit in the box with this
        ' font and format. DrawString then draws the same string in the same box and clips at the
        ' same point.
        e.Graphics.MeasureString(stringToPrint, printFont, _
           startBox.Size, fmt, _
           intCharsFitted, intLinesFilled)
        e.Graphics.DrawString(stringToPrint, _
            printFont, Brushes.Black, startBox, fmt)
        printFont.Dispose()
        fmt.Dispose()

        ' Once the stringToPrint has been totally read,
        ' reset for the next time the module is used.
        '
        stringToPrint = stringToPrint.Substring(intCharsFitted)
        e.HasMorePages = stringToPrint.Length > 0
        ' After the last page, stringToPrint and count are reset so the next print or preview run
        ' starts again with the heading and the full text.
        If Not e.HasMorePages Then
            stringToPrint = documentContents
            count = 0
        End If

    End Sub
End Class

' Builds a class report for one subject, term and academic year, using the class picked on the
' student screen that opened this form. Loading fills the subject and year lists. Submit runs four
' steps in a fixed order: clear the ClassReport table, count the matching records, read each
' student's overall percentage and name into ReportArray, then insert those rows into ClassReport.
' After that it opens the built-in report viewer. ReportArray and IntCounter carry data between
' the steps, so ArrayCount must run before GetData and CreateReport.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmSelectSubjectTermYear
    Dim el As ErrorLogger
    ''' <summary>
    ''' Each row is one student: column 0 holds the overall total percentage as text, and column 1
    ''' holds the name as "Last First Middle". ArrayCount resizes the array before GetData fills it.
    ''' </summary>
    Dim ReportArray(,) As Object = New Object(0, 0) {}
    ''' <summary>
    ''' Record count found by ArrayCount, which CreateReport also uses as the last row index to
    ''' scan.
    ''' </summary>
    Dim IntCounter As Integer
    Dim intPercentage As Integer = 30
    ''' <summary>Set by OldStudentInformation: its past student's class, with the marks archived in CAPastStudents.</summary>
    Friend PastStudent As Boolean

    Dim grade1 As String
    Dim grade2 As String
    Dim grade3 As String
    Dim grade4 As String
    Dim grade5 As String
    Dim grade6 As String
    Dim grade7 As String
    Dim grade8 As String
    Dim grade9 As String
    Dim grade10 As String
    Dim grade11 As String
    Dim grade12 As String
    Dim grade13 As String
    Dim grade14 As String
    Dim grade15 As String
    Dim grade16 As String
    Dim grade17 As String
    Dim grade18 As String
    Dim grade19 As String
    Dim grade20 As String

    Dim lower1
    Dim lower2
    Dim lower3
    Dim lower4
    Dim lower5
    Dim lower6
    Dim lower7
    Dim lower8
    Dim lower9
    Dim lower10
    Dim lower11
    Dim lower12
    Dim lower13
    Dim lower14
    Dim lower15
    Dim lower16
    Dim lower17
    Dim lower18
    Dim lower19
    Dim lower20

    Dim upper1
    Dim upper2
    Dim upper3
    Dim upper4
    Dim upper5
    Dim upper6
    Dim upper7
    Dim upper8
    Dim upper9
    Dim upper10
    Dim upper11
    Dim upper12
    Dim upper13
    Dim upper14
    Dim upper15
    Dim upper16
    Dim upper17
    Dim upper18
    Dim upper19
    Dim upper20

    ''' <summary>The class list of the student screen that opened this form (OldStudentInformation for a past student).</summary>
    Private ReadOnly Property StudentClass As ComboBox
        Get
            ' Past students are read from OldStudentInformation and current ones from
            ' EditStudentInfo, so the chosen screen must still be loaded with a class selected.
            Return If(PastStudent, OldStudentInformation.cboClass, EditStudentInfo.cboClass)
        End Get
    End Property

    Private Sub frmSelectSubjectTermYear_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        Me.Icon = My.Resources.elnetec
        Call GetSubject()
        Call GetAcademicYear()
        lblClass.Text = StudentClass.Text
    End Sub
    Private Sub GetAcademicYear()
        Dim ssql As String
        Dim srdr As SqlDataReader
        ' Descending order puts the most recent year first in the list.
        ssql = "SELECT distinct academicyear FROM year ORDER BY academicyear DESC"
        srdr = CreateReader(ssql)
        Do While srdr.Read
            cboAcademicYear.Items.Add(CStr(srdr.Item("academicyear")))
        Loop
        srdr.Close()
        srdr = Nothing
    End Sub
    Private Sub GetSubject()
        Dim strSQL As String
        Dim sdrDBReader As SqlDataReader

        ' Clearing first keeps a second call from adding every subject twice.
        cboSubject.Items.Clear()

        On Error GoTo L0
        strSQL = "SELECT * from subject ORDER BY SubjectName ASC"

        sdrDBReader = CreateReader(strSQL)

        With sdrDBReader
            While .Read


                ' Each item carries the subject name for display and SubjectID alongside it for
                ' the DBCombo filters.
                cboSubject.Items.Add(New ListItemData(!SubjectName, !SubjectID))
            End While
            .Close()
            sdrDBReader = Nothing
        End With
        Exit Sub

L0:
        ' Logs the failure, then closes the reader if it was opened. Resume Next stops a failing
        ' Close from raising again inside the handler.
        GeneralError("GetSubject.AddStaff", Err.GetException)
        On Error Resume Next

        If Not sdrDBReader Is Nothing Then
            sdrDBReader.Close()
            sdrDBReader = Nothing
        End If

    End Sub

    Private Sub btnSubmit_Click(sender As Object, e As EventArgs) Handles btnSubmit.Click
        ' The order matters: old ClassReport rows are removed first so reports do not mix, and the
        ' array must be sized before GetData writes into it.
        Call DeleteRecords()
        Call ArrayCount()
        Call GetData()
        Call CreateReport()

        ' The tag tells the viewer which report layout to show.
        ReportBuiltinViewer.Tag = "TerminalReportGraph"
        ReportBuiltinViewer.Show()
    End Sub

    Private Sub GetData()
        Dim ssql As String
        Dim srdr As SqlDataReader

        Try
            ' Class comes from the selection of the student screen that opened this form, so that
            ' form must still be loaded with a class chosen.
            ssql = "SELECT Overalltotalpercentage,FirstName,MiddleNames,LastName FROM " & If(PastStudent, "vwPastStudentCA", "vwStudentCA") & " WHERE Class = " & DBNum(StudentClass.SelectedValue) & " AND Subject = " & DBCombo(cboSubject) & " AND Academicyear = " & DBText(cboAcademicYear.Text) & " AND Term = " & DBText(cboTerm.Text)
            srdr = CreateReader(ssql)
            ' Row index, starting at 0 and rising by one for each student read.
            Dim i As Integer
            While srdr.Read = True
                Me.Cursor = Cursors.WaitCursor
                ' ToString turns a database null into an empty string rather than raising an
                ' error.
                ReportArray(i, 0) = srdr("overalltotalpercentage").ToString
                ReportArray(i, 1) = srdr("LastName").ToString & " " & srdr("FirstName").ToString & " " & srdr("MiddleNames").ToString
                i = i + 1 'increments
            End While
            Me.Cursor = Cursors.Default

            srdr.Close()
            srdr = Nothing
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errordetails As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errordetails)
            If srdr IsNot Nothing Then
                'Close the DataReader if it is currently open.
                srdr.Close()
                srdr = Nothing
            End If
        End Try
    End Sub
    Private Sub CreateReport()
        Dim i As Integer
        Dim ssql As String
        ' For example, IntCounter = 3 gives rows 0 to 3, because VB array bounds are inclusive, so
        ' this loop visits four rows.
        i = IntCounter
        Dim counter As Integer = 0
        Try
            For x = 0 To i
                ' Rows GetData never filled stay Nothing and are skipped, such as the extra last
                ' row or any shortfall when the view returns fewer records than the count.
                If ReportArray(x, 0) <> Nothing Then
                    ssql = "INSERT INTO ClassReport(TotalScore,StudentName) VALUES (" & DBNum(ReportArray(x, 0)) & "," & DBText(ReportArray(x, 1)) & ")"
                    General.ExecuteSQLReturn(ssql)
                End If
            Next
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errordetails As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errordetails)
        End Try
    End Sub

    Private Sub DeleteRecords() 'Clears the report table

        Try
            Dim strSQL As String

            ' Empties the whole table, so it holds only the report being built now.
            strSQL = "DELETE FROM ClassReport"
            General.ExecuteSQLReturn(strSQL)
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errordetails As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errordetails)
        End Try

    End Sub

    Private Sub ArrayCount()
        Try
            Dim ssql As String
            Dim srdr As SqlDataReader
            ' Counts with the same subject, term, class and year filters that GetData uses, but on
            ' the base table (CAPastStudents or Continuousassessment) rather than the view.
            ssql = "SELECT Count(*) As IntCounter from " & If(PastStudent, "CAPastStudents", "Continuousassessment") & " WHERE Subject=" & DBCombo(cboSubject) & " AND Term=" & DBText(cboTerm.Text) & " AND Class=" & DBNum(StudentClass.SelectedValue) & " AND AcademicYear=" & DBText(cboAcademicYear.Text) & ""
            srdr = CreateReader(ssql)
            Do While srdr.Read
                ' COUNT(*) returns a single row; its text is converted back to Integer when
                ' assigned.
                IntCounter = srdr("IntCounter").ToString()
            Loop
            srdr.Close()
            srdr = Nothing
            ' Upper bounds are IntCounter and 2, giving IntCounter + 1 rows of three slots each.
            ReportArray = New Object(IntCounter, 2) {}
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errordetails As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(errordetails)
        End Try

    End Sub

End Class

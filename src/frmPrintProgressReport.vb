' The form copies one class's progress-report rows for a chosen academic year, term, month and
' stage into a stage-specific print table. Load fills the year and class combo boxes. The print
' button then runs GetReport, which empties the target table and refills it with an INSERT ...
' SELECT from the matching source table. On failure GetReport sets the shared reportFailed flag,
' so the click handler keeps the form open instead of announcing success. Option Compare Text
' makes string comparisons such as the stage names and the year check case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmPrintProgressReport
    Dim el As New ErrorLogger
    ''' <summary>
    ''' Only GetReport's Catch block sets this flag. The click handler reads it and resets it, so a
    ''' later successful click is not treated as failed.
    ''' </summary>
    Dim reportFailed As Boolean = False
    Dim ScoreArray(0, 24)
    Private Sub frmPrintProgressReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        ' GetClass has no error handling of its own, so a failing class query raises out of Load
        ' rather than being logged.
        GetAcademicYear()
        GetClass()
    End Sub
    Private Sub btnPrintReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles btnPrintReport.Click
        ' GetReport logs and handles its own errors; when the refresh failed it tells the user
        ' and the form stays open.
        GetReport()
        If reportFailed Then
            ' Cleared before leaving so the next click starts from a clean state.
            reportFailed = False
            Exit Sub
        End If
        MsgBox("Report Ready. Open the related word document and print")
        Close()
    End Sub
    ''' <summary>
    ''' The stage text chooses one of six source and target table pairs. Any text other than the
    ''' five named stages, including an empty one, falls through to the PR tables. Each DELETE runs
    ''' before its INSERT, so if the INSERT fails the print table is left empty.
    ''' </summary>
    Private Sub GetReport()
        Dim reader As SqlDataReader = Nothing
        Try
            'School report card: nursery to primary
            'progress report
            If cboStageType.Text = "Nursery Lower" Then
                ' Removes every row in the table, not just this class, so after a refresh the
                ' table holds only the latest selection.
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportNL")
                ' The INSERT uses SELECT * with no column list, so it depends on the source and
                ' target tables having the same columns in the same order. For example, stage "KG
                ' 1" copies matching rows from tblPrintProgressReport_KG1 into
                ' tblPrintProgressReportKG1.
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_NL WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                    DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportNL " & fs
                General.ExecuteSQL(sql)
            ElseIf cboStageType.Text = "Nursery Upper" Then
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportNU")
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_NU WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                   DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportNU " & fs
                General.ExecuteSQL(sql)
            ElseIf cboStageType.Text = "Pre KG" Then
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportPK")
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_PK WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                 DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportPK " & fs
                General.ExecuteSQL(sql)
            ElseIf cboStageType.Text = "KG 1" Then
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportKG1")
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_KG1 WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                   DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportKG1 " & fs
                General.ExecuteSQL(sql)
            ElseIf cboStageType.Text = "KG 2" Then
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportKG2")
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_KG2 WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                 DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportKG2 " & fs
                General.ExecuteSQL(sql)
            Else
                General.ExecuteSQL("DELETE FROM tblPrintProgressReportPR")
                Dim fs As String = "SELECT * FROM tblPrintProgressReport_PR WHERE class=" & DBCombo(cboClass) & " AND academicyear=" & _
                   DBText(cboAcademicYear.Text) & " AND types100=" & DBText(cboMonth.Text) & " AND term=" & DBText(cboTerm.Text)
                Dim sql As String = "INSERT INTO tblPrintProgressReportPR " & fs
                General.ExecuteSQL(sql)
            End If

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = (ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error")
            General.SendEmail(errmsg)
            reportFailed = True
            MsgBox("The report could not be prepared: " & ex.Message)
            If Not (reader Is Nothing) Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub
    Private Sub GetAcademicYear()
        Dim reader As SqlDataReader = Nothing
        Dim oldyear As String = Nothing
        Try
            cboAcademicYear.Items.Clear()
            ' DISTINCT covers both columns, so a year stored under several ids comes back once per
            ' id.
            Dim sql As String = "SELECT DISTINCT academicyear,id FROM Year ORDER BY ID DESC"
            reader = CreateReader(sql)
            Do While reader.Read
                ' Only consecutive repeats are skipped, because the check compares against the
                ' previous row alone. For rows 2021/5, 2021/4, 2020/3, 2021 is added once with id
                ' 5 and then 2020 with id 3.
                If oldyear = reader.Item("academicyear").ToString Then
                    Continue Do
                End If
                Me.cboAcademicYear.Items.Add(New ListItemData(reader.Item("academicyear"), reader.Item("id")))
                oldyear = reader.Item("academicyear").ToString
            Loop
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim errmsg As String = (ex.Message + ControlChars.NewLine + ex.StackTrace + ControlChars.NewLine + "Error")
            General.SendEmail(errmsg)
            MsgBox("The academic years could not be loaded: " & ex.Message)
            If Not (reader Is Nothing) Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub
    Private Sub GetClass()
        ' Two class ids are excluded outright, along with any class whose ISSHOW is not 'Yes'. The
        ' results are sorted by name.
        Dim sql As String = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim reader As SqlDataReader = CreateReader(sql)
        Do While reader.Read
            ' Classes named "Old Student" or "Old Students", in any letter case, are left out of
            ' the list.
            If UCase(DBGetText(reader.Item("classname"))) = "OLD STUDENT" Then
                Continue Do
            End If
            If UCase(DBGetText(reader.Item("classname"))) = "OLD STUDENTS" Then
                Continue Do
            End If
            ' Each item keeps the class name for display and the id as an Integer. GetReport
            ' passes this combo to DBCombo to build its class filter.
            cboClass.Items.Add(New ListItemData(reader.Item("classname"), CInt(reader.Item("classID"))))
        Loop
        reader.Close()
        reader = Nothing
    End Sub
End Class

' Sets up the CA class view form when it opens, filling its lists from the database through
' General.CreateReader and blanking its display fields. The load handler runs the steps in a fixed
' order: it sets the icon and theme colour, clears the labels, and fills the lists. It then copies
' the class chosen on SelectCAOptions, loads the percentage pairs and finally calls EditCA.
' Separate helpers reset the nine rows of score, remark and subject fields.
Imports System.Data.SqlClient

Partial Public Class frmCAClassView
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The class text is copied only after the lists are filled, and EditCA is the last step, so it
    ''' runs after every list here has been loaded.
    ''' </summary>
    Private Sub frmCAClassView_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        ClearForm()
        GetStudentInClass()
        GetClass()
        GetAcademicYear()
        GetElectiveSubject()
        cboSelectClass.Text = SelectCAOptions.cboClass.Text
        GetCAPercentage()
        EditCA()
    End Sub
    Private Sub GetCAPercentage()
        'Retrieve the available percentages for CA from the percentage table to fill the percentage
        'combobox.
        On Error GoTo PercentageError
        Dim sql As String
        Dim rsPercentage As System.Data.SqlClient.SqlDataReader
        sql = "SELECT * FROM percentage"
        rsPercentage = General.CreateReader(sql)
        Do While rsPercentage.Read
            ' Each item shows both percentages joined by " and " and keeps percentage_id as its
            ' value; for example, a row with 30, 70 and id 2 shows "30 and 70" and carries 2.
            cboPercentageType.Items.Add(New ListItemData(DBGetText(rsPercentage("percentage1")) & " and " & DBGetText(rsPercentage("percentage2")), DBGetInteger(rsPercentage("percentage_id"))))
        Loop

        rsPercentage.Close() : rsPercentage = Nothing
        Exit Sub
' If CreateReader itself failed, rsPercentage is still Nothing, so it is only closed when it was
' opened.
PercentageError:
        GeneralError("EnterCA.GetCAPercentage", Err.GetException)
        ' Resume Next keeps a failing Close from jumping back into this handler.
        On Error Resume Next
        If Not rsPercentage Is Nothing Then
            rsPercentage.Close() : rsPercentage = Nothing
        End If
    End Sub
    Private Sub ClearScores()
        rtbClassScore1.Text = ""
        rtbClassScore2.Text = ""
        rtbClassScore3.Text = ""
        rtbClassScore4.Text = ""
        rtbClassScore5.Text = ""
        rtbClassScore6.Text = ""
        rtbClassScore7.Text = ""
        rtbClassScore8.Text = ""
        rtbClassScore9.Text = ""
        rtbExamScore1.Text = ""
        rtbExamScore2.Text = ""
        rtbExamScore3.Text = ""
        rtbExamScore4.Text = ""
        rtbExamScore5.Text = ""
        rtbExamScore6.Text = ""
        rtbExamScore7.Text = ""
        rtbExamScore8.Text = ""
        rtbExamScore9.Text = ""
        rtbTotalScore1.Text = ""
        rtbTotalScore2.Text = ""
        rtbTotalScore3.Text = ""
        rtbTotalScore4.Text = ""
        rtbTotalScore5.Text = ""
        rtbTotalScore6.Text = ""
        rtbTotalScore7.Text = ""
        rtbTotalScore8.Text = ""
        rtbTotalScore9.Text = ""
        Remark1.Text = ""
        Remark2.Text = ""
        Remark3.Text = ""
        Remark4.Text = ""
        Remark5.Text = ""
        Remark6.Text = ""
        Remark7.Text = ""
        Remark8.Text = ""
        Remark9.Text = ""
    End Sub

    ''' <summary>
    ''' Only the class and student labels are blanked; scores and subject labels are reset by
    ''' ClearScores and ClearSubjectLabels.
    ''' </summary>
    Private Sub ClearForm()
        'Clear everything on the form.
        lblClass.Text = ""
        lblCurrentClass.Text = ""
        lblStudentID.Text = ""
        lblStudentName.Text = ""
    End Sub

    Private Sub GetAcademicYear()
        'Retrieve the available academic years from the academic year table to fill the academic year
        'combobox.
        cboAcademicYear.BeginUpdate()
        cboAcademicYear.Items.Clear()
        Dim rsAcademicYear As System.Data.SqlClient.SqlDataReader
        Dim sql As String
        ' Years come newest first, so index 0 makes the most recent year the default; this needs
        ' at least one row, or setting the index raises an exception.
        sql = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"
        rsAcademicYear = General.CreateReader(sql)
        Do While rsAcademicYear.Read
            cboAcademicYear.Items.Add(rsAcademicYear("academicyear").ToString)
        Loop
        rsAcademicYear.Close() : rsAcademicYear = Nothing

        cboAcademicYear.EndUpdate()
        cboAcademicYear.SelectedIndex = 0
    End Sub

    Private Sub ClearSubjectLabels()
        lblOriginalSubject1.Text = ""
        lblOriginalSubject2.Text = ""
        lblOriginalSubject3.Text = ""
        lblOriginalSubject4.Text = ""
        lblOriginalSubject5.Text = ""
        lblOriginalSubject6.Text = ""
        lblOriginalSubject7.Text = ""
        lblOriginalSubject8.Text = ""
        lblOriginalSubject9.Text = ""
    End Sub

End Class

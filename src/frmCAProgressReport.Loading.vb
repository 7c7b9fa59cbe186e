' On load, sets the icon and theme colour, calls GetClass, then fills the academic-year list.
' GetItems rebuilds the grid with one row per remark matching the chosen class and remark type.
Imports System.Data.SqlClient

Partial Public Class frmCAProgressReport
    Inherits System.Windows.Forms.Form

    Private Sub frmCAProgressReport_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetClass()
        GetAcademicYear()
    End Sub

    Private Sub GetAcademicYear()
        Dim strsql As String
        Dim rd As SqlDataReader

        ' Suppresses repainting while the items are added.
        cboAcademicYear.BeginUpdate()
        cboAcademicYear.Items.Clear()

        strsql = "SELECT DISTINCT academicyear FROM Year ORDER BY  AcademicYear DESC"

        rd = CreateReader(strsql)

        ' DESC order places the newest year first.
        While rd.Read
            cboAcademicYear.Items.Add(rd("academicyear").ToString)
        End While

        rd.Close()
        rd = Nothing

        cboAcademicYear.EndUpdate()
        ' With no years read, index 0 does not exist and this raises an exception.
        cboAcademicYear.SelectedIndex = 0
    End Sub


    Private Sub GetItems()
        Dim strsql As String
        Dim rd As SqlDataReader

        ' Clearing first stops repeated calls from appending duplicate rows.
        dgvProgressReport.Rows.Clear()

        strsql = "SELECT Remark_Data FROM tblProgressReport WHERE CLASS_ID=" & DBText(cboStageType.Text) & " AND REMARK_TYPE=" & DBText(cboType.Text)
        rd = CreateReader(strsql)

        While rd.Read
            Dim dgRow As New DataGridViewRow

            ' Cells match the grid's columns, so the second column must exist.
            dgRow.CreateCells(dgvProgressReport)

            With dgRow
                .Cells(1).Value = DBGetText(rd("Remark_Data"))
            End With

            dgvProgressReport.Rows.Add(dgRow)
        End While

        rd.Close()
        rd = Nothing
    End Sub

End Class

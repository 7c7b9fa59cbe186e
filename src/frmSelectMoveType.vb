' Asks the user to confirm a move and leaves the answer in lblSelectType as "Yes" or "No" before
' closing. When Tag is "old", the year-group picker is hidden and not required. Otherwise a year
' group must be chosen first. Text compare mode makes the "old" checks case-insensitive.
Option Compare Text

Imports System.Data.SqlClient

Public Class frmSelectMoveType

    Private Sub btnMove_Click(sender As Object, e As EventArgs) Handles btnMove.Click

        If Me.Tag <> "old" Then
            If cboYearGroup.SelectedIndex = -1 Then
                MsgBox("Please select year group", MsgBoxStyle.Information, "ElneTec")
                cboYearGroup.Focus()
                Exit Sub
            End If
        End If

        lblSelectType.Text = "Yes"
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        lblSelectType.Text = "No"
        Me.Close()
    End Sub

    Private Sub frmSelectMoveType_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec

        If Me.Tag = "old" Then
            cboYearGroup.Visible = False
            lblTitle.Visible = False
        End If

        Me.BackColor = General.Theme
        ' The list is filled even when it is hidden.
        GetAcademicYear()
    End Sub

    Private Sub GetAcademicYear()

        Dim cmd As String
        Dim reader As SqlDataReader = Nothing

        Try
            cboYearGroup.Items.Clear()

            ' Highest ID first, so the newest-added year heads the list.
            cmd = "SELECT * FROM tblAcademicYear ORDER BY ID DESC"
            reader = CreateReader(cmd)
            While reader.Read
                cboYearGroup.Items.Add(reader("academicyear"))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' The reader is still Nothing if CreateReader failed, so it is only closed when set.
            ' The error is emailed, not shown.
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim ErrorToSend As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(ErrorToSend)
        End Try

    End Sub
End Class

Option Compare Text
Imports System.Data.SqlClient

''' <summary>
''' Asks for the term and academic year that a fee set-up is cloned into. ValDat is True only
''' when Clone was clicked with both chosen; the calling set-up screen does the copying.
''' </summary>
Public Class frmCloneFee
    Dim el As New ErrorLogger
    Public ValDat As Boolean

    Private Sub frmCloneFee_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        cboToAcademicYrs.Items.Clear()
        Dim reader As SqlDataReader = Nothing
        Try
            reader = CreateReader("SELECT AcademicYear FROM tblAcademicYear ORDER BY AcademicYear DESC")
            While reader.Read
                cboToAcademicYrs.Items.Add(DBGetText(reader("AcademicYear")))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            SendEmail(ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error")
        End Try
    End Sub

    Private Sub frmCloneFee_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' Reset on every showing, so closing the dialog any other way than Clone copies nothing.
        If Visible Then ValDat = False
    End Sub

    Private Sub btnClone_Click(sender As Object, e As EventArgs) Handles btnClone.Click
        If cboTerm.SelectedIndex = -1 Then
            MsgBox("Please select term", MsgBoxStyle.Exclamation, "ElneTec")
            cboTerm.Focus()
            Exit Sub
        End If
        If cboToAcademicYrs.SelectedIndex = -1 Then
            MsgBox("Please select academic year", MsgBoxStyle.Exclamation, "ElneTec")
            cboToAcademicYrs.Focus()
            Exit Sub
        End If
        ValDat = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ValDat = False
        Me.Close()
    End Sub
End Class

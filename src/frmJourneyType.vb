Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Asked by frmBusStudents before pupils are put on a bus: the trip ("One Way"/"Round Trip") and
''' the pick-up location, one of the areas assigned to the bus selected there (frmBusLocation).
''' frmBusStudents reads cboJourneyType.Text and cboLocation.Text after ShowDialog returns.
''' </summary>
Public Class frmJourneyType
    Dim el As New ErrorLogger

    Private Sub frmJourneyType_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        ' The same instance is shown again for each add, and the bus may have changed in between.
        If Not Visible Then Exit Sub
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        If cboJourneyType.SelectedIndex = -1 Then cboJourneyType.SelectedIndex = 1 ' Round Trip
        GetLocation()
    End Sub

    Private Sub GetLocation()
        Dim dr As SqlDataReader = Nothing
        cboLocation.Items.Clear()
        Try
            Dim cmd As New SqlCommand("SELECT tblResidentialArea.id,areaname FROM tblResidentialArea INNER JOIN tblBusLocation ON tblBusLocation.location=tblResidentialArea.id WHERE bus=@Bus ORDER BY areaname ASC", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@Bus", CInt(DBCombo(frmBusStudents.cboBus)))
            dr = cmd.ExecuteReader()
            While dr.Read
                cboLocation.Items.Add(New ListItemData(dr("areaname"), dr("id")))
            End While
            dr.Close()
            dr = Nothing
            If cboLocation.Items.Count > 0 Then cboLocation.SelectedIndex = 0
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub
End Class

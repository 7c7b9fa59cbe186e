Option Compare Text

Imports System.Data.SqlClient

''' <summary>
''' Adds a vehicle to tblVehicles, or with Tag "Edit" changes the one whose ID frmDisplayVehicles
''' holds in lblID. The list opens it with Show for a new vehicle and ShowDialog for an edit, so the
''' mode is read each time the form becomes visible and the Tag is cleared on closing.
''' </summary>
Public Class frmAddVehicle
    Dim el As New ErrorLogger

    ''' <summary>
    ''' Runs on every show and exits on hide. GetMake must come before GetDetails, because
    ''' GetDetails selects the make by searching the combo's items, and ClearControls resets the
    ''' fields so an add never shows the previous vehicle.
    ''' </summary>
    Private Sub frmAddVehicle_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Exit Sub
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        GetMake()
        ClearControls()
        If Me.Tag = "Edit" Then
            ' The ID comes from the list form's label. Val turns non-numeric text into 0, so the
            ' lookup then finds no row and the fields stay cleared.
            GetDetails(CInt(Val(frmDisplayVehicles.lblID.Text)))
            ' The button caption is the only record of the mode, and btnSave_Click tests it to
            ' choose between UPDATE and INSERT.
            btnSave.Text = "Modify"
        Else
            btnSave.Text = "Save"
        End If
    End Sub

    ''' <summary>
    ''' Clearing the Tag means the next showing opens in add mode unless the caller sets "Edit"
    ''' again.
    ''' </summary>
    Private Sub frmAddVehicle_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Tag = Nothing
    End Sub

    ''' <summary>
    ''' Each item shows the make name and carries its table id in ItemData. Clearing first stops
    ''' repeated showings from duplicating the list.
    ''' </summary>
    Private Sub GetMake()
        cboMake.Items.Clear()
        Dim dr As SqlDataReader = CreateReader("SELECT id,make FROM tblVehicleMake ORDER BY make asc")
        While dr.Read
            cboMake.Items.Add(New ListItemData(CStr(dr("make")), CInt(dr("id"))))
        End While
        dr.Close()
    End Sub

    Private Sub ClearControls()
        cboMake.SelectedIndex = -1
        txtModel.Text = ""
        txtRegNo.Text = ""
        txtVIN.Text = ""
        txtBusName.Text = ""
        nudCapacity.Value = 0
        cboActive.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads on the shared connection inside the held transaction. If the stored make id matches no
    ''' item, the combo stays unselected and Save asks the user to choose one.
    ''' </summary>
    Private Sub GetDetails(ByVal vehicleID As Integer)
        Dim dr As SqlDataReader = Nothing
        Try
            Dim cmd As New SqlCommand("SELECT * FROM tblVehicles WHERE id=@ID", HyperplusDB, HoldTransaction)
            cmd.Parameters.AddWithValue("@ID", vehicleID)
            dr = cmd.ExecuteReader()
            If dr.Read Then
                Dim makeID As Integer = DBGetInteger(dr("make"))
                For Each li As ListItemData In cboMake.Items
                    If li.ItemData = makeID Then cboMake.SelectedItem = li
                Next
                txtModel.Text = DBGetText(dr("model"))
                txtRegNo.Text = DBGetText(dr("regno"))
                txtVIN.Text = DBGetText(dr("vin"))
                txtBusName.Text = DBGetText(dr("busname"))
                nudCapacity.Value = DBGetInteger(dr("capacity"))
                ' Only the exact text "No" shows as No. Any other value, including an empty one,
                ' shows as Yes.
                cboActive.Text = IIf(DBGetText(dr("active")) = "No", "No", "Yes")
            End If
            ' A SqlDataReader left open blocks other commands on its connection, which is why the
            ' Catch closes it as well.
            dr.Close()
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' Only the make and the trimmed registration number are required. Model, VIN, bus name and
        ' a capacity of 0 are all saved as they are.
        If cboMake.SelectedIndex = -1 Then
            MsgBox("Select vehicle make", MsgBoxStyle.Information, "ElneTec")
            Exit Sub
        End If
        If Trim(txtRegNo.Text) = "" Then
            MsgBox("Enter the registration number", MsgBoxStyle.Information, "ElneTec")
            Exit Sub
        End If
        Try
            Dim cmd As New SqlCommand("", HyperplusDB, HoldTransaction)
            If btnSave.Text = "Modify" Then
                cmd.CommandText = "UPDATE tblVehicles SET make=@Make,model=@Model,regno=@RegNo,vin=@VIN,busname=@BusName,capacity=@Capacity,active=@Active WHERE id=@ID"
                ' The ID is read again from the list form at save time, so that label must still
                ' hold the edited vehicle.
                cmd.Parameters.AddWithValue("@ID", CInt(Val(frmDisplayVehicles.lblID.Text)))
            Else
                cmd.CommandText = "INSERT INTO tblVehicles (make,model,regno,vin,busname,capacity,active) VALUES (@Make,@Model,@RegNo,@VIN,@BusName,@Capacity,@Active)"
            End If
            ' The make is stored by its id, not by its display name.
            cmd.Parameters.AddWithValue("@Make", CType(cboMake.SelectedItem, ListItemData).ItemData)
            cmd.Parameters.AddWithValue("@Model", Trim(txtModel.Text))
            cmd.Parameters.AddWithValue("@RegNo", Trim(txtRegNo.Text))
            cmd.Parameters.AddWithValue("@VIN", Trim(txtVIN.Text))
            cmd.Parameters.AddWithValue("@BusName", Trim(txtBusName.Text))
            cmd.Parameters.AddWithValue("@Capacity", CInt(nudCapacity.Value))
            cmd.Parameters.AddWithValue("@Active", cboActive.Text)
            cmd.ExecuteNonQuery()
            ' An edit closes the form and returns to the list. An add stays open and clears the
            ' fields for the next vehicle.
            If btnSave.Text = "Modify" Then
                MsgBox("Update Successful", MsgBoxStyle.Information, "ElneTec")
                Me.Close()
            Else
                MsgBox("Save Successful", MsgBoxStyle.Information, "ElneTec")
                ClearControls()
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "ElneTec")
        End Try
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class

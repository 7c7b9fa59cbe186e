' Records vehicle downtime as rows in tblDownTime, either adding a new row or updating the row
' whose id is held in lblID. On load the make list is filled first; when the form's Tag is "Edit",
' the stored row is read back into the controls and the save button switches to update mode.
' Choosing a make rebuilds the model list, and choosing a model rebuilds the registration list, so
' the three combos must be set in that order. Option Compare Text makes every string comparison
' here case-insensitive.
Option Compare Text

Public Class frmDownTime

    ''' <summary>
    ''' The mode is chosen by the button caption, which Load sets to "Modify" only in edit mode; any
    ''' other caption inserts a new row.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sSQL As String
        If btnSave.Text <> "Modify" Then
            sSQL = "INSERT INTO tblDownTime (make,downdate,repairdate,regno,model,comments) VALUES (" & _
                DBCombo(cboMake) & "," & _
                DBDate(dtpDownDate.Value) & "," & _
                DBDate(dtpRepaired.Value) & "," & _
                DBText(cboRegNo.Text) & "," & _
                DBText(cboModel.Text) & "," & _
                DBText(rtbComments.Text) & ")"

            ExecuteSQL(sSQL)

            MsgBox("Save Successful", , "ElneTec")
            ' The controls are reset so another entry can be typed, but the comments box keeps its
            ' text. Clearing the make raises its SelectedIndexChanged event, so GetModel runs
            ' again.
            cboMake.SelectedIndex = -1
            dtpDownDate.Value = Today
            dtpRepaired.Value = Today
            cboRegNo.Text = ""
            cboModel.SelectedIndex = -1
        Else
            ' The update is keyed on the id in lblID, and the form stays filled so further edits
            ' can be saved.
            sSQL = "UPDATE tblDownTime SET " & _
                    "make=" & DBCombo(cboMake) & "," & _
                    "model=" & DBText(cboModel.Text) & "," & _
                    "regno=" & DBText(cboRegNo.Text) & "," & _
                    "downdate=" & DBDate(dtpDownDate.Text) & "," & _
                    "repairdate=" & DBDate(dtpRepaired.Value) & "," & _
                    "comments=" & DBText(rtbComments.Text) & _
                    " WHERE id=" & DBNum(lblID.Text)
            ExecuteSQL(sSQL)
            MsgBox("Update Successful", , "ElneTec")
        End If
    End Sub

    Private Sub frmDownTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes must be loaded before GetDetails, which matches the stored make id against the
        ' items in cboMake.
        GetMake()
        If Me.Tag = "Edit" Then
            GetDetails()
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"
        End If
    End Sub

    ''' <summary>
    ''' Each item pairs the body type text with its table id.
    ''' </summary>
    Private Sub GetBodyType()
        Dim sSQL As String
        Dim rsData As SqlClient.SqlDataReader

        sSQL = "SELECT id,bodytype FROM tblbodytype ORDER BY bodytype asc"
        rsData = CreateReader(sSQL)
        While rsData.Read
            cboBodyType.Items.Add(New ListItemData(rsData.Item("bodytype"), rsData.Item("ID")))
        End While
        rsData.Close()
        rsData = Nothing
    End Sub


    ''' <summary>
    ''' Each ListItemData holds the make text and its id; GetDetails compares that id with the
    ''' stored make.
    ''' </summary>
    Private Sub GetMake()
        Dim sSQL As String
        Dim rsData As SqlClient.SqlDataReader

        sSQL = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        rsData = CreateReader(sSQL)
        While rsData.Read
            cboMake.Items.Add(New ListItemData(rsData.Item("make"), rsData.Item("ID")))
        End While
        rsData.Close()
        rsData = Nothing
    End Sub

    Private Sub cboMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel()
    End Sub

    ''' <summary>
    ''' Rows come back ordered by model, so equal names sit next to each other. Comparing each name
    ''' with the previous one adds each model once: A, A, B gives two items. Because comparison is
    ''' case-insensitive, names that differ only in case merge.
    ''' </summary>
    Private Sub GetModel()
        cboModel.Items.Clear()

        Dim sSQL As String
        Dim sModel As String
        Dim rsData As SqlClient.SqlDataReader

        sSQL = "SELECT make,model FROM tblVehicles WHERE make = " & DBCombo(cboMake) & "ORDER BY model ASC"
        rsData = CreateReader(sSQL)
        While rsData.Read
            If rsData.Item("model").ToString() <> sModel Then
                cboModel.Items.Add(New ListItemData(rsData.Item("model"), rsData.Item("make")))
                sModel = rsData.Item("model").ToString
            End If
        End While
        rsData.Close()
        rsData = Nothing
    End Sub

    Private Sub cboModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub

    Private Sub GetRegNo()
        ' The list is cleared first, so registrations do not pile up each time the model changes.
        cboRegNo.Items.Clear()

        Dim sSQL As String
        Dim rsData As SqlClient.SqlDataReader

        sSQL = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        rsData = CreateReader(sSQL)
        While rsData.Read
            cboRegNo.Items.Add(rsData.Item("regno"))
        End While
        rsData.Close()
        rsData = Nothing
    End Sub

    Private Sub GetDetails()
        Dim sSQL As String
        Dim rsData As SqlClient.SqlDataReader
        Dim sRegNo As String
        Dim iMake As Short
        Dim sModel As String


        ' Controls are cleared before loading, so they show defaults if no row is found.
        ClearControls()
        On Error GoTo ErrHandler

        sSQL = "SELECT * FROM tblDownTime WHERE id=" & DBNum(lblID.Text)
        rsData = CreateReader(sSQL)
        ' If several rows come back, the last one wins. If there are none, the cleared defaults
        ' stay, iMake remains 0 and sModel empty.
        While rsData.Read
            iMake = DBGetInteger(rsData.Item("make"))
            sModel = DBGetText(rsData.Item("model"))
            dtpDownDate.Value = DBGetText(rsData.Item("downdate"))
            dtpRepaired.Value = DBGetText(rsData.Item("repairdate"))
            sRegNo = DBGetText(rsData.Item("regno"))
            rtbComments.Text = DBGetText(rsData.Item("comments"))
        End While
        rsData.Close()
        rsData = Nothing

        For Each item As ListItemData In cboMake.Items
            If item.ItemData = iMake Then
                ' FindString picks the first item whose text starts with the make name. Selecting
                ' the make fires GetModel, so cboModel is filled before the model lookup below.
                cboMake.SelectedIndex = cboMake.FindString(item.ItemText)
                Exit For
            End If
        Next

        ' Selecting the model fires GetRegNo, which refills cboRegNo, so the registration is set
        ' only after this. Rows saved before hold the make id as model, so the model is found
        ' from the saved regno.
        Dim cmd As New SqlClient.SqlCommand("SELECT model FROM tblVehicles WHERE regno=@regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@regno", sRegNo)
        ' If the returned model matches no list entry, FindStringExact gives -1 and the model
        ' stays unselected.
        cboModel.SelectedIndex = cboModel.FindStringExact(DBGetText(cmd.ExecuteScalar()))

        cboRegNo.Text = sRegNo
        Exit Sub

ErrHandler:
        ' After the error is reported, the reader is closed, and any further errors during cleanup
        ' are ignored.
        GeneralError("frmCategoryForm.GetDetails()", Err.GetException)
        On Error Resume Next
        If Not rsData Is Nothing Then
            rsData.Close()
            rsData = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The registration text is not cleared here; GetDetails sets it last.
    ''' </summary>
    Private Sub ClearControls()
        cboBodyType.SelectedIndex = -1
        cboMake.SelectedIndex = -1
        cboModel.SelectedIndex = -1
        dtpDownDate.Value = Today
        dtpRepaired.Value = Today
        rtbComments.Text = ""
    End Sub
End Class

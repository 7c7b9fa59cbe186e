' Records fuel received for a vehicle, either as a new row or as changes to an existing row picked
' by the id in lblID. Loading fills the make list. Choosing a make refills the model list, and
' choosing a model refills the registration list, so the three combo boxes have to be set in that
' order. When the form's Tag is "Edit", the saved row is read back and the combo boxes are driven
' through that same chain. Option Compare Text makes the string comparisons in this class ignore
' case.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmfuelallocation

    Private Sub GetMake()

        Dim strsql As String
        Dim rs As SqlDataReader

        strsql = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        rs = CreateReader(strsql)

        Do While rs.Read
            ' Each item shows the make name and holds its id in ItemData, which GetDetails
            ' compares with the saved make.
            Me.cboMake.Items.Add(New ListItemData(rs("make"), rs("ID")))
        Loop

        rs.Close()
        rs = Nothing

    End Sub

    Private Sub cboMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMake.SelectedIndexChanged

        GetModel()

    End Sub

    Private Sub GetModel()

        cboModel.Items.Clear()

        Dim strsql As String
        Dim rs As SqlDataReader
        Dim sModel As String

        strsql = "SELECT make,model FROM tblVehicles WHERE make = " & DBCombo(cboMake) & " ORDER BY model ASC"
        rs = CreateReader(strsql)

        Do While rs.Read

            ' Rows arrive sorted by model, so comparing each one with the previous model skips
            ' repeats; models A, A, B add only A and B.
            If rs("model").ToString <> sModel Then

                Me.cboModel.Items.Add(New ListItemData(rs("model"), rs("make")))
                sModel = rs("model").ToString

            End If

        Loop

        rs.Close()
        rs = Nothing

    End Sub

    Private Sub cboModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModel.SelectedIndexChanged

        GetRegNo()


    End Sub

    Private Sub GetRegNo()

        cboRegNo.Items.Clear()

        Dim strsql As String
        Dim rs As SqlDataReader

        ' Filtering on the make as well as the model text keeps a model name shared by two makes
        ' from listing the other make's vehicles.
        strsql = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)

        rs = CreateReader(strsql)

        Do While rs.Read

            Me.cboRegNo.Items.Add(rs("regno"))

        Loop

        rs.Close()
        rs = Nothing

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim strsql As String

        ' The caption decides insert or update; the Load handler sets it to "Modify" only in edit
        ' mode.
        If btnSave.Text <> "Modify" Then

            strsql = "INSERT INTO tblFuelAllocation (" & _
                "make,datereceived,comments,regno,gallons,cost,model" & _
            ") VALUES (" & _
                DBCombo(cboMake) & "," & _
             DBDate(dtpReceived.Value) & "," & _
             DBText(rtbDetails.Text) & "," & _
             DBText(cboRegNo.Text) & "," & _
             DBNum(nudGallon.Value) & "," & _
             DBNum(nudCost.Value) & "," & _
             DBText(cboModel.Text) & _
            ")"

            ExecuteSQL(strsql)

            MsgBox("Save Successful", vbApplicationModal, "ElneTec")

            ' After an insert these inputs are reset so the form is ready for another entry; in
            ' edit mode the values stay.
            cboMake.SelectedIndex = -1
            dtpReceived.Value = Today
            rtbDetails.Text = ""
            cboRegNo.SelectedIndex = -1
            cboModel.SelectedIndex = -1
            nudGallon.Value = 0

        Else

            ' Updates the row whose id is in lblID, the same id GetDetails read.
            strsql = "UPDATE tblFuelAllocation SET make=" & DBCombo(cboMake) & ",model=" & DBText(cboModel.Text) & ",regno=" & DBText(cboRegNo.Text) & ",datereceived=" & DBDate(dtpReceived.Text) & ",cost=" & DBNum(nudCost.Value) & ",gallons=" & DBNum(nudGallon.Value) & ",comments=" & DBText(rtbDetails.Text) & " WHERE id=" & DBNum(lblID.Text)
            ExecuteSQL(strsql)

            MsgBox("Update Successful", vbApplicationModal, "ElneTec")

        End If

    End Sub

    Private Sub frmfuelallocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' GetMake has to run first, because GetDetails looks for the saved make among cboMake's
        ' items.
        GetMake()

        If Tag = "Edit" Then

            GetDetails()
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"

        End If

    End Sub


    Private Sub GetDetails()

        ClearControls()


        Dim strsql As String
        Dim rs As SqlDataReader

        Dim sModel, sRegNo As String
        Dim iMake As Short

        On Error GoTo ErrorHandler

        strsql = "SELECT * FROM tblFuelAllocation WHERE id=" & DBNum(lblID.Text)

        rs = CreateReader(strsql)

        ' If no row matches, the loop never runs and iMake stays 0, so a make is selected only if
        ' an item's ItemData is 0.
        Do While rs.Read

            iMake = DBGetInteger(rs("make"))
            sModel = DBGetText(rs("model"))
            dtpReceived.Value = DBGetText(rs("datereceived"))
            nudGallon.Value = DBGetDecimal(rs("gallons"))
            nudCost.Value = DBGetDecimal(rs("cost"))
            sRegNo = DBGetText(rs("regno"))
            rtbDetails.Text = DBGetText(rs("comments"))
        Loop

        rs.Close()
        rs = Nothing

        For Each item As ListItemData In Me.cboMake.Items

            If item.ItemData = iMake Then

                ' Setting SelectedIndex raises SelectedIndexChanged, which runs GetModel and fills
                ' cboModel before a model is chosen below. FindString matches by prefix, so the
                ' first name that starts with this text is the one selected.
                cboMake.SelectedIndex = cboMake.FindString(item.ItemText)
                Exit For

            End If
        Next item

        ' Selecting the model in turn runs GetRegNo, which fills cboRegNo before its text is set
        ' below. Rows saved before hold the make id as model, so the model is found from the saved
        ' regno.
        Dim cmd As New SqlCommand("SELECT model FROM tblVehicles WHERE regno=@regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@regno", sRegNo)
        cboModel.SelectedIndex = cboModel.FindStringExact(DBGetText(cmd.ExecuteScalar()))

        cboRegNo.Text = sRegNo

        Exit Sub
ErrorHandler:

        GeneralError("frmCategoryForm.GetDetails()", Err.GetException)

        ' Resume Next lets the reader close even if the error left it in a bad state.
        On Error Resume Next
        If Not rs Is Nothing Then
            rs.Close()
            rs = Nothing
        End If


    End Sub


    Private Sub ClearControls()

        cboBodyType.SelectedIndex = -1
        ' Clearing the make raises its change event, so GetModel runs and empties cboModel.
        cboMake.SelectedIndex = -1
        cboModel.SelectedIndex = -1
        dtpReceived.Value = Today
        nudCost.Value = 0
        nudGallon.Value = 0
    End Sub

End Class

Option Compare Text
Imports System.Data.SqlClient
Public Class frmMaintenance
    ''' <summary>
    ''' Makes are loaded first so that GetDetails can select the stored make. In edit mode the
    ''' caller must have put the row id in lblID and set Tag to "Edit"; Option Compare Text makes
    ''' that test case-insensitive.
    ''' </summary>
    Private Sub frmMaintenance_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call GetMake()
        If Me.Tag = "Edit" Then
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"
            Call GetDetails()
        End If
    End Sub
    ''' <summary>
    ''' Loads one tblMaintenance row into the controls. Order matters: selecting the make fires
    ''' GetModel, which fills cboModel. Selecting the model then fires GetRegNo, which clears and
    ''' refills cboRegNo, so the saved regno is written last.
    ''' </summary>
    Private Sub GetDetails()
        Dim strSQL As String
        Dim rsData As SqlDataReader
        Dim strRegNo As String
        Dim shtMake As Short
        Dim strModel As String

        ClearControls()
        On Error GoTo ProcError

        strSQL = "SELECT * " & _
                 "FROM tblMaintenance " & _
                 "WHERE id=" & DBNum(lblID.Text)
        rsData = CreateReader(strSQL)

        ' If no row matches, the controls keep their cleared values and strRegNo stays Nothing. If
        ' several rows match, the last one wins.
        While rsData.Read
            shtMake = DBGetInteger(rsData!make)
            strModel = DBGetText(rsData!model)
            dtpMaint.Value = DBGetText(rsData!maintdate)
            nudCost.Value = DBGetText(rsData!cost)
            rtbDetails.Text = DBGetText(rsData!repdetails)
            strRegNo = DBGetText(rsData.Item("regno"))
        End While
        rsData.Close()
        rsData = Nothing

        ' Items hold the make name as text and the make id as data, so the stored id is matched
        ' against the data and the index is found by text.
        For Each item As ListItemData In cboMake.Items
            If item.ItemData = shtMake Then
                cboMake.SelectedIndex = cboMake.FindString(item.ItemText)
                Exit For
            End If
        Next item

        ' Rows saved before hold the make id as model, so the model is found from the saved regno.
        Dim cmd As New SqlCommand("SELECT model FROM tblVehicles WHERE regno=@regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@regno", strRegNo)
        ' FindStringExact returns -1 when the vehicle's model is not in the list, which leaves no
        ' model selected and cboRegNo unfilled.
        cboModel.SelectedIndex = cboModel.FindStringExact(DBGetText(cmd.ExecuteScalar()))

        cboRegNo.Text = strRegNo
        Exit Sub

ProcError:
        GeneralError("frmCategoryForm.GetDetails()", Err.GetException())
        On Error Resume Next
        If rsData IsNot Nothing Then
            rsData.Close()
            rsData = Nothing
        End If

    End Sub
    ''' <summary>
    ''' Each item is built from the make name and its id.
    ''' </summary>
    Private Sub GetMake()

        Dim strSQL As String
        Dim rsData As SqlDataReader

        strSQL = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        rsData = CreateReader(strSQL)
        While rsData.Read
            cboMake.Items.Add(New ListItemData(rsData.Item("make"), rsData.Item("ID")))
        End While

        rsData.Close()
        rsData = Nothing

    End Sub
    Private Sub cboMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMake.SelectedIndexChanged
        Call GetModel()
    End Sub
    ''' <summary>
    ''' Refills the model list for the selected make and stores the make id with each model.
    ''' </summary>
    Private Sub GetModel()
        Dim strSQL As String
        Dim rsData As SqlDataReader
        Dim strTemp As String
        cboModel.Items.Clear()
        strSQL = "SELECT make,model " & _
                 "FROM tblVehicles " & _
                 "WHERE make = " & DBCombo(cboMake) & " ORDER BY model ASC"

        rsData = CreateReader(strSQL)

        ' Rows arrive sorted by model, so duplicates sit next to each other and only a change from
        ' the previous model adds an item. For example, Corolla, Corolla, Yaris gives Corolla and
        ' Yaris. Option Compare Text also treats "corolla" after "Corolla" as the same.
        While rsData.Read
            If rsData!model.ToString <> strTemp Then
                cboModel.Items.Add(New ListItemData(rsData.Item("model"), rsData.Item("make")))
                strTemp = rsData.Item("model").ToString
            End If
        End While

        rsData.Close()
        rsData = Nothing
    End Sub
    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModel.SelectedIndexChanged
        Call GetRegNo()
    End Sub
    Private Sub GetRegNo()
        Dim strSQL As String
        Dim rsData As SqlDataReader
        cboRegNo.Items.Clear()

        ' Lists every registration whose model text and make match the current selections.
        strSQL = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        rsData = CreateReader(strSQL)

        While rsData.Read
            cboRegNo.Items.Add(rsData!regno)
        End While

        rsData.Close()
        rsData = Nothing

    End Sub
    ''' <summary>
    ''' The mode comes from the button caption set in Load: "Modify" updates row lblID, and anything
    ''' else inserts a new row.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim strSQL As String
        If btnSave.Text <> "Modify" Then
            strSQL = "INSERT INTO tblMaintenance (make,maintdate,repdetails,regno,cost,model) " & _
                     "VALUES (" & DBCombo(cboMake) & "," & DBDate(dtpMaint.Value) & "," & _
                     DBText(rtbDetails.Text) & "," & DBText(cboRegNo.Text) & "," & DBNum(nudCost.Value) & "," & DBText(cboModel.Text) & ")"

            ExecuteSQL(strSQL)

            MsgBox("Save Successful", MsgBoxStyle.OkOnly, "ElneTec")

            ' After an insert the make, model and regno boxes are cleared, so the form is ready
            ' for the next entry.
            cboMake.SelectedIndex = -1
            dtpMaint.Value = Today
            rtbDetails.Text = ""
            cboRegNo.SelectedIndex = -1
            cboModel.SelectedIndex = -1
        Else

            strSQL = "UPDATE tblMaintenance SET make=" & DBCombo(cboMake) & _
            ",model=" & DBText(cboModel.Text) & _
            ",regno=" & DBText(cboRegNo.Text) & _
            ",maintdate=" & DBDate(dtpMaint.Text) & _
            ",cost=" & DBNum(nudCost.Value) & _
            ",repdetails=" & DBText(rtbDetails.Text) & _
            " WHERE id=" & DBNum(lblID.Text)
            ExecuteSQL(strSQL)

            MsgBox("Update Successful", MsgBoxStyle.OkOnly, "ElneTec")

        End If
    End Sub


    ''' <summary>
    ''' Clearing cboMake fires its SelectedIndexChanged handler, which runs GetModel again.
    ''' </summary>
    Private Sub ClearControls()
        cboBodyType.SelectedIndex = -1
        cboMake.SelectedIndex = -1
        cboModel.SelectedIndex = -1
        dtpMaint.Value = Today
        rtbDetails.Text = ""
        nudCost.Value = 0
    End Sub
End Class

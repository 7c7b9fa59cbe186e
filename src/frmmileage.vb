' Records vehicle mileage readings in tblMileage, either inserting a new row or, when the form's
' Tag is "Edit", updating the row whose id is in lblID. The make, model and registration lists
' cascade: Load fills makes, picking a make refills models through GetModel, and picking a model
' refills registrations through GetRegNo. GetDetails drives the same cascade in code before
' setting the registration. Option Compare Text makes the caption, Tag and model comparisons
' case-insensitive.
Option Compare Text

Imports System
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class frmmileage
    ''' <summary>
    ''' The caption picks the path: Load sets it to "Modify" in edit mode, so any other caption
    ''' inserts a new row, and "Modify" updates the row whose id is in lblID.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim strSQL As String

        If btnSave.Text <> "Modify" Then
            strSQL = "INSERT INTO tblMileage (make,dateentered,comments,regno,model,mileage) VALUES (" & _
                     DBCombo(cboMake) & "," & _
                     DBDate(dtpEntered.Value) & "," & _
                     DBText(rtbDetails.Text) & "," & _
                     DBText(cboRegNo.Text) & "," & _
                     DBText(cboModel.Text) & "," & _
                     DBNum(nudMileage.Value) & ")"
            ExecuteSQL(strSQL)
            MsgBox("Save Successful", , "ElneTec")

            ' Clearing a selection runs that combo's SelectedIndexChanged handler, so the
            ' dependent lists are requeried; nudMileage keeps its value for the next entry.
            cboMake.SelectedIndex = -1
            dtpEntered.Value = Today
            rtbDetails.Text = ""
            cboRegNo.SelectedIndex = -1
            cboModel.SelectedIndex = -1
        Else
            strSQL = "UPDATE tblMileage SET " & _
            "make=" & DBCombo(cboMake) & "," & _
            "model=" & DBText(cboModel.Text) & "," & _
            "regno=" & DBText(cboRegNo.Text) & "," & _
            "dateentered=" & DBDate(dtpEntered.Text) & "," & _
            "mileage=" & DBNum(nudMileage.Value) & "," & _
            "comments=" & DBText(rtbDetails.Text) & _
            " WHERE id=" & DBNum(lblID.Text)
            ExecuteSQL(strSQL)
            MsgBox("Update Successful", , "ElneTec")
        End If
    End Sub
    Private Sub GetMake()
        Dim strSQL As String
        Dim dtrDetails As SqlDataReader

        strSQL = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        dtrDetails = CreateReader(strSQL)
        While dtrDetails.Read
            ' Each item holds the make name as text and the make id as data, and GetDetails
            ' matches saved make ids against that data.
            cboMake.Items.Add(New ListItemData(dtrDetails.Item("make"), dtrDetails.Item("ID")))
        End While
        dtrDetails.Close()
        dtrDetails = Nothing

    End Sub

    Private Sub cboMake_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel()
    End Sub
    Private Sub GetModel()
        'fetch the models which correspond to this make
        Dim strSQL As String
        Dim dtrDetails As SqlDataReader
        Dim strModel As String

        cboModel.Items.Clear()
        ' Rows come sorted by model, so comparing each one to the last one added drops repeats:
        ' models A, A, B add only A and B.
        strSQL = "SELECT make,model FROM tblVehicles WHERE " & _
                 "make = " & DBCombo(cboMake) & "ORDER BY model ASC"
        dtrDetails = CreateReader(strSQL)
        While dtrDetails.Read
            If dtrDetails.Item("model").ToString <> strModel Then
                cboModel.Items.Add(New ListItemData(dtrDetails.Item("model"), dtrDetails.Item("make")))
                strModel = dtrDetails.Item("model").ToString
            End If
        End While
        dtrDetails.Close()
        dtrDetails = Nothing
    End Sub

    Private Sub cboModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub
    Private Sub GetRegNo()
        'fetch the registration numbers which correspond to this model
        Dim strSQL As String
        Dim dtrDetails As SqlDataReader

        cboRegNo.Items.Clear()
        ' Both make and model filter the rows, so the same model name under another make adds no
        ' registrations.
        strSQL = "SELECT regno FROM tblVehicles WHERE " & _
                 "model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        dtrDetails = CreateReader(strSQL)
        While dtrDetails.Read
            cboRegNo.Items.Add(dtrDetails.Item("regno"))
        End While
        dtrDetails.Close()
        dtrDetails = Nothing
    End Sub

    Private Sub frmmileage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetMake()
        ' GetMake must run first, because GetDetails selects the saved make from the filled list.
        If Me.Tag = "Edit" Then
            GetDetails()
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"
        End If
    End Sub
    Private Sub GetDetails()
        Dim strSQL As String
        Dim dtrDetails As SqlDataReader
        Dim iMakeID As Short
        Dim strModel As String
        Dim strRegNo As String


        ClearControls()
        On Error GoTo FillDetail_Error
        ' If several rows match, the last one read wins; if none match, the controls stay cleared
        ' and iMakeID stays 0.
        strSQL = "SELECT * FROM tblMileage WHERE id=" & DBNum(lblID.Text)
        dtrDetails = CreateReader(strSQL)
        Do While dtrDetails.Read
            iMakeID = DBGetInteger(dtrDetails.Item("make"))
            strModel = DBGetText(dtrDetails.Item("model"))
            dtpEntered.Value = DBGetText(dtrDetails.Item("dateentered"))
            nudMileage.Value = DBGetDecimal(dtrDetails.Item("mileage"))
            strRegNo = DBGetText(dtrDetails.Item("regno"))
            rtbDetails.Text = DBGetText(dtrDetails.Item("comments"))
        Loop
        dtrDetails.Close()
        dtrDetails = Nothing
        ' FindString selects the first item whose text starts with the make name, and that
        ' selection runs GetModel, which fills cboModel for the lookup below.
        For Each lid As ListItemData In cboMake.Items
            If lid.ItemData = iMakeID Then
                cboMake.SelectedIndex = cboMake.FindString(lid.ItemText)
                Exit For
            End If
        Next
        ' Selecting the model likewise fills cboRegNo, which the next assignment needs. Rows saved
        ' before hold the make id as model, so the model is found from the saved regno.
        Dim cmd As New SqlCommand("SELECT model FROM tblVehicles WHERE regno=@regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@regno", strRegNo)
        cboModel.SelectedIndex = cboModel.FindStringExact(DBGetText(cmd.ExecuteScalar()))
        cboRegNo.Text = strRegNo

        Exit Sub

' Any failure above lands here; after reporting it, Resume Next lets the reader be closed without
' raising a second error.
FillDetail_Error:

        GeneralError("frmCategoryForm.GetDetails()", Err.GetException)

        On Error Resume Next

        If Not dtrDetails Is Nothing Then
            dtrDetails.Close()
            dtrDetails = Nothing
        End If
    End Sub
    Private Sub ClearControls()
        ' Called before GetDetails loads a row, so dtpEntered falls back to today and nudMileage
        ' to zero.
        cboBodyType.SelectedIndex = -1
        cboMake.SelectedIndex = -1
        cboModel.SelectedIndex = -1
        dtpEntered.Value = Today
        nudMileage.Value = 0
        rtbDetails.Text = ""
    End Sub
End Class

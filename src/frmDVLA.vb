Option Compare Text
Imports System.Data.SqlClient
Public Class frmDVLA
    Dim sqlText As String


    ''' <summary>
    ''' Checks the three cascading selections in the order make, model, registration. The first
    ''' empty one gets a message and focus, and False stops the save. A registration that is typed
    ''' but not picked from the list still has SelectedIndex -1, so it fails.
    ''' </summary>
    Private Function ValidateFormData() As Boolean
        'method to validate all form data that has been entered
        If cboMake.SelectedIndex = -1 Then
            MsgBox("Select vechile make", MsgBoxStyle.Information, "ElneTec")
            cboMake.Focus()
            Return False
        End If

        If cboModel.SelectedIndex = -1 Then
            MsgBox("Select vechile model", MsgBoxStyle.Information, "ElneTec")
            cboModel.Focus()
            Return False
        End If


        If cboRegNo.SelectedIndex = -1 Then
            MsgBox("Select vechile registration number.", MsgBoxStyle.Information, "ElneTec")
            cboRegNo.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        If ValidateFormData() = False Then
            Exit Sub
        End If
        SaveFormData()

        ' The button caption serves as the mode flag set in the Load handler. Only after an insert
        ' are the fields reset for the next entry, so an edited record stays on screen.
        If btnSave.Text <> "Modify" Then
            ' Clearing the make raises its SelectedIndexChanged handler, which runs GetModel again
            ' and empties the model list first.
            cboMake.SelectedIndex = -1
            dtpDVLA.Value = Today
            dtpInsurance.Value = Today
            cboRegNo.Text = ""
            cboModel.SelectedIndex = -1

        End If

    End Sub

    ''' <summary>
    ''' Builds one SQL statement from the control values through the DB helpers and runs it with
    ''' ExecuteSQL. The update rewrites make, model, regno and both dates of the row whose id is in
    ''' lblID, and leaves bodytype as it was.
    ''' </summary>
    Private Sub SaveFormData()
        If btnSave.Text <> "Modify" Then
            sqlText = "INSERT INTO tblInsuranceDVLA (bodytype,make,insurance,dvla,regno,model) VALUES (" & DBCombo(cboBodyType) & "," & DBCombo(cboMake) & "," & DBDate(dtpInsurance.Value) & "," & DBDate(dtpDVLA.Value) & "," & DBText(cboRegNo.Text) & "," & DBText(cboModel.Text) & ")"
            ExecuteSQL(sqlText)
            MsgBox("Save Successful", , "ElneTec")
        Else
            sqlText = "UPDATE tblInsuranceDVLA SET make=" & DBCombo(cboMake) & ",model=" & DBText(cboModel.Text) & ",regno=" & DBText(cboRegNo.Text) & ",insurance=" & DBDate(dtpInsurance.Text) & ",dvla=" & DBDate(dtpDVLA.Text) & " WHERE id=" & DBNum(lblID.Text)
            ExecuteSQL(sqlText)
            MsgBox("Update Successful", , "ElneTec")
        End If
    End Sub

    Private Sub frmDVLA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'When this form loads
        GetMake()

        ' Tag is set before the form is shown. GetMake has already filled the make list, so
        ' GetDetails can match the stored make id against it.
        If Me.Tag = "Edit" Then
            GetDetails()
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"
        End If

    End Sub

    ''' <summary>
    ''' Loads the row with the id in lblID and replays the cascade: picking the make fills the model
    ''' list, picking the model fills the registrations, and the registration text is set last. If
    ''' several rows come back, the last one's values stay.
    ''' </summary>
    Private Sub GetDetails()
        Dim myReader As SqlClient.SqlDataReader
        Dim strSQL As String
        Dim Make As String

        Dim CategoryID As Short
        Dim model As String
        ClearControls()
        ' Any failure below jumps to DispErr, which reports it and closes the reader if one is
        ' open.
        On Error GoTo DispErr
        strSQL = "SELECT * FROM tblInsuranceDVLA WHERE id=" & DBNum(lblID.Text)
        myReader = CreateReader(strSQL)
        While myReader.Read
            CategoryID = DBGetInteger(myReader.Item("make"))
            model = DBGetText(myReader.Item("model"))

            dtpDVLA.Value = DBGetText(myReader.Item("dvla"))
            dtpInsurance.Value = DBGetText(myReader.Item("insurance"))
            Make = DBGetText(myReader.Item("regno"))
        End While


        'Close the recordset
        myReader.Close()
        myReader = Nothing

        Dim li As ListItemData
        ' Compares the stored id with the ItemData of each list entry, then selects that entry by
        ' its text. If no row was read, CategoryID stays 0 and only an entry with id 0 could
        ' match.
        For Each li In cboMake.Items
            If li.ItemData = CategoryID Then
                cboMake.SelectedIndex = cboMake.FindString(li.ItemText)
                Exit For
            End If
        Next
        ' Rows saved before hold the make id as model, so the model is found from the saved regno.
        Dim cmd As New SqlCommand("SELECT model FROM tblVehicles WHERE regno=@regno", HyperplusDB, HoldTransaction)
        cmd.Parameters.AddWithValue("@regno", Make)
        ' FindStringExact returns -1 when the lookup finds no matching model, which leaves no
        ' model selected.
        cboModel.SelectedIndex = cboModel.FindStringExact(DBGetText(cmd.ExecuteScalar()))

        ' Set after the model is chosen, so the registration list already holds that model's
        ' numbers.
        cboRegNo.Text = Make
        Exit Sub

DispErr:
        'Display any errors that might have occured
        GeneralError("frmCategoryForm.GetDetails()", Err.GetException)

        'Recover from error
        On Error Resume Next

        'Destroy record set object
        If Not (myReader Is Nothing) Then
            myReader.Close()
            myReader = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Resets the pickers and both dates to today before a record is loaded. The registration box
    ''' is left as it is.
    ''' </summary>
    Private Sub ClearControls()

        cboBodyType.SelectedIndex = -1
        cboMake.SelectedIndex = -1
        cboModel.SelectedIndex = -1
        dtpDVLA.Value = Today
        dtpInsurance.Value = Today
    End Sub
    ''' <summary>
    ''' Pairs each body type name with its id, in the same way GetMake does for makes.
    ''' </summary>
    Private Sub GetBodyType()
        'method to get the body type details and add to the combobox

        Dim sqlText As String
        Dim myReader As SqlDataReader
        sqlText = "SELECT id,bodytype FROM tblbodytype ORDER BY bodytype asc"
        myReader = CreateReader(sqlText)
        While myReader.Read
            cboBodyType.Items.Add(New ListItemData(myReader("bodytype"), myReader("ID")))
        End While

        myReader.Close()

        myReader = Nothing
    End Sub

    Private Sub GetMake()
        'method to get the make details and add to the combobox
        Dim sqlText As String
        Dim myReader As SqlDataReader
        ' Cleared first so that a repeated call does not append duplicates. Each entry carries the
        ' make id that GetDetails matches on.
        cboMake.Items.Clear()
        sqlText = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        myReader = CreateReader(sqlText)
        While myReader.Read
            cboMake.Items.Add(New ListItemData(myReader("make"), myReader("ID")))
        End While
        myReader.Close()

        myReader = Nothing
    End Sub

    ''' <summary>
    ''' Part of the cascade from make to model to registration, where each selection refills the
    ''' next list.
    ''' </summary>
    Private Sub cboMake_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel()
    End Sub


    Private Sub GetModel()


        Dim InstructorSQLText As String
        Dim InstructorReader As SqlDataReader
        Dim vehicleModel As String
        cboModel.Items.Clear()
        InstructorSQLText = "SELECT make,model FROM tblVehicles WHERE make = " & DBCombo(cboMake) & " ORDER BY model ASC"
        InstructorReader = CreateReader(InstructorSQLText)

        ' Rows arrive sorted by model, so duplicates sit together, and comparing each with the
        ' previous one keeps each name once: A, A, B adds A and then B. Option Compare Text makes
        ' the comparison ignore case. The first row is compared with an unset string, which VB
        ' treats as empty.
        While InstructorReader.Read
            If InstructorReader("model").ToString <> vehicleModel Then
                cboModel.Items.Add(New ListItemData(InstructorReader("model"), InstructorReader("make")))
                vehicleModel = InstructorReader("model").ToString
            End If
        End While
        InstructorReader.Close()
        InstructorReader = Nothing

    End Sub

    Private Sub cboModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub

    ''' <summary>
    ''' Lists every registration for the chosen model and make. The list is cleared first so that
    ''' choices from an earlier model don't linger.
    ''' </summary>
    Private Sub GetRegNo()
        cboRegNo.Items.Clear()
        Dim InstructorSQLText2 As String
        Dim InstructorReader2 As SqlDataReader
        InstructorSQLText2 = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        InstructorReader2 = CreateReader(InstructorSQLText2)
        While InstructorReader2.Read
            cboRegNo.Items.Add(InstructorReader2("regno"))
        End While
        InstructorReader2.Close()
        InstructorReader2 = Nothing
    End Sub
End Class

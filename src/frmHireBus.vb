Option Compare Text

''' <summary>
''' Serves both adding and editing rows of tblHireBus: the caller sets Tag to "Edit" and puts the
''' row id in lblID before the form loads, and the Save button then either inserts or updates.
''' </summary>
Public Class frmHireBus

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim SQL As String

        ' Load renames the button to "Modify" only in edit mode, so the button's caption picks the
        ' branch; Option Compare Text makes this test case-insensitive.
        If btnSave.Text <> "Modify" Then
            SQL = "INSERT INTO tblHireBus (make,datereceived,comments,regno,gallons,cost,model) VALUES (" & General.DBText(txtMake.Text) & "," & General.DBDate(dtpReceived.Value) & "," & General.DBText(rtbDetails.Text) & "," & General.DBText(txtRegNo.Text) & "," & General.DBNum(CStr(nudGallon.Value)) & "," & General.DBNum(CStr(nudCost.Value)) & "," & General.DBText(txtModel.Text) & ")"
            General.ExecuteSQL(SQL)
            MsgBox("Save Successful", MsgBoxStyle.OkOnly, "ElneTec")

            'Clear controls once the records have been saved...
            txtMake.Text = ""
            ' Resetting the inputs lets the user enter another bus straight away.
            dtpReceived.Value = Today
            rtbDetails.Text = ""
            txtRegNo.Text = ""
            txtModel.Text = ""
            nudGallon.Value = 0.0
            nudCost.Value = 0.0

        Else
            'Updating the records...
            SQL = "UPDATE tblHireBus SET make=" & General.DBText(txtMake.Text) & ",model=" & General.DBText(txtModel.Text) & ",regno=" & General.DBText(txtRegNo.Text) & ",datereceived=" & General.DBDate(dtpReceived.Text) & ",cost=" & General.DBNum(CStr(nudCost.Value)) & ",gallons=" & General.DBNum(CStr(nudGallon.Value)) & ",comments=" & General.DBText(rtbDetails.Text) & " WHERE id=" & General.DBNum(lblID.Text)
            ' The row updated is the one whose id is in lblID, the same id GetDetails loaded, and
            ' the form keeps its values afterwards.
            General.ExecuteSQL(SQL)
            MsgBox("Update Successful", MsgBoxStyle.OkOnly, "ElneTec")
        End If
    End Sub

    Private Sub frmHireBus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Under Option Compare Text, "edit" or "EDIT" also switch the form into edit mode.
        If Me.Tag = "Edit" Then
            GetDetails()
            btnSave.Text = "Modify"
            lblHeader.Text = "Modify the details below"
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the row whose id is in lblID. If no row matches, the cleared
    ''' defaults remain; if several match, the last one read wins.
    ''' </summary>
    Private Sub GetDetails()
        Dim SQL As String
        Dim objreader As SqlClient.SqlDataReader

        Call ClearControls()

        ' Any error jumps to L0, which reports it, closes the reader and disables Save so a partly
        ' loaded record cannot be written back.
        On Error GoTo L0
        SQL = "SELECT * FROM tblHireBus WHERE id=" & General.DBNum(lblID.Text)
        objreader = General.CreateReader(SQL)

        Do While objreader.Read
            txtMake.Text = General.DBGetText(objreader.Item("make"))
            txtModel.Text = General.DBGetText(objreader.Item("model"))
            ' The date is read as text and converted when it is assigned to Value.
            dtpReceived.Value = General.DBGetText(objreader.Item("datereceived"))
            nudGallon.Value = General.DBGetDecimal(objreader.Item("gallons"))
            nudCost.Value = General.DBGetDecimal(objreader.Item("cost"))
            txtRegNo.Text = General.DBGetText(objreader.Item("regno"))
            rtbDetails.Text = General.DBGetText(objreader.Item("comments"))
        Loop
        objreader.Close()
        objreader = Nothing
        ' Stops the success path from running into the error handler below.
        Exit Sub

L0:
        General.GeneralError("frmHireBus.GetDetails()", Err.GetException)
        ' Keeps an error during cleanup from being raised again.
        On Error Resume Next
        If Not objreader Is Nothing Then objreader.Close()
        objreader = Nothing
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Only these inputs are reset; txtRegNo and rtbDetails keep their text until GetDetails
    ''' overwrites them.
    ''' </summary>
    Private Sub ClearControls()
        cboBodyType.SelectedIndex = -1
        txtMake.Text = ""
        txtModel.Text = ""
        dtpReceived.Value = Today
        nudCost.Value = 0.0
        nudGallon.Value = 0.0
    End Sub

End Class

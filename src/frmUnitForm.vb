Option Compare Text

Public Class frmUnitForm

    ''' <summary>
    ''' Clearing runs only after validation and the save both return True, so a failed save keeps
    ''' the typed values on screen.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        ClearControls()
    End Sub

    Private Sub frmUnitForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The opener sets Tag before showing the form: "Add" opens blank, and any other value
        ' loads the record whose id is in frmUnit.lblID. The caption set here is what SaveFormData
        ' later reads to choose UPDATE or INSERT, and Option Compare Text makes these string tests
        ' case-insensitive.
        If Me.Tag = "Add" Then
            Call ClearControls()
            btnSave.Text = "Save"
        Else
            Call GetDetails()
            btnSave.Text = "Modify"
        End If

    End Sub

    Private Sub GetDetails()
        Dim strSQL As String
        Dim rsLocal As SqlClient.SqlDataReader


        ' Clearing first means that if no row matches the id, the form shows blanks rather than
        ' leftover values.
        Call ClearControls()
        On Error GoTo DbErrorHandler

        strSQL = "SELECT * FROM tblUnits" & " WHERE id=" & DBNum((frmUnit.lblID.Text))
        rsLocal = General.CreateReader(strSQL)

        ' Get the values
        While rsLocal.Read
            ' Each row read overwrites the controls, so if several rows came back the last one
            ' would be shown.
            rtbUnitName.Text = General.DBGetText(rsLocal("UnitName").ToString)
            rtbReceivePieces.Text = General.DBGetInteger(rsLocal("MainUnitQty"))
            rtbIssuingUnits.Text = General.DBGetText(rsLocal("Units"))
            rtbIssuingPieces.Text = General.DBGetInteger(rsLocal("SubUnitQty"))
            cboActive.Text = General.DBGetText(rsLocal("isshow").ToString)
        End While

        rsLocal.Close()
        rsLocal = Nothing
        Exit Sub

' The error is reported first, then the reader is closed under Resume Next so that a failing Close
' cannot raise again.
DbErrorHandler:
        Call GeneralError("frmUnitForm.GetDetails", Err.GetException)
        On Error Resume Next
        If Not rsLocal Is Nothing Then rsLocal.Close()
        rsLocal = Nothing
    End Sub


    Private Function SaveFormData() As Boolean
        On Error GoTo ErrorHandler
        Dim strSQL As String
        ' Only "Modify" and "Save" run a statement; any other caption runs neither, yet the
        ' function still returns True.
        If btnSave.Text = "Modify" Then
            strSQL = "UPDATE tblUnits SET UnitName =" & DBText(rtbUnitName.Text) & ",MainUnitQty=" & DBNum(rtbReceivePieces.Text) & ",Units=" & DBText(rtbIssuingUnits.Text) & ",SubUnitQty=" & DBNum(rtbIssuingPieces.Text) & ",isshow =" & DBText(cboActive.Text) & " WHERE id=" & DBNum(frmUnit.lblID.Text)
            ExecuteSQL(strSQL)
            MsgBox("Unit Information is updated", MsgBoxStyle.Information, "ElneTec")
        End If

        If btnSave.Text = "Save" Then
            strSQL = "INSERT INTO tblUnits (UnitName,MainUnitQty,IsShow,Units,SubUnitQty)" & " VALUES (" & DBText(rtbUnitName.Text) & "," & DBNum(rtbReceivePieces.Text) & "," & DBText(cboActive.Text) & "," & DBText(rtbIssuingUnits.Text) & "," & DBNum(rtbIssuingPieces.Text) & ")"
            ExecuteSQLReturn(strSQL)
            MsgBox("New Units added", MsgBoxStyle.Information, "ElneTec")
        End If

        Cursor = Cursors.Default

        ' True lets the click handler clear the fields, while the error path reports the error and
        ' returns False.
        SaveFormData = True
        Exit Function

ErrorHandler:
        Cursor = Cursors.Default
        Call GeneralError("frmUnitForm.SaveFormData()", Err.GetException)
        SaveFormData = False

    End Function


    Private Sub ClearControls()

        rtbUnitName.Text = ""

        rtbReceivePieces.Text = ""
        rtbIssuingPieces.Text = ""

        rtbIssuingUnits.Text = ""
        ' An index of -1 leaves the combo with nothing selected.
        cboActive.SelectedIndex = -1
    End Sub

    Private Function ValidateFormData() As Boolean
        Return True
    End Function

    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        If ValidateFormData() = False Then Exit Sub
        If SaveFormData() = False Then Exit Sub
        ClearControls()
    End Sub
End Class

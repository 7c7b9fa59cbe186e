' Shows one tblItemCategory row, picked by the id already held in lblID, and lets the user change
' its CatID. On save, the new value is written to the row with the same id in both tblItemcategory
' and tblTempItemcategory. Load fills the controls and labels the save button Modify, which is the
' state SaveFormData checks before writing. Option Compare Text makes that label check
' case-insensitive.
Option Compare Text

Public Class frmadjustpdtform

    Private Sub frmIndustryForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.elnetec
        BackColor = General.Theme
        GetDetails()

        ' SaveFormData writes only when the button reads Modify; with any other text the click
        ' does nothing and reports success.
        btnSave.Text = "Modify"

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not SaveFormData() Then
            Exit Sub
        End If
    End Sub

    Private Sub GetDetails()
        Dim drdata As SqlClient.SqlDataReader
        Dim strSQL As String
        ClearControls()
        ' Any failure jumps to L0, which reports it and closes the reader.
        On Error GoTo L0

        strSQL = "SELECT * FROM tblItemCategory WHERE id=" & General.DBNum(lblID.Text)

        drdata = General.CreateReader(strSQL)

        While drdata.Read()

            rtbCategory.Text = drdata.Item("CategoryName").ToString()
            ' NumericUpDown has a default maximum of 100; CatID is an int running number, so the
            ' range is opened to the column's.
            nudID.Maximum = Integer.MaxValue
            nudID.Value = drdata.Item("CatID").ToString()
        End While

        drdata.Close()
        drdata = Nothing
        ' Stops here so the normal path does not fall into the error handler.
        Exit Sub

L0:
        General.GeneralError("frmIndustryForm.GetDetails()", Err.GetException)
        ' Resume Next keeps a failing Close from raising a second error inside the handler.
        On Error Resume Next
        If drdata IsNot Nothing Then
            drdata.Close()
            drdata = Nothing
        End If

    End Sub

    Private Function SaveFormData() As Boolean
        Dim strSQL As String
        On Error GoTo L0

        If btnSave.Text = "Modify" Then
            ' adjust pdt id in tblItemcategory
            strSQL = "UPDATE tblItemcategory SET " & _
                     "CatID=" & General.DBNum(nudID.Value()) & _
                     " WHERE id =" & General.DBNum(lblID.Text)
            ' Both tables are updated by the same id; if the first update fails, control jumps to
            ' L0 and the second one is not attempted.
            General.ExecuteSQL(strSQL)
            ' adjust pdt id in tblTempItemcategory
            strSQL = "UPDATE tblTempItemcategory SET " & _
                     "CatID=" & General.DBNum(nudID.Value()) & _
                     " WHERE id =" & General.DBNum(lblID.Text)
            General.ExecuteSQL(strSQL)

            MsgBox("ID Information is updated", vbInformation, "ElneTec")
        End If

        Cursor = Cursors.Default
        ' Returning here keeps the success path out of the L0 handler below.
        Return True

L0:
        Cursor = Cursors.Default
        General.GeneralError("frmAdjustpdtForm.SaveFormData()", Err.GetException)
        ' False makes btnSave_Click exit early; the form stays open either way.
        Return False

    End Function

    Private Sub ClearControls()
        rtbCategory.Text = ""
    End Sub

    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        Me.Close()
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub
End Class

' Shows and edits the re-opening date kept in tblReOpeningDate. On load the form reads the table
' into the date picker. Edit writes the picker's value back through SaveFormEditedData, which
' returns False on error so callers stop.
Imports System.Data.SqlClient
Imports System.Drawing
Imports VB = Microsoft.VisualBasic


Public Class frmReOpeningDate
    Private Sub GetReOpenDate()
        On Error GoTo L0
        Dim myReader As SqlDataReader
        Dim sSQL As String
        sSQL = "SELECT * FROM tblReOpeningDate"
        myReader = CreateReader(sSQL)
        ' Each row overwrites the picker, so the last row read is shown; with no rows the picker
        ' keeps its prior value.
        Do While myReader.Read
            dtpDate.Value = myReader("OpeningDate")
        Loop
        myReader.Close()
        myReader = Nothing
        Exit Sub
L0:
        GeneralError("Get Re-Open Date", Err.GetException)
        ' Resume Next keeps a failure while closing the reader from raising again.
        On Error Resume Next
        If Not myReader Is Nothing Then
            myReader.Close()
            myReader = Nothing
        End If
    End Sub

    Private Sub frmReOpeningDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = Theme
        GetReOpenDate()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If SaveFormEditedData() = False Then Exit Sub
        MsgBox("ID Prefix has been added", , "ElneTec")

    End Sub

   
    Private Function SaveFormEditedData() As Boolean
        On Error GoTo L0
        Dim sSQL As String
        Me.Cursor = Cursors.WaitCursor
        ' With no WHERE clause, every row gets the new date.
        sSQL = "UPDATE tblReOpeningDate SET OpeningDate= " & DBDate(dtpDate.Value)
        Call ExecuteSQL(sSQL)
        MsgBox("Update successful", , "ElneTec")
        Me.Cursor = Cursors.Default
        SaveFormEditedData = True
        Exit Function
' This path never sets the result, so it stays False.
L0:
        Me.Cursor = Cursors.Default
        GeneralError("frmReopeningDate.SaveFormEditedData", Err.GetException)

    End Function

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' A successful save shows "Update successful" first, then this message.
        If SaveFormEditedData() = False Then Exit Sub
        MsgBox("Re-Opening Date Saved", , "ElneTec")
       
    End Sub

End Class

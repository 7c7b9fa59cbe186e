' Lets the user pick a class and overwrite its stored roll count with a typed number. On load the
' combo box is filled from shown CLASS rows, minus two fixed IDs and old-student names. Clicking
' the button writes the text box value to no_on_roll for the selected class.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmManuallyAdjustClassSize
    Private Sub frmManuallyAdjustClassSize_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetClass()
    End Sub
    Private Sub GetClass()
        Dim strSQL As String
        Dim rstemp As SqlDataReader
        strSQL = "SELECT classID,CLASSNAME FROM CLASS WHERE ClassID <> 233 AND ClassID <> 234 AND ISSHOW='Yes' ORDER BY CLASSNAME"
        rstemp = CreateReader(strSQL)
        Do While rstemp.Read()
            ' Option Compare Text already makes these comparisons case-insensitive, so "Old
            ' Students" in any casing is skipped.
            If UCase(DBGetText(rstemp!classname)) <> "OLD STUDENT" AndAlso UCase(DBGetText(rstemp!classname)) <> "OLD STUDENTS" Then
                ' The class ID stored in each item is what DBCombo later reads to pick the row to
                ' update.
                cboClass.Items.Add(New ListItemData(CStr(rstemp!classname), CInt(rstemp!classID)))
            End If
        Loop
        rstemp.Close()
        rstemp = Nothing
    End Sub

    Private Sub UpdateNumberOnRoll()
        Dim strSQL As String
        On Error GoTo LocalError

        strSQL = "UPDATE Class SET no_on_roll =" & DBNum(Me.txtClassSize.Text) & " WHERE ClassID=" & DBCombo(Me.cboClass)

        ExecuteSQL(strSQL)
        MsgBox("Adjustment Successful", MsgBoxStyle.Information, "ElneTec")
        Me.Cursor = System.Windows.Forms.Cursors.Default

        Exit Sub
' On any error the cursor is reset and the error reported, with no success message.
LocalError:
        Me.Cursor = System.Windows.Forms.Cursors.Default
        GeneralError("AddStudent.UpdateStudentNo", Err.GetException)
    End Sub

    Private Sub btnChangeSize_Click(sender As Object, e As EventArgs) Handles btnChangeSize.Click
        UpdateNumberOnRoll()
    End Sub
End Class

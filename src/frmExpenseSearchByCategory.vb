Imports System.Data.SqlClient

''' <summary>
''' Expense-type dialog for Expenses; on Search it closes with OK and Expenses reads the
''' selected cboExpenseType item (its ItemData is the expense type ID).
''' </summary>
Public Class frmExpenseSearchByCategory
    ''' <summary>
    ''' Logger used by the Catch block in GetExpenseType.
    ''' </summary>
    Dim el As New ErrorLogger

    Private Sub frmExpenseSearchByCategory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme
        cboExpenseType.Items.Clear()
        GetExpenseType()
    End Sub

    ''' <summary>
    ''' Each item shows the category name and keeps the expense type id as its value, which is the
    ''' ID that Expenses reads back. Items are sorted by name.
    ''' </summary>
    Private Sub GetExpenseType()
        Dim reader As SqlDataReader = Nothing
        Try
            reader = General.CreateReader("SELECT id,categoryname FROM expensetype ORDER BY categoryname ASC")
            While reader.Read
                ' A NULL categoryname makes CStr throw, which ends the loop through the Catch.
                ' Only the types read before that row are then listed.
                cboExpenseType.Items.Add(New ListItemData(CStr(reader("categoryname")), CInt(reader("id"))))
            End While
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' The failure is logged, the reader is closed and the error is emailed. The dialog
            ' stays open with whatever items were already added.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            If reader IsNot Nothing Then
                reader.Close()
                reader = Nothing
            End If
            Dim message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            General.SendEmail(message)
        End Try
    End Sub

    ''' <summary>
    ''' With no type picked, the dialog stays open and the combo is focused and turned yellow.
    ''' Otherwise it closes with OK.
    ''' </summary>
    Private Sub btnExpenseTypeSearch_Click(sender As Object, e As EventArgs) Handles btnExpenseTypeSearch.Click
        If cboExpenseType.SelectedIndex = -1 Then
            MsgBox("Please select expense type", MsgBoxStyle.Exclamation, "ElneTec")
            cboExpenseType.Focus()
            cboExpenseType.BackColor = Color.Yellow
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub
End Class

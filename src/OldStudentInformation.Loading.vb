' On load, applies the icon and theme colour, clears the controls, loads other details and the
' academic year, and makes the delete button visible for administrators.
Imports System.Data.OleDb
Imports elneTec.General

Partial Public Class OldStudentInformation
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub EditStudentInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.elnetec
        Me.BackColor = General.Theme

        Dim clear As Boolean
        clear = True

        ClearControlsOnForm(clear)

        GetOtherDetails()
        GetAcademicYear()
        ' NewBind is cleared after building, so later loads skip rebuilding the binder's data
        ' source while it stays False.
        If NewBind = True Then
            CreateDataSourceForBinder()
            NewBind = False
        End If



        'disable the delete button for all users but admin
        If General.LoggedInGroupID = enGroupID.Group_Administrator Then
            tsbDelete.Visible = True
        End If


    End Sub

End Class

' Shows vehicle mileage records in a grid and lets the user narrow them by make, model and
' registration, or by a date range. Choosing a make fills the model list, choosing a model fills
' the registration list, and choosing a registration loads that vehicle's records, so the three
' combo boxes are meant to be used in that order. Three loaders each clear and refill dgvDisplay
' and write their name into the sql field. After a delete, the cell click handler reads that field
' to rerun whichever loader produced the current view, and Option Compare Text makes all string
' comparisons here case-insensitive.
Option Compare Text
Imports System.Data.SqlClient
Public Class frmDisplayMileage
    ''' <summary>
    ''' Holds the name of the loader that last filled the grid ("DisplayMileage", "DisplayMileages"
    ''' or "FilterRecord"), not SQL text. It stays Nothing until one of them runs.
    ''' </summary>
    Private sql As String
    ''' <summary>
    ''' Used only by the GetIcons error handler; the three loaders report failures by e-mail alone.
    ''' </summary>
    Private el As ErrorLogger
    ''' <summary>
    ''' Image cell whose new-row placeholder is the add icon rather than the grid's default image,
    ''' so the blank last row of the icon columns shows an add glyph.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property

    End Class

    Private Sub GetMake()
        ' Returns the names of the makes of various vehicles and populates the combo box cboMake
        Dim sSQL As String = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        Dim myReader As SqlDataReader = General.CreateReader(sSQL)
        While myReader.Read
            ' Each item keeps the make's id next to its display name; GetModel and GetRegNo pass
            ' cboMake through DBCombo to build their make filter.
            cboMake.Items.Add(New ListItemData(myReader.Item("make"), myReader.Item("ID")))
        End While
        myReader.Close()
        myReader = Nothing

    End Sub
    Private Sub cboMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel()
    End Sub
    Private Sub GetModel()
        ' Clearing first drops models from the previously chosen make. The registration list is
        ' not cleared here, so it keeps the old make's registrations until a model is chosen.
        cboModel.Items.Clear()
        Dim strSQL As String
        Dim strPost As String
        strSQL = "SELECT make,model FROM tblVehicles WHERE make = " + General.DBCombo(cboMake) + "ORDER BY model ASC"
        Dim dtr As SqlDataReader = General.CreateReader(strSQL)


        While dtr.Read
            ' Because the query sorts by model, repeated names arrive next to each other, and
            ' comparing with the previous row is enough to drop duplicates. For example, rows A,
            ' A, B add only A and B.
            If (dtr.Item("model").ToString) <> strPost Then
                ' The item's value is the make column from tblVehicles, not a model id.
                cboModel.Items.Add(New ListItemData(dtr.Item("model"), dtr.Item("make")))
                strPost = (dtr.Item("model").ToString)
            End If
        End While

        dtr.Close()
        dtr = Nothing
    End Sub

    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub
    Private Sub GetRegNo()
        cboRegNo.Items.Clear()
        ' This filters by both make and model name, so only registrations of the selected make
        ' appear.
        Dim sSQL As String = "SELECT regno FROM tblVehicles WHERE model = " + General.DBText(cboModel.Text) + " AND make = " + General.DBCombo(cboMake)
        Dim aReader As SqlDataReader = General.CreateReader(sSQL)
        While aReader.Read
            ' Registrations are stored as plain strings; the loaders read the chosen one back
            ' through cboRegNo.Text.
            cboRegNo.Items.Add(aReader.Item("regno"))
        End While
        aReader.Close()
        aReader = Nothing
    End Sub
    Private Sub frmDisplayMileage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only the make list is loaded up front; models and registrations are filled on demand by
        ' the selection handlers.
        GetMake()
        ' Appends the delete and edit columns after whatever columns the grid already has, which
        ' fixes the indexes the cell click handler tests.
        GetIcons()
    End Sub

    Private Sub GetIcons()

        Dim newDeleteImageCol As New DataGridViewImageColumn
        Dim newEditImageCol As New DataGridViewImageColumn

        Try

            ' Icon for deleting rows

            newDeleteImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
            newDeleteImageCol.Image = My.Resources.delete_on
            ' Using DefaultImageCell as the template makes this column's new-row cell show the add
            ' icon.
            newDeleteImageCol.CellTemplate = New DefaultImageCell()
            ' Delete is added before edit. dgvDisplay_CellClick treats column index 8 as delete
            ' and 9 as edit, so swapping these adds, or adding columns ahead of them, changes
            ' which action a click triggers.
            dgvDisplay.Columns.Add(newDeleteImageCol)
            newDeleteImageCol.Width = 26
            ' Frozen keeps the icon column in view while the grid scrolls horizontally.
            newDeleteImageCol.Frozen = True

            ' only admin can delete
            If LoggedInGroupID <> enGroupID.Group_Administrator Then
                ' The column is hidden, not removed, so the edit column's index is the same for
                ' every user group.
                newDeleteImageCol.Visible = False
            End If

            ' icons for editing

            newEditImageCol.ImageLayout = DataGridViewImageCellLayout.Normal
            newEditImageCol.Image = My.Resources.edit
            newEditImageCol.CellTemplate = New DefaultImageCell()
            dgvDisplay.Columns.Add(newEditImageCol)
            newEditImageCol.Width = 26
            newEditImageCol.Frozen = True
        Catch ex As Exception
            ' Failures are both written to the error log and e-mailed. The form still loads, but
            ' any icon column not yet added is missing.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim strError As String
            strError = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            General.SendEmail(strError)
        End Try

    End Sub
    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' Opened modelessly, so this grid is not refreshed when a record is saved; the user
        ' reloads it with one of the display actions.
        frmmileage.Show()
    End Sub

    ''' <summary>
    ''' Loads records for the registration in cboRegNo whose dateentered lies between the two dates.
    ''' BETWEEN is inclusive at both ends.
    ''' </summary>
    Private Sub FilterRecord(ByVal sDate As Date, ByVal eDate As Date)

        ' make sure grid is cleared
        dgvDisplay.Rows.Clear()

        Dim sSQL As String
        Dim myReader As SqlDataReader

        '// For Serial No
        Dim i As Integer = 1

        Try
            sSQL = "SELECT tblMileage.id AS MileageID,tblvehiclemake.make carmake,mileage,comments,dateentered,tblMileage.regno,tblVehicles.model" &
                         " FROM tblVehiclemake INNER JOIN tblMileage ON tblVehiclemake.id = tblMileage.make" &
                         " INNER JOIN tblVehicles ON tblMileage.regno = tblVehicles.regno WHERE dateentered BETWEEN " + General.DBDate(sDate) + " AND " & General.DBDate(eDate) & " AND tblMileage.regno=" + General.DBText(cboRegNo.Text) + " ORDER BY dateentered"

            ' Recorded before the query runs, so a delete refresh repeats this filter using
            ' whatever dates the pickers hold at that later moment.
            sql = "FilterRecord"
            myReader = General.CreateReader(sSQL)
            While myReader.Read

                Dim row As New DataGridViewRow
                row.CreateCells(dgvDisplay)
                With row

                    ' Column 0 is a running serial number from 1 in date order, not the record id;
                    ' the id goes into cell 7.
                    .Cells(0).Value = i
                    .Cells(1).Value = General.DBGetText(myReader.Item("carmake"))
                    .Cells(2).Value = General.DBGetText(myReader.Item("model"))
                    .Cells(3).Value = General.DBGetText(myReader.Item("regno"))
                    .Cells(4).Value = General.DBGetText(myReader.Item("mileage"))
                    .Cells(5).Value = General.DBGetText(myReader.Item("comments"))
                    .Cells(6).Value = General.DBGetText(myReader.Item("dateentered"))
                    .Cells(7).Value = General.DBGetInteger(myReader.Item("MileageID"))

                End With
                i = i + 1

                dgvDisplay.Rows.Add(row)

            End While


            myReader.Close()
            myReader = Nothing

        Catch ex As Exception
            Dim strError As String
            strError = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            ' The reader is still Nothing if CreateReader itself failed, so it is closed only when
            ' it was opened. Rows added before the failure stay in the grid.
            If myReader IsNot Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
            General.SendEmail(strError)

        End Try
    End Sub

    Private Sub cboRegNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRegNo.SelectedIndexChanged
        DisplayMileage(cboRegNo.Text)
    End Sub

    ''' <summary>
    ''' Loads every mileage record for all vehicles in date order. The select lists comments before
    ''' mileage, but cells are filled by column name, so the grid layout matches the other loaders.
    ''' </summary>
    Private Sub DisplayMileage()
        ' make sure grid is cleared
        dgvDisplay.Rows.Clear()

        Dim sSQL As String
        Dim myReader As SqlDataReader

        '// For Serial No
        Dim i As Integer = 1

        Try
            sSQL = "SELECT tblMileage.id AS MileageID,tblvehiclemake.make carmake,comments,mileage,dateentered,tblMileage.regno,tblVehicles.model" &
                         " FROM tblVehiclemake INNER JOIN tblMileage ON tblVehiclemake.id = tblMileage.make" &
                         " INNER JOIN tblVehicles ON tblMileage.regno = tblVehicles.regno " &
                         " ORDER BY dateentered"
            myReader = General.CreateReader(sSQL)

            ' Set only after the reader opens, so if the query throws, the marker keeps the
            ' previous loader's name.
            sql = "DisplayMileage"
            While myReader.Read

                Dim row As New DataGridViewRow
                row.CreateCells(dgvDisplay)
                With row

                    .Cells(0).Value = i
                    .Cells(1).Value = General.DBGetText(myReader.Item("carmake"))
                    .Cells(2).Value = General.DBGetText(myReader.Item("model"))
                    .Cells(3).Value = General.DBGetText(myReader.Item("regno"))
                    .Cells(4).Value = General.DBGetText(myReader.Item("mileage"))
                    .Cells(5).Value = General.DBGetText(myReader.Item("comments"))
                    .Cells(6).Value = General.DBGetText(myReader.Item("dateentered"))
                    .Cells(7).Value = General.DBGetInteger(myReader.Item("MileageID"))

                End With
                i = i + 1

                dgvDisplay.Rows.Add(row)

            End While


            myReader.Close()
            myReader = Nothing

        Catch ex As Exception
            Dim strError As String
            strError = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            If myReader IsNot Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
            General.SendEmail(strError)

        End Try
    End Sub

    ''' <summary>
    ''' Loads the records for one registration; the query takes the registration from cboRegNo.Text.
    ''' </summary>
    Private Sub DisplayMileage(ByVal regno As String)

        ' make sure grid is cleared
        dgvDisplay.Rows.Clear()

        Dim sSQL As String
        Dim myReader As SqlDataReader

        '// For Serial No
        Dim i As Integer = 1

        Try
            sSQL = "SELECT tblMileage.id AS MileageID,tblvehiclemake.make carmake,mileage,comments,dateentered,tblMileage.regno,tblVehicles.model" &
                         " FROM tblVehiclemake INNER JOIN tblMileage ON tblVehiclemake.id = tblMileage.make" &
                         " INNER JOIN tblVehicles ON tblMileage.regno = tblVehicles.regno WHERE tblMileage.regno = " + General.DBText(cboRegNo.Text) + " ORDER BY dateentered"
            ' The trailing s tells this overload apart from the unfiltered DisplayMileage in the
            ' delete refresh.
            sql = "DisplayMileages"
            myReader = General.CreateReader(sSQL)
            While myReader.Read

                Dim row As New DataGridViewRow
                row.CreateCells(dgvDisplay)
                With row

                    .Cells(0).Value = i
                    .Cells(1).Value = General.DBGetText(myReader.Item("carmake"))
                    .Cells(2).Value = General.DBGetText(myReader.Item("model"))
                    .Cells(3).Value = General.DBGetText(myReader.Item("regno"))
                    .Cells(4).Value = General.DBGetText(myReader.Item("mileage"))
                    .Cells(5).Value = General.DBGetText(myReader.Item("comments"))
                    .Cells(6).Value = General.DBGetText(myReader.Item("dateentered"))
                    .Cells(7).Value = General.DBGetInteger(myReader.Item("MileageID"))

                End With
                i = i + 1

                dgvDisplay.Rows.Add(row)

            End While


            myReader.Close()
            myReader = Nothing

        Catch ex As Exception
            Dim strError As String
            strError = ex.Message + vbNewLine + ex.StackTrace + vbNewLine + "Error"
            If myReader IsNot Nothing Then
                myReader.Close()
                myReader = Nothing
            End If
            General.SendEmail(strError)

        End Try
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        ' Shows all records regardless of the combo box selections.
        DisplayMileage()
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        ' Passes both pickers' current values, including any time part they carry.
        FilterRecord(dtpStart.Value, dtpEnd.Value)
    End Sub
    Private Sub dgvDisplay_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplay.CellClick
        ' Header clicks report index -1 and are ignored.
        If e.ColumnIndex < 0 OrElse e.RowIndex < 0 Then Exit Sub
        If dgvDisplay.Columns(e.ColumnIndex).Index = 9 Then
            ' The record id is handed to frmmileage through its lblID label, with Tag set to
            ' "Edit", before the modal dialog opens. The grid is not reloaded after the dialog
            ' closes.
            frmmileage.lblID.Text = dgvDisplay.CurrentRow.Cells("colID").Value.ToString
            frmmileage.Tag = "Edit"
            frmmileage.ShowDialog()
        End If
        ' allow admin to delete
        If dgvDisplay.Columns(e.ColumnIndex).Index = 8 Then

            ' This handler does not check the user's group; non-admins are kept out only because
            ' GetIcons hides column 8.
            If MsgBoxResult.Yes = MsgBox("Do you want to delete the item selected", MsgBoxStyle.YesNo + MsgBoxStyle.Information) Then

                General.ExecuteSQL("DELETE FROM tblMileage WHERE ID=" + General.DBNum(dgvDisplay.CurrentRow.Cells("colID").Value.ToString))
                MsgBox("Delete successful", MsgBoxStyle.Information, "ElneTec")

                ' clear the grid
                dgvDisplay.Rows.Clear()

                ' Reruns whichever loader filled the grid last so the view keeps its filter. If no
                ' loader has run yet, no branch matches and the grid stays empty.
                If sql = "DisplayMileage" Then
                    DisplayMileage()
                ElseIf sql = "DisplayMileages" Then
                    DisplayMileage(cboRegNo.Text)
                ElseIf sql = "FilterRecord" Then
                    FilterRecord(dtpStart.Value, dtpEnd.Value)
                End If
            End If
        End If
    End Sub

End Class

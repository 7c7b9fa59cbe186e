' Lets a user browse vehicles through three cascading combo boxes (make, then model, then
' registration number) and shows the matches in a grid that has a frozen image column for editing.
' Loading the form fills the makes and adds the edit column. Choosing a make reloads the models,
' and choosing a model reloads the registration numbers. Choosing a registration number shows that
' vehicle, while the Show button lists every vehicle. Clicking the edit column hands the row's
' vehicle ID to the add form through lblID, and each failure is logged and emailed.
Option Compare Text

Imports System.Data.SqlClient


Public Class frmDisplayVehicles
    ''' <summary>
    ''' Logger that every catch block in the form writes the exception message and stack trace to.
    ''' </summary>
    Private el As ErrorLogger

    ''' <summary>
    ''' Appends each make's name and table ID to cboMake, sorted by name, without clearing the list
    ''' first, so a second call would duplicate every entry.
    ''' </summary>
    Private Sub GetMake()
        Dim sql As String
        Dim dr As SqlDataReader

        sql = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        dr = CreateReader(sql)

        While dr.Read
            cboMake.Items.Add(New ListItemData(CStr(dr.Item("make")), CInt(dr.Item("ID"))))
        End While

        dr.Close()
        dr = Nothing
    End Sub

    Private Sub cboMake_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel()
    End Sub

    ''' <summary>
    ''' Lists one entry per model name for the selected make and clears the old list first, so
    ''' changing the make never mixes in models from another make.
    ''' </summary>
    Private Sub GetModel()
        Dim dr As SqlDataReader
        Dim sql As String
        Dim prevModel As String

        cboModel.Items.Clear()
        ' tblVehicles.make holds the make's ID, as the join in DisplayVehicle shows. ORDER BY
        ' model puts equal names next to each other, which the duplicate check below depends on.
        sql = "SELECT make,model FROM tblVehicles WHERE make = " & DBCombo(cboMake) & "ORDER BY model ASC"
        dr = CreateReader(sql)

        While dr.Read
            ' Rows arrive sorted, so comparing with the previous name is enough: models A, A, B
            ' give the items A and B. Option Compare Text makes the test case-insensitive. Because
            ' prevModel starts as Nothing, which equals an empty string here, an empty first model
            ' is skipped.
            If dr.Item("model").ToString <> prevModel Then
                ' The item's value is the make ID taken from the row, not an ID for the model.
                cboModel.Items.Add(New ListItemData(CStr(dr.Item("model")), CInt(dr.Item("make"))))
                prevModel = dr.Item("model").ToString
            End If
        End While
        dr.Close()
        dr = Nothing
    End Sub

    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub

    ''' <summary>
    ''' Filters on both the model name and the make, so the same model name under another make adds
    ''' no numbers.
    ''' </summary>
    Private Sub GetRegNo()
        Dim dr As SqlDataReader
        Dim sql As String

        cboRegNo.Items.Clear()
        ' Matches on the selected make and model name, so only that make's registration numbers
        ' are listed.
        sql = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        dr = CreateReader(sql)

        While dr.Read
            ' Raw field values become the items, and the chosen one's text drives the filtered
            ' DisplayVehicle.
            cboRegNo.Items.Add(dr.Item("regno"))
        End While
        dr.Close()
        dr = Nothing
    End Sub

    Private Sub frmDisplayMaintenance_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetMake()
        GetIcons()
    End Sub

    ''' <summary>
    ''' Appends the edit image column after the designer's columns. Cells 0 to 8 are filled in
    ''' DisplayVehicle, so this column lands at index 9, the index the click handler tests.
    ''' </summary>
    Private Sub GetIcons()
        Dim cmdColumn As DataGridViewImageColumn
        Try
            cmdColumn = New DataGridViewImageColumn
            cmdColumn.ImageLayout = DataGridViewImageCellLayout.Normal
            cmdColumn.Image = My.Resources.edit
            cmdColumn.CellTemplate = New DefaultImageCell
            dgvDisplay.Columns.Add(cmdColumn)
            cmdColumn.Width = 26
            cmdColumn.Frozen = True
            ' Non-administrators never see the edit column, so they can't open the editor from the
            ' grid.
            If LoggedInGroupID <> enGroupID.Group_Administrator Then cmdColumn.Visible = False
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            ' Send email to admin
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
        End Try
    End Sub
    ' For the edit column display
    Public Class DefaultImageCell
        Inherits DataGridViewImageCell

        ''' <summary>
        ''' Gives the placeholder new row the edit image rather than the standard image used for a
        ''' new-row cell.
        ''' </summary>
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.edit
            End Get
        End Property
    End Class

    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        ' The grid refreshes when the add form closes, so it shows the saved vehicle.
        AddHandler frmAddVehicle.FormClosed, Sub() DisplayVehicle()
        frmAddVehicle.Show()
    End Sub

    Private Sub cboRegNo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboRegNo.SelectedIndexChanged
        DisplayVehicle(cboRegNo.Text)
    End Sub

    ''' <summary>
    ''' Lists every vehicle with its make name, ordered by bus name. cnt numbers the rows from 1 in
    ''' that order.
    ''' </summary>
    Private Sub DisplayVehicle()
        Dim sql As String
        Dim dr As SqlDataReader = Nothing
        Dim cnt As Integer = 1
        Dim row As DataGridViewRow

        dgvDisplay.Rows.Clear()
        Try
            sql = "SELECT tblvehicles.ID vid,tblvehiclemake.make carmake,tblVehicles.model,regno,busname,active,vin,capacity FROM tblVehiclemake INNER JOIN" &
            " tblVehicles ON tblvehiclemake.id = tblVehicles.make ORDER BY Busname"
            dr = CreateReader(sql)

            ' Loop through records
            While dr.Read
                row = New DataGridViewRow()
                ' CreateCells builds one cell per grid column, so the cell indexes below must
                ' follow the designer's column order.
                row.CreateCells(dgvDisplay)
                With row
                    .Cells(0).Value = cnt
                    .Cells(1).Value = DBGetText(dr.Item("carmake"))
                    .Cells(2).Value = DBGetText(dr.Item("model"))
                    .Cells(3).Value = DBGetText(dr.Item("regno"))
                    .Cells(4).Value = DBGetText(dr.Item("vin"))
                    .Cells(5).Value = DBGetText(dr.Item("busname"))
                    .Cells(6).Value = DBGetInteger(dr.Item("capacity"))
                    .Cells(7).Value = DBGetText(dr.Item("active"))
                    ' Cell 8 keeps the vehicle ID that the edit click copies into lblID.
                    .Cells(8).Value = DBGetText(dr.Item("vid"))
                End With
                cnt += 1
                dgvDisplay.Rows.Add(row)
            End While
            dr.Close()
            dr = Nothing
            ' Turning this on after filling adds the placeholder row, which shows the edit image
            ' from DefaultImageCell.
            dgvDisplay.AllowUserToAddRows = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            ' dr is Nothing when CreateReader failed, and it is closed only when a reader was
            ' opened.
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Builds the same rows as the overload above, limited to the registration number selected in
    ''' cboRegNo.
    ''' </summary>
    Private Sub DisplayVehicle(regno As String)
        Dim sql As String
        Dim dr As SqlDataReader = Nothing
        Dim cnt As Integer = 1
        Dim row As DataGridViewRow

        dgvDisplay.Rows.Clear()
        Try
            sql = "SELECT tblvehicles.ID vid,tblvehiclemake.make carmake,tblVehicles.model,regno,busname,active,vin,capacity FROM tblVehiclemake INNER JOIN" &
            " tblVehicles ON tblvehiclemake.id = tblVehicles.make WHERE tblVehicles.regno = " & DBText(cboRegNo.Text) & " ORDER BY Busname"
            dr = CreateReader(sql)

            ' Loop through records
            While dr.Read
                row = New DataGridViewRow()
                row.CreateCells(dgvDisplay)
                With row
                    .Cells(0).Value = cnt
                    .Cells(1).Value = DBGetText(dr.Item("carmake"))
                    .Cells(2).Value = DBGetText(dr.Item("model"))
                    .Cells(3).Value = DBGetText(dr.Item("regno"))
                    .Cells(4).Value = DBGetText(dr.Item("vin"))
                    .Cells(5).Value = DBGetText(dr.Item("busname"))
                    .Cells(6).Value = DBGetInteger(dr.Item("capacity"))
                    .Cells(7).Value = DBGetText(dr.Item("active"))
                    .Cells(8).Value = DBGetText(dr.Item("vid"))
                End With
                cnt += 1
                dgvDisplay.Rows.Add(row)
            End While
            dr.Close()
            dr = Nothing
            dgvDisplay.AllowUserToAddRows = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
            If dr IsNot Nothing Then
                dr.Close()
                dr = Nothing
            End If
        End Try
    End Sub

    Private Sub btnShow_Click(sender As System.Object, e As System.EventArgs) Handles btnShow.Click
        DisplayVehicle()
    End Sub

    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub dgvDisplay_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplay.CellContentClick
        Try
            ' Only the edit image column at index 9 opens the editor; clicks on any other cell do
            ' nothing.
            If dgvDisplay.Columns(e.ColumnIndex).Index = 9 Then
                frmAddVehicle.Tag = "Edit"
                ' The Tag and the ID are set before ShowDialog, so both are already in place when
                ' the modal form opens.
                Me.lblID.Text = CStr(dgvDisplay.CurrentRow.Cells(8).Value)
                frmAddVehicle.ShowDialog()
            End If
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")

            ' Send email to admin
            Dim body As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(body)
        End Try
    End Sub
End Class

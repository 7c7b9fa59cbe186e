Option Compare Text
Imports System.Data.SqlClient

''' <summary>
''' Lists vehicle downtime records. The grid holds 8 designer columns (0 to 7), and GetIcons appends
''' delete at index 8 and edit at index 9; CellClick relies on those two indexes.
''' </summary>
Public Class frmDisplayDownTime
    ''' <summary>
    ''' WriteToErrorLog is called on this field in GetIcons.
    ''' </summary>
    Dim el As ErrorLogger
    ''' <summary>
    ''' Records which query last filled the grid so a delete can reload the same view. It holds
    ''' "DisplayDownTime", "DisplayDownTimes" or "FilterRecord", and CellClick compares against
    ''' exactly these strings.
    ''' </summary>
    Dim sql As String

    Private Sub GetMake()
        Dim sSQL As String
        Dim rsMake As SqlDataReader

        'populate combo with items from the vehicle make database
        'table and sending command to save all makes in reader
        sSQL = "SELECT id,make FROM tblVehicleMake ORDER BY make asc"
        ' Each make item carries its id as the value, and names are sorted alphabetically.
        rsMake = CreateReader(sSQL)
        'looping throguh the database reader to get the items in vehicle make table
        While rsMake.Read = True
            'add all values to the combo
            cboMake.Items.Add(New ListItemData(rsMake("make"), rsMake("ID")))
        End While
        'closing reader connection and releasing all resources
        rsMake.Close()
        rsMake = Nothing
    End Sub

    Private Sub cboMake_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboMake.SelectedIndexChanged
        GetModel() 'triggers the addition of models to the combo
    End Sub

    ''' <summary>
    ''' Fills the model combo for the selected make, listing each model name once.
    ''' </summary>
    Private Sub GetModel()
        Dim sSQL As String 'ssql hold sql statement
        Dim rsModel As SqlDataReader
        Dim lastmodel As String

        ' Clearing first keeps models from an earlier make from piling up on each selection
        ' change.
        cboModel.Items.Clear() 'clear the combo before adding items
        'create the database reader with select statements, where the model
        'make is what is selected in the combo
        sSQL = "SELECT make,model FROM tblVehicles WHERE make = " &
                DBCombo(cboMake) & "ORDER BY model ASC"
        rsModel = CreateReader(sSQL)
        'looping through the records in the database reader,
        'a record is added for each cycle
        While rsModel.Read = True
            'add models and make id to the combo box
            If rsModel("model").ToString <> lastmodel Then
                ' The item value is the make column, not a model id.
                cboModel.Items.Add(New ListItemData(rsModel("model"), rsModel("make")))
                lastmodel = rsModel("model").ToString
            End If
        End While
        'closing reader connection and releasing all resources
        rsModel.Close()
        rsModel = Nothing
    End Sub

    Private Sub cboModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboModel.SelectedIndexChanged
        GetRegNo()
    End Sub

    Private Sub GetRegNo()
        Dim sSQL As String
        Dim rsRegNo As SqlDataReader

        ' Cleared on each model change so only the current model's registrations are listed.
        cboRegNo.Items.Clear()
        ' Matches on the selected make and model name.
        sSQL = "SELECT regno FROM tblVehicles WHERE model = " & DBText(cboModel.Text) & " AND make = " & DBCombo(cboMake)
        'get the reader from the database wrapper
        rsRegNo = CreateReader(sSQL)
        'looping through the records in the reader object
        While rsRegNo.Read = True
            'add the registration numbers to the combo
            cboRegNo.Items.Add(rsRegNo("regno"))
        End While
        'closing reader connection and releasing all resources
        rsRegNo.Close()
        rsRegNo = Nothing
    End Sub

    Private Sub frmDisplayMileage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' GetIcons must run after InitializeComponent has added the 8 designer columns, so the
        ' image columns land at indexes 8 and 9.
        GetMake()
        GetIcons()
    End Sub

    Private Sub GetIcons()
        'adds the delete and edit image columns to the datagridview
        Try
            'creates a delete column in the datagridview
            Dim delete As New DataGridViewImageColumn
            delete.ImageLayout = DataGridViewImageCellLayout.Normal
            delete.Image = My.Resources.delete_on
            ' The add image shows only in the new-row placeholder, which is hidden because
            ' AllowUserToAddRows is False.
            delete.CellTemplate = New DefaultImageCell
            dgvDisplay.Columns.Add(delete)
            ' Freezing a column also freezes every column to its left, so columns 0 to 8 stay put
            ' when scrolling sideways.
            delete.Width = 26
            'keep the column in place when scrolling
            delete.Frozen = True
            'show the delete column only for the administrator
            If LoggedInGroupID <> enGroupID.Group_Administrator Then
                delete.Visible = False
            End If

            'creates an edit column in the datagridview
            Dim edit As New DataGridViewImageColumn
            edit.ImageLayout = DataGridViewImageCellLayout.Normal
            edit.Image = My.Resources.edit
            edit.CellTemplate = New DefaultImageCell
            dgvDisplay.Columns.Add(edit)
            edit.Width = 26
            edit.Frozen = True
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim s As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(s)
        End Try
    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        ' The grid reloads when the add form closes, so it includes the new record.
        AddHandler frmDownTime.FormClosed, Sub() DisplayDownTime()
        frmDownTime.Show()
    End Sub

    Private Sub FilterRecord(ByVal sDate As Date, ByVal eDate As Date)
        Dim sSQL As String
        Dim rsDisplay As SqlDataReader

        'this procedure gets filters the records to be displayed
        dgvDisplay.Rows.Clear()
        ' Row numbers shown in the # column start at 1.
        Dim count As Integer = 1
        Try
            'sqland other commands to get and display the records from the table
            sSQL = "SELECT tbldowntime.id AS DownTimeID," &
                 "tblvehiclemake.make carmake,downdate,comments,repairdate,tbldowntime.regno,tblVehicles.model " &
                 "FROM tblVehiclemake INNER JOIN tbldowntime ON tblVehiclemake.id = tbldowntime.make " &
                 "INNER JOIN tblVehicles ON tbldowntime.regno = tblVehicles.regno WHERE dateentered BETWEEN " &
                 DBDate(sDate) & " AND " & DBDate(eDate) &
                 " AND tbldowntime.regno=" & DBText(cboRegNo.Text) & " ORDER BY downdate"
            ' Must match the string checked in CellClick, or a delete will not reload this view.
            sql = "FilterRecord"
            rsDisplay = CreateReader(sSQL)
            'loopthroguh the records objects in the datagridview
            While rsDisplay.Read = True
                'for each loop, a new row is added
                Dim r As New DataGridViewRow
                r.CreateCells(dgvDisplay)
                With r
                    'add values gotten from the database into the datgridview
                    .Cells(0).Value = count
                    .Cells(1).Value = DBGetText(rsDisplay("carmake"))
                    .Cells(2).Value = DBGetText(rsDisplay("model"))
                    .Cells(3).Value = DBGetText(rsDisplay("regno"))
                    .Cells(4).Value = DBGetText(rsDisplay("downdate"))
                    .Cells(5).Value = DBGetText(rsDisplay("repairdate"))
                    .Cells(6).Value = DBGetText(rsDisplay("comments"))
                    ' The hidden colID cell carries the record id that CellClick passes on for
                    ' edit and delete.
                    .Cells(7).Value = DBGetInteger(rsDisplay("DownTimeID"))
                End With
                count += 1 'increase count for the row number
                'add to the datagridview
                dgvDisplay.Rows.Add(r)
            End While
            'close and release the connection
            rsDisplay.Close()
            rsDisplay = Nothing
        Catch ex As Exception
            Dim s As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(s)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            If Not rsDisplay Is Nothing Then
                rsDisplay.Close()
                rsDisplay = Nothing
            End If
        End Try
    End Sub

    Private Sub cboRegNo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboRegNo.SelectedIndexChanged
        ' Runs whenever a registration is picked, replacing any filtered or full listing.
        DisplayDownTime(cboRegNo.Text)
    End Sub

    ''' <summary>
    ''' Loads every downtime record, oldest down date first.
    ''' </summary>
    Private Sub DisplayDownTime()
        'this procedure gets all records from the database and displays them
        'on the datagridview

        Dim sSQL As String
        Dim rsDisplay As SqlDataReader

        dgvDisplay.Rows.Clear()
        Dim count As Integer = 1
        Try
            'sending commands to the database to get records, sending with a
            'dataobject
            sSQL = "SELECT tbldowntime.id AS DownTimeID, tblvehiclemake.make carmake,comments," &
                "downdate,repairdate,tbldowntime.regno,tblVehicles.model " &
                "FROM tblVehiclemake INNER JOIN tbldowntime ON tblVehiclemake.id = tbldowntime.make " &
                "INNER JOIN tblVehicles ON tbldowntime.regno = tblVehicles.regno  ORDER BY downdate"
            ' Must match the string checked in CellClick.
            sql = "DisplayDownTime"
            rsDisplay = CreateReader(sSQL)
            'loop through the reader records to add the records to the datagrid
            While rsDisplay.Read = True
                'create a new blank row and add it
                Dim r As New DataGridViewRow
                r.CreateCells(dgvDisplay)
                With r
                    'add values from the database to each cell in the row
                    .Cells(0).Value = count
                    .Cells(1).Value = DBGetText(rsDisplay("carmake"))
                    .Cells(2).Value = DBGetText(rsDisplay("model"))
                    .Cells(3).Value = DBGetText(rsDisplay("regno"))
                    .Cells(4).Value = DBGetText(rsDisplay("downdate"))
                    .Cells(5).Value = DBGetText(rsDisplay("repairdate"))
                    .Cells(6).Value = DBGetText(rsDisplay("comments"))
                    .Cells(7).Value = DBGetInteger(rsDisplay("DownTimeID"))
                End With
                count += 1 'increase the value of count to get the row number
                'add to the datagrid
                dgvDisplay.Rows.Add(r)
            End While
            'close db connection and release resources
            rsDisplay.Close()
            rsDisplay = Nothing
        Catch ex As Exception
            Dim s As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(s)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            If Not rsDisplay Is Nothing Then
                rsDisplay.Close()
                rsDisplay = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Loads records for the registration currently in cboRegNo, ordered by down date.
    ''' </summary>
    Private Sub DisplayDownTime(ByVal regno As String)
        'this procedure gets and displays records with the passed reg number
        'on the datagridview
        Dim sSQL As String
        Dim rsDisplay As SqlDataReader

        dgvDisplay.Rows.Clear()
        Dim count As Integer = 1
        Try
            'create sql items to get records from database
            sSQL = "SELECT tbldowntime.id AS DownTimeID,tblvehiclemake.make carmake,downdate,comments,repairdate,tbldowntime.regno,tblVehicles.model " &
                "FROM tblVehiclemake INNER JOIN tbldowntime ON tblVehiclemake.id = tbldowntime.make " &
                "INNER JOIN tblVehicles ON tbldowntime.regno = tblVehicles.regno WHERE tbldowntime.regno = " &
                DBText(cboRegNo.Text) & " ORDER BY downdate"
            ' Ends in "s" to tell this overload apart from the full listing when CellClick
            ' reloads.
            sql = "DisplayDownTimes"
            'load the db reader with the records
            rsDisplay = CreateReader(sSQL)
            While rsDisplay.Read = True 'loop through the records
                'create a new row and add it
                Dim r As New DataGridViewRow
                r.CreateCells(dgvDisplay)
                With r
                    'add values from db to the cells in the row
                    .Cells(0).Value = count
                    .Cells(1).Value = DBGetText(rsDisplay("carmake"))
                    .Cells(2).Value = DBGetText(rsDisplay("model"))
                    .Cells(3).Value = DBGetText(rsDisplay("regno"))
                    .Cells(4).Value = DBGetText(rsDisplay("downdate"))
                    .Cells(5).Value = DBGetText(rsDisplay("repairdate"))
                    .Cells(6).Value = DBGetText(rsDisplay("comments"))
                    .Cells(7).Value = DBGetInteger(rsDisplay("DownTimeID"))
                End With
                count += 1
                dgvDisplay.Rows.Add(r) 'add to datagrid
            End While
            rsDisplay.Close() 'close db connection and release  rsDisplay resources
            rsDisplay = Nothing
        Catch ex As Exception
            Dim s As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(s)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            If Not rsDisplay Is Nothing Then
                rsDisplay.Close()
                rsDisplay = Nothing
            End If
        End Try
    End Sub

    Private Sub btnShow_Click(sender As Object, e As EventArgs) Handles btnShow.Click
        DisplayDownTime()
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        'triggerts the filtering of the records to display
        FilterRecord(dtpStart.Value, dtpEnd.Value)
    End Sub

    ''' <summary>
    ''' Column 9 is edit and column 8 is delete, both added by GetIcons. Adding a designer column
    ''' would shift them.
    ''' </summary>
    Private Sub dgvDisplay_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDisplay.CellClick
        'this procedure permits editing or deleting a particular record, by passing
        'the down time id of the selected record
        If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
        If dgvDisplay.Columns(e.ColumnIndex).Index = 9 Then
            'pass the down time id of the record for editing
            frmDownTime.lblID.Text = dgvDisplay.CurrentRow.Cells("colID").Value.ToString
            'set to edit mode
            frmDownTime.Tag = "Edit"
            'show form
            frmDownTime.ShowDialog()
        End If

        If dgvDisplay.Columns(e.ColumnIndex).Index = 8 Then
            If vbYes = MsgBox("Do you want to delete the item selected", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) Then
                'if yes then delete the record
                ExecuteSQL("DELETE FROM tblDownTime WHERE ID=" & DBNum(dgvDisplay.CurrentRow.Cells("colID").Value.ToString))
                MsgBox("Delete successful", MsgBoxStyle.Information, "ElneTec")
                'reload the form
                dgvDisplay.Rows.Clear()
                ' Repeats whichever load last filled the grid. If no load has run yet, sql is
                ' empty and the grid stays cleared.
                If sql = "DisplayDownTime" Then
                    DisplayDownTime()
                ElseIf sql = "DisplayDownTimes" Then
                    DisplayDownTime(cboRegNo.Text)
                ElseIf sql = "FilterRecord" Then
                    ' Reads the pickers again, so any date changes since the last filter are
                    ' applied.
                    FilterRecord(dtpStart.Value, dtpEnd.Value)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Image cell whose new-row value is the add icon.
    ''' </summary>
    Public Class DefaultImageCell
        Inherits System.Windows.Forms.DataGridViewImageCell
        Public Overrides ReadOnly Property DefaultNewRowValue() As Object
            Get
                Return My.Resources.add
            End Get
        End Property
    End Class
End Class

' Lets the user assign residential areas to a vehicle. On load it fills the bus combo from
' tblVehicles and the checked list from tblResidentialArea, and choosing a bus reads
' tblBusLocation to tick that bus's areas. Saving runs in one transaction: it deletes the bus's
' rows, then inserts one row per ticked area, finding each area's id from its display text. Each
' reader is closed after its loop.
Imports System.Data.SqlClient

Public Class frmBusLocation

    Dim el As ErrorLogger

    Private Sub frmBusLocation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        GetBus()
        GetLocation()
    End Sub

    Private Sub GetBus()
        Dim strSQL As String
        Dim rstBus As SqlDataReader

        cboBus.Items.Clear()

        strSQL = "SELECT id,regno,busname FROM tblVehicles ORDER BY regno ASC"
        rstBus = CreateReader(strSQL)

        Do Until rstBus.Read = False

            ' The display text joins registration and name with two spaces, and the row id is
            ' passed as the item's second value.
            cboBus.Items.Add(New ListItemData(rstBus("regno") & "  " & rstBus("busname"),
                                               rstBus("id")))

        Loop

        rstBus.Close()
        rstBus = Nothing
    End Sub

    ''' <summary>
    ''' Sets every item to checkvalue, so passing True would tick them all despite the name.
    ''' </summary>
    Private Sub UncheckAllIndustry(checkvalue As Boolean)
        Dim i As Integer

        For i = 0 To clbLocation.Items.Count - 1
            clbLocation.SetItemChecked(i, checkvalue)
        Next

    End Sub

    Private Sub CheckLocation()
        Dim rstIndustry As SqlDataReader
        Dim strSQL As String
        Dim blnChecked As Boolean

        ' Clearing first stops ticks from the previously selected bus carrying over to this one.
        blnChecked = False
        UncheckAllIndustry(blnChecked)

        Try
            strSQL = "SELECT location FROM tblBusLocation WHERE bus=" & DBCombo(cboBus)

            rstIndustry = CreateReader(strSQL)

            Do Until rstIndustry.Read = False
                Dim intstore = rstIndustry("location")
                ' An id not found gives index -1, which SetItemChecked rejects with an exception;
                ' that lands in the Catch and leaves later rows unticked.
                clbLocation.SetItemChecked(clbLocation.Items.IndexOf(DBGetInteger(intstore)), True)

            Loop
            rstIndustry.Close()
            rstIndustry = Nothing

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Message)

            If rstIndustry Is Nothing = False Then
                rstIndustry.Close()
                rstIndustry = Nothing
            End If
        End Try
    End Sub

    Private Sub GetLocation()
        Dim strSQL As String
        Dim rsBusLoc As SqlDataReader

        clbLocation.Items.Clear()

        strSQL = "SELECT id,areaname FROM tblResidentialArea ORDER BY areaname ASC"
        rsBusLoc = CreateReader(strSQL)

        Do Until rsBusLoc.Read = False

            clbLocation.Items.Add(New ListItemData(rsBusLoc("areaname"),
                                                       rsBusLoc("id")))


        Loop
        rsBusLoc.Close()
        rsBusLoc = Nothing
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The result is used only to exit early, and nothing follows it either way.
        If SaveFormData() = False Then

            Exit Sub
        End If

    End Sub

    Private Function GetLocationID(LocationName As String) As Integer
        Dim rsLocation As SqlDataReader
        Dim strSQL As String
        ' IDs above 32767 do not fit this Short, so the assignment throws and the Catch rethrows.
        Dim intStudent As Short

        Try
            strSQL = "SELECT ID FROM tblResidentialArea WHERE AreaName=" & DBText(LocationName)

            rsLocation = CreateReader(strSQL)

            ' If several areas share the name, the last id read wins; with no match the Short
            ' keeps its default of 0.
            Do Until rsLocation.Read = False
                intStudent = DBGetInteger(rsLocation("ID"))
            Loop
            rsLocation.Close()
            rsLocation = Nothing

            GetLocationID = intStudent

        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Message)

            If rsLocation Is Nothing = False Then
                rsLocation.Close()
                rsLocation = Nothing

            End If

            ' Rethrowing lets SaveFormData's Catch roll back the whole save.
            Throw


        End Try

    End Function

    Private Function SaveFormData() As Boolean

        Dim strSQL As String
        Dim rsBusLocation As SqlDataReader

        ' The delete is inside the transaction, so a rollback restores the bus's previous rows.
        TransactionBegin()
        strSQL = "DELETE FROM tblBusLocation WHERE bus=" & DBCombo(cboBus)
        ExecuteSQL(strSQL)

        'srow loop throguh the list control to save all ticked location as rows to the database


        Try

            For intCount = 0 To clbLocation.CheckedItems.Count - 1

                strSQL = "INSERT INTO tblBusLocation(bus,location) VALUES (" _
                & DBCombo(cboBus) & ", " _
                & DBNum(CStr(GetLocationID(clbLocation.CheckedItems.Item(intCount).ToString))) & ")"

                ExecuteSQLReturn(strSQL)

            Next

            TransactionCommit()

            MsgBox("Locations has been added to the database", MsgBoxStyle.Information, "ElneTec")
            Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            ' Undoes the DELETE as well as any inserts already made.
            TransactionRollback()
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim Message As String = ex.Message & vbNewLine & ex.StackTrace & vbNewLine & "Error"
            SendEmail(Message)

            If rsBusLocation Is Nothing = False Then
                rsBusLocation.Close()
                rsBusLocation = Nothing

            End If

            Return False

        End Try

    End Function

    Private Sub cboBus_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBus.SelectedIndexChanged

        ' Assignments are read again every time the selection changes.
        CheckLocation()

    End Sub

End Class

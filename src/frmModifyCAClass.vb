' Lets a user assign a class to continuous-assessment records whose Class is -1. On load, a combo
' column of visible class names is added to the grid once, then those records are read into rows
' numbered from 1. When the user picks a class in the combo column, the name is looked up to a
' ClassID and written to that record's Class. The start flag keeps the load-time fill from
' triggering any update.
Imports System.Data.SqlClient

Public Class frmModifyCAClass
    Dim connectionString As String = My.Settings.DBConnection

    Dim dataAdapter As New SqlDataAdapter
    Dim bindingSource1 As New BindingSource()
    Private el As ErrorLogger
    ''' <summary>
    ''' True until the first Load finishes; it stops the combo column being added twice and blocks
    ''' database writes while the grid is first filled.
    ''' </summary>
    Dim start As Boolean = True
    Private Sub GetData(ByVal selectCommand As String)
        Dim reader As SqlDataReader = Nothing
        Dim strsql As String = selectCommand
        Dim i As Int16 = 1
        Try
            ' Clearing first makes a reload replace the rows rather than append to them.
            dgvCAClass.Rows.Clear()
            reader = General.CreateReader(strsql)
            While reader.Read
                Dim dgvrow As DataGridViewRow = New DataGridViewRow
                dgvrow.CreateCells(dgvCAClass)
                With dgvrow
                    ' Cell 0 is a running row number (1, 2, 3...), not a key; cell 1 holds the
                    ' assessment ID that the update later uses.
                    .Cells(0).Value = i
                    .Cells(1).Value = DBGetText(reader("CID"))
                    .Cells(2).Value = DBGetText(reader("STUDENT_ID"))
                    .Cells(3).Value = DBGetText(reader("Firstname"))
                    .Cells(4).Value = DBGetText(reader("middlenames"))
                    .Cells(5).Value = DBGetText(reader("lastname"))


                End With
                dgvCAClass.Rows.Add(dgvrow)
                i += 1
            End While
            Me.Cursor = Cursors.Default
            reader.Close()
            reader = Nothing
        Catch ex As Exception
            ' On failure the error is logged and emailed, and the reader is closed if open; rows
            ' added before the failure stay in the grid.
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
            If Not reader Is Nothing Then
                reader.Close()
                reader = Nothing
            End If
        End Try
    End Sub

    Private Sub frmModifyCAClass_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If start Then
            GetClass()

        End If
        ' Only records whose Class is -1 are listed.
        GetData("SElECT CONTINUOUSASSESSMENT.ID AS CID,FIRSTNAME,MIDDLENAMES,LASTNAME,STUDENT.STUDENT_ID FROM STUDENT INNER JOIN CONTINUOUSASSESSMENT ON STUDENT.STUDENT_ID = CONTINUOUSASSESSMENT.STUDENT_ID WHERE CONTINUOUSASSESSMENT.CLASS=-1")
        start = False
    End Sub
    Private Sub GetClass()
        Dim combo As New DataGridViewComboBoxColumn
        Dim strsql As String = "SELECT classID, CLASSNAME FROM CLASS WHERE (Classid <> 233 AND ClassID <> 234) AND ISSHOW='Yes' ORDER BY CLASSNAME"
        Dim myreader As SqlDataReader = General.CreateReader(strsql)
        While myreader.Read
            ' Only names are stored, so the ID must be looked up again when a class is chosen.
            combo.Items.Add(myreader.Item("classname"))
        End While
        myreader.Close()
        myreader = Nothing
        ' The change handler expects this column at index 6, after the six columns GetData fills.
        dgvCAClass.Columns.Add(combo)
    End Sub

    Private Sub dgvCAClass_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvCAClass.CellValueChanged
        If start = False Then
            ' Only edits in the class combo column write to the database.
            If dgvCAClass.CurrentCell.ColumnIndex.ToString = 6 Then
                Dim id As Int16 = GetClassID(dgvCAClass.CurrentRow.Cells(6).Value)
                ' GetClassID returns -1 on error, so no update is made then.
                If id <> -1 Then
                    Dim sql As String = "update ContinuousAssessment set Class=" & DBNum(id) & " where id= " & DBNum(dgvCAClass.CurrentRow.Cells(1).Value)
                    General.ExecuteSQL(sql)
                End If
            End If
        End If
    End Sub
    Private Function GetClassID(ClassName As String) As Int16
        Dim strsql As String
        Dim myreader As SqlDataReader = Nothing
        Dim id As Int16
        Try
            strsql = "SELECT ClassID FROM Class WHERE ClassName=" & General.DBText(ClassName)
            myreader = General.CreateReader(strsql)
            ' If several classes share the name, the last row read wins; if none match, id keeps
            ' its default of 0.
            While myreader.Read
                id = General.DBGetInteger(myreader("ClassID"))
            End While
            myreader.Close()
            myreader = Nothing
            Return id
        Catch ex As Exception
            el.WriteToErrorLog(ex.Message, ex.StackTrace, "Error")
            Dim body As String = ex.Message & vbCrLf & ex.StackTrace & vbCrLf & "Error"
            General.SendEmail(body)
            If Not myreader Is Nothing Then
                myreader.Close()
                myreader = Nothing
            End If
            Return -1
        End Try

    End Function
End Class

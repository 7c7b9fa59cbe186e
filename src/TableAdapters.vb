Imports System.Data.SqlClient

Namespace ClassReportGraphTableAdapters

    ''' <summary>Reads the ClassReport table into the ClassReportGraph dataset.</summary>
    Public Class ClassReportTableAdapter
        Inherits System.ComponentModel.Component

        ''' <summary>
        ''' True by default, so Fill empties the table first. Set it to False to add rows to what
        ''' the table already holds.
        ''' </summary>
        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As ClassReportGraph.ClassReportDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' The adapter is built from the connection string in settings, so Fill opens and
            ' closes its own connection.
            Using adapter As New SqlDataAdapter("SELECT StudentName, TotalScore FROM ClassReport", My.Settings.DBConnection)
                ' Returns the number of rows added to the table.
                Return adapter.Fill(dataTable)
            End Using
        End Function

    End Class

End Namespace

Namespace StudentInfoDataSetTableAdapters

    ''' <summary>Reads the vwStudentInformation view into the StudentInfoDataSet.</summary>
    Public Class vwStudentInformationTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        ''' <summary>
        ''' ClearBeforeFill is read on each call, so it can be changed between fills.
        ''' </summary>
        Public Function Fill(ByVal dataTable As StudentInfoDataSet.vwStudentInformationDataTable) As Integer
            If ClearBeforeFill Then dataTable.Clear()
            ' Same pattern as the class report adapter, reading every column of the view.
            Using adapter As New SqlDataAdapter("SELECT * FROM vwStudentInformation", My.Settings.DBConnection)
                Return adapter.Fill(dataTable)
            End Using
        End Function

    End Class

End Namespace

Namespace GradeSysDataSetTableAdapters

    ''' <summary>Saves the GradeSysDataSet's changes through its one table adapter.</summary>
    Public Class TableAdapterManager
        Inherits System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property gradeTableAdapter As gradeTableAdapter
        Public Property UpdateOrder As UpdateOrderOption

        Public Function UpdateAll(ByVal dataSet As GradeSysDataSet) As Integer
            ' An unchanged dataset returns 0 without reaching the grade adapter or the database.
            If Not dataSet.HasChanges() Then Return 0
            ' Only the grade table is sent, and the count returned is whatever the grade adapter's
            ' Update reports.
            Return gradeTableAdapter.Update(dataSet.grade)
        End Function

    End Class

End Namespace

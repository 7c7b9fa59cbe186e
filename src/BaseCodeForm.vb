' Supplies default behaviour that derived code forms can override. The permission checks return
' False, the text getters return empty strings, and EditRecord returns -1.
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility

Public Class BaseCodeForm

    Public Overridable Function AddRecord() As Object
        ' The bounds 0 to Value are inclusive, so the array has Value + 1 zeros. For example, a
        ' value of 3 gives four elements.
        Dim Temp(0 To frmPrograms.NumericUpDown1.Value) As Integer
        Return Temp
    End Function

    Public Overridable Function CanUserAdd() As Boolean
        Return False
    End Function

    Public Overridable Function CanUserEdit() As Boolean
        Return False
    End Function

    Public Overridable Function CanUserDelete() As Boolean
        Return False
    End Function

    Public Overridable Function CanUserViewConnectivity() As Boolean
        Return False
    End Function

    Public Overridable Function DeleteRecord(ByVal recordID As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' By default, -1 is returned in place of an edited record's result.
    ''' </summary>
    Public Overridable Function EditRecord(ByVal recordID As Integer) As Integer
        Return -1
    End Function

    ''' <summary>
    ''' This function has no Return statement, so it yields Integer's default value of 0.
    ''' </summary>
    Public Overridable Function PrintRecord() As Integer

    End Function

    Public Overridable Sub FillListWithRecords(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

    End Sub

    Public Overridable Function FormatRecordName(ByVal recordID As Integer) As String
        Return ""
    End Function

    Public Overridable Function GetEditDescription() As String
        Return ""
    End Function

    Public Overridable Function GetEditTitle() As String
        Return ""
    End Function

    Public Overridable Sub SearchForRecord(ByRef destList As ListBox, ByRef exceededMatches As Boolean)

    End Sub

    Public Overridable Function UsesSearch() As Boolean
        Return False
    End Function

End Class

''' <summary>
''' Writes each caught error to ErrorLog.txt beside the program. Many forms declare their logger
''' without New, so the method is Shared and works through a variable that holds Nothing.
''' </summary>
Public Class ErrorLogger

    Public Shared Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String)
        Try
            Dim path As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "ErrorLog.txt")
            IO.File.AppendAllText(path, "[" & Now.ToString("yyyy-MM-dd HH:mm:ss") & "] " & title & ": " & msg & vbNewLine & stkTrace & vbNewLine & vbNewLine)
        Catch
        End Try
    End Sub

End Class

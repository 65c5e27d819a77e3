Imports System.IO

Namespace Global.ElnetoShared

    ''' <summary>Writes dated lines to the application's log file in the temporary folder.</summary>
    Public Class CLog

        ''' <summary>Appends one line; the last argument is taken and not used.</summary>
        Public Sub SaveMessage(ByVal section As String, ByVal functionName As String, ByVal message As String, ByVal flag As Boolean)
            Dim fileName As String = Path.Combine(Path.GetTempPath(), YSUtil_GetAppTitle() & ".log")
            Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & section & "." & functionName & ": " & message & Environment.NewLine
            File.AppendAllText(fileName, line)
        End Sub

    End Class

End Namespace

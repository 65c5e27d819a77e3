Imports System.IO

Namespace Global.ElnetoShared

    ''' <summary>Writes dated lines to the application's log file in the temporary folder.</summary>
    Public Class CLog

        ''' <summary>Appends one line; with startNew the log is begun afresh with it.</summary>
        Public Sub SaveMessage(ByVal section As String, ByVal functionName As String, ByVal message As String, ByVal startNew As Boolean)
            Dim fileName As String = Path.Combine(Path.GetTempPath(), YSUtil_GetAppTitle() & ".log")
            Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & section & "." & functionName & ": " & message & Environment.NewLine
            If startNew Then
                File.WriteAllText(fileName, line)
            Else
                File.AppendAllText(fileName, line)
            End If
        End Sub

    End Class

End Namespace

Imports System.IO

Namespace Global.ElnetoShared

    Public Module CYSUtil

        ''' <summary>
        ''' Fills a new collection from the section's language file beside this assembly (where it was
        ''' loaded from, even when the host runs a shadow copy), one "N=text" line per string, keyed by
        ''' the number as text.
        ''' </summary>
        Public Sub YSUtil_LoadLanguageStrings(ByRef strings As Collection, ByVal section As String)
            Dim fileName As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(CYSUtil).Assembly.CodeBase).LocalPath), section & ".lng")
            strings = New Collection
            For Each line As String In File.ReadAllLines(fileName)
                Dim equals As Integer = line.IndexOf("="c)
                If equals > 0 Then strings.Add(line.Substring(equals + 1), line.Substring(0, equals).Trim())
            Next
        End Sub

        ''' <summary>The string filed under CStr(key), or "" when there is none.</summary>
        Public Function YSUtil_GetHelpForControl(ByVal strings As Collection, ByVal key As Object) As String
            If strings Is Nothing OrElse Not strings.Contains(CStr(key)) Then Return ""
            Return CStr(strings(CStr(key)))
        End Function

        Public Function YSUtil_MsgBox(ByVal text As String, ByVal buttons As Integer, ByVal title As String) As MsgBoxResult
            Return MsgBox(text, CType(buttons, MsgBoxStyle), title)
        End Function

        ''' <summary>The application title that the settings are saved under.</summary>
        Public Function YSUtil_GetAppTitle() As String
            Return GetType(CYSUtil).Assembly.GetName().Name
        End Function

    End Module

End Namespace

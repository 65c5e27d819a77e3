Imports Microsoft.Win32

Namespace Global.ElnetoShared

    Public Class CProcessList

        ''' <summary>
        ''' Whether the user has a screen saver enabled, as kept in the user's desktop settings.
        ''' </summary>
        Public Function IsScreenSaveActive() As Boolean
            Using desktop As RegistryKey = Registry.CurrentUser.OpenSubKey("Control Panel\Desktop")
                Return desktop IsNot Nothing AndAlso CStr(desktop.GetValue("ScreenSaveActive", "0")) = "1"
            End Using
        End Function

    End Class

End Namespace

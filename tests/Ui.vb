' Helpers the UI tests share. Settings are read and written with the VB registry functions under
' the app title and the EmailRedirect section. Controls are found by name anywhere inside the
' host's page, and windows raised during an action are recorded and answered by a timer. HostTest
' builds on these, clearing settings before and after each test and disposing the hosts it opened.
' Tests run one at a time because they share the saved settings and the open forms.
Imports System.Reflection
Imports ElnetoShared

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the example host and its page the way a user would.</summary>
Public Module Ui
    Public Const Section As String = "EmailRedirect"

    Public Sub ClearSettings()
        Try
            ' DeleteSetting throws ArgumentException when the section doesn't exist, as before the
            ' first save, so that case is ignored.
            DeleteSetting(YSUtil_GetAppTitle(), Section)
        Catch ex As ArgumentException
        End Try
    End Sub

    Public Sub Save(ByVal key As String, ByVal value As Object)
        ' Every value is stored as text via CStr, so Save(key, 2) stores "2".
        SaveSetting(YSUtil_GetAppTitle(), Section, key, CStr(value))
    End Sub

    Public Function Saved(ByVal key As String) As String
        Return GetSetting(YSUtil_GetAppTitle(), Section, key, Nothing)
    End Function

    Public Function Find(Of T As Control)(ByVal host As HostForm, ByVal name As String) As T
        ' Searches all nested controls and requires exactly one match. Single throws on none or
        ' several, and the cast throws on a wrong type.
        Return DirectCast(CType(host.Page, Control).Controls.Find(name, True).Single(), T)
    End Function

    Public Sub MoveOver(ByVal control As Control)
        ' Calls the protected OnMouseMove through reflection so the control raises MouseMove
        ' without a real mouse.
        GetType(Control).GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0)})
    End Sub

    ''' <summary>
    ''' Runs the action while a timer hands each window it opens to the next answer, or closes it
    ''' when the answers have run out; gives back each window's title and message.
    ''' </summary>
    Public Function Answering(ByVal action As Action, ParamArray ByVal answers As Action(Of Form)()) As List(Of String)
        Dim seen As New List(Of String)
        ' Forms open before the action are remembered and skipped, so only windows the action
        ' raises are recorded.
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
        ' A WinForms timer ticks on the UI thread, so it still runs while the action blocks inside
        ' a modal dialog's message loop.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each window As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If known.Contains(window) OrElse TypeOf window Is HostForm OrElse Not window.Visible Then Continue For
                                           known.Add(window)
                                           ' The private msgbox_text field is read when the
                                           ' window's type has one. Other windows record their
                                           ' title and an empty message.
                                           Dim text As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                           seen.Add(window.Text & ": " & If(text Is Nothing, "", CStr(text.GetValue(window))))
                                           ' The nth new window gets the nth answer. Windows
                                           ' beyond the answers are closed, which ends a modal
                                           ' dialog with Cancel.
                                           If seen.Count <= answers.Length Then answers(seen.Count - 1)(window) Else window.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        ' The timer is disposed once the action returns, so windows opened afterwards are not
        ' seen.
        Return seen
    End Function

    Public Function Pressing(ByVal result As DialogResult) As Action(Of Form)
        ' Setting DialogResult on a modal form closes it with that result.
        Return Sub(window) window.DialogResult = result
    End Function
End Module

''' <summary>
''' Starts each test with no saved settings; opens hosts with their page, answering any message the
''' opening shows, and closes them after the test.
''' </summary>
Public MustInherit Class HostTest
    Implements IDisposable

    Private ReadOnly m_hosts As New List(Of HostForm)

    Protected Sub New()
        ClearSettings()
    End Sub

    ''' <summary>
    ''' Disposes every host this test opened, then clears the settings it left behind.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each host As HostForm In m_hosts
            host.Dispose()
        Next
        ClearSettings()
    End Sub

    ''' <summary>
    ''' An empty storeFolder gives a host with no store.
    ''' </summary>
    Protected Function Open(Optional ByVal storeFolder As String = "", Optional ByVal messages As List(Of String) = Nothing) As HostForm
        Dim host As HostForm = Nothing
        ' The host is built and shown inside Answering, so any message raised while the page loads
        ' is closed and recorded. DoEvents lets the new form finish processing its pending
        ' messages before it is returned.
        Dim seen As List(Of String) = Answering(Sub()
                                                    host = New HostForm(storeFolder)
                                                    m_hosts.Add(host)
                                                    host.Show()
                                                    Application.DoEvents()
                                                End Sub)
        If messages IsNot Nothing Then messages.AddRange(seen)
        Return host
    End Function

    Protected Shared Function Apply(ByVal host As HostForm) As List(Of String)
        ' Returns the title and text of each message window the Apply click raised.
        Return Answering(Sub() host.ApplyButton.PerformClick())
    End Function
End Class

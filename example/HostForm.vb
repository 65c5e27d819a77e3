' Stands in for the host program that loads the settings page: it creates the page by its ProgId,
' hands itself in, shows it, applies it, and answers the page's calls back on the host. Start it
' with the folder that stands in for the Outlook message store: ExampleHost.exe STOREFOLDER
Public Class HostForm
    Inherits Form

    Public ReadOnly Page As Object
    Public ReadOnly ApplyButton As New Button With {.Text = "Apply", .Dock = DockStyle.Bottom, .Enabled = False}
    Public ReadOnly HelpLine As New Label With {.Dock = DockStyle.Bottom, .Height = 48}
    Private ReadOnly m_storeFolder As String

    Public Sub New(ByVal storeFolder As String)
        m_storeFolder = storeFolder
        Text = "Email Redirect Settings"
        ClientSize = New Size(480, 480)
        Page = CreateObject("UC1_NET.UC1")
        Page.SetHost(Me)
        Page.Dock = DockStyle.Fill
        Controls.Add(Page)
        Controls.Add(HelpLine)
        Controls.Add(ApplyButton)
        AddHandler ApplyButton.Click, Sub()
                                          Page.Apply()
                                          OnStatusChange()
                                      End Sub
    End Sub

    Public Sub OnStatusChange()
        ApplyButton.Enabled = Page.Dirty
    End Sub

    Public Sub SetHotHelp(ByVal help As String, ByVal errorState As String)
        HelpLine.Text = help
    End Sub

    Public ReadOnly Property OutlookApplication As Object
        Get
            Return New Microsoft.Office.Interop.Outlook.Application(m_storeFolder)
        End Get
    End Property

    Public Shared Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
        Application.Run(New HostForm(If(args.Length > 0, args(0), Environment.CurrentDirectory)))
    End Sub
End Class

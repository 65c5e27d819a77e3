' Stand-in for the Outlook host's object model (Microsoft.Office.Interop.Outlook), which can't be
' had here. Its message store is a folder on disk: each subfolder is a mail folder, recursively.
' A folder's EntryID is its path inside the store, its StoreID the store folder's full path.
Imports System.IO

Namespace Global.Microsoft.Office.Interop.Outlook

    Public Class Application
        Public ReadOnly Property Session As [NameSpace]

        ''' <summary>
        ''' Unlike Outlook's Application, which is created with no argument, this stub takes the
        ''' folder that serves as its message store and builds its session from that folder.
        ''' </summary>
        Public Sub New(ByVal storeFolder As String)
            Session = New [NameSpace](storeFolder)
        End Sub
    End Class

    Public Class [NameSpace]
        Public ReadOnly Property Folders As Folders

        Public Sub New(ByVal storeFolder As String)
            Folders = New Folders(Path.GetFullPath(storeFolder).TrimEnd(Path.DirectorySeparatorChar), "")
        End Sub
    End Class

    Public Class Folders
        Implements IEnumerable(Of MAPIFolder)

        Private ReadOnly m_folders As New List(Of MAPIFolder)

        Friend Sub New(ByVal storeId As String, ByVal parentEntryId As String)
            Dim dir As String = Path.Combine(storeId, parentEntryId)
            If Not Directory.Exists(dir) Then Exit Sub
            Dim names As New List(Of String)
            For Each subDir As String In Directory.GetDirectories(dir)
                names.Add(Path.GetFileName(subDir))
            Next
            names.Sort(StringComparer.OrdinalIgnoreCase)
            For Each name As String In names
                m_folders.Add(New MAPIFolder(storeId, If(parentEntryId = "", name, parentEntryId & "/" & name)))
            Next
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of MAPIFolder) Implements IEnumerable(Of MAPIFolder).GetEnumerator
            Return m_folders.GetEnumerator()
        End Function

        Private Function GetEnumeratorUntyped() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class MAPIFolder
        Public ReadOnly Property StoreID As String
        Public ReadOnly Property EntryID As String

        Friend Sub New(ByVal storeId As String, ByVal entryId As String)
            Me.StoreID = storeId
            Me.EntryID = entryId
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return EntryID.Substring(EntryID.LastIndexOf("/"c) + 1)
            End Get
        End Property

        Public ReadOnly Property FolderPath As String
            Get
                Return "\\" & Path.GetFileName(StoreID) & "\" & EntryID.Replace("/"c, "\"c)
            End Get
        End Property

        Public ReadOnly Property Folders As Folders
            Get
                Return New Folders(StoreID, EntryID)
            End Get
        End Property
    End Class

End Namespace

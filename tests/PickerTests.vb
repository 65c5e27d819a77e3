Imports System.IO
Imports C1.Win.C1Command
Imports C1.Win.C1Input
Imports C1.Win.C1List

''' <summary>The folder picker over the Outlook stand-in, and the address book.</summary>
Public Class PickerTests
    Inherits HostTest

    ''' <summary>
    ''' Returns the names shown in the page's folder list, in list order.
    ''' </summary>
    Private Shared Function Folders(ByVal host As HostForm) As String()
        Return Find(Of C1List)(host, "lstFolderName").Items.Cast(Of String)().ToArray()
    End Function

    ''' <summary>
    ''' Builds an answer for a picker dialog. It runs pick on the dialog's single ListBox, then sets
    ''' OK, which closes the modal dialog. For the multi-folder picker that ListBox is a
    ''' CheckedListBox, which the caller casts to.
    ''' </summary>
    Private Shared Function Choosing(ByVal pick As Action(Of ListBox)) As Action(Of Form)
        Return Sub(dialog)
                   pick(dialog.Controls.OfType(Of ListBox)().Single())
                   dialog.DialogResult = DialogResult.OK
               End Sub
    End Function

    <Fact>
    Public Sub ChosenFoldersAreListedSavedAndLoadedAgain()
        ' A store with a unique name under the temp folder holds Inbox, Inbox/Work and Archive.
        ' Finally deletes it even when an assertion fails.
        Dim store As String = Path.Combine(Path.GetTempPath(), "store-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(store, "Inbox", "Work"))
        Directory.CreateDirectory(Path.Combine(store, "Archive"))
        Dim storeName As String = Path.GetFileName(store)
        Dim shownAtFirst As String() = Nothing
        Try
            Dim host As HostForm = Open(store)
            Answering(Sub() Find(Of C1Button)(host, "cmdChooseSingleFolder").PerformClick(),
                      Choosing(Sub(list) list.SelectedItem = "\\" & storeName & "\Inbox\Work"))
            Assert.Equal({"Work"}, Folders(host))
            ' The choice is expected in saved settings at once, with no Apply, as the slash path
            ' and the store's full path, while the page is still marked dirty.
            Assert.Equal("Inbox/Work", Saved("FolderEntryId1"))
            Assert.Equal(store, Saved("FolderStoreId1"))
            Assert.True(host.Page.Dirty)

            Answering(Sub() Find(Of C1Button)(host, "cmdChooseMultiFolder").PerformClick(),
                      Choosing(Sub(list)
                                   ' Records what the multi picker shows checked on opening: only
                                   ' the folder already chosen.
                                   shownAtFirst = CType(list, CheckedListBox).CheckedItems.Cast(Of String)().ToArray()
                                   CType(list, CheckedListBox).SetItemChecked(0, True)
                                   CType(list, CheckedListBox).SetItemChecked(1, True)
                               End Sub))
            Assert.Equal({"\\" & storeName & "\Inbox\Work"}, shownAtFirst)
            ' The list is expected to hold all three checked folders, and FolderCount to be saved
            ' as "3".
            Assert.Equal({"Archive", "Inbox", "Work"}, Folders(host))
            Assert.Equal("3", Saved("FolderCount"))

            ' Cancel is expected to leave the list unchanged. A new host on the same store loads
            ' the same three.
            Answering(Sub() Find(Of C1Button)(host, "cmdChooseMultiFolder").PerformClick(), Pressing(DialogResult.Cancel))
            Assert.Equal({"Archive", "Inbox", "Work"}, Folders(host))
            Assert.Equal({"Archive", "Inbox", "Work"}, Folders(Open(store)))
            ' With no store folder the multi picker is expected to fail with one error message and
            ' leave the loaded list untouched.
            Dim noOutlook As HostForm = Open()
            Assert.StartsWith("EmailRedirect.ChooseMultiFolderClick: Error occurred.", Answering(Sub() Find(Of C1Button)(noOutlook, "cmdChooseMultiFolder").PerformClick()).Single())
            Assert.Equal({"Archive", "Inbox", "Work"}, Folders(noOutlook))
        Finally
            Directory.Delete(store, True)
        End Try
    End Sub

    <Fact>
    Public Sub PickedAddressesAreAppendedAndSavedTypingClearsThem()
        Dim host As HostForm = Open()
        Dim address As C1TextBox = Find(Of C1TextBox)(host, "txtRedirectToEmailAddress")
        ' Builds an answer that types entry into the address book's only text box and presses OK.
        Dim entering As Func(Of String, Action(Of Form)) = Function(entry) Sub(dialog)
                                                                                dialog.Controls.OfType(Of TextBox)().Single().Text = entry
                                                                                dialog.DialogResult = DialogResult.OK
                                                                            End Sub
        Find(Of C1DockingTab)(host, "vsIndexTab1").SelectedIndex = 1
        ' The server is filled so the later Apply calls pass the required-field check.
        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = "mail.example.org"

        ' Each OK appends the recipients. Their names, or the bare address where no name was
        ' given, are joined by "; " into the box's text, and their addresses into its Tag. Cancel
        ' adds nothing.
        Dim titles As List(Of String) = Answering(Sub() Find(Of C1Button)(host, "cmdSelectAddress").PerformClick(), entering("Pat <pat@example.org>; Lee <lee@example.org>"))
        Assert.StartsWith("Select 'To' Addresses", titles.Single())
        Assert.Equal("Pat; Lee", address.Text)
        Assert.Equal("pat@example.org; lee@example.org", address.Tag)
        Answering(Sub() Find(Of C1Button)(host, "cmdSelectAddress").PerformClick(), entering("kim@example.org"))
        Answering(Sub() Find(Of C1Button)(host, "cmdSelectAddress").PerformClick(), Pressing(DialogResult.Cancel))
        Assert.Equal("Pat; Lee; kim@example.org", address.Text)
        Assert.Equal("pat@example.org; lee@example.org; kim@example.org", address.Tag)
        Apply(host)
        Assert.Equal("Pat; Lee; kim@example.org", Saved("RedirectToDisplayName"))
        Assert.Equal("pat@example.org; lee@example.org; kim@example.org", Saved("RedirectToEmailAddress"))

        ' Typing into the box is expected to clear the Tag. Apply then saves the typed text as the
        ' address.
        address.Text = "lee@example.org"
        Assert.Equal("", address.Tag)
        Apply(host)
        Assert.Equal("lee@example.org", Saved("RedirectToEmailAddress"))
    End Sub
End Class

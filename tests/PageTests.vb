Imports C1.Win.C1Command
Imports C1.Win.C1Input
Imports C1.Win.C1List

''' <summary>Opening, loading, saving and switching the page, through the example host.</summary>
Public Class PageTests
    Inherits HostTest

    <Fact>
    Public Sub OpeningShowsTheSavedSettingsOnTheFirstTabNotDirty()
        ' The start and end times are stored as text from Date.ToString, and the start picker is
        ' expected to read back exactly equal to startAt.
        Dim startAt As New Date(2026, 1, 5, 9, 0, 0)
        Save("RedirectToDisplayName", "Pat")
        Save("RedirectToEmailAddress", "pat@example.org")
        Save("SMTPMailServer", "mail.example.org")
        Save("SubjectLine", "urgent")
        Save("FolderCount", 2)
        ' The two folders share a store ID and differ in entry ID, which is the slash path below
        ' the store.
        Save("FolderName1", "Inbox") : Save("FolderEntryId1", "Inbox") : Save("FolderStoreId1", "s")
        Save("FolderName2", "Work") : Save("FolderEntryId2", "Inbox/Work") : Save("FolderStoreId2", "s")
        Save("OnlySendBetween1", 1)
        Save("OnlySendStartingAt1", startAt.ToString())
        Save("OnlySendEndingAt1", startAt.AddHours(8).ToString())

        Dim host As HostForm = Open()

        ' The display name is expected in the address box's Text and the address itself in its
        ' Tag.
        Assert.Equal("Pat", Find(Of C1TextBox)(host, "txtRedirectToEmailAddress").Text)
        Assert.Equal("pat@example.org", Find(Of C1TextBox)(host, "txtRedirectToEmailAddress").Tag)
        Assert.Equal("mail.example.org", Find(Of C1TextBox)(host, "txtSMTPServerName").Text)
        Assert.Equal("urgent", Find(Of TextBox)(host, "txtSubject").Text)
        Assert.Equal({"Inbox", "Work"}, Find(Of C1List)(host, "lstFolderName").Items.Cast(Of String)())
        Assert.True(Find(Of CheckBox)(host, "chkOnlySendBetween1").Checked)
        Assert.Equal(startAt, Find(Of DateTimePicker)(host, "dtOnlySendStartingAt1").Value)
        Assert.True(Find(Of DateTimePicker)(host, "dtOnlySendEndingAt1").Enabled)
        ' Only window 1 has a saved box, so window 2's pickers are expected to stay disabled.
        Assert.False(Find(Of DateTimePicker)(host, "dtOnlySendStartingAt2").Enabled)
        Assert.StartsWith("Hello Sam,", Find(Of C1TextBox)(host, "txtSampleText").Text)
        ' A fresh load is expected to show the first tab and leave the page not dirty.
        Assert.Equal(0, Find(Of C1DockingTab)(host, "vsIndexTab1").SelectedIndex)
        Assert.False(host.Page.Dirty)
    End Sub

    <Fact>
    Public Sub LoadingGivesDefaultsSkipsIncompleteFoldersAndReportsABadValue()
        ' FolderCount claims three folders, but only folder 1 has both a name and an entry ID.
        ' Folder 2 lacks a name and folder 3 lacks an entry ID, so only Inbox is expected in the
        ' list. Folder 1 has no store ID and is still listed.
        Save("FolderCount", 3)
        Save("FolderName1", "Inbox") : Save("FolderEntryId1", "Inbox")
        Save("FolderEntryId2", "Lost")
        Save("FolderName3", "Archive")
        Dim host As HostForm = Open()

        ' Keys that were never saved are expected to load as defaults: port 25, the standard
        ' marker line, and chunk sizes 1024 and 0.
        Assert.Equal("25", Find(Of C1TextBox)(host, "txtPortNumber").Text)
        Assert.Equal("----- Original Message -----", Find(Of C1TextBox)(host, "txtOriginalMessageMarker").Text)
        Assert.Equal("1024", Find(Of C1TextBox)(host, "txtMaximumChunkSize").Text)
        Assert.Equal("0", Find(Of C1TextBox)(host, "txtMinimumChunkSize").Text)
        Assert.Equal({"Inbox"}, Find(Of C1List)(host, "lstFolderName").Items.Cast(Of String)())

        ' A flag value that is neither number nor boolean text is expected to make the load report
        ' an error. The same text comes both when the host opens and when LoadValues runs again.
        Save("SendWithHighPriority", "maybe")
        Dim messages As New List(Of String)
        Dim failed As HostForm = Open(messages:=messages)
        Assert.Contains(messages, Function(m) m.Contains("Error occurred at line 26"))
        Assert.Contains(Answering(Sub() failed.Page.LoadValues()), Function(m) m.Contains("Error occurred at line 26"))
        ' After the failed load the page still tracks edits, so one checkbox change is expected to
        ' set Dirty.
        Find(Of CheckBox)(failed, "chkIncludeAttachments").CheckState = CheckState.Checked
        Assert.True(failed.Page.Dirty)
    End Sub

    <Fact>
    Public Sub ApplySavesWhatANewPageLoadsWithThePasswordEncrypted()
        ' This is a round trip: values applied on one host are expected to come back on a second
        ' host opened on the same saved settings.
        Dim host As HostForm = Open()
        Find(Of C1TextBox)(host, "txtRedirectToEmailAddress").Text = "pat@example.org"
        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = "mail.example.org"
        Find(Of C1TextBox)(host, "txtPassword").Text = "s3cret"
        Find(Of CheckBox)(host, "chkMarkAsRead").CheckState = CheckState.Checked
        Find(Of RadioButton)(host, "optLanguageJapanese").Checked = True
        Assert.Empty(Apply(host))

        Assert.False(host.Page.Dirty)
        ' The stored password must differ from what was typed, yet the next host is expected to
        ' show s3cret again.
        Assert.NotEqual("s3cret", Saved("SMTPPassword"))
        Dim again As HostForm = Open()
        Assert.Equal("pat@example.org", Find(Of C1TextBox)(again, "txtRedirectToEmailAddress").Text)
        Assert.Equal("mail.example.org", Find(Of C1TextBox)(again, "txtSMTPServerName").Text)
        Assert.Equal("s3cret", Find(Of C1TextBox)(again, "txtPassword").Text)
        Assert.True(Find(Of CheckBox)(again, "chkMarkAsRead").Checked)
        Assert.True(Find(Of RadioButton)(again, "optLanguageJapanese").Checked)
    End Sub

    <Fact>
    Public Sub ApplyRefusesMissingFieldsAndSwitchesOffABackwardTimeWindow()
        ' With only a server filled, the missing address is reported. With only an address, the
        ' missing server is reported. Each failed Apply shows exactly one message.
        Dim host As HostForm = Open()
        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = "mail.example.org"
        Assert.Contains("'Redirect To Email Address'", Apply(host).Single())
        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = ""
        Find(Of C1TextBox)(host, "txtRedirectToEmailAddress").Text = "pat@example.org"
        Assert.Contains("SMTP Mail Server", Apply(host).Single())
        ' The refused Apply is expected to leave the address unsaved and the page dirty.
        Assert.Equal("", Saved("RedirectToEmailAddress"))
        Assert.True(host.Page.Dirty)

        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = "mail.example.org"
        ' Window 2 of "never send between" gets an end two hours before now, which is expected to
        ' fall before its start.
        Find(Of CheckBox)(host, "chkNeverSendBetween2").CheckState = CheckState.Checked
        Find(Of DateTimePicker)(host, "dtNeverSendEndingAt2").Value = Now.AddHours(-2)
        Find(Of CheckBox)(host, "chkAutomaticModeWanted").CheckState = CheckState.Checked
        Dim messages As List(Of String) = Apply(host)
        ' Apply still goes through. It warns about the backward window and saves that window
        ' switched off as "0". Turning on automatic mode adds a second message about restarting.
        Assert.Contains("ending time cannot be before the start time", messages(0))
        Assert.Contains("need to be restarted", messages(1))
        Assert.Equal("0", Saved("NeverSendBetween2"))
        Assert.Equal("1", Saved("AutomaticModeWanted"))
    End Sub

    <Fact>
    Public Sub AnEditSetsDirtyAndTheHostsApplyButtonLoadingDoesNot()
        Save("RedirectToDisplayName", "Pat")
        Dim host As HostForm = Open()
        ' Loading saved values must not enable the host's Apply button, while an edit enables it
        ' and sets Dirty.
        Assert.False(host.ApplyButton.Enabled)

        Find(Of CheckBox)(host, "chkIncludeAttachments").CheckState = CheckState.Checked
        Assert.True(host.Page.Dirty)
        Assert.True(host.ApplyButton.Enabled)
        ' Reloading is expected to clear Dirty again.
        host.Page.LoadValues()
        Assert.False(host.Page.Dirty)
    End Sub

    <Fact>
    Public Sub EnabledSwitchesThePageAndTheShrinkControlsFollowPlainText()
        Dim host As HostForm = Open()
        Dim plainText As CheckBox = Find(Of CheckBox)(host, "chkAlwaysSendInPlainText")
        Dim shrink As C1Button = Find(Of C1Button)(host, "cmdApplyToSampleText")

        ' Disabling the page is expected to disable the tab control and the shrink button.
        ' Enabling it brings the fields back.
        host.Page.Enabled = False
        Assert.False(Find(Of C1DockingTab)(host, "vsIndexTab1").Enabled)
        Assert.False(shrink.Enabled)
        host.Page.Enabled = True
        Assert.True(Find(Of C1TextBox)(host, "txtSMTPServerName").Enabled)

        ' The shrink button follows the plain-text box. With plain text off, the vowels box is
        ' also expected to be disabled.
        plainText.CheckState = CheckState.Checked
        Assert.True(shrink.Enabled)
        plainText.CheckState = CheckState.Unchecked
        Assert.False(shrink.Enabled)
        Assert.False(Find(Of CheckBox)(host, "chkTakeOutVowels").Enabled)
    End Sub

    <Fact>
    Public Sub HoverSendsTheHelpTextOnceUntilTheHostResetsIt()
        ' The help line is expected to get a control's help text only on the first hover. Once the
        ' host clears the line, hovers leave it empty until the host sends ResetHelpText, which
        ' answers "ok".
        Dim host As HostForm = Open()
        Dim server As C1TextBox = Find(Of C1TextBox)(host, "txtSMTPServerName")
        Dim help As String = "The SMTP mail server that sends the redirected messages."

        Find(Of C1DockingTab)(host, "vsIndexTab1").SelectedIndex = 1
        MoveOver(server)
        Assert.Equal(help, host.HelpLine.Text)
        host.HelpLine.Text = ""
        MoveOver(server)
        Assert.Equal("", host.HelpLine.Text)
        Assert.Equal("ok", host.Page.SendPropMessage("ResetHelpText", ""))
        MoveOver(server)
        Assert.Equal(help, host.HelpLine.Text)
        ' A group box is expected to carry help text of its own, not only the input controls.
        MoveOver(Find(Of GroupBox)(host, "frameIncomingFolder"))
        Assert.StartsWith("Mail arriving in these folders", host.HelpLine.Text)
    End Sub

    <Fact>
    Public Sub FilterBoxesAndRedirectOptionsKeepInStep()
        Dim host As HostForm = Open()
        Dim all As RadioButton = Find(Of RadioButton)(host, "optFilterRedirectAll")
        Dim only As RadioButton = Find(Of RadioButton)(host, "optFilterRedirectOnly")
        Dim subject As CheckBox = Find(Of CheckBox)(host, "chkForwardBySubject")
        Dim sender As CheckBox = Find(Of CheckBox)(host, "chkForwardByFromName")
        ' "Redirect all" is expected to be selected on a fresh page.
        Assert.True(all.Checked)

        ' Checking a filter box is expected to switch to "redirect only".
        subject.CheckState = CheckState.Checked
        Assert.True(only.Checked)
        Find(Of TextBox)(host, "txtSubject").Text = "urgent"
        ' Choosing "redirect all" clears the filter boxes. Choosing "only" again brings back the
        ' subject box, whose text was filled, but not the sender box.
        all.Checked = True
        Assert.False(subject.Checked)
        only.Checked = True
        Assert.True(subject.Checked)
        Assert.False(sender.Checked)
    End Sub

    <Fact>
    Public Sub IdleSendingNeedsAutomaticModeAndAScreenSaver()
        Dim host As HostForm = Open()
        Dim automatic As CheckBox = Find(Of CheckBox)(host, "chkAutomaticModeWanted")
        Dim idle As CheckBox = Find(Of CheckBox)(host, "chkOnlySendWhenIdle")
        ' The idle box stays disabled until automatic mode is on.
        Assert.False(idle.Enabled)
        automatic.CheckState = CheckState.Checked
        Assert.True(idle.Enabled)

        ' The current user's real ScreenSaveActive value is changed here. Finally restores the
        ' earlier value, or deletes it if there was none before.
        Using desktop = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
            Dim before As Object = desktop.GetValue("ScreenSaveActive")
            Try
                desktop.SetValue("ScreenSaveActive", "0")
                ' With no screen saver active, checking idle is expected to show one message and
                ' leave the box unchecked. With "1" it checks silently.
                Assert.Contains("enable a screen saver", Answering(Sub() idle.CheckState = CheckState.Checked).Single())
                Assert.False(idle.Checked)

                desktop.SetValue("ScreenSaveActive", "1")
                Assert.Empty(Answering(Sub() idle.CheckState = CheckState.Checked))
                Assert.True(idle.Checked)
            Finally
                If before Is Nothing Then desktop.DeleteValue("ScreenSaveActive") Else desktop.SetValue("ScreenSaveActive", before)
            End Try
        End Using
        ' Address and server are filled so Apply gets past its required fields and saves the idle
        ' flag as "1".
        Find(Of C1TextBox)(host, "txtRedirectToEmailAddress").Text = "pat@example.org"
        Find(Of C1TextBox)(host, "txtSMTPServerName").Text = "mail.example.org"
        Apply(host)
        Assert.Equal("1", Saved("OnlySendWhenIdle"))
    End Sub

    <Fact>
    Public Sub ATimeWindowBoxEnablesItsTwoPickers()
        Dim host As HostForm = Open()
        ' Window 3 stands for all three windows: its box must enable and disable both of its
        ' pickers together.
        Dim box As CheckBox = Find(Of CheckBox)(host, "chkOnlySendBetween3")
        box.CheckState = CheckState.Checked
        Assert.True(Find(Of DateTimePicker)(host, "dtOnlySendStartingAt3").Enabled)
        Assert.True(Find(Of DateTimePicker)(host, "dtOnlySendEndingAt3").Enabled)
        box.CheckState = CheckState.Unchecked
        Assert.False(Find(Of DateTimePicker)(host, "dtOnlySendStartingAt3").Enabled)
        Assert.False(Find(Of DateTimePicker)(host, "dtOnlySendEndingAt3").Enabled)
    End Sub
End Class

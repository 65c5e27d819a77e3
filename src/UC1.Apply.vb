' Backs the settings page's button handlers, its load and unload, its link to the host and its
' saving. The host creates the page, hands itself in through SetHost and shows it; loading then
' reads the language strings, help and stored values, and leaves the page clean. Every edit
' handler calls SetDirty. The host reads Dirty to decide whether Apply is offered. Apply checks
' the two required fields, writes every option to the application's settings under m_section and
' clears the dirty flag only when it saved. The sample-text button runs CShrinkText with the
' page's current options and toggles between applying and undoing.
Option Strict Off
Option Explicit On

Imports ElnetoShared
Imports ElnetoShared.CYSUtil

Partial Public Class UC1
    Inherits System.Windows.Forms.UserControl
    Implements ElnetoInterfaceEngine.IModulePropAPI

    Private Sub cmdApplyToSampleText_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdApplyToSampleText.Click
        ' The button's caption holds the toggle state. After a run it reads "Reset", and a second
        ' press puts back the text saved before the run, which discards any edits made to the
        ' sample since.
        If (cmdApplyToSampleText.Text = "Reset") Then
            txtSampleText.Text = m_savedText
            cmdApplyToSampleText.Text = "Apply To Sample Text"
            Exit Sub
        End If

        ' Copies only the checked boxes into the shrinker, since each option is off by default.
        ' For example, with translations, vowels and basic white space checked, "see   you
        ' tomorrow" becomes "cu  2moro", then "c 2mr", then "c 2mr" with the spaces collapsed.
        Dim shrinker As CShrinkText = New CShrinkText
        If chkTakeOutBasicWhiteSpace.CheckState = System.Windows.Forms.CheckState.Checked Then
            shrinker.TakeOutBasicWhiteSpace = True
        End If
        If chkTakeOutWhiteSpace.CheckState = System.Windows.Forms.CheckState.Checked Then
            shrinker.TakeOutWhiteSpace = True
        End If
        If chkTakeOutVowels.CheckState = System.Windows.Forms.CheckState.Checked Then
            shrinker.TakeOutVowels = True
        End If
        ' The marker is passed only with its box checked, because Execute ignores an empty marker.
        If chkTakeOutOriginalMessage.CheckState = System.Windows.Forms.CheckState.Checked Then
            shrinker.TakeOutOriginalMessage = True
            shrinker.OriginalMessageMarker = txtOriginalMessageMarker.Text
        End If
        If chkBasicIMTranslationsWanted.CheckState = System.Windows.Forms.CheckState.Checked Then
            shrinker.BasicIMTranslationsWanted = True
        End If

        ' The text is kept before it is replaced, so that Reset can restore exactly what the user
        ' had typed.
        m_savedText = txtSampleText.Text
        txtSampleText.Text = shrinker.Execute(txtSampleText.Text)
        shrinker = Nothing

        cmdApplyToSampleText.Text = "Reset"
    End Sub

    ''' <summary>
    ''' Sets the text-shrinking, chunk-size and sample-text controls to one Enabled value, whatever
    ''' their containers hold. Enabled calls it after re-enabling the page.
    ''' </summary>
    Private Sub ForceEnable(ByRef enableValue As Boolean)
        'This subroutine is designed to force some controls enabled
        'parameter is whether it's being enabled or disabled
        chkTakeOutBasicWhiteSpace.Enabled = enableValue
        chkTakeOutWhiteSpace.Enabled = enableValue
        chkTakeOutVowels.Enabled = enableValue

        chkBasicIMTranslationsWanted.Enabled = enableValue
        chkTakeOutOriginalMessage.Enabled = enableValue
        txtOriginalMessageMarker.Enabled = enableValue
        chkMaximumChunkSizeWanted.Enabled = enableValue
        txtMaximumChunkSize.Enabled = enableValue
        lblMaximumChunkSize.Enabled = enableValue
        chkMultipleChunksWanted.Enabled = enableValue
        chkMinimumChunkSizeWanted.Enabled = enableValue
        txtMinimumChunkSize.Enabled = enableValue
        lblMinimumChunkSize.Enabled = enableValue

        cmdApplyToSampleText.Enabled = enableValue
        txtSampleText.Enabled = enableValue
    End Sub

    ''' <summary>
    ''' Each time-window box marks the page dirty. Its two pickers stay usable whenever the box is
    ''' not Unchecked, so an indeterminate box enables them too.
    ''' </summary>
    Private Sub chkOnlySendBetween1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOnlySendBetween1.CheckStateChanged
        SetDirty()
        If chkOnlySendBetween1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtOnlySendStartingAt1.Enabled = False
            dtOnlySendEndingAt1.Enabled = False
        Else
            dtOnlySendStartingAt1.Enabled = True
            dtOnlySendEndingAt1.Enabled = True
        End If
    End Sub

    Private Sub chkOnlySendBetween2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOnlySendBetween2.CheckStateChanged
        SetDirty()
        If chkOnlySendBetween2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtOnlySendStartingAt2.Enabled = False
            dtOnlySendEndingAt2.Enabled = False
        Else
            dtOnlySendStartingAt2.Enabled = True
            dtOnlySendEndingAt2.Enabled = True
        End If
    End Sub

    Private Sub chkOnlySendBetween3_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOnlySendBetween3.CheckStateChanged
        SetDirty()
        If chkOnlySendBetween3.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtOnlySendStartingAt3.Enabled = False
            dtOnlySendEndingAt3.Enabled = False
        Else
            dtOnlySendStartingAt3.Enabled = True
            dtOnlySendEndingAt3.Enabled = True
        End If
    End Sub

    Private Sub chkOnlySendBetween4_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOnlySendBetween4.CheckStateChanged
        SetDirty()
        If chkOnlySendBetween4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtOnlySendStartingAt4.Enabled = False
            dtOnlySendEndingAt4.Enabled = False
        Else
            dtOnlySendStartingAt4.Enabled = True
            dtOnlySendEndingAt4.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Any picker change marks the page dirty, whether or not its row's box is checked.
    ''' </summary>
    Private Sub dtOnlySendStartingAt1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendStartingAt1.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendEndingAt1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendEndingAt1.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendStartingAt2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendStartingAt2.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendEndingAt2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendEndingAt2.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendStartingAt3_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendStartingAt3.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendEndingAt3_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendEndingAt3.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendStartingAt4_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendStartingAt4.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtOnlySendEndingAt4_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtOnlySendEndingAt4.ValueChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' Works like the OnlySendBetween boxes, for the two windows in which nothing is sent.
    ''' </summary>
    Private Sub chkNeverSendBetween1_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNeverSendBetween1.CheckStateChanged
        SetDirty()
        If chkNeverSendBetween1.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtNeverSendStartingAt1.Enabled = False
            dtNeverSendEndingAt1.Enabled = False
        Else
            dtNeverSendStartingAt1.Enabled = True
            dtNeverSendEndingAt1.Enabled = True
        End If
    End Sub

    Private Sub chkNeverSendBetween2_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkNeverSendBetween2.CheckStateChanged
        SetDirty()
        If chkNeverSendBetween2.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            dtNeverSendStartingAt2.Enabled = False
            dtNeverSendEndingAt2.Enabled = False
        Else
            dtNeverSendStartingAt2.Enabled = True
            dtNeverSendEndingAt2.Enabled = True
        End If
    End Sub

    Private Sub dtNeverSendStartingAt1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtNeverSendStartingAt1.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtNeverSendEndingAt1_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtNeverSendEndingAt1.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtNeverSendStartingAt2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtNeverSendStartingAt2.ValueChanged
        SetDirty()
    End Sub

    Private Sub dtNeverSendEndingAt2_Change(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles dtNeverSendEndingAt2.ValueChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' The order matters: the language strings must be loaded before the help text and the
    ''' localized captions are built from them. LoadValues sets control values, which fires the
    ''' change handlers and their SetDirty calls, so m_initializing is raised around it and
    ''' m_isDirty is cleared once it is done.
    ''' </summary>
    Private Sub UserControl_Show() Handles Me.Load
        On Error GoTo Catch_Exception

        m_initializing = True
        YSUtil_LoadLanguageStrings(m_langStrings, m_section)
        LoadHelpText()
        SetControlsWithLocalStrings()
        LoadValues()
        RefreshErrorState()
        vsIndexTab1.SelectedIndex = 0
        m_isDirty = False
        m_initializing = False

        Exit Sub

' An error at any step skips the steps after it and shows its description in a message box.
Catch_Exception:

        YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "EmailRedirect.UserControl_Show")

    End Sub

    ''' <summary>
    ''' Drops the page's references, the host among them, when the control is disposed.
    ''' </summary>
    Private Sub UserControl_Terminate() Handles Me.Disposed
        m_synchronizeFolderList = Nothing
        m_helpTexts = Nothing
        m_langStrings = Nothing
        m_host = Nothing
    End Sub

    ''' <summary>
    ''' The host is late-bound. The sample host answers OnStatusChange, SetHotHelp and
    ''' OutlookApplication, and calls this right after creating the page, before the page is shown.
    ''' </summary>
    Public Sub SetHost(ByRef theHost As Object)
        m_host = theHost
    End Sub

    ''' <summary>
    ''' Read by the host after it calls Apply and on status changes, to decide whether its Apply
    ''' button is enabled.
    ''' </summary>
    Public ReadOnly Property Dirty As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Dirty
        Get
            Return m_isDirty
        End Get
    End Property

    Public WriteOnly Property Enabled As Boolean Implements ElnetoInterfaceEngine.IModulePropAPI.Enabled
        Set(ByVal Value As Boolean)

            'set this control and all its members that match
            Dim childControl As Object
            ' Controls() lists only the page's direct children, so nested controls keep their own
            ' Enabled value from this loop.
            For Each childControl In Me.Controls()
                childControl.Enabled = Value
            Next

            'above just forcibly set everything to match enabled, but
            'some of our stuff was disabled some other way, so we need 
            'to handle fixing it.
            If (Value = True) AndAlso (chkAlwaysSendInPlainText.CheckState <> System.Windows.Forms.CheckState.Unchecked) Then
                ForceEnable(Value)
            End If

        End Set
    End Property

    ''' <summary>
    ''' Saves nothing unless both the redirect address and the SMTP server name hold more than white
    ''' space. Only the first missing field is reported. On failure m_isDirty stays True, so the
    ''' host keeps its Apply button enabled.
    ''' </summary>
    Public Sub Apply() Implements ElnetoInterfaceEngine.IModulePropAPI.Apply
        Dim cEncrypt As CEncryption
        Dim doSave As Boolean

        doSave = True

        If Trim(txtRedirectToEmailAddress.Text) = "" Then
            MsgBox("The 'Redirect To Email Address' field must be filled in to continue.", MsgBoxStyle.OkOnly, m_friendlyName)
            doSave = False
        End If

        If doSave And (Trim(txtSMTPServerName.Text) = "") Then
            MsgBox("The 'mail settings' SMTP Mail Server name must be filled in to continue.", MsgBoxStyle.OkOnly, m_friendlyName)
            doSave = False
        End If

        If doSave Then
            ' Under Option Strict Off a CheckState is stored as its number: 0 for unchecked, 1 for
            ' checked, 2 for indeterminate. Options saved from a True/False branch are stored as
            ' "True" or "False" instead, so readers of these settings must expect both forms.
            SaveSetting(YSUtil_GetAppTitle(), m_section, "AutomaticModeWanted", chkAutomaticModeWanted.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendWhenIdle", chkOnlySendWhenIdle.CheckState)

            SaveSetting(YSUtil_GetAppTitle(), m_section, "ButtonsWanted", chkButtonsWanted.CheckState)

            SaveSetting(YSUtil_GetAppTitle(), m_section, "RedirectAllEmail", optFilterRedirectAll.Checked)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "SubjectLineEnabled", chkForwardBySubject.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "SubjectLine", txtSubject.Text)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "EmailFromEnabled", chkForwardByFromName.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "EmailFrom", txtFromName.Text)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "EmailFromAddressEnabled", chkForwardByFromAddress.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "EmailFromAddress", txtFromAddress.Text)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "AttachmentNameEnabled", chkForwardByAttachmentName.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "AttachmentName", txtAttachmentName.Text)

            ' The typed text is kept as the display name. The address itself comes from the box's
            ' Tag when the Tag is set and not blank, and otherwise falls back to the same typed
            ' text.
            SaveSetting(YSUtil_GetAppTitle(), m_section, "RedirectToDisplayName", Trim(txtRedirectToEmailAddress.Text))
            If Trim(CStr(txtRedirectToEmailAddress.Tag)) = "" Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "RedirectToEmailAddress", Trim(txtRedirectToEmailAddress.Text))
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "RedirectToEmailAddress", Trim(CStr(txtRedirectToEmailAddress.Tag)))
            End If

            If chkIncludeAttachments.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "IncludeAttachments", True)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "IncludeAttachments", False)
            End If

            If chkSendHighPriority.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "SendWithHighPriority", True)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "SendWithHighPriority", False)
            End If

            If chkAlwaysSendInPlainText.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "AlwaysSendInPlainText", True)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "AlwaysSendInPlainText", False)
            End If

            SaveSetting(YSUtil_GetAppTitle(), m_section, "PromptForEmailAddresses", chkPromptForEmailAddresses.CheckState)

            If chkMarkAsRead.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "MarkAsRead", True)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "MarkAsRead", False)
            End If

            ' When no language option is checked, English is saved, the same as choosing it.
            If optLanguageEnglish.Checked = True Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "Language", "English")
            ElseIf optLanguageJapanese.Checked = True Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "Language", "Japanese")
            ElseIf optLanguageChinese.Checked = True Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "Language", "Chinese")
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "Language", "English")
            End If

            SaveSetting(YSUtil_GetAppTitle(), m_section, "SMTPUserName", txtUserName.Text)
            ' The password is stored as CEncryption output with this fixed key: four hex digits
            ' per character, so an eight-character password becomes 32 characters. Reading it back
            ' needs Decrypt with the same key.
            cEncrypt = New CEncryption
            SaveSetting(YSUtil_GetAppTitle(), m_section, "SMTPPassword", cEncrypt.Encrypt(txtPassword.Text, 13))
            cEncrypt = Nothing

            ' The server, port and chunk sizes are saved as typed, without being checked as
            ' numbers.
            SaveSetting(YSUtil_GetAppTitle(), m_section, "SMTPMailServer", txtSMTPServerName.Text)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "SMTPPortNumber", txtPortNumber.Text)
            If chkUseFromAddressProxy.CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                SaveSetting(YSUtil_GetAppTitle(), m_section, "UseFromAddressProxy", True)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "UseFromAddressProxy", False)
            End If

            SaveSetting(YSUtil_GetAppTitle(), m_section, "TakeOutBasicWhiteSpace", chkTakeOutBasicWhiteSpace.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "TakeOutWhiteSpace", chkTakeOutWhiteSpace.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "TakeOutVowels", chkTakeOutVowels.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "BasicIMTranslationsWanted", chkBasicIMTranslationsWanted.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "TakeOutOriginalMessage", chkTakeOutOriginalMessage.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "OriginalMessageMarker", txtOriginalMessageMarker.Text)

            SaveSetting(YSUtil_GetAppTitle(), m_section, "MaximumChunkSizeWanted", chkMaximumChunkSizeWanted.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "MaximumChunkSize", txtMaximumChunkSize.Text)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "MultipleChunksWanted", chkMultipleChunksWanted.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "MinimumChunkSizeWanted", chkMinimumChunkSizeWanted.CheckState)
            SaveSetting(YSUtil_GetAppTitle(), m_section, "MinimumChunkSize", txtMinimumChunkSize.Text)

            ' The pickers' whole Value is compared. When a window starts after it ends, a warning
            ' is shown and only its box is saved as Unchecked, while the times already stored for
            ' it stay as they were. Each bad window gives its own warning, and saving goes on past
            ' it.
            If dtOnlySendStartingAt1.Value > dtOnlySendEndingAt1.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween1", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween1", chkOnlySendBetween1.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt1", dtOnlySendStartingAt1.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt1", dtOnlySendEndingAt1.Value.ToString)
            End If
            If dtOnlySendStartingAt2.Value > dtOnlySendEndingAt2.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween2", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween2", chkOnlySendBetween2.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt2", dtOnlySendStartingAt2.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt2", dtOnlySendEndingAt2.Value.ToString)
            End If
            If dtOnlySendStartingAt3.Value > dtOnlySendEndingAt3.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween3", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween3", chkOnlySendBetween3.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt3", dtOnlySendStartingAt3.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt3", dtOnlySendEndingAt3.Value.ToString)
            End If
            If dtOnlySendStartingAt4.Value > dtOnlySendEndingAt4.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween4", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendBetween4", chkOnlySendBetween4.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt4", dtOnlySendStartingAt4.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt4", dtOnlySendEndingAt4.Value.ToString)
            End If

            ' The same check applies to the two never-send windows.
            If dtNeverSendStartingAt1.Value > dtNeverSendEndingAt1.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendBetween1", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendBetween1", chkNeverSendBetween1.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendStartingAt1", dtNeverSendStartingAt1.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendEndingAt1", dtNeverSendEndingAt1.Value.ToString)
            End If
            If dtNeverSendStartingAt2.Value > dtNeverSendEndingAt2.Value Then
                MsgBox("Warning: The ending time cannot be before the start time.", MsgBoxStyle.OkOnly, m_friendlyName)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendBetween2", System.Windows.Forms.CheckState.Unchecked)
            Else
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendBetween2", chkNeverSendBetween2.CheckState)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendStartingAt2", dtNeverSendStartingAt2.Value.ToString)
                SaveSetting(YSUtil_GetAppTitle(), m_section, "NeverSendEndingAt2", dtNeverSendEndingAt2.Value.ToString)
            End If

            ' The page becomes clean only after every setting has been written. The restart note
            ' is shown once and then cleared, until other code sets m_restartRequired again.
            m_isDirty = False
            If m_restartRequired = True Then
                MsgBox("Note: Outlook will need to be restarted in order to have these folders monitored.", MsgBoxStyle.MsgBoxSetForeground, m_friendlyName)
                m_restartRequired = False
            End If
        End If
    End Sub

End Class

' Event handlers for a settings control that edits email-redirect options. Nearly every control
' change ends in SetDirty, which marks the settings as changed and tells the host, except while
' m_initializing is set during loading; it refreshes the error display in every case. Some
' handlers also keep controls consistent with each other: the two filter radio buttons and the
' four forward-by checkboxes drive one another, and automatic mode enables the idle-only option.
' The folder choosers write the chosen folder list to stored settings straight away and set
' m_restartRequired. The address picker appends recipients to the redirect box, with display names
' in Text and raw addresses in Tag, and uses m_inSelectAddressClick to stop the TextChanged
' handler from clearing Tag.
Option Strict Off
Option Explicit On

Imports ElnetoInterfaceEngine

Partial Public Class UC1
    Inherits System.Windows.Forms.UserControl

     ''' <summary>
     ''' Central change hook for every handler below. The m_initializing guard lets the load code
     ''' set control values without marking the settings dirty or notifying the host.
     ''' RefreshErrorState runs outside that guard, so the error display is updated during loading
     ''' too. m_host is checked for Nothing first, so the control can raise changes before a host is
     ''' attached.
     ''' </summary>
     Private Sub SetDirty()
        On Error GoTo ErrorHandler
        If Not m_initializing Then
            m_isDirty = True

            If Not m_host Is Nothing Then m_host.OnStatusChange()
        End If
        RefreshErrorState()
        Exit Sub

' Any error in the host callback or in RefreshErrorState is shown as a message box, and SetDirty
' returns normally to the calling handler.
ErrorHandler: 

        ElnetoShared.CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "EmailRedirect.SetDirty")
    End Sub


    Private Sub lstFolderName_Change()
        SetDirty()
    End Sub

    ''' <summary>
    ''' Turning automatic mode on sets m_restartRequired and enables the idle-only option. Turning
    ''' it off only disables that option and leaves m_restartRequired as it was. Outside loading
    ''' these effects apply, and SetDirty runs in every case.
    ''' </summary>
    Private Sub chkAutomaticModeWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAutomaticModeWanted.CheckStateChanged
        If m_initializing = False Then
            If chkAutomaticModeWanted.CheckState = System.Windows.Forms.CheckState.Checked Then
                m_restartRequired = True
                chkOnlySendWhenIdle.Enabled = True
            Else
                chkOnlySendWhenIdle.Enabled = False
            End If
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Checking idle-only first makes sure a screen saver is active, since this option depends on
    ''' one.
    ''' </summary>
    Private Sub chkOnlySendWhenIdle_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkOnlySendWhenIdle.CheckStateChanged
        Dim oProcesses As ElnetoShared.CProcessList
        If m_initializing = False Then
            If chkOnlySendWhenIdle.CheckState = System.Windows.Forms.CheckState.Checked Then
                oProcesses = New ElnetoShared.CProcessList
                If oProcesses.IsScreenSaveActive = False Then
                    'This feature requires that you enable your screen saver.  You can enable it by right
                    'clicking in the background area of your desktop, then select Properties,
                    'then Screen Saver.  Choose one, then come back and re-enable this feature.
                    MsgBox("You need to enable a screen saver in order to use this feature.  You can enable it by right clicking in the background area of your desktop, then select Properties, then Screen Saver.  Choose one, then come back and re-enable this feature.", MsgBoxStyle.OkOnly, m_friendlyName)
                    ' Unchecking here raises this handler again with the Unchecked state, which
                    ' just calls SetDirty. A refused check therefore calls SetDirty twice, once
                    ' from the nested call and once from this outer call.
                    chkOnlySendWhenIdle.CheckState = System.Windows.Forms.CheckState.Unchecked
                End If
                oProcesses = Nothing
            End If
        End If
        SetDirty()
    End Sub

    Private Sub chkButtonsWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkButtonsWanted.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkIncludeAttachments_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkIncludeAttachments.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkSendHighPriority_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSendHighPriority.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkPromptForEmailAddresses_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkPromptForEmailAddresses.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkMarkAsRead_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMarkAsRead.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkSaveInSentItems_Click()
        SetDirty()
    End Sub

    ''' <summary>
    ''' Multi-select folder chooser; it passes True to PickOutlookFolders, where the single-folder
    ''' handler below passes False. The rest of the two handlers is the same.
    ''' </summary>
    Private Sub cmdChooseMultiFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChooseMultiFolder.Click
        On Error GoTo ErrorHandler
        Dim oApp As Microsoft.Office.Interop.Outlook.Application
        Dim bChanged As Boolean
        Dim oMAPI As ElnetoShared.CExtendedMAPIProperties
        Dim sFolder As String
        Dim sEID As String
        Dim sSID As String
        Dim i As Integer
        Dim sPrompt As String

        'UPGRADE_WARNING: Couldn't resolve default property of object m_host.OutlookApplication. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oApp = m_host.OutlookApplication

        oMAPI = New ElnetoShared.CExtendedMAPIProperties

        ' The prompt text comes from the language strings, so it follows the chosen UI language.
        sPrompt = ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 72)

        ' The return value only says whether the selection changed. The folders themselves are
        ' read back from m_synchronizeFolderList afterwards, so that shared collection holds the
        ' result.
        bChanged = oMAPI.PickOutlookFolders(oApp, True, m_synchronizeFolderList, sPrompt)
        oMAPI = Nothing

        ' On a change the list box and the stored settings are rebuilt together from the
        ' collection. Nothing is written when the user makes no change.
        If bChanged = True Then
            lstFolderName.ClearItems()
            ' Entries are stored under the app title and m_section as FolderCount plus numbered
            ' FolderName, FolderEntryId and FolderStoreId keys. For two folders that gives
            ' FolderCount = 2 and keys suffixed 1 and 2. Readers must go by FolderCount, because
            ' only indexes 1 to Count are written here.
            SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderCount", m_synchronizeFolderList.Count)
            ' The collection is 1-based, so index i matches the key suffix i.
            For i = 1 To m_synchronizeFolderList.Count
                sFolder = m_synchronizeFolderList.Item(i).Name
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderName" & i, sFolder)
                sEID = m_synchronizeFolderList.Item(i).EntryID
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderEntryId" & i, sEID)
                sSID = m_synchronizeFolderList.Item(i).StoreID
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderStoreId" & i, sSID)
                lstFolderName.AddItem(sFolder)
            Next
            ' A changed folder list takes effect only after a restart, so this flag is set before
            ' SetDirty notifies the host.
            m_restartRequired = True
            SetDirty()
        End If

        oApp = Nothing
        Exit Sub

ErrorHandler: 

        ElnetoShared.CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "EmailRedirect.ChooseMultiFolderClick")
    End Sub

    ''' <summary>
    ''' Single-folder chooser; it takes the same path as the multi-folder handler, with False passed
    ''' to PickOutlookFolders.
    ''' </summary>
    Private Sub cmdChooseSingleFolder_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdChooseSingleFolder.Click
        On Error GoTo ErrorHandler
        Dim oApp As Microsoft.Office.Interop.Outlook.Application
        Dim bChanged As Boolean
        Dim oMAPI As ElnetoShared.CExtendedMAPIProperties
        Dim sFolder As String
        Dim sEID As String
        Dim sSID As String
        Dim i As Integer
        Dim sPrompt As String

        'UPGRADE_WARNING: Couldn't resolve default property of object m_host.OutlookApplication. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oApp = m_host.OutlookApplication

        oMAPI = New ElnetoShared.CExtendedMAPIProperties

        sPrompt = ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 72)

        bChanged = oMAPI.PickOutlookFolders(oApp, False, m_synchronizeFolderList, sPrompt)
        oMAPI = Nothing

        ' Same rebuild as in the multi-folder chooser: the list box is cleared, FolderCount is
        ' written, then three keys per folder are written.
        If bChanged = True Then
            lstFolderName.ClearItems()
            SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderCount", m_synchronizeFolderList.Count)
            For i = 1 To m_synchronizeFolderList.Count
                sFolder = m_synchronizeFolderList.Item(i).Name
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderName" & i, sFolder)
                sEID = m_synchronizeFolderList.Item(i).EntryID
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderEntryId" & i, sEID)
                sSID = m_synchronizeFolderList.Item(i).StoreID
                SaveSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle, m_section, "FolderStoreId" & i, sSID)
                lstFolderName.AddItem(sFolder)
            Next
            m_restartRequired = True
            SetDirty()
        End If

        oApp = Nothing
        Exit Sub

ErrorHandler: 

        ElnetoShared.CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxStyle.OkOnly, "EmailRedirect.ChooseSingleFolderClick")
    End Sub

    ''' <summary>
    ''' Checking any forward-by box forces the "redirect only" filter and moves focus to its
    ''' matching text box. Setting optFilterRedirectOnly.Checked raises that button's handler, which
    ''' checks every forward-by box whose text box is not empty. So one check can cascade into
    ''' several more CheckStateChanged events, each of which calls SetDirty.
    ''' </summary>
    Private Sub chkForwardBySubject_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkForwardBySubject.CheckStateChanged
        If m_initializing = False And chkForwardBySubject.CheckState = System.Windows.Forms.CheckState.Checked Then
            optFilterRedirectOnly.Checked = True
            txtSubject.Focus()
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Same rule as the subject box, for the from-name filter and its text box.
    ''' </summary>
    Private Sub chkForwardByFromName_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkForwardByFromName.CheckStateChanged
        If m_initializing = False And chkForwardByFromName.CheckState = System.Windows.Forms.CheckState.Checked Then
            optFilterRedirectOnly.Checked = True
            txtFromName.Focus()
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Same rule as the subject box, for the from-address filter and its text box.
    ''' </summary>
    Private Sub chkForwardByFromAddress_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkForwardByFromAddress.CheckStateChanged
        If m_initializing = False And chkForwardByFromAddress.CheckState = System.Windows.Forms.CheckState.Checked Then
            optFilterRedirectOnly.Checked = True
            txtFromAddress.Focus()
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Same rule as the subject box, for the attachment-name filter and its text box.
    ''' </summary>
    Private Sub chkForwardByAttachmentName_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkForwardByAttachmentName.CheckStateChanged
        If m_initializing = False And chkForwardByAttachmentName.CheckState = System.Windows.Forms.CheckState.Checked Then
            optFilterRedirectOnly.Checked = True
            txtAttachmentName.Focus()
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' This handler is the mirror of optFilterRedirectOnly_CheckedChanged. Selecting "redirect all"
    ''' clears the four forward-by boxes but leaves their text boxes alone. When it is deselected,
    ''' each box whose text is not empty is checked again. For example, with txtSubject holding
    ''' "Invoice" and the other three empty, only chkForwardBySubject is checked. There is no
    ''' m_initializing check, so this also runs while values are loaded.
    ''' </summary>
    Private Sub optFilterRedirectAll_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFilterRedirectAll.CheckedChanged
        'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If eventSender.Checked Then
            chkForwardBySubject.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByFromName.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByFromAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByAttachmentName.CheckState = System.Windows.Forms.CheckState.Unchecked
        Else
            If txtSubject.Text <> "" Then
                chkForwardBySubject.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtFromName.Text <> "" Then
                chkForwardByFromName.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtFromAddress.Text <> "" Then
                chkForwardByFromAddress.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtAttachmentName.Text <> "" Then
                chkForwardByAttachmentName.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Selecting "redirect only" restores the forward-by boxes from their text boxes, and
    ''' deselecting it clears all four. Because the filter text is kept, switching between the two
    ''' filter buttons does not lose what the user typed. A box that is already checked does not
    ''' raise CheckStateChanged again when it is set to Checked.
    ''' </summary>
    Private Sub optFilterRedirectOnly_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFilterRedirectOnly.CheckedChanged
        'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If eventSender.Checked Then
            If txtSubject.Text <> "" Then
                chkForwardBySubject.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtFromName.Text <> "" Then
                chkForwardByFromName.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtFromAddress.Text <> "" Then
                chkForwardByFromAddress.CheckState = System.Windows.Forms.CheckState.Checked
            End If
            If txtAttachmentName.Text <> "" Then
                chkForwardByAttachmentName.CheckState = System.Windows.Forms.CheckState.Checked
            End If
        Else
            chkForwardBySubject.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByFromName.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByFromAddress.CheckState = System.Windows.Forms.CheckState.Unchecked
            chkForwardByAttachmentName.CheckState = System.Windows.Forms.CheckState.Unchecked
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Switching between radio buttons raises CheckedChanged on both the old and the new button.
    ''' The Checked test means SetDirty runs only once per switch, from the newly selected language.
    ''' </summary>
    Private Sub optLanguageEnglish_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLanguageEnglish.CheckedChanged
        'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If eventSender.Checked Then
            SetDirty()
        End If
    End Sub

    ''' <summary>
    ''' Same single-call rule as the English option.
    ''' </summary>
    Private Sub optLanguageJapanese_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLanguageJapanese.CheckedChanged
        'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If eventSender.Checked Then
            SetDirty()
        End If
    End Sub

    ''' <summary>
    ''' Same single-call rule as the English option.
    ''' </summary>
    Private Sub optLanguageChinese_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optLanguageChinese.CheckedChanged
        'UPGRADE_WARNING: Couldn't resolve default property of object eventSender.Checked. Click for more: 'ms-help://MS.VSCC.10/commoner/redir/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If eventSender.Checked Then
            SetDirty()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in these connection text boxes marks the settings dirty. While values are
    ''' being loaded, SetDirty only refreshes the error state.
    ''' </summary>
    Private Sub txtPortNumber_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPortNumber.TextChanged
        SetDirty()
    End Sub

    Private Sub txtSMTPServerName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSMTPServerName.TextChanged
        SetDirty()
    End Sub

    Private Sub txtUserName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUserName.TextChanged
        SetDirty()
    End Sub

    Private Sub txtPassword_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPassword.TextChanged
        SetDirty()
    End Sub

    Private Sub txtRedirectToEmailAddress_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtRedirectToEmailAddress.TextChanged
        ' The Tag holds the raw addresses that match the display names in Text. Typing by hand
        ' clears it so Tag cannot keep addresses the user has edited away. The
        ' m_inSelectAddressClick check keeps the address picker's own Text assignment from wiping
        ' the Tag it is about to write.
        If m_initializing = False And m_inSelectAddressClick = False Then
            txtRedirectToEmailAddress.Tag = ""
        End If
        SetDirty()
    End Sub

    ''' <summary>
    ''' Opens an address book and appends the picked recipients to the redirect box. Text receives
    ''' display names and Tag receives raw addresses, built in step so that entry n in one matches
    ''' entry n in the other.
    ''' </summary>
    Private Sub cmdSelectAddress_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelectAddress.Click
        On Error GoTo ErrorHandler
        Dim oSafeRecipient As Redemption.SafeRecipient
        Dim oSafeRecipients As Redemption.SafeRecipients
        Dim oMAPIUtils As Redemption.MAPIUtils
        Dim i As Integer
        Dim sEmailAddresses As String
        Dim sEmailAddress As String

        sEmailAddresses = ""
        sEmailAddress = ""

        ' This flag must be set before Text is assigned at the end of the method; otherwise
        ' txtRedirectToEmailAddress_TextChanged would blank Tag before the new addresses are
        ' written. Both exit paths reset it.
        m_inSelectAddressClick = True

        oMAPIUtils = CreateObject("SSOutlook.SSMAPIUtils")
        oSafeRecipients = oMAPIUtils.AddressBook(, "Select 'To' Addresses",,, 1, "To",,,)
        If Not oSafeRecipients Is Nothing Then
            ' The existing Text and Tag are picked up only when something was selected. With zero
            ' recipients, both strings stay empty and the box keeps its current contents.
            If oSafeRecipients.Count > 0 Then
                sEmailAddresses = txtRedirectToEmailAddress.Text
                sEmailAddress = txtRedirectToEmailAddress.Tag
            End If
            For i = 1 To oSafeRecipients.Count
                oSafeRecipient = oSafeRecipients.Item(i)
                ' The "; " separator is added to both strings whenever Text already holds
                ' something, which keeps their entry lists aligned.
                If sEmailAddresses <> "" Then
                    sEmailAddresses = sEmailAddresses & "; "
                    sEmailAddress = sEmailAddress & "; "
                End If
                ' A recipient with no display name shows its address in Text. For example, picking
                ' one recipient named "B" with address "addrB" after an existing "A" / "addrA"
                ' gives Text "A; B" and Tag "addrA; addrB".
                If oSafeRecipient.Name = "" Then
                    sEmailAddresses = sEmailAddresses & oSafeRecipient.Address
                Else
                    sEmailAddresses = sEmailAddresses & oSafeRecipient.Name
                End If
                sEmailAddress = sEmailAddress & oSafeRecipient.Address
                oSafeRecipient = Nothing
            Next
            If oSafeRecipients.Count > 0 Then
                txtRedirectToEmailAddress.Text = sEmailAddresses
                txtRedirectToEmailAddress.Tag = sEmailAddress
            End If
            oSafeRecipients = Nothing
        End If
        ' Cleanup is called on both the normal path and the error path once the helper object
        ' exists.
        oMAPIUtils.Cleanup()
        oMAPIUtils = Nothing

        m_inSelectAddressClick = False
        Exit Sub

' The flag is cleared before the message box, so typing afterwards clears Tag as usual.
ErrorHandler: 

        m_inSelectAddressClick = False
        If Not oMAPIUtils Is Nothing Then oMAPIUtils.Cleanup()
        ElnetoShared.CYSUtil.YSUtil_MsgBox("Error occurred.  Reason: " & Err.Description, MsgBoxResult.Ok, "EmailRedirect.cmdSelectAddress")
    End Sub

    ''' <summary>
    ''' SetDirty runs first, and then ForceEnable receives True when plain text is checked and False
    ''' otherwise. Any state change to the box, including one made during loading, passes the
    ''' current value to ForceEnable.
    ''' </summary>
    Private Sub chkAlwaysSendInPlainText_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkAlwaysSendInPlainText.CheckStateChanged
        SetDirty()
        If chkAlwaysSendInPlainText.CheckState = System.Windows.Forms.CheckState.Checked Then
            ForceEnable(True)
        Else
            ForceEnable(False)
        End If
    End Sub

    ''' <summary>
    ''' These message-shortening options only mark the settings dirty. They have no dependencies on
    ''' other controls in this file.
    ''' </summary>
    Private Sub chkTakeOutBasicWhiteSpace_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTakeOutBasicWhiteSpace.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkTakeOutWhiteSpace_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTakeOutWhiteSpace.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkTakeOutVowels_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTakeOutVowels.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkBasicIMTranslationsWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkBasicIMTranslationsWanted.CheckStateChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' Removing the original message is a plain dirty mark; no check ties it to
    ''' txtOriginalMessageMarker being filled in.
    ''' </summary>
    Private Sub chkTakeOutOriginalMessage_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkTakeOutOriginalMessage.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub txtOriginalMessageMarker_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtOriginalMessageMarker.TextChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' The chunk-size checkboxes and their text boxes are not tied together here. Each one only
    ''' marks the settings dirty, and the numbers are not checked in this file.
    ''' </summary>
    Private Sub chkMaximumChunkSizeWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMaximumChunkSizeWanted.CheckStateChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' This runs on every keystroke, so a partly typed number marks the settings dirty at each
    ''' step.
    ''' </summary>
    Private Sub txtMaximumChunkSize_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMaximumChunkSize.TextChanged
        SetDirty()
    End Sub

    Private Sub chkMultipleChunksWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMultipleChunksWanted.CheckStateChanged
        SetDirty()
    End Sub

    Private Sub chkMinimumChunkSizeWanted_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkMinimumChunkSizeWanted.CheckStateChanged
        SetDirty()
    End Sub

    ''' <summary>
    ''' As with the maximum size box, every keystroke calls SetDirty, including assignments made
    ''' while loading, when only the error state is refreshed.
    ''' </summary>
    Private Sub txtMinimumChunkSize_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMinimumChunkSize.TextChanged
        SetDirty()
    End Sub
End Class

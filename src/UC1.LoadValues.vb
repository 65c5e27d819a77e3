' Loads this settings control's saved values from the per-user application settings store into its
' controls, under the application title and the section held in m_section. LoadValues reads each
' key with a default, so a missing key falls back to a preset value. It also rebuilds the list of
' synchronized folders and restores the send-time windows. HandleMouseMove and SendPropMessage
' share m_lastHotHelp, and RefreshErrorState shares m_errorState with HandleMouseMove. Together
' they decide when hot-help text is pushed to the host.
Imports C1.Win.C1List
Imports C1.Win.C1Input
Imports Microsoft.Office.Interop
Imports VB = Microsoft.VisualBasic

Partial Public Class UC1
    Inherits UserControl
    Implements ElnetoInterfaceEngine.IModulePropAPI


#Region "Local Properties ..."
    ''' <summary>
    ''' Runs every read between m_initializing = True and False, with tab layout suspended. Any
    ''' conversion or control error jumps to ERROR_HANDLER, and the controls after the failing read
    ''' keep whatever values they had before.
    ''' </summary>
    Sub LoadValues() Implements ElnetoInterfaceEngine.IModulePropAPI.LoadValues 'REQUIRED for module prop API for UC1

        On Error GoTo ERROR_HANDLER

        ' iLineNumber is a progress marker, not a source line. It is raised at checkpoints so the
        ' error message names the last checkpoint reached before a failure.
        Dim iLineNumber As Integer = 8

        Dim cEncrypt As ElnetoShared.CEncryption

        Dim localError As String

        Dim folder As ElnetoShared.CFolder

        Dim i As Integer
        Dim strLangPick As String

        m_initializing = True

        vsIndexTab1.SuspendLayout()

        ' Check states are stored as their integer values, such as "0" or "1", and converted back
        ' with CShort. A stored value that is not numeric raises an error and ends the load.
        chkAutomaticModeWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "AutomaticModeWanted", CStr(CheckState.Unchecked)))
        chkOnlySendWhenIdle.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendWhenIdle", CStr(CheckState.Unchecked)))
        ' The idle-only option is only meaningful in automatic mode, so it is enabled only when
        ' automatic mode is checked.
        If chkAutomaticModeWanted.CheckState = CheckState.Checked Then
            chkOnlySendWhenIdle.Enabled = True
        Else
            chkOnlySendWhenIdle.Enabled = False
        End If

        chkButtonsWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "ButtonsWanted", CStr(CheckState.Checked)))

        ' The stored value is the text "True" or "False", converted implicitly to Boolean.
        optFilterRedirectAll.Checked = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "RedirectAllEmail", CStr(True))
        ' The two filter options act as a pair. When redirect-all is not restored as checked,
        ' redirect-only is checked so that exactly one of them is selected.
        If optFilterRedirectAll.Checked = False Then optFilterRedirectOnly.Checked = True
        iLineNumber = 9
        chkForwardBySubject.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SubjectLineEnabled", "0"))
        iLineNumber = 10
        txtSubject.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SubjectLine", "")
        iLineNumber = 12
        chkForwardByAttachmentName.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "AttachmentNameEnabled", "0"))
        iLineNumber = 14
        txtAttachmentName.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "AttachmentName", "")
        iLineNumber = 16
        chkForwardByFromName.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "EmailFromEnabled", "0"))
        iLineNumber = 17
        txtFromName.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "EmailFrom", "")
        iLineNumber = 18
        chkForwardByFromAddress.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "EmailFromAddressEnabled", "0"))
        iLineNumber = 19
        txtFromAddress.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "EmailFromAddress", "")

        Dim iFolderCount As Integer
        Dim folderName As String
        Dim entryId As String
        Dim storeId As String

        ' The folder list box and m_synchronizeFolderList are rebuilt together in the same order,
        ' so index n in one matches item n in the other. The collection is replaced on each load
        ' rather than appended to.
        lstFolderName.ClearItems()
        iFolderCount = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FolderCount", "0"))
        m_synchronizeFolderList = New VB.Collection
        ' Folders are stored as numbered keys from 1 to FolderCount. An entry is skipped when its
        ' name or entry id is absent, but a missing store id is kept as "Not Found". Example:
        ' FolderCount=3 with FolderEntryId2 missing loads folders 1 and 3, giving two list items
        ' and two collection items.
        For i = 1 To iFolderCount
            folderName = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FolderName" & i, "Not Found")
            If folderName <> "Not Found" Then
                entryId = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FolderEntryId" & i, "Not Found")
                storeId = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "FolderStoreId" & i, "Not Found")

                If entryId <> "Not Found" Then
                    lstFolderName.AddItem(folderName)

                    folder = New ElnetoShared.CFolder
                    folder.Name = folderName
                    folder.StoreId = storeId
                    folder.EntryId = entryId

                    m_synchronizeFolderList.Add(folder)
                    folder = Nothing
                End If
            End If
        Next i


        iLineNumber = 20
        ' The display name is shown as the text, while the actual address is kept in the Tag of
        ' the same text box.
        txtRedirectToEmailAddress.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "RedirectToDisplayName", "")
        iLineNumber = 22
        txtRedirectToEmailAddress.Tag = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "RedirectToEmailAddress", "")

        iLineNumber = 24
        ' These flags are stored as "True"/"False" text and evaluated as Boolean conditions. A
        ' non-Boolean stored string would raise an error.
        If VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "IncludeAttachments", CStr(False)) Then
            chkIncludeAttachments.CheckState = CheckState.Checked
        Else
            chkIncludeAttachments.CheckState = CheckState.Unchecked
        End If

        iLineNumber = 26
        If VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SendWithHighPriority", CStr(False)) Then
            chkSendHighPriority.CheckState = CheckState.Checked
        Else
            chkSendHighPriority.CheckState = CheckState.Unchecked
        End If

        iLineNumber = 30
        chkPromptForEmailAddresses.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "PromptForEmailAddresses", CStr(CheckState.Unchecked)))

        iLineNumber = 32
        If VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MarkAsRead", CStr(False)) Then
            chkMarkAsRead.CheckState = CheckState.Checked
        Else
            chkMarkAsRead.CheckState = CheckState.Unchecked
        End If

        'now get the language wanted
        strLangPick = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "Language", "English")
        If strLangPick = "English" Then
            optLanguageEnglish.Checked = True
        ElseIf strLangPick = "Japanese" Then
            optLanguageJapanese.Checked = True
        ElseIf strLangPick = "Chinese" Then
            optLanguageChinese.Checked = True
        Else
            optLanguageEnglish.Checked = True
        End If

        iLineNumber = 36
        txtUserName.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SMTPUserName", "")

        ' The password is stored encrypted and decrypted here with the same CEncryption class and
        ' second argument. An absent value decrypts from the empty default.
        cEncrypt = New ElnetoShared.CEncryption
        txtPassword.Text = cEncrypt.Decrypt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SMTPPassword", ""), 13)
        cEncrypt = Nothing

        txtSMTPServerName.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SMTPMailServer", "")
        ' The port is kept as text. When no port is stored, it defaults to 25, the standard SMTP
        ' port.
        txtPortNumber.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "SMTPPortNumber", CStr(25))


        iLineNumber = 38
        If VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "UseFromAddressProxy", CStr(True)) Then
            chkUseFromAddressProxy.CheckState = CheckState.Checked
        Else
            chkUseFromAddressProxy.CheckState = CheckState.Unchecked
        End If

        iLineNumber = 40
        If VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "AlwaysSendInPlainText", CStr(False)) Then
            chkAlwaysSendInPlainText.CheckState = CheckState.Checked
        Else
            chkAlwaysSendInPlainText.CheckState = CheckState.Unchecked
        End If

        ' Message-shortening options and their sizes. The chunk sizes are kept as text and default
        ' to 1024 and 0.
        chkTakeOutBasicWhiteSpace.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TakeOutBasicWhiteSpace", CStr(CheckState.Unchecked)))
        chkTakeOutWhiteSpace.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TakeOutWhiteSpace", CStr(CheckState.Unchecked)))
        chkTakeOutVowels.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TakeOutVowels", CStr(CheckState.Unchecked)))
        chkBasicIMTranslationsWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "BasicIMTranslationsWanted", CStr(CheckState.Unchecked)))
        chkTakeOutOriginalMessage.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "TakeOutOriginalMessage", CStr(CheckState.Unchecked)))
        txtOriginalMessageMarker.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OriginalMessageMarker", "----- Original Message -----")
        chkMaximumChunkSizeWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MaximumChunkSizeWanted", CStr(CheckState.Unchecked)))
        txtMaximumChunkSize.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MaximumChunkSize", CStr(1024))
        chkMultipleChunksWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MultipleChunksWanted", CStr(CheckState.Unchecked)))
        chkMinimumChunkSizeWanted.CheckState = CShort(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MinimumChunkSizeWanted", CStr(CheckState.Unchecked)))
        txtMinimumChunkSize.Text = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "MinimumChunkSize", CStr(0))

        iLineNumber = 60
        ' The sample text is assembled from three localized strings looked up by id in
        ' m_langStrings. The last one is set off by a blank line.
        txtSampleText.Text = ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "116") & _
                             vbCrLf & ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "118") & _
                             vbCrLf & vbCrLf & ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_langStrings, "120")


        ' ForceEnable runs before the time-window pickers are handled. The pickers are then
        ' disabled explicitly, so only those whose checkbox is set get re-enabled below.
        ForceEnable(True)

        iLineNumber = 62
        ' now for the calendar settings '
        dtOnlySendStartingAt1.Enabled = False
        dtOnlySendEndingAt1.Enabled = False
        dtOnlySendStartingAt2.Enabled = False
        dtOnlySendEndingAt2.Enabled = False
        dtOnlySendStartingAt3.Enabled = False
        dtOnlySendEndingAt3.Enabled = False
        dtOnlySendStartingAt4.Enabled = False
        dtOnlySendEndingAt4.Enabled = False

        dtNeverSendStartingAt1.Enabled = False
        dtNeverSendEndingAt1.Enabled = False
        dtNeverSendStartingAt2.Enabled = False
        dtNeverSendEndingAt2.Enabled = False

        iLineNumber = 64
        ' Each time window has a checkbox and a start/end pair. When no time is stored, the
        ' current time is used as text and converted to the picker's Date value. Any state other
        ' than Unchecked, including Indeterminate, enables the pair.
        chkOnlySendBetween1.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendBetween1", CStr(CheckState.Unchecked)))
        dtOnlySendStartingAt1.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt1", VB.Now.ToString)
        dtOnlySendEndingAt1.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt1", VB.Now.ToString)
        If chkOnlySendBetween1.CheckState <> CheckState.Unchecked Then
            dtOnlySendStartingAt1.Enabled = True
            dtOnlySendEndingAt1.Enabled = True
        End If

        iLineNumber = 66
        chkOnlySendBetween2.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendBetween2", CStr(CheckState.Unchecked)))
        dtOnlySendStartingAt2.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt2", VB.Now.ToString)
        dtOnlySendEndingAt2.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt2", VB.Now.ToString)
        If chkOnlySendBetween2.CheckState <> CheckState.Unchecked Then
            dtOnlySendStartingAt2.Enabled = True
            dtOnlySendEndingAt2.Enabled = True
        End If

        iLineNumber = 68
        chkOnlySendBetween3.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendBetween3", CStr(CheckState.Unchecked)))
        dtOnlySendStartingAt3.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt3", VB.Now.ToString)
        dtOnlySendEndingAt3.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt3", VB.Now.ToString)
        If chkOnlySendBetween3.CheckState <> CheckState.Unchecked Then
            dtOnlySendStartingAt3.Enabled = True
            dtOnlySendEndingAt3.Enabled = True
        End If

        iLineNumber = 70
        chkOnlySendBetween4.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendBetween4", CStr(CheckState.Unchecked)))
        dtOnlySendStartingAt4.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendStartingAt4", VB.Now.ToString)
        dtOnlySendEndingAt4.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "OnlySendEndingAt4", VB.Now.ToString)
        If chkOnlySendBetween4.CheckState <> CheckState.Unchecked Then
            dtOnlySendStartingAt4.Enabled = True
            dtOnlySendEndingAt4.Enabled = True
        End If

        iLineNumber = 72
        ' The never-send windows follow the same pattern as the only-send windows, but there are
        ' two of them instead of four.
        chkNeverSendBetween1.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendBetween1", CStr(CheckState.Unchecked)))
        dtNeverSendStartingAt1.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendStartingAt1", VB.Now.ToString)
        dtNeverSendEndingAt1.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendEndingAt1", VB.Now.ToString)
        If chkNeverSendBetween1.CheckState <> CheckState.Unchecked Then
            dtNeverSendStartingAt1.Enabled = True
            dtNeverSendEndingAt1.Enabled = True
        End If

        iLineNumber = 74
        chkNeverSendBetween2.CheckState = CInt(VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendBetween2", CStr(CheckState.Unchecked)))
        dtNeverSendStartingAt2.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendStartingAt2", VB.Now.ToString)
        dtNeverSendEndingAt2.Value = VB.GetSetting(ElnetoShared.CYSUtil.YSUtil_GetAppTitle(), m_section, "NeverSendEndingAt2", VB.Now.ToString)
        If chkNeverSendBetween2.CheckState <> CheckState.Unchecked Then
            dtNeverSendStartingAt2.Enabled = True
            dtNeverSendEndingAt2.Enabled = True
        End If

        vsIndexTab1.ResumeLayout(True)
        ' The freshly loaded values count as unchanged, so the dirty flag is cleared only after
        ' every control has been set.
        m_isDirty = False
        m_initializing = False
        iLineNumber = 80
        ' SetDirty is called after m_initializing is cleared, so an empty redirect display name
        ' leaves the settings flagged as changed right after loading.
        If Trim(txtRedirectToEmailAddress.Text) = "" Then SetDirty()

        m_restartRequired = False
        Exit Sub

' On failure, layout is resumed and the initializing flag is cleared so the control stays usable.
' The dirty and restart flags are left as they were before the load, and the user sees the
' checkpoint marker with the error description.
ERROR_HANDLER:
        localError = "Error occurred at line " & CStr(iLineNumber) & ".  Reason: " & Err.Description
        vsIndexTab1.ResumeLayout(True)
        m_initializing = False
        ElnetoShared.CYSUtil.YSUtil_MsgBox(localError, MsgBoxStyle.OkOnly, "EmailRedirect.LoadValues")

    End Sub

    ''' <summary>
    ''' Creates a new CLog for each message and records it under m_section with the caller's
    ''' function name. The final argument is passed as False.
    ''' </summary>
    Private Sub WriteToLog(ByRef functionName As String, ByRef msg As String)
        Dim log As ElnetoShared.CLog

        log = New ElnetoShared.CLog
        log.SaveMessage(m_section, functionName, msg, False)
        log = Nothing

    End Sub
 
    ''' <summary>
    ''' Host message entry point. Only "ResetHelpText" has an effect, and every message, known or
    ''' not, returns "ok". Clearing m_lastHotHelp makes the next HandleMouseMove for any control,
    ''' even the last one shown, fetch and push its help again.
    ''' </summary>
    Public Function SendPropMessage(ByRef theMessage As String, ByRef theData As String) As String Implements ElnetoInterfaceEngine.IModulePropAPI.SendPropMessage

        If theMessage = "ResetHelpText" Then
            m_lastHotHelp = ""
        End If

        Return "ok"

    End Function

#End Region

    ''' <summary>
    ''' Clears the stored error text and immediately pushes an empty help string with that cleared
    ''' state to the host through HandleMouseMove.
    ''' </summary>
    Private Sub RefreshErrorState()
        m_errorState = ""
        HandleMouseMove("")
    End Sub

    Private Sub SetControlsWithLocalStrings()

    End Sub

    ''' <summary>
    ''' Sends hot-help text to the host when the pointer enters a different control. With no host
    ''' attached, nothing happens and m_lastHotHelp is left unchanged.
    ''' </summary>
    Private Sub HandleMouseMove(ByRef theControlName As String)

        Dim help As String

        If m_host Is Nothing Then
            Return
        End If

        help = ""
        ' An empty name clears both the remembered control and the host's help text. Repeated
        ' moves over the same control skip the lookup and the host call, so the host is updated
        ' only when the name changes. For example, moving from "txtSubject" to "txtSubject" sends
        ' nothing, but moving on to "txtFromName" sends that control's help from m_helpTexts.
        If theControlName = "" Then
            m_lastHotHelp = ""
            m_host.SetHotHelp(help, m_errorState)
        ElseIf m_lastHotHelp <> theControlName Then
            m_lastHotHelp = theControlName
            help = ElnetoShared.CYSUtil.YSUtil_GetHelpForControl(m_helpTexts, theControlName)
            m_host.SetHotHelp(help, m_errorState)
        End If

    End Sub

End Class

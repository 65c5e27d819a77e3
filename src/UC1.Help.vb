' Builds a table of localized help texts keyed by control name, and sends mouse movement over each
' of those controls to HandleMouseMove with that same name. LoadHelpText fills m_helpTexts from
' m_langStrings through CYSUtil.YSUtil_GetHelpForControl, reading m_langStrings at the moment it
' runs. The MouseMove handlers keep no state of their own and only pass a Name string. That string
' matches the Collection keys because both sides read the same control's Name property. Option
' Strict Off is what lets the shared handler read Name from an untyped Object sender through late
' binding.
Option Strict Off
Option Explicit On
Imports System.Diagnostics.CodeAnalysis
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports ElnetoShared

Partial Public Class UC1
    Inherits System.Windows.Forms.UserControl
#Region "Help"


    ''' <summary>
    ''' Each Add stores the help text as the item and the control's Name as the key of a Visual
    ''' Basic Collection. Keys must be unique, so a second Add with the same Name raises an
    ''' ArgumentException. One text may still sit under several keys. Collection keys ignore case,
    ''' so two control names that differ only in letter case would clash too.
    ''' </summary>
    Private Sub LoadHelpText()
        ' A fresh Collection replaces any earlier one, so calling this routine a second time
        ' rebuilds the table rather than failing on keys that are already present.
        m_helpTexts = New Collection

        ' The second argument is the index handed to YSUtil_GetHelpForControl for this control.
        ' The indices do not follow the order of the Add calls, so each pairing of control and
        ' index has to be kept by hand when controls or strings are added.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 46), chkAutomaticModeWanted.Name) 'Automatic Mode Wanted
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 48), chkOnlySendWhenIdle.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 50), chkButtonsWanted.Name) ' Buttons wanted

        ' A frame raises MouseMove only over the area its child controls do not cover, so the
        ' frame and each control inside it need separate keys to have help everywhere.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 0), frameIncomingFolder.Name) ' Incoming Folder
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 2), lstFolderName.Name) 'Folder Name
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 3), cmdChooseSingleFolder.Name) ' Set Folder Name to one
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 5), cmdChooseMultiFolder.Name) ' Set Folder Name to many


        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 7), frameFilterRules.Name) ' Filter Rules
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 9), optFilterRedirectAll.Name) 'Redirect All
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 11), optFilterRedirectOnly.Name) ' Redirect Only those that match...
        ' OK here are the if this is true then Redirect
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 15), chkForwardBySubject.Name) ' Subject
        ' Each filter checkbox and its text box get separate indices, 15 and 17 for Subject for
        ' example, so the two can carry different texts.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 17), txtSubject.Name) ' Subject Text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 18), chkForwardByFromName.Name) ' From Name
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 20), txtFromName.Name) ' From Name Text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 21), chkForwardByFromAddress.Name) ' FromAddress
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 23), txtFromAddress.Name) ' FromAddress Text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 24), chkForwardByAttachmentName.Name) ' Attachment Name
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 26), txtAttachmentName.Name) ' Attachment Name Text


        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 41), frameRedirectToEmailAddress.Name) 'Redirect To
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 43), txtRedirectToEmailAddress.Name) ' Redirect to address text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 45), cmdSelectAddress.Name) ' Choose from address book
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 52), chkIncludeAttachments.Name) ' Include original attachments
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 54), chkSendHighPriority.Name) ' Send High priority
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 58), chkPromptForEmailAddresses.Name) ' Prompt for email addresses
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 60), chkMarkAsRead.Name) ' Mark as read

        'Specific for Ignition
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 64), lblUserName.Name) 'Username label
        ' The label on the line above and this text box share index 64, so hovering over either
        ' gives the same text. The pairs using 66 and 68 below work the same way.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 64), txtUserName.Name) 'Username text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 66), lblPassword.Name) 'Password label
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 66), txtPassword.Name) 'Password text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 68), lblSMTPServerName.Name) 'SMTP ServerName label
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 68), txtSMTPServerName.Name) 'SMTP ServerName text
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 70), chkUseFromAddressProxy.Name) ' Use From Address Proxy

        ' The frame's index, 96, is higher than those of the controls listed after it. Only the
        ' key ties a text to a control, so the order of these lines does not matter.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 96), frameShrinkOptions.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 56), chkAlwaysSendInPlainText.Name)

        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 72), chkTakeOutBasicWhiteSpace.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 74), chkTakeOutWhiteSpace.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 76), chkTakeOutVowels.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 78), chkBasicIMTranslationsWanted.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 80), chkTakeOutOriginalMessage.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 82), txtOriginalMessageMarker.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 84), chkMaximumChunkSizeWanted.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 86), txtMaximumChunkSize.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 90), chkMultipleChunksWanted.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 92), chkMinimumChunkSizeWanted.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 94), txtMinimumChunkSize.Name)
        ' The sample-text button and box use indices 112 and 114, after the When To Send range
        ' that follows them in this list.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 112), cmdApplyToSampleText.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 114), txtSampleText.Name)

        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 98), frameWhenToSend.Name)
        ' All four Only Send rows reuse 100, 102 and 104 for their checkbox, start time and end
        ' time, so every row shows identical help. A fifth row would need those three indices plus
        ' its own keys and handler entries.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 100), chkOnlySendBetween1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 102), dtOnlySendStartingAt1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 104), dtOnlySendEndingAt1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 100), chkOnlySendBetween2.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 102), dtOnlySendStartingAt2.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 104), dtOnlySendEndingAt2.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 100), chkOnlySendBetween3.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 102), dtOnlySendStartingAt3.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 104), dtOnlySendEndingAt3.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 100), chkOnlySendBetween4.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 102), dtOnlySendStartingAt4.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 104), dtOnlySendEndingAt4.Name)
        ' The two Never Send rows likewise share 106, 108 and 110.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 106), chkNeverSendBetween1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 108), dtNeverSendStartingAt1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 110), dtNeverSendEndingAt1.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 106), chkNeverSendBetween2.Name)
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 108), dtNeverSendStartingAt2.Name)
        ' Each of the 66 names added above has exactly one MouseMove handler in this file: 17 have
        ' their own handler and 49 appear in Control_MouseMove's Handles list. A control added on
        ' only one side either never reports its name or reports a name with no entry.
        m_helpTexts.Add(CYSUtil.YSUtil_GetHelpForControl(m_langStrings, 110), dtNeverSendEndingAt2.Name)


    End Sub

    ''' <summary>
    ''' The dedicated handlers ignore eventArgs, so pointer position and buttons play no part. Only
    ''' the control's identity reaches HandleMouseMove.
    ''' </summary>
    Private Sub frameIncomingFolder_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles frameIncomingFolder.MouseMove
        HandleMouseMove(frameIncomingFolder.Name)

    End Sub

    Private Sub lstFolderName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstFolderName.MouseMove
        HandleMouseMove(lstFolderName.Name)

    End Sub

    Private Sub cmdChooseSingleFolder_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseSingleFolder.MouseMove
        ' The doubled parentheses turn the argument into an expression, so Visual Basic passes it
        ' by value even if the parameter were declared ByRef. The single-parenthesis calls pass
        ' the same string.
        HandleMouseMove((cmdChooseSingleFolder.Name))

    End Sub

    Private Sub cmdChooseMultiFolder_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles cmdChooseMultiFolder.MouseMove
        HandleMouseMove((cmdChooseMultiFolder.Name))

    End Sub

    ''' <summary>
    ''' The frame's handler fires only over its bare area. Over a child control, that child's own
    ''' handler runs instead.
    ''' </summary>
    Private Sub frameFilterRules_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles frameFilterRules.MouseMove
        HandleMouseMove(frameFilterRules.Name)

    End Sub

    Private Sub optFilterRedirectAll_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles optFilterRedirectAll.MouseMove
        HandleMouseMove(optFilterRedirectAll.Name)

    End Sub

    ''' <summary>
    ''' The two option buttons report separately because LoadHelpText gives them different indices,
    ''' 9 and 11.
    ''' </summary>
    Private Sub optFilterRedirectOnly_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles optFilterRedirectOnly.MouseMove
        HandleMouseMove(optFilterRedirectOnly.Name)

    End Sub

    ''' <summary>
    ''' The four filter checkbox handlers and their text box handlers below follow the same pattern,
    ''' one per key added at the matching Add call.
    ''' </summary>
    Private Sub chkForwardBySubject_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkForwardBySubject.MouseMove
        HandleMouseMove((chkForwardBySubject.Name))

    End Sub

    Private Sub txtSubject_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtSubject.MouseMove
        HandleMouseMove((txtSubject.Name))

    End Sub

    Private Sub chkForwardByFromName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkForwardByFromName.MouseMove
        HandleMouseMove((chkForwardByFromName.Name))

    End Sub

    Private Sub txtFromName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtFromName.MouseMove
        HandleMouseMove((txtFromName.Name))

    End Sub

    Private Sub chkForwardByFromAddress_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkForwardByFromAddress.MouseMove
        HandleMouseMove((chkForwardByFromAddress.Name))

    End Sub

    Private Sub txtFromAddress_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtFromAddress.MouseMove
        HandleMouseMove((txtFromAddress.Name))

    End Sub

    Private Sub chkForwardByAttachmentName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkForwardByAttachmentName.MouseMove
        HandleMouseMove((chkForwardByAttachmentName.Name))

    End Sub

    Private Sub txtAttachmentName_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txtAttachmentName.MouseMove
        HandleMouseMove((txtAttachmentName.Name))

    End Sub

    ''' <summary>
    ''' These last two dedicated handlers belong to checkboxes whose entries come first in
    ''' LoadHelpText. A handler's position in the file has no effect on lookup.
    ''' </summary>
    Private Sub chkAutomaticModeWanted_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkAutomaticModeWanted.MouseMove
        HandleMouseMove((chkAutomaticModeWanted.Name))

    End Sub

    Private Sub chkOnlySendWhenIdle_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles chkOnlySendWhenIdle.MouseMove
        HandleMouseMove((chkOnlySendWhenIdle.Name))

    End Sub

    ''' <summary>
    ''' The controls without a handler of their own share this one, which passes the Name of the
    ''' control that raised the event, as the handlers above do.
    ''' </summary>
    Private Sub Control_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles _
        chkAlwaysSendInPlainText.MouseMove, chkBasicIMTranslationsWanted.MouseMove,
        chkButtonsWanted.MouseMove, chkIncludeAttachments.MouseMove, chkMarkAsRead.MouseMove,
        chkMaximumChunkSizeWanted.MouseMove, chkMinimumChunkSizeWanted.MouseMove,
        chkMultipleChunksWanted.MouseMove, chkNeverSendBetween1.MouseMove, chkNeverSendBetween2.MouseMove,
        chkOnlySendBetween1.MouseMove, chkOnlySendBetween2.MouseMove, chkOnlySendBetween3.MouseMove,
        chkOnlySendBetween4.MouseMove, chkPromptForEmailAddresses.MouseMove, chkSendHighPriority.MouseMove,
        chkTakeOutBasicWhiteSpace.MouseMove, chkTakeOutOriginalMessage.MouseMove, chkTakeOutVowels.MouseMove,
        chkTakeOutWhiteSpace.MouseMove, chkUseFromAddressProxy.MouseMove, cmdApplyToSampleText.MouseMove,
        cmdSelectAddress.MouseMove, dtNeverSendEndingAt1.MouseMove, dtNeverSendEndingAt2.MouseMove,
        dtNeverSendStartingAt1.MouseMove, dtNeverSendStartingAt2.MouseMove, dtOnlySendEndingAt1.MouseMove,
        dtOnlySendEndingAt2.MouseMove, dtOnlySendEndingAt3.MouseMove, dtOnlySendEndingAt4.MouseMove,
        dtOnlySendStartingAt1.MouseMove, dtOnlySendStartingAt2.MouseMove, dtOnlySendStartingAt3.MouseMove,
        dtOnlySendStartingAt4.MouseMove, frameRedirectToEmailAddress.MouseMove, frameShrinkOptions.MouseMove,
        frameWhenToSend.MouseMove, lblPassword.MouseMove, lblSMTPServerName.MouseMove, lblUserName.MouseMove,
        txtMaximumChunkSize.MouseMove, txtMinimumChunkSize.MouseMove, txtOriginalMessageMarker.MouseMove,
        txtPassword.MouseMove, txtRedirectToEmailAddress.MouseMove, txtSMTPServerName.MouseMove,
        txtSampleText.MouseMove, txtUserName.MouseMove
        ' eventSender is typed Object, so Name is resolved by late binding at run time, which
        ' Option Strict Off permits. Each sender is one of the controls in the Handles list, so
        ' the call finds the same Name that LoadHelpText used as its key. MouseMove repeats while
        ' the pointer moves, so this call runs on every event.
        HandleMouseMove((eventSender.Name))

    End Sub
#End Region
End Class

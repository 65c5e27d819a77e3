Partial Class UC1
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents vsIndexTab1 As C1.Win.C1Command.C1DockingTab
    Friend WithEvents C1DockingTabPage1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents frameFilterRules As System.Windows.Forms.GroupBox
    Friend WithEvents frameIncomingFolder As System.Windows.Forms.GroupBox
    Friend WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents C1DockingTabPage2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents C1DockingTabPage4 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents chkButtonsWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlySendWhenIdle As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutomaticModeWanted As System.Windows.Forms.CheckBox
    Friend WithEvents cmdChooseMultiFolder As C1.Win.C1Input.C1Button
    Friend WithEvents cmdChooseSingleFolder As C1.Win.C1Input.C1Button
    Friend WithEvents lstFolderName As C1.Win.C1List.C1List
    Friend WithEvents optFilterRedirectOnly As System.Windows.Forms.RadioButton
    Friend WithEvents optFilterRedirectAll As System.Windows.Forms.RadioButton
    Friend WithEvents chkForwardBySubject As System.Windows.Forms.CheckBox
    Friend WithEvents chkForwardByFromName As System.Windows.Forms.CheckBox
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtFromName As System.Windows.Forms.TextBox
    Friend WithEvents txtFromAddress As System.Windows.Forms.TextBox
    Friend WithEvents chkForwardByFromAddress As System.Windows.Forms.CheckBox
    Friend WithEvents txtAttachmentName As System.Windows.Forms.TextBox
    Friend WithEvents chkForwardByAttachmentName As System.Windows.Forms.CheckBox
    Friend WithEvents frameMailSettings As System.Windows.Forms.GroupBox
    Friend WithEvents frameLanguageOptions As System.Windows.Forms.GroupBox
    Friend WithEvents frameMessageOptions As System.Windows.Forms.GroupBox
    Friend WithEvents frameRedirectToEmailAddress As System.Windows.Forms.GroupBox
    Friend WithEvents txtRedirectToEmailAddress As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblRedirectToEmailAddress As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents optLanguageChinese As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguageJapanese As System.Windows.Forms.RadioButton
    Friend WithEvents optLanguageEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents chkSendHighPriority As System.Windows.Forms.CheckBox
    Friend WithEvents chkIncludeAttachments As System.Windows.Forms.CheckBox
    Friend WithEvents chkMarkAsRead As System.Windows.Forms.CheckBox
    Friend WithEvents chkPromptForEmailAddresses As System.Windows.Forms.CheckBox
    Friend WithEvents lblPortNumber As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkUseFromAddressProxy As System.Windows.Forms.CheckBox
    Friend WithEvents txtSMTPServerName As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblSMTPServerName As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtPassword As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblPassword As C1.Win.C1SuperTooltip.C1SuperLabel
End Class

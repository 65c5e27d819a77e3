Partial Class UC1
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtUserName As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblUserName As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtPortNumber As C1.Win.C1Input.C1TextBox
    Friend WithEvents frameShrinkOptions As System.Windows.Forms.GroupBox
    Friend WithEvents chkTakeOutVowels As System.Windows.Forms.CheckBox
    Friend WithEvents chkTakeOutWhiteSpace As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlwaysSendInPlainText As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents chkTakeOutBasicWhiteSpace As System.Windows.Forms.CheckBox
    Friend WithEvents txtMaximumChunkSize As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtMinimumChunkSize As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmdApplyToSampleText As C1.Win.C1Input.C1Button
    Friend WithEvents txtSampleText As C1.Win.C1Input.C1TextBox
    Friend WithEvents chkMultipleChunksWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkMaximumChunkSizeWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimumChunkSizeWanted As System.Windows.Forms.CheckBox
    Friend WithEvents chkTakeOutOriginalMessage As System.Windows.Forms.CheckBox
    Friend WithEvents chkBasicIMTranslationsWanted As System.Windows.Forms.CheckBox
    Friend WithEvents lblMaximumChunkSize As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents lblMinimumChunkSize As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents txtOriginalMessageMarker As C1.Win.C1Input.C1TextBox
    Friend WithEvents frameWhenToSend As System.Windows.Forms.GroupBox
    Friend WithEvents dtOnlySendStartingAt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOnlySendBetween4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlySendBetween3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlySendBetween2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnlySendBetween1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblOnlySendInstructions As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtNeverSendEndingAt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd6 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtNeverSendStartingAt2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtNeverSendEndingAt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAnd5 As C1.Win.C1SuperTooltip.C1SuperLabel
    Friend WithEvents dtNeverSendStartingAt1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkNeverSendBetween2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNeverSendBetween1 As System.Windows.Forms.CheckBox
End Class

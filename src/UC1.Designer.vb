Partial Class UC1
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UC1))
        Me.vsIndexTab1 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage1 = New C1.Win.C1Command.C1DockingTabPage
        Me.frameFilterRules = New System.Windows.Forms.GroupBox
        Me.chkForwardBySubject = New System.Windows.Forms.CheckBox
        Me.chkForwardByFromName = New System.Windows.Forms.CheckBox
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.txtFromName = New System.Windows.Forms.TextBox
        Me.txtFromAddress = New System.Windows.Forms.TextBox
        Me.chkForwardByFromAddress = New System.Windows.Forms.CheckBox
        Me.txtAttachmentName = New System.Windows.Forms.TextBox
        Me.chkForwardByAttachmentName = New System.Windows.Forms.CheckBox
        Me.optFilterRedirectOnly = New System.Windows.Forms.RadioButton
        Me.optFilterRedirectAll = New System.Windows.Forms.RadioButton
        Me.frameIncomingFolder = New System.Windows.Forms.GroupBox
        Me.cmdChooseMultiFolder = New C1.Win.C1Input.C1Button
        Me.cmdChooseSingleFolder = New C1.Win.C1Input.C1Button
        Me.lstFolderName = New C1.Win.C1List.C1List
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.chkButtonsWanted = New System.Windows.Forms.CheckBox
        Me.chkOnlySendWhenIdle = New System.Windows.Forms.CheckBox
        Me.chkAutomaticModeWanted = New System.Windows.Forms.CheckBox
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.frameMailSettings = New System.Windows.Forms.GroupBox
        Me.txtPortNumber = New C1.Win.C1Input.C1TextBox
        Me.lblPortNumber = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.chkUseFromAddressProxy = New System.Windows.Forms.CheckBox
        Me.txtSMTPServerName = New C1.Win.C1Input.C1TextBox
        Me.lblSMTPServerName = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.lblPassword = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.txtUserName = New C1.Win.C1Input.C1TextBox
        Me.lblUserName = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.frameLanguageOptions = New System.Windows.Forms.GroupBox
        Me.optLanguageChinese = New System.Windows.Forms.RadioButton
        Me.optLanguageJapanese = New System.Windows.Forms.RadioButton
        Me.optLanguageEnglish = New System.Windows.Forms.RadioButton
        Me.frameMessageOptions = New System.Windows.Forms.GroupBox
        Me.chkSendHighPriority = New System.Windows.Forms.CheckBox
        Me.chkIncludeAttachments = New System.Windows.Forms.CheckBox
        Me.chkMarkAsRead = New System.Windows.Forms.CheckBox
        Me.chkPromptForEmailAddresses = New System.Windows.Forms.CheckBox
        Me.frameRedirectToEmailAddress = New System.Windows.Forms.GroupBox
        Me.cmdSelectAddress = New C1.Win.C1Input.C1Button
        Me.txtRedirectToEmailAddress = New C1.Win.C1Input.C1TextBox
        Me.lblRedirectToEmailAddress = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage
        Me.frameShrinkOptions = New System.Windows.Forms.GroupBox
        Me.lblMaximumChunkSize = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.lblMinimumChunkSize = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.txtOriginalMessageMarker = New C1.Win.C1Input.C1TextBox
        Me.txtMaximumChunkSize = New C1.Win.C1Input.C1TextBox
        Me.txtMinimumChunkSize = New C1.Win.C1Input.C1TextBox
        Me.cmdApplyToSampleText = New C1.Win.C1Input.C1Button
        Me.txtSampleText = New C1.Win.C1Input.C1TextBox
        Me.chkMultipleChunksWanted = New System.Windows.Forms.CheckBox
        Me.chkMaximumChunkSizeWanted = New System.Windows.Forms.CheckBox
        Me.chkMinimumChunkSizeWanted = New System.Windows.Forms.CheckBox
        Me.chkTakeOutOriginalMessage = New System.Windows.Forms.CheckBox
        Me.chkBasicIMTranslationsWanted = New System.Windows.Forms.CheckBox
        Me.chkTakeOutVowels = New System.Windows.Forms.CheckBox
        Me.chkTakeOutWhiteSpace = New System.Windows.Forms.CheckBox
        Me.chkAlwaysSendInPlainText = New System.Windows.Forms.CheckBox
        Me.Label1 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.chkTakeOutBasicWhiteSpace = New System.Windows.Forms.CheckBox
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage
        Me.frameWhenToSend = New System.Windows.Forms.GroupBox
        Me.dtNeverSendEndingAt2 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd6 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtNeverSendStartingAt2 = New System.Windows.Forms.DateTimePicker
        Me.dtNeverSendEndingAt1 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd5 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtNeverSendStartingAt1 = New System.Windows.Forms.DateTimePicker
        Me.chkNeverSendBetween2 = New System.Windows.Forms.CheckBox
        Me.chkNeverSendBetween1 = New System.Windows.Forms.CheckBox
        Me.lblNeverSendInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtOnlySendEndingAt4 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd4 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtOnlySendStartingAt4 = New System.Windows.Forms.DateTimePicker
        Me.dtOnlySendEndingAt3 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd3 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtOnlySendStartingAt3 = New System.Windows.Forms.DateTimePicker
        Me.dtOnlySendEndingAt2 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd2 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtOnlySendStartingAt2 = New System.Windows.Forms.DateTimePicker
        Me.dtOnlySendEndingAt1 = New System.Windows.Forms.DateTimePicker
        Me.lblAnd1 = New C1.Win.C1SuperTooltip.C1SuperLabel
        Me.dtOnlySendStartingAt1 = New System.Windows.Forms.DateTimePicker
        Me.chkOnlySendBetween4 = New System.Windows.Forms.CheckBox
        Me.chkOnlySendBetween3 = New System.Windows.Forms.CheckBox
        Me.chkOnlySendBetween2 = New System.Windows.Forms.CheckBox
        Me.chkOnlySendBetween1 = New System.Windows.Forms.CheckBox
        Me.lblOnlySendInstructions = New C1.Win.C1SuperTooltip.C1SuperLabel
        CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.vsIndexTab1.SuspendLayout()
        Me.C1DockingTabPage1.SuspendLayout()
        Me.frameFilterRules.SuspendLayout()
        Me.frameIncomingFolder.SuspendLayout()
        CType(Me.lstFolderName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        Me.frameMailSettings.SuspendLayout()
        CType(Me.txtPortNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPServerName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameLanguageOptions.SuspendLayout()
        Me.frameMessageOptions.SuspendLayout()
        Me.frameRedirectToEmailAddress.SuspendLayout()
        CType(Me.txtRedirectToEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.frameShrinkOptions.SuspendLayout()
        CType(Me.txtOriginalMessageMarker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaximumChunkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimumChunkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSampleText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.frameWhenToSend.SuspendLayout()
        Me.SuspendLayout()
        'vsIndexTab1
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage1)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.vsIndexTab1.Controls.Add(Me.C1DockingTabPage4)
        Me.vsIndexTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vsIndexTab1.Location = New System.Drawing.Point(0, 0)
        Me.vsIndexTab1.Name = "vsIndexTab1"
        Me.vsIndexTab1.SelectedIndex = 3
        Me.vsIndexTab1.Size = New System.Drawing.Size(480, 400)
        Me.vsIndexTab1.TabIndex = 0
        Me.vsIndexTab1.TabsSpacing = 5
        Me.vsIndexTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2007
        Me.vsIndexTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.vsIndexTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        'C1DockingTabPage1
        Me.C1DockingTabPage1.Controls.Add(Me.frameFilterRules)
        Me.C1DockingTabPage1.Controls.Add(Me.frameIncomingFolder)
        Me.C1DockingTabPage1.Controls.Add(Me.Frame2)
        Me.C1DockingTabPage1.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage1.Name = "C1DockingTabPage1"
        Me.C1DockingTabPage1.Size = New System.Drawing.Size(478, 375)
        Me.C1DockingTabPage1.TabIndex = 0
        Me.C1DockingTabPage1.Text = "&General Settings"
        'frameFilterRules
        Me.frameFilterRules.Controls.Add(Me.chkForwardBySubject)
        Me.frameFilterRules.Controls.Add(Me.chkForwardByFromName)
        Me.frameFilterRules.Controls.Add(Me.txtSubject)
        Me.frameFilterRules.Controls.Add(Me.txtFromName)
        Me.frameFilterRules.Controls.Add(Me.txtFromAddress)
        Me.frameFilterRules.Controls.Add(Me.chkForwardByFromAddress)
        Me.frameFilterRules.Controls.Add(Me.txtAttachmentName)
        Me.frameFilterRules.Controls.Add(Me.chkForwardByAttachmentName)
        Me.frameFilterRules.Controls.Add(Me.optFilterRedirectOnly)
        Me.frameFilterRules.Controls.Add(Me.optFilterRedirectAll)
        Me.frameFilterRules.ForeColor = System.Drawing.Color.Black
        Me.frameFilterRules.Location = New System.Drawing.Point(8, 196)
        Me.frameFilterRules.Name = "frameFilterRules"
        Me.frameFilterRules.Size = New System.Drawing.Size(455, 144)
        Me.frameFilterRules.TabIndex = 5
        Me.frameFilterRules.TabStop = False
        Me.frameFilterRules.Text = "Filter Rules"
        'chkForwardBySubject
        Me.chkForwardBySubject.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.chkForwardBySubject.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkForwardBySubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForwardBySubject.ForeColor = System.Drawing.Color.Black
        Me.chkForwardBySubject.Location = New System.Drawing.Point(21, 55)
        Me.chkForwardBySubject.Name = "chkForwardBySubject"
        Me.chkForwardBySubject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkForwardBySubject.Size = New System.Drawing.Size(98, 18)
        Me.chkForwardBySubject.TabIndex = 35
        Me.chkForwardBySubject.Text = "Subject Line"
        Me.chkForwardBySubject.UseVisualStyleBackColor = False
        'chkForwardByFromName
        Me.chkForwardByFromName.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.chkForwardByFromName.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkForwardByFromName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForwardByFromName.ForeColor = System.Drawing.Color.Black
        Me.chkForwardByFromName.Location = New System.Drawing.Point(21, 77)
        Me.chkForwardByFromName.Name = "chkForwardByFromName"
        Me.chkForwardByFromName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkForwardByFromName.Size = New System.Drawing.Size(98, 16)
        Me.chkForwardByFromName.TabIndex = 34
        Me.chkForwardByFromName.Text = "Sender Name"
        Me.chkForwardByFromName.UseVisualStyleBackColor = False
        'txtSubject
        Me.txtSubject.AcceptsReturn = True
        Me.txtSubject.BackColor = System.Drawing.SystemColors.Window
        Me.txtSubject.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSubject.Location = New System.Drawing.Point(136, 54)
        Me.txtSubject.MaxLength = 0
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSubject.Size = New System.Drawing.Size(313, 20)
        Me.txtSubject.TabIndex = 33
        Me.txtSubject.Text = "blah"
        'txtFromName
        Me.txtFromName.AcceptsReturn = True
        Me.txtFromName.BackColor = System.Drawing.SystemColors.Window
        Me.txtFromName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFromName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFromName.Location = New System.Drawing.Point(136, 75)
        Me.txtFromName.MaxLength = 0
        Me.txtFromName.Name = "txtFromName"
        Me.txtFromName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFromName.Size = New System.Drawing.Size(313, 20)
        Me.txtFromName.TabIndex = 32
        Me.txtFromName.Text = "blah"
        'txtFromAddress
        Me.txtFromAddress.AcceptsReturn = True
        Me.txtFromAddress.BackColor = System.Drawing.SystemColors.Window
        Me.txtFromAddress.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFromAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFromAddress.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFromAddress.Location = New System.Drawing.Point(136, 96)
        Me.txtFromAddress.MaxLength = 0
        Me.txtFromAddress.Name = "txtFromAddress"
        Me.txtFromAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFromAddress.Size = New System.Drawing.Size(313, 20)
        Me.txtFromAddress.TabIndex = 31
        Me.txtFromAddress.Text = "blah"
        'chkForwardByFromAddress
        Me.chkForwardByFromAddress.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.chkForwardByFromAddress.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkForwardByFromAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForwardByFromAddress.ForeColor = System.Drawing.Color.Black
        Me.chkForwardByFromAddress.Location = New System.Drawing.Point(21, 98)
        Me.chkForwardByFromAddress.Name = "chkForwardByFromAddress"
        Me.chkForwardByFromAddress.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkForwardByFromAddress.Size = New System.Drawing.Size(117, 16)
        Me.chkForwardByFromAddress.TabIndex = 30
        Me.chkForwardByFromAddress.Text = "Sender Address"
        Me.chkForwardByFromAddress.UseVisualStyleBackColor = False
        'txtAttachmentName
        Me.txtAttachmentName.AcceptsReturn = True
        Me.txtAttachmentName.BackColor = System.Drawing.SystemColors.Window
        Me.txtAttachmentName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAttachmentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttachmentName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAttachmentName.Location = New System.Drawing.Point(136, 117)
        Me.txtAttachmentName.MaxLength = 0
        Me.txtAttachmentName.Name = "txtAttachmentName"
        Me.txtAttachmentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAttachmentName.Size = New System.Drawing.Size(313, 20)
        Me.txtAttachmentName.TabIndex = 29
        Me.txtAttachmentName.Text = "blah"
        'chkForwardByAttachmentName
        Me.chkForwardByAttachmentName.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.chkForwardByAttachmentName.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkForwardByAttachmentName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkForwardByAttachmentName.ForeColor = System.Drawing.Color.Black
        Me.chkForwardByAttachmentName.Location = New System.Drawing.Point(21, 119)
        Me.chkForwardByAttachmentName.Name = "chkForwardByAttachmentName"
        Me.chkForwardByAttachmentName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkForwardByAttachmentName.Size = New System.Drawing.Size(113, 16)
        Me.chkForwardByAttachmentName.TabIndex = 28
        Me.chkForwardByAttachmentName.Text = "Attachment Name"
        Me.chkForwardByAttachmentName.UseVisualStyleBackColor = False
        'optFilterRedirectOnly
        Me.optFilterRedirectOnly.AutoSize = True
        Me.optFilterRedirectOnly.ForeColor = System.Drawing.Color.Black
        Me.optFilterRedirectOnly.Location = New System.Drawing.Point(7, 34)
        Me.optFilterRedirectOnly.Name = "optFilterRedirectOnly"
        Me.optFilterRedirectOnly.Size = New System.Drawing.Size(182, 17)
        Me.optFilterRedirectOnly.TabIndex = 1
        Me.optFilterRedirectOnly.TabStop = True
        Me.optFilterRedirectOnly.Text = "Redirect only those which match:"
        Me.optFilterRedirectOnly.UseVisualStyleBackColor = True
        'optFilterRedirectAll
        Me.optFilterRedirectAll.AutoSize = True
        Me.optFilterRedirectAll.ForeColor = System.Drawing.Color.Black
        Me.optFilterRedirectAll.Location = New System.Drawing.Point(7, 14)
        Me.optFilterRedirectAll.Name = "optFilterRedirectAll"
        Me.optFilterRedirectAll.Size = New System.Drawing.Size(155, 17)
        Me.optFilterRedirectAll.TabIndex = 0
        Me.optFilterRedirectAll.TabStop = True
        Me.optFilterRedirectAll.Text = "Redirect all incoming emails"
        Me.optFilterRedirectAll.UseVisualStyleBackColor = True
        'frameIncomingFolder
        Me.frameIncomingFolder.Controls.Add(Me.cmdChooseMultiFolder)
        Me.frameIncomingFolder.Controls.Add(Me.cmdChooseSingleFolder)
        Me.frameIncomingFolder.Controls.Add(Me.lstFolderName)
        Me.frameIncomingFolder.ForeColor = System.Drawing.Color.Black
        Me.frameIncomingFolder.Location = New System.Drawing.Point(8, 80)
        Me.frameIncomingFolder.Name = "frameIncomingFolder"
        Me.frameIncomingFolder.Size = New System.Drawing.Size(455, 115)
        Me.frameIncomingFolder.TabIndex = 4
        Me.frameIncomingFolder.TabStop = False
        Me.frameIncomingFolder.Text = "Incoming Email Folders To Monitor"
        'cmdChooseMultiFolder
        Me.cmdChooseMultiFolder.Location = New System.Drawing.Point(324, 47)
        Me.cmdChooseMultiFolder.Name = "cmdChooseMultiFolder"
        Me.cmdChooseMultiFolder.Size = New System.Drawing.Size(126, 22)
        Me.cmdChooseMultiFolder.TabIndex = 9
        Me.cmdChooseMultiFolder.Text = "Choose Multi Folder..."
        Me.cmdChooseMultiFolder.UseVisualStyleBackColor = True
        Me.cmdChooseMultiFolder.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'cmdChooseSingleFolder
        Me.cmdChooseSingleFolder.Location = New System.Drawing.Point(324, 19)
        Me.cmdChooseSingleFolder.Name = "cmdChooseSingleFolder"
        Me.cmdChooseSingleFolder.Size = New System.Drawing.Size(126, 22)
        Me.cmdChooseSingleFolder.TabIndex = 8
        Me.cmdChooseSingleFolder.Text = "Choose Folder..."
        Me.cmdChooseSingleFolder.UseVisualStyleBackColor = True
        Me.cmdChooseSingleFolder.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        'lstFolderName
        Me.lstFolderName.AddItemSeparator = ";"c
        Me.lstFolderName.Caption = "Outlook Folders"
        Me.lstFolderName.ColumnHeaders = False
        Me.lstFolderName.DataMode = C1.Win.C1List.DataModeEnum.AddItem
        Me.lstFolderName.DeadAreaBackColor = System.Drawing.SystemColors.ControlDark
        Me.lstFolderName.ExtendRightColumn = True
        Me.lstFolderName.Images.Add(CType(resources.GetObject("lstFolderName.Images"), System.Drawing.Image))
        Me.lstFolderName.Location = New System.Drawing.Point(5, 15)
        Me.lstFolderName.MatchEntryTimeout = CType(2000, Long)
        Me.lstFolderName.Name = "lstFolderName"
        Me.lstFolderName.PreviewInfo.Location = New System.Drawing.Point(0, 0)
        Me.lstFolderName.PreviewInfo.Size = New System.Drawing.Size(0, 0)
        Me.lstFolderName.PreviewInfo.ZoomFactor = 75.0R
        Me.lstFolderName.PrintInfo.PageSettings = CType(resources.GetObject("lstFolderName.PrintInfo.PageSettings"), System.Drawing.Printing.PageSettings)
        Me.lstFolderName.RowDivider.Style = C1.Win.C1List.LineStyleEnum.None
        Me.lstFolderName.RowSubDividerColor = System.Drawing.Color.DarkGray
        Me.lstFolderName.ShowHeaderCheckBox = False
        Me.lstFolderName.Size = New System.Drawing.Size(316, 93)
        Me.lstFolderName.TabIndex = 7
        Me.lstFolderName.Text = "C1List1"
        Me.lstFolderName.VisualStyle = C1.Win.C1List.VisualStyle.Office2007Blue
        Me.lstFolderName.PropBag = resources.GetString("lstFolderName.PropBag")
        'Frame2
        Me.Frame2.Controls.Add(Me.chkButtonsWanted)
        Me.Frame2.Controls.Add(Me.chkOnlySendWhenIdle)
        Me.Frame2.Controls.Add(Me.chkAutomaticModeWanted)
        Me.Frame2.ForeColor = System.Drawing.Color.Black
        Me.Frame2.Location = New System.Drawing.Point(8, 3)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(455, 76)
        Me.Frame2.TabIndex = 3
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Automatic/Manual Settings"
        'chkButtonsWanted
        Me.chkButtonsWanted.AutoSize = True
        Me.chkButtonsWanted.ForeColor = System.Drawing.Color.Black
        Me.chkButtonsWanted.Location = New System.Drawing.Point(12, 53)
        Me.chkButtonsWanted.Name = "chkButtonsWanted"
        Me.chkButtonsWanted.Size = New System.Drawing.Size(259, 17)
        Me.chkButtonsWanted.TabIndex = 2
        Me.chkButtonsWanted.Text = "Enable Email Redirect buttons in Outlook toolbars"
        Me.chkButtonsWanted.UseVisualStyleBackColor = True
        'chkOnlySendWhenIdle
        Me.chkOnlySendWhenIdle.AutoSize = True
        Me.chkOnlySendWhenIdle.ForeColor = System.Drawing.Color.Black
        Me.chkOnlySendWhenIdle.Location = New System.Drawing.Point(30, 35)
        Me.chkOnlySendWhenIdle.Name = "chkOnlySendWhenIdle"
        Me.chkOnlySendWhenIdle.Size = New System.Drawing.Size(311, 17)
        Me.chkOnlySendWhenIdle.TabIndex = 1
        Me.chkOnlySendWhenIdle.Text = "Only send redirected email when I'm away from the computer"
        Me.chkOnlySendWhenIdle.UseVisualStyleBackColor = True
        'chkAutomaticModeWanted
        Me.chkAutomaticModeWanted.AutoSize = True
        Me.chkAutomaticModeWanted.ForeColor = System.Drawing.Color.Black
        Me.chkAutomaticModeWanted.Location = New System.Drawing.Point(12, 17)
        Me.chkAutomaticModeWanted.Name = "chkAutomaticModeWanted"
        Me.chkAutomaticModeWanted.Size = New System.Drawing.Size(375, 17)
        Me.chkAutomaticModeWanted.TabIndex = 0
        Me.chkAutomaticModeWanted.Text = "Enable automatic redirect when email arrives in the folders specified below"
        Me.chkAutomaticModeWanted.UseVisualStyleBackColor = True
        'C1DockingTabPage2
        Me.C1DockingTabPage2.Controls.Add(Me.frameMailSettings)
        Me.C1DockingTabPage2.Controls.Add(Me.frameLanguageOptions)
        Me.C1DockingTabPage2.Controls.Add(Me.frameMessageOptions)
        Me.C1DockingTabPage2.Controls.Add(Me.frameRedirectToEmailAddress)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(478, 375)
        Me.C1DockingTabPage2.TabIndex = 1
        Me.C1DockingTabPage2.Text = "&Message Settings"
        'frameMailSettings
        Me.frameMailSettings.Controls.Add(Me.txtPortNumber)
        Me.frameMailSettings.Controls.Add(Me.lblPortNumber)
        Me.frameMailSettings.Controls.Add(Me.chkUseFromAddressProxy)
        Me.frameMailSettings.Controls.Add(Me.txtSMTPServerName)
        Me.frameMailSettings.Controls.Add(Me.lblSMTPServerName)
        Me.frameMailSettings.Controls.Add(Me.txtPassword)
        Me.frameMailSettings.Controls.Add(Me.lblPassword)
        Me.frameMailSettings.Controls.Add(Me.txtUserName)
        Me.frameMailSettings.Controls.Add(Me.lblUserName)
        Me.frameMailSettings.Location = New System.Drawing.Point(7, 224)
        Me.frameMailSettings.Name = "frameMailSettings"
        Me.frameMailSettings.Size = New System.Drawing.Size(459, 110)
        Me.frameMailSettings.TabIndex = 3
        Me.frameMailSettings.TabStop = False
        Me.frameMailSettings.Text = "Mail Settings"
        'txtPortNumber
        Me.txtPortNumber.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtPortNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPortNumber.Location = New System.Drawing.Point(392, 78)
        Me.txtPortNumber.Name = "txtPortNumber"
        Me.txtPortNumber.Size = New System.Drawing.Size(34, 18)
        Me.txtPortNumber.TabIndex = 8
        Me.txtPortNumber.Tag = Nothing
        Me.txtPortNumber.TextDetached = True
        'lblPortNumber
        Me.lblPortNumber.ForeColor = System.Drawing.Color.Black
        Me.lblPortNumber.Location = New System.Drawing.Point(298, 78)
        Me.lblPortNumber.Name = "lblPortNumber"
        Me.lblPortNumber.Size = New System.Drawing.Size(98, 20)
        Me.lblPortNumber.TabIndex = 7
        Me.lblPortNumber.Text = "Use Port Number:"
        Me.lblPortNumber.UseMnemonic = True
        'chkUseFromAddressProxy
        Me.chkUseFromAddressProxy.AutoSize = True
        Me.chkUseFromAddressProxy.ForeColor = System.Drawing.Color.Black
        Me.chkUseFromAddressProxy.Location = New System.Drawing.Point(300, 52)
        Me.chkUseFromAddressProxy.Name = "chkUseFromAddressProxy"
        Me.chkUseFromAddressProxy.Size = New System.Drawing.Size(141, 17)
        Me.chkUseFromAddressProxy.TabIndex = 6
        Me.chkUseFromAddressProxy.Text = "Use From Address Proxy"
        Me.chkUseFromAddressProxy.UseVisualStyleBackColor = True
        'txtSMTPServerName
        Me.txtSMTPServerName.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtSMTPServerName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSMTPServerName.Location = New System.Drawing.Point(126, 78)
        Me.txtSMTPServerName.Name = "txtSMTPServerName"
        Me.txtSMTPServerName.Size = New System.Drawing.Size(154, 18)
        Me.txtSMTPServerName.TabIndex = 5
        Me.txtSMTPServerName.Tag = Nothing
        Me.txtSMTPServerName.TextDetached = True
        'lblSMTPServerName
        Me.lblSMTPServerName.ForeColor = System.Drawing.Color.Black
        Me.lblSMTPServerName.Location = New System.Drawing.Point(24, 76)
        Me.lblSMTPServerName.Name = "lblSMTPServerName"
        Me.lblSMTPServerName.Size = New System.Drawing.Size(102, 18)
        Me.lblSMTPServerName.TabIndex = 4
        Me.lblSMTPServerName.Text = "SMTP Mail Server:"
        Me.lblSMTPServerName.UseMnemonic = True
        'txtPassword
        Me.txtPassword.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Location = New System.Drawing.Point(96, 52)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(184, 18)
        Me.txtPassword.TabIndex = 3
        Me.txtPassword.Tag = Nothing
        Me.txtPassword.TextDetached = True
        'lblPassword
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(22, 52)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(66, 18)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.UseMnemonic = True
        'txtUserName
        Me.txtUserName.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUserName.Location = New System.Drawing.Point(96, 28)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(184, 18)
        Me.txtUserName.TabIndex = 1
        Me.txtUserName.Tag = Nothing
        Me.txtUserName.TextDetached = True
        'lblUserName
        Me.lblUserName.ForeColor = System.Drawing.Color.Black
        Me.lblUserName.Location = New System.Drawing.Point(22, 28)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(74, 18)
        Me.lblUserName.TabIndex = 0
        Me.lblUserName.Text = "User Name:"
        Me.lblUserName.UseMnemonic = True
        'frameLanguageOptions
        Me.frameLanguageOptions.Controls.Add(Me.optLanguageChinese)
        Me.frameLanguageOptions.Controls.Add(Me.optLanguageJapanese)
        Me.frameLanguageOptions.Controls.Add(Me.optLanguageEnglish)
        Me.frameLanguageOptions.Location = New System.Drawing.Point(7, 169)
        Me.frameLanguageOptions.Name = "frameLanguageOptions"
        Me.frameLanguageOptions.Size = New System.Drawing.Size(459, 54)
        Me.frameLanguageOptions.TabIndex = 2
        Me.frameLanguageOptions.TabStop = False
        Me.frameLanguageOptions.Text = "Language Support Options"
        'optLanguageChinese
        Me.optLanguageChinese.AutoSize = True
        Me.optLanguageChinese.ForeColor = System.Drawing.Color.Black
        Me.optLanguageChinese.Location = New System.Drawing.Point(242, 24)
        Me.optLanguageChinese.Name = "optLanguageChinese"
        Me.optLanguageChinese.Size = New System.Drawing.Size(63, 17)
        Me.optLanguageChinese.TabIndex = 2
        Me.optLanguageChinese.TabStop = True
        Me.optLanguageChinese.Text = "Chinese"
        Me.optLanguageChinese.UseVisualStyleBackColor = True
        'optLanguageJapanese
        Me.optLanguageJapanese.AutoSize = True
        Me.optLanguageJapanese.ForeColor = System.Drawing.Color.Black
        Me.optLanguageJapanese.Location = New System.Drawing.Point(124, 24)
        Me.optLanguageJapanese.Name = "optLanguageJapanese"
        Me.optLanguageJapanese.Size = New System.Drawing.Size(71, 17)
        Me.optLanguageJapanese.TabIndex = 1
        Me.optLanguageJapanese.TabStop = True
        Me.optLanguageJapanese.Text = "Japanese"
        Me.optLanguageJapanese.UseVisualStyleBackColor = True
        'optLanguageEnglish
        Me.optLanguageEnglish.AutoSize = True
        Me.optLanguageEnglish.ForeColor = System.Drawing.Color.Black
        Me.optLanguageEnglish.Location = New System.Drawing.Point(18, 24)
        Me.optLanguageEnglish.Name = "optLanguageEnglish"
        Me.optLanguageEnglish.Size = New System.Drawing.Size(59, 17)
        Me.optLanguageEnglish.TabIndex = 0
        Me.optLanguageEnglish.TabStop = True
        Me.optLanguageEnglish.Text = "English"
        Me.optLanguageEnglish.UseVisualStyleBackColor = True
        'frameMessageOptions
        Me.frameMessageOptions.Controls.Add(Me.chkSendHighPriority)
        Me.frameMessageOptions.Controls.Add(Me.chkIncludeAttachments)
        Me.frameMessageOptions.Controls.Add(Me.chkMarkAsRead)
        Me.frameMessageOptions.Controls.Add(Me.chkPromptForEmailAddresses)
        Me.frameMessageOptions.Location = New System.Drawing.Point(7, 62)
        Me.frameMessageOptions.Name = "frameMessageOptions"
        Me.frameMessageOptions.Size = New System.Drawing.Size(459, 108)
        Me.frameMessageOptions.TabIndex = 1
        Me.frameMessageOptions.TabStop = False
        Me.frameMessageOptions.Text = "Message Options"
        'chkSendHighPriority
        Me.chkSendHighPriority.AutoSize = True
        Me.chkSendHighPriority.ForeColor = System.Drawing.Color.Black
        Me.chkSendHighPriority.Location = New System.Drawing.Point(16, 84)
        Me.chkSendHighPriority.Name = "chkSendHighPriority"
        Me.chkSendHighPriority.Size = New System.Drawing.Size(184, 17)
        Me.chkSendHighPriority.TabIndex = 3
        Me.chkSendHighPriority.Text = "Send all messages as high priority"
        Me.chkSendHighPriority.UseVisualStyleBackColor = True
        'chkIncludeAttachments
        Me.chkIncludeAttachments.AutoSize = True
        Me.chkIncludeAttachments.ForeColor = System.Drawing.Color.Black
        Me.chkIncludeAttachments.Location = New System.Drawing.Point(16, 62)
        Me.chkIncludeAttachments.Name = "chkIncludeAttachments"
        Me.chkIncludeAttachments.Size = New System.Drawing.Size(251, 17)
        Me.chkIncludeAttachments.TabIndex = 2
        Me.chkIncludeAttachments.Text = "Include attachments in the redirected messages"
        Me.chkIncludeAttachments.UseVisualStyleBackColor = True
        'chkMarkAsRead
        Me.chkMarkAsRead.AutoSize = True
        Me.chkMarkAsRead.ForeColor = System.Drawing.Color.Black
        Me.chkMarkAsRead.Location = New System.Drawing.Point(16, 41)
        Me.chkMarkAsRead.Name = "chkMarkAsRead"
        Me.chkMarkAsRead.Size = New System.Drawing.Size(188, 17)
        Me.chkMarkAsRead.TabIndex = 1
        Me.chkMarkAsRead.Text = "Mark redirected messages as read"
        Me.chkMarkAsRead.UseVisualStyleBackColor = True
        'chkPromptForEmailAddresses
        Me.chkPromptForEmailAddresses.AutoSize = True
        Me.chkPromptForEmailAddresses.ForeColor = System.Drawing.Color.Black
        Me.chkPromptForEmailAddresses.Location = New System.Drawing.Point(16, 20)
        Me.chkPromptForEmailAddresses.Name = "chkPromptForEmailAddresses"
        Me.chkPromptForEmailAddresses.Size = New System.Drawing.Size(355, 17)
        Me.chkPromptForEmailAddresses.TabIndex = 0
        Me.chkPromptForEmailAddresses.Text = "Prompt for email addresses each time when clicking the toolbar button"
        Me.chkPromptForEmailAddresses.UseVisualStyleBackColor = True
        'frameRedirectToEmailAddress
        Me.frameRedirectToEmailAddress.Controls.Add(Me.cmdSelectAddress)
        Me.frameRedirectToEmailAddress.Controls.Add(Me.txtRedirectToEmailAddress)
        Me.frameRedirectToEmailAddress.Controls.Add(Me.lblRedirectToEmailAddress)
        Me.frameRedirectToEmailAddress.Location = New System.Drawing.Point(7, 8)
        Me.frameRedirectToEmailAddress.Name = "frameRedirectToEmailAddress"
        Me.frameRedirectToEmailAddress.Size = New System.Drawing.Size(459, 54)
        Me.frameRedirectToEmailAddress.TabIndex = 0
        Me.frameRedirectToEmailAddress.TabStop = False
        Me.frameRedirectToEmailAddress.Text = "Send Redirect To Email Address"
        'cmdSelectAddress
        Me.cmdSelectAddress.Location = New System.Drawing.Point(380, 19)
        Me.cmdSelectAddress.Name = "cmdSelectAddress"
        Me.cmdSelectAddress.Size = New System.Drawing.Size(68, 22)
        Me.cmdSelectAddress.TabIndex = 2
        Me.cmdSelectAddress.Text = "Select..."
        Me.cmdSelectAddress.UseVisualStyleBackColor = True
        'txtRedirectToEmailAddress
        Me.txtRedirectToEmailAddress.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtRedirectToEmailAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRedirectToEmailAddress.Location = New System.Drawing.Point(114, 22)
        Me.txtRedirectToEmailAddress.Name = "txtRedirectToEmailAddress"
        Me.txtRedirectToEmailAddress.Size = New System.Drawing.Size(258, 18)
        Me.txtRedirectToEmailAddress.TabIndex = 1
        Me.txtRedirectToEmailAddress.Tag = Nothing
        Me.txtRedirectToEmailAddress.TextDetached = True
        'lblRedirectToEmailAddress
        Me.lblRedirectToEmailAddress.ForeColor = System.Drawing.Color.Black
        Me.lblRedirectToEmailAddress.Location = New System.Drawing.Point(10, 22)
        Me.lblRedirectToEmailAddress.Name = "lblRedirectToEmailAddress"
        Me.lblRedirectToEmailAddress.Size = New System.Drawing.Size(102, 20)
        Me.lblRedirectToEmailAddress.TabIndex = 0
        Me.lblRedirectToEmailAddress.Text = "To Address(es):"
        Me.lblRedirectToEmailAddress.UseMnemonic = True
        'C1DockingTabPage3
        Me.C1DockingTabPage3.Controls.Add(Me.frameShrinkOptions)
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(478, 375)
        Me.C1DockingTabPage3.TabIndex = 2
        Me.C1DockingTabPage3.Text = "&Shrink Options"
        'frameShrinkOptions
        Me.frameShrinkOptions.Controls.Add(Me.lblMaximumChunkSize)
        Me.frameShrinkOptions.Controls.Add(Me.lblMinimumChunkSize)
        Me.frameShrinkOptions.Controls.Add(Me.txtOriginalMessageMarker)
        Me.frameShrinkOptions.Controls.Add(Me.txtMaximumChunkSize)
        Me.frameShrinkOptions.Controls.Add(Me.txtMinimumChunkSize)
        Me.frameShrinkOptions.Controls.Add(Me.cmdApplyToSampleText)
        Me.frameShrinkOptions.Controls.Add(Me.txtSampleText)
        Me.frameShrinkOptions.Controls.Add(Me.chkMultipleChunksWanted)
        Me.frameShrinkOptions.Controls.Add(Me.chkMaximumChunkSizeWanted)
        Me.frameShrinkOptions.Controls.Add(Me.chkMinimumChunkSizeWanted)
        Me.frameShrinkOptions.Controls.Add(Me.chkTakeOutOriginalMessage)
        Me.frameShrinkOptions.Controls.Add(Me.chkBasicIMTranslationsWanted)
        Me.frameShrinkOptions.Controls.Add(Me.chkTakeOutVowels)
        Me.frameShrinkOptions.Controls.Add(Me.chkTakeOutWhiteSpace)
        Me.frameShrinkOptions.Controls.Add(Me.chkAlwaysSendInPlainText)
        Me.frameShrinkOptions.Controls.Add(Me.Label1)
        Me.frameShrinkOptions.Controls.Add(Me.chkTakeOutBasicWhiteSpace)
        Me.frameShrinkOptions.Location = New System.Drawing.Point(8, 8)
        Me.frameShrinkOptions.Name = "frameShrinkOptions"
        Me.frameShrinkOptions.Size = New System.Drawing.Size(456, 328)
        Me.frameShrinkOptions.TabIndex = 0
        Me.frameShrinkOptions.TabStop = False
        Me.frameShrinkOptions.Text = "Message Text Shrink Options"
        'lblMaximumChunkSize
        Me.lblMaximumChunkSize.ForeColor = System.Drawing.Color.Black
        Me.lblMaximumChunkSize.Location = New System.Drawing.Point(228, 182)
        Me.lblMaximumChunkSize.Name = "lblMaximumChunkSize"
        Me.lblMaximumChunkSize.Size = New System.Drawing.Size(74, 18)
        Me.lblMaximumChunkSize.TabIndex = 16
        Me.lblMaximumChunkSize.Text = "characters"
        Me.lblMaximumChunkSize.UseMnemonic = True
        'lblMinimumChunkSize
        Me.lblMinimumChunkSize.ForeColor = System.Drawing.Color.Black
        Me.lblMinimumChunkSize.Location = New System.Drawing.Point(228, 158)
        Me.lblMinimumChunkSize.Name = "lblMinimumChunkSize"
        Me.lblMinimumChunkSize.Size = New System.Drawing.Size(74, 18)
        Me.lblMinimumChunkSize.TabIndex = 15
        Me.lblMinimumChunkSize.Text = "characters"
        Me.lblMinimumChunkSize.UseMnemonic = True
        'txtOriginalMessageMarker
        Me.txtOriginalMessageMarker.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtOriginalMessageMarker.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOriginalMessageMarker.Location = New System.Drawing.Point(212, 134)
        Me.txtOriginalMessageMarker.Name = "txtOriginalMessageMarker"
        Me.txtOriginalMessageMarker.Size = New System.Drawing.Size(146, 18)
        Me.txtOriginalMessageMarker.TabIndex = 14
        Me.txtOriginalMessageMarker.Tag = Nothing
        Me.txtOriginalMessageMarker.TextDetached = True
        'txtMaximumChunkSize
        Me.txtMaximumChunkSize.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtMaximumChunkSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaximumChunkSize.Location = New System.Drawing.Point(174, 182)
        Me.txtMaximumChunkSize.Name = "txtMaximumChunkSize"
        Me.txtMaximumChunkSize.Size = New System.Drawing.Size(50, 18)
        Me.txtMaximumChunkSize.TabIndex = 13
        Me.txtMaximumChunkSize.Tag = Nothing
        Me.txtMaximumChunkSize.TextDetached = True
        'txtMinimumChunkSize
        Me.txtMinimumChunkSize.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtMinimumChunkSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinimumChunkSize.Location = New System.Drawing.Point(174, 158)
        Me.txtMinimumChunkSize.Name = "txtMinimumChunkSize"
        Me.txtMinimumChunkSize.Size = New System.Drawing.Size(50, 18)
        Me.txtMinimumChunkSize.TabIndex = 12
        Me.txtMinimumChunkSize.Tag = Nothing
        Me.txtMinimumChunkSize.TextDetached = True
        'cmdApplyToSampleText
        Me.cmdApplyToSampleText.Location = New System.Drawing.Point(304, 208)
        Me.cmdApplyToSampleText.Name = "cmdApplyToSampleText"
        Me.cmdApplyToSampleText.Size = New System.Drawing.Size(140, 22)
        Me.cmdApplyToSampleText.TabIndex = 11
        Me.cmdApplyToSampleText.Text = "Apply To Sample Text"
        Me.cmdApplyToSampleText.UseVisualStyleBackColor = True
        'txtSampleText
        Me.txtSampleText.BorderColor = System.Drawing.Color.FromArgb(CType(CType(177, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.txtSampleText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSampleText.Location = New System.Drawing.Point(10, 236)
        Me.txtSampleText.Multiline = True
        Me.txtSampleText.Name = "txtSampleText"
        Me.txtSampleText.Size = New System.Drawing.Size(436, 82)
        Me.txtSampleText.TabIndex = 10
        Me.txtSampleText.Tag = Nothing
        Me.txtSampleText.TextDetached = True
        'chkMultipleChunksWanted
        Me.chkMultipleChunksWanted.AutoSize = True
        Me.chkMultipleChunksWanted.ForeColor = System.Drawing.Color.Black
        Me.chkMultipleChunksWanted.Location = New System.Drawing.Point(54, 208)
        Me.chkMultipleChunksWanted.Name = "chkMultipleChunksWanted"
        Me.chkMultipleChunksWanted.Size = New System.Drawing.Size(222, 17)
        Me.chkMultipleChunksWanted.TabIndex = 9
        Me.chkMultipleChunksWanted.Text = "For large messages, send multiple chunks"
        Me.chkMultipleChunksWanted.UseVisualStyleBackColor = True
        'chkMaximumChunkSizeWanted
        Me.chkMaximumChunkSizeWanted.AutoSize = True
        Me.chkMaximumChunkSizeWanted.ForeColor = System.Drawing.Color.Black
        Me.chkMaximumChunkSizeWanted.Location = New System.Drawing.Point(34, 184)
        Me.chkMaximumChunkSizeWanted.Name = "chkMaximumChunkSizeWanted"
        Me.chkMaximumChunkSizeWanted.Size = New System.Drawing.Size(139, 17)
        Me.chkMaximumChunkSizeWanted.TabIndex = 8
        Me.chkMaximumChunkSizeWanted.Text = "Maximum message size:"
        Me.chkMaximumChunkSizeWanted.UseVisualStyleBackColor = True
        'chkMinimumChunkSizeWanted
        Me.chkMinimumChunkSizeWanted.AutoSize = True
        Me.chkMinimumChunkSizeWanted.ForeColor = System.Drawing.Color.Black
        Me.chkMinimumChunkSizeWanted.Location = New System.Drawing.Point(34, 160)
        Me.chkMinimumChunkSizeWanted.Name = "chkMinimumChunkSizeWanted"
        Me.chkMinimumChunkSizeWanted.Size = New System.Drawing.Size(136, 17)
        Me.chkMinimumChunkSizeWanted.TabIndex = 7
        Me.chkMinimumChunkSizeWanted.Text = "Minimum message size:"
        Me.chkMinimumChunkSizeWanted.UseVisualStyleBackColor = True
        'chkTakeOutOriginalMessage
        Me.chkTakeOutOriginalMessage.AutoSize = True
        Me.chkTakeOutOriginalMessage.ForeColor = System.Drawing.Color.Black
        Me.chkTakeOutOriginalMessage.Location = New System.Drawing.Point(34, 136)
        Me.chkTakeOutOriginalMessage.Name = "chkTakeOutOriginalMessage"
        Me.chkTakeOutOriginalMessage.Size = New System.Drawing.Size(178, 17)
        Me.chkTakeOutOriginalMessage.TabIndex = 6
        Me.chkTakeOutOriginalMessage.Text = "Clip everything below the words:"
        Me.chkTakeOutOriginalMessage.UseVisualStyleBackColor = True
        'chkBasicIMTranslationsWanted
        Me.chkBasicIMTranslationsWanted.AutoSize = True
        Me.chkBasicIMTranslationsWanted.ForeColor = System.Drawing.Color.Black
        Me.chkBasicIMTranslationsWanted.Location = New System.Drawing.Point(34, 112)
        Me.chkBasicIMTranslationsWanted.Name = "chkBasicIMTranslationsWanted"
        Me.chkBasicIMTranslationsWanted.Size = New System.Drawing.Size(251, 17)
        Me.chkBasicIMTranslationsWanted.TabIndex = 5
        Me.chkBasicIMTranslationsWanted.Text = "Substitute common instant message translations"
        Me.chkBasicIMTranslationsWanted.UseVisualStyleBackColor = True
        'chkTakeOutVowels
        Me.chkTakeOutVowels.AutoSize = True
        Me.chkTakeOutVowels.ForeColor = System.Drawing.Color.Black
        Me.chkTakeOutVowels.Location = New System.Drawing.Point(34, 88)
        Me.chkTakeOutVowels.Name = "chkTakeOutVowels"
        Me.chkTakeOutVowels.Size = New System.Drawing.Size(102, 17)
        Me.chkTakeOutVowels.TabIndex = 4
        Me.chkTakeOutVowels.Text = "Remove vowels"
        Me.chkTakeOutVowels.UseVisualStyleBackColor = True
        'chkTakeOutWhiteSpace
        Me.chkTakeOutWhiteSpace.AutoSize = True
        Me.chkTakeOutWhiteSpace.ForeColor = System.Drawing.Color.Black
        Me.chkTakeOutWhiteSpace.Location = New System.Drawing.Point(34, 64)
        Me.chkTakeOutWhiteSpace.Name = "chkTakeOutWhiteSpace"
        Me.chkTakeOutWhiteSpace.Size = New System.Drawing.Size(274, 17)
        Me.chkTakeOutWhiteSpace.TabIndex = 3
        Me.chkTakeOutWhiteSpace.Text = "Remove all spaces and capitalize each word instead"
        Me.chkTakeOutWhiteSpace.UseVisualStyleBackColor = True
        'chkAlwaysSendInPlainText
        Me.chkAlwaysSendInPlainText.AutoSize = True
        Me.chkAlwaysSendInPlainText.Location = New System.Drawing.Point(10, 24)
        Me.chkAlwaysSendInPlainText.Name = "chkAlwaysSendInPlainText"
        Me.chkAlwaysSendInPlainText.Size = New System.Drawing.Size(191, 17)
        Me.chkAlwaysSendInPlainText.TabIndex = 2
        Me.chkAlwaysSendInPlainText.Text = "Always send messages in plain text"
        Me.chkAlwaysSendInPlainText.UseVisualStyleBackColor = True
        Me.chkAlwaysSendInPlainText.Visible = False
        'Label1
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Note: These options apply only to messages that are in plain text format."
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = False
        'chkTakeOutBasicWhiteSpace
        Me.chkTakeOutBasicWhiteSpace.AutoSize = True
        Me.chkTakeOutBasicWhiteSpace.ForeColor = System.Drawing.Color.Black
        Me.chkTakeOutBasicWhiteSpace.Location = New System.Drawing.Point(34, 40)
        Me.chkTakeOutBasicWhiteSpace.Name = "chkTakeOutBasicWhiteSpace"
        Me.chkTakeOutBasicWhiteSpace.Size = New System.Drawing.Size(337, 17)
        Me.chkTakeOutBasicWhiteSpace.TabIndex = 0
        Me.chkTakeOutBasicWhiteSpace.Text = "Remove any extra spaces, carriage return/linefeed pairs, and tabs"
        Me.chkTakeOutBasicWhiteSpace.UseVisualStyleBackColor = True
        'C1DockingTabPage4
        Me.C1DockingTabPage4.Controls.Add(Me.frameWhenToSend)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(1, 24)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(478, 375)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "&When To Send"
        'frameWhenToSend
        Me.frameWhenToSend.Controls.Add(Me.dtNeverSendEndingAt2)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd6)
        Me.frameWhenToSend.Controls.Add(Me.dtNeverSendStartingAt2)
        Me.frameWhenToSend.Controls.Add(Me.dtNeverSendEndingAt1)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd5)
        Me.frameWhenToSend.Controls.Add(Me.dtNeverSendStartingAt1)
        Me.frameWhenToSend.Controls.Add(Me.chkNeverSendBetween2)
        Me.frameWhenToSend.Controls.Add(Me.chkNeverSendBetween1)
        Me.frameWhenToSend.Controls.Add(Me.lblNeverSendInstructions)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendEndingAt4)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd4)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendStartingAt4)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendEndingAt3)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd3)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendStartingAt3)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendEndingAt2)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd2)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendStartingAt2)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendEndingAt1)
        Me.frameWhenToSend.Controls.Add(Me.lblAnd1)
        Me.frameWhenToSend.Controls.Add(Me.dtOnlySendStartingAt1)
        Me.frameWhenToSend.Controls.Add(Me.chkOnlySendBetween4)
        Me.frameWhenToSend.Controls.Add(Me.chkOnlySendBetween3)
        Me.frameWhenToSend.Controls.Add(Me.chkOnlySendBetween2)
        Me.frameWhenToSend.Controls.Add(Me.chkOnlySendBetween1)
        Me.frameWhenToSend.Controls.Add(Me.lblOnlySendInstructions)
        Me.frameWhenToSend.Location = New System.Drawing.Point(8, 8)
        Me.frameWhenToSend.Name = "frameWhenToSend"
        Me.frameWhenToSend.Size = New System.Drawing.Size(456, 328)
        Me.frameWhenToSend.TabIndex = 0
        Me.frameWhenToSend.TabStop = False
        Me.frameWhenToSend.Text = "When To Send Message Options"
        'dtNeverSendEndingAt2
        Me.dtNeverSendEndingAt2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtNeverSendEndingAt2.Location = New System.Drawing.Point(294, 296)
        Me.dtNeverSendEndingAt2.Name = "dtNeverSendEndingAt2"
        Me.dtNeverSendEndingAt2.ShowUpDown = True
        Me.dtNeverSendEndingAt2.Size = New System.Drawing.Size(88, 20)
        Me.dtNeverSendEndingAt2.TabIndex = 25
        'lblAnd6
        Me.lblAnd6.ForeColor = System.Drawing.Color.Black
        Me.lblAnd6.Location = New System.Drawing.Point(262, 296)
        Me.lblAnd6.Name = "lblAnd6"
        Me.lblAnd6.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd6.TabIndex = 24
        Me.lblAnd6.Text = "and"
        Me.lblAnd6.UseMnemonic = True
        'dtNeverSendStartingAt2
        Me.dtNeverSendStartingAt2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtNeverSendStartingAt2.Location = New System.Drawing.Point(166, 296)
        Me.dtNeverSendStartingAt2.Name = "dtNeverSendStartingAt2"
        Me.dtNeverSendStartingAt2.ShowUpDown = True
        Me.dtNeverSendStartingAt2.Size = New System.Drawing.Size(88, 20)
        Me.dtNeverSendStartingAt2.TabIndex = 23
        'dtNeverSendEndingAt1
        Me.dtNeverSendEndingAt1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtNeverSendEndingAt1.Location = New System.Drawing.Point(294, 268)
        Me.dtNeverSendEndingAt1.Name = "dtNeverSendEndingAt1"
        Me.dtNeverSendEndingAt1.ShowUpDown = True
        Me.dtNeverSendEndingAt1.Size = New System.Drawing.Size(88, 20)
        Me.dtNeverSendEndingAt1.TabIndex = 22
        'lblAnd5
        Me.lblAnd5.ForeColor = System.Drawing.Color.Black
        Me.lblAnd5.Location = New System.Drawing.Point(262, 268)
        Me.lblAnd5.Name = "lblAnd5"
        Me.lblAnd5.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd5.TabIndex = 21
        Me.lblAnd5.Text = "and"
        Me.lblAnd5.UseMnemonic = True
        'dtNeverSendStartingAt1
        Me.dtNeverSendStartingAt1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtNeverSendStartingAt1.Location = New System.Drawing.Point(166, 268)
        Me.dtNeverSendStartingAt1.Name = "dtNeverSendStartingAt1"
        Me.dtNeverSendStartingAt1.ShowUpDown = True
        Me.dtNeverSendStartingAt1.Size = New System.Drawing.Size(88, 20)
        Me.dtNeverSendStartingAt1.TabIndex = 20
        'chkNeverSendBetween2
        Me.chkNeverSendBetween2.AutoSize = True
        Me.chkNeverSendBetween2.ForeColor = System.Drawing.Color.Black
        Me.chkNeverSendBetween2.Location = New System.Drawing.Point(41, 298)
        Me.chkNeverSendBetween2.Name = "chkNeverSendBetween2"
        Me.chkNeverSendBetween2.Size = New System.Drawing.Size(125, 17)
        Me.chkNeverSendBetween2.TabIndex = 19
        Me.chkNeverSendBetween2.Text = "Never send between"
        Me.chkNeverSendBetween2.UseVisualStyleBackColor = True
        'chkNeverSendBetween1
        Me.chkNeverSendBetween1.AutoSize = True
        Me.chkNeverSendBetween1.ForeColor = System.Drawing.Color.Black
        Me.chkNeverSendBetween1.Location = New System.Drawing.Point(41, 270)
        Me.chkNeverSendBetween1.Name = "chkNeverSendBetween1"
        Me.chkNeverSendBetween1.Size = New System.Drawing.Size(125, 17)
        Me.chkNeverSendBetween1.TabIndex = 18
        Me.chkNeverSendBetween1.Text = "Never send between"
        Me.chkNeverSendBetween1.UseVisualStyleBackColor = True
        'lblNeverSendInstructions
        Me.lblNeverSendInstructions.ForeColor = System.Drawing.Color.Black
        Me.lblNeverSendInstructions.Location = New System.Drawing.Point(12, 194)
        Me.lblNeverSendInstructions.Name = "lblNeverSendInstructions"
        Me.lblNeverSendInstructions.Size = New System.Drawing.Size(436, 72)
        Me.lblNeverSendInstructions.TabIndex = 17
        Me.lblNeverSendInstructions.Text = resources.GetString("lblNeverSendInstructions.Text")
        Me.lblNeverSendInstructions.UseMnemonic = True
        'dtOnlySendEndingAt4
        Me.dtOnlySendEndingAt4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendEndingAt4.Location = New System.Drawing.Point(288, 170)
        Me.dtOnlySendEndingAt4.Name = "dtOnlySendEndingAt4"
        Me.dtOnlySendEndingAt4.ShowUpDown = True
        Me.dtOnlySendEndingAt4.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendEndingAt4.TabIndex = 16
        'lblAnd4
        Me.lblAnd4.ForeColor = System.Drawing.Color.Black
        Me.lblAnd4.Location = New System.Drawing.Point(256, 170)
        Me.lblAnd4.Name = "lblAnd4"
        Me.lblAnd4.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd4.TabIndex = 15
        Me.lblAnd4.Text = "and"
        Me.lblAnd4.UseMnemonic = True
        'dtOnlySendStartingAt4
        Me.dtOnlySendStartingAt4.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendStartingAt4.Location = New System.Drawing.Point(160, 170)
        Me.dtOnlySendStartingAt4.Name = "dtOnlySendStartingAt4"
        Me.dtOnlySendStartingAt4.ShowUpDown = True
        Me.dtOnlySendStartingAt4.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendStartingAt4.TabIndex = 14
        'dtOnlySendEndingAt3
        Me.dtOnlySendEndingAt3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendEndingAt3.Location = New System.Drawing.Point(288, 142)
        Me.dtOnlySendEndingAt3.Name = "dtOnlySendEndingAt3"
        Me.dtOnlySendEndingAt3.ShowUpDown = True
        Me.dtOnlySendEndingAt3.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendEndingAt3.TabIndex = 13
        'lblAnd3
        Me.lblAnd3.ForeColor = System.Drawing.Color.Black
        Me.lblAnd3.Location = New System.Drawing.Point(256, 142)
        Me.lblAnd3.Name = "lblAnd3"
        Me.lblAnd3.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd3.TabIndex = 12
        Me.lblAnd3.Text = "and"
        Me.lblAnd3.UseMnemonic = True
        'dtOnlySendStartingAt3
        Me.dtOnlySendStartingAt3.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendStartingAt3.Location = New System.Drawing.Point(160, 142)
        Me.dtOnlySendStartingAt3.Name = "dtOnlySendStartingAt3"
        Me.dtOnlySendStartingAt3.ShowUpDown = True
        Me.dtOnlySendStartingAt3.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendStartingAt3.TabIndex = 11
        'dtOnlySendEndingAt2
        Me.dtOnlySendEndingAt2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendEndingAt2.Location = New System.Drawing.Point(288, 114)
        Me.dtOnlySendEndingAt2.Name = "dtOnlySendEndingAt2"
        Me.dtOnlySendEndingAt2.ShowUpDown = True
        Me.dtOnlySendEndingAt2.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendEndingAt2.TabIndex = 10
        'lblAnd2
        Me.lblAnd2.ForeColor = System.Drawing.Color.Black
        Me.lblAnd2.Location = New System.Drawing.Point(256, 114)
        Me.lblAnd2.Name = "lblAnd2"
        Me.lblAnd2.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd2.TabIndex = 9
        Me.lblAnd2.Text = "and"
        Me.lblAnd2.UseMnemonic = True
        'dtOnlySendStartingAt2
        Me.dtOnlySendStartingAt2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendStartingAt2.Location = New System.Drawing.Point(160, 114)
        Me.dtOnlySendStartingAt2.Name = "dtOnlySendStartingAt2"
        Me.dtOnlySendStartingAt2.ShowUpDown = True
        Me.dtOnlySendStartingAt2.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendStartingAt2.TabIndex = 8
        'dtOnlySendEndingAt1
        Me.dtOnlySendEndingAt1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendEndingAt1.Location = New System.Drawing.Point(288, 86)
        Me.dtOnlySendEndingAt1.Name = "dtOnlySendEndingAt1"
        Me.dtOnlySendEndingAt1.ShowUpDown = True
        Me.dtOnlySendEndingAt1.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendEndingAt1.TabIndex = 7
        'lblAnd1
        Me.lblAnd1.ForeColor = System.Drawing.Color.Black
        Me.lblAnd1.Location = New System.Drawing.Point(256, 86)
        Me.lblAnd1.Name = "lblAnd1"
        Me.lblAnd1.Size = New System.Drawing.Size(32, 18)
        Me.lblAnd1.TabIndex = 6
        Me.lblAnd1.Text = "and"
        Me.lblAnd1.UseMnemonic = True
        'dtOnlySendStartingAt1
        Me.dtOnlySendStartingAt1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtOnlySendStartingAt1.Location = New System.Drawing.Point(160, 86)
        Me.dtOnlySendStartingAt1.Name = "dtOnlySendStartingAt1"
        Me.dtOnlySendStartingAt1.ShowUpDown = True
        Me.dtOnlySendStartingAt1.Size = New System.Drawing.Size(88, 20)
        Me.dtOnlySendStartingAt1.TabIndex = 5
        'chkOnlySendBetween4
        Me.chkOnlySendBetween4.AutoSize = True
        Me.chkOnlySendBetween4.ForeColor = System.Drawing.Color.Black
        Me.chkOnlySendBetween4.Location = New System.Drawing.Point(44, 172)
        Me.chkOnlySendBetween4.Name = "chkOnlySendBetween4"
        Me.chkOnlySendBetween4.Size = New System.Drawing.Size(117, 17)
        Me.chkOnlySendBetween4.TabIndex = 4
        Me.chkOnlySendBetween4.Text = "Only send between"
        Me.chkOnlySendBetween4.UseVisualStyleBackColor = True
        'chkOnlySendBetween3
        Me.chkOnlySendBetween3.AutoSize = True
        Me.chkOnlySendBetween3.ForeColor = System.Drawing.Color.Black
        Me.chkOnlySendBetween3.Location = New System.Drawing.Point(44, 144)
        Me.chkOnlySendBetween3.Name = "chkOnlySendBetween3"
        Me.chkOnlySendBetween3.Size = New System.Drawing.Size(117, 17)
        Me.chkOnlySendBetween3.TabIndex = 3
        Me.chkOnlySendBetween3.Text = "Only send between"
        Me.chkOnlySendBetween3.UseVisualStyleBackColor = True
        'chkOnlySendBetween2
        Me.chkOnlySendBetween2.AutoSize = True
        Me.chkOnlySendBetween2.ForeColor = System.Drawing.Color.Black
        Me.chkOnlySendBetween2.Location = New System.Drawing.Point(44, 116)
        Me.chkOnlySendBetween2.Name = "chkOnlySendBetween2"
        Me.chkOnlySendBetween2.Size = New System.Drawing.Size(117, 17)
        Me.chkOnlySendBetween2.TabIndex = 2
        Me.chkOnlySendBetween2.Text = "Only send between"
        Me.chkOnlySendBetween2.UseVisualStyleBackColor = True
        'chkOnlySendBetween1
        Me.chkOnlySendBetween1.AutoSize = True
        Me.chkOnlySendBetween1.ForeColor = System.Drawing.Color.Black
        Me.chkOnlySendBetween1.Location = New System.Drawing.Point(44, 88)
        Me.chkOnlySendBetween1.Name = "chkOnlySendBetween1"
        Me.chkOnlySendBetween1.Size = New System.Drawing.Size(117, 17)
        Me.chkOnlySendBetween1.TabIndex = 1
        Me.chkOnlySendBetween1.Text = "Only send between"
        Me.chkOnlySendBetween1.UseVisualStyleBackColor = True
        'lblOnlySendInstructions
        Me.lblOnlySendInstructions.ForeColor = System.Drawing.Color.Black
        Me.lblOnlySendInstructions.Location = New System.Drawing.Point(14, 23)
        Me.lblOnlySendInstructions.Name = "lblOnlySendInstructions"
        Me.lblOnlySendInstructions.Size = New System.Drawing.Size(430, 57)
        Me.lblOnlySendInstructions.TabIndex = 0
        Me.lblOnlySendInstructions.Text = resources.GetString("lblOnlySendInstructions.Text")
        Me.lblOnlySendInstructions.UseMnemonic = True
        'UC1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.Controls.Add(Me.vsIndexTab1)
        Me.Name = "UC1"
        Me.Size = New System.Drawing.Size(480, 400)
        CType(Me.vsIndexTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.vsIndexTab1.ResumeLayout(False)
        Me.C1DockingTabPage1.ResumeLayout(False)
        Me.frameFilterRules.ResumeLayout(False)
        Me.frameFilterRules.PerformLayout()
        Me.frameIncomingFolder.ResumeLayout(False)
        CType(Me.lstFolderName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.frameMailSettings.ResumeLayout(False)
        Me.frameMailSettings.PerformLayout()
        CType(Me.txtPortNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMTPServerName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUserName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameLanguageOptions.ResumeLayout(False)
        Me.frameLanguageOptions.PerformLayout()
        Me.frameMessageOptions.ResumeLayout(False)
        Me.frameMessageOptions.PerformLayout()
        Me.frameRedirectToEmailAddress.ResumeLayout(False)
        CType(Me.txtRedirectToEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.frameShrinkOptions.ResumeLayout(False)
        Me.frameShrinkOptions.PerformLayout()
        CType(Me.txtOriginalMessageMarker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaximumChunkSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimumChunkSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSampleText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.frameWhenToSend.ResumeLayout(False)
        Me.frameWhenToSend.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

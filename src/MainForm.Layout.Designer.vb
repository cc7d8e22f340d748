Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso _componentContainer IsNot Nothing Then
                _componentContainer.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._componentContainer = New System.ComponentModel.Container()
        Me._imageList = New System.Windows.Forms.ImageList(Me._componentContainer)
        Me._taskImageList = New System.Windows.Forms.ImageList(Me._componentContainer)
        Me._openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me._folderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me._backgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me._batchWorker = New System.ComponentModel.BackgroundWorker()
        Me.GetPrinter = New System.Drawing.Printing.PrintDocument()
        Me.ClockTimer = New System.Windows.Forms.Timer(Me._componentContainer)
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me._componentContainer)
        Me._contextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._openInterfaceMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxTaskMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._ctxHotFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._shutdownMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayIcon = New System.Windows.Forms.NotifyIcon(Me._componentContainer)
        Me.menuStrip = New System.Windows.Forms.MenuStrip()
        Me.filesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addFilesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.delSelMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.delAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.exitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.schedulerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dirWatcherMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.viewShowHidePrintOptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.printerAreaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showSerMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.errorLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showFileAreaMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showSideBarMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.schMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addNewTaskMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.removeTaskMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.setTaskStatusMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.viewTaskFilesMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.showTaskListMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._hotFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._newHotFolder1MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._viewLogMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpTopMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpUrlMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommandToolStrip = New System.Windows.Forms.ToolStrip()
        Me.addFilesButton = New System.Windows.Forms.ToolStripButton()
        Me.addFolderButton = New System.Windows.Forms.ToolStripButton()
        Me.deleteSelectedButton = New System.Windows.Forms.ToolStripButton()
        Me.emptyListButton = New System.Windows.Forms.ToolStripButton()
        Me.viewTasksButton = New System.Windows.Forms.ToolStripButton()
        Me._statusStrip = New System.Windows.Forms.StatusStrip()
        Me._statusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me._schedulePrintLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me._dirWatchLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStripLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me._statusMessageLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me._totalFilesLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GetSplitView = New System.Windows.Forms.SplitContainer()
        Me._mainTable = New System.Windows.Forms.TableLayoutPanel()
        Me.GetDetailLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.fileListView = New System.Windows.Forms.ListView()
        Me.fileNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.fileStatusColumn = New System.Windows.Forms.ColumnHeader()
        Me.filePathColumn = New System.Windows.Forms.ColumnHeader()
        Me.fileTaskColumn = New System.Windows.Forms.ColumnHeader()
        Me.fileProcessingPanel = New System.Windows.Forms.Panel()
        Me.progressStatusLabel = New System.Windows.Forms.Label()
        Me.GetProgressLabel = New System.Windows.Forms.Label()
        Me.GetTransferProgressBar = New System.Windows.Forms.ProgressBar()
        Me.stopButton = New System.Windows.Forms.Button()
        Me.GetItemContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me.GetCopyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.printOptionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.addFilesContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteSelectedMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.selectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.moveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.moveUpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.moveDownMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._optionsPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.GetTabControlSlot1 = New System.Windows.Forms.TabControl()
        Me.closePrintOptionButton = New System.Windows.Forms.Button()
        Me.documentGroupBox14 = New System.Windows.Forms.TabPage()
        Me.GetComboBoxSlot2 = New System.Windows.Forms.ComboBox()
        Me.GetComboBoxSlot3 = New System.Windows.Forms.ComboBox()
        Me.GetComboBoxSlot4 = New System.Windows.Forms.ComboBox()
        Me.GetPictureBoxSlot1 = New System.Windows.Forms.PictureBox()
        Me.docPrintDrawingsCheckBox = New System.Windows.Forms.CheckBox()
        Me.docPrintReverseCheckBox = New System.Windows.Forms.CheckBox()
        Me.docPrintPropCheckBox = New System.Windows.Forms.CheckBox()
        Me.docPrintBackgroundCheckBox = New System.Windows.Forms.CheckBox()
        Me.docAllowA4CheckBox = New System.Windows.Forms.CheckBox()
        Me.docUpdateFieldsCheckBox = New System.Windows.Forms.CheckBox()
        Me.docDraftQualityCheckBox = New System.Windows.Forms.CheckBox()
        Me.docPrintHiddenCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetPanelSlot1 = New System.Windows.Forms.Panel()
        Me.GetTextBoxSlot1 = New System.Windows.Forms.TextBox()
        Me.closeCustomPagesButton = New System.Windows.Forms.Button()
        Me.documentGroupBox8 = New System.Windows.Forms.TabPage()
        Me.GetComboBoxSlot5 = New System.Windows.Forms.ComboBox()
        Me.GetComboBoxSlot6 = New System.Windows.Forms.ComboBox()
        Me.GetComboBoxSlot7 = New System.Windows.Forms.ComboBox()
        Me.GetComboBoxSlot8 = New System.Windows.Forms.ComboBox()
        Me.xlsPageCHCheckBox = New System.Windows.Forms.CheckBox()
        Me.xlsPrintGridCheckBox = New System.Windows.Forms.CheckBox()
        Me.xlsAllowA4CheckBox = New System.Windows.Forms.CheckBox()
        Me.xlsDraftQualityCheckBox = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxSlot13 = New System.Windows.Forms.CheckBox()
        Me.GetCheckBoxSlot14 = New System.Windows.Forms.CheckBox()
        Me.GetPanelSlot2 = New System.Windows.Forms.Panel()
        Me.GetTextBoxSlot2 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxSlot3 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxSlot4 = New System.Windows.Forms.TextBox()
        Me.GetTextBoxSlot5 = New System.Windows.Forms.TextBox()
        Me.closeXlsMarginButton = New System.Windows.Forms.Button()
        Me.documentGroupBox10 = New System.Windows.Forms.TabPage()
        Me.GetComboBoxSlot10 = New System.Windows.Forms.ComboBox()
        Me.GetSelectorCombo = New System.Windows.Forms.ComboBox()
        Me.GetModeCombo = New System.Windows.Forms.ComboBox()
        Me.GetLogoPicture = New System.Windows.Forms.PictureBox()
        Me.GetContentPanel2 = New System.Windows.Forms.Panel()
        Me.pptSlideRangeFromTextBox = New System.Windows.Forms.TextBox()
        Me.GetNameTextBox = New System.Windows.Forms.TextBox()
        Me.closeSlideCSButton = New System.Windows.Forms.Button()
        Me.GetFirstOptionRadio = New System.Windows.Forms.RadioButton()
        Me.optPptPrintNotesPages = New System.Windows.Forms.RadioButton()
        Me.optPptPrintFullPage = New System.Windows.Forms.RadioButton()
        Me.chkPptPrintDate = New System.Windows.Forms.CheckBox()
        Me.GetSecondCheckBox = New System.Windows.Forms.CheckBox()
        Me.chkPptScaleToFit = New System.Windows.Forms.CheckBox()
        Me.GetFourthCheckBox = New System.Windows.Forms.CheckBox()
        Me.label10 = New System.Windows.Forms.TabPage()
        Me.GetEnableCheckBox = New System.Windows.Forms.CheckBox()
        Me.label9 = New System.Windows.Forms.GroupBox()
        Me.GetFilterCombo = New System.Windows.Forms.ComboBox()
        Me.GetSortCombo = New System.Windows.Forms.ComboBox()
        Me.GetDescRadio = New System.Windows.Forms.RadioButton()
        Me.optHtmlSource = New System.Windows.Forms.RadioButton()
        Me.tableLayoutPanel20 = New System.Windows.Forms.TabPage()
        Me.GetTextBoxTwo = New System.Windows.Forms.TextBox()
        Me.browsePDFOFButton = New System.Windows.Forms.Button()
        Me.printLayoutTable = New System.Windows.Forms.TableLayoutPanel()
        Me.label4 = New System.Windows.Forms.Label()
        Me.GetPrinterCombo = New System.Windows.Forms.ComboBox()
        Me.advancePrinterSettingsButton = New System.Windows.Forms.Button()
        Me.printButton = New System.Windows.Forms.Button()
        Me.label13 = New System.Windows.Forms.Label()
        Me.GetPaperCombo = New System.Windows.Forms.ComboBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.GetComboBoxSlot1 = New System.Windows.Forms.ComboBox()
        Me._searchDirPanel = New System.Windows.Forms.Panel()
        Me._searchGroupBox = New System.Windows.Forms.GroupBox()
        Me._allFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._wordFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._excelFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._powerpointFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._publisherFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._pdfFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._imageFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._textFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me._loadOnlyCheckBox = New System.Windows.Forms.CheckBox()
        Me._loadOnlyComboBox = New System.Windows.Forms.ComboBox()
        Me._nativeDirectoryOption = New System.Windows.Forms.RadioButton()
        Me._allDirectoriesOption = New System.Windows.Forms.RadioButton()
        Me._selectedDirPanel = New System.Windows.Forms.Panel()
        Me._pathCaptionLabel = New System.Windows.Forms.Label()
        Me._selectedDirLabel = New System.Windows.Forms.Label()
        Me._loadFilesButton = New System.Windows.Forms.Button()
        Me._changeFolderButton = New System.Windows.Forms.Button()
        Me._cancelSerButton = New System.Windows.Forms.Button()
        Me._errorLogPanel = New System.Windows.Forms.Panel()
        Me._errorTraceRichTextBox = New System.Windows.Forms.RichTextBox()
        Me._errorLogCloseButton = New System.Windows.Forms.Button()
        Me.GetInnerSplitView = New System.Windows.Forms.SplitContainer()
        Me._scheduleMainPanel = New System.Windows.Forms.TableLayoutPanel()
        Me._scheduleInPanel = New System.Windows.Forms.Label()
        Me._panel22 = New System.Windows.Forms.ToolStrip()
        Me._scheduleInTable = New System.Windows.Forms.ToolStripButton()
        Me.deleteTaskButton = New System.Windows.Forms.ToolStripButton()
        Me.viewTaskFilesButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.hideSchedulerButton = New System.Windows.Forms.ToolStripButton()
        Me.panel5 = New System.Windows.Forms.Panel()
        Me.scheduleListPanel = New System.Windows.Forms.Panel()
        Me.GetEntryListView = New System.Windows.Forms.ListView()
        Me._taskNameColumn = New System.Windows.Forms.ColumnHeader()
        Me.statusColumn = New System.Windows.Forms.ColumnHeader()
        Me.timeLeftColumn = New System.Windows.Forms.ColumnHeader()
        Me.triggerColumn = New System.Windows.Forms.ColumnHeader()
        Me.repeatColumn = New System.Windows.Forms.ColumnHeader()
        Me._createDateColumn = New System.Windows.Forms.ColumnHeader()
        Me.FooterPanel = New System.Windows.Forms.Panel()
        Me._confirmCheckBox = New System.Windows.Forms.CheckBox()
        Me.taskFilesButton = New System.Windows.Forms.Button()
        Me.tvTask = New System.Windows.Forms.TreeView()
        Me._taskContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._editScheduleMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deleteTaskMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.deactivateTaskMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.viewTaskFilesContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.scheduleEditPanel = New System.Windows.Forms.Panel()
        Me.GetModeLabel = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.taskNameTextBox = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me._schedulePrinterComboBox = New System.Windows.Forms.ComboBox()
        Me.GetLabelTwo = New System.Windows.Forms.Label()
        Me._scheduleDatePicker = New System.Windows.Forms.DateTimePicker()
        Me.label7 = New System.Windows.Forms.Label()
        Me._scheduleTimePicker = New System.Windows.Forms.DateTimePicker()
        Me._repeatPanel = New System.Windows.Forms.Panel()
        Me.repeatSchListView = New System.Windows.Forms.ListView()
        Me._repeatLabel = New System.Windows.Forms.Label()
        Me._repeatMinsTextBox = New System.Windows.Forms.TextBox()
        Me.schFilesCheckBox = New System.Windows.Forms.CheckBox()
        Me.addSchFilesButton = New System.Windows.Forms.Button()
        Me.schFolderCheckBox = New System.Windows.Forms.CheckBox()
        Me.addSchFolderButton = New System.Windows.Forms.Button()
        Me.label20 = New System.Windows.Forms.Label()
        Me.schFolderTextBox = New System.Windows.Forms.TextBox()
        Me.NavigationTreeView = New System.Windows.Forms.TreeView()
        Me.applyScheduleButton = New System.Windows.Forms.Button()
        Me.cancelScheduleButton = New System.Windows.Forms.Button()
        Me.MainTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.hotFolderToolStrip = New System.Windows.Forms.ToolStrip()
        Me._newHotFolderButton = New System.Windows.Forms.ToolStripButton()
        Me._viewLogButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toggleSchedulerButton = New System.Windows.Forms.ToolStripButton()
        Me.DetailPanel = New System.Windows.Forms.Panel()
        Me.ListPanel = New System.Windows.Forms.Panel()
        Me.WatchListView = New System.Windows.Forms.ListView()
        Me._hotFolderNameColumn = New System.Windows.Forms.ColumnHeader()
        Me._fileTypesColumn = New System.Windows.Forms.ColumnHeader()
        Me._printerColumn = New System.Windows.Forms.ColumnHeader()
        Me._moveToColumn = New System.Windows.Forms.ColumnHeader()
        Me._hotStatusColumn = New System.Windows.Forms.ColumnHeader()
        Me._printInColumn = New System.Windows.Forms.ColumnHeader()
        Me._timeColumn = New System.Windows.Forms.ColumnHeader()
        Me._minuteColumn = New System.Windows.Forms.ColumnHeader()
        Me.TertiaryTableLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.ValueLabel = New System.Windows.Forms.Label()
        Me.InputTextBox = New System.Windows.Forms.TextBox()
        Me.ContextMenu = New System.Windows.Forms.ContextMenuStrip(Me._componentContainer)
        Me._editHotFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._deleteHotFolderMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditPanel = New System.Windows.Forms.Panel()
        Me._label27 = New System.Windows.Forms.Label()
        Me.SourceFolderTextBox = New System.Windows.Forms.TextBox()
        Me._browseButton = New System.Windows.Forms.Button()
        Me._label30 = New System.Windows.Forms.Label()
        Me.FilterTextBox = New System.Windows.Forms.TextBox()
        Me.hotPrinterLabel = New System.Windows.Forms.Label()
        Me.PrinterSelector = New System.Windows.Forms.ComboBox()
        Me.intervalLabel = New System.Windows.Forms.Label()
        Me.IntervalNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.MoveRadioButton = New System.Windows.Forms.RadioButton()
        Me._deleteRadioButton = New System.Windows.Forms.RadioButton()
        Me.TargetFolderLabel = New System.Windows.Forms.Label()
        Me.TargetFolderTextBox = New System.Windows.Forms.TextBox()
        Me.TargetBrowseButton = New System.Windows.Forms.Button()
        Me.EditKeyTextBox = New System.Windows.Forms.TextBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me._hotCancelButton = New System.Windows.Forms.Button()
        Me._contextMenuStrip3.SuspendLayout()
        Me.menuStrip.SuspendLayout()
        Me.CommandToolStrip.SuspendLayout()
        Me._statusStrip.SuspendLayout()
        Me._mainTable.SuspendLayout()
        Me.GetDetailLayout.SuspendLayout()
        Me.fileProcessingPanel.SuspendLayout()
        Me.GetItemContextMenu.SuspendLayout()
        Me._optionsPanel.SuspendLayout()
        Me.GetTabControlSlot1.SuspendLayout()
        Me.documentGroupBox14.SuspendLayout()
        Me.GetPanelSlot1.SuspendLayout()
        Me.documentGroupBox8.SuspendLayout()
        Me.GetPanelSlot2.SuspendLayout()
        Me.documentGroupBox10.SuspendLayout()
        Me.GetContentPanel2.SuspendLayout()
        Me.label10.SuspendLayout()
        Me.label9.SuspendLayout()
        Me.tableLayoutPanel20.SuspendLayout()
        Me.printLayoutTable.SuspendLayout()
        Me._searchDirPanel.SuspendLayout()
        Me._searchGroupBox.SuspendLayout()
        Me._selectedDirPanel.SuspendLayout()
        Me._errorLogPanel.SuspendLayout()
        Me._scheduleMainPanel.SuspendLayout()
        Me._panel22.SuspendLayout()
        Me.panel5.SuspendLayout()
        Me.scheduleListPanel.SuspendLayout()
        Me.FooterPanel.SuspendLayout()
        Me._taskContextMenu.SuspendLayout()
        Me.scheduleEditPanel.SuspendLayout()
        Me._repeatPanel.SuspendLayout()
        Me.MainTableLayout.SuspendLayout()
        Me.hotFolderToolStrip.SuspendLayout()
        Me.DetailPanel.SuspendLayout()
        Me.ListPanel.SuspendLayout()
        Me.TertiaryTableLayout.SuspendLayout()
        Me.ContextMenu.SuspendLayout()
        Me.EditPanel.SuspendLayout()
        Me.GetSplitView.Panel1.SuspendLayout()
        Me.GetSplitView.Panel2.SuspendLayout()
        Me.GetSplitView.SuspendLayout()
        Me.GetInnerSplitView.Panel1.SuspendLayout()
        Me.GetInnerSplitView.Panel2.SuspendLayout()
        Me.GetInnerSplitView.SuspendLayout()
        Me.SuspendLayout()
        '
        '_imageList
        '
        Me._imageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me._imageList.ImageSize = New System.Drawing.Size(16, 16)
        For imageIndex As Integer = 0 To 14
            Me._imageList.Images.Add(New System.Drawing.Bitmap(16, 16))
        Next
        '
        '_taskImageList
        '
        Me._taskImageList.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me._taskImageList.ImageSize = New System.Drawing.Size(16, 16)
        Me._taskImageList.Images.Add(New System.Drawing.Bitmap(16, 16))
        '
        '_openFileDialog
        '
        Me._openFileDialog.Multiselect = True
        '
        '_folderBrowserDialog
        '
        '
        '_backgroundWorker
        '
        '
        '_batchWorker
        '
        '
        'GetPrinter
        '
        '
        'ClockTimer
        '
        Me.ClockTimer.Interval = 1000
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Interval = 1000
        '
        '_contextMenuStrip3
        '
        Me._contextMenuStrip3.Items.Add(Me._openInterfaceMenuItem)
        Me._contextMenuStrip3.Items.Add(Me._ctxTaskMenuItem)
        Me._contextMenuStrip3.Items.Add(Me._ctxHotFolderMenuItem)
        Me._contextMenuStrip3.Items.Add(Me._shutdownMenuItem)
        '
        '_openInterfaceMenuItem
        '
        Me._openInterfaceMenuItem.Text = Global.App.Data.StringTable.GetString0()
        '
        '_ctxTaskMenuItem
        '
        Me._ctxTaskMenuItem.Text = Global.App.Data.StringTable.GetString1()
        Me._ctxTaskMenuItem.Enabled = False
        '
        '_ctxHotFolderMenuItem
        '
        Me._ctxHotFolderMenuItem.Text = Global.App.Data.StringTable.GetString2()
        Me._ctxHotFolderMenuItem.Enabled = False
        '
        '_shutdownMenuItem
        '
        Me._shutdownMenuItem.Text = Global.App.Data.StringTable.GetString3()
        '
        'TrayIcon
        '
        Me.TrayIcon.ContextMenuStrip = Me._contextMenuStrip3
        Me.TrayIcon.Icon = System.Drawing.SystemIcons.Application
        Me.TrayIcon.Text = Global.App.Data.StringTable.GetString4()
        Me.TrayIcon.Visible = False
        '
        'menuStrip
        '
        Me.menuStrip.Items.Add(Me.filesMenuItem)
        Me.menuStrip.Items.Add(Me.toolStripMenuItem2)
        Me.menuStrip.Items.Add(Me.schMenuItem)
        Me.menuStrip.Items.Add(Me._hotFolderMenuItem)
        Me.menuStrip.Items.Add(Me.helpTopMenuItem)
        '
        'filesMenuItem
        '
        Me.filesMenuItem.Text = Global.App.Data.StringTable.GetString6()
        Me.filesMenuItem.DropDownItems.Add(Me.addFilesMenuItem)
        Me.filesMenuItem.DropDownItems.Add(Me.addFolderMenuItem)
        Me.filesMenuItem.DropDownItems.Add(Me.delSelMenuItem)
        Me.filesMenuItem.DropDownItems.Add(Me.delAllMenuItem)
        Me.filesMenuItem.DropDownItems.Add(Me.exitMenuItem)
        '
        'addFilesMenuItem
        '
        Me.addFilesMenuItem.Text = Global.App.Data.StringTable.GetString7()
        '
        'addFolderMenuItem
        '
        Me.addFolderMenuItem.Text = Global.App.Data.StringTable.GetString8()
        '
        'delSelMenuItem
        '
        Me.delSelMenuItem.Text = Global.App.Data.StringTable.GetString9()
        '
        'delAllMenuItem
        '
        Me.delAllMenuItem.Text = Global.App.Data.StringTable.GetString10()
        '
        'exitMenuItem
        '
        Me.exitMenuItem.Text = Global.App.Data.StringTable.GetString11()
        '
        'toolStripMenuItem2
        '
        Me.toolStripMenuItem2.Text = Global.App.Data.StringTable.GetString12()
        Me.toolStripMenuItem2.DropDownItems.Add(Me.schedulerMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.dirWatcherMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.viewShowHidePrintOptionMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.printerAreaMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.showSerMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.errorLogMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.showFileAreaMenuItem)
        Me.toolStripMenuItem2.DropDownItems.Add(Me.showSideBarMenuItem)
        '
        'schedulerMenuItem
        '
        Me.schedulerMenuItem.Text = Global.App.Data.StringTable.GetString13()
        Me.schedulerMenuItem.CheckOnClick = True
        Me.schedulerMenuItem.Checked = True
        '
        'dirWatcherMenuItem
        '
        Me.dirWatcherMenuItem.Text = Global.App.Data.StringTable.GetString16()
        Me.dirWatcherMenuItem.CheckOnClick = True
        Me.dirWatcherMenuItem.Checked = True
        '
        'viewShowHidePrintOptionMenuItem
        '
        Me.viewShowHidePrintOptionMenuItem.Text = Global.App.Data.StringTable.GetString17()
        Me.viewShowHidePrintOptionMenuItem.Checked = True
        '
        'printerAreaMenuItem
        '
        Me.printerAreaMenuItem.Text = Global.App.Data.StringTable.GetString18()
        '
        'showSerMenuItem
        '
        Me.showSerMenuItem.Text = Global.App.Data.StringTable.GetString20()
        Me.showSerMenuItem.CheckOnClick = True
        '
        'errorLogMenuItem
        '
        Me.errorLogMenuItem.Text = Global.App.Data.StringTable.GetString21()
        '
        'showFileAreaMenuItem
        '
        Me.showFileAreaMenuItem.Text = Global.App.Data.StringTable.GetString22()
        '
        'showSideBarMenuItem
        '
        Me.showSideBarMenuItem.Text = Global.App.Data.StringTable.GetString23()
        '
        'schMenuItem
        '
        Me.schMenuItem.Text = Global.App.Data.StringTable.GetString24()
        Me.schMenuItem.DropDownItems.Add(Me.addNewTaskMenuItem)
        Me.schMenuItem.DropDownItems.Add(Me.removeTaskMenuItem)
        Me.schMenuItem.DropDownItems.Add(Me.setTaskStatusMenuItem)
        Me.schMenuItem.DropDownItems.Add(Me.viewTaskFilesMenuItem)
        Me.schMenuItem.DropDownItems.Add(Me.showTaskListMenuItem)
        '
        'addNewTaskMenuItem
        '
        Me.addNewTaskMenuItem.Text = Global.App.Data.StringTable.GetString25()
        '
        'removeTaskMenuItem
        '
        Me.removeTaskMenuItem.Text = Global.App.Data.StringTable.GetString26()
        Me.removeTaskMenuItem.Enabled = False
        '
        'setTaskStatusMenuItem
        '
        Me.setTaskStatusMenuItem.Text = Global.App.Data.StringTable.GetString27()
        Me.setTaskStatusMenuItem.Enabled = False
        '
        'viewTaskFilesMenuItem
        '
        Me.viewTaskFilesMenuItem.Text = Global.App.Data.StringTable.GetString28()
        '
        'showTaskListMenuItem
        '
        Me.showTaskListMenuItem.Text = Global.App.Data.StringTable.GetString29()
        '
        '_hotFolderMenuItem
        '
        Me._hotFolderMenuItem.Text = Global.App.Data.StringTable.GetString30()
        Me._hotFolderMenuItem.DropDownItems.Add(Me._newHotFolder1MenuItem)
        Me._hotFolderMenuItem.DropDownItems.Add(Me.OptionsMenuItem)
        Me._hotFolderMenuItem.DropDownItems.Add(Me.ToolsMenuItem)
        Me._hotFolderMenuItem.DropDownItems.Add(Me._viewLogMenuItem)
        '
        '_newHotFolder1MenuItem
        '
        Me._newHotFolder1MenuItem.Text = Global.App.Data.StringTable.GetString31()
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Text = Global.App.Data.StringTable.GetString32()
        Me.OptionsMenuItem.Enabled = False
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.Text = Global.App.Data.StringTable.GetString33()
        Me.ToolsMenuItem.Enabled = False
        '
        '_viewLogMenuItem
        '
        Me._viewLogMenuItem.Text = Global.App.Data.StringTable.GetString34()
        '
        'helpTopMenuItem
        '
        Me.helpTopMenuItem.Text = Global.App.Data.StringTable.GetString35()
        Me.helpTopMenuItem.DropDownItems.Add(Me.helpUrlMenuItem)
        '
        'helpUrlMenuItem
        '
        Me.helpUrlMenuItem.Text = Global.App.Data.StringTable.GetString36()
        '
        'CommandToolStrip
        '
        Me.CommandToolStrip.Items.Add(Me.addFilesButton)
        Me.CommandToolStrip.Items.Add(Me.addFolderButton)
        Me.CommandToolStrip.Items.Add(Me.deleteSelectedButton)
        Me.CommandToolStrip.Items.Add(Me.emptyListButton)
        Me.CommandToolStrip.Items.Add(Me.viewTasksButton)
        '
        'addFilesButton
        '
        Me.addFilesButton.Text = Global.App.Data.StringTable.GetString37()
        '
        'addFolderButton
        '
        Me.addFolderButton.Text = Global.App.Data.StringTable.GetString38()
        '
        'deleteSelectedButton
        '
        Me.deleteSelectedButton.Text = Global.App.Data.StringTable.GetString40()
        '
        'emptyListButton
        '
        Me.emptyListButton.Text = Global.App.Data.StringTable.GetString41()
        '
        'viewTasksButton
        '
        Me.viewTasksButton.Text = Global.App.Data.StringTable.GetString42()
        '
        '_statusStrip
        '
        Me._statusStrip.Items.Add(Me._statusLabel)
        Me._statusStrip.Items.Add(Me._schedulePrintLabel)
        Me._statusStrip.Items.Add(Me._dirWatchLabel)
        Me._statusStrip.Items.Add(Me.StatusStripLabel)
        Me._statusStrip.Items.Add(Me._statusMessageLabel)
        Me._statusStrip.Items.Add(Me._totalFilesLabel)
        '
        '_statusLabel
        '
        Me._statusLabel.Text = Global.App.Data.StringTable.GetString43()
        '
        '_schedulePrintLabel
        '
        Me._schedulePrintLabel.Text = Global.App.Data.StringTable.GetString44()
        '
        '_dirWatchLabel
        '
        Me._dirWatchLabel.Text = Global.App.Data.StringTable.GetString45()
        '
        'StatusStripLabel
        '
        Me.StatusStripLabel.Text = Global.App.Data.StringTable.GetString46()
        '
        '_statusMessageLabel
        '
        Me._statusMessageLabel.Text = Global.App.Data.StringTable.GetString47()
        '
        '_totalFilesLabel
        '
        Me._totalFilesLabel.Text = Global.App.Data.StringTable.GetString48()
        '
        'GetSplitView
        '
        Me.GetSplitView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetSplitView.Size = New System.Drawing.Size(1000, 626)
        Me.GetSplitView.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.GetSplitView.SplitterDistance = 620
        '
        '_mainTable
        '
        Me._mainTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me._mainTable.ColumnCount = 1
        Me._mainTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._mainTable.RowCount = 4
        Me._mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me._mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 169.0!))
        Me._mainTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me._mainTable.Controls.Add(Me.GetDetailLayout, 0, 0)
        Me._mainTable.SetRowSpan(Me.GetDetailLayout, 2)
        Me._mainTable.Controls.Add(Me._optionsPanel, 0, 2)
        Me._mainTable.Controls.Add(Me.printLayoutTable, 0, 3)
        '
        'GetDetailLayout
        '
        Me.GetDetailLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetDetailLayout.ColumnCount = 1
        Me.GetDetailLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.GetDetailLayout.RowCount = 4
        Me.GetDetailLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.GetDetailLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.GetDetailLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.GetDetailLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 0.0!))
        Me.GetDetailLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDetailLayout.Controls.Add(Me.fileListView, 0, 0)
        Me.GetDetailLayout.SetRowSpan(Me.fileListView, 3)
        Me.GetDetailLayout.Controls.Add(Me.fileProcessingPanel, 0, 3)
        '
        'fileListView
        '
        Me.fileListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fileListView.View = System.Windows.Forms.View.Details
        Me.fileListView.FullRowSelect = True
        Me.fileListView.HideSelection = False
        Me.fileListView.AllowDrop = True
        Me.fileListView.SmallImageList = Me._imageList
        Me.fileListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.fileNameColumn, Me.fileStatusColumn, Me.filePathColumn, Me.fileTaskColumn})
        '
        'fileNameColumn
        '
        Me.fileNameColumn.Text = Global.App.Data.StringTable.GetString49()
        Me.fileNameColumn.Width = 175
        '
        'fileStatusColumn
        '
        Me.fileStatusColumn.Text = Global.App.Data.StringTable.GetString50()
        Me.fileStatusColumn.Width = 120
        '
        'filePathColumn
        '
        Me.filePathColumn.Text = Global.App.Data.StringTable.GetString51()
        Me.filePathColumn.Width = 260
        '
        'fileTaskColumn
        '
        Me.fileTaskColumn.Text = Global.App.Data.StringTable.GetString52()
        Me.fileTaskColumn.Width = 120
        '
        'fileProcessingPanel
        '
        Me.fileProcessingPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fileProcessingPanel.Visible = False
        Me.fileProcessingPanel.Controls.Add(Me.progressStatusLabel)
        Me.fileProcessingPanel.Controls.Add(Me.GetProgressLabel)
        Me.fileProcessingPanel.Controls.Add(Me.GetTransferProgressBar)
        Me.fileProcessingPanel.Controls.Add(Me.stopButton)
        '
        'progressStatusLabel
        '
        Me.progressStatusLabel.AutoSize = True
        Me.progressStatusLabel.Location = New System.Drawing.Point(8, 8)
        Me.progressStatusLabel.Text = Global.App.Data.StringTable.GetString53()
        '
        'GetProgressLabel
        '
        Me.GetProgressLabel.AutoSize = True
        Me.GetProgressLabel.Location = New System.Drawing.Point(8, 32)
        '
        'GetTransferProgressBar
        '
        Me.GetTransferProgressBar.Location = New System.Drawing.Point(8, 56)
        Me.GetTransferProgressBar.Size = New System.Drawing.Size(300, 18)
        '
        'stopButton
        '
        Me.stopButton.Location = New System.Drawing.Point(8, 84)
        Me.stopButton.Size = New System.Drawing.Size(90, 26)
        Me.stopButton.Text = Global.App.Data.StringTable.GetString54()
        '
        'GetItemContextMenu
        '
        Me.GetItemContextMenu.Items.Add(Me.GetCopyMenuItem)
        Me.GetItemContextMenu.Items.Add(Me.printOptionMenuItem)
        Me.GetItemContextMenu.Items.Add(Me.addFilesContextMenuItem)
        Me.GetItemContextMenu.Items.Add(Me.deleteSelectedMenuItem)
        Me.GetItemContextMenu.Items.Add(Me.selectAllMenuItem)
        Me.GetItemContextMenu.Items.Add(Me.moveMenuItem)
        '
        'GetCopyMenuItem
        '
        Me.GetCopyMenuItem.Text = Global.App.Data.StringTable.GetString55()
        '
        'printOptionMenuItem
        '
        Me.printOptionMenuItem.Text = Global.App.Data.StringTable.GetString56()
        '
        'addFilesContextMenuItem
        '
        Me.addFilesContextMenuItem.Text = Global.App.Data.StringTable.GetString57()
        '
        'deleteSelectedMenuItem
        '
        Me.deleteSelectedMenuItem.Text = Global.App.Data.StringTable.GetString58()
        '
        'selectAllMenuItem
        '
        Me.selectAllMenuItem.Text = Global.App.Data.StringTable.GetString59()
        '
        'moveMenuItem
        '
        Me.moveMenuItem.Text = Global.App.Data.StringTable.GetString60()
        Me.moveMenuItem.DropDownItems.Add(Me.moveUpMenuItem)
        Me.moveMenuItem.DropDownItems.Add(Me.moveDownMenuItem)
        '
        'moveUpMenuItem
        '
        Me.moveUpMenuItem.Text = Global.App.Data.StringTable.GetString61()
        '
        'moveDownMenuItem
        '
        Me.moveDownMenuItem.Text = Global.App.Data.StringTable.GetString62()
        '
        '_optionsPanel
        '
        Me._optionsPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._optionsPanel.ColumnCount = 2
        Me._optionsPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._optionsPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me._optionsPanel.RowCount = 1
        Me._optionsPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._optionsPanel.Margin = New System.Windows.Forms.Padding(0)
        Me._optionsPanel.Controls.Add(Me.GetTabControlSlot1, 0, 0)
        Me._optionsPanel.Controls.Add(Me.closePrintOptionButton, 1, 0)
        '
        'GetTabControlSlot1
        '
        Me.GetTabControlSlot1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetTabControlSlot1.Controls.Add(Me.documentGroupBox14)
        Me.GetTabControlSlot1.Controls.Add(Me.documentGroupBox8)
        Me.GetTabControlSlot1.Controls.Add(Me.documentGroupBox10)
        Me.GetTabControlSlot1.Controls.Add(Me.label10)
        Me.GetTabControlSlot1.Controls.Add(Me.tableLayoutPanel20)
        '
        'closePrintOptionButton
        '
        Me.closePrintOptionButton.Dock = System.Windows.Forms.DockStyle.Top
        Me.closePrintOptionButton.Size = New System.Drawing.Size(24, 24)
        Me.closePrintOptionButton.Text = Global.App.Data.StringTable.GetString63()
        '
        'documentGroupBox14
        '
        Me.documentGroupBox14.Text = Global.App.Data.StringTable.GetString64()
        Me.documentGroupBox14.Controls.Add(Me.GetComboBoxSlot2)
        Me.documentGroupBox14.Controls.Add(Me.GetComboBoxSlot3)
        Me.documentGroupBox14.Controls.Add(Me.GetComboBoxSlot4)
        Me.documentGroupBox14.Controls.Add(Me.GetPictureBoxSlot1)
        Me.documentGroupBox14.Controls.Add(Me.docPrintDrawingsCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docPrintReverseCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docPrintPropCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docPrintBackgroundCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docAllowA4CheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docUpdateFieldsCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docDraftQualityCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.docPrintHiddenCheckBox)
        Me.documentGroupBox14.Controls.Add(Me.GetPanelSlot1)
        '
        'GetComboBoxSlot2
        '
        Me.GetComboBoxSlot2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot2.Location = New System.Drawing.Point(8, 8)
        Me.GetComboBoxSlot2.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot2.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString65(), Global.App.Data.StringTable.GetString66(), Global.App.Data.StringTable.GetString67(), Global.App.Data.StringTable.GetString68()})
        '
        'GetComboBoxSlot3
        '
        Me.GetComboBoxSlot3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot3.Location = New System.Drawing.Point(8, 36)
        Me.GetComboBoxSlot3.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot3.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString69(), Global.App.Data.StringTable.GetString70()})
        '
        'GetComboBoxSlot4
        '
        Me.GetComboBoxSlot4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot4.Location = New System.Drawing.Point(8, 64)
        Me.GetComboBoxSlot4.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot4.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString71(), Global.App.Data.StringTable.GetString72(), Global.App.Data.StringTable.GetString73(), Global.App.Data.StringTable.GetString74(), Global.App.Data.StringTable.GetString75(), Global.App.Data.StringTable.GetString76()})
        '
        'GetPictureBoxSlot1
        '
        Me.GetPictureBoxSlot1.Location = New System.Drawing.Point(166, 8)
        Me.GetPictureBoxSlot1.Size = New System.Drawing.Size(64, 80)
        Me.GetPictureBoxSlot1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'docPrintDrawingsCheckBox
        '
        Me.docPrintDrawingsCheckBox.AutoSize = True
        Me.docPrintDrawingsCheckBox.Location = New System.Drawing.Point(240, 8)
        Me.docPrintDrawingsCheckBox.Text = Global.App.Data.StringTable.GetString77()
        '
        'docPrintReverseCheckBox
        '
        Me.docPrintReverseCheckBox.AutoSize = True
        Me.docPrintReverseCheckBox.Location = New System.Drawing.Point(240, 32)
        Me.docPrintReverseCheckBox.Text = Global.App.Data.StringTable.GetString78()
        '
        'docPrintPropCheckBox
        '
        Me.docPrintPropCheckBox.AutoSize = True
        Me.docPrintPropCheckBox.Location = New System.Drawing.Point(240, 56)
        Me.docPrintPropCheckBox.Text = Global.App.Data.StringTable.GetString79()
        '
        'docPrintBackgroundCheckBox
        '
        Me.docPrintBackgroundCheckBox.AutoSize = True
        Me.docPrintBackgroundCheckBox.Location = New System.Drawing.Point(240, 80)
        Me.docPrintBackgroundCheckBox.Text = Global.App.Data.StringTable.GetString81()
        Me.docPrintBackgroundCheckBox.Checked = True
        '
        'docAllowA4CheckBox
        '
        Me.docAllowA4CheckBox.AutoSize = True
        Me.docAllowA4CheckBox.Location = New System.Drawing.Point(440, 8)
        Me.docAllowA4CheckBox.Text = Global.App.Data.StringTable.GetString82()
        '
        'docUpdateFieldsCheckBox
        '
        Me.docUpdateFieldsCheckBox.AutoSize = True
        Me.docUpdateFieldsCheckBox.Location = New System.Drawing.Point(440, 32)
        Me.docUpdateFieldsCheckBox.Text = Global.App.Data.StringTable.GetString83()
        Me.docUpdateFieldsCheckBox.Checked = True
        '
        'docDraftQualityCheckBox
        '
        Me.docDraftQualityCheckBox.AutoSize = True
        Me.docDraftQualityCheckBox.Location = New System.Drawing.Point(440, 56)
        Me.docDraftQualityCheckBox.Text = Global.App.Data.StringTable.GetString84()
        '
        'docPrintHiddenCheckBox
        '
        Me.docPrintHiddenCheckBox.AutoSize = True
        Me.docPrintHiddenCheckBox.Location = New System.Drawing.Point(440, 80)
        Me.docPrintHiddenCheckBox.Text = Global.App.Data.StringTable.GetString85()
        '
        'GetPanelSlot1
        '
        Me.GetPanelSlot1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPanelSlot1.Location = New System.Drawing.Point(8, 92)
        Me.GetPanelSlot1.Size = New System.Drawing.Size(226, 40)
        Me.GetPanelSlot1.Visible = False
        Me.GetPanelSlot1.Controls.Add(Me.GetTextBoxSlot1)
        Me.GetPanelSlot1.Controls.Add(Me.closeCustomPagesButton)
        '
        'GetTextBoxSlot1
        '
        Me.GetTextBoxSlot1.Location = New System.Drawing.Point(4, 8)
        Me.GetTextBoxSlot1.Size = New System.Drawing.Size(180, 20)
        '
        'closeCustomPagesButton
        '
        Me.closeCustomPagesButton.Location = New System.Drawing.Point(190, 6)
        Me.closeCustomPagesButton.Size = New System.Drawing.Size(28, 24)
        Me.closeCustomPagesButton.Text = Global.App.Data.StringTable.GetString86()
        '
        'documentGroupBox8
        '
        Me.documentGroupBox8.Text = Global.App.Data.StringTable.GetString87()
        Me.documentGroupBox8.Controls.Add(Me.GetComboBoxSlot5)
        Me.documentGroupBox8.Controls.Add(Me.GetComboBoxSlot6)
        Me.documentGroupBox8.Controls.Add(Me.GetComboBoxSlot7)
        Me.documentGroupBox8.Controls.Add(Me.GetComboBoxSlot8)
        Me.documentGroupBox8.Controls.Add(Me.xlsPageCHCheckBox)
        Me.documentGroupBox8.Controls.Add(Me.xlsPrintGridCheckBox)
        Me.documentGroupBox8.Controls.Add(Me.xlsAllowA4CheckBox)
        Me.documentGroupBox8.Controls.Add(Me.xlsDraftQualityCheckBox)
        Me.documentGroupBox8.Controls.Add(Me.GetCheckBoxSlot13)
        Me.documentGroupBox8.Controls.Add(Me.GetCheckBoxSlot14)
        Me.documentGroupBox8.Controls.Add(Me.GetPanelSlot2)
        '
        'GetComboBoxSlot5
        '
        Me.GetComboBoxSlot5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot5.Location = New System.Drawing.Point(8, 8)
        Me.GetComboBoxSlot5.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot5.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString88(), Global.App.Data.StringTable.GetString89()})
        '
        'GetComboBoxSlot6
        '
        Me.GetComboBoxSlot6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot6.Location = New System.Drawing.Point(8, 36)
        Me.GetComboBoxSlot6.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot6.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString90(), Global.App.Data.StringTable.GetString91(), Global.App.Data.StringTable.GetString92(), Global.App.Data.StringTable.GetString93()})
        '
        'GetComboBoxSlot7
        '
        Me.GetComboBoxSlot7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot7.Location = New System.Drawing.Point(8, 64)
        Me.GetComboBoxSlot7.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot7.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString94(), Global.App.Data.StringTable.GetString95(), Global.App.Data.StringTable.GetString96(), Global.App.Data.StringTable.GetString97()})
        '
        'GetComboBoxSlot8
        '
        Me.GetComboBoxSlot8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot8.Location = New System.Drawing.Point(8, 92)
        Me.GetComboBoxSlot8.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot8.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString98(), Global.App.Data.StringTable.GetString99()})
        '
        'xlsPageCHCheckBox
        '
        Me.xlsPageCHCheckBox.AutoSize = True
        Me.xlsPageCHCheckBox.Location = New System.Drawing.Point(400, 8)
        Me.xlsPageCHCheckBox.Text = Global.App.Data.StringTable.GetString100()
        '
        'xlsPrintGridCheckBox
        '
        Me.xlsPrintGridCheckBox.AutoSize = True
        Me.xlsPrintGridCheckBox.Location = New System.Drawing.Point(400, 32)
        Me.xlsPrintGridCheckBox.Text = Global.App.Data.StringTable.GetString101()
        '
        'xlsAllowA4CheckBox
        '
        Me.xlsAllowA4CheckBox.AutoSize = True
        Me.xlsAllowA4CheckBox.Location = New System.Drawing.Point(400, 56)
        Me.xlsAllowA4CheckBox.Text = Global.App.Data.StringTable.GetString102()
        '
        'xlsDraftQualityCheckBox
        '
        Me.xlsDraftQualityCheckBox.AutoSize = True
        Me.xlsDraftQualityCheckBox.Location = New System.Drawing.Point(600, 8)
        Me.xlsDraftQualityCheckBox.Text = Global.App.Data.StringTable.GetString103()
        '
        'GetCheckBoxSlot13
        '
        Me.GetCheckBoxSlot13.AutoSize = True
        Me.GetCheckBoxSlot13.Location = New System.Drawing.Point(600, 32)
        Me.GetCheckBoxSlot13.Text = Global.App.Data.StringTable.GetString105()
        Me.GetCheckBoxSlot13.Checked = True
        '
        'GetCheckBoxSlot14
        '
        Me.GetCheckBoxSlot14.AutoSize = True
        Me.GetCheckBoxSlot14.Location = New System.Drawing.Point(600, 56)
        Me.GetCheckBoxSlot14.Text = Global.App.Data.StringTable.GetString106()
        '
        'GetPanelSlot2
        '
        Me.GetPanelSlot2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetPanelSlot2.Location = New System.Drawing.Point(166, 8)
        Me.GetPanelSlot2.Size = New System.Drawing.Size(226, 110)
        Me.GetPanelSlot2.Visible = False
        Me.GetPanelSlot2.Controls.Add(Me.GetTextBoxSlot2)
        Me.GetPanelSlot2.Controls.Add(Me.GetTextBoxSlot3)
        Me.GetPanelSlot2.Controls.Add(Me.GetTextBoxSlot4)
        Me.GetPanelSlot2.Controls.Add(Me.GetTextBoxSlot5)
        Me.GetPanelSlot2.Controls.Add(Me.closeXlsMarginButton)
        '
        'GetTextBoxSlot2
        '
        Me.GetTextBoxSlot2.Location = New System.Drawing.Point(4, 8)
        Me.GetTextBoxSlot2.Size = New System.Drawing.Size(90, 20)
        '
        'GetTextBoxSlot3
        '
        Me.GetTextBoxSlot3.Location = New System.Drawing.Point(104, 8)
        Me.GetTextBoxSlot3.Size = New System.Drawing.Size(90, 20)
        '
        'GetTextBoxSlot4
        '
        Me.GetTextBoxSlot4.Location = New System.Drawing.Point(4, 36)
        Me.GetTextBoxSlot4.Size = New System.Drawing.Size(90, 20)
        '
        'GetTextBoxSlot5
        '
        Me.GetTextBoxSlot5.Location = New System.Drawing.Point(104, 36)
        Me.GetTextBoxSlot5.Size = New System.Drawing.Size(90, 20)
        '
        'closeXlsMarginButton
        '
        Me.closeXlsMarginButton.Location = New System.Drawing.Point(4, 70)
        Me.closeXlsMarginButton.Size = New System.Drawing.Size(90, 26)
        Me.closeXlsMarginButton.Text = Global.App.Data.StringTable.GetString107()
        '
        'documentGroupBox10
        '
        Me.documentGroupBox10.Text = Global.App.Data.StringTable.GetString179()
        Me.documentGroupBox10.Controls.Add(Me.GetComboBoxSlot10)
        Me.documentGroupBox10.Controls.Add(Me.GetSelectorCombo)
        Me.documentGroupBox10.Controls.Add(Me.GetModeCombo)
        Me.documentGroupBox10.Controls.Add(Me.GetLogoPicture)
        Me.documentGroupBox10.Controls.Add(Me.GetContentPanel2)
        Me.documentGroupBox10.Controls.Add(Me.GetFirstOptionRadio)
        Me.documentGroupBox10.Controls.Add(Me.optPptPrintNotesPages)
        Me.documentGroupBox10.Controls.Add(Me.optPptPrintFullPage)
        Me.documentGroupBox10.Controls.Add(Me.chkPptPrintDate)
        Me.documentGroupBox10.Controls.Add(Me.GetSecondCheckBox)
        Me.documentGroupBox10.Controls.Add(Me.chkPptScaleToFit)
        Me.documentGroupBox10.Controls.Add(Me.GetFourthCheckBox)
        '
        'GetComboBoxSlot10
        '
        Me.GetComboBoxSlot10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot10.Location = New System.Drawing.Point(8, 8)
        Me.GetComboBoxSlot10.Size = New System.Drawing.Size(150, 21)
        Me.GetComboBoxSlot10.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString180(), Global.App.Data.StringTable.GetString181()})
        '
        'GetSelectorCombo
        '
        Me.GetSelectorCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetSelectorCombo.Location = New System.Drawing.Point(8, 36)
        Me.GetSelectorCombo.Size = New System.Drawing.Size(150, 21)
        Me.GetSelectorCombo.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString182(), Global.App.Data.StringTable.GetString451(), Global.App.Data.StringTable.GetString452(), Global.App.Data.StringTable.GetString453()})
        '
        'GetModeCombo
        '
        Me.GetModeCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetModeCombo.Location = New System.Drawing.Point(8, 64)
        Me.GetModeCombo.Size = New System.Drawing.Size(150, 21)
        Me.GetModeCombo.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString454(), Global.App.Data.StringTable.GetString455()})
        '
        'GetLogoPicture
        '
        Me.GetLogoPicture.Location = New System.Drawing.Point(166, 8)
        Me.GetLogoPicture.Size = New System.Drawing.Size(64, 80)
        Me.GetLogoPicture.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        '
        'GetContentPanel2
        '
        Me.GetContentPanel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GetContentPanel2.Location = New System.Drawing.Point(8, 92)
        Me.GetContentPanel2.Size = New System.Drawing.Size(226, 40)
        Me.GetContentPanel2.Visible = False
        Me.GetContentPanel2.Controls.Add(Me.pptSlideRangeFromTextBox)
        Me.GetContentPanel2.Controls.Add(Me.GetNameTextBox)
        Me.GetContentPanel2.Controls.Add(Me.closeSlideCSButton)
        '
        'pptSlideRangeFromTextBox
        '
        Me.pptSlideRangeFromTextBox.Location = New System.Drawing.Point(4, 8)
        Me.pptSlideRangeFromTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'GetNameTextBox
        '
        Me.GetNameTextBox.Location = New System.Drawing.Point(90, 8)
        Me.GetNameTextBox.Size = New System.Drawing.Size(80, 20)
        '
        'closeSlideCSButton
        '
        Me.closeSlideCSButton.Location = New System.Drawing.Point(190, 6)
        Me.closeSlideCSButton.Size = New System.Drawing.Size(28, 24)
        Me.closeSlideCSButton.Text = Global.App.Data.StringTable.GetString456()
        '
        'GetFirstOptionRadio
        '
        Me.GetFirstOptionRadio.AutoSize = True
        Me.GetFirstOptionRadio.Location = New System.Drawing.Point(240, 8)
        Me.GetFirstOptionRadio.Text = Global.App.Data.StringTable.GetString457()
        '
        'optPptPrintNotesPages
        '
        Me.optPptPrintNotesPages.AutoSize = True
        Me.optPptPrintNotesPages.Location = New System.Drawing.Point(240, 32)
        Me.optPptPrintNotesPages.Text = Global.App.Data.StringTable.GetString458()
        '
        'optPptPrintFullPage
        '
        Me.optPptPrintFullPage.AutoSize = True
        Me.optPptPrintFullPage.Location = New System.Drawing.Point(240, 56)
        Me.optPptPrintFullPage.Text = Global.App.Data.StringTable.GetString459()
        Me.optPptPrintFullPage.Checked = True
        '
        'chkPptPrintDate
        '
        Me.chkPptPrintDate.AutoSize = True
        Me.chkPptPrintDate.Location = New System.Drawing.Point(440, 8)
        Me.chkPptPrintDate.Text = Global.App.Data.StringTable.GetString460()
        '
        'GetSecondCheckBox
        '
        Me.GetSecondCheckBox.AutoSize = True
        Me.GetSecondCheckBox.Location = New System.Drawing.Point(440, 32)
        Me.GetSecondCheckBox.Text = Global.App.Data.StringTable.GetString461()
        '
        'chkPptScaleToFit
        '
        Me.chkPptScaleToFit.AutoSize = True
        Me.chkPptScaleToFit.Location = New System.Drawing.Point(440, 56)
        Me.chkPptScaleToFit.Text = Global.App.Data.StringTable.GetString462()
        Me.chkPptScaleToFit.Checked = True
        '
        'GetFourthCheckBox
        '
        Me.GetFourthCheckBox.AutoSize = True
        Me.GetFourthCheckBox.Location = New System.Drawing.Point(440, 80)
        Me.GetFourthCheckBox.Text = Global.App.Data.StringTable.GetString463()
        '
        'label10
        '
        Me.label10.Text = Global.App.Data.StringTable.GetString464()
        Me.label10.Controls.Add(Me.GetEnableCheckBox)
        Me.label10.Controls.Add(Me.label9)
        Me.label10.Controls.Add(Me.GetDescRadio)
        Me.label10.Controls.Add(Me.optHtmlSource)
        '
        'GetEnableCheckBox
        '
        Me.GetEnableCheckBox.AutoSize = True
        Me.GetEnableCheckBox.Location = New System.Drawing.Point(8, 8)
        Me.GetEnableCheckBox.Text = Global.App.Data.StringTable.GetString465()
        '
        'label9
        '
        Me.label9.Enabled = False
        Me.label9.Location = New System.Drawing.Point(8, 32)
        Me.label9.Size = New System.Drawing.Size(330, 60)
        Me.label9.Text = Global.App.Data.StringTable.GetString466()
        Me.label9.Controls.Add(Me.GetFilterCombo)
        Me.label9.Controls.Add(Me.GetSortCombo)
        '
        'GetFilterCombo
        '
        Me.GetFilterCombo.Location = New System.Drawing.Point(8, 24)
        Me.GetFilterCombo.Size = New System.Drawing.Size(200, 21)
        '
        'GetSortCombo
        '
        Me.GetSortCombo.Location = New System.Drawing.Point(216, 24)
        Me.GetSortCombo.Size = New System.Drawing.Size(60, 21)
        '
        'GetDescRadio
        '
        Me.GetDescRadio.AutoSize = True
        Me.GetDescRadio.Location = New System.Drawing.Point(360, 8)
        Me.GetDescRadio.Text = Global.App.Data.StringTable.GetString467()
        '
        'optHtmlSource
        '
        Me.optHtmlSource.AutoSize = True
        Me.optHtmlSource.Location = New System.Drawing.Point(360, 32)
        Me.optHtmlSource.Text = Global.App.Data.StringTable.GetString468()
        Me.optHtmlSource.Checked = True
        '
        'tableLayoutPanel20
        '
        Me.tableLayoutPanel20.Text = Global.App.Data.StringTable.GetString469()
        Me.tableLayoutPanel20.Controls.Add(Me.GetTextBoxTwo)
        Me.tableLayoutPanel20.Controls.Add(Me.browsePDFOFButton)
        '
        'GetTextBoxTwo
        '
        Me.GetTextBoxTwo.Location = New System.Drawing.Point(8, 8)
        Me.GetTextBoxTwo.Size = New System.Drawing.Size(360, 20)
        '
        'browsePDFOFButton
        '
        Me.browsePDFOFButton.Location = New System.Drawing.Point(374, 6)
        Me.browsePDFOFButton.Size = New System.Drawing.Size(90, 24)
        Me.browsePDFOFButton.Text = Global.App.Data.StringTable.GetString470()
        '
        'printLayoutTable
        '
        Me.printLayoutTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.printLayoutTable.ColumnCount = 4
        Me.printLayoutTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.printLayoutTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.printLayoutTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.printLayoutTable.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.printLayoutTable.RowCount = 2
        Me.printLayoutTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.printLayoutTable.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.printLayoutTable.Controls.Add(Me.label4, 0, 0)
        Me.printLayoutTable.Controls.Add(Me.GetPrinterCombo, 1, 0)
        Me.printLayoutTable.Controls.Add(Me.advancePrinterSettingsButton, 2, 0)
        Me.printLayoutTable.Controls.Add(Me.printButton, 3, 0)
        Me.printLayoutTable.Controls.Add(Me.label13, 0, 1)
        Me.printLayoutTable.Controls.Add(Me.GetPaperCombo, 1, 1)
        Me.printLayoutTable.Controls.Add(Me.label5, 2, 1)
        Me.printLayoutTable.Controls.Add(Me.GetComboBoxSlot1, 3, 1)
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Text = Global.App.Data.StringTable.GetString471()
        '
        'GetPrinterCombo
        '
        Me.GetPrinterCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetPrinterCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'advancePrinterSettingsButton
        '
        Me.advancePrinterSettingsButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.advancePrinterSettingsButton.Text = Global.App.Data.StringTable.GetString472()
        '
        'printButton
        '
        Me.printButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.printButton.Text = Global.App.Data.StringTable.GetString473()
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.Text = Global.App.Data.StringTable.GetString474()
        '
        'GetPaperCombo
        '
        Me.GetPaperCombo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetPaperCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Text = Global.App.Data.StringTable.GetString475()
        '
        'GetComboBoxSlot1
        '
        Me.GetComboBoxSlot1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetComboBoxSlot1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.GetComboBoxSlot1.Items.AddRange(New Object() {Global.App.Data.StringTable.GetString283(), Global.App.Data.StringTable.GetString284()})
        '
        '_searchDirPanel
        '
        Me._searchDirPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._searchDirPanel.Visible = False
        Me._searchDirPanel.Controls.Add(Me._searchGroupBox)
        Me._searchDirPanel.Controls.Add(Me._nativeDirectoryOption)
        Me._searchDirPanel.Controls.Add(Me._allDirectoriesOption)
        Me._searchDirPanel.Controls.Add(Me._selectedDirPanel)
        Me._searchDirPanel.Controls.Add(Me._loadFilesButton)
        Me._searchDirPanel.Controls.Add(Me._changeFolderButton)
        Me._searchDirPanel.Controls.Add(Me._cancelSerButton)
        '
        '_searchGroupBox
        '
        Me._searchGroupBox.Location = New System.Drawing.Point(8, 8)
        Me._searchGroupBox.Size = New System.Drawing.Size(420, 150)
        Me._searchGroupBox.Text = Global.App.Data.StringTable.GetString476()
        Me._searchGroupBox.Controls.Add(Me._allFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._wordFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._excelFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._powerpointFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._publisherFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._pdfFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._imageFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._textFilesCheckBox)
        Me._searchGroupBox.Controls.Add(Me._loadOnlyCheckBox)
        Me._searchGroupBox.Controls.Add(Me._loadOnlyComboBox)
        '
        '_allFilesCheckBox
        '
        Me._allFilesCheckBox.AutoSize = True
        Me._allFilesCheckBox.Location = New System.Drawing.Point(8, 20)
        Me._allFilesCheckBox.Text = Global.App.Data.StringTable.GetString477()
        '
        '_wordFilesCheckBox
        '
        Me._wordFilesCheckBox.AutoSize = True
        Me._wordFilesCheckBox.Location = New System.Drawing.Point(8, 44)
        Me._wordFilesCheckBox.Text = Global.App.Data.StringTable.GetString478()
        '
        '_excelFilesCheckBox
        '
        Me._excelFilesCheckBox.AutoSize = True
        Me._excelFilesCheckBox.Location = New System.Drawing.Point(8, 68)
        Me._excelFilesCheckBox.Text = Global.App.Data.StringTable.GetString479()
        '
        '_powerpointFilesCheckBox
        '
        Me._powerpointFilesCheckBox.AutoSize = True
        Me._powerpointFilesCheckBox.Location = New System.Drawing.Point(8, 92)
        Me._powerpointFilesCheckBox.Text = Global.App.Data.StringTable.GetString480()
        '
        '_publisherFilesCheckBox
        '
        Me._publisherFilesCheckBox.AutoSize = True
        Me._publisherFilesCheckBox.Location = New System.Drawing.Point(208, 20)
        Me._publisherFilesCheckBox.Text = Global.App.Data.StringTable.GetString481()
        '
        '_pdfFilesCheckBox
        '
        Me._pdfFilesCheckBox.AutoSize = True
        Me._pdfFilesCheckBox.Location = New System.Drawing.Point(208, 44)
        Me._pdfFilesCheckBox.Text = Global.App.Data.StringTable.GetString482()
        '
        '_imageFilesCheckBox
        '
        Me._imageFilesCheckBox.AutoSize = True
        Me._imageFilesCheckBox.Location = New System.Drawing.Point(208, 68)
        Me._imageFilesCheckBox.Text = Global.App.Data.StringTable.GetString483()
        '
        '_textFilesCheckBox
        '
        Me._textFilesCheckBox.AutoSize = True
        Me._textFilesCheckBox.Location = New System.Drawing.Point(208, 92)
        Me._textFilesCheckBox.Text = Global.App.Data.StringTable.GetString484()
        '
        '_loadOnlyCheckBox
        '
        Me._loadOnlyCheckBox.AutoSize = True
        Me._loadOnlyCheckBox.Location = New System.Drawing.Point(8, 118)
        Me._loadOnlyCheckBox.Text = Global.App.Data.StringTable.GetString485()
        '
        '_loadOnlyComboBox
        '
        Me._loadOnlyComboBox.Location = New System.Drawing.Point(208, 116)
        Me._loadOnlyComboBox.Size = New System.Drawing.Size(120, 21)
        '
        '_nativeDirectoryOption
        '
        Me._nativeDirectoryOption.AutoSize = True
        Me._nativeDirectoryOption.Location = New System.Drawing.Point(8, 166)
        Me._nativeDirectoryOption.Text = Global.App.Data.StringTable.GetString486()
        Me._nativeDirectoryOption.Checked = True
        '
        '_allDirectoriesOption
        '
        Me._allDirectoriesOption.AutoSize = True
        Me._allDirectoriesOption.Location = New System.Drawing.Point(208, 166)
        Me._allDirectoriesOption.Text = Global.App.Data.StringTable.GetString487()
        '
        '_selectedDirPanel
        '
        Me._selectedDirPanel.Location = New System.Drawing.Point(8, 192)
        Me._selectedDirPanel.Size = New System.Drawing.Size(420, 24)
        Me._selectedDirPanel.Controls.Add(Me._pathCaptionLabel)
        Me._selectedDirPanel.Controls.Add(Me._selectedDirLabel)
        '
        '_pathCaptionLabel
        '
        Me._pathCaptionLabel.AutoSize = True
        Me._pathCaptionLabel.Location = New System.Drawing.Point(0, 4)
        Me._pathCaptionLabel.Text = Global.App.Data.StringTable.GetString488()
        '
        '_selectedDirLabel
        '
        Me._selectedDirLabel.AutoSize = True
        Me._selectedDirLabel.Location = New System.Drawing.Point(100, 4)
        '
        '_loadFilesButton
        '
        Me._loadFilesButton.Location = New System.Drawing.Point(8, 222)
        Me._loadFilesButton.Size = New System.Drawing.Size(100, 26)
        Me._loadFilesButton.Text = Global.App.Data.StringTable.GetString489()
        '
        '_changeFolderButton
        '
        Me._changeFolderButton.Location = New System.Drawing.Point(114, 222)
        Me._changeFolderButton.Size = New System.Drawing.Size(100, 26)
        Me._changeFolderButton.Text = Global.App.Data.StringTable.GetString490()
        '
        '_cancelSerButton
        '
        Me._cancelSerButton.Location = New System.Drawing.Point(220, 222)
        Me._cancelSerButton.Size = New System.Drawing.Size(100, 26)
        Me._cancelSerButton.Text = Global.App.Data.StringTable.GetString491()
        '
        '_errorLogPanel
        '
        Me._errorLogPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._errorLogPanel.Visible = False
        Me._errorLogPanel.Controls.Add(Me._errorTraceRichTextBox)
        Me._errorLogPanel.Controls.Add(Me._errorLogCloseButton)
        '
        '_errorTraceRichTextBox
        '
        Me._errorTraceRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me._errorTraceRichTextBox.ReadOnly = True
        '
        '_errorLogCloseButton
        '
        Me._errorLogCloseButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._errorLogCloseButton.Text = Global.App.Data.StringTable.GetString492()
        '
        'GetInnerSplitView
        '
        Me.GetInnerSplitView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetInnerSplitView.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.GetInnerSplitView.Size = New System.Drawing.Size(376, 626)
        Me.GetInnerSplitView.SplitterDistance = 320
        '
        '_scheduleMainPanel
        '
        Me._scheduleMainPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._scheduleMainPanel.ColumnCount = 1
        Me._scheduleMainPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._scheduleMainPanel.RowCount = 3
        Me._scheduleMainPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me._scheduleMainPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me._scheduleMainPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me._scheduleMainPanel.Controls.Add(Me._scheduleInPanel, 0, 0)
        Me._scheduleMainPanel.Controls.Add(Me._panel22, 0, 1)
        Me._scheduleMainPanel.Controls.Add(Me.panel5, 0, 2)
        '
        '_scheduleInPanel
        '
        Me._scheduleInPanel.AutoSize = True
        Me._scheduleInPanel.Text = Global.App.Data.StringTable.GetString493()
        '
        '_panel22
        '
        Me._panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me._panel22.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me._panel22.Items.Add(Me._scheduleInTable)
        Me._panel22.Items.Add(Me.deleteTaskButton)
        Me._panel22.Items.Add(Me.viewTaskFilesButton)
        Me._panel22.Items.Add(Me.ExportMenuItem)
        Me._panel22.Items.Add(Me.HelpMenuItem)
        Me._panel22.Items.Add(Me.hideSchedulerButton)
        '
        '_scheduleInTable
        '
        Me._scheduleInTable.Text = Global.App.Data.StringTable.GetString494()
        '
        'deleteTaskButton
        '
        Me.deleteTaskButton.Text = Global.App.Data.StringTable.GetString495()
        '
        'viewTaskFilesButton
        '
        Me.viewTaskFilesButton.Text = Global.App.Data.StringTable.GetString496()
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Text = Global.App.Data.StringTable.GetString497()
        Me.ExportMenuItem.Enabled = False
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Text = Global.App.Data.StringTable.GetString498()
        Me.HelpMenuItem.Enabled = False
        '
        'hideSchedulerButton
        '
        Me.hideSchedulerButton.Text = Global.App.Data.StringTable.GetString499()
        '
        'panel5
        '
        Me.panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel5.Margin = New System.Windows.Forms.Padding(0)
        Me.panel5.Controls.Add(Me.scheduleListPanel)
        Me.panel5.Controls.Add(Me.scheduleEditPanel)
        '
        'scheduleListPanel
        '
        Me.scheduleListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scheduleListPanel.Controls.Add(Me.GetEntryListView)
        Me.scheduleListPanel.Controls.Add(Me.FooterPanel)
        Me.scheduleListPanel.Controls.Add(Me.tvTask)
        '
        'GetEntryListView
        '
        Me.GetEntryListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetEntryListView.View = System.Windows.Forms.View.Details
        Me.GetEntryListView.FullRowSelect = True
        Me.GetEntryListView.MultiSelect = False
        Me.GetEntryListView.HideSelection = False
        Me.GetEntryListView.AllowDrop = True
        Me.GetEntryListView.SmallImageList = Me._taskImageList
        Me.GetEntryListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._taskNameColumn, Me.statusColumn, Me.timeLeftColumn, Me.triggerColumn, Me.repeatColumn, Me._createDateColumn})
        '
        '_taskNameColumn
        '
        Me._taskNameColumn.Text = Global.App.Data.StringTable.GetString500()
        Me._taskNameColumn.Width = 90
        '
        'statusColumn
        '
        Me.statusColumn.Text = Global.App.Data.StringTable.GetString501()
        Me.statusColumn.Width = 90
        '
        'timeLeftColumn
        '
        Me.timeLeftColumn.Text = Global.App.Data.StringTable.GetString502()
        Me.timeLeftColumn.Width = 90
        '
        'triggerColumn
        '
        Me.triggerColumn.Text = Global.App.Data.StringTable.GetString503()
        Me.triggerColumn.Width = 90
        '
        'repeatColumn
        '
        Me.repeatColumn.Text = Global.App.Data.StringTable.GetString504()
        Me.repeatColumn.Width = 90
        '
        '_createDateColumn
        '
        Me._createDateColumn.Text = Global.App.Data.StringTable.GetString505()
        Me._createDateColumn.Width = 90
        '
        'FooterPanel
        '
        Me.FooterPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.FooterPanel.Size = New System.Drawing.Size(200, 30)
        Me.FooterPanel.Controls.Add(Me._confirmCheckBox)
        Me.FooterPanel.Controls.Add(Me.taskFilesButton)
        '
        '_confirmCheckBox
        '
        Me._confirmCheckBox.AutoSize = True
        Me._confirmCheckBox.Location = New System.Drawing.Point(4, 6)
        Me._confirmCheckBox.Text = Global.App.Data.StringTable.GetString506()
        '
        'taskFilesButton
        '
        Me.taskFilesButton.Location = New System.Drawing.Point(200, 2)
        Me.taskFilesButton.Size = New System.Drawing.Size(100, 26)
        Me.taskFilesButton.Text = Global.App.Data.StringTable.GetString507()
        '
        'tvTask
        '
        Me.tvTask.ImageList = Me._imageList
        Me.tvTask.Visible = False
        '
        '_taskContextMenu
        '
        Me._taskContextMenu.Items.Add(Me._editScheduleMenuItem)
        Me._taskContextMenu.Items.Add(Me.deleteTaskMenuItem)
        Me._taskContextMenu.Items.Add(Me.deactivateTaskMenuItem)
        Me._taskContextMenu.Items.Add(Me.viewTaskFilesContextMenuItem)
        '
        '_editScheduleMenuItem
        '
        Me._editScheduleMenuItem.Text = Global.App.Data.StringTable.GetString508()
        '
        'deleteTaskMenuItem
        '
        Me.deleteTaskMenuItem.Text = Global.App.Data.StringTable.GetString509()
        '
        'deactivateTaskMenuItem
        '
        Me.deactivateTaskMenuItem.Text = Global.App.Data.StringTable.GetString510()
        '
        'viewTaskFilesContextMenuItem
        '
        Me.viewTaskFilesContextMenuItem.Text = Global.App.Data.StringTable.GetString511()
        '
        'scheduleEditPanel
        '
        Me.scheduleEditPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scheduleEditPanel.Visible = False
        Me.scheduleEditPanel.AutoScroll = True
        Me.scheduleEditPanel.Controls.Add(Me.GetModeLabel)
        Me.scheduleEditPanel.Controls.Add(Me.label3)
        Me.scheduleEditPanel.Controls.Add(Me.taskNameTextBox)
        Me.scheduleEditPanel.Controls.Add(Me.label2)
        Me.scheduleEditPanel.Controls.Add(Me._schedulePrinterComboBox)
        Me.scheduleEditPanel.Controls.Add(Me.GetLabelTwo)
        Me.scheduleEditPanel.Controls.Add(Me._scheduleDatePicker)
        Me.scheduleEditPanel.Controls.Add(Me.label7)
        Me.scheduleEditPanel.Controls.Add(Me._scheduleTimePicker)
        Me.scheduleEditPanel.Controls.Add(Me._repeatPanel)
        Me.scheduleEditPanel.Controls.Add(Me.schFilesCheckBox)
        Me.scheduleEditPanel.Controls.Add(Me.addSchFilesButton)
        Me.scheduleEditPanel.Controls.Add(Me.schFolderCheckBox)
        Me.scheduleEditPanel.Controls.Add(Me.addSchFolderButton)
        Me.scheduleEditPanel.Controls.Add(Me.label20)
        Me.scheduleEditPanel.Controls.Add(Me.schFolderTextBox)
        Me.scheduleEditPanel.Controls.Add(Me.NavigationTreeView)
        Me.scheduleEditPanel.Controls.Add(Me.applyScheduleButton)
        Me.scheduleEditPanel.Controls.Add(Me.cancelScheduleButton)
        '
        'GetModeLabel
        '
        Me.GetModeLabel.AutoSize = True
        Me.GetModeLabel.Location = New System.Drawing.Point(4, 4)
        Me.GetModeLabel.Text = Global.App.Data.StringTable.GetString512()
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(4, 28)
        Me.label3.Text = Global.App.Data.StringTable.GetString513()
        '
        'taskNameTextBox
        '
        Me.taskNameTextBox.Location = New System.Drawing.Point(110, 26)
        Me.taskNameTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(4, 54)
        Me.label2.Text = Global.App.Data.StringTable.GetString514()
        '
        '_schedulePrinterComboBox
        '
        Me._schedulePrinterComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me._schedulePrinterComboBox.Location = New System.Drawing.Point(110, 52)
        Me._schedulePrinterComboBox.Size = New System.Drawing.Size(200, 21)
        '
        'GetLabelTwo
        '
        Me.GetLabelTwo.AutoSize = True
        Me.GetLabelTwo.Location = New System.Drawing.Point(4, 80)
        Me.GetLabelTwo.Text = Global.App.Data.StringTable.GetString515()
        '
        '_scheduleDatePicker
        '
        Me._scheduleDatePicker.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me._scheduleDatePicker.Location = New System.Drawing.Point(110, 78)
        Me._scheduleDatePicker.Size = New System.Drawing.Size(100, 20)
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(4, 106)
        Me.label7.Text = Global.App.Data.StringTable.GetString516()
        '
        '_scheduleTimePicker
        '
        Me._scheduleTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me._scheduleTimePicker.ShowUpDown = True
        Me._scheduleTimePicker.Location = New System.Drawing.Point(110, 104)
        Me._scheduleTimePicker.Size = New System.Drawing.Size(100, 20)
        '
        '_repeatPanel
        '
        Me._repeatPanel.Location = New System.Drawing.Point(4, 130)
        Me._repeatPanel.Size = New System.Drawing.Size(306, 96)
        Me._repeatPanel.Controls.Add(Me.repeatSchListView)
        Me._repeatPanel.Controls.Add(Me._repeatLabel)
        Me._repeatPanel.Controls.Add(Me._repeatMinsTextBox)
        '
        'repeatSchListView
        '
        Me.repeatSchListView.CheckBoxes = True
        Me.repeatSchListView.View = System.Windows.Forms.View.List
        Me.repeatSchListView.Location = New System.Drawing.Point(0, 0)
        Me.repeatSchListView.Size = New System.Drawing.Size(200, 96)
        Me.repeatSchListView.Items.Add(Global.App.Data.StringTable.GetString267())
        Me.repeatSchListView.Items.Add(Global.App.Data.StringTable.GetString268())
        Me.repeatSchListView.Items.Add(Global.App.Data.StringTable.GetString269())
        Me.repeatSchListView.Items.Add(Global.App.Data.StringTable.GetString270())
        '
        '_repeatLabel
        '
        Me._repeatLabel.AutoSize = True
        Me._repeatLabel.Location = New System.Drawing.Point(206, 4)
        Me._repeatLabel.Text = Global.App.Data.StringTable.GetString517()
        '
        '_repeatMinsTextBox
        '
        Me._repeatMinsTextBox.Location = New System.Drawing.Point(206, 24)
        Me._repeatMinsTextBox.Size = New System.Drawing.Size(60, 20)
        Me._repeatMinsTextBox.Text = "15"
        '
        'schFilesCheckBox
        '
        Me.schFilesCheckBox.AutoSize = True
        Me.schFilesCheckBox.Location = New System.Drawing.Point(4, 232)
        Me.schFilesCheckBox.Text = Global.App.Data.StringTable.GetString518()
        '
        'addSchFilesButton
        '
        Me.addSchFilesButton.Location = New System.Drawing.Point(110, 228)
        Me.addSchFilesButton.Size = New System.Drawing.Size(100, 24)
        Me.addSchFilesButton.Text = Global.App.Data.StringTable.GetString519()
        '
        'schFolderCheckBox
        '
        Me.schFolderCheckBox.AutoSize = True
        Me.schFolderCheckBox.Location = New System.Drawing.Point(4, 258)
        Me.schFolderCheckBox.Text = Global.App.Data.StringTable.GetString520()
        '
        'addSchFolderButton
        '
        Me.addSchFolderButton.Enabled = False
        Me.addSchFolderButton.Location = New System.Drawing.Point(110, 254)
        Me.addSchFolderButton.Size = New System.Drawing.Size(100, 24)
        Me.addSchFolderButton.Text = Global.App.Data.StringTable.GetString521()
        '
        'label20
        '
        Me.label20.AutoSize = True
        Me.label20.Location = New System.Drawing.Point(4, 284)
        Me.label20.Text = Global.App.Data.StringTable.GetString522()
        '
        'schFolderTextBox
        '
        Me.schFolderTextBox.Location = New System.Drawing.Point(110, 282)
        Me.schFolderTextBox.Size = New System.Drawing.Size(200, 20)
        '
        'NavigationTreeView
        '
        Me.NavigationTreeView.AllowDrop = True
        Me.NavigationTreeView.ImageList = Me._imageList
        Me.NavigationTreeView.Location = New System.Drawing.Point(4, 308)
        Me.NavigationTreeView.Size = New System.Drawing.Size(306, 120)
        Me.NavigationTreeView.Nodes.Add(Global.App.Data.StringTable.GetString213(), Global.App.Data.StringTable.GetString213(), 5, 5)
        '
        'applyScheduleButton
        '
        Me.applyScheduleButton.Location = New System.Drawing.Point(4, 434)
        Me.applyScheduleButton.Size = New System.Drawing.Size(100, 26)
        Me.applyScheduleButton.Text = Global.App.Data.StringTable.GetString523()
        '
        'cancelScheduleButton
        '
        Me.cancelScheduleButton.Location = New System.Drawing.Point(110, 434)
        Me.cancelScheduleButton.Size = New System.Drawing.Size(100, 26)
        Me.cancelScheduleButton.Text = Global.App.Data.StringTable.GetString524()
        '
        'MainTableLayout
        '
        Me.MainTableLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTableLayout.ColumnCount = 1
        Me.MainTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayout.RowCount = 3
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.MainTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainTableLayout.Controls.Add(Me.TitleLabel, 0, 0)
        Me.MainTableLayout.Controls.Add(Me.hotFolderToolStrip, 0, 1)
        Me.MainTableLayout.Controls.Add(Me.DetailPanel, 0, 2)
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Text = Global.App.Data.StringTable.GetString525()
        '
        'hotFolderToolStrip
        '
        Me.hotFolderToolStrip.Dock = System.Windows.Forms.DockStyle.Fill
        Me.hotFolderToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.hotFolderToolStrip.Items.Add(Me._newHotFolderButton)
        Me.hotFolderToolStrip.Items.Add(Me._viewLogButton)
        Me.hotFolderToolStrip.Items.Add(Me.SaveMenuItem)
        Me.hotFolderToolStrip.Items.Add(Me.PrintMenuItem)
        Me.hotFolderToolStrip.Items.Add(Me.toggleSchedulerButton)
        '
        '_newHotFolderButton
        '
        Me._newHotFolderButton.Text = Global.App.Data.StringTable.GetString526()
        '
        '_viewLogButton
        '
        Me._viewLogButton.Text = Global.App.Data.StringTable.GetString527()
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Text = Global.App.Data.StringTable.GetString528()
        Me.SaveMenuItem.Enabled = False
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Text = Global.App.Data.StringTable.GetString529()
        Me.PrintMenuItem.Enabled = False
        '
        'toggleSchedulerButton
        '
        Me.toggleSchedulerButton.Text = Global.App.Data.StringTable.GetString530()
        '
        'DetailPanel
        '
        Me.DetailPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailPanel.Margin = New System.Windows.Forms.Padding(0)
        Me.DetailPanel.Controls.Add(Me.ListPanel)
        Me.DetailPanel.Controls.Add(Me.EditPanel)
        '
        'ListPanel
        '
        Me.ListPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListPanel.Controls.Add(Me.WatchListView)
        Me.ListPanel.Controls.Add(Me.TertiaryTableLayout)
        '
        'WatchListView
        '
        Me.WatchListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WatchListView.View = System.Windows.Forms.View.Details
        Me.WatchListView.FullRowSelect = True
        Me.WatchListView.MultiSelect = False
        Me.WatchListView.HideSelection = False
        Me.WatchListView.SmallImageList = Me._taskImageList
        Me.WatchListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me._hotFolderNameColumn, Me._fileTypesColumn, Me._printerColumn, Me._moveToColumn, Me._hotStatusColumn, Me._printInColumn, Me._timeColumn, Me._minuteColumn})
        '
        '_hotFolderNameColumn
        '
        Me._hotFolderNameColumn.Text = Global.App.Data.StringTable.GetString531()
        Me._hotFolderNameColumn.Width = 80
        '
        '_fileTypesColumn
        '
        Me._fileTypesColumn.Text = Global.App.Data.StringTable.GetString532()
        Me._fileTypesColumn.Width = 80
        '
        '_printerColumn
        '
        Me._printerColumn.Text = Global.App.Data.StringTable.GetString533()
        Me._printerColumn.Width = 80
        '
        '_moveToColumn
        '
        Me._moveToColumn.Text = Global.App.Data.StringTable.GetString534()
        Me._moveToColumn.Width = 80
        '
        '_hotStatusColumn
        '
        Me._hotStatusColumn.Text = Global.App.Data.StringTable.GetString535()
        Me._hotStatusColumn.Width = 80
        '
        '_printInColumn
        '
        Me._printInColumn.Text = Global.App.Data.StringTable.GetString536()
        Me._printInColumn.Width = 80
        '
        '_timeColumn
        '
        Me._timeColumn.Text = Global.App.Data.StringTable.GetString537()
        Me._timeColumn.Width = 80
        '
        '_minuteColumn
        '
        Me._minuteColumn.Text = Global.App.Data.StringTable.GetString538()
        Me._minuteColumn.Width = 80
        '
        'TertiaryTableLayout
        '
        Me.TertiaryTableLayout.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TertiaryTableLayout.Size = New System.Drawing.Size(200, 28)
        Me.TertiaryTableLayout.ColumnCount = 2
        Me.TertiaryTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TertiaryTableLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TertiaryTableLayout.RowCount = 1
        Me.TertiaryTableLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TertiaryTableLayout.Controls.Add(Me.ValueLabel, 0, 0)
        Me.TertiaryTableLayout.Controls.Add(Me.InputTextBox, 1, 0)
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSize = True
        Me.ValueLabel.Text = Global.App.Data.StringTable.GetString539()
        '
        'InputTextBox
        '
        Me.InputTextBox.ReadOnly = True
        '
        'ContextMenu
        '
        Me.ContextMenu.Items.Add(Me._editHotFolderMenuItem)
        Me.ContextMenu.Items.Add(Me._deleteHotFolderMenuItem)
        Me.ContextMenu.Items.Add(Me.ViewMenuItem)
        '
        '_editHotFolderMenuItem
        '
        Me._editHotFolderMenuItem.Text = Global.App.Data.StringTable.GetString540()
        '
        '_deleteHotFolderMenuItem
        '
        Me._deleteHotFolderMenuItem.Text = Global.App.Data.StringTable.GetString541()
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.Text = Global.App.Data.StringTable.GetString542()
        '
        'EditPanel
        '
        Me.EditPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EditPanel.Visible = False
        Me.EditPanel.AutoScroll = True
        Me.EditPanel.Controls.Add(Me._label27)
        Me.EditPanel.Controls.Add(Me.SourceFolderTextBox)
        Me.EditPanel.Controls.Add(Me._browseButton)
        Me.EditPanel.Controls.Add(Me._label30)
        Me.EditPanel.Controls.Add(Me.FilterTextBox)
        Me.EditPanel.Controls.Add(Me.hotPrinterLabel)
        Me.EditPanel.Controls.Add(Me.PrinterSelector)
        Me.EditPanel.Controls.Add(Me.intervalLabel)
        Me.EditPanel.Controls.Add(Me.IntervalNumericUpDown)
        Me.EditPanel.Controls.Add(Me.MoveRadioButton)
        Me.EditPanel.Controls.Add(Me._deleteRadioButton)
        Me.EditPanel.Controls.Add(Me.TargetFolderLabel)
        Me.EditPanel.Controls.Add(Me.TargetFolderTextBox)
        Me.EditPanel.Controls.Add(Me.TargetBrowseButton)
        Me.EditPanel.Controls.Add(Me.EditKeyTextBox)
        Me.EditPanel.Controls.Add(Me.SaveButton)
        Me.EditPanel.Controls.Add(Me._hotCancelButton)
        '
        '_label27
        '
        Me._label27.AutoSize = True
        Me._label27.Location = New System.Drawing.Point(4, 8)
        Me._label27.Text = Global.App.Data.StringTable.GetString543()
        '
        'SourceFolderTextBox
        '
        Me.SourceFolderTextBox.Location = New System.Drawing.Point(110, 6)
        Me.SourceFolderTextBox.Size = New System.Drawing.Size(160, 20)
        '
        '_browseButton
        '
        Me._browseButton.Location = New System.Drawing.Point(276, 4)
        Me._browseButton.Size = New System.Drawing.Size(34, 24)
        Me._browseButton.Text = Global.App.Data.StringTable.GetString544()
        '
        '_label30
        '
        Me._label30.AutoSize = True
        Me._label30.Location = New System.Drawing.Point(4, 36)
        Me._label30.Text = Global.App.Data.StringTable.GetString545()
        '
        'FilterTextBox
        '
        Me.FilterTextBox.Location = New System.Drawing.Point(110, 34)
        Me.FilterTextBox.Size = New System.Drawing.Size(160, 20)
        '
        'hotPrinterLabel
        '
        Me.hotPrinterLabel.AutoSize = True
        Me.hotPrinterLabel.Location = New System.Drawing.Point(4, 64)
        Me.hotPrinterLabel.Text = Global.App.Data.StringTable.GetString546()
        '
        'PrinterSelector
        '
        Me.PrinterSelector.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PrinterSelector.Location = New System.Drawing.Point(110, 62)
        Me.PrinterSelector.Size = New System.Drawing.Size(200, 21)
        '
        'intervalLabel
        '
        Me.intervalLabel.AutoSize = True
        Me.intervalLabel.Location = New System.Drawing.Point(4, 92)
        Me.intervalLabel.Text = Global.App.Data.StringTable.GetString547()
        '
        'IntervalNumericUpDown
        '
        Me.IntervalNumericUpDown.Location = New System.Drawing.Point(110, 90)
        Me.IntervalNumericUpDown.Size = New System.Drawing.Size(60, 20)
        Me.IntervalNumericUpDown.Minimum = New Decimal(1)
        Me.IntervalNumericUpDown.Maximum = New Decimal(1440)
        Me.IntervalNumericUpDown.Value = New Decimal(15)
        '
        'MoveRadioButton
        '
        Me.MoveRadioButton.AutoSize = True
        Me.MoveRadioButton.Location = New System.Drawing.Point(4, 118)
        Me.MoveRadioButton.Text = Global.App.Data.StringTable.GetString548()
        Me.MoveRadioButton.Checked = True
        '
        '_deleteRadioButton
        '
        Me._deleteRadioButton.AutoSize = True
        Me._deleteRadioButton.Location = New System.Drawing.Point(160, 118)
        Me._deleteRadioButton.Text = Global.App.Data.StringTable.GetString549()
        '
        'TargetFolderLabel
        '
        Me.TargetFolderLabel.AutoSize = True
        Me.TargetFolderLabel.Location = New System.Drawing.Point(4, 146)
        Me.TargetFolderLabel.Text = Global.App.Data.StringTable.GetString550()
        '
        'TargetFolderTextBox
        '
        Me.TargetFolderTextBox.Location = New System.Drawing.Point(110, 144)
        Me.TargetFolderTextBox.Size = New System.Drawing.Size(160, 20)
        '
        'TargetBrowseButton
        '
        Me.TargetBrowseButton.Location = New System.Drawing.Point(276, 142)
        Me.TargetBrowseButton.Size = New System.Drawing.Size(34, 24)
        Me.TargetBrowseButton.Text = Global.App.Data.StringTable.GetString551()
        '
        'EditKeyTextBox
        '
        Me.EditKeyTextBox.Visible = False
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(4, 174)
        Me.SaveButton.Size = New System.Drawing.Size(100, 26)
        Me.SaveButton.Text = Global.App.Data.StringTable.GetString552()
        '
        '_hotCancelButton
        '
        Me._hotCancelButton.Location = New System.Drawing.Point(110, 174)
        Me._hotCancelButton.Size = New System.Drawing.Size(100, 26)
        Me._hotCancelButton.Text = Global.App.Data.StringTable.GetString553()
        Me.GetSplitView.Panel1.Controls.Add(Me._mainTable)
        Me.GetSplitView.Panel1.Controls.Add(Me._searchDirPanel)
        Me.GetSplitView.Panel1.Controls.Add(Me._errorLogPanel)
        Me.GetSplitView.Panel2.Controls.Add(Me.GetInnerSplitView)
        Me.GetInnerSplitView.Panel1.Controls.Add(Me._scheduleMainPanel)
        Me.GetInnerSplitView.Panel2.Controls.Add(Me.MainTableLayout)
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.GetSplitView)
        Me.Controls.Add(Me._statusStrip)
        Me.Controls.Add(Me.CommandToolStrip)
        Me.Controls.Add(Me.menuStrip)
        Me.MainMenuStrip = Me.menuStrip
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = Global.App.Data.StringTable.GetString554()
        '
        'Event handlers
        '
        AddHandler Me._backgroundWorker.DoWork, AddressOf Me.HandleScanWork
        AddHandler Me._batchWorker.DoWork, AddressOf Me.OnWorkerDoWork
        AddHandler Me.GetPrinter.PrintPage, AddressOf Me.DrawPageImage
        AddHandler Me.ClockTimer.Tick, AddressOf Me.OnFormLoad
        AddHandler Me.ClockTimer.Tick, AddressOf Me.OnSelectionTimerTick
        AddHandler Me.RefreshTimer.Tick, AddressOf Me.OnCheckTimesClick
        AddHandler Me._openInterfaceMenuItem.Click, AddressOf Me.OnOpenInterfaceClick
        AddHandler Me._shutdownMenuItem.Click, AddressOf Me.OnExitClick
        AddHandler Me.addFilesMenuItem.Click, AddressOf Me.OnAddFilesMenuClick
        AddHandler Me.addFolderMenuItem.Click, AddressOf Me.OnAddFolderMenuClick
        AddHandler Me.delSelMenuItem.Click, AddressOf Me.HandleRemoveMenuClick
        AddHandler Me.delAllMenuItem.Click, AddressOf Me.HandleClearAllMenuClick
        AddHandler Me.exitMenuItem.Click, AddressOf Me.OnExitClick
        AddHandler Me.toolStripMenuItem2.Click, AddressOf Me.OnPlaceholderClick
        AddHandler Me.schedulerMenuItem.CheckedChanged, AddressOf Me.OnPanelChecksChanged
        AddHandler Me.dirWatcherMenuItem.CheckedChanged, AddressOf Me.OnHotFolderPaneCheckedChanged
        AddHandler Me.viewShowHidePrintOptionMenuItem.Click, AddressOf Me.OnShowFirstRowClick
        AddHandler Me.printerAreaMenuItem.Click, AddressOf Me.OnPrinterAreaMenuClick
        AddHandler Me.errorLogMenuItem.Click, AddressOf Me.ShowProgressPanel
        AddHandler Me.showFileAreaMenuItem.Click, AddressOf Me.ShowLeftPanel
        AddHandler Me.showSideBarMenuItem.Click, AddressOf Me.ShowRightPanel
        AddHandler Me.addNewTaskMenuItem.Click, AddressOf Me.OnNewEntryMenuClick
        AddHandler Me.viewTaskFilesMenuItem.Click, AddressOf Me.OnManageListMenuClick
        AddHandler Me.showTaskListMenuItem.Click, AddressOf Me.OnSwitchViewClick
        AddHandler Me._newHotFolder1MenuItem.Click, AddressOf Me.OnViewListClick
        AddHandler Me._viewLogMenuItem.Click, AddressOf Me.OnShowPanelClick
        AddHandler Me.helpTopMenuItem.Click, AddressOf Me.OnEmptyHandlerClick
        AddHandler Me.helpUrlMenuItem.Click, AddressOf Me.OnOpenWebsiteClick
        AddHandler Me.addFilesButton.Click, AddressOf Me.OnAddFilesButtonClick
        AddHandler Me.addFolderButton.Click, AddressOf Me.OnAddFolderButtonClick
        AddHandler Me.deleteSelectedButton.Click, AddressOf Me.HandleRemoveClick
        AddHandler Me.emptyListButton.Click, AddressOf Me.HandleClearAllClick
        AddHandler Me.viewTasksButton.Click, AddressOf Me.OnManageListClick
        AddHandler Me.fileListView.SelectedIndexChanged, AddressOf Me.OnSourceChanged
        AddHandler Me.fileListView.SelectedIndexChanged, AddressOf Me.OnListSelectionChanged
        AddHandler Me.fileListView.Enter, AddressOf Me.OnTargetChanged
        AddHandler Me.fileListView.Leave, AddressOf Me.ResetCommandStates
        AddHandler Me.fileListView.MouseUp, AddressOf Me.ShowContextMenu
        AddHandler Me.fileListView.KeyDown, AddressOf Me.HandleKeyDown
        AddHandler Me.fileListView.ItemDrag, AddressOf Me.OnBeginItemDrag
        AddHandler Me.fileListView.DragEnter, AddressOf Me.OnDragEnterMove
        AddHandler Me.fileListView.DragDrop, AddressOf Me.OnDragDropStore
        AddHandler Me.fileListView.MouseMove, AddressOf Me.OnMouseMoveTrack
        AddHandler Me.stopButton.Click, AddressOf Me.OnTextEdited
        AddHandler Me.printOptionMenuItem.Click, AddressOf Me.OnPrintOptionMenuClick
        AddHandler Me.addFilesContextMenuItem.Click, AddressOf Me.OnAddFilesContextClick
        AddHandler Me.deleteSelectedMenuItem.Click, AddressOf Me.HandleRemoveKeyClick
        AddHandler Me.selectAllMenuItem.Click, AddressOf Me.OnAddClick
        AddHandler Me.moveUpMenuItem.Click, AddressOf Me.MoveSelectedItemsUp
        AddHandler Me.moveDownMenuItem.Click, AddressOf Me.MoveSelectedItemsDown
        AddHandler Me.closePrintOptionButton.Click, AddressOf Me.OnHideFirstRowClick
        AddHandler Me.GetComboBoxSlot2.SelectedIndexChanged, AddressOf Me.ShowCustomPanel
        AddHandler Me.GetComboBoxSlot4.SelectedIndexChanged, AddressOf Me.SelectBackgroundImage
        AddHandler Me.closeCustomPagesButton.Click, AddressOf Me.HideCustomPanel
        AddHandler Me.GetComboBoxSlot7.SelectedIndexChanged, AddressOf Me.ApplyPresetTexts
        AddHandler Me.closeXlsMarginButton.Click, AddressOf Me.ResetCustomPanel
        AddHandler Me.GetSelectorCombo.SelectedIndexChanged, AddressOf Me.ApplyBackgroundChoice
        AddHandler Me.GetModeCombo.SelectedIndexChanged, AddressOf Me.ShowSecondaryPanel
        AddHandler Me.closeSlideCSButton.Click, AddressOf Me.HideSecondaryPanel
        AddHandler Me.GetEnableCheckBox.CheckedChanged, AddressOf Me.ToggleEnabledState
        AddHandler Me.browsePDFOFButton.Click, AddressOf Me.OnChangeFolderClick
        AddHandler Me.GetPrinterCombo.SelectedIndexChanged, AddressOf Me.RefreshPaperSizes
        AddHandler Me.advancePrinterSettingsButton.Click, AddressOf Me.ChoosePrinter
        AddHandler Me.printButton.Click, AddressOf Me.RunAndReport
        AddHandler Me._loadFilesButton.Click, AddressOf Me.HandleScanClick
        AddHandler Me._changeFolderButton.Click, AddressOf Me.HandleBrowseFolderClick
        AddHandler Me._cancelSerButton.Click, AddressOf Me.OnHidePanelClick
        AddHandler Me._errorLogCloseButton.Click, AddressOf Me.HideProgressPanel
        AddHandler Me._scheduleInTable.Click, AddressOf Me.OnNewEntryClick
        AddHandler Me.deleteTaskButton.Click, AddressOf Me.OnDeleteSelectedClick
        AddHandler Me.viewTaskFilesButton.Click, AddressOf Me.OnManageListToolClick
        AddHandler Me.hideSchedulerButton.Click, AddressOf Me.OnTogglePanelClick
        AddHandler Me.GetEntryListView.MouseDown, AddressOf Me.OnListMouseDown
        AddHandler Me.GetEntryListView.DoubleClick, AddressOf Me.OnItemDoubleClick
        AddHandler Me.GetEntryListView.DragEnter, AddressOf Me.OnDragEnterFromTree
        AddHandler Me.GetEntryListView.DragDrop, AddressOf Me.OnDragDropNewTree
        AddHandler Me.taskFilesButton.Click, AddressOf Me.OnManageListButtonClick
        AddHandler Me.tvTask.NodeMouseClick, AddressOf Me.OnTreeNodeClick
        AddHandler Me._editScheduleMenuItem.Click, AddressOf Me.OnItemDoubleClick
        AddHandler Me.deleteTaskMenuItem.Click, AddressOf Me.OnDeleteSelectedClick
        AddHandler Me.deactivateTaskMenuItem.Click, AddressOf Me.OnToggleClick
        AddHandler Me.viewTaskFilesContextMenuItem.Click, AddressOf Me.OnManageListContextClick
        AddHandler Me._scheduleDatePicker.Leave, AddressOf Me.SyncDateTime
        AddHandler Me._scheduleTimePicker.Leave, AddressOf Me.SyncDateTime
        AddHandler Me.repeatSchListView.ItemChecked, AddressOf Me.OnListItemChecked
        AddHandler Me.schFilesCheckBox.CheckedChanged, AddressOf Me.OnCheckedModeChanged
        AddHandler Me.addSchFilesButton.Click, AddressOf Me.OnRebuildClick
        AddHandler Me.schFolderCheckBox.CheckedChanged, AddressOf Me.OnSecondModeChanged
        AddHandler Me.addSchFolderButton.Click, AddressOf Me.OnSelectFolderClick
        AddHandler Me.NavigationTreeView.KeyDown, AddressOf Me.OnNodeKeyDown
        AddHandler Me.NavigationTreeView.DragEnter, AddressOf Me.OnDragEnterCopy
        AddHandler Me.NavigationTreeView.DragDrop, AddressOf Me.OnDragDropAppend
        AddHandler Me.NavigationTreeView.AfterCheck, AddressOf Me.CheckChildNodes
        AddHandler Me.applyScheduleButton.Click, AddressOf Me.OnSaveClick
        AddHandler Me.cancelScheduleButton.Click, AddressOf Me.OnCancelTaskClick
        AddHandler Me._newHotFolderButton.Click, AddressOf Me.OnBackToMainClick
        AddHandler Me._viewLogButton.Click, AddressOf Me.OnShowPanelClick
        AddHandler Me.toggleSchedulerButton.Click, AddressOf Me.OnToggleSchedulerPaneClick
        AddHandler Me.WatchListView.MouseDown, AddressOf Me.OnHotFolderListMouseDown
        AddHandler Me.WatchListView.DoubleClick, AddressOf Me.OnEditItemClick
        AddHandler Me._editHotFolderMenuItem.Click, AddressOf Me.OnEditItemClick
        AddHandler Me._deleteHotFolderMenuItem.Click, AddressOf Me.OnDeleteItemClick
        AddHandler Me.ViewMenuItem.Click, AddressOf Me.OnToggleStatusClick
        AddHandler Me._browseButton.Click, AddressOf Me.OnBrowseLabelClick
        AddHandler Me.MoveRadioButton.CheckedChanged, AddressOf Me.OnFolderOptionChanged
        AddHandler Me._deleteRadioButton.CheckedChanged, AddressOf Me.OnFolderOptionChanged
        AddHandler Me.TargetBrowseButton.Click, AddressOf Me.OnBrowseTargetClick
        AddHandler Me.SaveButton.Click, AddressOf Me.OnSaveHotFolderClick
        AddHandler Me._hotCancelButton.Click, AddressOf Me.OnCancelEditClick
        Me.EditPanel.ResumeLayout(False)
        Me.ContextMenu.ResumeLayout(False)
        Me.TertiaryTableLayout.ResumeLayout(False)
        Me.ListPanel.ResumeLayout(False)
        Me.DetailPanel.ResumeLayout(False)
        Me.hotFolderToolStrip.ResumeLayout(False)
        Me.MainTableLayout.ResumeLayout(False)
        Me._repeatPanel.ResumeLayout(False)
        Me.scheduleEditPanel.ResumeLayout(False)
        Me._taskContextMenu.ResumeLayout(False)
        Me.FooterPanel.ResumeLayout(False)
        Me.scheduleListPanel.ResumeLayout(False)
        Me.panel5.ResumeLayout(False)
        Me._panel22.ResumeLayout(False)
        Me._scheduleMainPanel.ResumeLayout(False)
        Me._errorLogPanel.ResumeLayout(False)
        Me._selectedDirPanel.ResumeLayout(False)
        Me._searchGroupBox.ResumeLayout(False)
        Me._searchDirPanel.ResumeLayout(False)
        Me.printLayoutTable.ResumeLayout(False)
        Me.tableLayoutPanel20.ResumeLayout(False)
        Me.label9.ResumeLayout(False)
        Me.label10.ResumeLayout(False)
        Me.GetContentPanel2.ResumeLayout(False)
        Me.documentGroupBox10.ResumeLayout(False)
        Me.GetPanelSlot2.ResumeLayout(False)
        Me.documentGroupBox8.ResumeLayout(False)
        Me.GetPanelSlot1.ResumeLayout(False)
        Me.documentGroupBox14.ResumeLayout(False)
        Me.GetTabControlSlot1.ResumeLayout(False)
        Me._optionsPanel.ResumeLayout(False)
        Me.GetItemContextMenu.ResumeLayout(False)
        Me.fileProcessingPanel.ResumeLayout(False)
        Me.GetDetailLayout.ResumeLayout(False)
        Me._mainTable.ResumeLayout(False)
        Me._statusStrip.ResumeLayout(False)
        Me.CommandToolStrip.ResumeLayout(False)
        Me.menuStrip.ResumeLayout(False)
        Me._contextMenuStrip3.ResumeLayout(False)
        Me.GetInnerSplitView.Panel1.ResumeLayout(False)
        Me.GetInnerSplitView.Panel2.ResumeLayout(False)
        Me.GetInnerSplitView.ResumeLayout(False)
        Me.GetSplitView.Panel1.ResumeLayout(False)
        Me.GetSplitView.Panel2.ResumeLayout(False)
        Me.GetSplitView.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GetPrinter As System.Drawing.Printing.PrintDocument
    Friend WithEvents ClockTimer As System.Windows.Forms.Timer
    Friend WithEvents printerAreaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showFileAreaMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showSideBarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents viewTaskFilesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents showTaskListMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents helpTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommandToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents viewTasksButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetSplitView As System.Windows.Forms.SplitContainer
    Friend WithEvents GetDetailLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents fileTaskColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents GetProgressLabel As System.Windows.Forms.Label
    Friend WithEvents GetTransferProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents GetItemContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GetCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents addFilesContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetTabControlSlot1 As System.Windows.Forms.TabControl
    Friend WithEvents GetComboBoxSlot2 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot3 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot4 As System.Windows.Forms.ComboBox
    Friend WithEvents GetPictureBoxSlot1 As System.Windows.Forms.PictureBox
    Friend WithEvents GetPanelSlot1 As System.Windows.Forms.Panel
    Friend WithEvents GetTextBoxSlot1 As System.Windows.Forms.TextBox
    Friend WithEvents GetComboBoxSlot5 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot6 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot7 As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot8 As System.Windows.Forms.ComboBox
    Friend WithEvents GetCheckBoxSlot13 As System.Windows.Forms.CheckBox
    Friend WithEvents GetCheckBoxSlot14 As System.Windows.Forms.CheckBox
    Friend WithEvents GetPanelSlot2 As System.Windows.Forms.Panel
    Friend WithEvents GetTextBoxSlot2 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBoxSlot3 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBoxSlot4 As System.Windows.Forms.TextBox
    Friend WithEvents GetTextBoxSlot5 As System.Windows.Forms.TextBox
    Friend WithEvents GetComboBoxSlot10 As System.Windows.Forms.ComboBox
    Friend WithEvents GetSelectorCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetLogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents GetContentPanel2 As System.Windows.Forms.Panel
    Friend WithEvents GetNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetFirstOptionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetSecondCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetFourthCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetEnableCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetFilterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetSortCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetDescRadio As System.Windows.Forms.RadioButton
    Friend WithEvents GetTextBoxTwo As System.Windows.Forms.TextBox
    Friend WithEvents GetPrinterCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetPaperCombo As System.Windows.Forms.ComboBox
    Friend WithEvents GetComboBoxSlot1 As System.Windows.Forms.ComboBox
    Friend WithEvents _excelFilesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GetInnerSplitView As System.Windows.Forms.SplitContainer
    Friend WithEvents deleteTaskButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents viewTaskFilesButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents hideSchedulerButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents GetEntryListView As System.Windows.Forms.ListView
    Friend WithEvents taskFilesButton As System.Windows.Forms.Button
    Friend WithEvents tvTask As System.Windows.Forms.TreeView
    Friend WithEvents viewTaskFilesContextMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GetModeLabel As System.Windows.Forms.Label
    Friend WithEvents GetLabelTwo As System.Windows.Forms.Label
    Friend WithEvents MainTableLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents hotFolderToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents toggleSchedulerButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents WatchListView As System.Windows.Forms.ListView
    Friend WithEvents EditPanel As System.Windows.Forms.Panel
    Friend WithEvents SourceFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FilterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents hotPrinterLabel As System.Windows.Forms.Label
    Friend WithEvents PrinterSelector As System.Windows.Forms.ComboBox
    Friend WithEvents intervalLabel As System.Windows.Forms.Label
    Friend WithEvents MoveRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TargetFolderLabel As System.Windows.Forms.Label
    Friend WithEvents TargetFolderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TargetBrowseButton As System.Windows.Forms.Button
    Friend WithEvents EditKeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SaveButton As System.Windows.Forms.Button
End Class

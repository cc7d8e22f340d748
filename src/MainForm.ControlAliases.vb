''' <summary>
''' The other names under which MainForm's code reaches its controls: each returns the one
''' control that the designer creates for it.
''' </summary>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' lvFiles and the four Get...ListView aliases after it all return fileListView. Code that
    ''' reaches the list through any of these five names works on one control, so entries reordered
    ''' by MoveSelectedItemsUp or MoveSelectedItemsDown through GetFileListView show up under every
    ''' one of them.
    ''' </summary>
    Friend ReadOnly Property lvFiles As ListView
        Get
            Return fileListView
        End Get
    End Property

    Friend ReadOnly Property GetFileListView As ListView
        Get
            Return fileListView
        End Get
    End Property

    Friend ReadOnly Property GetItemsListView As ListView
        Get
            Return fileListView
        End Get
    End Property

    Friend ReadOnly Property GetFilesListView As ListView
        Get
            Return fileListView
        End Get
    End Property

    Friend ReadOnly Property GetSourceListView As ListView
        Get
            Return fileListView
        End Get
    End Property

    ''' <summary>
    ''' The alias name and the field name differ here, so finding every use of this menu item means
    ''' searching for both names.
    ''' </summary>
    Friend ReadOnly Property GetTypeMenuItem As ToolStripMenuItem
        Get
            Return printOptionMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetClearAllMenuItem As ToolStripMenuItem
        Get
            Return delAllMenuItem
        End Get
    End Property

    ''' <summary>
    ''' This property is typed as the base class ToolStripItem and returns emptyListButton. Callers
    ''' see only ToolStripItem members unless they cast.
    ''' </summary>
    Friend ReadOnly Property GetHelpMenuItem As ToolStripItem
        Get
            Return emptyListButton
        End Get
    End Property

    ''' <summary>
    ''' btnSave returns printButton as a Button, while GetSaveButton below returns
    ''' deleteSelectedButton as a ToolStripButton. The two save-named aliases therefore reach
    ''' different controls of different types.
    ''' </summary>
    Friend ReadOnly Property btnSave As Button
        Get
            Return printButton
        End Get
    End Property

    Friend ReadOnly Property GetSaveButton As ToolStripButton
        Get
            Return deleteSelectedButton
        End Get
    End Property

    ''' <summary>
    ''' GetExitMenuItem2 returns delSelMenuItem. GetExitMenuItem further down returns a different
    ''' field, deactivateTaskMenuItem.
    ''' </summary>
    Friend ReadOnly Property GetExitMenuItem2 As ToolStripMenuItem
        Get
            Return delSelMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetListPanel As Panel
        Get
            Return fileProcessingPanel
        End Get
    End Property

    Friend ReadOnly Property barLabelFolderSearch As Label
        Get
            Return progressStatusLabel
        End Get
    End Property

    Friend ReadOnly Property GetActionLayout As TableLayoutPanel
        Get
            Return printLayoutTable
        End Get
    End Property

    ''' <summary>
    ''' GetPrinterUseComboBox and cboWordFilters both forward to the member GetComboBoxSlot2 rather
    ''' than to a field. ShowCustomPanel reads SelectedIndex through the first name and
    ''' HideCustomPanel sets it to 0, so those changes are also seen through cboWordFilters.
    ''' </summary>
    Friend ReadOnly Property GetPrinterUseComboBox As ComboBox
        Get
            Return GetComboBoxSlot2
        End Get
    End Property

    Friend ReadOnly Property cboWordFilters As ComboBox
        Get
            Return GetComboBoxSlot2
        End Get
    End Property

    ''' <summary>
    ''' GetCheckBoxSlot1 to GetCheckBoxSlot8 each return a distinct check box, one per slot number.
    ''' </summary>
    Friend ReadOnly Property GetCheckBoxSlot1 As CheckBox
        Get
            Return docPrintDrawingsCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot2 As CheckBox
        Get
            Return docPrintReverseCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot3 As CheckBox
        Get
            Return docPrintPropCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot4 As CheckBox
        Get
            Return docPrintBackgroundCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot5 As CheckBox
        Get
            Return docAllowA4CheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot6 As CheckBox
        Get
            Return docUpdateFieldsCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot7 As CheckBox
        Get
            Return docDraftQualityCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot8 As CheckBox
        Get
            Return docPrintHiddenCheckBox
        End Get
    End Property

    ''' <summary>
    ''' cboLookIn forwards to the member GetComboBoxSlot5, so it follows whatever that member
    ''' returns.
    ''' </summary>
    Friend ReadOnly Property cboLookIn As ComboBox
        Get
            Return GetComboBoxSlot5
        End Get
    End Property

    ''' <summary>
    ''' ApplySpreadsheetOptions reads slots 9 to 12 through these aliases. Each box writes a True
    ''' value only when it is checked, and an unchecked box leaves the document's setting as it was.
    ''' </summary>
    Friend ReadOnly Property GetCheckBoxSlot9 As CheckBox
        Get
            Return xlsPageCHCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot10 As CheckBox
        Get
            Return xlsPrintGridCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot11 As CheckBox
        Get
            Return xlsAllowA4CheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSlot12 As CheckBox
        Get
            Return xlsDraftQualityCheckBox
        End Get
    End Property

    ''' <summary>
    ''' GetValueTextBox returns pptSlideRangeFromTextBox.
    ''' </summary>
    Friend ReadOnly Property GetValueTextBox As TextBox
        Get
            Return pptSlideRangeFromTextBox
        End Get
    End Property

    Friend ReadOnly Property GetSecondOptionRadio As RadioButton
        Get
            Return optPptPrintNotesPages
        End Get
    End Property

    Friend ReadOnly Property GetThirdOptionRadio As RadioButton
        Get
            Return optPptPrintFullPage
        End Get
    End Property

    Friend ReadOnly Property GetFirstCheckBox As CheckBox
        Get
            Return chkPptPrintDate
        End Get
    End Property

    Friend ReadOnly Property GetThirdCheckBox As CheckBox
        Get
            Return chkPptScaleToFit
        End Get
    End Property

    ''' <summary>
    ''' This returns the field label9, typed as a GroupBox.
    ''' </summary>
    Friend ReadOnly Property GetFooterGroup As GroupBox
        Get
            Return label9
        End Get
    End Property

    Friend ReadOnly Property GetContentPanel3 As Panel
        Get
            Return _searchDirPanel
        End Get
    End Property

    Friend ReadOnly Property GetLabelOne2 As Label
        Get
            Return _selectedDirLabel
        End Get
    End Property

    ''' <summary>
    ''' The eight file-type check boxes from GetCheckBoxSeven to GetCheckBoxFive2 use number words
    ''' that do not follow their order here. Each one still maps to exactly one distinct field.
    ''' </summary>
    Friend ReadOnly Property GetCheckBoxSeven As CheckBox
        Get
            Return _allFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxEight As CheckBox
        Get
            Return _wordFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxFour As CheckBox
        Get
            Return _excelFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxThree2 As CheckBox
        Get
            Return _powerpointFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxTwo2 As CheckBox
        Get
            Return _publisherFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxNine As CheckBox
        Get
            Return _pdfFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxSix As CheckBox
        Get
            Return _imageFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxFive2 As CheckBox
        Get
            Return _textFilesCheckBox
        End Get
    End Property

    ''' <summary>
    ''' GetEnableCheckBox2 and GetComboSelector return the two load-only controls, a check box and a
    ''' combo box.
    ''' </summary>
    Friend ReadOnly Property GetEnableCheckBox2 As CheckBox
        Get
            Return _loadOnlyCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetComboSelector As ComboBox
        Get
            Return _loadOnlyComboBox
        End Get
    End Property

    ''' <summary>
    ''' GetRadioTwo and radOperatorNotIn return the two directory radio buttons,
    ''' _allDirectoriesOption and _nativeDirectoryOption.
    ''' </summary>
    Friend ReadOnly Property GetRadioTwo As RadioButton
        Get
            Return _allDirectoriesOption
        End Get
    End Property

    Friend ReadOnly Property radOperatorNotIn As RadioButton
        Get
            Return _nativeDirectoryOption
        End Get
    End Property

    Friend ReadOnly Property GetPanelThree As Panel
        Get
            Return _errorLogPanel
        End Get
    End Property

    Friend ReadOnly Property GetOutputBox As RichTextBox
        Get
            Return _errorTraceRichTextBox
        End Get
    End Property

    ''' <summary>
    ''' The status-label aliases named Second, Third, Fifth and Sixth each return a different
    ''' ToolStripStatusLabel.
    ''' </summary>
    Friend ReadOnly Property GetStatusLabelSecond As ToolStripStatusLabel
        Get
            Return _schedulePrintLabel
        End Get
    End Property

    Friend ReadOnly Property GetStatusLabelThird As ToolStripStatusLabel
        Get
            Return _dirWatchLabel
        End Get
    End Property

    Friend ReadOnly Property GetStatusLabelFifth As ToolStripStatusLabel
        Get
            Return _statusMessageLabel
        End Get
    End Property

    Friend ReadOnly Property GetStatusLabelSixth As ToolStripStatusLabel
        Get
            Return _totalFilesLabel
        End Get
    End Property

    Friend ReadOnly Property GetMainMenu As MenuStrip
        Get
            Return menuStrip
        End Get
    End Property

    ''' <summary>
    ''' GetPrintMenuItem returns schedulerMenuItem and GetCloseMenuItem returns dirWatcherMenuItem,
    ''' so these names do not match the items they reach.
    ''' </summary>
    Friend ReadOnly Property GetPrintMenuItem As ToolStripMenuItem
        Get
            Return schedulerMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetCloseMenuItem As ToolStripMenuItem
        Get
            Return dirWatcherMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetEditMenuItem As ToolStripMenuItem
        Get
            Return showSerMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetViewMenuItem As ToolStripMenuItem
        Get
            Return viewShowHidePrintOptionMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetMenuItemOne As ToolStripMenuItem
        Get
            Return removeTaskMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetMenuItemTwo As ToolStripMenuItem
        Get
            Return setTaskStatusMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetStatusMenuItem As ToolStripMenuItem
        Get
            Return _ctxTaskMenuItem
        End Get
    End Property

    ''' <summary>
    ''' ListMenuItem and TrayMenuItem both return _ctxHotFolderMenuItem. Enabling, hiding or
    ''' relabelling it through either name changes the same entry.
    ''' </summary>
    Friend ReadOnly Property ListMenuItem As ToolStripMenuItem
        Get
            Return _ctxHotFolderMenuItem
        End Get
    End Property

    Friend ReadOnly Property TrayMenuItem As ToolStripMenuItem
        Get
            Return _ctxHotFolderMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetMainLayout As TableLayoutPanel
        Get
            Return _mainTable
        End Get
    End Property

    ''' <summary>
    ''' MainSplitContainer returns GetSplitView, but GetMainSplitContainer returns
    ''' GetInnerSplitView, so these two similar names reach different split containers. The Finally
    ''' block of TryAddTask uncollapses Panel2 through GetMainSplitContainer, which is the inner
    ''' one.
    ''' </summary>
    Friend ReadOnly Property MainSplitContainer As SplitContainer
        Get
            Return GetSplitView
        End Get
    End Property

    ''' <summary>
    ''' GetEditorSplit, GetMainSplitContainer and tlpChooseOption all forward to GetInnerSplitView.
    ''' tlpChooseOption is typed SplitContainer.
    ''' </summary>
    Friend ReadOnly Property GetEditorSplit As SplitContainer
        Get
            Return GetInnerSplitView
        End Get
    End Property

    Friend ReadOnly Property GetMainSplitContainer As SplitContainer
        Get
            Return GetInnerSplitView
        End Get
    End Property

    Friend ReadOnly Property tlpChooseOption As SplitContainer
        Get
            Return GetInnerSplitView
        End Get
    End Property

    Friend ReadOnly Property GetFileDialog As OpenFileDialog
        Get
            Return _openFileDialog
        End Get
    End Property

    Friend ReadOnly Property GetFolderDialog As FolderBrowserDialog
        Get
            Return _folderBrowserDialog
        End Get
    End Property

    ''' <summary>
    ''' GetSecondWorker returns _backgroundWorker, the only BackgroundWorker aliased here.
    ''' </summary>
    Friend ReadOnly Property GetSecondWorker As System.ComponentModel.BackgroundWorker
        Get
            Return _backgroundWorker
        End Get
    End Property

    ''' <summary>
    ''' TryAddTask builds each job node in this tree with its children in a fixed order. It finds
    ''' the start time at child 2 and the status at child 4 by position, and then saves the whole
    ''' tree through SaveTreeToXml.
    ''' </summary>
    Friend ReadOnly Property GetTreeView As TreeView
        Get
            Return tvTask
        End Get
    End Property

    ''' <summary>
    ''' GetJobListView, ListView1, GetQueueListView and TreeListView all return GetEntryListView.
    ''' TryAddTask keeps this list sorted by seconds until start and calls Date.Parse on each item's
    ''' Name. An item added through any alias without a parseable date as its name makes that loop
    ''' throw.
    ''' </summary>
    Friend ReadOnly Property GetJobListView As ListView
        Get
            Return GetEntryListView
        End Get
    End Property

    Friend ReadOnly Property ListView1 As ListView
        Get
            Return GetEntryListView
        End Get
    End Property

    Friend ReadOnly Property GetQueueListView As ListView
        Get
            Return GetEntryListView
        End Get
    End Property

    Friend ReadOnly Property TreeListView As ListView
        Get
            Return GetEntryListView
        End Get
    End Property

    Friend ReadOnly Property GetContextMenu As ContextMenuStrip
        Get
            Return _taskContextMenu
        End Get
    End Property

    ''' <summary>
    ''' GetExitMenuItem returns deactivateTaskMenuItem, a different field from the one
    ''' GetExitMenuItem2 returns.
    ''' </summary>
    Friend ReadOnly Property GetExitMenuItem As ToolStripMenuItem
        Get
            Return deactivateTaskMenuItem
        End Get
    End Property

    Friend ReadOnly Property GetSidebarPanel As Panel
        Get
            Return scheduleListPanel
        End Get
    End Property

    Friend ReadOnly Property GetStatusPanel As Panel
        Get
            Return scheduleEditPanel
        End Get
    End Property

    ''' <summary>
    ''' tlpChooseMain and GetEditorLayout both return _scheduleMainPanel.
    ''' </summary>
    Friend ReadOnly Property tlpChooseMain As TableLayoutPanel
        Get
            Return _scheduleMainPanel
        End Get
    End Property

    Friend ReadOnly Property GetEditorLayout As TableLayoutPanel
        Get
            Return _scheduleMainPanel
        End Get
    End Property

    ''' <summary>
    ''' GetScheduleTimer, GetCheckTimer and GetSaveTimer all return ClockTimer, so there is a single
    ''' timer. TryAddTask enables and starts it through GetScheduleTimer, and stopping it or
    ''' changing its Interval through either other name affects that same schedule.
    ''' </summary>
    Friend ReadOnly Property GetScheduleTimer As Timer
        Get
            Return ClockTimer
        End Get
    End Property

    Friend ReadOnly Property GetCheckTimer As Timer
        Get
            Return ClockTimer
        End Get
    End Property

    Friend ReadOnly Property GetSaveTimer As Timer
        Get
            Return ClockTimer
        End Get
    End Property

    ''' <summary>
    ''' TryAddTask reads the job name from this box. Before the duplicate-name check it replaces one
    ''' StringTable string with another.
    ''' </summary>
    Friend ReadOnly Property GetPathTextBox As TextBox
        Get
            Return taskNameTextBox
        End Get
    End Property

    ''' <summary>
    ''' TryAddTask stores this combo box's Text as the only child of the job's second node.
    ''' </summary>
    Friend ReadOnly Property GetSecondComboBox As ComboBox
        Get
            Return _schedulePrinterComboBox
        End Get
    End Property

    ''' <summary>
    ''' GetStartDatePicker returns _scheduleDatePicker and GetEndDatePicker returns
    ''' _scheduleTimePicker. TryAddTask uses only the second one's Value plus one minute as the task
    ''' key, so a picked 10:00 gives a key of 10:01.
    ''' </summary>
    Friend ReadOnly Property GetStartDatePicker As DateTimePicker
        Get
            Return _scheduleDatePicker
        End Get
    End Property

    Friend ReadOnly Property GetEndDatePicker As DateTimePicker
        Get
            Return _scheduleTimePicker
        End Get
    End Property

    Friend ReadOnly Property GetListView As ListView
        Get
            Return repeatSchListView
        End Get
    End Property

    ''' <summary>
    ''' NumericUpDown1 is typed TextBox and returns _repeatMinsTextBox, so callers read its Text
    ''' rather than a numeric Value.
    ''' </summary>
    Friend ReadOnly Property NumericUpDown1 As TextBox
        Get
            Return _repeatMinsTextBox
        End Get
    End Property

    ''' <summary>
    ''' GetCheckBoxTwo and GetCheckBoxThree return schFolderCheckBox and schFilesCheckBox.
    ''' BrowseFolderButton and GetButtonFour below return the matching add buttons.
    ''' </summary>
    Friend ReadOnly Property GetCheckBoxTwo As CheckBox
        Get
            Return schFolderCheckBox
        End Get
    End Property

    Friend ReadOnly Property GetCheckBoxThree As CheckBox
        Get
            Return schFilesCheckBox
        End Get
    End Property

    Friend ReadOnly Property BrowseFolderButton As Button
        Get
            Return addSchFolderButton
        End Get
    End Property

    Friend ReadOnly Property GetButtonFour As Button
        Get
            Return addSchFilesButton
        End Get
    End Property

    ''' <summary>
    ''' GetSavePathTextBox, GetDetailTextBox, FolderPathTextBox and GetExportPathTextBox all return
    ''' schFolderTextBox. Text written through any one of them is read back through all four.
    ''' </summary>
    Friend ReadOnly Property GetSavePathTextBox As TextBox
        Get
            Return schFolderTextBox
        End Get
    End Property

    Friend ReadOnly Property GetDetailTextBox As TextBox
        Get
            Return schFolderTextBox
        End Get
    End Property

    Friend ReadOnly Property FolderPathTextBox As TextBox
        Get
            Return schFolderTextBox
        End Get
    End Property

    Friend ReadOnly Property GetExportPathTextBox As TextBox
        Get
            Return schFolderTextBox
        End Get
    End Property

    ''' <summary>
    ''' PrinterNameField and GetComboBoxSlot9 both return PrinterSelector, so a selection made
    ''' through either name is the same selection.
    ''' </summary>
    Friend ReadOnly Property PrinterNameField As ComboBox
        Get
            Return PrinterSelector
        End Get
    End Property

    Friend ReadOnly Property GetComboBoxSlot9 As ComboBox
        Get
            Return PrinterSelector
        End Get
    End Property

    ''' <summary>
    ''' These two return fields of the same name with a leading underscore.
    ''' </summary>
    Friend ReadOnly Property ConfirmCheckBox As CheckBox
        Get
            Return _confirmCheckBox
        End Get
    End Property

    Friend ReadOnly Property DeleteRadioButton As RadioButton
        Get
            Return _deleteRadioButton
        End Get
    End Property

End Class

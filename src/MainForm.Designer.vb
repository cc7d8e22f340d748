<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private _lastScheduleCheck As System.DateTime
    Private _errorLog As String
    Private _statusText As String
    Private _totalBytes As Long
    Private _processedBytes As Long
    Private _comBridge As Object
    Private _spreadsheetApp As Object
    Private _presentationApp As Object
    Private _cachedFolderTree As Object
    Private _cachedPrinterSettings As Object
    Public Shared FoundFiles As String()
    Private _lastItem As System.Windows.Forms.ListViewItem
    Private _documentPrintState As Object
    Private _currentExtension As Object
    Private _currentFileType As Object
    Private _selectedPrinter As Object
    Private _currentItem As Object
    Private _processedCount2 As Object
    Private _startTime As Object
    Private _endTime As Object
    Private _elapsedTime As Object
    Private _elapsedText As Object
    Private _scaleSettingsState As Object
    Private _orientationState As Object
    Private _duplexState As Object
    Private _colorModeState As Object
    Private _copiesState As Object
    Private _activeModeIndex As Object
    Private _paperSourceState As Object
    Private _copyMode As Object
    Private _qualityState As Object
    Private _activeMode As Object
    Private _borderState As Object
    Private _savedSourceIndex As Object
    Private _annotationState As Object
    Private _printRangeState As Object
    Private _outlineState As Object
    Private _bottomMargin As Object
    Private _outputPath As Object
    Private _datePrintState As Object
    Private _backgroundPrintState As Object
    Private _rangeTo As Object
    Private _draftModeState As Object
    Private _alignMode As Object
    Private _formatName As Object
    Private _folderWatchState As Object
    Private _hotFolderState As Object
    Private _dropX As Object
    Private _dropY As Object
    Private _draggedItems As System.Windows.Forms.ListViewItem()
    Private _taskXmlDocument As System.Xml.XmlDocument
    Private _taskXmlWriter As System.Xml.XmlWriter
    Private _remainingTime As Object
    Private _nextRunTime As System.DateTime
    Private _logBuilder As System.Text.StringBuilder
    Private _loadingDialog As LoadingDialog
    Private _componentContainer As System.ComponentModel.IContainer
    Friend WithEvents _totalFilesLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _batchWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents _folderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents _imageList As System.Windows.Forms.ImageList
    Friend WithEvents _backgroundWorker As System.ComponentModel.BackgroundWorker
    Friend WithEvents _searchDirPanel As System.Windows.Forms.Panel
    Friend WithEvents _searchGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents _loadOnlyComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _changeFolderButton As System.Windows.Forms.Button
    Friend WithEvents _nativeDirectoryOption As System.Windows.Forms.RadioButton
    Friend WithEvents _allDirectoriesOption As System.Windows.Forms.RadioButton
    Friend WithEvents _selectedDirPanel As System.Windows.Forms.Panel
    Friend WithEvents _selectedDirLabel As System.Windows.Forms.Label
    Friend WithEvents _pathCaptionLabel As System.Windows.Forms.Label
    Friend WithEvents _loadFilesButton As System.Windows.Forms.Button
    Friend WithEvents _fileCountLabel As System.Windows.Forms.Button
    Friend WithEvents _toolStripStatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents _imageFilesCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _errorTraceRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents _errorLogCloseButton As System.Windows.Forms.Button
    Friend WithEvents _printDocument2 As System.Windows.Forms.Button
    Friend WithEvents _webBrowser As System.Drawing.Printing.PrintDocument
    Friend WithEvents _schedulePrinterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents _mainSplitContainer As System.Windows.Forms.DateTimePicker
    Friend WithEvents _tableFile As System.Windows.Forms.SplitContainer
    Friend WithEvents _optionsLabel As System.Windows.Forms.Panel
    Friend WithEvents _scheduleTableMain As System.Windows.Forms.Label
    Friend WithEvents _taskListLabel As System.Windows.Forms.Panel
    Friend WithEvents _scheduleInPanel As System.Windows.Forms.Label
    Friend WithEvents _scheduleTaskList As System.Windows.Forms.Panel
    Friend WithEvents _taskNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _taskImageList As System.Windows.Forms.ImageList
    Friend WithEvents _taskContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _editScheduleMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _panel6 As System.Windows.Forms.Panel
    Friend WithEvents _panel10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _panel8 As System.Windows.Forms.Panel
    Friend WithEvents _printerListComboBox As System.Windows.Forms.Panel
    Friend WithEvents _schedulerTimer As System.Windows.Forms.Panel
    Friend WithEvents _sideBarPanel As System.Windows.Forms.Panel
    Friend WithEvents _sideBarSplitContainer As System.Windows.Forms.ComboBox
    Friend WithEvents _tableHotFolderMain As System.Windows.Forms.Timer
    Friend WithEvents _mainHotPanel As System.Windows.Forms.Panel
    Friend WithEvents _hotListPanel As System.Windows.Forms.SplitContainer
    Friend WithEvents _hotFolderTreeView As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _hotFolderListView As System.Windows.Forms.Panel
    Friend WithEvents _hotFolderNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _fileTypesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _printerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _moveToColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _hotStatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _printInColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _hotEditPanel As System.Windows.Forms.ColumnHeader
    Friend WithEvents _tableLayoutPanel11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _tableLayoutPanel21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents _hotCancelButton As System.Windows.Forms.Button
    Friend WithEvents _addToHotListButton As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _tableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _hotPrinterComboBox As System.Windows.Forms.Button
    Friend WithEvents _label23 As System.Windows.Forms.Button
    Friend WithEvents _tableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _label24 As System.Windows.Forms.ComboBox
    Friend WithEvents _directoryPathTextBox As System.Windows.Forms.Label
    Friend WithEvents _browseButton As System.Windows.Forms.Button
    Friend WithEvents _tableLayoutPanel24 As System.Windows.Forms.Label
    Friend WithEvents _tableLayoutPanel25 As System.Windows.Forms.TextBox
    Friend WithEvents _tableLayoutPanel26 As System.Windows.Forms.Button
    Friend WithEvents _label25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _extensionTextBox As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _fileTypesListView As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _columnHeader8 As System.Windows.Forms.Label
    Friend WithEvents _tableLayoutPanel27 As System.Windows.Forms.TextBox
    Friend WithEvents _label26 As System.Windows.Forms.ListView
    Friend WithEvents _selectAllCheckBox As System.Windows.Forms.ColumnHeader
    Friend WithEvents _tableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _label27 As System.Windows.Forms.Label
    Friend WithEvents _moveToFolderTextBox As System.Windows.Forms.CheckBox
    Friend WithEvents _moveToFolderButton As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _panel15 As System.Windows.Forms.Label
    Friend WithEvents _moveToFolderRadioButton As System.Windows.Forms.TextBox
    Friend WithEvents _deleteRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents _panel17 As System.Windows.Forms.Panel
    Friend WithEvents _label28 As System.Windows.Forms.RadioButton
    Friend WithEvents _panel18 As System.Windows.Forms.RadioButton
    Friend WithEvents _panel19 As System.Windows.Forms.Panel
    Friend WithEvents _toolStrip2 As System.Windows.Forms.Label
    Friend WithEvents _newSchTaskButton As System.Windows.Forms.Panel
    Friend WithEvents _toolStripSeparator2 As System.Windows.Forms.Panel
    Friend WithEvents _panel22 As System.Windows.Forms.ToolStrip
    Friend WithEvents _scheduleInTable As System.Windows.Forms.ToolStripButton
    Friend WithEvents _hotFolderInTable As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _panel9 As System.Windows.Forms.Panel
    Friend WithEvents _toolStrip4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _newHotFolderButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripSeparator14 As System.Windows.Forms.Panel
    Friend WithEvents _hotFolderTimer As System.Windows.Forms.ToolStrip
    Friend WithEvents _label29 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _timerHFNumericUpDown As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _tableLayoutPanel12 As System.Windows.Forms.Timer
    Friend WithEvents _label30 As System.Windows.Forms.Label
    Friend WithEvents _batchPrinterLabel As System.Windows.Forms.NumericUpDown
    Friend WithEvents _timerTimeTextBox As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _contextMenuStrip2 As System.Windows.Forms.Label
    Friend WithEvents _editHotFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deleteHotFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _deactivateHotFolderMenuItem As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _hotFolderTextBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _timeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _panel1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _panel2 As System.Windows.Forms.TextBox
    Friend WithEvents _minuteColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _viewLogButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents _toolStripSeparator12 As System.Windows.Forms.Panel
    Friend WithEvents _removeTask1MenuItem As System.Windows.Forms.ColumnHeader
    Friend WithEvents _removeAllTask1MenuItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents _setTaskStatus1MenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripSeparator13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _removeHotFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _hotFolderStatusMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _hotFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripSeparator16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _removeHotFolder1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _hotFolderStatus1MenuItem As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _toolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _viewLogMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _newHotFolder1MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _createDateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _treeFiles As System.Windows.Forms.ToolStripButton
    Friend WithEvents _treeFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _notifyIcon As System.Windows.Forms.ColumnHeader
    Friend WithEvents _contextMenuStrip3 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _openInterfaceMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _shutdownMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxTaskMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _ctxHotFolderMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _toolStripSeparator15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _confirmCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents _panel12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _label31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _repeatMinutesTextBox As System.Windows.Forms.CheckBox
    Friend WithEvents _repeatPanel As System.Windows.Forms.Panel
    Friend WithEvents _repeatLabel As System.Windows.Forms.Label
    Friend WithEvents _repeatMinsTextBox As System.Windows.Forms.TextBox
End Class

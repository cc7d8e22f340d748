Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents _mainTable As System.Windows.Forms.TableLayoutPanel
    Private WithEvents _statusStrip As System.Windows.Forms.StatusStrip
    Private WithEvents _statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents _schedulePrintLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents _dirWatchLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents _processLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents _statusMessageLabel As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents _loadOnlyCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _textFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _powerpointFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _publisherFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _pdfFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _allFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _wordFilesCheckBox As System.Windows.Forms.CheckBox
    Private WithEvents _cancelSerButton As System.Windows.Forms.Button
    Private WithEvents _errorLogPanel As System.Windows.Forms.Panel
    Private WithEvents _scheduleDatePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents _scheduleTimePicker As System.Windows.Forms.DateTimePicker
    Private WithEvents _optionsPanel As System.Windows.Forms.TableLayoutPanel
    Private WithEvents _scheduleMainPanel As System.Windows.Forms.TableLayoutPanel
End Class

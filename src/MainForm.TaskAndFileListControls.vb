' Declares, as WithEvents fields of the main form, the menu items, panels, buttons, table layouts,
' list view and column headers, text boxes, progress bar and toolbar buttons that the form's other
' parts work with. With WithEvents, assigning a control to one of these fields attaches any method
' that names it in a Handles clause, and assigning another control moves those handlers to it.
' Each field stays Nothing until it is assigned. Friend fields can be reached from anywhere in the
' assembly, and Private ones only from MainForm code.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents deleteTaskMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deactivateTaskMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents schedulePanel As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents scheduleListPanel As System.Windows.Forms.Panel
    Friend WithEvents scheduleEditPanel As System.Windows.Forms.Panel
    Friend WithEvents applyScheduleButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Private, so only MainForm code can read or replace this control, unlike the Friend
    ''' applyScheduleButton above.
    ''' </summary>
    Private WithEvents cancelScheduleButton As System.Windows.Forms.Button
    Private WithEvents scheduleDetailPanel As System.Windows.Forms.Button
    Friend WithEvents scheduleLayoutTable As System.Windows.Forms.Panel
    Friend WithEvents scheduleSubTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents scheduleSubTable2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents statusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents scheduleSubTable3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents taskNameTextBox As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The declared type, not the name, decides which events a Handles clause can bind here, so
    ''' this field exposes TextBox events.
    ''' </summary>
    Friend WithEvents fileContextMenu As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The form's ContextMenuStrip is held in this field.
    ''' </summary>
    Friend WithEvents addToTaskMenuItem As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents newTaskMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents deleteSelectedMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents moveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents moveUpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents moveDownMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents printOptionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextSeparator As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The ToolStripSeparator is held here, and contextSeparator above is a menu item.
    ''' </summary>
    Friend WithEvents fileOptionsPanel As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents fileProcessingPanel As System.Windows.Forms.Panel
    Friend WithEvents progressBar As System.Windows.Forms.Panel
    ''' <summary>
    ''' The ProgressBar is held in progressLabel, so progress values go through this field, while
    ''' progressBar is a Panel.
    ''' </summary>
    Friend WithEvents progressLabel As System.Windows.Forms.ProgressBar
    Friend WithEvents progressStatusLabel As System.Windows.Forms.Label
    Friend WithEvents stopButton As System.Windows.Forms.Button
    Friend WithEvents processStatusLabel As System.Windows.Forms.Button
    Friend WithEvents fileListView As System.Windows.Forms.ListView
    Friend WithEvents fileNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents fileStatusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents filePathColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Typed as a ColumnHeader, so only column events and members are reachable through this field.
    ''' </summary>
    Friend WithEvents mainToolStrip As System.Windows.Forms.ColumnHeader
    Friend WithEvents addFilesButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents addFolderButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents deleteSelectedButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents emptyListButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents printTable As System.Windows.Forms.ToolStripButton
    Private WithEvents printLayoutTable As System.Windows.Forms.TableLayoutPanel
    Private WithEvents printSubTable As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents advancePrinterSettingsButton As System.Windows.Forms.Button
    ''' <summary>
    ''' Private Button field, so only MainForm code can handle its Click or replace it.
    ''' </summary>
    Private WithEvents paperOrientationComboBox As System.Windows.Forms.Button
End Class

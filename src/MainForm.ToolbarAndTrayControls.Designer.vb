Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MainToolStripButton As ToolStripButton
    Friend WithEvents MainToolStripSeparator As ToolStripSeparator
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents SecondaryToolStripButton As ToolStripButton
    Friend WithEvents SecondaryToolStripSeparator As ToolStripSeparator
    Public WithEvents RefreshTimer As Timer
    Friend WithEvents TitleLabel As Label
    Friend WithEvents IntervalNumericUpDown As NumericUpDown
    Friend WithEvents TertiaryTableLayout As TableLayoutPanel
    Friend WithEvents ValueLabel As Label
    Private WithEvents StatusStripLabel As ToolStripStatusLabel
    Friend WithEvents InputTextBox As TextBox
    Friend WithEvents ContextMenu As ContextMenuStrip
    Friend WithEvents FileMenuItem As ToolStripMenuItem
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents NameColumnHeader As ColumnHeader
    Friend WithEvents ListPanel As Panel
    Friend WithEvents DetailPanel As Panel
    Friend WithEvents SizeColumnHeader As ColumnHeader
    Friend WithEvents RefreshToolStripButton As ToolStripButton
    Friend WithEvents MenuSeparatorOne As ToolStripSeparator
    Friend WithEvents ExportMenuItem As ToolStripMenuItem
    Friend WithEvents ImportMenuItem As ToolStripMenuItem
    Private WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorTwo As ToolStripSeparator
    Friend WithEvents OptionsMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorThree As ToolStripSeparator
    Private WithEvents ToolsMenuItem As ToolStripMenuItem
    Friend WithEvents RecentMenuItem As ToolStripMenuItem
    Friend WithEvents OpenMenuItem As ToolStripMenuItem
    Friend WithEvents MenuSeparatorFour As ToolStripSeparator
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents SaveAsMenuItem As ToolStripMenuItem
    Private WithEvents PrintMenuItem As ToolStripMenuItem
    Friend WithEvents PreviewMenuItem As ToolStripMenuItem
    Friend WithEvents PrintToolStripButton As ToolStripButton
    Friend WithEvents DateColumnHeader As ColumnHeader
    Friend WithEvents NavigationTreeView As TreeView
    Friend WithEvents SecondaryTreeView As TreeView
    Friend WithEvents TrayIcon As NotifyIcon
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileSearchForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileSearchForm))
        Me.openFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.m_imageListTreeView = New System.Windows.Forms.ImageList(Me.components)
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lstFiles = New System.Windows.Forms.ListView()
        Me.clmFileName = New System.Windows.Forms.ColumnHeader()
        Me.clmPath = New System.Windows.Forms.ColumnHeader()
        Me.clmStatus = New System.Windows.Forms.ColumnHeader()
        Me.clmFileType = New System.Windows.Forms.ColumnHeader()
        Me.panel16 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.panel21 = New System.Windows.Forms.Panel()
        Me.lstTasks = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.panel16.SuspendLayout()
        Me.panel21.SuspendLayout()
        Me.SuspendLayout()
        '
        'folderBrowserDialog1
        '
        Me.folderBrowserDialog1.Description = Global.App.Data.StringTable.GetString108()
        Me.folderBrowserDialog1.Tag = Global.App.Data.StringTable.GetString39()
        '
        'm_imageListTreeView
        '
        Me.m_imageListTreeView.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.m_imageListTreeView.ImageSize = New System.Drawing.Size(1, 24)
        Me.m_imageListTreeView.TransparentColor = System.Drawing.Color.Transparent
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Inset]
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel1, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.panel16, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.panel21, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel6.Name = Global.App.Data.StringTable.GetString109()
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(570, 548)
        Me.TableLayoutPanel6.TabIndex = 4
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Inset]
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Button3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel3, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 329)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = Global.App.Data.StringTable.GetString19()
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(566, 217)
        Me.TableLayoutPanel1.TabIndex = 50
        '
        'Button3
        '
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Button3.Font = New System.Drawing.Font(Global.App.Data.StringTable.GetString5(), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Firebrick
        Me.Button3.Location = New System.Drawing.Point(478, 188)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = Global.App.Data.StringTable.GetString110()
        Me.Button3.Size = New System.Drawing.Size(86, 27)
        Me.Button3.TabIndex = 49
        Me.Button3.Text = Global.App.Data.StringTable.GetString104()
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightCyan
        Me.Panel2.BackgroundImage = CType(Global.BackgroundImages.RoundedBorder(), System.Drawing.Image)
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(2, 2)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel2.Name = Global.App.Data.StringTable.GetString111()
        Me.Panel2.Size = New System.Drawing.Size(562, 27)
        Me.Panel2.TabIndex = 47
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font(Global.App.Data.StringTable.GetString5(), 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(27, 6)
        Me.Label1.Name = Global.App.Data.StringTable.GetString15()
        Me.Label1.Size = New System.Drawing.Size(49, 16)
        Me.Label1.TabIndex = 71
        Me.Label1.Text = Global.App.Data.StringTable.GetString112()
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel3.Controls.Add(Me.lstFiles)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(2, 31)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel3.Name = Global.App.Data.StringTable.GetString14()
        Me.Panel3.Size = New System.Drawing.Size(562, 155)
        Me.Panel3.TabIndex = 48
        '
        'lstFiles
        '
        Me.lstFiles.AllowDrop = True
        Me.lstFiles.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmFileName, Me.clmPath, Me.clmStatus, Me.clmFileType})
        Me.lstFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFiles.Font = New System.Drawing.Font(Global.App.Data.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFiles.ForeColor = System.Drawing.Color.DarkRed
        Me.lstFiles.FullRowSelect = True
        Me.lstFiles.GridLines = True
        Me.lstFiles.HideSelection = False
        Me.lstFiles.Location = New System.Drawing.Point(0, 0)
        Me.lstFiles.Margin = New System.Windows.Forms.Padding(0)
        Me.lstFiles.Name = Global.App.Data.StringTable.GetString113()
        Me.lstFiles.Size = New System.Drawing.Size(562, 155)
        Me.lstFiles.SmallImageList = Me.m_imageListTreeView
        Me.lstFiles.TabIndex = 4
        Me.lstFiles.UseCompatibleStateImageBehavior = False
        Me.lstFiles.View = System.Windows.Forms.View.Details
        '
        'clmFileName
        '
        Me.clmFileName.Text = Global.App.Data.StringTable.GetString114()
        Me.clmFileName.Width = 275
        '
        'clmPath
        '
        Me.clmPath.Text = Global.App.Data.StringTable.GetString115()
        Me.clmPath.Width = 0
        '
        'clmStatus
        '
        Me.clmStatus.DisplayIndex = 3
        Me.clmStatus.Text = Global.App.Data.StringTable.GetString116()
        Me.clmStatus.Width = 126
        '
        'clmFileType
        '
        Me.clmFileType.DisplayIndex = 2
        Me.clmFileType.Text = Global.App.Data.StringTable.GetString117()
        Me.clmFileType.Width = 126
        '
        'panel16
        '
        Me.panel16.BackColor = System.Drawing.Color.LightCyan
        Me.panel16.BackgroundImage = CType(Global.BackgroundImages.RoundedBorder(), System.Drawing.Image)
        Me.panel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel16.Controls.Add(Me.Label15)
        Me.panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel16.Location = New System.Drawing.Point(2, 2)
        Me.panel16.Margin = New System.Windows.Forms.Padding(0)
        Me.panel16.Name = Global.App.Data.StringTable.GetString118()
        Me.panel16.Size = New System.Drawing.Size(566, 27)
        Me.panel16.TabIndex = 47
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font(Global.App.Data.StringTable.GetString5(), 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label15.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(26, 6)
        Me.Label15.Name = Global.App.Data.StringTable.GetString119()
        Me.Label15.Size = New System.Drawing.Size(225, 16)
        Me.Label15.TabIndex = 71
        Me.Label15.Text = Global.App.Data.StringTable.GetString120()
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel21
        '
        Me.panel21.BackColor = System.Drawing.Color.Transparent
        Me.panel21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.panel21.Controls.Add(Me.lstTasks)
        Me.panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panel21.Location = New System.Drawing.Point(2, 31)
        Me.panel21.Margin = New System.Windows.Forms.Padding(0)
        Me.panel21.Name = Global.App.Data.StringTable.GetString121()
        Me.panel21.Size = New System.Drawing.Size(566, 296)
        Me.panel21.TabIndex = 48
        '
        'lstTasks
        '
        Me.lstTasks.Alignment = System.Windows.Forms.ListViewAlignment.[Default]
        Me.lstTasks.AllowColumnReorder = True
        Me.lstTasks.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lstTasks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTasks.Font = New System.Drawing.Font(Global.App.Data.StringTable.GetString5(), 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTasks.FullRowSelect = True
        Me.lstTasks.GridLines = True
        Me.lstTasks.Location = New System.Drawing.Point(0, 0)
        Me.lstTasks.Margin = New System.Windows.Forms.Padding(0)
        Me.lstTasks.Name = Global.App.Data.StringTable.GetString122()
        Me.lstTasks.Size = New System.Drawing.Size(566, 296)
        Me.lstTasks.SmallImageList = Me.m_imageListTreeView
        Me.lstTasks.TabIndex = 4
        Me.lstTasks.UseCompatibleStateImageBehavior = False
        Me.lstTasks.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = Global.App.Data.StringTable.GetString117()
        Me.ColumnHeader1.Width = 125
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = Global.App.Data.StringTable.GetString123()
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = Global.App.Data.StringTable.GetString124()
        Me.ColumnHeader4.Width = 125
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = Global.App.Data.StringTable.GetString125()
        Me.ColumnHeader5.Width = 126
        '
        'FileSearchForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(570, 548)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject(Global.App.Data.StringTable.GetString126()), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = Global.App.Data.StringTable.GetString127()
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = Global.App.Data.StringTable.GetString128()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.panel16.ResumeLayout(False)
        Me.panel16.PerformLayout()
        Me.panel21.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents m_imageListTreeView As System.Windows.Forms.ImageList
    Private WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents panel21 As System.Windows.Forms.Panel
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Private WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstFiles As System.Windows.Forms.ListView
    Friend WithEvents clmFileName As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmPath As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmFileType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lstTasks As System.Windows.Forms.ListView
End Class

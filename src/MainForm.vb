' Builds a list of files in lvFiles, either picked in a file dialog or found by scanning a folder,
' and keeps saved tasks and hot folders in XML files under the common application data folder.
' Picked or found paths go into the shared FoundFiles array, and ProcessSelectedFiles turns each
' one into a list item whose image index depends on its extension. That method can run on a
' background worker, so it writes to controls through SetItemValues, SetItemColumn and
' SetLateProperty, which re-invoke themselves on the UI thread. The _cancelRequested and
' _currentTaskRecord flags let the per-file loop stop a folder walk. Failures are appended to
' _errorLog rather than shown.
Imports System.Drawing.Printing
Imports System.IO
Imports GetAllFiles
Imports App.Data

Partial Public Class MainForm
    Inherits Form

#Region "Declarations"

    Private _processedCount As Integer = 0
    ''' <summary>
    ''' Default pattern. ScanFolder returns to it when the all-files box is checked or when no type
    ''' box adds anything.
    ''' </summary>
    Private _searchPattern As String = StringTable.GetString129()
    ''' <summary>
    ''' Common application data path joined with a fixed suffix. HandleFormLoad reads this file into
    ''' GetTreeView if it exists, and HandleFormClosing writes the tree back to it.
    ''' </summary>
    Private _tasksFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringTable.GetString130()
    ''' <summary>
    ''' Built the same way as the tasks path, and paired with WatchListView.
    ''' </summary>
    Private _hotFoldersFilePath As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & StringTable.GetString131()
    Private _hasSelection As Boolean = False
    Private _printDocument As PrintDocument = New PrintDocument()
    ''' <summary>
    ''' Per-file flag. Any matching extension case in ProcessSelectedFiles sets it, and it is
    ''' cleared after each match so the next file starts false.
    ''' </summary>
    Private _hasFormatMatch As Boolean = False
    Private _hasError As Boolean = False
    ''' <summary>
    ''' Cleared at the start of ScanFolder and ProcessSelectedFiles and checked inside their loops.
    ''' The DoEvents call in the per-file loop gives a handler that sets it the chance to run
    ''' mid-batch.
    ''' </summary>
    Private _cancelRequested As Boolean = False
    ''' <summary>
    ''' Declared as Object but set here only to True or False, so its comparisons are late bound.
    ''' ProcessSelectedFiles sets it when the item cap is reached, and the folder walk in ScanFolder
    ''' stops on it.
    ''' </summary>
    Private _currentTaskRecord As Object = False
    Private _isBusy As Boolean = False
    Private _activeTaskName As String = StringTable.GetString39()
    Private _isLogVisible As Boolean = True
    Private _duplicateFound As Boolean = False
    Private _isHotFolderActive As Boolean = True
    Private _isDirty As Boolean = False
    Private _lastFormWidth As Object = 786
    Private _isDone As Boolean = False
    Private _initialStatus As String = StringTable.GetString39()

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Form and Control Events"

    Private Sub HandleFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' On Error Resume Next moves past a failed save, so the prompt still appears. Both lists
        ' are saved before asking, so they are written even when the close is then cancelled.
        On Error Resume Next
        SaveTreeToXml(GetTreeView, _tasksFilePath)
        SaveListToXml(WatchListView, _hotFoldersFilePath)

        Dim reply = MsgBox(StringTable.GetString132(), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Critical)

        ' No hides the window to the tray icon and cancels the close. Cancel only cancels. Yes
        ' lets the form close.
        If reply = MsgBoxResult.No Then

            Me.WindowState = FormWindowState.Minimized
            Me.Visible = False
            TrayIcon.Visible = True
            e.Cancel = True

        ElseIf reply = MsgBoxResult.Cancel Then

            e.Cancel = True

        ElseIf reply = MsgBoxResult.Yes Then

        End If

    End Sub

    Private Sub HandleFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset on load so the log holds only this session's setup and scan failures.
        _errorLog = StringTable.GetString39()
        TrayIcon.Visible = False

        Try

            ' A failure while setting up the controls is logged and the saved tasks and hot folders
            ' are still loaded, so that closing does not save empty lists over them.
            Try

                GetStatusPanel.Visible = False
                GetSidebarPanel.Visible = True
                ' This sidebar layout is the same one OnCancelTaskClick restores.
                tlpChooseMain.RowStyles(1).Height = 38
                tlpChooseOption.Panel2Collapsed = False
                GetTextBoxTwo.Text = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) & StringTable.GetString133()
                cboLookIn.SelectedIndex = 0
                GetComboBoxSlot7.SelectedIndex = 0
                cboWordFilters.SelectedIndex = 0
                GetComboBoxSlot6.SelectedIndex = 0
                GetComboBoxSlot8.SelectedIndex = 0
                GetComboBoxSlot3.SelectedIndex = 0
                GetComboBoxSlot10.SelectedIndex = 0
                GetSelectorCombo.SelectedIndex = 0
                GetModeCombo.SelectedIndex = 0
                GetComboBoxSlot4.SelectedIndex = 0

                ' GetFilterCombo is filled with every installed font family name before its
                ' default text is set.
                For Each F As FontFamily In System.Drawing.FontFamily.Families
                    GetFilterCombo.Items.Add(F.Name)
                Next

                GetFilterCombo.Text = StringTable.GetString134()
                GetSortCombo.Text = StringTable.GetString135()
                LoadInstalledPrinters()

            Catch ex As Exception

                _errorLog = _errorLog & StringTable.GetString136() & ex.Message

            End Try

            ' Each saved file is optional. When it is missing, its control keeps its designer
            ' contents and its menus are not rebuilt.
            If File.Exists(_tasksFilePath) Then

                Call LoadTreeFromXml(_tasksFilePath, GetTreeView)
                Call RebuildFilterMenus()
                Call RebuildMenus()

            End If

            If File.Exists(_hotFoldersFilePath) Then

                Call LoadListFromXml(_hotFoldersFilePath, WatchListView)
                Call RebuildHotFolderMenus()

            End If

            radOperatorNotIn.Checked = True

        Catch ex As Exception

            _errorLog = _errorLog & StringTable.GetString136() & ex.Message

        End Try

    End Sub

    ''' <summary>
    ''' Public, so it can be called again after the hot-folder list changes. It rebuilds the removal
    ''' menu under two items and the list menu under three.
    ''' </summary>
    Public Sub RebuildHotFolderMenus()

        BuildHotFolderRemoveMenu(OptionsMenuItem)
        BuildHotFolderRemoveMenu(SaveMenuItem)
        BuildListMenu(ToolsMenuItem)
        BuildListMenu(PrintMenuItem)
        BuildListMenu(ListMenuItem)

    End Sub

    Private Sub ShowProgressPanel(sender As Object, e As EventArgs)

        ' BringToFront places the panel above its sibling controls before it is made visible.
        GetPanelThree.BringToFront()
        GetPanelThree.Visible = True

    End Sub

    Private Sub HideProgressPanel(sender As Object, e As EventArgs)

        GetPanelThree.Visible = False

    End Sub

    ''' <summary>
    ''' Each Add handler resets the progress label after browsing, because a scan leaves its last
    ''' per-file text there.
    ''' </summary>
    Private Sub OnAddFilesMenuClick(sender As Object, e As EventArgs)
        Call BrowseFiles()
        barLabelFolderSearch.Text = StringTable.GetString39()
    End Sub

    Private Sub OnAddFolderButtonClick(sender As Object, e As EventArgs)
        Call BrowseFolder()
        barLabelFolderSearch.Text = StringTable.GetString39()
    End Sub

    Private Sub OnAddFilesContextClick(sender As Object, e As EventArgs)
        Call BrowseFiles()
        barLabelFolderSearch.Text = StringTable.GetString39()
    End Sub

    Private Sub OnAddFolderMenuClick(sender As Object, e As EventArgs)
        Call BrowseFolder()
        barLabelFolderSearch.Text = StringTable.GetString39()
    End Sub

    Private Sub ProcessSelectedFiles()

        ' On Error Resume Next skips a failing line, such as one item insert, so the loop
        ' continues with the next file instead of abandoning the batch.
        On Error Resume Next

        _cancelRequested = False
        Dim fileCount = FoundFiles.Length - 1
        Dim foundFileName As String
        Dim fileExtension As String

        Dim itemCount As Integer = lvFiles.Items.Count

        For n As Integer = 0 To FoundFiles.Length - 1

            ' Without activation the list is capped at 5 items in total, not per batch, because
            ' the live count is checked before each add. At the cap the message is shown,
            ' _currentTaskRecord is set so a folder walk also stops, and the remaining files are
            ' dropped.
            If Not AppOptions.IsActivated And lvFiles.Items.Count >= 5 Then

                MsgBox(StringTable.GetString137(), MsgBoxStyle.OkOnly)
                _currentTaskRecord = True
                Exit For

            End If

            ' Shows n + 1 so the first file reads as 1. Both updates go through SetLateProperty
            ' because this loop can run on a worker thread.
            SetLateProperty(barLabelFolderSearch, barLabelFolderSearch, StringTable.GetString138() & n + 1 & StringTable.GetString139())
            SetLateProperty(GetStatusLabelSixth, GetStatusLabelSixth, itemCount)

            ' Cancelling leaves the whole method. DoEvents then lets pending UI messages, such as
            ' a cancel click, run before the next file.
            If _cancelRequested = True Then Exit Sub
            Application.DoEvents()

            Dim filename As String = FoundFiles(n)
            Dim foundFile As String = Path.GetFileName(filename)
            ' A file is skipped when the first two characters of its name equal GetString140.
            foundFileName = Mid(foundFile, 1, 2)

            If foundFileName <> StringTable.GetString140() Then

                ' Items are keyed by full path (see SetItemValues), so a path already in the list
                ' is not added twice.
                If Not lvFiles.Items.ContainsKey(filename) Then

                    ' Only the first three characters of the extension, dot included, are
                    ' compared, in lowercase. "Report.DOCX" gives ".DOCX", then ".DO", then ".do",
                    ' so longer extensions that share a prefix fall into the same case.
                    fileExtension = Mid(Path.GetExtension(filename), 1, 3).ToLower

                    ' Each case sets the flag and adds the file with its own type text. Several
                    ' cases share image index 7, 3, 14 or 0, so those extensions get the same
                    ' thumbnail.
                    Select Case fileExtension
                    Case StringTable.GetString141()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 0, StringTable.GetString159())
                    Case StringTable.GetString142()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 1, StringTable.GetString160())
                    Case StringTable.GetString143()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 2, StringTable.GetString161())
                    Case StringTable.GetString144()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 6, StringTable.GetString162())
                    Case StringTable.GetString145()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 4, StringTable.GetString163())
                    Case StringTable.GetString146()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString164())
                    Case StringTable.GetString147()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString165())
                    Case StringTable.GetString148()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString166())
                    Case StringTable.GetString149()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString167())
                    Case StringTable.GetString150()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString168())
                    Case StringTable.GetString151()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 7, StringTable.GetString169())
                    Case StringTable.GetString152()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 3, StringTable.GetString170())
                    Case StringTable.GetString153()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 3, StringTable.GetString171())
                    Case StringTable.GetString154()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 3, StringTable.GetString172())
                    Case StringTable.GetString155()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 3, StringTable.GetString173())
                    Case StringTable.GetString156()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 14, StringTable.GetString174())
                    Case StringTable.GetString157()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 14, StringTable.GetString175())
                    Case StringTable.GetString158()
                        _hasFormatMatch = True
                        AddFileItem(lvFiles, foundFile, filename, 0, StringTable.GetString176())
                    Case Else
                    End Select

                    ' An extension that matched no case leaves the flag false and gets image index
                    ' 9.
                    If _hasFormatMatch = False Then

                        AddFileItem(lvFiles, foundFile, filename, 9, StringTable.GetString177())

                    Else

                        _hasFormatMatch = False

                    End If

                End If

            End If

        Next

    End Sub

    Private Sub AddFileItem(lv As ListView, strFileName As String, strFilePath As String, thumbIndex As Integer, strFileType As String)

        ' x is read before the insert, so it is the index the new item receives, and both sub-item
        ' calls address that item. Invoke is synchronous, so the insert finishes before the
        ' sub-items are added even when this runs off the UI thread.
        Dim x As Integer = lv.Items.Count

        Try

            ' Fills the columns in order: file name as the item text, then the GetString39 text,
            ' then the full path.
            SetItemValues(lv, thumbIndex, strFileName, strFilePath)
            SetItemColumn(lv, x, StringTable.GetString39())
            SetItemColumn(lv, x, strFilePath)

        Catch ex As Exception

            _errorLog = _errorLog & StringTable.GetString178() & ex.Message

        End Try

    End Sub

    ''' <summary>
    ''' lv is an Object, so its members are late bound. On a worker thread InvokeRequired is true,
    ''' and the method wraps itself in AddItemInvoker and runs again through the form's Invoke. On
    ''' the UI thread it adds the item with the full path as key, the name as text and thumbIndex as
    ''' the image index.
    ''' </summary>
    Private Sub SetItemValues(lv As Object, thumbIndex As Integer, strFileName As String, strFilePath As String)

        If lv.InvokeRequired Then

            Dim x As New AddItemInvoker(AddressOf SetItemValues)
            Invoke(x, New Object() {lv, thumbIndex, strFileName, strFilePath})

        Else

            lv.Items.Add(strFilePath, strFileName, thumbIndex)

        End If

    End Sub

    ''' <summary>
    ''' Uses the same marshalling as SetItemValues. ctr must be an existing item index, or
    ''' Items(ctr) throws.
    ''' </summary>
    Private Sub SetItemColumn(lv As Object, ctr As Integer, strText As String)

        If lv.InvokeRequired Then

            Dim x As New SetItemColumnInvoker(AddressOf SetItemColumn)
            Invoke(x, New Object() {lv, ctr, strText})

        Else

            lv.Items(ctr).SubItems.Add(strText)

        End If

    End Sub

    ''' <summary>
    ''' ctl only decides which thread runs the update. CallByName then sets the property named by
    ''' GetString183 on target. Callers here pass the same control for both.
    ''' </summary>
    Private Sub SetLateProperty(ctl As Object, target As Object, strText As String)

        If ctl.InvokeRequired Then

            Dim x As New SetLatePropertyInvoker(AddressOf SetLateProperty)
            Invoke(x, New Object() {ctl, target, strText})

        Else

            CallByName(target, StringTable.GetString183(), CallType.Let, strText)

        End If

    End Sub

    ''' <summary>
    ''' Runs ProcessSelectedFiles directly on the UI thread. A dialog cancel leaves before
    ''' FoundFiles is touched. Clearing FileName stops the dialog from preselecting the last choice.
    ''' </summary>
    Private Sub BrowseFiles()

        GetFileDialog.Filter = StringTable.GetString184()
        GetFileDialog.FileName = Nothing

        If GetFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        FoundFiles = GetFileDialog.FileNames

        Try

            ' An empty selection re-enables GetMainLayout and leaves without showing the panel.
            If FoundFiles.Length = 0 Then

                GetMainLayout.Enabled = True
                Exit Sub

            End If

            GetStatusLabelFifth.Text = StringTable.GetString185()
            barLabelFolderSearch.Text = StringTable.GetString186()
            GetTransferProgressBar.Visible = False
            ' Row 3 of GetDetailLayout opens to 120 to show the list panel while files are added,
            ' and collapses back to 0 afterwards. DoEvents paints it before the loop starts.
            GetDetailLayout.RowStyles(3).Height = 120
            GetListPanel.Visible = True
            Application.DoEvents()

            If FoundFiles.Length > 0 Then

                ProcessSelectedFiles()
                ' FoundFiles is a shared field that ScanFolder also fills, so it is cleared once
                ' its batch is processed.
                FoundFiles = Nothing

            End If

            GetStatusLabelSixth.Text = lvFiles.Items.Count
            GetDetailLayout.RowStyles(3).Height = 0
            GetListPanel.Visible = False

            GetStatusLabelFifth.Text = StringTable.GetString187()

            ' These two controls are enabled here when the list has items, but they are not
            ' disabled when it is empty.
            If lvFiles.Items.Count > 0 Then

                btnSave.Enabled = True
                GetHelpMenuItem.Enabled = True

            End If

        Catch ex As Exception

            _errorLog = _errorLog & StringTable.GetString188() & ex.Message

        End Try

    End Sub

    ''' <summary>
    ''' With GetEditMenuItem checked, the chosen folder is only shown in GetContentPanel3 and the
    ''' scan waits for HandleScanClick. Otherwise the scan starts at once. In both cases the path is
    ''' kept in GetLabelOne2, which ScanFolder reads.
    ''' </summary>
    Private Sub BrowseFolder()

        If GetEditMenuItem.Checked = True Then

            GetContentPanel3.BringToFront()
            GetContentPanel3.Visible = True

        End If

        Application.DoEvents()
        GetFolderDialog.Description = StringTable.GetString189()
        GetFolderDialog.SelectedPath = StringTable.GetString39()

        Try

            ' Cancelling clears the stored path and hides the panel.
            If GetFolderDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then

                GetLabelOne2.Text = StringTable.GetString39()
                GetContentPanel3.SendToBack()
                GetContentPanel3.Visible = False
                Exit Sub

            Else

                GetLabelOne2.Text = GetFolderDialog.SelectedPath

            End If

            If GetEditMenuItem.Checked = False Then

                ScanFolder()

            End If

        Catch ex As Exception

            _errorLog = _errorLog & StringTable.GetString190() & ex.Message

        End Try

    End Sub

    Private Sub HandleScanClick(sender As Object, e As EventArgs)
        ScanFolder()
    End Sub

    ''' <summary>
    ''' Builds a search pattern from the type boxes. It then either walks the folder tree on the UI
    ''' thread or hands the top folder's files to GetSecondWorker. Afterwards it collapses the
    ''' progress row and refreshes the item count.
    ''' </summary>
    Private Sub ScanFolder()

        GetContentPanel3.Visible = False
        GetStatusLabelFifth.Text = StringTable.GetString191()
        barLabelFolderSearch.Text = StringTable.GetString186()
        GetTransferProgressBar.Visible = False
        GetDetailLayout.RowStyles(3).Height = 120
        GetListPanel.BringToFront()
        GetListPanel.Visible = True
        Application.DoEvents()
        _cancelRequested = False

        If Directory.Exists(GetLabelOne2.Text) Then

            ' GetCheckBoxEight starts the pattern and the next six boxes append their parts in
            ' fixed order. GetEnableCheckBox2 replaces all of them with GetString199 followed by
            ' the GetComboSelector text.
            If GetCheckBoxSeven.Checked = False Then

                _searchPattern = StringTable.GetString39()

                If GetCheckBoxEight.Checked = True Then _searchPattern = StringTable.GetString192()
                If GetCheckBoxFour.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString193()
                If GetCheckBoxThree2.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString194()
                If GetCheckBoxTwo2.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString195()
                If GetCheckBoxNine.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString196()
                If GetCheckBoxSix.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString197()
                If GetCheckBoxFive2.Checked = True Then _searchPattern = _searchPattern & StringTable.GetString198()
                If GetEnableCheckBox2.Checked = True Then _searchPattern = StringTable.GetString199() & GetComboSelector.Text

                ' When no box added anything, the all-files box is checked on screen so it matches
                ' the default pattern used.
                If _searchPattern = StringTable.GetString39() Then

                    GetCheckBoxSeven.Checked = True
                    _searchPattern = StringTable.GetString129()

                End If

            Else

                ' The all-files box takes the field's initial pattern, not the one of an earlier scan.
                _searchPattern = StringTable.GetString129()

            End If

            ' 0 is cast to DirectoryOption and passed to every search below.
            Dim SO = 0

            ' FolderArray acts as a queue read by index: seed is the next folder and limit is the
            ' number queued. For example, a root with subfolders A and B: the first pass handles
            ' the root, leaving seed 1 and limit 3, and the next pass handles A and queues A's
            ' children. Folders are therefore visited level by level until seed reaches limit.
            If GetRadioTwo.Checked = True Then

                Dim processDirectory As String

                Dim FolderArray As New List(Of String)
                Dim seed = 0
                Dim limit As Integer = 0

                FolderArray.Add(GetLabelOne2.Text)
                limit = 1
                seed = 0
                _currentTaskRecord = False

                Do

                    processDirectory = FolderArray(seed)

                    Try

                        ' GetString199 is replaced by GetString200 in the pattern before each
                        ' search.
                        FoundFiles = CustomDirectory.GetFiles(processDirectory, _searchPattern.Replace(StringTable.GetString199(), StringTable.GetString200()), CType(SO, CustomDirectory.DirectoryOption))

                        If FoundFiles.Length > 0 Then

                            ProcessSelectedFiles()
                            FoundFiles = Nothing

                        End If

                    Catch ex As Exception

                        _errorLog = _errorLog & StringTable.GetString201() & ex.Message

                    Finally

                        ' seed advances in Finally, so a folder whose files cannot be listed is
                        ' passed over, not retried endlessly.
                        seed += 1

                    End Try

                    ' The cap flag or a cancel ends the walk after a folder's files, before its
                    ' subfolders are queued.
                    If _currentTaskRecord = True Or _cancelRequested Then Exit Do

                    Try

                        ' Reuses FoundFiles for subfolder paths once that folder's file batch is
                        ' done. Subfolders are still listed when the file listing failed, because
                        ' processDirectory was set first.
                        FoundFiles = Directory.GetDirectories(processDirectory)

                        If FoundFiles.Length > 0 Then

                            limit += FoundFiles.Length
                            FolderArray.AddRange(FoundFiles)

                        End If

                        FoundFiles = Nothing

                    Catch ex As Exception

                        _errorLog = _errorLog & StringTable.GetString202() & ex.Message

                    End Try

                    If _currentTaskRecord = True Or _cancelRequested Then Exit Do

                Loop While seed < limit

            Else

                ' As in the walk above, a folder that cannot be read is logged and the scan ends.
                Try

                    ' The top folder's files are processed on GetSecondWorker. This method pumps
                    ' messages with DoEvents until the worker finishes, so the UI keeps responding
                    ' and FoundFiles is not cleared while still in use.
                    FoundFiles = CustomDirectory.GetFiles(GetLabelOne2.Text, _searchPattern.Replace(StringTable.GetString199(), StringTable.GetString200()), CType(SO, CustomDirectory.DirectoryOption))

                    If FoundFiles.Length > 0 Then

                        GetSecondWorker.RunWorkerAsync()

                        Do While GetSecondWorker.IsBusy

                            Application.DoEvents()

                        Loop

                        FoundFiles = Nothing

                    End If

                Catch ex As Exception

                    _errorLog = _errorLog & StringTable.GetString201() & ex.Message

                End Try

            End If

        Else

            ' A missing folder shows a message and collapses the panel. It leaves before the count
            ' and buttons are updated.
            MsgBox(StringTable.GetString203(), MsgBoxStyle.OkOnly)
            GetDetailLayout.RowStyles(3).Height = 0
            GetListPanel.Visible = False
            GetStatusLabelFifth.Text = StringTable.GetString187()
            Exit Sub

        End If

        GetStatusLabelSixth.Text = lvFiles.Items.Count
        GetDetailLayout.RowStyles(3).Height = 0
        GetListPanel.Visible = False
        GetStatusLabelFifth.Text = StringTable.GetString187()

        If lvFiles.Items.Count > 0 Then

            btnSave.Enabled = True
            GetHelpMenuItem.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Runs ProcessSelectedFiles from a BackgroundWorker DoWork event. This is the case the invoker
    ''' helpers handle.
    ''' </summary>
    Private Sub HandleScanWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs)
        ProcessSelectedFiles()
    End Sub

    Private Sub OnAddFilesButtonClick(sender As Object, e As EventArgs)
        Call BrowseFiles()
        barLabelFolderSearch.Text = StringTable.GetString39()
    End Sub

    Private Sub HandleClearAllClick(sender As Object, e As EventArgs)
        ClearAllItems()
    End Sub

    Private Sub HandleClearAllMenuClick(sender As Object, e As EventArgs)
        ClearAllItems()
    End Sub

    ''' <summary>
    ''' An empty list only gets an information message. Otherwise, after confirmation, every item is
    ''' removed and the count label is set to GetString207 instead of being read from the list.
    ''' </summary>
    Public Sub ClearAllItems()

        If lvFiles.Items.Count = 0 Then

            MsgBox(StringTable.GetString204(), MsgBoxStyle.Information, StringTable.GetString205())

        Else

            Dim confirm = MsgBox(StringTable.GetString206(), MsgBoxStyle.YesNo)

            If confirm = MsgBoxResult.Yes Then

                lvFiles.Items.Clear()
                GetStatusLabelSixth.Text = StringTable.GetString207()

            End If

        End If

    End Sub

    Private Sub HandleRemoveClick(sender As Object, e As EventArgs)
        RemoveSelectedItems()
    End Sub

    Private Sub HandleRemoveMenuClick(sender As Object, e As EventArgs)
        RemoveSelectedItems()
    End Sub

    Private Sub HandleRemoveKeyClick(sender As Object, e As EventArgs)
        RemoveSelectedItems()
    End Sub

    ''' <summary>
    ''' Checks for an empty list first, then for no selection. Only then does it ask for
    ''' confirmation and remove items, with the progress row shown.
    ''' </summary>
    Private Sub RemoveSelectedItems()

        Dim lvItem As ListViewItem

        If lvFiles.Items.Count = 0 Then

            MsgBox(StringTable.GetString204(), MsgBoxStyle.Information)

        ElseIf lvFiles.SelectedItems.Count = 0 Then

            MsgBox(StringTable.GetString208(), MsgBoxStyle.Information)

        Else

            Try

                Dim confirm = MsgBox(StringTable.GetString209(), MsgBoxStyle.YesNo)

                If confirm = MsgBoxResult.Yes Then

                    barLabelFolderSearch.Text = StringTable.GetString210()
                    GetDetailLayout.RowStyles(3).Height = 120
                    GetListPanel.Visible = True
                    Application.DoEvents()

                    ' When every item is selected, the whole list is cleared in one call instead
                    ' of removing items one by one.
                    If lvFiles.Items.Count = lvFiles.SelectedItems.Count Then

                        lvFiles.Items.Clear()

                    Else

                        For Each lvItem In lvFiles.SelectedItems

                            lvFiles.Items.Remove(lvItem)

                        Next

                    End If

                    GetStatusLabelSixth.Text = lvFiles.Items.Count

                End If

            Catch ex As Exception

                _errorLog = _errorLog & StringTable.GetString211() & ex.Message

            Finally

                ' Finally also runs on a No answer and on errors, so the progress row is always
                ' collapsed and its label reset.
                barLabelFolderSearch.Text = StringTable.GetString39()
                GetDetailLayout.RowStyles(3).Height = 0
                GetListPanel.Visible = False

            End Try

        End If

    End Sub

    Private Sub HandleBrowseFolderClick(sender As Object, e As EventArgs)
        BrowseFolder()
    End Sub

    ''' <summary>
    ''' Clears the navigation tree and restores the starting layout from HandleFormLoad: status
    ''' panel hidden, sidebar shown, row 1 of tlpChooseMain at 38 and Panel2 of tlpChooseOption
    ''' expanded.
    ''' </summary>
    Private Sub OnCancelTaskClick(sender As Object, e As EventArgs)

        NavigationTreeView.Nodes.Clear()
        GetStatusPanel.Visible = False
        GetStatusPanel.SendToBack()
        GetSidebarPanel.Visible = True
        tlpChooseMain.RowStyles(1).Height = 38
        tlpChooseOption.Panel2Collapsed = False

    End Sub

#End Region

End Class

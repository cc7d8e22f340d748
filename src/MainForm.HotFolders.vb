' Keeps a watch list of hot folders in WatchListView and runs the work for each one when it falls
' due. Each row is keyed by its source folder path, and subitems 1 to 7 hold the filter, printer
' name, target folder, status, a time display, the next run time and the interval in minutes.
' AddNewItem and UpdateExistingItem fill these columns from the edit panel once ValidateInput
' passes. UpdateItemTimers later reads them and hands each active, due row to ProcessFolder, which
' locks the UI, runs a background worker and RunBatch, then moves or deletes the folder's
' contents. Every status change ends in RefreshMenus, so the three drop-down menus match the rows.
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Security.Cryptography
Imports App.Data
Imports Microsoft.Win32

Partial Public Class MainForm
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Loads the data into drop down list.
  ''' </summary>
  Sub BuildListMenu(menuItem As ToolStripMenuItem)
    With menuItem
      ' When the list is empty the menu is only disabled, so any drop-down items built earlier
      ' stay in place.
      If WatchListView.Items.Count > 0 Then
        ' Clearing first lets each rebuild start fresh, and the handlers are attached only to the
        ' new items, so one click runs one handler.
        .DropDownItems.Clear()
        'Create stop
        .DropDownItems.Add(StringTable.GetString433())
        AddHandler .DropDownItems(.DropDownItems.Count - 1).Click, AddressOf MarkAllItemsRed
        'Create Start
        .DropDownItems.Add(StringTable.GetString434())
        AddHandler .DropDownItems(.DropDownItems.Count - 1).Click, AddressOf MarkAllItemsGreen
        'Create Seperator
        .DropDownItems.Add(StringTable.GetString221())
        'Create list
        For Each i As ListViewItem In WatchListView.Items
          ' Column 4 holds the row status, and the prefix chosen here is what OnTrayItemClick
          ' later tests with StartsWith to pick the status to apply.
          If i.SubItems(4).Text = StringTable.GetString218() Then
            .DropDownItems.Add(StringTable.GetString222() & i.Text)
          Else
            .DropDownItems.Add(StringTable.GetString223() & i.Text)
          End If
          ' The tooltip carries the row key, which is the source folder path, so the click handler
          ' can find its row even when two folders share a display name.
          .DropDownItems(.DropDownItems.Count - 1).ToolTipText = i.Name
          AddHandler .DropDownItems(.DropDownItems.Count - 1).Click, AddressOf OnTrayItemClick
        Next
        .Enabled = True
      Else
        .Enabled = False
      End If
    End With
  End Sub

  ''' <summary>
  ''' Turns off Printers
  ''' </summary>
  Sub MarkAllItemsRed()
    For Each i As ListViewItem In WatchListView.Items
      ' Writes the same status text that ApplyItemStatus sets for its GetString225 case, so
      ' UpdateItemTimers skips every row until it is turned back on.
      i.SubItems(4).Text = StringTable.GetString217()
      i.BackColor = System.Drawing.Color.IndianRed
    Next
    RefreshMenus()
  End Sub

  Sub RefreshMenus()
    ' The same rows feed all three menus, so any status change has to rebuild each of them to keep
    ' them in step.
    BuildListMenu(ToolsMenuItem)
    BuildListMenu(PrintMenuItem)
    BuildListMenu(TrayMenuItem)
  End Sub

  ''' <summary>
  ''' Turns on Printers
  ''' </summary>
  Sub MarkAllItemsGreen()
    For Each i As ListViewItem In WatchListView.Items
      ' Sets the status that UpdateItemTimers checks for, so every row becomes eligible to run
      ' again.
      i.SubItems(4).Text = StringTable.GetString218()
      i.BackColor = System.Drawing.Color.MediumSeaGreen
    Next
    RefreshMenus()
  End Sub

  Sub OnTrayItemClick(sender As Object, e As EventArgs)
    ' ApplyItemStatus works on the first selected row, so the row named by this menu item must be
    ' the only one selected.
    WatchListView.SelectedItems.Clear()
    ' The row is found by a key read from the clicked menu item through CallByName, so that value
    ' must match a WatchListView key exactly.
    WatchListView.Items(CallByName(sender, StringTable.GetString227(), CallType.Get).ToString).Selected = True
    If sender.ToString.StartsWith(StringTable.GetString225()) Then
      ApplyItemStatus(StringTable.GetString225())
    Else
      ApplyItemStatus(StringTable.GetString228())
    End If
  End Sub


  ''' <summary>
  ''' Toggles the select listview item
  ''' </summary>
  Sub ApplyItemStatus(status As String)
    Try
      ' An empty selection makes SelectedItems(0) throw. The empty Catch swallows that, so nothing
      ' changes except that the menus are still rebuilt afterwards.
      With WatchListView.SelectedItems(0)
        ' Passing GetString225 turns a row off (GetString217, red). Any other value turns it on
        ' (GetString218, green).
        If status = StringTable.GetString225() Then
          .SubItems(4).Text = StringTable.GetString217()
          .BackColor = System.Drawing.Color.IndianRed
          .ForeColor = System.Drawing.Color.White
        Else
          .SubItems(4).Text = StringTable.GetString218()
          If .Index = 0 Then
            .BackColor = System.Drawing.Color.MediumSeaGreen
            .ForeColor = System.Drawing.Color.White
          Else
            .BackColor = System.Drawing.Color.MediumSeaGreen
            .ForeColor = System.Drawing.Color.White
          End If
        End If
      End With
    Catch ex As Exception
    End Try
    RefreshMenus()
  End Sub

  Private Sub OnCheckTimesClick(sender As Object, e As EventArgs)
    UpdateItemTimers()
  End Sub

  Sub UpdateItemTimers()
    With WatchListView
      For Each i As ListViewItem In .Items
        If i.SubItems(4).Text = StringTable.GetString218() Then
          ' Column 6 holds the next run time as text, and subtracting Now gives the time left
          ' until that run.
          _remainingTime = DateTime.Parse(i.SubItems(6).Text).Subtract(Now)
          ' Passed three integers, the TimeSpan constructor treats them as hours, minutes and
          ' seconds, so the time left is rebuilt from just those parts.
          _remainingTime = New TimeSpan(CInt(CallByName(_remainingTime, StringTable.GetString435(), CallType.Get)), CInt(CallByName(_remainingTime, StringTable.GetString316(), CallType.Get)), CInt(CallByName(_remainingTime, StringTable.GetString317(), CallType.Get)))
          If CallByName(_remainingTime, StringTable.GetString436(), CallType.Get) < 0 Then 'Restart the printer
            ' The arguments follow ProcessFolder's order: the filter from column 1, the row key as
            ' the source path, and the target from column 3.
            ProcessFolder(i.SubItems(1).Text, i.Name, i.SubItems(3).Text)
            ' The next run is counted from now, not from the old due time. For example, with
            ' column 7 at 5, the next run becomes now plus 5 minutes.
            i.SubItems(6).Text = Now.AddMinutes(i.SubItems(7).Text)
          Else
            ' Only rows that are not yet due show their countdown. A due row keeps its old display
            ' text until a later tick.
            i.SubItems(5).Text = _remainingTime.ToString
          End If
        End If
      Next
    End With
  End Sub

  Function HasMatchingWmiObjects() As Boolean
    Dim Qry As String = StringTable.GetString322()
    Dim Searcher As New Management.ManagementObjectSearcher(Qry)
    Dim WMICollector As Management.ManagementObjectCollection = Searcher.Get
    ' Returns True as soon as the WMI query from GetString322 yields at least one object.
    If WMICollector.Count > 0 Then
      Return True
    Else
      Return False
    End If
  End Function

  Sub MoveOrDeleteFolderContents(moveItems As Boolean, targetPath As String, sourcePath As String)
    Try
      With New DirectoryInfo(sourcePath)
        'move everything into printed directory
        For Each subs As DirectoryInfo In .GetDirectories
          If moveItems Then
            Directory.Move(subs.FullName, targetPath & StringTable.GetString437() & subs.Name)
          Else
            Directory.Delete(subs.FullName, True)
          End If
        Next
        For Each fileEntry As FileInfo In .GetFiles
          Try
            If moveItems Then
              File.Move(fileEntry.FullName, targetPath & StringTable.GetString437() & fileEntry.Name)
            Else
              File.Delete(fileEntry.FullName)
            End If
          Catch ex As Exception
            ' When a file operation fails, FileListView is cleared and the same operation is
            ' retried once. A second failure also ends the pass through the outer handler.
            FileListView.Items.Clear()
            If moveItems Then
              File.Move(fileEntry.FullName, targetPath & StringTable.GetString437() & fileEntry.Name)
            Else
              File.Delete(fileEntry.FullName)
            End If
          End Try
        Next
      End With
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Sub ProcessFolder(filter As String, sourcePath As String, targetPath As String)
    ' ProcessFolder pumps messages further down, so the menus are disabled and the timers stopped
    ' first, keeping their handlers from starting another run mid-batch.
    StopTimers()
    Dim t = filter
    ' Only the top folder is searched here. ValidateInput searches all subfolders.
    ' A folder that cannot be read is logged and skipped like an empty one.
    Try
      ' The GetString199 to GetString200 replacement here matches the one in ValidateInput, so
      ' both searches read the filter the same way.
      FoundFiles = GetAllFiles.CustomDirectory.GetFiles(sourcePath, t.Replace(StringTable.GetString199(), StringTable.GetString200()), GetAllFiles.CustomDirectory.DirectoryOption.TopDirectoryOnly)
    Catch ex As Exception
      _errorLog &= StringTable.GetString201() & ex.Message
      FoundFiles = Nothing
    End Try
    ' When there is nothing to process, the batch and the cleanup are skipped, but StartTimers
    ' still runs at Skip.
    If FoundFiles Is Nothing OrElse FoundFiles.Length = 0 Then GoTo Skip
    GetStatusLabelThird.Text = StringTable.GetString438()
    GetStatusLabelThird.ForeColor = Color.DarkGreen
    FileListView.Items.Clear()
    GetSecondWorker.RunWorkerAsync()
    ' DoEvents keeps the window responsive while the worker runs, and RunBatch waits until the
    ' worker has finished.
    Do While GetSecondWorker.IsBusy
      Application.DoEvents()
    Loop
    RunBatch()
    GetStatusLabelThird.Text = StringTable.GetString439()
    GetStatusLabelThird.ForeColor = Color.Maroon
    ' A target equal to GetString39 is the value OnFolderOptionChanged stores for the delete
    ' option, so the source contents are deleted instead of moved.
    If targetPath = StringTable.GetString39() Then
      MoveOrDeleteFolderContents(False, targetPath, sourcePath)
    Else
      MoveOrDeleteFolderContents(True, targetPath, sourcePath)
    End If
Skip:
    StartTimers()
  End Sub

  'Core functions of program
  Private Sub OnHotFolderPaneCheckedChanged(sender As Object, e As EventArgs)
    UpdatePanelLayout()
  End Sub
  Private Sub OnEmptyHandlerClick(sender As Object, e As EventArgs)
  End Sub
  Private Sub OnManageListClick(sender As Object, e As EventArgs)
    Services.Shell.ListManagerForm.ItemsListView.Items.Clear()
    AppendTreeNodes(Services.Shell.ListManagerForm.ItemsListView)
    Services.Shell.ListManagerForm.ShowDialog()
  End Sub
  Private Sub ShowRightPanel(sender As Object, e As EventArgs)
    MainSplitContainer.Panel2Collapsed = False
  End Sub
  Private Sub ShowLeftPanel(sender As Object, e As EventArgs)
    MainSplitContainer.Panel1Collapsed = False
  End Sub

  Private Sub OnBackToMainClick(sender As Object, e As EventArgs)
    ShowMainView()
  End Sub
  Private Sub OnBrowseLabelClick(sender As Object, e As EventArgs)
    SourceFolderTextBox.Text = BrowseForFolder(SourceFolderTextBox)
  End Sub


  ''' <summary>
  ''' Set printer settings to add mode
  ''' </summary>
  Sub ShowMainView()
    ' OnSaveHotFolderClick checks this button text to decide between AddNewItem and
    ' UpdateExistingItem, so the text selects add mode.
    SaveButton.Text = StringTable.GetString212()
    EditPanel.Visible = True
    ListPanel.Visible = False
    EditPanel.BringToFront()
    MainTableLayout.RowStyles(1).Height = 0
    MainSplitContainer.Panel1Collapsed = True
  End Sub

  ''' <summary>
  ''' Set printer settings to Edit mode
  ''' </summary>
  Sub ShowEditView()
    ' With no selected row, every line that reads SelectedItems(0) fails and is skipped, so the
    ' panel still opens, showing whatever the fields held before.
    On Error Resume Next
    SaveButton.Text = StringTable.GetString231()
    ' The old key is kept separately because the user may edit SourceFolderTextBox, and
    ' UpdateExistingItem needs the old key to find the row.
    EditKeyTextBox.Text = WatchListView.SelectedItems(0).Name
    SourceFolderTextBox.Text = WatchListView.SelectedItems(0).Name
    PrinterSelector.Text = WatchListView.SelectedItems(0).SubItems(2).Text
    IntervalNumericUpDown.Value = CInt(WatchListView.SelectedItems(0).SubItems(7).Text)
    If WatchListView.SelectedItems(0).SubItems(3).Text = StringTable.GetString39() Then
      DeleteRadioButton.Checked = True
      TargetFolderTextBox.Text = StringTable.GetString39()
    Else
      MoveRadioButton.Checked = True
      TargetFolderTextBox.Text = WatchListView.SelectedItems(0).SubItems(3).Text
    End If
    FilterTextBox.Text = WatchListView.SelectedItems(0).SubItems(1).Text
    EditPanel.Visible = True
    ListPanel.Visible = False
    EditPanel.BringToFront()
    MainTableLayout.RowStyles(1).Height = 0
    MainSplitContainer.Panel1Collapsed = True
  End Sub

  ''' <summary>
  ''' Shows the browse dialog.
  ''' </summary>
  Function BrowseForFolder(target As Object) As String
    ' Resetting SelectedPath before showing the dialog lets the check below tell whether a folder
    ' was picked.
    GetFolderDialog.SelectedPath = StringTable.GetString39()
    GetFolderDialog.Description = StringTable.GetString440()
    GetFolderDialog.ShowDialog()
    ' When no folder was chosen, the caller gets back the current value of the target control,
    ' read by name, so its text stays as it was.
    If GetFolderDialog.SelectedPath = StringTable.GetString39() Then Return CStr(CallByName(target, StringTable.GetString273(), CallType.Get)) Else Return GetFolderDialog.SelectedPath
  End Function
  Private Sub OnBrowseTargetClick(sender As Object, e As EventArgs)
    TargetFolderTextBox.Text = BrowseForFolder(TargetFolderTextBox)
  End Sub

  Private Sub OnFolderOptionChanged(sender As Object, e As EventArgs)
    If MoveRadioButton.Checked Then
      TargetFolderTextBox.Enabled = True
      TargetFolderLabel.Enabled = True
      TargetBrowseButton.Enabled = True
    Else
      TargetFolderTextBox.Enabled = False
      TargetFolderLabel.Enabled = False
      ' ProcessFolder and ShowEditView compare the target against this same value to recognise
      ' delete mode.
      TargetFolderTextBox.Text = StringTable.GetString39()
      TargetBrowseButton.Enabled = False
    End If
  End Sub

  Private Sub OnCancelEditClick(sender As Object, e As EventArgs)
    EditPanel.Visible = False
    ListPanel.Visible = True
    ListPanel.BringToFront()
    ' The value 38 restores the row height that ShowMainView and ShowEditView set to 0, and the
    ' save paths set the same value.
    MainTableLayout.RowStyles(1).Height = 38
    MainSplitContainer.Panel1Collapsed = False
  End Sub

  'User clicks the save printer settings.
  Private Sub OnSaveHotFolderClick(sender As Object, e As EventArgs)
    If SaveButton.Text = StringTable.GetString212() Then
      AddNewItem()
    Else
      UpdateExistingItem(EditKeyTextBox.Text)
    End If
  End Sub

  ''' <summary>
  ''' Saves an edited printer.
  ''' </summary>
  Sub UpdateExistingItem(itemKey As String)
    If Not ValidateInput() Then Exit Sub
    ' The new source folder must not be another row's key.
    If WatchListView.Items.ContainsKey(SourceFolderTextBox.Text) AndAlso WatchListView.Items(SourceFolderTextBox.Text) IsNot WatchListView.Items(itemKey) Then
      MsgBox(StringTable.GetString449() & SourceFolderTextBox.Text & StringTable.CachedString450())
      Exit Sub
    End If
    With WatchListView.Items(itemKey)
      .SubItems(0).Text = Path.GetFileName(SourceFolderTextBox.Text)
      .SubItems(1).Text = FilterTextBox.Text
      .SubItems(2).Text = PrinterNameField.Text
      .SubItems(3).Text = TargetFolderTextBox.Text
      ' Saving always turns the row back on and restarts its countdown from now.
      .SubItems(4).Text = StringTable.GetString218()
      .SubItems(5).Text = IntervalNumericUpDown.Value & StringTable.GetString441()
      .SubItems(6).Text = Now.AddMinutes(Convert.ToDouble(IntervalNumericUpDown.Value))
      .SubItems(7).Text = IntervalNumericUpDown.Value
      ' The key is renamed last. This matters because OnTrayItemClick and UpdateItemTimers use the
      ' key as the source folder path.
      .Name = SourceFolderTextBox.Text
    End With
    InputTextBox.Text = IntervalNumericUpDown.Value
    _nextRunTime = Now.AddMinutes(Convert.ToDouble(IntervalNumericUpDown.Value))
    EditPanel.Visible = False
    ListPanel.Visible = True
    ListPanel.BringToFront()
    MainTableLayout.RowStyles(1).Height = 38
    MainSplitContainer.Panel1Collapsed = False
    RefreshTimer.Enabled = True
    RefreshTimer.Start()
  End Sub

  ''' <summary>
  ''' Checks to see if the Printer is acceptable for adding to the list
  ''' </summary>
  Function ValidateInput() As Boolean
    If SourceFolderTextBox.Text.Trim = StringTable.GetString39() Then
      MsgBox(StringTable.GetString442())
      SourceFolderTextBox.Focus()
      Return False
    End If
    If Not DeleteRadioButton.Checked Then
      ' Source and target are compared after trimming, so paths that differ only by outer spaces
      ' count as the same folder.
      If SourceFolderTextBox.Text.Trim = TargetFolderTextBox.Text.Trim Then
        MsgBox(StringTable.GetString443())
        Return False
      End If
    End If

    Dim AcceptedFiles As String = FilterTextBox.Text
    If AcceptedFiles = StringTable.GetString39() Then
      AcceptedFiles = StringTable.GetString444()
    End If
    ' This search covers all subfolders, so files nested deeper also lead to the prompts below,
    ' even though ProcessFolder handles only the top folder.
    Dim ta = GetAllFiles.CustomDirectory.GetFiles(SourceFolderTextBox.Text.Trim, AcceptedFiles.Replace(StringTable.GetString199(), StringTable.GetString200()), GetAllFiles.CustomDirectory.DirectoryOption.AllDirectories)
    If ta Is Nothing OrElse ta.Length = 0 Then GoTo Skip
    ' Answering No rejects the save. Answering Yes to both questions deletes, via Kill, the files
    ' matching the source folder path joined with GetString447 before the save goes ahead.
    If MsgBox(StringTable.GetString445(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
      If MsgBox(StringTable.GetString446(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
        Kill(SourceFolderTextBox.Text & StringTable.GetString447())
      End If
    Else
      Return False
    End If
Skip:
    Return True
  End Function

  Sub AddNewItem()
    Try
      If Not ValidateInput() Then Exit Sub
      With WatchListView
        ' The source folder path is the row key, so each folder can appear only once in the list.
        If Not .Items.ContainsKey(SourceFolderTextBox.Text) Then
          .Items.Add(SourceFolderTextBox.Text, Path.GetFileName(SourceFolderTextBox.Text), 0)
          ' The subitems must be added in this order because columns 1 to 7 are read by fixed
          ' index throughout the form.
          .Items(.Items.Count - 1).SubItems.Add(FilterTextBox.Text)
          .Items(.Items.Count - 1).SubItems.Add(PrinterNameField.Text)
          .Items(.Items.Count - 1).SubItems.Add(TargetFolderTextBox.Text)
          .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString218())
          .Items(.Items.Count - 1).SubItems.Add(IntervalNumericUpDown.Value & StringTable.GetString448())
          .Items(.Items.Count - 1).SubItems.Add(Now.AddMinutes(Convert.ToDouble(IntervalNumericUpDown.Value)))
          .Items(.Items.Count - 1).SubItems.Add(IntervalNumericUpDown.Value)
        Else
          MsgBox(StringTable.GetString449() & SourceFolderTextBox.Text & StringTable.CachedString450())
          Exit Sub
        End If
        .Items(.Items.Count - 1).BackColor = System.Drawing.Color.MediumSeaGreen
        .Items(.Items.Count - 1).ForeColor = System.Drawing.Color.White
      End With
      InputTextBox.Text = IntervalNumericUpDown.Value
      EditPanel.Visible = False
      ListPanel.Visible = True
      ListPanel.BringToFront()
      MainTableLayout.RowStyles(1).Height = 38
      MainSplitContainer.Panel1Collapsed = False
      ' Only a new row is written straight to the list file here, followed by a timer restart and
      ' a menu rebuild.
      SaveListToXml(WatchListView, _hotFoldersFilePath)
      RefreshTimer.Enabled = True
      RefreshTimer.Start()
      RebuildHotFolderMenus()
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub

  Sub StopTimers()
    ' Disabling the menus and toolbars blocks user commands while ProcessFolder runs, and
    ' StartTimers reverses each of these steps.
    GetMainMenu.Enabled = False
    CommandToolStrip.Enabled = False
    GetActionLayout.Enabled = False
    ClockTimer.Stop()
    RefreshTimer.Stop()
  End Sub

  Sub StartTimers()
    GetMainMenu.Enabled = True
    CommandToolStrip.Enabled = True
    GetActionLayout.Enabled = True
    ClockTimer.Start()
    RefreshTimer.Start()
  End Sub

  Private Sub OnNewEntryClick(sender As Object, e As EventArgs)
    ' With nothing selected in FileListView, every file is selected before the tree is reloaded.
    If FileListView.SelectedItems.Count = 0 Then
      SelectAllItems()
    End If
    GetPathTextBox.Text = StringTable.GetString39()
    GetPathTextBox.Focus()
    LoadTree(False)
  End Sub
  Private Sub OnNewEntryMenuClick(sender As Object, e As EventArgs)
    If FileListView.SelectedItems.Count = 0 Then
      SelectAllItems()
    End If
    GetPathTextBox.Text = StringTable.GetString39()
    GetPathTextBox.Focus()
    LoadTree(False)
  End Sub

  'Select all
  Sub SelectAllItems()
    For Each i As ListViewItem In FileListView.Items
      i.Selected = True
    Next
  End Sub

  'Show Context menu
  Private Sub OnHotFolderListMouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)
    ' The right-click needs at least one selected row, but the row under the pointer decides the
    ' label, and a click on empty space does nothing.
    If e.Button = Windows.Forms.MouseButtons.Right And WatchListView.SelectedItems.Count > 0 Then
      Dim clickedItem As ListViewItem = WatchListView.GetItemAt(e.X, e.Y)
      If clickedItem Is Nothing Then Exit Sub
      Select Case clickedItem.SubItems(4).Text
        ' The label set here is passed on by OnToggleStatusClick, so a row showing GetString218 is
        ' switched to GetString217 and the reverse.
        Case StringTable.GetString218()
          ViewMenuItem.Text = StringTable.GetString225()
        Case StringTable.GetString217()
          ViewMenuItem.Text = StringTable.GetString228()
      End Select
      ContextMenu.Show(WatchListView, e.X, e.Y)
    End If
  End Sub


  Private Sub OnEditItemClick(sender As Object, e As EventArgs)
    ShowEditView()
  End Sub
  Private Sub OnToggleStatusClick(sender As Object, e As EventArgs)
    If ViewMenuItem.Text = StringTable.GetString228() Then
      ApplyItemStatus(StringTable.GetString228())
    Else
      ApplyItemStatus(StringTable.GetString225())
    End If
  End Sub
  Private Sub OnDeleteItemClick(sender As Object, e As EventArgs)
    ' Needs a selected row, and removes that row by its key.
    WatchListView.Items.RemoveByKey(WatchListView.Items(WatchListView.SelectedIndices(0)).Name)
    RebuildHotFolderMenus()
  End Sub

  Private Sub OnShowPanelClick(sender As Object, e As EventArgs)
    GetPanelThree.Visible = True
    GetPanelThree.BringToFront()
  End Sub

  Private Sub OnPlaceholderClick(sender As Object, e As EventArgs)
  End Sub


  'Move listview column
  Private Sub OnFormResize(sender As Object, e As EventArgs) Handles Me.Resize
    With FileListView
      ' The column changes by however much the form width changed since the resize began. For
      ' example, a width of 800 at start and 950 now gives 175 + 150 = 325. Before any
      ' ResizeBegin, _lastFormWidth holds its initial 786.
      .Columns(0).Width = 175 + (Me.Width - _lastFormWidth)
    End With
  End Sub

  'Save old form width
  Private Sub OnRecordFormWidth(sender As Object, e As EventArgs) Handles Me.ResizeBegin
    _lastFormWidth = Me.Width
  End Sub

  'Actvates the Add Screen.
  Private Sub OnViewListClick(sender As Object, e As EventArgs)
    ShowMainView()
  End Sub

  'Opens the help file
  Private Sub OnOpenWebsiteClick(sender As Object, e As EventArgs)
    Process.Start(AppOptions.HelpUrl)
  End Sub

  Private Sub OnManageListMenuClick(sender As Object, e As EventArgs)
    ' The list is cleared before it is filled so repeated openings do not duplicate entries, and
    ' ShowDialog then blocks until the manager closes.
    Services.Shell.ListManagerForm.ItemsListView.Items.Clear()
    AppendTreeNodes(Services.Shell.ListManagerForm.ItemsListView)
    Services.Shell.ListManagerForm.ShowDialog()
  End Sub
  Private Sub OnManageListToolClick(sender As Object, e As EventArgs)
    Services.Shell.ListManagerForm.ItemsListView.Items.Clear()
    AppendTreeNodes(Services.Shell.ListManagerForm.ItemsListView)
    Services.Shell.ListManagerForm.ShowDialog()
  End Sub
  Private Sub OnManageListContextClick(sender As Object, e As EventArgs)
    Services.Shell.ListManagerForm.ItemsListView.Items.Clear()
    AppendTreeNodes(Services.Shell.ListManagerForm.ItemsListView)
    Services.Shell.ListManagerForm.ShowDialog()
  End Sub

  Private Sub OnCheckedModeChanged(sender As Object, e As EventArgs)
    ' The two check boxes exclude each other. Unchecking the other box here fires its own handler
    ' in turn.
    If GetCheckBoxThree.Checked Then
      FolderPathTextBox.Text = StringTable.GetString39()
      GetButtonFour.Enabled = True
      BrowseFolderButton.Enabled = False
      GetCheckBoxTwo.Checked = False
      LoadTree(False)
    Else
      GetButtonFour.Enabled = False
    End If
  End Sub

  Private Sub OnSecondModeChanged(sender As Object, e As EventArgs)
    ' The first call only sets the flag and skips the checkbox logic, so later changes are the
    ' ones that take effect.
    If Not _isLogVisible Then
      _isLogVisible = True
    Else
      If GetCheckBoxTwo.Checked Then
        BrowseFolderButton.Enabled = True
        GetButtonFour.Enabled = False
        GetCheckBoxThree.Checked = False
        SelectFolder(True)
      Else
        BrowseFolderButton.Enabled = False
      End If
    End If
  End Sub
  Private Sub OnDeleteSelectedClick(sender As Object, e As EventArgs)
    If TreeListView.SelectedItems.Count = 0 Then Exit Sub
    If MsgBox(StringTable.GetString238() & TreeListView.SelectedItems(0).Text & StringTable.GetString239(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
      ' The tree node and the list item share one key, so both are removed by the same name, and
      ' the tree removal comes first while the item is still selected.
      GetTreeView.Nodes.RemoveByKey(TreeListView.SelectedItems(0).Name)
      TreeListView.Items.RemoveByKey(TreeListView.SelectedItems(0).Name)
      RebuildFilterMenus()
      RebuildMenus()
      ' The menus are rebuilt before the tree is saved, so both reflect the removal.
      SaveTreeToXml(GetTreeView, _tasksFilePath)
    End If
  End Sub
  Private Sub OnTreeNodeClick(sender As Object, e As TreeNodeMouseClickEventArgs)
    MessageBox.Show(e.Node.Name)
  End Sub
  Private Sub OnTreeKeyDown(sender As Object, e As KeyEventArgs)
    Try
      If e.KeyCode = Keys.Delete Then
        ' At least one child must remain under the first root node. Any error, such as having no
        ' selected node, is swallowed by the empty Catch.
        If NavigationTreeView.Nodes(0).Nodes.Count > 1 Then
          NavigationTreeView.SelectedNode.Remove()
        End If
      End If
    Catch ex As Exception
    End Try
  End Sub

  Private Sub OnManageListButtonClick(sender As Object, e As EventArgs)
    Services.Shell.ListManagerForm.ItemsListView.Items.Clear()
    AppendTreeNodes(Services.Shell.ListManagerForm.ItemsListView)
    Services.Shell.ListManagerForm.ShowDialog()
  End Sub
End Class

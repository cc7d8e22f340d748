' Manages a task list kept in two views that must stay paired by key: items in the entry list and
' top-level nodes in GetTreeView, where an item's Name equals its node's Name. Each task node
' holds child groups read by index: 0 a navigation subtree, 1 a combo value, 2 a date, 3 checked
' item names and 4 a status. Status changes, single or bulk, write both views and then call
' RebuildMenus, which regenerates three identical status menus from the list. RebuildFilterMenus
' and BuildNodeMenu build other menus the same way, and every generated task item carries its key
' for the click handler to find the task again. Editing runs OpenEntry, which fills the editor and
' records _lastItem, then OnSaveClick, which writes back and saves the tree to _tasksFilePath; the
' mode label text chooses the add or edit branch. Most methods append caught exceptions to
' _errorLog instead of raising them.
Imports App.Data

Partial Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Puts the editor into add mode by setting the mode label to GetString212, the text
    ''' OnSaveClick checks for its add branch. With keepNodes False the navigation tree is rebuilt
    ''' as one root (key and text GetString213, image 5) holding a copy of each selected source
    ''' item; with True the current nodes stay. Either way Nodes(0) must exist afterwards, or the
    ''' count check throws and the error is only logged.
    ''' </summary>
    Public Sub LoadTree(ByVal keepNodes As Boolean)
        Try
            GetPrintMenuItem().Checked = True
            GetSplitView().Panel2Collapsed = False
            GetEditorSplit().Panel2Collapsed = True
            GetModeLabel().Text = StringTable.GetString212()
            GetEditorLayout().RowStyles(1).Height = 0
            GetSidebarPanel().Visible = False
            GetStatusPanel().BringToFront()
            GetStatusPanel().Visible = True
            If keepNodes = False Then
                Dim tree As TreeView = NavigationTreeView()
                tree.Visible = True
                tree.Nodes.Clear()
                tree.Nodes.Add(StringTable.GetString213(), StringTable.GetString213(), 5, 5)
                ' Children keep the source item's Name as their key, so OpenEntry's ContainsKey
                ' check can skip them when dragged items are merged in.
                For Each item As ListViewItem In GetSourceListView().SelectedItems
                    tree.Nodes(0).Nodes.Add(item.Name, item.Text, item.ImageIndex, item.ImageIndex)
                Next
                tree = Nothing
            End If
            ' Button four's text shows whether the root got any children, e.g. no source selection
            ' gives GetString214.
            If NavigationTreeView().Nodes(0).Nodes.Count = 0 Then
                GetButtonFour().Text = StringTable.GetString214()
            Else
                GetButtonFour().Text = StringTable.GetString215()
            End If
            NavigationTreeView().Nodes(0).ExpandAll()
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString216() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' GetString217 is the status that ApplyStatus pairs with IndianRed and StopTimers.
    ''' </summary>
    Public Sub DeactivateAllTasks()
        ApplyStatus(StringTable.GetString217())
    End Sub

    ''' <summary>
    ''' GetString218 is the status that ApplyStatus pairs with MediumSeaGreen and StartTimers.
    ''' </summary>
    Public Sub ActivateAllTasks()
        ApplyStatus(StringTable.GetString218())
    End Sub

    Public Sub RebuildMenus()
        Try
            ' With no tasks the three menus are only disabled, and their old items stay in place.
            If GetEntryListView().Items.Count > 0 Then
                GetMenuItemTwo().DropDownItems.Clear()
                HelpMenuItem().DropDownItems.Clear()
                GetStatusMenuItem().DropDownItems.Clear()
                ' Each menu opens with the same three fixed items: deactivate-all at index 0,
                ' activate-all at index 1, then GetString221. Each handler is attached by index
                ' right after its Add.
                GetMenuItemTwo().DropDownItems.Add(StringTable.GetString219())
                AddHandler GetMenuItemTwo().DropDownItems(0).Click, Sub(sender As Object, e As EventArgs)
                                                                        DeactivateAllTasks()
                                                                    End Sub
                GetMenuItemTwo().DropDownItems.Add(StringTable.GetString220())
                AddHandler GetMenuItemTwo().DropDownItems(GetMenuItemTwo().DropDownItems.Count - 1).Click, Sub(sender As Object, e As EventArgs)
                                                                                                               ActivateAllTasks()
                                                                                                           End Sub
                GetMenuItemTwo().DropDownItems.Add(StringTable.GetString221())
                HelpMenuItem().DropDownItems.Add(StringTable.GetString219())
                AddHandler HelpMenuItem().DropDownItems(0).Click, Sub(sender As Object, e As EventArgs)
                                                                      DeactivateAllTasks()
                                                                  End Sub
                HelpMenuItem().DropDownItems.Add(StringTable.GetString220())
                AddHandler HelpMenuItem().DropDownItems(HelpMenuItem().DropDownItems.Count - 1).Click, Sub(sender As Object, e As EventArgs)
                                                                                                           ActivateAllTasks()
                                                                                                       End Sub
                HelpMenuItem().DropDownItems.Add(StringTable.GetString221())
                GetStatusMenuItem().DropDownItems.Add(StringTable.GetString219())
                AddHandler GetStatusMenuItem().DropDownItems(0).Click, Sub(sender As Object, e As EventArgs)
                                                                           DeactivateAllTasks()
                                                                       End Sub
                GetStatusMenuItem().DropDownItems.Add(StringTable.GetString220())
                AddHandler GetStatusMenuItem().DropDownItems(GetStatusMenuItem().DropDownItems.Count - 1).Click, Sub(sender As Object, e As EventArgs)
                                                                                                                     ActivateAllTasks()
                                                                                                                 End Sub
                GetStatusMenuItem().DropDownItems.Add(StringTable.GetString221())
                ' The per-task prefix shows the task's current status: GetString222 when column 1
                ' holds GetString218, GetString223 for any other status.
                For Each item As ListViewItem In GetEntryListView().Items
                    If item.SubItems(1).Text = StringTable.GetString218() Then
                        HelpMenuItem().DropDownItems.Add(StringTable.GetString222() & item.Text)
                        GetMenuItemTwo().DropDownItems.Add(StringTable.GetString222() & item.Text)
                        GetStatusMenuItem().DropDownItems.Add(StringTable.GetString222() & item.Text)
                    Else
                        HelpMenuItem().DropDownItems.Add(StringTable.GetString223() & item.Text)
                        GetMenuItemTwo().DropDownItems.Add(StringTable.GetString223() & item.Text)
                        GetStatusMenuItem().DropDownItems.Add(StringTable.GetString223() & item.Text)
                    End If
                    ' lastIndex is taken from HelpMenuItem only. It fits the other two menus
                    ' because all three get identical adds in the same order, e.g. with two tasks
                    ' the second task sits at index 4 in each. An add made to one menu alone would
                    ' put tooltips and handlers on the wrong items.
                    Dim lastIndex As Integer = HelpMenuItem().DropDownItems.Count - 1
                    ' The tooltip holds the task key, which OnStatusMenuClick reads back to select
                    ' the task.
                    HelpMenuItem().DropDownItems(lastIndex).ToolTipText = item.Name
                    GetMenuItemTwo().DropDownItems(lastIndex).ToolTipText = item.Name
                    GetStatusMenuItem().DropDownItems(lastIndex).ToolTipText = item.Name
                    AddHandler GetMenuItemTwo().DropDownItems(lastIndex).Click, AddressOf OnStatusMenuClick
                    AddHandler HelpMenuItem().DropDownItems(lastIndex).Click, AddressOf OnStatusMenuClick
                    AddHandler GetStatusMenuItem().DropDownItems(lastIndex).Click, AddressOf OnStatusMenuClick
                Next
                GetMenuItemTwo().Enabled = True
                HelpMenuItem().Enabled = True
                GetStatusMenuItem().Enabled = True
            Else
                GetStatusMenuItem().Enabled = False
                GetMenuItemTwo().Enabled = False
                HelpMenuItem().Enabled = False
            End If
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString224() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Works on the first selected entry; with no selection SelectedItems(0) throws and the error
    ''' is only logged. Status GetString225 marks the task GetString217 in red, and any other value
    ''' marks it GetString218 in green. The text goes to column 1 and to the keyed node's status
    ''' child. Unlike ApplyStatus, this does not start or stop timers.
    ''' </summary>
    Public Sub SetItemStatus(ByVal status As String)
        Try
            Dim item As ListViewItem = GetEntryListView().SelectedItems(0)
            If status = StringTable.GetString225() Then
                item.SubItems(1).Text = StringTable.GetString217()
                item.BackColor = Color.IndianRed
                item.ForeColor = Color.White
                ' The node is found by the item's Name, so both views must share keys. A missing
                ' node, or one with fewer than five groups, throws after the list item has already
                ' changed.
                GetTreeView().Nodes(item.Name).Nodes(4).Nodes(0).Text = StringTable.GetString217()
            Else
                item.SubItems(1).Text = StringTable.GetString218()
                If item.Index = 0 Then
                    item.BackColor = Color.MediumSeaGreen
                    item.ForeColor = Color.White
                Else
                    item.BackColor = Color.MediumSeaGreen
                    item.ForeColor = Color.White
                End If
                GetTreeView().Nodes(item.Name).Nodes(4).Nodes(0).Text = StringTable.GetString218()
            End If
            ' The menus are rebuilt so their prefixes show the new status.
            RebuildMenus()
            item = Nothing
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString226() & ex.Message
        End Try
    End Sub

    Public Sub OnStatusMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The list item is found by the key stored on the clicked menu item and made the only
            ' selected one, as SetItemStatus works on the first selected item. An unknown key
            ' gives Nothing, the Selected assignment throws, and the catch logs it.
            GetEntryListView().SelectedItems.Clear()
            GetEntryListView().Items(CallByName(sender, StringTable.GetString227(), CallType.Get).ToString()).Selected = True
            ' sender.ToString gives the menu item's text, which begins with the prefix
            ' RebuildMenus gave it. Only a text starting with GetString225 is passed on as that
            ' status; any other text takes SetItemStatus's other branch.
            If sender.ToString.StartsWith(StringTable.GetString225()) Then
                SetItemStatus(StringTable.GetString225())
            Else
                SetItemStatus(StringTable.GetString228())
            End If
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString229() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Writes one status to every task in both views. StopTimers or StartTimers runs once per task,
    ''' so with an empty list neither is called. ForeColor is left unchanged. If a task lacks its
    ''' tree node, the loop stops part way with earlier tasks already changed, and the Finally still
    ''' rebuilds the menus.
    ''' </summary>
    Public Sub ApplyStatus(ByVal status As String)
        Try
            For Each item As ListViewItem In GetEntryListView().Items
                item.SubItems(1).Text = status
                GetTreeView().Nodes(item.Name).Nodes(4).Nodes(0).Text = status
                If status = StringTable.GetString217() Then
                    item.BackColor = Color.IndianRed
                    StopTimers()
                Else
                    item.BackColor = Color.MediumSeaGreen
                    StartTimers()
                End If
            Next
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString230() & ex.Message
        Finally
            RebuildMenus()
        End Try
    End Sub

    ''' <summary>
    ''' Needs a selection: with none, SelectedItems(0) throws here outside any Try.
    ''' </summary>
    Private Sub OnItemDoubleClick(ByVal sender As Object, ByVal e As EventArgs)
        OpenEntry(GetEntryListView().SelectedItems(0).Name, False)
    End Sub

    Public Sub OpenEntry(ByVal entryName As String, ByVal appendDragged As Boolean)
        Try
            GetEditorSplit().Panel2Collapsed = True
            GetEditorLayout().RowStyles(1).Height = 0
            GetModeLabel().Text = StringTable.GetString231()
            ' The task keyed by entryName, remembered for the edit branch of OnSaveClick.
            _lastItem = GetEntryListView().Items(entryName)
            ' The task's node is matched by Text, not by key, and only the first match is loaded.
            ' An unknown entryName leaves _lastItem Nothing, and the first comparison throws into
            ' the catch.
            For Each node As TreeNode In GetTreeView().Nodes
                If node.Text = _lastItem.Text Then
                    ' Groups are read by index: 3 holds the checked item names, 1 the combo value,
                    ' 0 the navigation subtree and 2 the start date.
                    CheckItemsFromList(node.Nodes(3).Nodes(0).Text)
                    GetPathTextBox().Text = node.Text
                    GetSecondComboBox().Text = node.Nodes(1).Nodes(0).Text
                    NavigationTreeView().Nodes.Clear()
                    ' A clone is shown so that edits in the navigation tree leave the stored node
                    ' untouched until OnSaveClick inserts a clone of its own.
                    CallByName(NavigationTreeView().Nodes, StringTable.GetString232(), CallType.Method, node.Nodes(0).Clone())
                    If node.Nodes(0).Text = StringTable.GetString233() Then
                        GetDetailTextBox().Text = node.Nodes(0).Nodes(0).Text
                        _isLogVisible = False
                        GetCheckBoxTwo().Checked = True
                    Else
                        GetCheckBoxThree().Checked = True
                    End If
                    ' Set by OnNodeMenuClick: items stored by CaptureSelection are added under the
                    ' root unless a child with the same key is already there, and _draggedItems is
                    ' then cleared to Nothing.
                    If appendDragged Then
                        For Each item As ListViewItem In _draggedItems
                            If NavigationTreeView().Nodes(0).Nodes.ContainsKey(item.Name) = False Then
                                NavigationTreeView().Nodes(0).Nodes.Add(item.Name, item.Text, item.ImageIndex, item.ImageIndex)
                            End If
                        Next
                        _draggedItems = Nothing
                    End If
                    ' CDate reads text that OnSaveClick wrote with CStr, so both use the current
                    ' culture's date format.
                    GetStartDatePicker().Value = CDate(node.Nodes(2).Nodes(0).Text)
                    Exit For
                End If
            Next
            If NavigationTreeView().Nodes.Count > 0 Then
                NavigationTreeView().Nodes(0).ExpandAll()
            End If
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString234() & ex.Message
        Finally
            ' The Finally shows the status panel even if loading failed.
            GetSidebarPanel().Visible = False
            GetStatusPanel().BringToFront()
            GetStatusPanel().Visible = True
        End Try
    End Sub

    ''' <summary>
    ''' Fills two delete menus with the same layout: clear-all at index 0, GetString221 at index 1,
    ''' then one item per task. Each task item has its key as tooltip and OnFilterMenuClick as
    ''' handler.
    ''' </summary>
    Public Sub RebuildFilterMenus()
        Try
            If GetEntryListView().Items.Count > 0 Then
                GetMenuItemOne().DropDownItems.Clear()
                ExportMenuItem().DropDownItems.Clear()
                GetMenuItemOne().DropDownItems.Add(StringTable.GetString235())
                ExportMenuItem().DropDownItems.Add(StringTable.GetString235())
                AddHandler GetMenuItemOne().DropDownItems(0).Click, Sub(sender As Object, e As EventArgs)
                                                                        ClearAll()
                                                                    End Sub
                AddHandler ExportMenuItem().DropDownItems(0).Click, Sub(sender As Object, e As EventArgs)
                                                                        ClearAll()
                                                                    End Sub
                GetMenuItemOne().DropDownItems.Add(StringTable.GetString221())
                ExportMenuItem().DropDownItems.Add(StringTable.GetString221())
                ' Both menus receive the same items in the same order, so the Count - 1 index
                ' points at the item just added in each.
                For Each item As ListViewItem In GetEntryListView().Items
                    GetMenuItemOne().DropDownItems.Add(item.Text)
                    GetMenuItemOne().DropDownItems(GetMenuItemOne().DropDownItems.Count - 1).ToolTipText = item.Name
                    AddHandler GetMenuItemOne().DropDownItems(GetMenuItemOne().DropDownItems.Count - 1).Click, AddressOf OnFilterMenuClick
                    ExportMenuItem().DropDownItems.Add(item.Text)
                    ExportMenuItem().DropDownItems(ExportMenuItem().DropDownItems.Count - 1).ToolTipText = item.Name
                    AddHandler ExportMenuItem().DropDownItems(ExportMenuItem().DropDownItems.Count - 1).Click, AddressOf OnFilterMenuClick
                Next
                GetMenuItemOne().Enabled = True
                ExportMenuItem().Enabled = True
            Else
                GetMenuItemOne().Enabled = False
                ExportMenuItem().Enabled = False
            End If
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString236() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, both views are emptied and the menus rebuilt; an empty list makes them
    ''' disabled. The tasks file is not written here.
    ''' </summary>
    Public Sub ClearAll()
        If MsgBox(StringTable.GetString237(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            GetEntryListView().Items.Clear()
            GetTreeView().Nodes.Clear()
            RebuildFilterMenus()
            RebuildMenus()
        End If
    End Sub

    Public Sub OnFilterMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The clicked item's text is passed on as the name shown in the confirmation. Its task
            ' is made the only selected one, as DeleteEntry removes the first selected item.
            GetEntryListView().SelectedItems.Clear()
            GetEntryListView().Items(CallByName(sender, StringTable.GetString227(), CallType.Get).ToString()).Selected = True
            DeleteEntry(sender.ToString)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the first selected task after confirmation; the message places entryName between
    ''' GetString238 and GetString239. With no selection, it returns before asking.
    ''' </summary>
    Public Sub DeleteEntry(ByVal entryName As String)
        Try
            If GetEntryListView().SelectedItems.Count = 0 Then Return
            Dim item As ListViewItem = GetEntryListView().SelectedItems(0)
            If MsgBox(StringTable.GetString238() & entryName & StringTable.GetString239(), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The node and the list item are removed by the same key. The menus are then
                ' rebuilt, and the file is rewritten from the remaining tree.
                GetTreeView().Nodes.RemoveByKey(item.Name)
                GetEntryListView().Items.RemoveByKey(item.Name)
                RebuildFilterMenus()
                RebuildMenus()
                SaveTreeToXml(GetTreeView(), _tasksFilePath)
            End If
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString240() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the end picker on the start picker's day while keeping its own time. For example,
    ''' start day D and end time 14:30:00 become D 14:30:00. The two parts are joined with
    ''' GetString241 and parsed with Convert.ToDateTime in the current culture.
    ''' </summary>
    Private Sub SyncDateTime(ByVal sender As Object, ByVal e As EventArgs)
        Dim timePart As String = GetEndDatePicker().Value.ToLongTimeString()
        Dim datePart As String = GetStartDatePicker().Value.ToShortDateString()
        GetEndDatePicker().Value = Convert.ToDateTime(datePart & StringTable.GetString241() & timePart)
    End Sub

    ''' <summary>
    ''' Rejects a path equal to GetString39 after trimming. Otherwise the mode label text picks the
    ''' branch: GetString212 adds a task and GetString231 updates _lastItem's task.
    ''' </summary>
    Private Sub OnSaveClick(ByVal sender As Object, ByVal e As EventArgs)
        If GetPathTextBox().Text.Trim = StringTable.GetString39() Then
            MsgBox(StringTable.GetString242())
            GetPathTextBox().Focus()
        Else
            ' A failed add or a duplicate returns early with the layout unchanged. The duplicate
            ' flag is reset, so the next save checks again.
            If GetModeLabel().Text = StringTable.GetString212() Then
                If TryAddTask() = False Then Return
                If _duplicateFound Then
                    GetEndDatePicker().Focus()
                    _duplicateFound = False
                    Return
                End If
            ElseIf GetModeLabel().Text = StringTable.GetString231() Then
                Try
                    ' Read first: with nothing checked this throws before the task is changed.
                    Dim checkedName As String = GetCheckedItemName()
                    For Each node As TreeNode In GetTreeView().Nodes
                        If node.Text = _lastItem.Text Then
                            ' The key and the stored date become the end picker value plus one
                            ' minute, e.g. 10:15 gives 10:16 on the same day. node.Name and
                            ' _lastItem.Name get the same string, so key lookups such as
                            ' DeleteEntry's RemoveByKey still pair them.
                            node.Name = CStr(DateAdd(DateInterval.Minute, 1, GetEndDatePicker().Value))
                            node.Text = GetPathTextBox().Text.Replace(StringTable.GetString241(), StringTable.GetString39())
                            node.Nodes(1).Nodes(0).Text = GetSecondComboBox().Text
                            node.Nodes(2).Nodes(0).Text = CStr(DateAdd(DateInterval.Minute, 1, GetEndDatePicker().Value))
                            node.Nodes(3).Nodes(0).Text = checkedName
                            ' The old subtree is removed, and a clone of the navigation root is
                            ' inserted at index 0 through the method named by GetString243. Groups
                            ' 1 to 4 therefore keep their indexes.
                            node.Nodes(0).Remove()
                            CallByName(node.Nodes, StringTable.GetString243(), CallType.Method, 0, NavigationTreeView().Nodes(0).Clone())
                            _lastItem.Text = GetPathTextBox().Text.Replace(StringTable.GetString241(), StringTable.GetString39())
                            _lastItem.Name = CStr(DateAdd(DateInterval.Minute, 1, GetEndDatePicker().Value))
                            ' Column 3 gets GetString244 plus the new key, column 4 the checked
                            ' item name and column 5 the save time.
                            _lastItem.SubItems(3).Text = StringTable.GetString244() & _lastItem.Name
                            _lastItem.SubItems(4).Text = checkedName
                            _lastItem.SubItems(5).Text = DateTime.Now.ToString
                            GetSaveTimer().Start()
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    _errorLog = _errorLog & StringTable.GetString245() & ex.Message
                Finally
                    ' The Finally saves the tree and rebuilds both menu sets whether or not the
                    ' edit loop completed.
                    GetEditorSplit().Panel2Collapsed = False
                    SaveTreeToXml(GetTreeView(), _tasksFilePath)
                    RebuildFilterMenus()
                    RebuildMenus()
                End Try
            End If
            ' Reached by both branches unless the add branch returned early. It restores the
            ' sidebar layout that LoadTree and OpenEntry hide.
            GetEditorLayout().RowStyles(1).Height = 38
            GetStatusPanel().Visible = False
            GetStatusPanel().SendToBack()
            GetSidebarPanel().Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the copy menu with a new-task item at index 0, then one item per task keyed by its
    ''' node Name. GetString221 is added only when at least one task exists.
    ''' </summary>
    Public Sub BuildNodeMenu()
        Try
            Dim menu As ToolStripMenuItem = GetCopyMenuItem()
            menu.DropDownItems.Clear()
            menu.DropDownItems.Add(StringTable.GetString246())
            AddHandler menu.DropDownItems(0).Click, AddressOf OnNewClick
            If GetTreeView().Nodes.Count > 0 Then
                menu.DropDownItems.Add(StringTable.GetString221())
            End If
            For Each node As TreeNode In GetTreeView().Nodes
                ' Tasks whose status child equals GetString247 are left out. A node with fewer
                ' than five groups throws and ends the menu at that point.
                If node.Nodes(4).Nodes(0).Text = StringTable.GetString247() Then Continue For
                menu.DropDownItems.Add(node.Text)
                menu.DropDownItems(menu.DropDownItems.Count - 1).ToolTipText = node.Name
                AddHandler menu.DropDownItems(menu.DropDownItems.Count - 1).Click, AddressOf OnNodeMenuClick
            Next
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString248() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' The exit menu item's text decides the status: GetString249 passes GetString225 to
    ''' SetItemStatus, and any other text passes GetString228.
    ''' </summary>
    Private Sub OnToggleClick(ByVal sender As Object, ByVal e As EventArgs)
        If GetExitMenuItem().Text = StringTable.GetString249() Then
            SetItemStatus(StringTable.GetString225())
        Else
            SetItemStatus(StringTable.GetString228())
        End If
    End Sub

    Public Sub OnNewClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' _hasSelection is set here but not cleared here.
            If GetSourceListView().SelectedItems.Count > 0 Then _hasSelection = True
            LoadTree(False)
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString250() & ex.Message
        End Try
    End Sub

    Public Sub OnNodeMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The source selection is stored first so that OpenEntry, called with appendDragged
            ' True, merges it into the chosen task's navigation tree.
            CaptureSelection(GetSourceListView())
            OpenEntry(CStr(CallByName(sender, StringTable.GetString227(), CallType.Get)), True)
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString251() & ex.Message
        End Try
    End Sub

    Public Sub CaptureSelection(ByVal list As ListView)
        ' With nothing selected, ReDim to -1 gives an empty array, so OpenEntry has nothing to
        ' add. index starts at 0 and fills the array in selection order.
        ReDim _draggedItems(list.SelectedItems.Count - 1)
        Dim index As Integer
        For Each item As ListViewItem In list.SelectedItems
            _draggedItems(index) = item
            index += 1
        Next
    End Sub

    Public Sub CheckItemsFromList(ByVal itemList As String)
        Try
            ' Items checked for a task opened before are cleared first. The -1 limit keeps every
            ' part. Each non-skipped part names a list item by its text, as GetCheckedItemName
            ' stored it, and that item is checked.
            UncheckItemRange(0, GetListView().Items.Count - 1)
            Dim parts() As Object = Split(itemList, StringTable.GetString199(), -1, CompareMethod.Binary)
            Dim lastIndex As Integer = parts.Length - 1
            Dim position As Integer
            For position = 0 To lastIndex
                ' Parts equal to GetString39 are skipped. A part whose text matches several items
                ' checks every one of them.
                If parts(position) <> StringTable.GetString39() Then
                    For Each item As ListViewItem In GetListView().Items
                        If item.Text = parts(position) Then item.Checked = True
                    Next
                End If
            Next
        Catch ex As Exception
            _errorLog = _errorLog & StringTable.GetString252() & ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Returns only the first checked item's text. With none checked, CheckedItems(0) throws, and
    ''' OnSaveClick relies on that to stop before changing a task.
    ''' </summary>
    Public Function GetCheckedItemName() As String
        Dim itemName As String = StringTable.GetString39()
        itemName = GetListView().CheckedItems(0).Text
        Return itemName
    End Function


End Class

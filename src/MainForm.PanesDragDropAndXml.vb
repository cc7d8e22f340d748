' Code behind the main form's window panes, drag-and-drop between its lists and tree, and its XML
' save and load. Drag data always travels as an array of ListViewItem stored under the data format
' named by StringTable.GetString418. OnBeginItemDrag creates that data, and the drag-enter
' handlers accept only that format. Drops either act at once, or store the items in _draggedItems
' and set _isDirty. In the second case a later MouseMove (MoveDraggedItems) or timer tick
' (OpenEntry) finishes the work and clears the flag. SaveTreeToXml and WriteTreeNodes write a tree
' that LoadTreeFromXml reads back three levels deep, and that load ends by filling the queue list
' through FillListFromTree.
Imports System.Xml
Imports App.Data

Partial Public Class MainForm
    Inherits Form

#Region "Declarations"

#End Region

    ''' <summary>
    ''' When Delete removes the selected node and leaves the tree empty, a placeholder root is added
    ''' back, with key and text StringTable.GetString213 and image 5, so the tree never stays empty.
    ''' With no selected node, SelectedNode is Nothing and the call throws; the exception is
    ''' swallowed.
    ''' </summary>
    Private Sub OnNodeKeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Try
            If e.KeyCode = Keys.Delete Then '"delete" from treeview
                NavigationTreeView().SelectedNode.Remove()
                If NavigationTreeView().Nodes.Count = 0 Then
                    NavigationTreeView().Nodes.Add(StringTable.GetString213(), StringTable.GetString213(), 5, 5)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the check boxes mutually exclusive in three groups. Item 0 excludes every other item.
    ''' Item 1 excludes item 0 and items 2 and up. Any item from 2 up excludes only items 0 and 1,
    ''' so those higher items can be checked together. The date picker is enabled only while item 0
    ''' is the one just checked. Unchecking raises this event again, but Checked is then False, so
    ''' nothing recurses.
    ''' </summary>
    Private Sub OnListItemChecked(ByVal sender As Object, ByVal e As ItemCheckedEventArgs)
        Try
            If e.Item.Checked Then
                If e.Item.Index = 0 Then
                    SetDateControls(True)
                    ' Example: in a five-item list, checking item 0 unchecks items 1 to 4.
                    ' Checking item 3 then unchecks only items 0 and 1.
                    UncheckItemRange(1, GetListView().Items.Count - 1)
                ElseIf e.Item.Index = 1 Then
                    SetDateControls(False)
                    GetListView().Items.Item(0).Checked = False
                    UncheckItemRange(2, GetListView().Items.Count - 1)
                Else
                    SetDateControls(False)
                    UncheckItemRange(0, 1)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Resets the start date to today on both enabling and disabling, so a date entered earlier is
    ''' lost on every call.
    ''' </summary>
    Sub SetDateControls(ByVal enabled As Boolean)
        GetStartDatePicker().Value = DateTime.Today
        GetStartDatePicker().Enabled = enabled
        GetLabelTwo().Enabled = enabled
    End Sub

    ''' <summary>
    ''' The range is inclusive. If last is below first, as with (1, 0) on a one-item list, the loop
    ''' does nothing. An index past the end throws and stops the loop there, and the exception is
    ''' swallowed. For example, (0, 1) on a one-item list unchecks item 0 and then stops.
    ''' </summary>
    Public Sub UncheckItemRange(ByVal first As Integer, ByVal last As Integer)
        Try
            For i = first To last
                GetListView().Items.Item(i).Checked = False
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub OnListSelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        If GetFilesListView().SelectedItems.Count = 1 Then
            ' The image index of the single selected file chooses the options tab to show.
            Dim imgIndex As Integer = GetFilesListView().SelectedItems.Item(0).ImageIndex
            ' Reopening uses the same 169 height as TogglePrintOptionsRow and keeps the view menu check in
            ' step.
            If GetMainLayout().RowStyles(2).Height = 0 Then
                GetMainLayout().RowStyles(2).Height = 169
                GetViewMenuItem().Checked = True
            End If
            ' Image indexes 0 to 2 select the tab with the same index. Any higher index shares tab
            ' 3; for example, image 5 selects tab 3.
            If imgIndex <= 2 Then
                GetTabControlSlot1().SelectedIndex = imgIndex
            Else
                GetTabControlSlot1().SelectedIndex = 3
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same action as OnToggleSchedulerPaneClick.
    ''' </summary>
    Private Sub OnTogglePanelClick(ByVal sender As Object, ByVal e As EventArgs)
        ToggleSchedulerPane()
    End Sub
    Private Sub OnShowFirstRowClick(ByVal sender As Object, ByVal e As EventArgs)
        ' TogglePrintOptionsRow flips the row either way, so this handler and OnHideFirstRowClick have the
        ' same effect.
        TogglePrintOptionsRow(0)
    End Sub
    Private Sub OnHideFirstRowClick(ByVal sender As Object, ByVal e As EventArgs)
        TogglePrintOptionsRow(0)
    End Sub
    ''' <summary>
    ''' A one-way switch: nothing in this code hides the sidebar again or shows the status panel
    ''' again.
    ''' </summary>
    Private Sub OnSwitchViewClick(ByVal sender As Object, ByVal e As EventArgs)
        GetSidebarPanel().Visible = True
        GetStatusPanel().Visible = False
    End Sub

    ''' <summary>
    ''' With an empty files list only a message is shown; otherwise every item is selected.
    ''' </summary>
    Private Sub OnAddClick(ByVal sender As Object, ByVal e As EventArgs)
        If GetFilesListView().Items.Count = 0 Then
            MsgBox(StringTable.GetString413())
        Else
            SelectAllItems()
        End If
    End Sub
    ''' <summary>
    ''' Always rebuilds the tree as a single root (StringTable.GetString233, image 13) with at most
    ''' one child holding a folder path as both key and text. On OK, the chosen path is stored in
    ''' the save-path box and becomes that child. On cancel, the path already in the box is reused,
    ''' unless it equals StringTable.GetString39, in which case the root stays without children.
    ''' </summary>
    Public Sub SelectFolder(ByVal showDialog As Boolean)
        GetFolderDialog().Description = StringTable.GetString414()
        GetFolderDialog().SelectedPath = StringTable.GetString39()
        If GetFolderDialog().ShowDialog() = Windows.Forms.DialogResult.OK Then
            NavigationTreeView().Nodes.Clear()
            NavigationTreeView().Nodes.Add(StringTable.GetString233(), StringTable.GetString233(), 13, 13)
            GetSavePathTextBox().Text = GetFolderDialog().SelectedPath
            NavigationTreeView().Nodes.Item(0).Nodes.Add(GetSavePathTextBox().Text, GetSavePathTextBox().Text, 13, 13)
            NavigationTreeView().Nodes.Item(0).Expand()
        Else
            NavigationTreeView().Nodes.Clear()
            NavigationTreeView().Nodes.Add(StringTable.GetString233(), StringTable.GetString233(), 13, 13)
            If GetSavePathTextBox().Text <> StringTable.GetString39() Then
                NavigationTreeView().Nodes.Item(0).Nodes.Add(GetSavePathTextBox().Text, GetSavePathTextBox().Text, 13, 13)
                NavigationTreeView().Nodes.Item(0).Expand()
            End If
        End If
    End Sub
    Private Sub OnSelectFolderClick(ByVal sender As Object, ByVal e As EventArgs)
        SelectFolder(True)
    End Sub

    ''' <summary>
    ''' Order matters: files are browsed first, then the export path is reset, then everything is
    ''' selected, and only then is LoadTree(False) called.
    ''' </summary>
    Private Sub OnRebuildClick(ByVal sender As Object, ByVal e As EventArgs)
        BrowseFiles()
        GetExportPathTextBox().Text = StringTable.GetString39()
        SelectAllItems()
        LoadTree(False)
    End Sub

    ''' <summary>
    ''' Only raises the flag; nothing in this code reads it or clears it.
    ''' </summary>
    Private Sub OnTextEdited(ByVal sender As Object, ByVal e As EventArgs)
        _cancelRequested = True
    End Sub

    ''' <summary>
    ''' The dialog result is not checked. Because SelectedPath is preset before ShowDialog, a cancel
    ''' leaves it at the preset value, and the comparison below then skips the copy.
    ''' </summary>
    Private Sub OnChangeFolderClick(ByVal sender As Object, ByVal e As EventArgs) 'browse button click
        GetFolderDialog().SelectedPath = StringTable.GetString39()
        GetFolderDialog().Description = StringTable.GetString414()
        GetFolderDialog().ShowDialog()
        If GetFolderDialog().SelectedPath <> StringTable.GetString39() Then
            GetTextBoxTwo().Text = GetFolderDialog().SelectedPath
        End If
    End Sub

    Private Sub OnHidePanelClick(ByVal sender As Object, ByVal e As EventArgs)
        GetContentPanel3().Visible = False
    End Sub

    Private Sub OnToggleSchedulerPaneClick(ByVal sender As Object, ByVal e As EventArgs)
        ToggleSchedulerPane()
    End Sub
    Private Sub OnPanelChecksChanged(ByVal sender As Object, ByVal e As EventArgs)
        UpdatePanelLayout()
    End Sub
    ''' <summary>
    ''' Maps the two menu checks onto the nested split views. If either is checked, the outer second
    ''' panel is shown. Both checked shows both inner panels. Neither checked collapses the outer
    ''' second panel. Print only collapses the inner second panel. Close only collapses the inner
    ''' first panel.
    ''' </summary>
    Private Sub UpdatePanelLayout()
        If GetPrintMenuItem().Checked Or GetCloseMenuItem().Checked Then
            GetSplitView().Panel2Collapsed = False
        End If
        If GetPrintMenuItem().Checked And GetCloseMenuItem().Checked Then
            GetInnerSplitView().Panel2Collapsed = False
            GetInnerSplitView().Panel1Collapsed = False
        ElseIf Not GetPrintMenuItem().Checked And Not GetCloseMenuItem().Checked Then
            GetSplitView().Panel2Collapsed = True
        ElseIf GetPrintMenuItem().Checked And Not GetCloseMenuItem().Checked Then
            GetInnerSplitView().Panel2Collapsed = True
            GetInnerSplitView().Panel1Collapsed = False
        ElseIf Not GetPrintMenuItem().Checked And GetCloseMenuItem().Checked Then
            GetInnerSplitView().Panel2Collapsed = False
            GetInnerSplitView().Panel1Collapsed = True
        End If
    End Sub

    ''' <summary>
    ''' Flips the inner split view's first panel between collapsed and shown. Both toolbar handlers
    ''' rely on this.
    ''' </summary>
    Private Sub ToggleSchedulerPane()
        If Not GetInnerSplitView().Panel1Collapsed Then
            GetInnerSplitView().Panel1Collapsed = True
        Else
            GetInnerSplitView().Panel1Collapsed = False
        End If
    End Sub
    Private Sub OnPrinterAreaMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        TogglePrinterRow()
    End Sub
    ''' <summary>
    ''' Row 3 alternates between height 0 and 110. The action layout's visibility follows the row,
    ''' so a zero-height row never keeps a visible control.
    ''' </summary>
    Private Sub TogglePrinterRow()
        If GetMainLayout().RowStyles.Item(3).Height = 0 Then
            GetMainLayout().RowStyles.Item(3).Height = 110
            GetActionLayout().Visible = True
        Else
            GetMainLayout().RowStyles.Item(3).Height = 0
            GetActionLayout().Visible = False
        End If
    End Sub

    Private Sub OnPrintOptionMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        TogglePrintOptionsRow(0)
    End Sub

    ''' <summary>
    ''' Row 2 alternates between 0 and 169, and the view menu check mirrors the state. tabIndex is
    ''' applied only when the row opens; every caller here passes 0.
    ''' </summary>
    Private Sub TogglePrintOptionsRow(ByVal tabIndex As Integer)
        If GetMainLayout().RowStyles(2).Height = 0 Then
            GetMainLayout().RowStyles(2).Height = 169
            GetViewMenuItem().Checked = True
            GetTabControlSlot1().SelectedIndex = tabIndex
        Else
            GetMainLayout().RowStyles(2).Height = 0 'hides group
            GetViewMenuItem().Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The sender's item collection and its count are read late-bound, by member names taken from
    ''' the string table.
    ''' </summary>
    Private Sub OnBeginItemDrag(ByVal sender As Object, ByVal e As ItemDragEventArgs)
        Dim dragItem As System.Windows.Forms.ListViewItem
        ' Visual Basic arrays declare an upper bound, so count - 1 gives exactly count slots. For
        ' example, three dragged items give an array with indexes 0 to 2.
        Dim dragItems(CInt(CallByName(CallByName(sender, StringTable.GetString415(), CallType.Get), StringTable.GetString416(), CallType.Get) - 1)) As System.Windows.Forms.ListViewItem
        Dim i As Integer = 0
        For Each dragItem In CallByName(sender, StringTable.GetString415(), CallType.Get)
            dragItems(i) = dragItem
            i = i + 1
        Next
        ' The drag starts through a late-bound call on the sender. The DataObject carries the
        ' whole array under the shared format key, which every drag-enter handler below tests for.
        CallByName(sender, StringTable.GetString417(), CallType.Method, New DataObject(StringTable.GetString418(), dragItems), DragDropEffects.All)
    End Sub

    Private Sub OnDragEnterMove(ByVal sender As Object, ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(StringTable.GetString418()) Then 'to move within listview
            e.Effect = DragDropEffects.Move
        Else 'else other controls
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' The drop itself moves nothing. The items are kept, and the move waits for the next mouse
    ''' move over the list, which supplies the drop position.
    ''' </summary>
    Private Sub OnDragDropStore(ByVal sender As Object, ByVal e As DragEventArgs)
        _draggedItems = e.Data.GetData(StringTable.GetString418())
        _isDirty = True
    End Sub

    ''' <summary>
    ''' The target is the item under the last tracked pointer position. If no item is there,
    ''' GetItemAt returns Nothing and the exception is swallowed, so nothing moves. firstIndex is
    ''' read once, before any removal.
    ''' </summary>
    Public Sub MoveDraggedItems()
        Try
            Dim targetIndex As Integer = GetFilesListView().GetItemAt(_dropX, _dropY).Index
            Dim firstIndex As Integer = _draggedItems(0).Index
            For Each movedItem As System.Windows.Forms.ListViewItem In _draggedItems
                movedItem.Remove()
                GetFilesListView().Items.Insert(targetIndex, movedItem)
                ' The target advances only when moving up, so the block keeps its order. Example
                ' with A..E at 0..4: dragging D and E onto B (target 1) gives A D B C E, then A D
                ' E B C. Dragging B and C onto E (target 4) inserts each one at 4, giving A C D E
                ' B, then A D E B C.
                If firstIndex >= targetIndex Then
                    targetIndex += 1
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Coordinates are relative to the control, which is what GetItemAt expects.
    ''' </summary>
    Private Sub OnMouseMoveTrack(ByVal sender As Object, ByVal e As MouseEventArgs)
        _dropX = e.X
        _dropY = e.Y
        ' _isDirty is shared with OnDragDropNewTree and OnSelectionTimerTick. Whichever handler
        ' checks it first consumes it.
        If _isDirty Then
            MoveDraggedItems()
            _isDirty = False
        End If
    End Sub
    Private Sub OnDragEnterCopy(ByVal sender As Object, ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(StringTable.GetString418()) Then 'to copy from listview to folder structure (on the treeview)
            e.Effect = DragDropEffects.Copy
        Else 'else other controls
            e.Effect = DragDropEffects.None
        End If
    End Sub
    ''' <summary>
    ''' Dropped items become children of the first root node, keyed by each item's Name and shown
    ''' with its image index. An item whose key is already present is skipped, so repeated drops add
    ''' no duplicates.
    ''' </summary>
    Private Sub OnDragDropAppend(ByVal sender As Object, ByVal e As DragEventArgs)
        Dim droppedItems() As ListViewItem = e.Data.GetData(StringTable.GetString418())
        Dim droppedItem As System.Windows.Forms.ListViewItem
        Dim i As Integer = 0
        If NavigationTreeView().Nodes.Count = 0 Then
            ' If the tree is empty, a root is created whose key is the current files-list count as
            ' text.
            NavigationTreeView().Nodes.Add(GetFilesListView().Items.Count.ToString, StringTable.GetString213(), 5, 5)
        End If
        For Each droppedItem In droppedItems
            If Not NavigationTreeView().Nodes.Item(0).Nodes.ContainsKey(droppedItem.Name) Then
                NavigationTreeView().Nodes.Item(0).Nodes.Add(droppedItem.Name, droppedItem.Text, droppedItem.ImageIndex, droppedItem.ImageIndex)
            End If
        Next
        NavigationTreeView().Nodes.Item(0).ExpandAll()
    End Sub
    Private Sub OnDragEnterFromTree(ByVal sender As Object, ByVal e As DragEventArgs)
        If e.Data.GetDataPresent(StringTable.GetString418()) Then 'to copy from listview to folder structure (on the treeview)
            e.Effect = DragDropEffects.Copy
        Else 'else other controls
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next skips any failing statement and carries on with the next one, so a
    ''' partly built tree is possible.
    ''' </summary>
    Private Sub OnDragDropNewTree(ByVal sender As Object, ByVal e As DragEventArgs)
        On Error Resume Next
        _draggedItems = e.Data.GetData(StringTable.GetString418())
        Dim droppedItem As System.Windows.Forms.ListViewItem
        Dim i As Integer = 0
        ' Only an empty queue list causes a new tree to be built from the drop, after
        ' LoadTree(True). Otherwise the drop just flags the selection timer to open the selected
        ' queue entry.
        If GetQueueListView().Items.Count = 0 Then
            LoadTree(True)
            NavigationTreeView().Nodes.Clear()
            NavigationTreeView().Nodes.Add(GetFilesListView().Items.Count.ToString, StringTable.GetString213(), 5, 5)
            For Each droppedItem In _draggedItems
                If Not NavigationTreeView().Nodes.Item(0).Nodes.ContainsKey(droppedItem.Name) Then
                    NavigationTreeView().Nodes.Item(0).Nodes.Add(droppedItem.Name, droppedItem.Text, droppedItem.ImageIndex, droppedItem.ImageIndex)
                End If
            Next
            NavigationTreeView().Nodes.Item(0).ExpandAll()
            GetPathTextBox().Focus()
        Else
            _isDirty = True
        End If
    End Sub
    ''' <summary>
    ''' Opens the first selected queue entry by its Name. If nothing is selected,
    ''' SelectedIndices.Item(0) throws; the catch still clears the flag, so the timer does not retry
    ''' on every tick.
    ''' </summary>
    Private Sub OnSelectionTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If _isDirty Then
                OpenEntry(GetQueueListView().Items.Item(GetQueueListView().SelectedIndices.Item(0)).Name, True)
                _isDirty = False
            End If
        Catch ex As Exception
            _isDirty = False
        End Try
    End Sub
    ''' <summary>
    ''' End stops the program at once, without the normal form-closing sequence.
    ''' </summary>
    Private Sub OnExitClick(ByVal sender As Object, ByVal e As EventArgs)
        End
    End Sub

    ''' <summary>
    ''' The tray icon is hidden once the window is back.
    ''' </summary>
    Private Sub OnOpenInterfaceClick(ByVal sender As Object, ByVal e As EventArgs)
        ' Brings the window back from the tray.
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
        TrayIcon.Visible = False
    End Sub

    ''' <summary>
    ''' WriteStartDocument(True) marks the document standalone. Each top-level node becomes an
    ''' element named StringTable.GetString420 followed by the node's text, with the node's Name
    ''' passed as the element's namespace URI. LoadTreeFromXml reads that value back as
    ''' NamespaceURI.
    ''' </summary>
    Public Sub SaveTreeToXml(ByVal tree As TreeView, ByVal path As String)
        Dim writer As XmlTextWriter = Nothing
        Try
            writer = New XmlTextWriter(path, System.Text.Encoding.UTF8)
            writer.WriteStartDocument(True)
            writer.Formatting = System.Xml.Formatting.Indented
            writer.Indentation = 2

            'loop thru each node and add node info
            writer.WriteStartElement(StringTable.GetString419()) 'level one (root)
            For Each tnode As TreeNode In tree.Nodes
                writer.WriteStartElement(StringTable.GetString420() & tnode.Text, tnode.Name)
                WriteTreeNodes(tnode, writer)
                writer.WriteEndElement()
            Next
            writer.WriteEndDocument()
            writer.Close()
        Catch ex As Exception
            ' A failed save is shown; the file is released either way.
            MsgBox(ex.Message)
        Finally
            If writer IsNot Nothing Then writer.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An empty list produces a file that holds only the XML declaration.
    ''' </summary>
    Public Sub SaveListToXml(ByVal list As ListView, ByVal path As String)  'save list of files to xml
        Dim writer As XmlTextWriter = Nothing
        Try
            writer = New XmlTextWriter(path, System.Text.Encoding.UTF8)
            Dim item As System.Windows.Forms.ListViewItem
            writer.WriteStartDocument()
            If list.Items.Count = 0 Then Exit Sub
            writer.WriteStartElement(StringTable.GetString421()) 'level one

            For Each item In list.Items

                ' & binds more loosely than +, so the element name is the prefix followed by the
                ' 1-based position; the third item, for example, gets prefix & "3". The item's
                ' Name goes in as the namespace URI.
                writer.WriteStartElement(StringTable.GetString422() & item.Index + 1, item.Name) 'level two
                writer.WriteStartElement(StringTable.GetString423()) 'level three
                writer.WriteString(item.Name) 'name (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString112()) 'level three
                ' The item needs at least eight subitems, because index 7 is read below. A shorter
                ' item throws, and the exception text is shown in a message box. Subitem 5 is not
                ' saved.
                writer.WriteString(item.SubItems(1).Text) 'size (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString424()) 'level three
                writer.WriteString(item.SubItems(2).Text) 'created on (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString425()) 'level three
                writer.WriteString(item.SubItems(3).Text) 'printing options (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString426()) 'level three
                writer.WriteString(item.SubItems(4).Text) 'status (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString427()) 'level three
                writer.WriteString(item.SubItems(6).Text) 'print at (level three text)
                writer.WriteEndElement()

                writer.WriteStartElement(StringTable.GetString428()) 'level three
                writer.WriteString(item.SubItems(7).Text) 'fullpath (level three text)
                writer.WriteEndElement()

                writer.WriteEndElement() 'end level two
            Next
            writer.WriteEndElement() 'end level one
            writer.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Also closes the file left with its declaration alone when the list is empty.
            If writer IsNot Nothing Then writer.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Child elements are read by position: 0 is the key and, through Path.GetFileName, the display
    ''' text, and 1 to 4 become the next columns. Any exception is swallowed, so rows added before
    ''' the failure remain.
    ''' </summary>
    Public Sub LoadListFromXml(ByVal path As String, ByVal list As ListView)  'open file list from xml
        Try
            Dim doc As New XmlDocument()
            ' With no resolver, Load fetches no external DTDs or entities.
            doc.XmlResolver = Nothing
            doc.Load(path)
            Dim node As XmlNode
            'for each node in xmldocument's document element node, add item in listview
            For Each node In doc.DocumentElement.ChildNodes
                ' A matching child returns from the whole method, so later children are not read
                ' and the refresh timer is not started.
                If node.ToString() = StringTable.GetString39() Or node.ToString().StartsWith(StringTable.GetString422()) Then
                    Exit Sub
                End If
                With list
                    .Items.Add(node.ChildNodes(0).InnerText, System.IO.Path.GetFileName(node.ChildNodes(0).InnerText), 0) 'Name
                    .Items(.Items.Count - 1).SubItems.Add(node.ChildNodes(1).InnerText) 'Size
                    .Items(.Items.Count - 1).SubItems.Add(node.ChildNodes(2).InnerText) 'Date Created
                    .Items(.Items.Count - 1).SubItems.Add(node.ChildNodes(3).InnerText) 'Printing Options
                    .Items(.Items.Count - 1).SubItems.Add(node.ChildNodes(4).InnerText) 'Status
                    .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString39()) 'PID
                    ' Print At is the current time plus the minutes parsed by CDbl. A non-numeric
                    ' value throws, and the load stops silently.
                    .Items(.Items.Count - 1).SubItems.Add(CStr(Now.AddMinutes(CDbl(node.ChildNodes(6).InnerText)))) 'Print At
                    .Items(.Items.Count - 1).SubItems.Add(node.ChildNodes(6).InnerText) 'Full path
                    ' A status equal to StringTable.GetString218 colours the row green; every
                    ' other status colours it red, both with white text.
                    If node.ChildNodes(4).InnerText = StringTable.GetString218() Then
                        .Items(.Items.Count - 1).BackColor = Drawing.Color.MediumSeaGreen
                        .Items(.Items.Count - 1).ForeColor = Drawing.Color.White
                    Else
                        .Items(.Items.Count - 1).BackColor = Drawing.Color.IndianRed
                        .Items(.Items.Count - 1).ForeColor = Drawing.Color.White
                    End If
                End With
            Next
            RefreshTimer().Start()
        Catch exXml As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A node with children becomes an element named by its text and recurses. A leaf becomes an
    ''' element named StringTable.GetString420 followed by its image index, with its text as
    ''' content. For example, image 7 gives prefix &amp; "7". Node Names are written as namespace
    ''' URIs in both cases.
    ''' </summary>
    Public Sub WriteTreeNodes(ByVal parentNode As TreeNode, ByVal writer As XmlTextWriter) 'save set up to xml (add node items) recursively (with child nodes)
        Dim folderNo As Integer = 1
        For Each child_Node As TreeNode In parentNode.Nodes
            If child_Node.Nodes.Count > 0 Then 'check child node has child node
                writer.WriteStartElement(child_Node.Text, child_Node.Name)
                WriteTreeNodes(child_Node, writer) 'recursive sub
                writer.WriteEndElement()
            Else
                writer.WriteStartElement(StringTable.GetString420() & child_Node.ImageIndex, child_Node.Name)
                folderNo += 1
                writer.WriteString(child_Node.Text)
                writer.WriteEndElement()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads exactly three levels: top elements become roots, their children become second-level
    ''' nodes, and text-bearing grandchildren become leaves. Anything deeper is ignored. A failure
    ''' shows StringTable.GetString429 followed by the message.
    ''' </summary>
    Public Sub LoadTreeFromXml(ByVal path As String, ByVal tree As TreeView) 'load set up from xml (add node items)
        Try
            Dim doc As New XmlDocument()
            ' A missing file returns before Clear, leaving the current tree untouched.
            If Not System.IO.File.Exists(path) Then Exit Sub
            doc.XmlResolver = Nothing
            doc.Load(path)
            Dim ImgIndx, iparentVar, jnodeefault As Integer
            iparentVar = 0 : jnodeefault = 0 : ImgIndx = 0
            tree.Nodes.Clear()

            Dim iparentNode As TreeNode
            iparentNode = New TreeNode

            For Each i As XmlNode In doc.DocumentElement.ChildNodes
                ' Mid(..., 2) drops the first character of the element name, the one the saved
                ' prefix occupies. The namespace URI restores the node key.
                tree.Nodes.Add(i.NamespaceURI, Mid(i.Name, 2))
                For Each j As XmlNode In i.ChildNodes
                    tree.Nodes(iparentVar).Nodes.Add(j.NamespaceURI, j.Name)
                    For Each k As XmlNode In j.ChildNodes
                        If k.HasChildNodes Then
                            ' Only under a parent named StringTable.GetString213 is the leaf's
                            ' image index read from its element name. Elsewhere the last value
                            ' read is reused, starting from 0.
                            If k.ParentNode.Name = StringTable.GetString213() Then ImgIndx = Mid(k.Name, 2)
                            tree.Nodes(iparentVar).Nodes(jnodeefault).Nodes.Add(k.NamespaceURI, k.InnerText, ImgIndx)
                        End If
                    Next
                    ' iparentVar and jnodeefault count positions as nodes are appended. They match
                    ' the tree indexes only because the tree was cleared first.
                    jnodeefault += 1
                Next
                jnodeefault = 0
                iparentVar += 1
            Next
            FillListFromTree(GetQueueListView())
        Catch ex As Exception
            MsgBox(StringTable.GetString429() & ex.Message)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Reads the roots of GetTreeView(). Each root must have at least six children, each with a
    ''' first child, whose texts at positions 2 to 5 supply key, time, status and availability. A
    ''' root that lacks them shows a message and is skipped, and the loop goes on.
    ''' </summary>
    Public Sub FillListFromTree(ByVal list As ListView) 'replicate treeview folder strucure on listviewr
        For Each parent_Node As TreeNode In GetTreeView().Nodes
            Try
                Dim ts As String = parent_Node.Nodes(2).Nodes(0).Text
                Dim ta As String = parent_Node.Nodes(3).Nodes(0).Text
                Dim status As String = parent_Node.Nodes(4).Nodes(0).Text
                Dim is_available As String = parent_Node.Nodes(5).Nodes(0).Text
                ' Roots whose status equals StringTable.GetString247 add no row.
                If status <> StringTable.GetString247() Then
                    With list
                        .Items.Add(ts, parent_Node.Text, 0)
                        .Items(.Items.Count - 1).SubItems.Add(status)
                        .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString39())
                        .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString244() & ts)
                        .Items(.Items.Count - 1).SubItems.Add(ta)
                        .Items(.Items.Count - 1).SubItems.Add(is_available)
                        'Disable printing for files that have been printed earlier
                        If status = StringTable.GetString218() Then
                            .Items(.Items.Count - 1).BackColor = Drawing.Color.MediumSeaGreen
                            .Items(.Items.Count - 1).ForeColor = Drawing.Color.White
                        Else
                            .Items(.Items.Count - 1).BackColor = Drawing.Color.IndianRed
                            .Items(.Items.Count - 1).ForeColor = Drawing.Color.White
                        End If
                    End With
                End If
            Catch ex As Exception
                MsgBox(StringTable.GetString430() & ex.Message)
            End Try
        Next
        ' The check timer starts after the loop, even when some roots failed.
        GetCheckTimer().Start()
    End Sub

    ''' <summary>
    ''' Appends without clearing, one row per root: the key and first column are the node Name, and
    ''' the next columns come from the first child of children 3 and 4. No exception is caught here,
    ''' so a root with fewer than five children stops the loop and the exception reaches the caller.
    ''' </summary>
    Public Sub AppendTreeNodes(ByVal list As ListView)
        For Each node As TreeNode In GetTreeView().Nodes
            list.Items.Add(node.Name, node.Text, 0)
            list.Items(list.Items.Count - 1).SubItems.Add(node.Name)
            list.Items(list.Items.Count - 1).SubItems.Add(node.Nodes(3).Nodes(0).Text)
            list.Items(list.Items.Count - 1).SubItems.Add(node.Nodes(4).Nodes(0).Text)
        Next
    End Sub

    Public Sub BuildHotFolderRemoveMenu(ByVal menuItem As ToolStripMenuItem)
        With menuItem
            ' With no hot folders the menu is disabled but its old entries are kept.
            If WatchListView.Items.Count > 0 Then
                'add menu items
                .DropDownItems.Clear()
                ' Entry 0 clears the whole list, and entry 1 (StringTable.GetString221) gets no
                ' handler. Clearing first means handlers are attached only to fresh items on each
                ' rebuild.
                .DropDownItems.Add(StringTable.GetString431())
                AddHandler .DropDownItems(0).Click, AddressOf ClearListConfirmed 'Clear 'Listing' list
                .DropDownItems.Add(StringTable.GetString221())
                For Each item As ListViewItem In WatchListView.Items
                    .DropDownItems.Add(item.Text)
                    .DropDownItems(.DropDownItems.Count - 1).ToolTipText = item.Name 'Add file path
                    ' Each hot-folder entry carries its row key as its tooltip and removes that
                    ' folder when clicked.
                    AddHandler .DropDownItems(.DropDownItems.Count - 1).Click, AddressOf OnHotFolderRemoveMenuClick 'remove
                Next
                .Enabled = True
            Else
                .Enabled = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Attached to Click with no parameters, which Visual Basic's relaxed delegate conversion
    ''' allows. Any answer other than Yes changes nothing.
    ''' </summary>
    Public Sub ClearListConfirmed() 'remove all files
        Dim myResult As MsgBoxResult
        myResult = MsgBox(StringTable.GetString432(), MsgBoxStyle.YesNo)
        If myResult = vbYes Then
            With WatchListView
                .Items.Clear()
            End With
        Else : Exit Sub
        End If
        ' The menus are rebuilt only when the user confirms.
        RebuildHotFolderMenus()

    End Sub
    Public Sub OnHotFolderRemoveMenuClick(ByVal sender As Object, ByVal e As EventArgs)
        ' The key read from the sender must match a hot folder's row key. RemoveItemConfirmed
        ' deletes the selected item, so the selection made here decides which one goes.
        WatchListView.Items.Item(CallByName(sender, StringTable.GetString227(), CallType.Get).ToString()).Selected = True
        RemoveItemConfirmed(sender.ToString)
    End Sub

    ''' <summary>
    ''' itemText is used only in the prompt. After Yes, the first selected row is removed by its key
    ''' and the menus are rebuilt; if no row is selected, SelectedIndices.Item(0) throws and nothing
    ''' is removed.
    ''' </summary>
    Public Sub RemoveItemConfirmed(ByVal itemText As String)
        Dim myResult As MsgBoxResult
        myResult = MsgBox(StringTable.GetString238() & itemText & StringTable.GetString239(), MsgBoxStyle.YesNo)
        If myResult = vbYes Then
            With WatchListView
                .Items.RemoveByKey(.Items.Item(.SelectedIndices.Item(0)).Name)
            End With
        Else : Exit Sub
        End If
        RebuildHotFolderMenus()
    End Sub
End Class

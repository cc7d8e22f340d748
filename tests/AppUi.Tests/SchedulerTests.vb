Imports App.Data

Public Class SchedulerTests

    ''' <summary>
    ''' Lists files of the test's own in the main list, as the add-files job does after its dialog.
    ''' </summary>
    Private Shared Function ListFiles(form As MainForm, count As Integer) As String()
        Dim folder = NewFolder()
        Dim paths = Enumerable.Range(1, count).Select(Function(i) Path.Combine(folder, "file" & i & ".dat")).ToArray()
        For Each p In paths : File.WriteAllText(p, "x") : Next
        MainForm.FoundFiles = paths
        Run(form, "ProcessSelectedFiles")
        Return paths
    End Function

    ''' <summary>
    ''' New task from the listed files through the scheduler toolbar and the editor's Save button;
    ''' returns the messages shown.
    ''' </summary>
    Private Shared Function AddTask(form As MainForm, name As String, due As Date, repeatIndex As Integer) As List(Of String)
        form.FileListView.SelectedItems.Clear()
        form._scheduleInTable.PerformClick()
        form.GetPathTextBox.Text = name
        form.GetSecondComboBox.Text = "PDF"
        form.GetEndDatePicker.Value = due
        For Each item As ListViewItem In form.GetListView.Items : item.Checked = False : Next
        If repeatIndex >= 0 Then form.GetListView.Items(repeatIndex).Checked = True
        Return Answering(DialogResult.OK, Sub() form.applyScheduleButton.PerformClick())
    End Function

    Private Shared Function Key(due As Date) As String
        Return CStr(DateAdd(DateInterval.Minute, 1, due))
    End Function

    Private Shared Function Minute(offset As Double) As Date
        Dim t = Now.AddMinutes(offset)
        Return New Date(t.Year, t.Month, t.Day, t.Hour, t.Minute, 0)
    End Function

    <Fact>
    Public Sub NewTaskFromListedFilesIsListedStoredAndSaved()
        Dim folder = NewFolder()
        Dim form = OpenMainForm(folder)
        Dim due = Minute(120)
        Try
            Dim files = ListFiles(form, 2)
            Assert.Empty(AddTask(form, "Nightly", due, 1))

            Dim row = form.GetEntryListView.Items(Key(due))
            Assert.Equal("Nightly", row.Text)
            Assert.Equal(StringTable.GetString218(), row.SubItems(1).Text)
            Assert.Equal(StringTable.GetString268(), row.SubItems(4).Text)
            Dim node = form.GetTreeView.Nodes(Key(due))
            Assert.Equal(row.SubItems(5).Text, node.Nodes(5).Nodes(0).Text)
            Assert.Equal({StringTable.GetString213(), StringTable.GetString257(), StringTable.GetString258(), StringTable.GetString124(), StringTable.GetString116(), StringTable.GetString259()},
                         node.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).ToArray())
            Assert.Equal(files, node.Nodes(0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Name).ToArray())
            Assert.Equal({"PDF", Key(due), StringTable.GetString268(), StringTable.GetString218()},
                         {1, 2, 3, 4}.Select(Function(i) node.Nodes(i).Nodes(0).Text).ToArray())
            ' The editor is closed again and the list panel shown.
            Assert.False(form.GetStatusPanel.Visible)
            Assert.Equal(38, form.tlpChooseMain.RowStyles(1).Height)
        Finally
            CloseMainForm()
        End Try

        ' The saved file is read back at start; the files root's leaves carry their image index
        ' behind a hidden prefix, where the placeholder stops the load with its message.
        Dim messages As List(Of String) = Nothing
        messages = Answering(DialogResult.OK, Sub() form = OpenMainForm(folder))
        Try
            Assert.StartsWith(StringTable.GetString429(), Assert.Single(messages))
            Assert.Equal(StringTable.GetString213(), form.GetTreeView.Nodes(Key(due)).Nodes(0).Text)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub EditingATaskChecksItsRepeatItemAgainAndStoresTheEdit()
        Dim form = OpenMainForm()
        Dim due = Minute(90)
        Try
            ListFiles(form, 1)
            AddTask(form, "Daily", due.AddMinutes(-30), 1)
            AddTask(form, "Weekly", due, 3)
            ' The add-to-task menu opens the task its item names, whichever row is selected.
            form.GetEntryListView.Items(Key(due.AddMinutes(-30))).Selected = True
            form.OpenEntry(Key(due), False)
            Assert.Equal("Weekly", form.GetPathTextBox.Text)

            ' A repeat item still checked from the task opened before is cleared.
            form.GetListView.Items(2).Checked = True
            form.GetEntryListView.SelectedItems.Clear()
            form.GetEntryListView.Items(Key(due)).Selected = True
            form._editScheduleMenuItem.PerformClick()
            Assert.Equal(StringTable.GetString231(), form.GetModeLabel.Text)
            Assert.Equal({3}, form.GetListView.CheckedIndices.Cast(Of Integer)().ToArray())
            Assert.Equal("Weekly", form.GetPathTextBox.Text)

            ' Saved with no repeat item checked, the task is left as it was.
            form.GetListView.Items(3).Checked = False
            form.GetPathTextBox.Text = "Monthly"
            form.applyScheduleButton.PerformClick()
            Assert.Equal("Weekly", form.GetTreeView.Nodes(Key(due)).Text)

            form._editScheduleMenuItem.PerformClick()
            form.GetPathTextBox.Text = "Monthly"
            form.GetEndDatePicker.Value = due.AddHours(1)
            form.GetListView.Items(2).Checked = True
            form.applyScheduleButton.PerformClick()
            ' The edited values land in the task's node; re-inserting its files tree goes through
            ' a member read by a hidden name, where the edit stops and is logged.
            Dim node = form.GetTreeView.Nodes(Key(due.AddHours(1)))
            Dim child = Function(text As String) node.Nodes.Cast(Of TreeNode)().Single(Function(n) n.Text = text).Nodes(0).Text
            Assert.Equal("Monthly", node.Text)
            Assert.Equal(Key(due.AddHours(1)), child(StringTable.GetString258()))
            Assert.Equal(StringTable.GetString269(), child(StringTable.GetString124()))
            Assert.Contains(StringTable.GetString245(), CStr(GetField(form, "_errorLog")))
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub DeleteAndStatusToggleChangeListTreeAndFile()
        Dim folder = NewFolder()
        Dim form = OpenMainForm(folder)
        Dim first = Minute(30), second = Minute(60)
        Try
            ListFiles(form, 1)
            AddTask(form, "One", first, 1)
            AddTask(form, "Two", second, 1)
            Dim list = form.GetEntryListView
            Dim row = list.Items(Key(first))
            Dim bounds = row.Bounds
            row.Selected = True
            ' A right click on the task row sets the toggle item's text from the row's status.
            Run(form, "OnListMouseDown", list, New MouseEventArgs(MouseButtons.Right, 1, bounds.X + 2, bounds.Y + 2, 0))
            form.GetContextMenu.Close()
            Assert.Equal(StringTable.GetString249(), form.deactivateTaskMenuItem.Text)
            form.deactivateTaskMenuItem.PerformClick()
            Assert.Equal(StringTable.GetString217(), row.SubItems(1).Text)
            Assert.Equal(Color.IndianRed, row.BackColor)
            Assert.Equal(StringTable.GetString217(), form.GetTreeView.Nodes(Key(first)).Nodes(4).Nodes(0).Text)

            ' All on again from the status drop-down's second item.
            form.GetMenuItemTwo.DropDownItems(1).PerformClick()
            Assert.All(list.Items.Cast(Of ListViewItem)(), Sub(i) Assert.Equal(StringTable.GetString218(), i.SubItems(1).Text))

            list.SelectedItems.Clear()
            list.Items(Key(second)).Selected = True
            Dim asked = Answering(DialogResult.Yes, Sub() form.deleteTaskMenuItem.PerformClick())
            Assert.Single(asked)
            Assert.False(list.Items.ContainsKey(Key(second)))
            Assert.False(form.GetTreeView.Nodes.ContainsKey(Key(second)))
            Dim saved = File.ReadAllText(Path.Combine(folder, "tasks.xml"))
            Assert.DoesNotContain(Key(second), saved)
            Assert.Contains(Key(first), saved)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub ClockCountsDownLaterTasksAndRunsDueOnes()
        Dim form = OpenMainForm()
        Try
            ListFiles(form, 1)
            AddTask(form, "Later", Minute(120), 0)
            form.ClockTimer.Stop()
            form.UpdateRemainingTimes(New TimeSpan())
            Dim later = form.GetEntryListView.Items(Key(Minute(120)))
            Assert.True(TimeSpan.Parse(later.SubItems(2).Text) > TimeSpan.FromMinutes(100))

            ' Declining a due task when asked switches it off; the clock goes on for the others.
            form.ConfirmCheckBox.Checked = True
            AddTask(form, "Asked", Minute(-20), 1)
            form.ClockTimer.Stop()
            Dim asked = Answering(DialogResult.No, Sub() form.UpdateRemainingTimes(New TimeSpan()))
            Assert.Equal("Asked" & StringTable.GetString266(), asked(0))
            Assert.Equal(StringTable.GetString217(), form.GetEntryListView.Items(Key(Minute(-20))).SubItems(1).Text)
            Assert.True(form.ClockTimer.Enabled)
            form.ConfirmCheckBox.Checked = False

            AddTask(form, "Due", Minute(-10), 1)
            form.ClockTimer.Stop()
            form.UpdateRemainingTimes(New TimeSpan())
            Dim due = form.GetEntryListView.Items(Key(Minute(-10)))
            Assert.Equal(StringTable.GetString265(), due.SubItems(2).Text)
            ' The due task's files were listed for printing, each with the task's name.
            Assert.Equal("Due", Assert.Single(form.FileListView.Items.Cast(Of ListViewItem)()).SubItems(3).Text)
            ' The print stops at the hidden automation ProgId, the repeat step at the node
            ' look-ups read by hidden names; both are logged.
            Dim log = CStr(GetField(form, "_errorLog"))
            Assert.Contains(StringTable.GetString279(), log)
            Assert.Contains(StringTable.GetString276(), log)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub TaskListWindowListsTasksAndTheSelectedTasksFiles()
        Dim form = OpenMainForm()
        Try
            Dim files = ListFiles(form, 2)
            AddTask(form, "Listed", Minute(45), 1)
            AddTask(form, "Second", Minute(75), 1)
            Dim tasks As String() = Nothing, taskFiles As String() = Nothing
            DuringDialog(GetType(FileSearchForm), Sub() form.viewTaskFilesMenuItem.PerformClick(),
                         Sub(window)
                             Dim w = DirectCast(window, FileSearchForm)
                             tasks = w.ItemsListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
                             w.ItemsListView.Items(0).Selected = True
                             ' Selecting a second task shows the first one's files again, once.
                             w.ItemsListView.Items(1).Selected = True
                             taskFiles = w.lstFiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray()
                         End Sub)
            Assert.Equal({"Listed", "Second"}, tasks)
            Assert.Equal(files, taskFiles)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub AddRefusesMissingFilesAndDuplicatesAndKeepsTheListOrderedByStart()
        Dim form = OpenMainForm()
        Try
            ListFiles(form, 1)
            AddTask(form, "C", Minute(180), 1)
            AddTask(form, "A", Minute(60), 1)
            AddTask(form, "B", Minute(120), 1)
            Assert.Equal({"A", "B", "C"}, form.GetEntryListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray())

            Dim sameStart = AddTask(form, "D", Minute(60), 1)
            Assert.EndsWith(StringTable.GetString255(), Assert.Single(sameStart))
            Dim sameName = AddTask(form, "A", Minute(240), 1)
            Assert.Equal("A" & StringTable.GetString256(), Assert.Single(sameName))

            form.FileListView.Items.Clear()
            Dim noFiles = AddTask(form, "E", Minute(300), 1)
            Assert.Equal({StringTable.GetString253()}, noFiles)
            Assert.Equal(3, form.GetEntryListView.Items.Count)

            ' With no repeat item checked nothing is added and the editor stays open.
            ListFiles(form, 1)
            AddTask(form, "F", Minute(360), -1)
            Assert.False(form.GetTreeView.Nodes.ContainsKey(Key(Minute(360))))
            Assert.True(form.GetStatusPanel.Visible)
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class

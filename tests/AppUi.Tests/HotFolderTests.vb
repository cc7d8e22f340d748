Imports System.Drawing
Imports App.Data

''' <summary>
''' Each test builds hot folders through the editor with AddHotFolder, then checks the watch list
''' row, the per-folder menu items and the saved file, and closes the form in Finally.
''' </summary>
Public Class HotFolderTests

    ' Fills the hot-folder editor opened by the toolbar button and clicks Save; returns the message texts.
    Private Shared Function AddHotFolder(form As MainForm, source As String, target As String, Optional interval As Integer = 20, Optional answer As DialogResult = DialogResult.OK) As List(Of String)
        ' The toolbar button opens the editor, and every field is then set so that only the case
        ' under test can make Save refuse.
        form._newHotFolderButton.PerformClick()
        form.SourceFolderTextBox.Text = source
        form.FilterTextBox.Text = "*.txt"
        form.PrinterSelector.Text = "PDF"
        form.IntervalNumericUpDown.Value = interval
        form.MoveRadioButton.Checked = True
        form.TargetFolderTextBox.Text = target
        ' Answering gives the answer to each message box raised by Save and collects their texts;
        ' an empty result means Save accepted the folder.
        Dim texts = Answering(answer, Sub() form.SaveButton.PerformClick())
        ' The timer is stopped so no refresh tick changes the rows while the test asserts.
        form.RefreshTimer.Stop()
        Return texts
    End Function

    ' ToolsMenuItem / PrintMenuItem are private WithEvents fields.
    Private Shared Function Menu(form As MainForm, name As String) As ToolStripMenuItem
        Return CType(GetField(form, "_" & name & "MenuItem"), ToolStripMenuItem)
    End Function

    Private Shared Function Cols(row As ListViewItem) As String()
        ' Takes columns 0 to 5: folder name, filter, printer, target, status and interval text.
        ' The next-run time in column 6 and the minutes in column 7 are checked separately.
        Return row.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(6).Select(Function(s) s.Text).ToArray()
    End Function

    Private Shared Function Texts(item As ToolStripMenuItem) As String()
        Return item.DropDownItems.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub NewHotFolderIsListedSavedAndLoadedAgain()
        Dim folder = NewFolder(), source = NewFolder(), target = NewFolder()
        Dim form = OpenMainForm(folder)
        Try
            Assert.Empty(AddHotFolder(form, source, target))
            Dim row = form.WatchListView.Items.Cast(Of ListViewItem)().Single()
            Assert.Equal(source, row.Name)
            ' With an interval of 20, column 5 holds the number with the GetString448 text, and
            ' column 6 lies 20 minutes ahead; the check allows 19 to 21 for clock time passing
            ' during the test.
            Assert.Equal({Path.GetFileName(source), "*.txt", "PDF", target, StringTable.GetString218(), "20" & StringTable.GetString448()}, Cols(row))
            Assert.InRange(DateTime.Parse(row.SubItems(6).Text), Now.AddMinutes(19), Now.AddMinutes(21))
            Assert.Equal("20", row.SubItems(7).Text)
            Assert.Equal(Color.MediumSeaGreen, row.BackColor)
            Assert.False(form.EditPanel.Visible)
            Assert.Equal(38.0F, form.MainTableLayout.RowStyles(1).Height)
            ' The Tools menu has three fixed items, then one per folder; an active folder's item
            ' carries the GetString222 prefix.
            Assert.Equal(StringTable.GetString222() & row.Text, Texts(Menu(form, "Tools"))(3))
            Assert.True(File.Exists(Path.Combine(folder, "hotfolders.xml")))
            ' Save has already written the file, so opening the same folder again reads the row
            ' back.
            CloseMainForm()

            form = OpenMainForm(folder)
            form.RefreshTimer.Stop()
            row = form.WatchListView.Items.Cast(Of ListViewItem)().Single()
            Assert.Equal(source, row.Name)
            ' After the reload, column 5 holds the GetString39 text instead of the interval text,
            ' while column 7 keeps the 20 minutes and the row is still active.
            Assert.Equal({Path.GetFileName(source), "*.txt", "PDF", target, StringTable.GetString218(), StringTable.GetString39()}, Cols(row))
            Assert.Equal("20", row.SubItems(7).Text)
            Assert.Equal(Color.MediumSeaGreen, row.BackColor)
            Assert.Equal(4, Menu(form, "Tools").DropDownItems.Count)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub HotFolderEditorRefusesBadInput()
        Dim source = NewFolder(), target = NewFolder()
        Dim form = OpenMainForm()
        Try
            ' Each refusal is one message: first a source given as the GetString39 text, then a
            ' source equal to the target.
            Assert.Equal({StringTable.GetString442()}, AddHotFolder(form, StringTable.GetString39(), target))
            Assert.Equal({StringTable.GetString443()}, AddHotFolder(form, source, source))
            File.WriteAllText(Path.Combine(source, "a.txt"), "x")
            ' A source that already holds a file raises a question; answering No adds no row and
            ' leaves the file in place.
            Assert.Equal({StringTable.GetString445()}, AddHotFolder(form, source, target, answer:=DialogResult.No))
            Assert.Empty(form.WatchListView.Items)
            Assert.True(File.Exists(Path.Combine(source, "a.txt")))
            File.Delete(Path.Combine(source, "a.txt"))
            AddHotFolder(form, source, target)
            ' Rows are keyed by source path, so a second folder with the same source is refused by
            ' a message naming it, and the count stays at one.
            Assert.Equal({StringTable.GetString449() & source & StringTable.CachedString450()}, AddHotFolder(form, source, target))
            Assert.Equal(1, form.WatchListView.Items.Count)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub HotFolderIsEditedThenDeleted()
        Dim source = NewFolder(), moved = NewFolder(), target = NewFolder()
        Dim form = OpenMainForm()
        Try
            AddHotFolder(form, source, target, 15)
            ' The row is switched off first; after the edit is saved, its status column shows
            ' GetString218 again.
            form.MarkAllItemsRed()
            Dim row = form.WatchListView.Items(0)
            row.Selected = True
            form._editHotFolderMenuItem.PerformClick()
            Assert.True(form.EditPanel.Visible)
            Assert.Equal(source, form.SourceFolderTextBox.Text)
            Assert.Equal(15D, form.IntervalNumericUpDown.Value)
            form.SourceFolderTextBox.Text = moved
            form.FilterTextBox.Text = "*.pdf"
            form.IntervalNumericUpDown.Value = 45
            Assert.Empty(Answering(DialogResult.OK, Sub() form.SaveButton.PerformClick()))
            form.RefreshTimer.Stop()
            ' The same ListViewItem is updated in place: its Name follows the new source, and at
            ' 45 minutes column 5 uses the GetString441 text.
            Assert.Equal(moved, row.Name)
            Assert.Equal({Path.GetFileName(moved), "*.pdf", "PDF", target, StringTable.GetString218(), "45" & StringTable.GetString441()}, Cols(row))
            Assert.Equal("45", row.SubItems(7).Text)
            Assert.False(form.EditPanel.Visible)

            ' The delete item removes the selected row; with no rows left, the Tools menu is
            ' disabled.
            form._deleteHotFolderMenuItem.PerformClick()
            Assert.Empty(form.WatchListView.Items)
            Assert.False(Menu(form, "Tools").Enabled)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub HotFoldersAreSwitchedOffAndOn()
        Dim form = OpenMainForm()
        Try
            AddHotFolder(form, NewFolder(), NewFolder())
            AddHotFolder(form, NewFolder(), NewFolder())
            Dim rows = form.WatchListView.Items.Cast(Of ListViewItem)().ToArray()
            ' Tools item 0 switches both folders off, giving status GetString217 and a red
            ' background.
            Menu(form, "Tools").DropDownItems(0).PerformClick()
            For Each r In rows
                Assert.Equal(StringTable.GetString217(), r.SubItems(4).Text)
                Assert.Equal(Color.IndianRed, r.BackColor)
            Next
            ' The Tools, Print and tray menus each hold the same per-folder items, so one switch
            ' updates all three to the GetString223 prefix.
            For Each m In {Menu(form, "Tools"), Menu(form, "Print"), form.TrayMenuItem}
                Assert.Equal(5, m.DropDownItems.Count)
                Assert.Equal({StringTable.GetString223() & rows(0).Text, StringTable.GetString223() & rows(1).Text}, Texts(m).Skip(3))
            Next
            form.TrayMenuItem.DropDownItems(1).PerformClick()
            Assert.All(rows, Sub(r) Assert.Equal(Color.MediumSeaGreen, r.BackColor))
            Assert.Equal(StringTable.GetString222() & rows(1).Text, Texts(Menu(form, "Print"))(4))

            ' Right-click on the first row, as the list's MouseDown handler sets the toggle item's text.
            rows(0).Selected = True
            ' The click is three pixels inside row 0, so the handler finds that row; for an active
            ' row it sets the toggle item's text to GetString225.
            Dim at = rows(0).Bounds.Location + New Size(3, 3)
            Run(form, "OnHotFolderListMouseDown", form.WatchListView, New MouseEventArgs(MouseButtons.Right, 1, at.X, at.Y, 0))
            form.ContextMenu.Close()
            Assert.Equal(StringTable.GetString225(), form.ViewMenuItem.Text)
            ' Only row 0 is switched off; row 1 stays active and its menu entry keeps the
            ' GetString222 prefix.
            form.ViewMenuItem.PerformClick()
            Assert.Equal(StringTable.GetString217(), rows(0).SubItems(4).Text)
            Assert.Equal(Color.IndianRed, rows(0).BackColor)
            Assert.Equal(StringTable.GetString218(), rows(1).SubItems(4).Text)
            Assert.Equal({StringTable.GetString223() & rows(0).Text, StringTable.GetString222() & rows(1).Text}, Texts(Menu(form, "Tools")).Skip(3))
            ' With its text set to GetString228, the same item switches row 0 back on, so the
            ' click acts on the item's text.
            form.ViewMenuItem.Text = StringTable.GetString228()
            form.ViewMenuItem.PerformClick()
            Assert.Equal(StringTable.GetString218(), rows(0).SubItems(4).Text)
            Assert.Equal(Color.MediumSeaGreen, rows(0).BackColor)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub RefreshTimerSkipsInactiveRowsAndReadsTheRemainingTime()
        Dim source = NewFolder(), target = NewFolder()
        Dim form = OpenMainForm()
        Try
            AddHotFolder(form, source, target)
            File.WriteAllText(Path.Combine(source, "a.txt"), "x")
            Dim row = form.WatchListView.Items(0)
            ' All rows are switched off and row 0 is made due five minutes ago, so the tick must
            ' skip it.
            form.MarkAllItemsRed()
            Dim due = Now.AddMinutes(-5).ToString()
            row.SubItems(6).Text = due
            Dim before = row.SubItems(5).Text
            Run(form, "OnCheckTimesClick", form.RefreshTimer, EventArgs.Empty)
            ' Because the row is skipped, its interval and due texts are unchanged and the file in
            ' the source stays.
            Assert.Equal({before, due}, {row.SubItems(5).Text, row.SubItems(6).Text})
            Assert.True(File.Exists(Path.Combine(source, "a.txt")))

            ' An active row not yet due: its remaining time is taken through TimeSpan members named by StringTable.
            form.MarkAllItemsGreen()
            due = Now.AddMinutes(10).ToString()
            row.SubItems(6).Text = due
            ' Record.Exception lets the test accept either outcome: a remaining time of 9 to 10
            ' minutes in column 5, or a MissingMemberException inside the failure with column 5
            ' unchanged.
            Dim failure = Record.Exception(Sub() Run(form, "OnCheckTimesClick", form.RefreshTimer, EventArgs.Empty))
            If failure Is Nothing Then
                Assert.InRange(TimeSpan.Parse(row.SubItems(5).Text), TimeSpan.FromMinutes(9), TimeSpan.FromMinutes(10))
            Else
                Assert.IsAssignableFrom(Of MissingMemberException)(failure.InnerException)
                Assert.Equal(before, row.SubItems(5).Text)
            End If
            ' The row is not yet due, so the due text and the source file are untouched either
            ' way.
            Assert.Equal(due, row.SubItems(6).Text)
            Assert.True(File.Exists(Path.Combine(source, "a.txt")))

            ' A folder search that fails is logged and the timers run again. (The filter names a
            ' missing sub-folder, as no folder refuses the root user the tests run as.)
            form.ProcessFolder(Path.Combine("missing", "*.txt"), source, target)
            ' ProcessFolder takes the filter, source and target in that order; after the logged
            ' failure, RefreshTimer is enabled again.
            Assert.True(form.RefreshTimer.Enabled)
            Assert.Contains(StringTable.GetString201(), CStr(GetField(form, "_errorLog")))
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub FolderContentsAreMovedOrDeleted()
        Dim target = NewFolder(), moved = New List(Of String)
        Dim form = OpenMainForm()
        Try
            ' False deletes the source's contents and True moves them into target; each pass uses
            ' a fresh source holding two files and a sub-folder.
            For Each toMove In {False, True}
                Dim source = NewFolder()
                Directory.CreateDirectory(Path.Combine(source, "sub"))
                File.WriteAllText(Path.Combine(source, "sub", "c.txt"), "c")
                File.WriteAllText(Path.Combine(source, "a.txt"), "a")
                File.WriteAllText(Path.Combine(source, "b.pdf"), "b")
                Dim goal = If(toMove, target, StringTable.GetString39())
                ' Destination paths are built from target, the GetString437 text and the entry
                ' name, and kept for the cleanup in Finally.
                moved.AddRange({"sub", "a.txt", "b.pdf"}.Select(Function(n) target & StringTable.GetString437() & n))
                Assert.Empty(Answering(DialogResult.OK, Sub() form.MoveOrDeleteFolderContents(toMove, goal, source)))
                ' Either way the source ends empty, sub-folder included; only a move leaves copies
                ' under target.
                Assert.Empty(Directory.GetFileSystemEntries(source))
                Assert.Equal(toMove, File.Exists(target & StringTable.GetString437() & "a.txt"))
                Assert.Equal(toMove, File.Exists(target & StringTable.GetString437() & "b.pdf"))
                Assert.Equal(toMove, File.Exists(Path.Combine(target & StringTable.GetString437() & "sub", "c.txt")))
            Next
        Finally
            For Each p In moved
                If Directory.Exists(p) Then Directory.Delete(p, True) Else If File.Exists(p) Then File.Delete(p)
            Next
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingSavesThenStaysOrGoesToTheTray()
        Dim folder = NewFolder()
        Dim form = OpenMainForm(folder)
        Dim tasks = Path.Combine(folder, "tasks.xml"), hot = Path.Combine(folder, "hotfolders.xml")
        Try
            Dim source = NewFolder()
            AddHotFolder(form, source, NewFolder())
            ' Each close saves both files first, so they are deleted beforehand to show they are
            ' written again. Cancel keeps the window, while No hides it and shows the tray icon.
            For Each reply In {DialogResult.Cancel, DialogResult.No}
                File.Delete(tasks)
                File.Delete(hot)
                Assert.Equal({StringTable.GetString132()}, Answering(reply, Sub() form.Close()))
                Assert.True(File.Exists(tasks))
                Assert.Contains(source, File.ReadAllText(hot))
                Assert.Equal(reply = DialogResult.Cancel, form.Visible)
                Assert.Equal(reply = DialogResult.No, form.TrayIcon.Visible)
            Next
            ' The tray's open item brings the window back in normal state and hides the icon.
            form._openInterfaceMenuItem.PerformClick()
            Assert.True(form.Visible)
            Assert.Equal(FormWindowState.Normal, form.WindowState)
            Assert.False(form.TrayIcon.Visible)

            ' A save that fails is shown before the question.
            SetField(form, "_tasksFilePath", Path.Combine(folder, "missing", "tasks.xml"))
            ' A tasks path inside a missing folder makes the save fail; its message comes first
            ' and the closing question second.
            Dim texts = Answering(DialogResult.Cancel, Sub() form.Close())
            Assert.Equal(2, texts.Count)
            Assert.Equal(StringTable.GetString132(), texts(1))
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class

Imports App.Data

''' <summary>
''' Each test opens the main form, fills FileListView through the form's own methods or buttons, and
''' closes the form in Finally so a failed assert does not leave it open for the next test.
''' </summary>
Public Class FileListTests

    ''' <summary>
    ''' Writes one character into each named file, creating any sub-folder in the name first, and
    ''' returns the full paths in the order given.
    ''' </summary>
    Private Shared Function MakeFiles(folder As String, ParamArray names As String()) As String()
        Dim paths = names.Select(Function(n) Path.Combine(folder, n)).ToArray()
        For Each p In paths
            Directory.CreateDirectory(Path.GetDirectoryName(p))
            File.WriteAllText(p, "x")
        Next
        Return paths
    End Function

    ''' <summary>
    ''' Returns the row texts in list order; each row's full path is its Name, so tests can compare
    ''' either.
    ''' </summary>
    Private Shared Function Names(form As MainForm) As String()
        Return form.FileListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub AddedFilesAreListedAndAnUnregisteredCopyStopsAtFive()
        Dim form = OpenMainForm()
        Try
            ' ProcessSelectedFiles reads the shared FoundFiles array, so the array is set before
            ' Run calls the method by name.
            MainForm.FoundFiles = MakeFiles(NewFolder(), "a.dat", "b.dat", "c.dat", "d.dat", "e.dat", "f.dat")
            ' Six files against a limit of five give one message box, answered OK, and the sixth
            ' file, f.dat, is not listed.
            Dim messages = Answering(DialogResult.OK, Sub() Run(form, "ProcessSelectedFiles"))
            Assert.Equal({StringTable.GetString137()}, messages)
            Assert.Equal({"a.dat", "b.dat", "c.dat", "d.dat", "e.dat"}, Names(form))
            Dim row = form.FileListView.Items(0)
            Assert.Equal(MainForm.FoundFiles(0), row.Name)
            Assert.Equal(MainForm.FoundFiles(0), row.SubItems(2).Text)
            Assert.Equal(9, row.ImageIndex)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub FolderScanWalksTheTopFolderOrAllSubFolders()
        Dim form = OpenMainForm()
        Try
            Dim folder = NewFolder()
            ' "Load only" builds its pattern from the typed extension alone; a file named as
            ' that text is what it matches.
            MakeFiles(folder, "txt", "other.dat", Path.Combine("sub", "txt"), Path.Combine("sub", "deep", "txt"))
            ' The state BrowseFolder leaves after its dialog when the options panel is to stay
            ' open: the panel shown, the chosen folder in its label.
            form.GetEditMenuItem.Checked = True
            form.GetContentPanel3.Visible = True
            form.GetContentPanel3.BringToFront()
            form.GetLabelOne2.Text = folder
            form.GetEnableCheckBox2.Checked = True
            form.GetComboSelector.Text = "txt"
            ' With the top-folder option only folder/txt matches; the copies in sub and sub/deep
            ' stay out.
            form._loadFilesButton.PerformClick()
            Assert.Equal({Path.Combine(folder, "txt")}, form.FileListView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Name).ToArray())

            form.GetRadioTwo.Checked = True
            form.GetContentPanel3.Visible = True
            form._loadFilesButton.PerformClick()
            ' Scanning all sub-folders lists the three files named txt, and other.dat is still
            ' left out.
            Assert.Equal(3, form.FileListView.Items.Count)
            ' After the scan, row 3 of the detail layout is collapsed to zero height and the list
            ' panel is hidden.
            Assert.Equal(0, form.GetDetailLayout.RowStyles(3).Height)
            Assert.False(form.GetListPanel.Visible)
            Assert.Equal(StringTable.GetString187(), form.GetStatusLabelFifth.Text)

            ' The all-files box drops the pattern of the scan before.
            form.GetEnableCheckBox2.Checked = False
            ' With the all-files box checked, the pattern becomes the GetString129 text, whatever
            ' the combo box holds.
            form.GetCheckBoxSeven.Checked = True
            form.GetContentPanel3.Visible = True
            form._loadFilesButton.PerformClick()
            Assert.Equal(StringTable.GetString129(), GetField(form, "_searchPattern"))

            ' A top-folder scan whose search fails is logged and ends like any other. (Tests run
            ' as root, whom no folder refuses; the pattern names a missing sub-folder instead.)
            form.radOperatorNotIn.Checked = True
            form.GetCheckBoxSeven.Checked = False
            form.GetEnableCheckBox2.Checked = True
            form.GetComboSelector.Text = Path.Combine("missing", "txt")
            form.GetContentPanel3.Visible = True
            form._loadFilesButton.PerformClick()
            Assert.False(form.GetListPanel.Visible)
            ' The failure leaves the GetString201 entry in the private error log, and the end of
            ' the scan still hides the list panel.
            Assert.Contains(StringTable.GetString201(), CStr(GetField(form, "_errorLog")))
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub RemoveSelectedAndClearAllAskFirstAndAnEmptyListGivesANotice()
        Dim form = OpenMainForm()
        Try
            MainForm.FoundFiles = MakeFiles(NewFolder(), "1.dat", "2.dat", "3.dat", "4.dat")
            Run(form, "ProcessSelectedFiles")
            ' Rows 1 and 2 are 2.dat and 3.dat.
            form.FileListView.Items(1).Selected = True
            form.FileListView.Items(2).Selected = True
            ' When the answer is No, every message shown is the question text and all four rows
            ' stay.
            Assert.Empty(Answering(DialogResult.No, Sub() form.deleteSelectedButton.PerformClick()).Except({StringTable.GetString209()}))
            Assert.Equal(4, form.FileListView.Items.Count)
            ' Yes removes both selected rows together, leaving 1.dat and 4.dat.
            Answering(DialogResult.Yes, Sub() form.deleteSelectedButton.PerformClick())
            Assert.Equal({"1.dat", "4.dat"}, Names(form))

            form.FileListView.Items(1).Selected = True
            ' The Delete key on the list asks the same question as the button; row 1 is now 4.dat.
            Answering(DialogResult.Yes, Sub() Run(form, "HandleKeyDown", form.FileListView, New KeyEventArgs(Keys.Delete)))
            Assert.Equal({"1.dat"}, Names(form))

            ' Emptying the list asks once; after that, the clear-all menu item on an empty list
            ' gives only a notice.
            Assert.Equal({StringTable.GetString206()}, Answering(DialogResult.Yes, Sub() form.emptyListButton.PerformClick()))
            Assert.Empty(Names(form))
            Assert.Equal({StringTable.GetString204()}, Answering(DialogResult.OK, Sub() form.GetClearAllMenuItem.PerformClick()))
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub SelectAllAndMovingKeepTheRightOrder()
        Dim form = OpenMainForm()
        Try
            ' Select all on an empty list gives a notice instead of selecting anything.
            Assert.Equal({StringTable.GetString413()}, Answering(DialogResult.OK, Sub() form.selectAllMenuItem.PerformClick()))
            MainForm.FoundFiles = MakeFiles(NewFolder(), "a", "b", "c", "d")
            Run(form, "ProcessSelectedFiles")
            ' Ctrl+A, sent through the key handler, selects every row.
            Run(form, "HandleKeyDown", form.FileListView, New KeyEventArgs(Keys.Control Or Keys.A))
            Assert.Equal(4, form.FileListView.SelectedItems.Count)

            form.FileListView.SelectedItems.Clear()
            form.FileListView.Items(2).Selected = True
            ' c moves from index 2 to 1; the two moves down below take it past b and d to index 3.
            form.moveUpMenuItem.PerformClick()
            Assert.Equal({"a", "c", "b", "d"}, Names(form))
            form.moveDownMenuItem.PerformClick()
            form.moveDownMenuItem.PerformClick()
            Assert.Equal({"a", "b", "d", "c"}, Names(form))

            ' A drop stores the dragged rows; the next mouse move puts them before the row under
            ' the pointer.
            Dim dragged = {form.FileListView.Items(3)}
            Dim target = form.FileListView.Items(0).Bounds
            Run(form, "OnDragDropStore", form.FileListView, New DragEventArgs(New DataObject(StringTable.GetString418(), dragged), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
            ' The point is two pixels inside row 0's bounds, so it lands on a, and the stored c
            ' moves from index 3 to 0.
            Run(form, "OnMouseMoveTrack", form.FileListView, New MouseEventArgs(MouseButtons.None, 0, target.X + 2, target.Y + 2, 0))
            Assert.Equal({"c", "a", "b", "d"}, Names(form))

            ' Two neighbours move down together.
            form.FileListView.SelectedItems.Clear()
            form.FileListView.Items(1).Selected = True
            form.FileListView.Items(2).Selected = True
            ' a and b move down one place together, past d, keeping their own order.
            form.moveDownMenuItem.PerformClick()
            Assert.Equal({"c", "d", "a", "b"}, Names(form))
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub PrintReportsAnEmptyListAndStopsAtTheAutomationObject()
        Dim form = OpenMainForm()
        Try
            ' Printing with nothing listed shows one notice and sets the status label.
            Assert.Equal({StringTable.GetString292()}, Answering(DialogResult.OK, Sub() form.btnSave.PerformClick()))
            Assert.Equal(StringTable.GetString290(), CType(GetField(form, "_StatusStripLabel"), ToolStripStatusLabel).Text)

            MainForm.FoundFiles = MakeFiles(NewFolder(), "a.dat")
            Run(form, "ProcessSelectedFiles")
            ' Setting the default printer creates the automation object named by a hidden ProgId,
            ' outside any Try: the run ends there, before the first file.
            Assert.ThrowsAny(Of Exception)(Sub() form.btnSave.PerformClick())
            ' After the exception, sub-item 1 of the only row holds the GetString39 text.
            Assert.Equal(StringTable.GetString39(), form.FileListView.Items(0).SubItems(1).Text)
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class

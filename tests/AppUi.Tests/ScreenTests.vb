Imports App.Data

''' <summary>
''' The screens of the main window, driven through the controls that fire their handlers.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub LoadSetsOptionCombosWithoutLoadError()
        ' OpenMainForm points the saved tasks and hot folders at a new empty temporary folder and
        ' shows the form, so the Load handler has run by the time the assertions read its state.
        Dim form = OpenMainForm()
        Try
            ' Each of these ten option combos must come out of Load on its first entry.
            For Each combo In {form.cboLookIn, form.GetComboBoxSlot7, form.cboWordFilters, form.GetComboBoxSlot6, form.GetComboBoxSlot8,
                               form.GetComboBoxSlot3, form.GetComboBoxSlot10, form.GetSelectorCombo, form.GetModeCombo, form.GetComboBoxSlot4}
                Assert.Equal(0, combo.SelectedIndex)
            Next
            Assert.True(form.radOperatorNotIn.Checked)
            ' The error log is a private field, so it is read by name through reflection; Load
            ' must have started it with one table string and added no entry carrying the other.
            Dim log = CStr(GetField(form, "_errorLog"))
            Assert.StartsWith(StringTable.GetString39(), log)
            Assert.DoesNotContain(StringTable.GetString136(), log)
        Finally
            ' The form is disposed and its default instance cleared even when an assertion fails,
            ' so the next test's OpenMainForm builds a fresh form.
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub ViewCommandsToggleRowsAndPanes()
        Dim form = OpenMainForm()
        Try
            ' This is the layout's live row collection, so each height read after a click shows
            ' what the handler just set: row 2 switches between 0 and 169, row 3 between 0 and
            ' 110.
            Dim rows = form.GetMainLayout.RowStyles
            form.GetViewMenuItem.PerformClick()
            Assert.Equal(0.0F, rows(2).Height)
            Assert.False(form.GetViewMenuItem.Checked)
            form.GetViewMenuItem.PerformClick()
            Assert.Equal(169.0F, rows(2).Height)
            Assert.True(form.GetViewMenuItem.Checked)
            form.closePrintOptionButton.PerformClick()
            Assert.Equal(0.0F, rows(2).Height)

            form.printerAreaMenuItem.PerformClick()
            Assert.Equal(0.0F, rows(3).Height)
            Assert.False(form.GetActionLayout.Visible)
            form.printerAreaMenuItem.PerformClick()
            Assert.Equal(110.0F, rows(3).Height)
            Assert.True(form.GetActionLayout.Visible)

            ' Scheduler / hot-folder checks: (scheduler, hot folder) -> outer Panel2 and inner panels.
            Dim outer = form.GetSplitView, inner = form.GetInnerSplitView
            ' The trailing pairs give (scheduler, hot folder) after each click, starting from both
            ' on. The outer Panel2 collapses only at (off, off), and the inner Panel1 and Panel2
            ' follow the scheduler and the hot folder.
            form.GetPrintMenuItem.PerformClick()                    ' (off, on)
            Assert.False(form.GetPrintMenuItem.Checked)
            Assert.False(outer.Panel2Collapsed)
            Assert.True(inner.Panel1Collapsed)
            Assert.False(inner.Panel2Collapsed)
            form.GetCloseMenuItem.PerformClick()                    ' (off, off)
            Assert.True(outer.Panel2Collapsed)
            form.GetPrintMenuItem.PerformClick()                    ' (on, off)
            Assert.False(outer.Panel2Collapsed)
            Assert.False(inner.Panel1Collapsed)
            Assert.True(inner.Panel2Collapsed)
            ' Back at (on, on), both inner panels show again; the outer panel is not checked here.
            form.GetCloseMenuItem.PerformClick()                    ' (on, on)
            Assert.False(inner.Panel1Collapsed)
            Assert.False(inner.Panel2Collapsed)

            form.hideSchedulerButton.PerformClick()
            Assert.True(inner.Panel1Collapsed)
            form.toggleSchedulerButton.PerformClick()
            Assert.False(inner.Panel1Collapsed)

            ' The panels are collapsed directly so that the menu commands are shown to restore
            ' them, whatever state they were in.
            outer.Panel1Collapsed = True
            form.showFileAreaMenuItem.PerformClick()
            Assert.False(outer.Panel1Collapsed)
            outer.Panel2Collapsed = True
            form.showSideBarMenuItem.PerformClick()
            Assert.False(outer.Panel2Collapsed)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub ErrorLogPanelOpensAndCloses()
        Dim form = OpenMainForm()
        Try
            ' Each of the three open commands is checked from a hidden panel, and the close button
            ' runs after each one, so the next command starts hidden again.
            For Each open As Action In {Sub() form.errorLogMenuItem.PerformClick(), Sub() form._viewLogMenuItem.PerformClick(), Sub() form._viewLogButton.PerformClick()}
                Assert.False(form.GetPanelThree.Visible)
                open()
                Assert.True(form.GetPanelThree.Visible)
                form._errorLogCloseButton.PerformClick()
            Next
            Assert.False(form.GetPanelThree.Visible)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub SelectedFileOpensItsOptionsTab()
        Dim form = OpenMainForm()
        Try
            Dim rows = form.GetMainLayout.RowStyles
            ' Pairs are (image index of the added file, tab expected to open): indexes 0, 1 and 2
            ' open the tab of the same number, and 9 opens tab 3.
            For Each pair In {(0, 0), (1, 1), (2, 2), (9, 3)}
                ' Collapsing the row and starting on another tab first means the two later
                ' assertions can pass only if selecting the file changed them.
                rows(2).Height = 0
                form.GetTabControlSlot1.SelectedIndex = If(pair.Item2 = 0, 1, 0)
                Dim item = form.FileListView.Items.Add("f" & pair.Item1, "f" & pair.Item1, pair.Item1)
                item.Selected = True
                ' The selection handler runs from the message queue, so the queue is pumped before
                ' reading the layout.
                Application.DoEvents()
                Assert.Equal(169.0F, rows(2).Height)
                Assert.True(form.GetViewMenuItem.Checked)
                Assert.Equal(pair.Item2, form.GetTabControlSlot1.SelectedIndex)
                ' Deselecting leaves no file selected, so the next file's selection is a new
                ' change.
                item.Selected = False
            Next

            ' The file list's print-options command opens the row on the first tab.
            form.closePrintOptionButton.PerformClick()
            ' The tab is moved off 0 so that the command's switch to the first tab can be seen.
            form.GetTabControlSlot1.SelectedIndex = 2
            form.printOptionMenuItem.PerformClick()
            Assert.Equal(169.0F, rows(2).Height)
            Assert.Equal(0, form.GetTabControlSlot1.SelectedIndex)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub CustomChoicesOpenAndCloseTheirPanels()
        Dim form = OpenMainForm()
        Try
            ' Each tuple holds the tab to show, the combo, the entry that opens a custom panel,
            ' that panel and the button that closes it.
            Dim cases = {(0, form.cboWordFilters, 3, form.GetPanelSlot1, form.closeCustomPagesButton),
                         (1, form.GetComboBoxSlot7, 3, form.GetPanelSlot2, form.closeXlsMarginButton),
                         (2, form.GetModeCombo, 1, form.GetContentPanel2, form.closeSlideCSButton)}
            For Each c In cases
                ' The tab is selected and the queue pumped first, because a panel on a page that
                ' is not shown reports Visible as False even when it is set to show.
                form.GetTabControlSlot1.SelectedIndex = c.Item1
                Application.DoEvents()
                c.Item2.SelectedIndex = c.Item3
                Assert.True(c.Item4.Visible)
                c.Item5.PerformClick()
                Assert.False(c.Item4.Visible)
                ' Closing the panel also returns the combo to its first entry.
                Assert.Equal(0, c.Item2.SelectedIndex)
            Next

            ' The footer group's Enabled follows the check box both ways.
            form.GetEnableCheckBox.Checked = True
            Assert.True(form.GetFooterGroup.Enabled)
            form.GetEnableCheckBox.Checked = False
            Assert.False(form.GetFooterGroup.Enabled)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub ScanPanelClosesAndAMissingFolderIsReported()
        Dim form = OpenMainForm()
        Try
            form.GetEditMenuItem.Checked = True
            form.GetContentPanel3.Visible = True
            ' Run calls the getter by name through reflection to reach the cancel button, which is
            ' not reachable directly.
            CType(Run(form, "get__cancelSerButton"), Button).PerformClick()
            Assert.False(form.GetContentPanel3.Visible)

            ' A missing folder gives its message and restores the status bar.
            form.GetContentPanel3.Visible = True
            ' The status text is cleared so that the last assertion proves the handler put it
            ' back.
            form.GetStatusLabelFifth.Text = Nothing
            ' The path lies inside a folder just created, so it cannot exist.
            form.GetLabelOne2.Text = Path.Combine(NewFolder(), "missing")
            ' Answering clicks OK on every message box and returns their texts, so exactly one box
            ' with this text must appear.
            Assert.Equal({StringTable.GetString203()}, Answering(DialogResult.OK, Sub() form._loadFilesButton.PerformClick()))
            Assert.Equal(0.0F, form.GetDetailLayout.RowStyles(3).Height)
            Assert.False(form.GetListPanel.Visible)
            Assert.False(form.GetContentPanel3.Visible)
            Assert.Equal(StringTable.GetString187(), form.GetStatusLabelFifth.Text)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub TaskEditorOpensAndCancels()
        Dim form = OpenMainForm()
        Try
            ' Opening the task editor shows the status panel, hides the sidebar, collapses row 1
            ' and collapses the editor's second pane.
            form._scheduleInTable.PerformClick()
            Assert.True(form.GetStatusPanel.Visible)
            Assert.False(form.GetSidebarPanel.Visible)
            Assert.Equal(0.0F, form.tlpChooseMain.RowStyles(1).Height)
            Assert.True(form.GetEditorSplit.Panel2Collapsed)
            Assert.Equal(StringTable.GetString213(), form.NavigationTreeView.Nodes(0).Text)

            ' Cancelling restores row 1 to 38 and reverses each of the panel changes made on
            ' opening.
            CType(Run(form, "get_cancelScheduleButton"), Button).PerformClick()
            Assert.Equal(38.0F, form.tlpChooseMain.RowStyles(1).Height)
            Assert.False(form.GetEditorSplit.Panel2Collapsed)
            Assert.True(form.GetSidebarPanel.Visible)
            Assert.False(form.GetStatusPanel.Visible)
        Finally
            CloseMainForm()
        End Try
    End Sub

    <Fact>
    Public Sub HotFolderEditorOpensAndCancels()
        Dim form = OpenMainForm()
        Try
            ' The hot-folder editor follows the same pattern: it hides the list by zeroing row 1
            ' and collapsing Panel1, and cancelling restores 38 and the list.
            form._newHotFolderButton.PerformClick()
            Assert.True(form.EditPanel.Visible)
            Assert.Equal(0.0F, form.MainTableLayout.RowStyles(1).Height)
            Assert.True(form.MainSplitContainer.Panel1Collapsed)

            form._hotCancelButton.PerformClick()
            Assert.False(form.EditPanel.Visible)
            Assert.True(form.ListPanel.Visible)
            Assert.Equal(38.0F, form.MainTableLayout.RowStyles(1).Height)
            Assert.False(form.MainSplitContainer.Panel1Collapsed)
        Finally
            CloseMainForm()
        End Try
    End Sub

End Class

' Runs a batch print from the main form. It fills the file list from a tree node or a folder scan,
' loads installed printers and their paper sizes into combo boxes, and copies the form's print
' options into shared fields. It then walks the list and hands each item to a routine chosen by
' the item's image index. Control runs from LoadNodeFiles or the start button into RunBatch, which
' opens the progress panel and calls ProcessItems. ProcessItems calls ReadPrintSettings once,
' PrintCurrentFile for each item, and ReleaseHandles at the end. Failures caught in the Try blocks
' are appended to _errorLog instead of being raised, and Application.DoEvents keeps the window
' responsive between steps.
Imports System.IO, System.Drawing.Printing, System.ComponentModel, System.Globalization, System.Threading, System.Management, Newtonsoft.Json, GetAllFiles, App.Data

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Declare variables and arrays.
    Dim _currentFilePath As Object

    'Create file list for a node.
    Public Sub LoadNodeFiles(ByVal strNodeName As String)
        ' Clears the file list and rebuilds it from the tree node whose Name equals strNodeName,
        ' then runs the batch over whatever was listed. StopTimers is called before anything else,
        ' and nothing in this method starts the timers again.
        Try
            StopTimers()
            ' The status label is DarkGreen while files load and the batch runs, and turns Maroon
            ' only after RunBatch returns. If an exception is caught, the Maroon update is skipped
            ' and the loading text stays.
            GetStatusLabelSecond().Text = StringTable.GetString277()
            GetStatusLabelSecond().ForeColor = Color.DarkGreen
            'Empty listview.
            GetFileListView().Items.Clear()
            'Loop through nodes collection.
            For Each objCurrentNode As TreeNode In GetTreeView().Nodes
                'Find a matching node name.
                If objCurrentNode.Name = strNodeName Then
                    ' The matched node's first child picks the source. If its Text differs from
                    ' the string-table marker, its own children are the file entries. Otherwise
                    ' the Text of its first child is a folder path that is scanned on disk. The
                    ' node must have that child, and in the folder case a grandchild, or the
                    ' indexing throws and the error is logged.
                    If objCurrentNode.Nodes(0).Text <> StringTable.GetString233() Then
                        'Loop through child nodes, adding to listview collection.
                        For Each objThisNode As TreeNode In objCurrentNode.Nodes(0).Nodes
                            ' The child's Name becomes the item key and its ImageIndex becomes the
                            ' file type that ProcessItems copies into _currentFileType for
                            ' PrintCurrentFile.
                            GetFileListView().Items.Add(objThisNode.Name, objThisNode.Text, objThisNode.ImageIndex)
                            ' Items.Count - 1 addresses the item just added. The subitem order
                            ' must match ProcessItems: index 1 is the status column, index 2 is
                            ' the path (the node Name) read into _currentFilePath, and index 3 is
                            ' the parent node's Text.
                            GetFileListView().Items.Item(GetFileListView().Items.Count - 1).SubItems.Add(StringTable.GetString39())
                            GetFileListView().Items.Item(GetFileListView().Items.Count - 1).SubItems.Add(objThisNode.Name)
                            GetFileListView().Items.Item(GetFileListView().Items.Count - 1).SubItems.Add(objCurrentNode.Text)
                        Next
                    Else
                        'Get files from top-level folder.
                        FoundFiles = CustomDirectory.GetFiles(objCurrentNode.Nodes(0).Nodes(0).Text, _searchPattern.Replace(StringTable.GetString199(), StringTable.GetString200()), CustomDirectory.DirectoryOption.TopDirectoryOnly)
                        'If there was some kind of file in there,
                        'Get a list of all the files.
                        If FoundFiles IsNot Nothing Then
                            ' The worker starts only when the scan found at least one file.
                            ' FoundFiles is cleared once the worker reports it is no longer busy.
                            If FoundFiles.Length > 0 Then
                                'Run the background worker.
                                GetSecondWorker().RunWorkerAsync()
                                'Keep doing stuff until the thread has finished.
                                While GetSecondWorker().IsBusy
                                    ' Each pass pumps pending window messages, so the window
                                    ' repaints and other handlers can run while this method waits.
                                    ' The loop spins without any delay until IsBusy turns False.
                                    System.Windows.Forms.Application.DoEvents()
                                End While
                                'Clean up the array.
                                FoundFiles = Nothing
                            End If
                        End If
                    End If
                End If
            Next
            ' Runs once after every top-level node has been checked, even when no name matched.
            ' RunBatch then reports an empty list with its own message box.
            RunBatch()
            'Update status.
            GetStatusLabelSecond().Text = StringTable.GetString278()
            GetStatusLabelSecond().ForeColor = Color.Maroon
        Catch ex As Exception
            ' The message follows a string-table prefix in the log. Nothing is shown to the user
            ' here.
            _errorLog += StringTable.GetString279() & ex.Message
        Finally
        End Try
    End Sub

    'Show the context menu when right-clicking on a task.
    Private Sub OnListMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Get correct mouse click.
        If e.Button = Windows.Forms.MouseButtons.Right And GetEntryListView().SelectedItems.Count > 0 Then
            ' Only a right click while at least one entry is selected reaches this point. The item
            ' under the pointer sets the exit menu item's text, and a click on empty space still
            ' opens the menu with whatever text it last had.
            Dim hitTest As ListViewItem = GetEntryListView().GetItemAt(e.X, e.Y)
            'Update context menu items.
            If hitTest IsNot Nothing Then
                ' The status column (subitem 1) is matched against two string-table values. Any
                ' other value leaves the menu text unchanged.
                Select Case hitTest.SubItems(1).Text
                    Case StringTable.GetString218()
                        GetExitMenuItem().Text = StringTable.GetString249()
                    Case StringTable.GetString217()
                        GetExitMenuItem().Text = StringTable.GetString280()
                End Select
            End If
            'Display context menu.
            GetContextMenu().Show(GetEntryListView(), e.X, e.Y)
        End If
    End Sub

    'Get list of printers.
    Public Sub LoadInstalledPrinters()
        ' Items are appended without clearing the three combo boxes first, so a second call lists
        ' each printer twice.
        Try
            'Loop through printer collection, adding them to the drop-down boxes.
            For Each objInstalledPrinter As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                GetPrinterCombo().Items.Add(objInstalledPrinter)
                GetSecondComboBox().Items.Add(objInstalledPrinter)
                GetComboBoxSlot9().Items.Add(objInstalledPrinter)
            Next
            'Set default selected printer.
            GetPrinterCombo().Text = _printDocument.PrinterSettings.PrinterName
            ' Both printer combos show _printDocument's current printer, and the paper list is
            ' built for that same name.
            GetSecondComboBox().Text = _printDocument.PrinterSettings.PrinterName
            ' LoadPaperSizes also writes this name back into _printDocument.PrinterSettings, so
            ' the document then targets the combo's printer.
            LoadPaperSizes(GetPrinterCombo().Text)
            'Catch errors.
        Catch ex As Exception
            _errorLog += StringTable.GetString281() & ex.Message
        End Try
    End Sub

    'Get paper sizes for a selected printer.
    Private Sub LoadPaperSizes(ByVal strTempPrinter As String)
        ' Clears the paper combo first and retargets _printDocument at strTempPrinter. The paper
        ' list, default paper and orientation shown afterwards all come from that printer.
        Try
            'Empty comboboxes.
            GetPaperCombo().Items.Clear()
            'Get paper sizes.
            _printDocument.PrinterSettings.PrinterName = strTempPrinter
            For Each objControl As Object In _printDocument.PrinterSettings.PaperSizes
                ' A property named by the string table is read from each PaperSize through late
                ' binding. Entries keep the PaperSizes order, which ApplyDefaultPageSettings
                ' relies on when it indexes PaperSizes by the combo's SelectedIndex.
                GetPaperCombo().Items.Add(CallByName(objControl, StringTable.GetString282(), CallType.Get))
            Next
            'Set default paper.
            GetPaperCombo().Text = _printDocument.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
            'Selected paper orientation
            If _printDocument.PrinterSettings.DefaultPageSettings.Landscape = True Then
                ' The orientation combo gets the first string-table text for landscape and the
                ' second for portrait. ChoosePrinter uses the same pair.
                GetComboBoxSlot1().Text = StringTable.GetString283()
            Else
                GetComboBoxSlot1().Text = StringTable.GetString284()
            End If
            'Catch errors.
        Catch ex As Exception
            _errorLog += StringTable.GetString281() & ex.Message
        End Try
    End Sub

    'Set the default printer.
    Private Sub SetDefaultPrinter(ByVal strPrinter As String)
        ' A late-bound COM object is created from a string-table ProgID. This line is outside the
        ' Try, so a failure here reaches the caller instead of being logged.
        Dim objDefaultPrinter As Object = CreateObject(StringTable.GetString285(), StringTable.GetString39())
        Try
            ' The method named by the string table receives the printer name. On failure the
            ' message is both logged and shown, with the printer name in the box.
            CallByName(objDefaultPrinter, StringTable.GetString286(), CallType.Method, strPrinter)
        Catch ex As Exception
            _errorLog += StringTable.GetString281() & ex.Message
            MsgBox(StringTable.GetString287() & strPrinter & StringTable.GetString288())
        End Try
    End Sub

    'Apply the selected paper size to the page settings.
    Private Sub ApplyDefaultPageSettings()
        Dim objPageSettings As PageSettings
        Dim objPaperSize As PaperSize
        Dim intRawKind As Integer
        Try
            ' The parameterless constructor fills the other page properties. Only PaperSize is
            ' replaced before this object becomes the document's DefaultPageSettings.
            objPageSettings = New PageSettings()
            objPaperSize = Nothing
            _printDocument.PrinterSettings.PrinterName = GetPrinterCombo().Text
            ' Takes the RawKind at the paper combo's SelectedIndex. This matches the intended size
            ' only if LoadPaperSizes filled the combo for this same printer. A SelectedIndex of
            ' -1, when no item is selected, throws here, and the error is logged and shown.
            intRawKind = _printDocument.PrinterSettings.PaperSizes(GetPaperCombo().SelectedIndex).RawKind
            'Find the matching paper size.
            For Each objSize As PaperSize In _printDocument.PrinterSettings.PaperSizes
                ' When several sizes share one RawKind, the first in collection order is taken.
                If objSize.RawKind = intRawKind Then
                    objPaperSize = objSize
                    Exit For
                End If
            Next
            objPageSettings.PaperSize = objPaperSize
            _printDocument.DefaultPageSettings = objPageSettings
        Catch ex As Exception
            _errorLog += StringTable.GetString281() & ex.Message
            MsgBox(ex.Message)
        End Try
    End Sub

    'Browse for printer.
    Private Sub ChoosePrinter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The dialog's printer, paper name and orientation are copied into the combos only.
        ' _printDocument is not touched here, and the choice takes effect when ReadPrintSettings
        ' later reads the printer combo.
        Dim PrintDialog1 As New System.Windows.Forms.PrintDialog()
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim strPrinterName = PrintDialog1.PrinterSettings.PrinterName
            GetPrinterCombo().Text = strPrinterName
            GetPaperCombo().Text = PrintDialog1.PrinterSettings.DefaultPageSettings.PaperSize.PaperName
            If PrintDialog1.PrinterSettings.DefaultPageSettings.Landscape = True Then
                GetComboBoxSlot1().Text = StringTable.GetString283()
            Else
                GetComboBoxSlot1().Text = StringTable.GetString284()
            End If
        End If
    End Sub

    '=====================================================================================================
    'Update the drop-down list of available paper sizes when changing printer.
    '=====================================================================================================
    Private Sub RefreshPaperSizes(ByVal seder As Object, ByVal e As System.EventArgs)
        ' Reloads the paper list for whatever text the printer combo now holds. That also
        ' retargets _printDocument.
        LoadPaperSizes(GetPrinterCombo().Text)
    End Sub

    '=====================================================================================================
    'Start button.
    '=====================================================================================================
    Private Sub RunAndReport(ByVal sender As Object, ByVal e As System.EventArgs)
        'Change labels.
        StatusStripLabel().Text = StringTable.GetString289()
        ' RunBatch runs synchronously on the UI thread, so this green label is the one visible
        ' during the whole batch.
        StatusStripLabel().ForeColor = Color.DarkGreen
        'Start printing.
        RunBatch()
        'Update status.
        StatusStripLabel().Text = StringTable.GetString290()
        StatusStripLabel().ForeColor = Color.Maroon
    End Sub

    '=====================================================================================================
    'Run the batch.
    '=====================================================================================================
    Public Sub RunBatch()
        ' An empty list only shows a message box. Otherwise row 3 of the detail layout is opened
        ' to 120 and the list panel is shown. DoEvents lets the panel paint before ProcessItems
        ' starts, and the row goes back to 0 afterwards.
        GetProgressLabel().Text = StringTable.GetString291()
        If GetFileListView().Items.Count = 0 Then
            MsgBox(StringTable.GetString292())
        Else
            'Show the progress panel.
            GetDetailLayout().RowStyles(3).Height = 120
            GetListPanel().BringToFront()
            GetListPanel().Visible = True
            Application.DoEvents()
            ProcessItems()
            'Hide the progress panel.
            GetDetailLayout().RowStyles(3).Height = 0
            GetListPanel().Visible = False
        End If
        ' The progress label is reset on both the empty and the non-empty path.
        GetProgressLabel().Text = StringTable.GetString39()
    End Sub

    '=====================================================================================================
    'Read settings from the form.
    '=====================================================================================================
    Private Sub ReadPrintSettings()
        'Reset cancel flag.
        _cancelRequested = False

        'Set the selected printer.
        _selectedPrinter = GetPrinterCombo().Text

        ' Runs only when the chosen printer name equals one string-table value. It ensures the
        ' folder in text box two exists and walks three nested keys under HKEY_CURRENT_USER,
        ' creating the last two if absent. For each subkey whose name starts with one of nine
        ' prefixes, it stores that folder in a child key.
        If _selectedPrinter = StringTable.GetString293() Then
            Dim objRegistry As Microsoft.Win32.RegistryKey
            Dim objRegistryKey As Microsoft.Win32.RegistryKey, objRegOpenPrinter As Microsoft.Win32.RegistryKey
            Dim strPrinters() As String
            Dim intCount As Integer
            Dim strPrinterName As String
            'Open the current user's section of the registry.
            objRegistry = Microsoft.Win32.Registry.CurrentUser
            objRegistryKey = Nothing
            objRegOpenPrinter = Nothing
            Try
                'Create path if it's not existing properly.
                If Not Directory.Exists(GetTextBoxTwo().Text) Then
                    Directory.CreateDirectory(GetTextBoxTwo().Text)
                End If
                ' If the first key cannot be opened, the early Return skips SetDefaultPrinter,
                ' ApplyDefaultPageSettings and every setting read below. ProcessItems then prints
                ' with values left from an earlier run. The Finally block still closes the open
                ' keys.
                objRegistryKey = objRegistry.OpenSubKey(StringTable.GetString294(), True)
                If objRegistryKey Is Nothing Then
                    MessageBox.Show(StringTable.GetString295())
                    Return
                End If
                objRegistry = objRegistryKey
                objRegistryKey = objRegistry.OpenSubKey(StringTable.GetString296(), True)
                'Creates the key if it's not already existing.
                If objRegistryKey Is Nothing Then
                    objRegistryKey = objRegistry.CreateSubKey(StringTable.GetString296())
                End If
                ' Each level closes its parent before moving down, so at most two of these keys
                ' are open at once. The Finally block closes whatever is still referenced.
                objRegistry.Close()
                objRegistry = objRegistryKey
                objRegistryKey = objRegistry.OpenSubKey(StringTable.GetString297(), True)
                'Creates the key if it's not already existing.
                If objRegistryKey Is Nothing Then
                    objRegistryKey = objRegistry.CreateSubKey(StringTable.GetString297())
                End If
                objRegistry.Close()
                objRegistry = objRegistryKey
                'Grabs SubKey Names.
                strPrinters = objRegistry.GetSubKeyNames()
                'Declares and initializes the count variable.
                intCount = 0
                'Initializes the strPrinterName variable
                strPrinterName = StringTable.GetString39()
                'Begins the loop
                For intCount = 0 To strPrinters.Length - 1
                    strPrinterName = strPrinters(intCount)
                    ' True when the name starts with none of the nine prefixes. Such names are
                    ' only blanked in the local array, which is not read after the loop, and their
                    ' registry keys are left alone.
                    If (Not strPrinterName.StartsWith(StringTable.GetString298()) And Not strPrinterName.StartsWith(StringTable.GetString299()) And Not strPrinterName.StartsWith(StringTable.GetString300()) And Not strPrinterName.StartsWith(StringTable.GetString301()) And Not strPrinterName.StartsWith(StringTable.GetString302()) And Not strPrinterName.StartsWith(StringTable.GetString303()) And Not strPrinterName.StartsWith(StringTable.GetString304()) And Not strPrinterName.StartsWith(StringTable.GetString305()) And Not strPrinterName.StartsWith(StringTable.GetString306())) Then
                        strPrinters(intCount) = StringTable.GetString39()
                    Else
                        objRegistryKey = objRegistry.OpenSubKey(strPrinterName, True)
                        ' The child key is created when missing. The folder path is then stored
                        ' under a value whose name is the same string used as the second prefix.
                        objRegOpenPrinter = objRegistryKey.OpenSubKey(StringTable.GetString307(), True)
                        'Make something if it doesn't exist
                        If objRegOpenPrinter Is Nothing Then
                            objRegOpenPrinter = objRegistryKey.CreateSubKey(StringTable.GetString307())
                        End If
                        objRegistryKey.Close()
                        objRegistryKey = objRegOpenPrinter
                        objRegistryKey.SetValue(StringTable.GetString299(), GetTextBoxTwo().Text)
                        objRegistryKey.Close()
                    End If
                Next
            Catch ex As Exception
                ' A registry failure is logged but does not stop the run. The default printer and
                ' all settings below are still applied.
                _errorLog += StringTable.GetString308() & ex.Message
            Finally
                If objRegistry IsNot Nothing Then
                    objRegistry.Close()
                End If
                If objRegistryKey IsNot Nothing Then
                    objRegistryKey.Close()
                End If
            End Try
        End If

        'Set the new printer as the default.
        SetDefaultPrinter(CStr(_selectedPrinter))
        ' Runs after SetDefaultPrinter, so the new PageSettings is built once that call has been
        ' made.
        ApplyDefaultPageSettings()

        '=========================================================================
        'Get setting values.
        '=========================================================================
        _colorModeState = GetComboBoxSlot4().SelectedIndex
        ' Combo values are stored as SelectedIndex, which is -1 when nothing is selected, and text
        ' boxes as raw text without parsing. ApplyPrinterOptions and the print routines interpret
        ' them.
        _copiesState = GetComboBoxSlot2().SelectedIndex
        _orientationState = GetTextBoxSlot1().Text
        _qualityState = GetComboBoxSlot3().SelectedIndex
        _borderState = GetComboBoxSlot7().SelectedIndex
        _printRangeState = GetTextBoxSlot4().Text
        _outlineState = GetTextBoxSlot3().Text
        _bottomMargin = GetTextBoxSlot2().Text
        _annotationState = GetTextBoxSlot5().Text
        _activeMode = GetComboBoxSlot5().SelectedIndex
        _savedSourceIndex = GetComboBoxSlot6().SelectedIndex
        ' Stored as one more than the index, so the first entry gives 1 and no selection gives 0.
        _outputPath = GetComboBoxSlot8().SelectedIndex + 1
        _datePrintState = GetModeCombo().SelectedIndex
        _backgroundPrintState = GetValueTextBox().Text
        _rangeTo = GetNameTextBox().Text
        _draftModeState = GetComboBoxSlot10().SelectedIndex
        _alignMode = GetSelectorCombo().SelectedIndex

        ' The radio buttons are checked in order: third, then second, then first. When none is
        ' checked, _formatName keeps its value from the previous run.
        If GetThirdOptionRadio().Checked Then
            _formatName = StringTable.GetString309()
        ElseIf GetSecondOptionRadio().Checked Then
            _formatName = StringTable.GetString310()
        ElseIf GetFirstOptionRadio().Checked Then
            _formatName = StringTable.GetString311()
        End If
        'Reset count and other variables.
        _processedCount2 = 0
        ' These two combos are kept as their displayed text rather than as an index.
        _folderWatchState = GetFilterCombo().Text
        _hotFolderState = GetSortCombo().Text
    End Sub

    '=====================================================================================================
    'Print files.
    '=====================================================================================================
    Private Sub ProcessItems()
        'Get variables.
        ReadPrintSettings()

        'Loop through items collection.
        For Each objCurrentItem As ListViewItem In GetFileListView().Items
            'Show some progress.
            _currentItem = objCurrentItem
            ' Each item is highlighted and scrolled into view before printing. BackColor returns
            ' to Transparent afterwards, while ForeColor keeps the success or failure color.
            objCurrentItem.UseItemStyleForSubItems = True
            objCurrentItem.EnsureVisible()
            objCurrentItem.BackColor = Color.RoyalBlue
            objCurrentItem.ForeColor = Color.AliceBlue
            _currentFilePath = objCurrentItem.SubItems(2).Text
            _currentFileType = objCurrentItem.ImageIndex
            ' Keeps the first three characters of the extension, dot included, in lower case. For
            ' example, "Report.DOCX" gives ".DOCX" and then ".do". A file with no extension gives
            ' an empty value.
            _currentExtension = Mid(Path.GetExtension(CStr(_currentFilePath)), 1, 3).ToLower
            _processedCount2 += 1
            objCurrentItem.SubItems(1).Text = StringTable.GetString312()
            ' Shows the running count and the list total with string-table text around them, for
            ' example 3 and 10 for the third of ten files.
            GetProgressLabel().Text = StringTable.GetString313() & _processedCount2 & StringTable.GetString314() & GetFileListView().Items.Count
            _startTime = Now()

            'Refresh screen.
            Application.DoEvents()

            'Print the file.
            PrintCurrentFile()
            ' A failed file is signalled through _hasError. The flag is cleared in the failure
            ' branch, so each file is judged on its own.
            If _hasError = False Then
                _endTime = Now()
                'Update status.
                _elapsedTime = CallByName(_endTime, StringTable.GetString315(), CallType.Get, _startTime)
                If CallByName(_elapsedTime, StringTable.GetString316(), CallType.Get).ToString() = StringTable.GetString207() Then
                    _elapsedText = CallByName(_elapsedTime, StringTable.GetString317(), CallType.Get).ToString() & StringTable.GetString318()
                Else
                    _elapsedText = CallByName(_elapsedTime, StringTable.GetString316(), CallType.Get).ToString() & StringTable.GetString319() & CallByName(_elapsedTime, StringTable.GetString317(), CallType.Get).ToString() & StringTable.GetString318()
                End If
                objCurrentItem.SubItems(1).Text = StringTable.GetString320() & _elapsedText
                objCurrentItem.ForeColor = Color.RoyalBlue
            Else
                'Set status.
                objCurrentItem.SubItems(1).Text = StringTable.GetString321()
                ' A failed item gets the failure status text and DarkRed, unlike the RoyalBlue
                ' used for success.
                objCurrentItem.ForeColor = Color.DarkRed
                'Reset error flag.
                _hasError = False
            End If
            'Set display back to default.
            objCurrentItem.BackColor = Color.Transparent

            'Check for user cancel.
            If _cancelRequested = True Then
                ' Cancel is checked only after a file finishes, so the current file always
                ' completes. Items after it keep their earlier status.
                Exit For
            End If

            'Refresh screen.
            Application.DoEvents()

        Next

        'Show the error log.
        GetOutputBox().Text = _errorLog

        'Release objects.
        ReleaseHandles()
    End Sub

    'Background worker.
    Private Sub OnWorkerDoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
        ' Runs on a background thread. The handler is chosen from _currentFileType as it
        ' stands when the worker starts.
        PrintCurrentFile()
    End Sub

    '=====================================================================================================
    'Wait while a matching entry is listed.
    '=====================================================================================================
    Public Function WaitForDeviceMatch() As Boolean
        ' Each pass runs a fresh WMI query from the string table and tests one property of every
        ' returned object for the selected printer name; Contains is case-sensitive. The wait ends
        ' when a pass returns no objects, or when the last object of a pass lacks the name.
        ' Otherwise it queries again with no delay. Every exit yields False, including the
        ' exception path after logging.
        Try
            Dim isRunning As Integer = 1
            Dim enumCount As Integer = 0
            Dim objAcrobatSearcher As ManagementObjectSearcher
            Dim objAcrobatCollection As ManagementObjectCollection
            While isRunning <> 0
                enumCount = 0
                objAcrobatSearcher = New ManagementObjectSearcher(StringTable.GetString322())
                objAcrobatCollection = objAcrobatSearcher.Get
                For Each obj As ManagementObject In objAcrobatCollection
                    enumCount = enumCount + 1
                    If obj.Item(StringTable.GetString274()).ToString.Contains(CStr(_selectedPrinter)) Then
                        isRunning = objAcrobatCollection.Count
                    ElseIf enumCount = objAcrobatCollection.Count And Not obj.Item(StringTable.GetString274()).ToString.Contains(CStr(_selectedPrinter)) Then
                        Exit While
                    End If
                Next
                If enumCount = 0 Then
                    isRunning = 0
                    WaitForDeviceMatch = False
                End If
            End While
            objAcrobatCollection = Nothing
            Return False
        Catch ex As Exception
            _errorLog += StringTable.GetString323() & ex.Message
        End Try
    End Function

    '=====================================================================================================
    'Release objects from memory.
    '=====================================================================================================
    Public Sub ReleaseHandles()
        ' Each held application object gets a late-bound call to a method named by the string
        ' table, and then its field is cleared. _comBridge first goes through
        ' ApplyDocumentSettings. All three share one Try, so an exception skips the objects after
        ' it, and the output box is refreshed either way.
        Try
            If Not _comBridge Is Nothing Then
                ApplyDocumentSettings(_comBridge)
                'Dispose of objects.
                CallByName(_comBridge, StringTable.GetString324(), CallType.Method)
                _comBridge = Nothing
            End If
            If Not _spreadsheetApp Is Nothing Then
                CallByName(_spreadsheetApp, StringTable.GetString324(), CallType.Method)
                _spreadsheetApp = Nothing
            End If
            If Not _presentationApp Is Nothing Then
                CallByName(_presentationApp, StringTable.GetString324(), CallType.Method)
                _presentationApp = Nothing
            End If
        Catch ex As Exception
            _errorLog += StringTable.GetString325() & ex.Message
        Finally
            GetOutputBox().Text = _errorLog
        End Try
    End Sub

    '=====================================================================================================
    'Print file.
    '=====================================================================================================
    Private Sub PrintCurrentFile()
        '=========================================================================================
        'Print depending on file type.
        '=========================================================================================
        Select Case _currentFileType
            ' The cases are ImageIndex values set when the list was filled. Indices with no case,
            ' such as 5, 8 or 10 to 13, do nothing, and ProcessItems then marks the item as done
            ' with an elapsed time.
            Case 0
                PrintWordDocument()
            Case 1
                PrintSpreadsheet()
            Case 2
                PrintPresentation()
            Case 6
                SaveSheet()
            Case 4
                PrintFile()
            Case 7
                PrintDocument()
            Case 14
                ' This option is read for every file instead of being captured in ReadPrintSettings. A
                ' change made while DoEvents runs during the batch applies to the files that
                ' follow.
                If GetDescRadio().Checked = True Then
                    PrintWordDocument()
                Else
                    ReservedOperation()
                End If
            Case 3
                ' Like case 14, this check box is read when each file prints, not captured in
                ' ReadPrintSettings.
                If GetEnableCheckBox().Checked = True Then
                    PrintTextDocument()
                Else
                    PrintFile()
                End If
            Case 9
                PrintFile()
        End Select
    End Sub

    '=====================================================================================================
    'Apply the selected options to a document.
    '=====================================================================================================
    Private Sub ApplyPrinterOptions(ByVal objDocument As Object)
        ' Reads an options object from the document through a late-bound property. Slots 6 and 4
        ' write False when unchecked, and the others write True when checked. In every other state
        ' the option keeps whatever value the document already has.
        Try
            Dim objOptions As Object = CallByName(objDocument, StringTable.GetString326(), CallType.Get)
            If Not GetCheckBoxSlot6().Checked Then CallByName(objOptions, StringTable.GetString327(), CallType.Let, False)
            If GetCheckBoxSlot8().Checked Then CallByName(objOptions, StringTable.GetString328(), CallType.Let, True)
            If GetCheckBoxSlot2().Checked Then CallByName(objOptions, StringTable.GetString329(), CallType.Let, True)
            If Not GetCheckBoxSlot4().Checked Then CallByName(objOptions, StringTable.GetString330(), CallType.Let, False)
            If GetCheckBoxSlot1().Checked Then CallByName(objOptions, StringTable.GetString331(), CallType.Let, True)
            If GetCheckBoxSlot7().Checked Then CallByName(objOptions, StringTable.GetString332(), CallType.Let, True)
            If GetCheckBoxSlot3().Checked Then CallByName(objOptions, StringTable.GetString333(), CallType.Let, True)
            If GetCheckBoxSlot5().Checked Then CallByName(objOptions, StringTable.GetString334(), CallType.Let, True)
            objOptions = Nothing

            ' Copies index 3 together with orientation text that differs from the string-table
            ' value gives _duplexState 4 and resets _activeModeIndex to 0. Index 2 gives
            ' _duplexState 0 and _activeModeIndex 2.
            _activeModeIndex = _copiesState
            If _activeModeIndex = 3 And _orientationState <> StringTable.GetString39() Then
                _duplexState = 4
                _activeModeIndex = 0
            Else
                _duplexState = 0
            End If

            ' Maps the color index to (_paperSourceState, _copyMode): 0 gives (0,0), 1 gives
            ' (2,1), 2 gives (2,2), 3 gives (3,2), 4 gives (4,2) and 5 gives (4,4). Index -1 or
            ' above 5 leaves both fields at their earlier values.
            Select Case _colorModeState
                Case 0
                    _paperSourceState = 0
                    _copyMode = 0
                Case 1
                    _paperSourceState = 2
                    _copyMode = 1
                Case 2
                    _paperSourceState = 2
                    _copyMode = 2
                Case 3
                    _paperSourceState = 3
                    _copyMode = 2
                Case 4
                    _paperSourceState = 4
                    _copyMode = 2
                Case 5
                    _paperSourceState = 4
                    _copyMode = 4
            End Select
        Catch ex As Exception
            ' A failed late-bound option call skips the remaining options and the mode mapping.
            ' Only the message is logged.
            _errorLog += StringTable.GetString335() & ex.Message
        End Try
    End Sub
End Class

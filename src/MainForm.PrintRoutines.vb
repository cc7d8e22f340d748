Imports System.Reflection
Imports Microsoft.VisualBasic.CompilerServices
Imports App.Data

Partial Public Class MainForm
    Inherits Form

#Region "Declarations"

#End Region

    Private Sub ApplyPresentationOptions(host As Object)

        Try
            Dim activeDoc As Object = CallByName(host, StringTable.GetString380(), CallType.Get)

            CallByName(activeDoc, StringTable.GetString337(), CallType.Let, _selectedPrinter)

            ' This property is written only when the third box is unchecked. When it is checked,
            ' the document keeps its own value.
            If Not GetThirdCheckBox().Checked = True Then CallByName(activeDoc, StringTable.GetString381(), CallType.Let, 0)

            If GetFirstCheckBox().Checked = True Then
                For Each page As Object In CallByName(CallByName(CallByName(activeDoc, StringTable.GetString360(), CallType.Get), StringTable.GetString382(), CallType.Get), StringTable.GetString383(), CallType.Get)
                    CallByName(CallByName(CallByName(page, StringTable.GetString384(), CallType.Get), StringTable.GetString385(), CallType.Get), StringTable.GetString338(), CallType.Let, True)
                Next
            End If

            ' This loops over the same collection as the first box. With both boxes checked, each
            ' page gets both settings.
            If GetSecondCheckBox().Checked = True Then
                For Each page As Object In CallByName(CallByName(CallByName(activeDoc, StringTable.GetString360(), CallType.Get), StringTable.GetString382(), CallType.Get), StringTable.GetString383(), CallType.Get)
                    CallByName(CallByName(CallByName(page, StringTable.GetString384(), CallType.Get), StringTable.GetString386(), CallType.Get), StringTable.GetString341(), CallType.Let, 1)
                    CallByName(CallByName(CallByName(page, StringTable.GetString384(), CallType.Get), StringTable.GetString386(), CallType.Get), StringTable.GetString338(), CallType.Let, True)
                Next
            End If

            ' A state of 0 sets 1 and nothing else. Any other state, Nothing included, sets 4 and
            ' then passes _backgroundPrintState and _rangeTo to the method.
            Select Case _datePrintState
                Case Is = 0
                    CallByName(activeDoc, StringTable.GetString387(), CallType.Let, 1)

                Case Else
                    CallByName(activeDoc, StringTable.GetString387(), CallType.Let, 4)
                    CallByName(CallByName(activeDoc, StringTable.GetString388(), CallType.Get), StringTable.GetString232(), CallType.Method, _backgroundPrintState, _rangeTo)

            End Select


            Select Case _formatName
                Case StringTable.GetString309()
                    CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 1)

                Case StringTable.GetString310()
                    CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 5)

                Case StringTable.GetString311()
                    CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 6)

            End Select

            ' The alignment choice only applies when the property read back equals 1. That happens
            ' when the first format name matched or the document already held 1. Values of
            ' _alignMode outside 0 to 3 leave it at 1.
            If CallByName(activeDoc, StringTable.GetString389(), CallType.Get) = 1 Then
                Select Case _alignMode
                    Case Is = 0
                        CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 1)
                    Case Is = 1
                        CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 2)
                    Case Is = 2
                        CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 8)
                    Case Is = 3
                        CallByName(activeDoc, StringTable.GetString389(), CallType.Let, 4)
                End Select
            End If

            ' This setting goes on the host, not on the document. Only a state of 1 gives 1; every
            ' other value, Nothing included, gives 2.
            Select Case _draftModeState
                Case Is = 1
                    CallByName(CallByName(host, StringTable.GetString342(), CallType.Get), StringTable.GetString390(), CallType.Let, 1)
                Case Else
                    CallByName(CallByName(host, StringTable.GetString342(), CallType.Get), StringTable.GetString390(), CallType.Let, 2)
            End Select

            ' When unchecked, the document's existing value is left alone.
            If GetFourthCheckBox().Checked = True Then CallByName(activeDoc, StringTable.GetString391(), CallType.Let, 1)

            activeDoc = Nothing

        Catch ex1 As Exception
            _errorLog += StringTable.GetString392() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub PrintPresentation()

        Try
            Dim doc As Object

            ' The object is created once and reused for every later file in the batch.
            If _presentationApp Is Nothing Then _presentationApp = CreateObject(StringTable.GetString393(), StringTable.GetString39())

            doc = CallByName(CallByName(_presentationApp, StringTable.GetString394(), CallType.Get), StringTable.GetString340(), CallType.Method, _currentFilePath, -1, 0, 0)

            ' ApplyPresentationOptions catches its own errors, so the method below still runs when setting
            ' options fails.
            ApplyPresentationOptions(doc)

            CallByName(doc, StringTable.GetString344(), CallType.Method)

            ' The document is closed and released only when the wait reports False. Otherwise it
            ' stays open.
            If WaitForDeviceMatch() = False Then
                CallByName(doc, StringTable.GetString80(), CallType.Method)
                doc = Nothing
            End If


        Catch ex1 As Exception
            _errorLog += StringTable.GetString392() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub ApplyBackgroundChoice(sender As Object, e As EventArgs)
        Select Case GetSelectorCombo().SelectedIndex
            Case 0
                GetLogoPicture().BackgroundImage = BackgroundImages.Background1
            Case 1
                GetLogoPicture().BackgroundImage = BackgroundImages.Background2
            Case 2
                GetLogoPicture().BackgroundImage = BackgroundImages.Background3
            Case 3
                GetLogoPicture().BackgroundImage = BackgroundImages.Background4
        End Select
    End Sub

    Private Sub ShowSecondaryPanel(sender As Object, e As EventArgs)
        If GetModeCombo().SelectedIndex = 1 Then
            GetContentPanel2().Visible = True
            GetNameTextBox().Focus()
        End If
    End Sub

    Private Sub HideSecondaryPanel(sender As Object, e As EventArgs)
        GetContentPanel2().Visible = False
        GetModeCombo().SelectedIndex = 0
    End Sub

    Private Sub SaveSheet()

        Try
            Dim doc As Object

            If _cachedFolderTree Is Nothing Then _cachedFolderTree = CreateObject(StringTable.GetString395(), StringTable.GetString39())
            ' The flag is written only when it currently reads True.
            If CallByName(CallByName(_cachedFolderTree, StringTable.GetString396(), CallType.Get), StringTable.GetString338(), CallType.Get) = True Then CallByName(CallByName(_cachedFolderTree, StringTable.GetString396(), CallType.Get), StringTable.GetString338(), CallType.Let, False)

            doc = CallByName(_cachedFolderTree, StringTable.GetString340(), CallType.Method, _currentFilePath)

            CallByName(doc, StringTable.GetString397(), CallType.Method)

            If WaitForDeviceMatch() = False Then CallByName(doc, StringTable.GetString80(), CallType.Method)

        Catch ex1 As Exception
            _errorLog += StringTable.GetString398() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Public Sub PrintFile()

        Try
            Dim Info As New Process

            With Info.StartInfo
                .Verb = StringTable.GetString399()
                .FileName = _currentFilePath
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Hidden
            End With

            Info.Start()
            ' This throws when the started process has no graphical interface. The error then
            ' lands in the catch below.
            Info.WaitForInputIdle()

            ' This one-second pause gives the program handling the verb time to act before its
            ' window is closed.
            System.Threading.Thread.Sleep(1000)

            ' Close only frees this Process component's resources. It does not end the started
            ' program.
            If Info.CloseMainWindow() = False Then
                If Not Info.HasExited Then Info.Kill()
                Info.Close()
                Info = Nothing
            End If

            If Not Info Is Nothing Then
                Info.Close()
                Info = Nothing
            End If

            If Not Info Is Nothing Then
                Info.Kill()
                Info = Nothing
            End If

        Catch ex1 As Exception
            _errorLog += StringTable.GetString400() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub PrintTextDocument()

        Try
            Dim doc As Object

            ' The printer is assigned only when the object is first created. Later files reuse
            ' that first printer.
            If _comBridge Is Nothing Then
                _comBridge = CreateObject(StringTable.GetString336(), StringTable.GetString39())
                CallByName(_comBridge, StringTable.GetString337(), CallType.Let, _selectedPrinter)
            End If

            If CallByName(_comBridge, StringTable.GetString338(), CallType.Get) = True Then CallByName(_comBridge, StringTable.GetString338(), CallType.Let, False)


            ' The first member name is tried, and any failure falls back to the second name with
            ' the same arguments.
            Try
                doc = NewLateBinding.LateGet(CallByName(_comBridge, StringTable.GetString339(), CallType.Get), Nothing, StringTable.GetString401(), New Object() {0, _currentFilePath}, New String() {StringTable.GetString341()}, Nothing, Nothing)

            Catch ex2 As Exception
                doc = NewLateBinding.LateGet(CallByName(_comBridge, StringTable.GetString339(), CallType.Get), Nothing, StringTable.GetString340(), New Object() {0, _currentFilePath}, New String() {StringTable.GetString341()}, Nothing, Nothing)

            End Try

            ' This method runs before the options object is read, so the values below are set
            ' after it.
            CallByName(CallByName(_comBridge, StringTable.GetString402(), CallType.Get), StringTable.GetString403(), CallType.Method)

            Dim printOptions As Object = CallByName(CallByName(_comBridge, StringTable.GetString402(), CallType.Get), StringTable.GetString404(), CallType.Get)
            ' _folderWatchState feeds two of these properties and _hotFolderState feeds the other
            ' two.
            CallByName(printOptions, StringTable.GetString274(), CallType.Let, _folderWatchState)
            CallByName(printOptions, StringTable.GetString405(), CallType.Let, _hotFolderState)
            CallByName(printOptions, StringTable.GetString406(), CallType.Let, _hotFolderState)
            CallByName(printOptions, StringTable.GetString407(), CallType.Let, _folderWatchState)

            printOptions = Nothing


            CallByName(doc, StringTable.GetString344(), CallType.Method)

            ' The False argument is passed to the close method only in this routine.
            If WaitForDeviceMatch() = False Then CallByName(doc, StringTable.GetString80(), CallType.Method, False)


        Catch ex1 As Exception
            _errorLog += StringTable.GetString353() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub PrintWordDocument()

        Try
            Dim doc As Object

            ' Shares the automation object with PrintTextDocument; ReleaseHandles resets its options.
            If _comBridge Is Nothing Then
                _comBridge = CreateObject(StringTable.GetString336(), StringTable.GetString39())
                CallByName(_comBridge, StringTable.GetString337(), CallType.Let, _selectedPrinter)
            End If

            If CallByName(_comBridge, StringTable.GetString338(), CallType.Get) = True Then CallByName(_comBridge, StringTable.GetString338(), CallType.Let, False)

            doc = CallByName(CallByName(_comBridge, StringTable.GetString339(), CallType.Get), StringTable.GetString340(), CallType.Method, _currentFilePath)

            ' The check boxes of the first tab, then the range, pages and zoom taken from its combos.
            ApplyPrinterOptions(_comBridge)
            ApplyBasicSettings(_comBridge)

            CallByName(CallByName(doc, StringTable.GetString342(), CallType.Get), StringTable.GetString343(), CallType.Let, _qualityState)

            doc.GetType().InvokeMember(StringTable.GetString344(), BindingFlags.InvokeMethod, Nothing, doc, New Object() {_duplexState, 1, _orientationState, True, _activeModeIndex, _paperSourceState, _copyMode, False}, Nothing, Nothing, New String() {StringTable.GetString345(), StringTable.GetString346(), StringTable.GetString347(), StringTable.GetString348(), StringTable.GetString349(), StringTable.GetString350(), StringTable.GetString351(), StringTable.GetString352()})

            If WaitForDeviceMatch() = False Then CallByName(doc, StringTable.GetString80(), CallType.Method, False)

        Catch ex1 As Exception
            _errorLog += StringTable.GetString353() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub ToggleEnabledState(sender As Object, e As EventArgs)

        If GetEnableCheckBox().Checked = True Then GetFooterGroup().Enabled = True Else GetFooterGroup().Enabled = False

    End Sub

    Public Sub PrintDocument()
        GetPrinter().Print()
    End Sub

    'Print Document
    Private Sub DrawPageImage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        ' The job name is the bare file name. For example, "C:\scans\page.png" becomes "page".
        GetPrinter().DocumentName = System.IO.Path.GetFileNameWithoutExtension(_currentFilePath)

        ' Image.FromFile keeps the file locked until the image is disposed. Using releases it once
        ' drawing ends.
        Using Icon As System.Drawing.Image = System.Drawing.Image.FromFile(_currentFilePath)
            Dim g = e.Graphics

            ' The image is drawn at its own size from 5,5, with no scaling. HasMorePages is never
            ' set, so each job prints a single page.
            g.DrawImage(Icon, 5, 5)

        End Using

    End Sub

    Private Sub ReservedOperation()

        Try


        Catch ex1 As Exception
            _errorLog += StringTable.GetString408() & ex1.Message
            _hasError = True

            SetLateProperty(GetItemsListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)

        End Try

    End Sub

    Private Sub CheckChildNodes(sender As Object, e As TreeViewEventArgs)

        ' This sets only direct children to the parent's state.
        For Each objTreeNode As TreeNode In e.Node.Nodes

            objTreeNode.Checked = e.Node.Checked

        Next

    End Sub

    Private Sub OnSourceChanged(sender As Object, e As EventArgs)

        UpdateCommandStates()

    End Sub

    Private Sub OnTargetChanged(sender As Object, e As EventArgs)

        UpdateCommandStates()

    End Sub

    Private Sub ShowContextMenu(sender As Object, e As MouseEventArgs)

        ' The menu opens only on a right click with at least one item selected.
        If e.Button = Windows.Forms.MouseButtons.Right And GetItemsListView().SelectedItems.Count > 0 Then

            BuildNodeMenu()

            ' The default text stays when the click misses an item or the image index is not 0 to
            ' 2.
            GetTypeMenuItem().Text = StringTable.GetString409()

            Dim clickedItem As ListViewItem = GetItemsListView().GetItemAt(e.X, e.Y)

            If clickedItem IsNot Nothing Then
                Select Case clickedItem.ImageIndex
                    Case 0
                        GetTypeMenuItem().Text = StringTable.GetString410()
                    Case 1
                        GetTypeMenuItem().Text = StringTable.GetString411()
                    Case 2
                        GetTypeMenuItem().Text = StringTable.GetString412()
                End Select
            End If

            GetItemContextMenu().Show(GetItemsListView(), e.X, e.Y)

        End If

        ' This runs on every mouse event handled here, whether or not the menu was shown.
        UpdateCommandStates()

    End Sub

    Public Sub UpdateCommandStates()

        Try

            ' Clear-all and the help item need at least one item in the list.
            If GetItemsListView().Items.Count > 0 Then

                GetClearAllMenuItem().Enabled = True
                GetHelpMenuItem().Enabled = True
            Else
                GetClearAllMenuItem().Enabled = False
                GetHelpMenuItem().Enabled = False

            End If
            ' The save button and the second exit item need a selection.
            If GetItemsListView().SelectedItems.Count > 0 Then

                GetSaveButton().Enabled = True
                GetExitMenuItem2().Enabled = True
            Else
                GetSaveButton().Enabled = False
                GetExitMenuItem2().Enabled = False

            End If

        Catch ex1 As Exception

        End Try

    End Sub

    Private Sub ResetCommandStates(sender As Object, e As EventArgs)

        GetSaveButton().Enabled = False

        GetExitMenuItem2().Enabled = False


        ' The selection flag is cleared together with the buttons.
        _hasSelection = False

    End Sub

    Private Sub HandleKeyDown(sender As Object, e As KeyEventArgs)

        If GetItemsListView().Items.Count > 0 Then

            ' Ctrl+A works whenever the list has items. Delete works only when something is
            ' selected.
            If e.KeyCode = Keys.A And e.Control = True Then
                SelectAllItems()

            ElseIf e.KeyValue = Keys.Delete And GetItemsListView().SelectedItems.Count > 0 Then
                RemoveSelectedItems()

            End If

        End If

    End Sub

End Class

' Configures late-bound automation objects and handles the option controls on the main form. Each
' member it reaches on those objects is named by a StringTable lookup and called through
' CallByName or reflection, so none is checked at compile time. PrintSpreadsheet creates or reuses
' _spreadsheetApp, opens _currentFilePath, passes an object from it to ApplySpreadsheetOptions,
' invokes a method with named arguments and then waits on WaitForDeviceMatch. The other handlers
' switch images, panels, preset texts and list order. Failures are appended to _errorLog, not
' rethrown.
Imports System.Reflection
Imports App.Data

Partial Public Class MainForm
    Inherits Form

    Private Sub ApplyDocumentSettings(aktdoc As Object)
        Try
            ' One property read gives the object that receives all eight assignments. If any
            ' setter throws, the ones after it are skipped and the partly configured object is
            ' left as it is.
            Dim target As Object = CallByName(aktdoc, StringTable.GetString326(), CallType.Get)
            CallByName(target, StringTable.GetString327(), CallType.Let, True)
            CallByName(target, StringTable.GetString328(), CallType.Let, False)
            CallByName(target, StringTable.GetString329(), CallType.Let, False)
            CallByName(target, StringTable.GetString330(), CallType.Let, True)
            CallByName(target, StringTable.GetString331(), CallType.Let, False)
            CallByName(target, StringTable.GetString332(), CallType.Let, False)
            CallByName(target, StringTable.GetString333(), CallType.Let, False)
            CallByName(target, StringTable.GetString334(), CallType.Let, False)
        Catch ex1 As Exception
            _errorLog &= StringTable.GetString335() & ex1.Message
        End Try
    End Sub

    Private Sub SelectBackgroundImage(sender As Object, e As EventArgs)
        ' Only indexes 0 to 5 change the image. An index of -1 (nothing selected) or anything
        ' above 5 leaves the current background in place.
        Select Case GetComboBoxSlot4().SelectedIndex
            Case 0
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterNormal
            Case 1
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterAnnotation
            Case 2
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterJournal
            Case 3
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterList
            Case 4
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterOriginal
            Case 5
                GetPictureBoxSlot1().BackgroundImage = BackgroundImages.PrinterTransmittal
        End Select
    End Sub

    Private Sub ShowCustomPanel(sender As Object, e As EventArgs)
        ' Only the fourth entry (index 3) opens the panel. Focus then moves to its text box so
        ' input can start at once.
        If GetPrinterUseComboBox().SelectedIndex = 3 Then
            GetPanelSlot1().Visible = True
            GetTextBoxSlot1().Focus()
        End If
    End Sub

    Private Sub HideCustomPanel(sender As Object, e As EventArgs)
        ' Setting the selection back to 0 means ShowCustomPanel's index-3 test no longer holds
        ' until that entry is chosen again.
        GetPanelSlot1().Visible = False
        GetPrinterUseComboBox().SelectedIndex = 0
    End Sub

    Private Sub MoveSelectedItemsUp(sender As Object, e As EventArgs)
        Try
            If GetFileListView().SelectedItems.Count = 0 Then Return
            ' Die Aktion kann nicht auf das erste Element angewendet werden
            If GetFileListView().SelectedItems(0).Index = 0 Then Return
            ' Each selected item is removed and reinserted one index lower. For example, with
            ' A,B,C,D and B,C selected, B goes to 0 and then C goes to 1, giving B,C,A,D.
            For Each selectedItem As ListViewItem In GetFileListView().SelectedItems
                Dim newIndex As Integer = selectedItem.Index - 1
                selectedItem.Remove()
                GetFileListView().Items.Insert(newIndex, selectedItem)
            Next
        Catch ex1 As Exception
            ' Unlike MoveSelectedItemsDown, this handler records its exceptions in _errorLog.
            _errorLog &= StringTable.GetString353() & ex1.Message
        End Try
    End Sub

    Private Sub MoveSelectedItemsDown(sender As Object, e As EventArgs)
        Try
            If GetFileListView().SelectedItems.Count = 0 Then Return
            ' Die Aktion kann nicht auf das letzte Element angewendet werden
            If GetFileListView().SelectedItems.Item(GetFileListView().SelectedItems.Count - 1).Index = GetFileListView().Items.Count - 1 Then Return
            ' Taken bottom-first, so an entry is never moved back above the selected one below it.
            For position As Integer = GetFileListView().SelectedItems.Count - 1 To 0 Step -1
                ' For example, with A,B,C,D and B,C selected: C moves from 2 to 3, giving A,B,D,C,
                ' and then B moves from 1 to 2, giving A,D,B,C.
                Dim selectedItem As ListViewItem = GetFileListView().SelectedItems(position)
                Dim newIndex As Integer = selectedItem.Index + 1
                selectedItem.Remove()
                GetFileListView().Items.Insert(newIndex, selectedItem)
            Next
        Catch ex1 As Exception
        End Try
    End Sub

    Private Sub ApplyPresetTexts(sender As Object, e As EventArgs)
        ' Cases 0 and 2 share the outer pair of values for slots 4 and 5 and differ only in slots
        ' 3 and 2. Case 1 puts one value in all four boxes. Case 3 opens the panel instead and
        ' leaves the existing texts unchanged.
        Select Case GetComboBoxSlot7().SelectedIndex
            Case 0
                GetTextBoxSlot4().Text = StringTable.GetString355()
                GetTextBoxSlot3().Text = StringTable.GetString356()
                GetTextBoxSlot2().Text = StringTable.GetString356()
                GetTextBoxSlot5().Text = StringTable.GetString355()
            Case 1
                GetTextBoxSlot4().Text = StringTable.GetString298()
                GetTextBoxSlot3().Text = StringTable.GetString298()
                GetTextBoxSlot2().Text = StringTable.GetString298()
                GetTextBoxSlot5().Text = StringTable.GetString298()
            Case 2
                GetTextBoxSlot4().Text = StringTable.GetString355()
                GetTextBoxSlot3().Text = StringTable.GetString357()
                GetTextBoxSlot2().Text = StringTable.GetString357()
                GetTextBoxSlot5().Text = StringTable.GetString355()
            Case 3
                GetPanelSlot2().Visible = True
                GetTextBoxSlot5().Focus()
        End Select
    End Sub

    Private Sub ApplySpreadsheetOptions(aktdoc As Object)
        Try
            ' Every later setting goes to the object read here, not to aktdoc itself.
            Dim target As Object = CallByName(aktdoc, StringTable.GetString342(), CallType.Get)
            ' Checked boxes only ever set True. An unchecked box leaves the document's existing
            ' value as it was, except slot 13, which works the other way round.
            If GetCheckBoxSlot14().Checked Then
                CallByName(target, StringTable.GetString358(), CallType.Let, True)
            End If
            If GetCheckBoxSlot12().Checked Then
                CallByName(target, StringTable.GetString359(), CallType.Let, True)
            End If
            If Not GetCheckBoxSlot13().Checked Then
                ' The property named by 360 is read again on each use rather than cached, so each
                ' line works on whatever object it returns at that moment.
                CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString327(), CallType.Let, False)
            End If
            If GetCheckBoxSlot11().Checked Then
                CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString361(), CallType.Let, True)
            End If
            CallByName(target, StringTable.GetString343(), CallType.Let, _outputPath)
            CallByName(target, StringTable.GetString362(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, _outlineState))
            CallByName(target, StringTable.GetString364(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, _bottomMargin))
            CallByName(target, StringTable.GetString365(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, _annotationState))
            CallByName(target, StringTable.GetString366(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, _printRangeState))
            CallByName(target, StringTable.GetString367(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, 0.4))
            CallByName(target, StringTable.GetString368(), CallType.Let, CallByName(CallByName(target, StringTable.GetString360(), CallType.Get), StringTable.GetString363(), CallType.Get, 0.4))
            ' Case 0 sets member 369 to 100. Cases 1 to 3 set it to False and set members 370 and
            ' 371 to (1,1), (1,0) and (0,1). Any other index leaves all three unchanged.
            Select Case _savedSourceIndex
                Case 0
                    CallByName(target, StringTable.GetString369(), CallType.Let, 100)
                Case 1
                    CallByName(target, StringTable.GetString369(), CallType.Let, False)
                    CallByName(target, StringTable.GetString370(), CallType.Let, 1)
                    CallByName(target, StringTable.GetString371(), CallType.Let, 1)
                Case 2
                    CallByName(target, StringTable.GetString369(), CallType.Let, False)
                    CallByName(target, StringTable.GetString370(), CallType.Let, 1)
                    CallByName(target, StringTable.GetString371(), CallType.Let, 0)
                Case 3
                    CallByName(target, StringTable.GetString369(), CallType.Let, False)
                    CallByName(target, StringTable.GetString370(), CallType.Let, 0)
                    CallByName(target, StringTable.GetString371(), CallType.Let, 1)
            End Select
            If GetCheckBoxSlot10().Checked Then
                CallByName(target, StringTable.GetString372(), CallType.Let, True)
            End If
            If GetCheckBoxSlot9().Checked Then
                CallByName(target, StringTable.GetString373(), CallType.Let, True)
            End If
        Catch ex1 As Exception
            _errorLog &= StringTable.GetString374() & ex1.Message
        End Try
    End Sub

    Private Sub ApplyBasicSettings(aktdoc As Object)
        Try
            ' These are the same two member names that ApplySpreadsheetOptions sets on the nested
            ' object, but here they are set directly on aktdoc.
            CallByName(aktdoc, StringTable.GetString327(), CallType.Let, True)
            CallByName(aktdoc, StringTable.GetString361(), CallType.Let, False)
        Catch ex1 As Exception
            ' This uses the same log prefix as ApplySpreadsheetOptions, so entries from the two methods
            ' look the same.
            _errorLog &= StringTable.GetString374() & ex1.Message
        End Try
    End Sub

    Private Sub PrintSpreadsheet()
        Try
            Dim doc As Object, target As Object
            If _spreadsheetApp Is Nothing Then
                ' The instance is created once, with the second CreateObject argument as the
                ' server name, and is then reused by every later call.
                _spreadsheetApp = CreateObject(StringTable.GetString375(), StringTable.GetString39())
            End If
            ' The property is written only when it reads True, so an object that is already False
            ' gets no write.
            If CallByName(_spreadsheetApp, StringTable.GetString338(), CallType.Get) = True Then
                CallByName(_spreadsheetApp, StringTable.GetString338(), CallType.Let, False)
            End If
            ' The file at _currentFilePath is opened through the collection object, and the call's
            ' return value becomes doc.
            doc = CallByName(CallByName(_spreadsheetApp, StringTable.GetString376(), CallType.Get), StringTable.GetString340(), CallType.Get, _currentFilePath)
            ' The method named by 228 is called on item 1 of the collection read from doc.
            CallByName(CallByName(doc, StringTable.GetString377(), CallType.Get, 1), StringTable.GetString228(), CallType.Method)
            target = CallByName(doc, StringTable.GetString378(), CallType.Get)
            ' ApplySpreadsheetOptions reads a further property from this object, so the settings
            ' land two levels below doc.
            ApplySpreadsheetOptions(target)
            ' _activeMode 0 invokes the method on the whole document, and any other value invokes
            ' it on target. In both cases the arguments 1 and True are bound by the names in the
            ' last array, not by position.
            If _activeMode = 0 Then
                doc.GetType().InvokeMember(StringTable.GetString344(), BindingFlags.InvokeMethod, Nothing, doc, New Object() {1, True}, Nothing, Nothing, New String() {StringTable.GetString346(), StringTable.GetString348()})
            Else
                target.GetType().InvokeMember(StringTable.GetString344(), BindingFlags.InvokeMethod, Nothing, target, New Object() {1, True}, Nothing, Nothing, New String() {StringTable.GetString346(), StringTable.GetString348()})
            End If
            ' When the wait reports no match, doc's method named by 80 is called with False and
            ' both references are dropped. On a match the document stays open.
            If Not WaitForDeviceMatch() Then
                target = Nothing
                CallByName(doc, StringTable.GetString80(), CallType.Method, False)
                doc = Nothing
            End If
        Catch ex1 As Exception
            _errorLog &= StringTable.GetString379() & ex1.Message
            _hasError = True
            ' Besides the log entry and _hasError, the message is written into the file list at a
            ' position read from _currentItem with index argument 2.
            SetLateProperty(GetFileListView(), CallByName(_currentItem, StringTable.GetString354(), CallType.Get, 2), ex1.Message)
        End Try
    End Sub

    Private Sub ResetCustomPanel(sender As Object, e As EventArgs)
        GetPanelSlot2().Visible = False
        ' Selecting index 0 after hiding the panel means the next ApplyPresetTexts run with index
        ' 0 fills all four boxes with that preset.
        GetComboBoxSlot7().SelectedIndex = 0
    End Sub
End Class

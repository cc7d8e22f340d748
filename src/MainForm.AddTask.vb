' Adds a scheduled job to the form's tree and job list, and formats a count of seconds as hours,
' minutes and seconds. TryAddTask checks the input and the existing jobs. It then appends a
' top-level tree node whose children follow a fixed index layout, inserts a matching list item in
' time order and starts the schedule timer. Finally it saves the tree and rebuilds the menus. The
' duplicate checks read the same child indexes that the build step writes, so the checks and the
' layout must change together.
Imports App.Data

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns False when the navigation tree is empty or a duplicate is found; those early exits
    ''' come before the Try, so nothing is saved or rebuilt. Returns True on success.
    ''' </summary>
    Function TryAddTask() As Boolean
        Dim jobName As String = GetPathTextBox().Text.Replace(StringTable.GetString241(), StringTable.GetString39())
        _duplicateFound = False
        ' The key is the picked end time plus one minute, so a pick of 10:00 gives 10:01.
        ' Date.Parse reads it back later, so it must stay in a parseable date form.
        _activeTaskName = DateAdd(DateInterval.Minute, 1, GetEndDatePicker().Value)
        If NavigationTreeView().Nodes(0).Nodes.Count = 0 Then
            MsgBox(StringTable.GetString253())
            Return False
        End If
        ' A matching list key stops the add only if some tree job's index 2 child holds the same
        ' text; otherwise the add goes on.
        If GetJobListView().Items.ContainsKey(_activeTaskName) Then
            For Each tn As TreeNode In GetTreeView().Nodes
                If tn.Nodes(2).Nodes(0).Text = _activeTaskName Then
                    MsgBox(tn.Text & StringTable.GetString254() & _activeTaskName & StringTable.GetString255())
                    _duplicateFound = True
                    Return False
                End If
            Next
        End If
        ' A job with the same name blocks the add unless its index 4 child holds the string
        ' compared here.
        For Each tn As TreeNode In GetTreeView().Nodes
            If tn.Text = jobName Then
                If tn.Nodes(4).Nodes(0).Text <> StringTable.GetString247() Then
                    MsgBox(tn.Text & StringTable.GetString256())
                    _duplicateFound = True
                    Return False
                End If
            End If
        Next
        Try
            ' Read first: with nothing checked this throws before any node is added.
            Dim checkedName As String = GetCheckedItemName()
            ' The new node's children are, in order, the navigation clone, the combo text, the
            ' time key, the checked name, the initial index 4 value and the creation time. The
            ' checks above and createdText below rely on these indexes.
            With GetTreeView()
                .Nodes.Add(_activeTaskName, jobName, 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes.Add(NavigationTreeView().Nodes(0).Clone())
                .Nodes(.Nodes.Count - 1).Nodes.Add(StringTable.GetString257(), StringTable.GetString257(), 12, 12)
                .Nodes(.Nodes.Count - 1).Nodes(.Nodes(.Nodes.Count - 1).Nodes.Count - 1).Nodes.Add(GetSecondComboBox().Text, GetSecondComboBox().Text, 8, 8)
                .Nodes(.Nodes.Count - 1).Nodes.Add(StringTable.GetString258(), StringTable.GetString258(), 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes(.Nodes(.Nodes.Count - 1).Nodes.Count - 1).Nodes.Add(_activeTaskName, _activeTaskName, 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes.Add(StringTable.GetString124(), StringTable.GetString124(), 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes(.Nodes(.Nodes.Count - 1).Nodes.Count - 1).Nodes.Add(checkedName, checkedName, 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes.Add(StringTable.GetString116(), StringTable.GetString116(), 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes(.Nodes(.Nodes.Count - 1).Nodes.Count - 1).Nodes.Add(StringTable.GetString218(), StringTable.GetString218(), 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes.Add(StringTable.GetString259(), StringTable.GetString259(), 11, 11)
                .Nodes(.Nodes.Count - 1).Nodes(.Nodes(.Nodes.Count - 1).Nodes.Count - 1).Nodes.Add(Date.Now.ToString, Date.Now.ToString, 11, 11)
            End With
            With GetJobListView()
                ' Items stay in ascending time order, because the loop inserts before the first
                ' item that is later than the new one. With items 60 and 300 seconds ahead and a
                ' new one at 120, the first is passed (insertIndex becomes 1) and the new item
                ' goes in at index 1.
                Dim targetSeconds As String = DateDiff(DateInterval.Second, Now, Date.Parse(_activeTaskName)).ToString
                Dim insertIndex As Integer = 0
                Dim createdText As String = GetTreeView().Nodes(GetTreeView().Nodes.Count - 1).Nodes(5).Nodes(0).Text
                For Each item As ListViewItem In GetJobListView().Items
                    ' Each item's Name must parse as a date; if it doesn't, the exception goes to
                    ' the Catch.
                    Dim itemSeconds As String = DateDiff(DateInterval.Second, Now, Date.Parse(item.Name)).ToString
                    If Val(itemSeconds) > Val(targetSeconds) Then
                        .Items.Insert(insertIndex, _activeTaskName, jobName, 0)
                        .Items(insertIndex).SubItems.Add(StringTable.GetString218())
                        .Items(insertIndex).SubItems.Add(StringTable.GetString39())
                        .Items(insertIndex).SubItems.Add(_activeTaskName & StringTable.GetString260() & checkedName)
                        .Items(insertIndex).SubItems.Add(checkedName)
                        .Items(insertIndex).SubItems.Add(createdText)
                        .Items(insertIndex).BackColor = Color.MediumSeaGreen
                        .Items(insertIndex).ForeColor = Color.White
                        Exit For
                    End If
                    insertIndex += 1
                Next
                ' If no later item exists, the loop ends with insertIndex equal to Count and the
                ' item is appended; an empty list gives 0 = 0. After an insert, Count has grown by
                ' one, so this test fails and no second copy is added.
                If insertIndex = GetJobListView().Items.Count Or GetJobListView().Items.Count = 0 Then
                    .Items.Add(_activeTaskName, jobName, 0)
                    .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString218())
                    .Items(.Items.Count - 1).SubItems.Add(StringTable.GetString39())
                    .Items(.Items.Count - 1).SubItems.Add(_activeTaskName & StringTable.GetString260() & checkedName)
                    .Items(.Items.Count - 1).SubItems.Add(checkedName)
                    .Items(.Items.Count - 1).SubItems.Add(createdText)
                    .Items(.Items.Count - 1).BackColor = Color.MediumSeaGreen
                    .Items(.Items.Count - 1).ForeColor = Color.White
                End If
                GetScheduleTimer().Enabled = True
                GetScheduleTimer().Start()
            End With
        Catch ex As Exception
            ' The error is logged and the add reports failure; Finally still saves and rebuilds.
            _errorLog = _errorLog & StringTable.GetString261() & ex.Message
            Return False
        Finally
            ' Runs after success and after a caught error, but not after the early returns above
            ' the Try.
            GetMainSplitContainer().Panel2Collapsed = False
            SaveTreeToXml(GetTreeView(), _tasksFilePath)
            RebuildFilterMenus()
            RebuildMenus()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Hours don't wrap at 24. For 3725 seconds the parts are 1, 2 and 5, each formatted with the
    ''' same pattern and joined by the same separator.
    ''' </summary>
    Public Function FormatSeconds(totalSeconds As Integer) As String
        Dim result As String
        Dim seconds As Integer = totalSeconds Mod 60
        ' Integer division binds tighter than Mod, so 3725 \ 60 = 62 and then 62 Mod 60 = 2.
        Dim minutes As Integer = totalSeconds \ 60 Mod 60
        Dim hours As Integer = totalSeconds \ 3600
        result = Format(hours, StringTable.GetString262()) & StringTable.GetString263()
        result = result & Format(minutes, StringTable.GetString262()) & StringTable.GetString263()
        result &= Format(seconds, StringTable.GetString262())
        Return result
    End Function
    Private Sub OnFormLoad(sender As Object, e As EventArgs)
        UpdateRemainingTimes(New TimeSpan())
    End Sub
End Class

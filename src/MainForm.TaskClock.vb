' Refreshes the countdown column of a list of scheduled rows and acts on rows whose due time has
' passed. Each row keeps its due time as date text in its Name, its status in sub-item 1, its
' remaining time in sub-item 2 and its repeat mode in sub-item 4. When a row expires, the timers
' are stopped, the user may be asked to confirm, and the row is then finished and removed or
' rescheduled by a day, an hour or a number of minutes. Each change is copied into the matching
' tree node, which is reached through CallByName using the row's old Name as the key. StartTimers
' is called on every path that leaves the expiry handling, and also in the catch block.
Imports System.Security.Cryptography
Imports Microsoft.Win32
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports App.Data

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The value passed in s is never read: for each counted row it is overwritten from that row's
    ''' due time before it is used.
    ''' </summary>
    Public Sub UpdateRemainingTimes(s As TimeSpan)

        ' Any exception ends the loop for this call, so rows after the failing one are not
        ' refreshed until the next call.
        Try
            ' A row removed during expiry handling is not visited again on later calls.
            For Each lv As ListViewItem In Me.ListView1.Items
                ' Only rows whose status text equals StringTable.GetString218 are counted down,
                ' and rows with any other status are skipped.
                If lv.SubItems(1).Text = StringTable.GetString218 Then
                    ' Date.Parse reads Name with the current culture, and unparsable text throws
                    ' into the outer catch.
                    s = Date.Parse(lv.Name).Subtract(Now)

                    ' Days is truncated, so 1 day 23 hours left shows as 1 followed by the suffix.
                    If s.Days > 0 Then
                        lv.SubItems(2).Text = s.Days & StringTable.GetString264
                    Else
                        ' Reached when Days is zero or negative, so only a positive total still
                        ' counts as time left.
                        If s.TotalSeconds > 0 Then
                            ' Rebuilding from hours, minutes and seconds drops the fraction, e.g.
                            ' 0.5 s left gives 00:00:00 and 5 h 2 min 3.4 s gives 05:02:03.
                            s = New TimeSpan(s.Hours, s.Minutes, s.Seconds)
                            lv.SubItems(2).Text = s.ToString
                        Else
                            lv.SubItems(2).Text = StringTable.GetString265
                            ' The old key is kept in l because the rescheduling cases overwrite
                            ' lv.Name, and the tree lookups below must still use the previous
                            ' value.
                            Dim l As Object = lv.Name
                            ' From here on, each branch and the catch block call StartTimers, so
                            ' this pause brackets the prompt, the file loading and the updates.
                            StopTimers()
                            If ConfirmCheckBox.Checked Then
                                ' Yes runs the repeat handling, and No marks the row as declined.
                                If MsgBox(lv.Text & StringTable.GetString266, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                    LoadNodeFiles(l)
                                    ' A repeat mode that matches none of the four cases leaves
                                    ' status and due time unchanged, so the row expires again on
                                    ' the next call.
                                    Select Case lv.SubItems(4).Text
                                        Case StringTable.GetString267
                                            lv.SubItems(1).Text = StringTable.GetString247
                                            ' The chain gets member GetString271 of the root nodes
                                            ' with key l, then member GetString272 at index 4 and
                                            ' then at index 0, and sets property GetString273
                                            ' there to the row's new status.
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString247)
                                            ' Removing the row ends its countdown for good.
                                            lv.Remove()
                                            RebuildFilterMenus()
                                            RebuildMenus()
                                        ' Daily repeat: the status stays counted, and the next due
                                        ' time is one day from now, not from the old due time.
                                        Case StringTable.GetString268
                                            lv.SubItems(1).Text = StringTable.GetString218
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                            ' Assigning a Date to the string Name converts it with
                                            ' the current culture, which Date.Parse at the top of
                                            ' the loop reads back.
                                            lv.Name = Date.Now.AddDays(1)
                                            ' The new due time goes into both properties
                                            ' GetString273 and GetString274 of child 2's first
                                            ' child.
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                            ' The node itself also receives the new due time
                                            ' through property GetString274.
                                            CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                            RebuildFilterMenus()
                                        Case StringTable.GetString269
                                            lv.SubItems(1).Text = StringTable.GetString218
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                            ' This adds one hour to the old due time, so a row
                                            ' already overdue by several hours stays past due. For
                                            ' example, due 10:00 and now 12:30 gives 11:00, and
                                            ' the row fires again on the next call.
                                            lv.Name = DateTime.Parse(lv.Name).AddHours(1)
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                            CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                            RebuildFilterMenus()
                                        Case StringTable.GetString270
                                            lv.SubItems(1).Text = StringTable.GetString218
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                            ' The text of NumericUpDown1 is converted to a number
                                            ' by late binding, e.g. "15" gives a due time 15
                                            ' minutes from now.
                                            lv.Name = Now.AddMinutes(NumericUpDown1.Text)
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                            CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                            CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                            RebuildFilterMenus()
                                    End Select
                                    ' StartTimers runs after whichever case ran, including a
                                    ' repeat mode that matched no case.
                                    StartTimers()
                                Else
                                    ' The declined status no longer equals GetString218, so the
                                    ' check at the top of the loop skips this row on later calls.
                                    lv.SubItems(1).Text = StringTable.GetString217
                                    lv.SubItems(2).Text = StringTable.GetString275
                                    lv.BackColor = Color.IndianRed
                                    ' The inner Try only shows the failure, so a missing tree node
                                    ' does not skip the StartTimers call below.
                                    Try
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString217)
                                    Catch ex As Exception
                                        MsgBox(ex.Message)
                                    End Try
                                    ' The other rows go on counting down.
                                    StartTimers()
                                End If
                            Else
                                ' With confirmation turned off, the expired row is handled the
                                ' same way as an accepted prompt, with no dialog.
                                LoadNodeFiles(l)
                                ' This repeats the four cases above, including the rule that an
                                ' unmatched mode leaves the row due.
                                Select Case lv.SubItems(4).Text
                                    Case StringTable.GetString267
                                        lv.SubItems(1).Text = StringTable.GetString247
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString247)
                                        lv.Remove()
                                        RebuildFilterMenus()
                                        RebuildMenus()
                                    ' Daily repeat, counted from now.
                                    Case StringTable.GetString268
                                        lv.SubItems(1).Text = StringTable.GetString218
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                        lv.Name = Date.Now.AddDays(1)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                        CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                        RebuildFilterMenus()
                                    ' Hourly repeat, counted from the old due time.
                                    Case StringTable.GetString269
                                        lv.SubItems(1).Text = StringTable.GetString218
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                        lv.Name = DateTime.Parse(lv.Name).AddHours(1)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                        CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                        RebuildFilterMenus()
                                    ' Repeat after the number of minutes set in NumericUpDown1,
                                    ' counted from now.
                                    Case StringTable.GetString270
                                        lv.SubItems(1).Text = StringTable.GetString218
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 4), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, StringTable.GetString218)
                                        lv.Name = Now.AddMinutes(NumericUpDown1.Text)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString273, CallType.Let, lv.Name)
                                        CallByName(CallByName(CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString272, CallType.Get, 2), StringTable.GetString272, CallType.Get, 0), StringTable.GetString274, CallType.Let, lv.Name)
                                        CallByName(CallByName(GetTreeView().Nodes, StringTable.GetString271, CallType.Get, l), StringTable.GetString274, CallType.Let, lv.Name)
                                        RebuildFilterMenus()
                                End Select
                                ' StartTimers resumes the countdown after the unconfirmed update.
                                StartTimers()
                            End If
                        End If

                    End If
                End If
            Next
        Catch ex1 As Exception
            ' The message is appended to _errorLog after the GetString276 prefix, and nothing is
            ' shown to the user.
            _errorLog += StringTable.GetString276 & ex1.Message
            ' The failure may have happened after StopTimers, so restarting here keeps later calls
            ' running. It also runs when the timers were never stopped, e.g. after a parse error.
            StartTimers()
        End Try
    End Sub

End Class

Public Class FileSearchForm


    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The task list that MainForm fills.
    ''' </summary>
    Public ReadOnly Property ItemsListView As ListView
        Get
            Return lstTasks
        End Get
    End Property

    Private Sub lstTasks_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstTasks.SelectedIndexChanged
        For Each stPoint As ListViewItem In lstTasks.SelectedItems
            'Populate Files list
            ShowNodeTasks(stPoint.Name)
            ' Only the first selected task is shown.
            Exit For
        Next
    End Sub


    ''' <summary>
    ''' Populate Files list
    ''' </summary>
    ''' <param name="taskId"></param>
    ''' <remarks></remarks>
    Public Sub ShowNodeTasks(taskId As String)

        ' Any exception ends the fill silently, for example a task node with fewer than five
        ' children; rows added before it stay in the list.
        Try
            Dim task As TreeNode

            For Each task In Global.Services.Shell.GetMainForm().tvTask.Nodes

                If task.Name = taskId Then

                    With lstFiles

                        ' Only one task's files are shown, so the rows of the last one shown go.
                        .Items.Clear()

                        For Each f As TreeNode In task.Nodes(0).Nodes

                            .Items.Add(f.Name, f.Text, f.ImageIndex)
                            .Items(lstFiles.Items.Count - 1).SubItems.Add(f.Name)
                            ' Every file of the task gets the same status, taken from the fifth
                            ' child node.
                            .Items(lstFiles.Items.Count - 1).SubItems.Add(task.Nodes(4).Nodes(0).Text)
                            .Items(lstFiles.Items.Count - 1).SubItems.Add(task.Text)

                        Next
                    End With
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Close Window
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub closeWindow(sender As Object, e As EventArgs) Handles Button3.Click

        Me.Close()

    End Sub
End Class

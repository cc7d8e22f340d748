Namespace Global.Services

    ''' <summary>
    ''' Reaches the program's running windows.
    ''' </summary>
    Public Class Shell

        ''' <summary>
        ''' The running main form.
        ''' </summary>
        Public Shared Function GetMainForm() As Global.App.Ui.MainForm
            Return Global.App.Ui.My.MyProject.Forms.MainForm
        End Function

        ''' <summary>
        ''' The task list window.
        ''' </summary>
        Public Shared ReadOnly Property ListManagerForm As Global.App.Ui.FileSearchForm
            Get
                Return Global.App.Ui.My.MyProject.Forms.FileSearchForm
            End Get
        End Property

    End Class

End Namespace

Imports System.Reflection
Imports Xunit

''' <summary>
''' Opens the main window as the program builds it, on files of the test's own, and answers the
''' message boxes its code shows.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Support

    Private Const AnyMember As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' The program's main form (My.Forms.MainForm), its saved tasks and hot folders pointed at
    ''' files in a new temporary folder, shown so that its Load handler runs.
    ''' </summary>
    Public Function OpenMainForm(Optional folder As String = Nothing) As MainForm
        If folder Is Nothing Then folder = NewFolder()
        Dim form As MainForm = App.Ui.My.MyProject.Forms.MainForm
        SetField(form, "_tasksFilePath", Path.Combine(folder, "tasks.xml"))
        SetField(form, "_hotFoldersFilePath", Path.Combine(folder, "hotfolders.xml"))
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Public Sub CloseMainForm()
        App.Ui.My.MyProject.Forms.MainForm.Dispose()
        App.Ui.My.MyProject.Forms.MainForm = Nothing
    End Sub

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "appui-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Public Function GetField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, AnyMember).GetValue(target)
    End Function

    Public Sub SetField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, AnyMember).SetValue(target, value)
    End Sub

    ''' <summary>
    ''' Calls a method of the form, private ones included.
    ''' </summary>
    Public Function Run(target As Object, name As String, ParamArray args As Object()) As Object
        Return target.GetType().GetMethod(name, AnyMember).Invoke(target, args)
    End Function

    ''' <summary>
    ''' Runs the action while a timer answers every message box it opens; returns their texts.
    ''' </summary>
    Public Function Answering(answer As DialogResult, action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Watching(action, Sub()
                             Dim box = OpenDialog(Function(f) f.GetType().Name = "MessageBoxForm")
                             If box Is Nothing Then Return
                             texts.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(box)))
                             box.DialogResult = answer
                         End Sub)
        Return texts
    End Function

    ''' <summary>
    ''' Runs the action while a timer waits for a modal window of the given type, hands it to
    ''' inside and then closes it.
    ''' </summary>
    Public Sub DuringDialog(dialogType As Type, action As Action, inside As Action(Of Form))
        Dim done As Boolean = False
        Watching(action, Sub()
                             Dim window = OpenDialog(Function(f) f.GetType() Is dialogType)
                             If window Is Nothing OrElse done Then Return
                             done = True
                             inside(window)
                             window.Close()
                         End Sub)
    End Sub

    Private Function OpenDialog(match As Func(Of Form, Boolean)) As Form
        Return Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Visible AndAlso match(f))
    End Function

    ''' <summary>
    ''' Runs the action while a timer on this thread calls onTick every 50 ms; modal loops pump it.
    ''' </summary>
    Private Sub Watching(action As Action, onTick As Action)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub() onTick()
        timer.Start()
        Try
            action()
            Application.DoEvents()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
    End Sub

End Module

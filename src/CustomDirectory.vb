Imports System.IO
Imports App.Data

Namespace Global.GetAllFiles

    ''' <summary>
    ''' Lists the files of a folder that match any of several search patterns.
    ''' </summary>
    Public Class CustomDirectory

        Public Enum DirectoryOption
            TopDirectoryOnly = 0
            AllDirectories = 1
        End Enum

        ''' <summary>
        ''' The patterns come joined by StringTable.GetString200(); empty parts are skipped and a
        ''' file matched by several patterns is listed once. A missing folder gives Nothing, a
        ''' folder with no match an empty array.
        ''' </summary>
        Public Shared Function GetFiles(path As String, patterns As String, directoryOption As DirectoryOption) As String()
            If Not Directory.Exists(path) Then Return Nothing
            Dim searchOption As SearchOption = If(directoryOption = DirectoryOption.AllDirectories, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly)
            Dim found As New List(Of String), seen As New HashSet(Of String)
            For Each part As String In patterns.Split(New String() {StringTable.GetString200()}, StringSplitOptions.RemoveEmptyEntries)
                Dim pattern As String = part.Trim()
                If pattern = String.Empty Then Continue For
                For Each file As String In Directory.GetFiles(path, pattern, searchOption)
                    If seen.Add(file) Then found.Add(file)
                Next
            Next
            Return found.ToArray()
        End Function

    End Class

End Namespace

Imports App.Data
Imports GetAllFiles

''' <summary>
''' GetFiles takes several patterns in one string, joined by the StringTable separator, and returns
''' full paths. A missing folder gives Nothing, while a folder with no match gives an empty result.
''' </summary>
Public Class CustomDirectoryTests

    <Fact>
    Public Sub SplitsPatternsListsEachFileOnceAndHonoursTheFolderOption()
        Dim folder = NewFolder()
        Directory.CreateDirectory(Path.Combine(folder, "sub"))
        For Each name In {"a.txt", "b.log", "c.dat", Path.Combine("sub", "d.txt")}
            File.WriteAllText(Path.Combine(folder, name), "x")
        Next
        Dim sep = StringTable.GetString200()
        ' An empty part is skipped and a pattern given twice lists its files once.
        Dim patterns = "*.txt" & sep & sep & "*.log" & sep & "*.txt"

        ' With the top folder only, c.dat matches no pattern and sub/d.txt lies below the top, so
        ' a.txt and b.log remain, each once although *.txt is given twice.
        Dim top = CustomDirectory.GetFiles(folder, patterns, CustomDirectory.DirectoryOption.TopDirectoryOnly)
        Assert.Equal({"a.txt", "b.log"}, top.Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())

        Dim all = CustomDirectory.GetFiles(folder, patterns, CustomDirectory.DirectoryOption.AllDirectories)
        Assert.Equal({"a.txt", "b.log", "d.txt"}, all.Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f).ToArray())

        Assert.Empty(CustomDirectory.GetFiles(folder, "*.pdf", CustomDirectory.DirectoryOption.AllDirectories))
        Assert.Null(CustomDirectory.GetFiles(Path.Combine(folder, "missing"), "*.txt", CustomDirectory.DirectoryOption.TopDirectoryOnly))
    End Sub

End Class

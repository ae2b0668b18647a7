''' <summary>
''' Runs FileArrayIO through a zero-count write, a two-entry write, an existence check and a read
''' back, all inside a fresh temporary folder.
''' </summary>
Public Class FileArrayIOTests

    <Fact>
    Public Sub WritesChecksAndReadsNumberedFiles()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Switching the current directory makes relative paths resolve inside the new empty
        ' folder.
        Environment.CurrentDirectory = folder
        Dim names(9) As String, entries = {"a", "b", "", "", "", "", "", "", "", ""}
        FileArrayIO.WriteFiles(entries, 0, names)
        Assert.Empty(Directory.GetFiles(folder))

        FileArrayIO.WriteFiles(entries, 2, names)
        Dim exists(9) As Object, found(9) As Object
        FileArrayIO.CheckFiles(exists, found)
        ' Only the two written slots report True.
        Assert.Equal(New Object() {True, True, False, False, False, False, False, False, False, False}, exists)
        Dim texts(9) As Object
        FileArrayIO.ReadFiles(texts, 2, names)
        Assert.Equal(New Object() {"a", "b"}, texts.Take(2))
        Assert.Equal({"a", "b"}, names.Take(2))
    End Sub

End Class

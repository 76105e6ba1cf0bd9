Imports IWshRuntimeLibrary
Imports Xunit

Public Class StubsTests
    <Fact>
    Public Sub FileSystemObjectReadsAFolderTree()
        Dim root As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(IO.Path.Combine(root, "sub", "deeper"))
        IO.File.WriteAllText(IO.Path.Combine(root, "a.txt"), "12345")
        IO.File.WriteAllText(IO.Path.Combine(root, "sub", "deeper", "b"), "123")
        Try
            Dim folder As Folder = New FileSystemObject().GetFolder(root)
            Assert.Equal(8L, CLng(folder.Size))
            Assert.Equal(1, folder.SubFolders.Count)
            Assert.Equal("sub", folder.SubFolders.Single().Name)
            Dim file As File = folder.Files.Single()
            Assert.Equal("TXT File", file.Type)
            Assert.Equal(folder.Path, file.ParentFolder.Path)
            Assert.Equal(IO.File.GetLastWriteTime(file.Path), file.DateLastModified)
            Assert.NotEqual(DriveTypeConst.CDRom, file.Drive.DriveType)
        Finally
            IO.Directory.Delete(root, True)
        End Try
    End Sub
End Class

Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class StubsAppTests
    <Fact>
    Public Sub ExportToXlsWritesTheListRows()
        ' The save dialog's filter comes from the language file, which the splash loads.
        P_Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Using New P_Splash()
        End Using
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".xls")
        ' As when the frame shows the cleaner's System list: the optimizer is not the open window, and the
        ' cleaner's captions come from the language loaded.
        Global.My.MyProject.Forms.OPW.Text = "NC"
        Global.My.MyProject.Forms.CLW.rbSys.Checked = True
        Global.My.MyProject.Forms.CLW.LoadLangText()
        Dim list As ListView = P_Services.GetResultList()
        list.Items.Clear()
        list.Items.Add(New ListViewItem(Enumerable.Range(1, list.Columns.Count).Select(Function(i) "cell" & i).ToArray()))
        ' The save dialog opens in the folder it showed last or, where that is gone, on the desktop, which this machine may lack.
        Dim oldDesktop As String = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.GetTempPath())
        Try
            Using ModulesTests.AnswerDialogs(file, "Save", "No")
                P_Services.OutputResources("CL")
            End Using
        Finally
            Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", oldDesktop)
        End Try
        Dim header As String = String.Join(vbTab, list.Columns.Cast(Of ColumnHeader)().Select(Function(c) c.Text.Trim()))
        Dim row As String = String.Join(vbTab, list.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text))
        list.Items.Clear()
        Assert.Equal({header, row}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub RecycleBinScanListsAFileInTheTrash()
        Dim dataHome As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Dim trashed As String = Path.Combine(dataHome, "Trash", "files", "note.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(trashed))
        Directory.CreateDirectory(Path.Combine(dataHome, "Trash", "info"))
        IO.File.WriteAllText(trashed, "hello")
        IO.File.WriteAllText(Path.Combine(dataHome, "Trash", "info", "note.txt.trashinfo"), "[Trash Info]" & vbLf & "Path=/home/someone/my%20note.txt" & vbLf)
        Dim oldDataHome As String = Environment.GetEnvironmentVariable("XDG_DATA_HOME")
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dataHome)
        Try
            CL_Services.ScanSys("sys.rb")
        Finally
            Environment.SetEnvironmentVariable("XDG_DATA_HOME", oldDataHome)
        End Try
        Dim item As ListViewItem = Global.My.MyProject.Forms.CLW.tlvSys.Items.Cast(Of ListViewItem)().Single(Function(i) CType(i.Tag, Dictionary(Of String, String))("location") = "FOF:" & trashed)
        Assert.Equal("/home/someone/my note.txt", item.SubItems(1).Text)
        Assert.Equal("BYNUM5", item.SubItems(2).Tag)
    End Sub
End Class

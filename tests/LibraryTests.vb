Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports BRIROVO.UIControl
Imports BRIROVO.Utility
Imports Xunit

Public Class LibraryTests
    Private Shared Function TempPath(name As String) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "libtests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    Private Shared Function SizeItem(text As String, bytes As Long) As ListViewItem
        Dim item As New ListViewItem("name")
        item.SubItems.Add(text).Tag = "BYNUM" & bytes
        Return item
    End Function

    <Fact>
    Public Sub ComparerSortsByNumberTagNumberDateOrTextAndReversesForDescending()
        Dim small As ListViewItem = SizeItem("9 KB", 9000), large As ListViewItem = SizeItem("10 MB", 10000000)
        Assert.True(New ListViewItemComparer(1, SortOrder.Ascending).Compare(small, large) < 0)
        Assert.True(New ListViewItemComparer(1, SortOrder.Descending).Compare(small, large) > 0)
        Dim byText As New ListViewItemComparer(0, SortOrder.Ascending)
        Assert.True(byText.Compare(New ListViewItem("b"), New ListViewItem("a")) > 0)
        Assert.True(byText.Compare(New ListViewItem("9"), New ListViewItem("10")) < 0)
        Assert.True(byText.Compare(New ListViewItem(New Date(2019, 12, 1).ToString()), New ListViewItem(New Date(2020, 1, 2).ToString())) < 0)
    End Sub

    <Fact>
    Public Sub TreeViewCheckCarriesToChildren()
        Dim tree As New TTreeView()
        Dim parent As TreeNode = tree.Nodes.Add("prv.gc", "Chrome")
        parent.Nodes.Add("prv.gc.bh", "History")
        parent.Checked = True
        Assert.True(parent.Nodes(0).Checked)
        parent.Checked = False
        Assert.False(parent.Nodes(0).Checked)
    End Sub

    <Fact>
    Public Sub ReadIniReadsKeyOfItsSection()
        Dim ini As String = TempPath("path.ini")
        File.WriteAllText(ini, "[Other]" & vbCrLf & "data=wrong" & vbCrLf & "[Path]" & vbCrLf & "data = /srv/data" & vbCrLf)
        Assert.Equal("/srv/data", TFile.ReadIni(ini, "Path", "data"))
        Assert.Equal("", TFile.ReadIni(ini, "Path", "settings"))
    End Sub

    ' A minimal .lnk: header, then a LinkInfo whose LocalBasePath is the target.
    Private Shared Function WriteShortcut(target As String) As String
        Dim pathBytes As Byte() = Encoding.Default.GetBytes(target & Chr(0))
        Dim volumeId As Byte() = {&H11, 0, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0, &H10, 0, 0, 0, 0}
        Dim data As New List(Of Byte)
        data.AddRange(BitConverter.GetBytes(&H4C))
        data.AddRange(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
        data.AddRange(BitConverter.GetBytes(&H2))
        data.AddRange(New Byte(&H4C - 24 - 1) {})
        Dim infoSize As Integer = &H1C + volumeId.Length + pathBytes.Length + 1
        For Each value As Integer In {infoSize, &H1C, 1, &H1C, &H1C + volumeId.Length, 0, infoSize - 1}
            data.AddRange(BitConverter.GetBytes(value))
        Next
        data.AddRange(volumeId)
        data.AddRange(pathBytes)
        data.Add(0)
        data.AddRange(New Byte(3) {})
        Dim lnk As String = TempPath("app.lnk")
        File.WriteAllBytes(lnk, data.ToArray())
        Return lnk
    End Function

    <Fact>
    Public Sub CheckShortcutFindsTargetAndReportsBrokenLink()
        Dim target As String = TempPath("app.exe")
        File.WriteAllText(target, "")
        Dim found As String = Nothing
        Assert.True(TFile.CheckShortcut(WriteShortcut(target), found))
        Assert.Equal(target, found)
        Assert.False(TFile.CheckShortcut(WriteShortcut(target & ".gone"), found))
    End Sub

    <Fact>
    Public Sub GetExternalOutputCapturesOutputOrStartError()
        Dim stdOut As String = Nothing, stdErr As String = Nothing
        TProcess.GetExternalOutput("/bin/echo", "hello", stdOut, stdErr)
        Assert.Equal("hello" & vbLf, stdOut)
        Assert.Equal("", stdErr)
        TProcess.GetExternalOutput("/no/such/program", "", stdOut, stdErr)
        Assert.NotEqual("", stdErr)
    End Sub
End Class

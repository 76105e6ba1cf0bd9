Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class D2FTests
    Private Shared Function Bytes(length As Integer, value As Byte) As Byte()
        Return Enumerable.Repeat(value, length).ToArray()
    End Function

    ''' <summary>Writes the files (relative path, content) under a new folder and scans it from the duplicates page as the Find button does; the result window is closed once it shows.</summary>
    Private Shared Function Scan(ParamArray files As Tuple(Of String, Byte())()) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        For Each f In files
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(root, f.Item1)))
            File.WriteAllBytes(Path.Combine(root, f.Item1), f.Item2)
        Next
        With Global.My.MyProject.Forms.D2FW
            .rbFF.Checked = True
            .lbFF.Items.Clear()
            .lbFF.Items.Add(root)
            .cbSA.Checked = True
            .cbTA.Checked = False
            .cbTNoExt.Checked = True
        End With
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub() If Global.My.MyProject.Forms.D2F_Result.Visible Then Global.My.MyProject.Forms.D2F_Result.Close()
            closer.Start()
            Global.My.MyProject.Forms.D2FW.bFind_Click(Nothing, EventArgs.Empty)
        End Using
        Return root
    End Function

    ''' <summary>The groups of finalResult as "file|file" of paths relative to root, sorted.</summary>
    Private Shared Function Groups(root As String) As String()
        Return D2F_Declarer.finalResult.Values.Select(Function(g) String.Join("|", g.Select(Function(p) p.Substring(root.Length + 1)).OrderBy(Function(p) p))).OrderBy(Function(s) s).ToArray()
    End Function

    Private Shared Function Rows() As IEnumerable(Of ListViewItem)
        Return Global.My.MyProject.Forms.D2F_Result.tlv.Items.Cast(Of ListViewItem)()
    End Function

    <Fact>
    Public Sub FindListsTheGroupsOfEqualFilesOnly()
        Dim root As String = Scan(Tuple.Create("a/x", Bytes(100, 1)), Tuple.Create("b/x", Bytes(100, 1)), Tuple.Create("b/y", Bytes(100, 2)),
                                  Tuple.Create("a/big", Bytes(20000, 3)), Tuple.Create("c/big", Bytes(20000, 3)), Tuple.Create("c/u", Bytes(7, 4)))
        Assert.Equal({"a/big|c/big", "a/x|b/x"}, Groups(root))
        Assert.Equal(4, Rows().Count())
        ' Smart selection leaves one file of each group unchecked.
        Assert.Equal(2, Rows().Count(Function(r) Not r.Checked))
    End Sub

    <Fact>
    Public Sub FindTakesEachSizeIntoTheBandItsBoxNames()
        ' 500,000 bytes is Medium (100 KB~1 MB-), 1.5 MiB is Large (1~16 MB-).
        Dim root As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(root)
        File.WriteAllBytes(Path.Combine(root, "m"), New Byte(499999) {})
        File.WriteAllBytes(Path.Combine(root, "l"), New Byte(1572863) {})
        With Global.My.MyProject.Forms.D2FW
            .cbSA.Checked = True
            .cbSA.Checked = False
            .cbSM.Checked = True
            .cbTA.Checked = False
            .cbTNoExt.Checked = True
        End With
        D2F_Declarer.scannedResult.Clear()
        D2F_Services.ScanFiles(root, False)
        Assert.Equal({500000L}, D2F_Declarer.scannedResult.Keys)
        ' An excluded folder is skipped even when its name holds a pattern character such as #.
        Directory.CreateDirectory(Path.Combine(root, "c#1"))
        File.WriteAllBytes(Path.Combine(root, "c#1", "m"), New Byte(499999) {})
        Dim oldExclude As String = Global.My.Settings.exclude
        Global.My.Settings.exclude = "|" & Path.Combine(root, "c#1") & "|"
        D2F_Declarer.scannedResult.Clear()
        D2F_Services.ScanFiles(root, True)
        Global.My.Settings.exclude = oldExclude
        Assert.Equal(1, D2F_Declarer.scannedResult(500000L).Count)
    End Sub

    <Theory>
    <InlineData(True, 0)>
    <InlineData(False, 1)>
    Public Sub SampledComparisonReadsOnlyTheBytesFrom995(full As Boolean, groupCount As Integer)
        Dim other As Byte() = Bytes(1048576, 5)
        other(0) = 9
        Global.My.Settings.full = full
        Global.My.Settings.basesize = 1
        Try
            Scan(Tuple.Create("a", Bytes(1048576, 5)), Tuple.Create("b", other))
        Finally
            Global.My.Settings.full = True
            Global.My.Settings.basesize = 16
        End Try
        Assert.Equal(groupCount, D2F_Declarer.finalResult.Count)
    End Sub

    <Fact>
    Public Sub ASavedResultLoadsBackWithoutTheFilesGoneSince()
        Dim root As String = Scan(Tuple.Create("a/x", Bytes(100, 1)), Tuple.Create("b/x", Bytes(100, 1)),
                                  Tuple.Create("a/big", Bytes(20000, 3)), Tuple.Create("c/big", Bytes(20000, 3)))
        Dim saved As String = Path.Combine(root, "result.txt")
        Global.My.MyProject.Forms.D2F_Result.SaveResult(saved)
        File.Delete(Path.Combine(root, "c/big"))
        D2F_Declarer.finalResult = New SortedDictionary(Of String, List(Of String))(New DescComparer())
        Global.My.MyProject.Forms.D2F_Result.LoadResult(saved)
        Assert.Equal({"a/x|b/x"}, Groups(root))
        Assert.Equal(2, Rows().Count())
    End Sub

    <Fact>
    Public Sub CheckByPathsChecksTheRowsInTheCheckedFolders()
        Dim root As String = Scan(Tuple.Create("a/x", Bytes(100, 1)), Tuple.Create("b/x", Bytes(100, 1)), Tuple.Create("c/x", Bytes(100, 1)))
        For Each r In Rows()
            r.Checked = False
        Next
        Dim clb As CheckedListBox = Global.My.MyProject.Forms.D2F_CheckByPaths.clb
        clb.Items.Clear()
        clb.Items.AddRange(Rows().Select(Function(r) r.SubItems(1).Text).ToArray())
        clb.SetItemChecked(Rows().ToList().FindIndex(Function(r) r.Name.EndsWith("b/x")), True)
        Global.My.MyProject.Forms.D2F_Result.CheckItemsByPaths()
        Assert.Equal({Path.Combine(root, "b/x")}, Rows().Where(Function(r) r.Checked).Select(Function(r) r.Name))
    End Sub
End Class

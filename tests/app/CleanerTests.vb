Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit

Public Class CleanerTests
    ' The frame shows the cleaner after the splash has loaded the language, from which its lists take their captions.
    Shared Sub New()
        P_Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Using New P_Splash()
        End Using
    End Sub

    ''' <summary>The cleaner window, shown as the frame shows it, so that its buttons can be clicked.</summary>
    Private Shared Function Cleaner() As CLW
        Global.My.MyProject.Forms.CLW.Show()
        Return Global.My.MyProject.Forms.CLW
    End Function

    ''' <summary>Scans the user temp folder, made anew with the given number of 100-byte files, through the System view.</summary>
    Private Shared Function ScanTemp(files As Integer) As String
        Dim temp As String = Path.Combine(Path.GetTempPath(), "cl-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(temp)
        For i As Integer = 1 To files
            File.WriteAllBytes(Path.Combine(temp, i & ".tmp"), New Byte(99) {})
        Next
        Dim oldTemp As String = Environment.GetEnvironmentVariable("TEMP")
        Environment.SetEnvironmentVariable("TEMP", temp)
        ScanSystemItem("sys.utf")
        Environment.SetEnvironmentVariable("TEMP", oldTemp)
        Return temp
    End Function

    ''' <summary>Scans the one given item of the System view, as a user ticks it and clicks Scan.</summary>
    Private Shared Sub ScanSystemItem(typeID As String)
        With Cleaner()
            .rbSys.Checked = True
            .tvSys.Nodes.Clear()
            .tvSys.Nodes.Add(typeID, typeID).Checked = True
            .bScan.PerformClick()
        End With
    End Sub

    <Fact>
    Public Sub CleanDeletesTheScannedFilesAndSumsThem()
        Dim temp As String = ScanTemp(2)
        Dim clw As CLW = Cleaner()
        Assert.Equal(2, clw.tlvSys.Items.Count)
        clw.bClean.PerformClick()
        Assert.Empty(Directory.GetFiles(temp))
        Assert.Empty(clw.tlvSys.Items)
        Assert.StartsWith("C|200|2|", clw.lSum.Tag.ToString)
        Directory.Delete(temp)
    End Sub

    <Fact>
    Public Sub LogScanListsOnlyTheListedTypes()
        Dim root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "cl-" & Guid.NewGuid.ToString("N"))).FullName
        File.WriteAllText(Path.Combine(root, "a.log"), "")
        File.WriteAllText(Path.Combine(root, "b.lo"), "")
        Dim oldRoot As String = Environment.GetEnvironmentVariable("SystemRoot")
        Environment.SetEnvironmentVariable("SystemRoot", root)
        ScanSystemItem("sys.wlf")
        Environment.SetEnvironmentVariable("SystemRoot", oldRoot)
        Assert.Equal({Path.Combine(root, "a.log")}, Cleaner().tlvSys.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text))
        Directory.Delete(root, True)
    End Sub

    <Fact>
    Public Sub FreeEditionCleansNineIssuesAtATime()
        Dim temp As String = ScanTemp(11)
        Using ModulesTests.AnswerDialogs("", "No")
            Cleaner().bClean.PerformClick()
        End Using
        Assert.Equal(2, Directory.GetFiles(temp).Length)
        Assert.Equal(2, Cleaner().tlvSys.Items.Count)
        Directory.Delete(temp, True)
    End Sub

    <Fact>
    Public Sub FixRemovesKeysAndValuesAfterABackupThatRestoreImports()
        Dim name As String = "CLTest" & Guid.NewGuid.ToString("N")
        Dim muiCache As String = "Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache"
        Registry.CurrentUser.CreateSubKey("Software\" & name).Close()
        Registry.CurrentUser.CreateSubKey(muiCache).SetValue("C:\" & name & "\a.exe.FriendlyAppName", "A")
        CL_Declarer.clRegRestore = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), name)).FullName
        Dim clw As CLW = Cleaner()
        clw.rbReg.Checked = True
        clw.tlvReg.Items.Clear()
        ScanReg("reg.os")
        ScanReg("reg.mci")
        ' Only this test's own issues are fixed.
        For Each row As ListViewItem In clw.tlvReg.Items
            row.Checked = CType(row.Tag, Dictionary(Of String, String))("location").ToLower.Contains(name.ToLower)
        Next
        Assert.Equal(2, clw.tlvReg.CheckedItems.Count)
        clw.bClean.PerformClick()
        Assert.Null(Registry.CurrentUser.OpenSubKey("Software\" & name))
        Assert.Null(Registry.CurrentUser.OpenSubKey(muiCache).GetValue("C:\" & name & "\a.exe.FriendlyAppName"))
        Assert.StartsWith("C|2|", clw.lSum.Tag.ToString)

        Using ModulesTests.AnswerDialogs(Directory.GetFiles(CL_Declarer.clRegRestore, "*.reg").Single(), "Open", "Yes", "OK")
            clw.bRegRestore.PerformClick()
        End Using
        ' regedit imports in a process of its own, and Mono's registry keeps in memory the keys this process has
        ' read, so the import shows in the key it had not read since.
        Assert.NotNull(Registry.CurrentUser.OpenSubKey("Software\" & name))
        Registry.CurrentUser.DeleteSubKey("Software\" & name)
        Using cache As RegistryKey = Registry.CurrentUser.OpenSubKey(muiCache, True)
            cache.SetValue("C:\" & name & "\a.exe.FriendlyAppName", "A")
            cache.DeleteValue("C:\" & name & "\a.exe.FriendlyAppName")
        End Using
        Directory.Delete(CL_Declarer.clRegRestore, True)
    End Sub

    <Fact>
    Public Sub CleanDeletesBrowserDatabaseRows()
        CL_Declarer.gcDataPath = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "cl-" & Guid.NewGuid.ToString("N"))).FullName
        Dim ss As New BRIROVO.Db.SQLiteService With {.DbFile = Path.Combine(CL_Declarer.gcDataPath, "History")}
        ss.Connect()
        ss.Modify("CREATE TABLE urls (id INTEGER PRIMARY KEY, url TEXT, title TEXT)")
        ss.Modify("INSERT INTO urls VALUES (1, 'http://a.example/', 'A'), (2, 'http://b.example/', 'B')")
        ss.Disconnect()
        ss.DbFile = Path.Combine(CL_Declarer.gcDataPath, "Web Data")
        ss.Connect()
        ss.Modify("CREATE TABLE autofill (name TEXT, value TEXT)")
        ss.Modify("INSERT INTO autofill VALUES ('q', 'it''s'), ('q', 'kept')")
        ss.Disconnect()
        Dim clw As CLW = Cleaner()
        clw.rbPrv.Checked = True
        clw.tlvPrv.Items.Clear()
        ScanPrv("prv.gc.bh")
        ScanPrv("prv.gc.afd")
        clw.tlvPrv.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = "q:kept").Checked = False
        clw.bClean.PerformClick()

        ss.Connect()
        Assert.Equal("q:kept", ss.Retrieve1V("SELECT name || ':' || value FROM autofill"))
        ss.Disconnect()
        ss.DbFile = Path.Combine(CL_Declarer.gcDataPath, "History")
        ss.Connect()
        Assert.Equal("0", ss.Retrieve1V("SELECT COUNT(*) FROM urls"))
        ss.Disconnect()
        Assert.Equal({"q:kept"}, clw.tlvPrv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray)
        Directory.Delete(CL_Declarer.gcDataPath, True)
    End Sub
End Class

Imports System.IO
Imports System.Xml
Imports WinExt
Imports Xunit

Public Class ServiceTests
    Private Shared Function TempFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "svctests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Private Shared Function Setting(attributes As String) As XmlElement
        Dim xd As New XmlDocument
        xd.LoadXml("<SR_DATA><S1 name=""s"" last="""" status=""Enabled"" " & attributes & " /></SR_DATA>")
        Return xd.DocumentElement("S1")
    End Function

    <Fact>
    Public Sub SyncIsDueEveryNMinutesAndAtItsDailyOrWeeklyTimesOncePerMinute()
        Dim sunday As New Date(2024, 6, 2, 23, 58, 0)
        Dim interval As XmlElement = Setting("mode=""I"" times=""5""")
        Assert.True(SR_NotChanged.IsDue(interval, sunday))
        interval.SetAttribute("last", "23:55")
        Assert.False(SR_NotChanged.IsDue(interval, sunday))
        Assert.True(SR_NotChanged.IsDue(interval, sunday.AddMinutes(2)))
        Dim times As XmlElement = Setting("mode=""S"" times=""07:00|23:58**0|08:00**1""")
        Assert.True(SR_NotChanged.IsDue(times, sunday))
        Assert.True(SR_NotChanged.IsDue(times, sunday.Date.AddHours(7)))
        Assert.False(SR_NotChanged.IsDue(times, sunday.Date.AddHours(8)))
        Assert.True(SR_NotChanged.IsDue(times, sunday.Date.AddDays(1).AddHours(8)))
        times.SetAttribute("last", "23:58")
        Assert.False(SR_NotChanged.IsDue(times, sunday))
        Assert.False(SR_NotChanged.IsDue(Setting("mode=""C"" times=""-"""), sunday))
    End Sub

    <Fact>
    Public Sub SyncCopiesOverTheTargetOrBesideItAsDatedBackups()
        Dim root As String = TempFolder(), target As String = Path.Combine(root, "target")
        Directory.CreateDirectory(Path.Combine(root, "docs"))
        Directory.CreateDirectory(target)
        File.WriteAllText(Path.Combine(root, "docs", "a.txt"), "new")
        File.WriteAllText(Path.Combine(root, "f.txt"), "new")
        File.WriteAllText(Path.Combine(target, "f.txt"), "old")
        File.WriteAllText(Path.Combine(target, "in.txt"), "in")
        Dim sources As String = Path.Combine(root, "docs") & "|" & Path.Combine(root, "f.txt") & "|" & Path.Combine(target, "in.txt") & "|" & Path.Combine(root, "gone")
        Dim backup As String = "-WEBackup." & Format(Now, "yyyy.MM.dd") & ".1"
        Try
            Assert.Equal(3, SR_Sync.CopySources(Setting("source=""" & sources & """ target=""" & target & """ override=""Yes""")))
            Assert.Equal("new", File.ReadAllText(Path.Combine(target, "f.txt")))
            Assert.Equal("new", File.ReadAllText(Path.Combine(target, "docs", "a.txt")))
            Assert.True(File.Exists(Path.Combine(target, "in" & backup & ".txt")))
            File.WriteAllText(Path.Combine(root, "f.txt"), "newer")
            Assert.Equal(3, SR_Sync.CopySources(Setting("source=""" & sources & """ target=""" & target & """ override=""No""")))
            Assert.Equal("new", File.ReadAllText(Path.Combine(target, "f.txt")))
            Assert.Equal("newer", File.ReadAllText(Path.Combine(target, "f" & backup & ".txt")))
            Assert.True(File.Exists(Path.Combine(target, "docs" & backup, "a.txt")))
            Assert.True(File.Exists(Path.Combine(target, "in-WEBackup." & Format(Now, "yyyy.MM.dd") & ".2.txt")))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub MonitorLogsTheChosenActionsAndTypesOutsideTheExclusions()
        Dim root As String = TempFolder(), watched As String = Path.Combine(root, "watched")
        Directory.CreateDirectory(Path.Combine(watched, "skip"))
        WinExt.P_Declarer.xeL = New XmlDocument().CreateElement("LANG_TEXT")
        ' The day log lies in the watched folder; its own writes must not be logged.
        WinExt.AM_Declarer.logPath = Path.Combine(watched, "am")
        Directory.CreateDirectory(Path.Combine(watched, "am", Format(Now, "yyyyMM")))
        WinExt.AM_Declarer.resources = watched
        WinExt.AM_Declarer.excludeRes = "|" & Path.Combine(watched, "skip").ToLower
        WinExt.AM_Declarer.actions = "CM"
        WinExt.AM_Declarer.types = "A"
        WinExt.AM_Declarer.excludeExt = ".tmp"
        WinExt.AM_Declarer.enableMonitor = True
        AM_Monitor.Start()
        Try
            File.WriteAllText(Path.Combine(watched, "a.txt"), "")
            File.WriteAllText(Path.Combine(watched, "b.tmp"), "")
            File.WriteAllText(Path.Combine(watched, "skip", "c.txt"), "")
            File.AppendAllText(Path.Combine(watched, "a.txt"), "more")
            Threading.Thread.Sleep(500)
            File.Delete(Path.Combine(watched, "a.txt"))
            Threading.Thread.Sleep(1000)
            WinExt.AM_Declarer.types = ".doc"
            File.WriteAllText(Path.Combine(watched, "e.txt"), "")
            File.WriteAllText(Path.Combine(watched, "f.doc"), "")
            File.SetAttributes(Path.Combine(watched, "f.doc"), FileAttributes.ReadOnly)
            Threading.Thread.Sleep(1000)
            Dim lines As String() = File.ReadAllLines(Path.Combine(watched, "am", Format(Now, "yyyyMM"), Format(Now, "dd") & ".log"))
            Dim logged = lines.Select(Function(l) String.Join(vbTab, l.Split(CChar(vbTab)).Skip(1).Take(2)).Replace(watched & Path.DirectorySeparatorChar, ""))
            ' Mono's watcher may raise a file's events out of order.
            Assert.Equal({"created1" & vbTab & "a.txt", "created1" & vbTab & "f.doc", "modified1" & vbTab & "a.txt", "modified1" & vbTab & "f.doc"}, logged.Distinct().OrderBy(Function(l) l, StringComparer.Ordinal))
        Finally
            AM_Monitor.StopMonitor()
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub DayLogsOlderThanTheKeptDaysGo()
        Dim root As String = TempFolder()
        WinExt.AM_Declarer.logPath = root
        For Each daysAgo As Integer In {0, 1, 2, 40}
            Dim day As Date = Today.AddDays(-daysAgo)
            Directory.CreateDirectory(Path.Combine(root, Format(day, "yyyyMM")))
            File.WriteAllText(Path.Combine(root, Format(day, "yyyyMM"), Format(day, "dd") & ".log"), "")
        Next
        Try
            AM_Monitor.RemoveOldLogs(0)
            Assert.Equal(4, Directory.GetFiles(root, "*.log", SearchOption.AllDirectories).Length)
            AM_Monitor.RemoveOldLogs(2)
            Assert.Equal({Today, Today.AddDays(-1)}, Directory.GetFiles(root, "*.log", SearchOption.AllDirectories).Select(Function(f) Date.ParseExact(Path.GetFileName(Path.GetDirectoryName(f)) & Path.GetFileNameWithoutExtension(f), "yyyyMMdd", Nothing)).OrderByDescending(Function(d) d))
        Finally
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub StopEndsAStartStillWaitingForTheSettings()
        Dim root As String = TempFolder(), ini As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "path.ini")
        File.WriteAllText(ini, "[Path]" & vbLf & "data=" & root & vbLf & "settings=" & Path.Combine(root, "none") & vbLf)
        Dim service As New Service, flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Try
            GetType(Service).GetMethod("OnStart", flags).Invoke(service, {New String() {}})
            Threading.Thread.Sleep(500)
            GetType(Service).GetMethod("OnStop", flags).Invoke(service, Nothing)
            Assert.True(CType(GetType(Service).GetField("_start", flags).GetValue(service), Threading.Thread).Join(5000))
        Finally
            File.Delete(ini)
            Directory.Delete(root, True)
        End Try
    End Sub
End Class

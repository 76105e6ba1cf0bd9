Imports System.IO
Module AM_Monitor
    Private ReadOnly logLock As New Object
    Public Sub Start()
        On Error Resume Next
        ' "A" means every ready drive except CD drives. The watcher array grows only for drives
        ' that are used, so it has no gaps.
        If AM_Declarer.resources = "A" Then
            Dim p As DriveInfo() = DriveInfo.GetDrives()
            Dim c As Integer = 0
            For Each pr As DriveInfo In p
                If pr.IsReady Then
                    If pr.DriveType = DriveType.CDRom Then
                        Continue For
                    End If
                    ReDim Preserve AM_Declarer.watchers(c)
                    AM_Declarer.watchers(c) = New FileSystemWatcher
                    With AM_Declarer.watchers(c)
                        .IncludeSubdirectories = True
                        .Path = pr.Name
                        ' With LastWrite, Changed is raised for content writes as well as name and
                        ' attribute changes.
                        .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.Attributes Or NotifyFilters.LastWrite
                        AddHandler .Changed, AddressOf Changed
                        AddHandler .Created, AddressOf Changed
                        AddHandler .Deleted, AddressOf Changed
                        AddHandler .Renamed, AddressOf Renamed
                        .EnableRaisingEvents = True
                    End With
                    c += 1
                End If
            Next
        Else
            ' Pipe-separated entries. An existing file is watched through its folder with a name
            ' filter and no subfolders. Any other entry is treated as a folder and watched with
            ' all its subfolders.
            Dim ress As String() = AM_Declarer.resources.Split("|")
            Dim c As Integer = 0
            For Each res As String In ress
                ReDim Preserve AM_Declarer.watchers(c)
                AM_Declarer.watchers(c) = New FileSystemWatcher
                With AM_Declarer.watchers(c)
                    If FileIO.FileSystem.FileExists(res) Then
                        Dim fi As New FileInfo(res)
                        .IncludeSubdirectories = False
                        .Path = fi.DirectoryName
                        .Filter = fi.Name
                    Else
                        .IncludeSubdirectories = True
                        .Path = res
                    End If
                    .NotifyFilter = NotifyFilters.FileName Or NotifyFilters.DirectoryName Or NotifyFilters.Attributes Or NotifyFilters.LastWrite
                    AddHandler .Changed, AddressOf Changed
                    AddHandler .Created, AddressOf Changed
                    AddHandler .Deleted, AddressOf Changed
                    AddHandler .Renamed, AddressOf Renamed
                    .EnableRaisingEvents = True
                End With
                c += 1
            Next
        End If
    End Sub

    Public Sub StopMonitor()
        On Error Resume Next
        For Each w As FileSystemWatcher In AM_Declarer.watchers
            w.EnableRaisingEvents = False
        Next
    End Sub

    Private Sub Renamed(ByVal source As Object, ByVal e As RenamedEventArgs)
        On Error Resume Next
        If Not AM_Declarer.enableMonitor Then
            Exit Sub
        End If
        ' Each action is enabled by a letter in the actions setting: R rename, M modify, C create,
        ' D delete.
        If Not AM_Declarer.actions.Contains("R") Then
            Exit Sub
        End If
        If CheckConditions(e.FullPath) = False Then
            Exit Sub
        Else
            ' Only the new name is logged after the old full path, taken from a file or a folder
            ' as the path now is.
            If FileIO.FileSystem.FileExists(e.FullPath) Then
                WriteMonitorLog(Nosa("renamed1") & vbTab & e.OldFullPath & vbTab & New FileInfo(e.FullPath).Name)
            Else
                WriteMonitorLog(Nosa("renamed1") & vbTab & e.OldFullPath & vbTab & New DirectoryInfo(e.FullPath).Name)
            End If
        End If
    End Sub

    Private Sub Changed(ByVal source As Object, ByVal e As FileSystemEventArgs)
        On Error Resume Next
        If Not AM_Declarer.enableMonitor Then
            Exit Sub
        End If
        If CheckConditions(e.FullPath) = False Then
            Exit Sub
        Else
            ' One handler serves Changed, Created and Deleted, so ChangeType decides which entry
            ' is written.
            If e.ChangeType = WatcherChangeTypes.Changed Then
                If AM_Declarer.actions.Contains("M") Then
                    WriteMonitorLog(Nosa("modified1") & vbTab & e.FullPath & vbTab)
                End If
            ElseIf e.ChangeType = WatcherChangeTypes.Created Then
                If AM_Declarer.actions.Contains("C") Then
                    WriteMonitorLog(Nosa("created1") & vbTab & e.FullPath & vbTab)
                End If
            ElseIf e.ChangeType = WatcherChangeTypes.Deleted Then
                If AM_Declarer.actions.Contains("D") Then
                    WriteMonitorLog(Nosa("deleted1") & vbTab & e.FullPath & vbTab)
                End If
            End If
        End If
    End Sub

    Private Function CheckConditions(fullPath As String) As Boolean
        On Error Resume Next
        ' The service log and today's monitor log are skipped, so writing an entry does not raise
        ' another event that writes another entry.
        If Not fullPath.ToLower = (P_Declarer.dataPath & Path.DirectorySeparatorChar & "service.log").ToLower AndAlso Not fullPath.ToLower = (AM_Declarer.logPath & Path.DirectorySeparatorChar & Format(NewNow(), "yyyyMM") & Path.DirectorySeparatorChar & Format(NewNow(), "dd") & ".log").ToLower Then
            ' The text after the last dot anywhere in the path counts as the extension, so
            ' "c:\a.b\file" gives "b\file".
            If fullPath.Contains(".") Then
                Dim exts As String() = fullPath.Split(".")
                If Not AM_Declarer.types = "A" Then
                    ' The list is dot-separated. With ".txt.doc" plus a trailing dot, "x.TXT"
                    ' matches ".txt.". Any other extension is rejected.
                    AM_Declarer.types = AM_Declarer.types.ToLower & "."
                    If AM_Declarer.types.Contains("." & exts(exts.Length - 1).ToLower & ".") = False Then
                        Return False
                    End If
                Else
                    AM_Declarer.excludeExt = AM_Declarer.excludeExt.ToLower & "."
                    If AM_Declarer.excludeExt.Contains("." & exts(exts.Length - 1).ToLower & ".") Then
                        Return False
                    End If
                End If
            End If
            If AM_Declarer.excludeRes.Length > 0 Then
                ' Empty entries, which the app saves where Mono has no special folder, are dropped.
                Dim xeR As New List(Of String)(AM_Declarer.excludeRes.Split("|".ToCharArray, StringSplitOptions.RemoveEmptyEntries))
                If xeR.Contains(fullPath.ToLower) Then
                    Return False
                End If
                For Each exR As String In xeR
                    ' A trailing separator is added to each entry, so "c:\temp" excludes
                    ' "c:\temp\x.txt" but not "c:\temp2\x". The exact entry path is handled just
                    ' above.
                    If fullPath.ToLower Like (IIf(exR.Substring(exR.Length - 1) <> Path.DirectorySeparatorChar, exR & Path.DirectorySeparatorChar, exR).ToString & "*") Then
                        Return False
                    End If
                Next
            End If
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes the day logs of the days before the last keepDays days; 0 keeps them all.
    ''' </summary>
    Public Sub RemoveOldLogs(ByVal keepDays As Integer)
        If keepDays < 1 Then Exit Sub
        For Each dayLog As FileInfo In New DirectoryInfo(AM_Declarer.logPath).GetFiles("*.log", SearchOption.AllDirectories)
            Dim day As Date
            If Date.TryParseExact(dayLog.Directory.Name & Path.GetFileNameWithoutExtension(dayLog.Name), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, day) AndAlso day <= Today.AddDays(-keepDays) Then dayLog.Delete()
        Next
    End Sub

    Private Sub WriteMonitorLog(log As String)
        On Error Resume Next
        ' Entries go to one folder per month (yyyyMM) and one file per day (dd.log), matching the
        ' path CheckConditions skips.
        ' Watchers may raise events on several threads at once (Mono does for one watcher); one
        ' entry is written at a time, so none is lost to the file being open.
        SyncLock logLock
            Dim logPath As String = AM_Declarer.logPath & "\" & Format(NewNow(), "yyyyMM")
            If Not FileIO.FileSystem.DirectoryExists(logPath) Then FileIO.FileSystem.CreateDirectory(logPath)
            Dim sw As New StreamWriter(logPath & "\" & Format(NewNow(), "dd") & ".log", True, System.Text.Encoding.UTF8)
            sw.WriteLine(Format(NewNow(), "D") & " " & Format(NewNow(), "T") & vbTab & log)
            sw.Close()
        End SyncLock
    End Sub
End Module

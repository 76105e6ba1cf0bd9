' Scans the machine for cleanable items and later removes the ones the user leaves checked. The
' items are browser data, loose files, traces of recent use, and registry entries whose target
' file or key no longer exists. ScanPrv, ScanSys and ScanReg each take a typeID and call helpers
' that add one ListViewItem per finding to tlvPrv, tlvSys or tlvReg. Each item's Tag is a
' Dictionary whose "location" starts with FOF:, REG:, DBR:, NOL: or CMD:, and CleanResults uses
' that prefix to pick the delete action, backing up affected registry keys first. The helpers
' share module fields (_lvi, _rk, _dTag, _regThings, _tmp, _counter, _found, _ss), so each must
' finish with a field before the next helper reuses it.
#Region " Option Statements "

Option Explicit On
Option Infer Off

#End Region

#Region " Imports "

Imports Microsoft.Win32

#End Region

''' <summary>
''' Module fields persist between calls and scans, so every helper resets what it relies on itself:
''' _counter at the start of each loop, _found in each ScanReg case, and a new _dTag per row.
''' </summary>
Friend Module CL_Services

    ' ===============================================================================================
    ' Necessary variables initialization
    ' ===============================================================================================

#Region " Necessary variables initialization "

    ' Variables Declaration for Recurring Functions
    Private _lvi As ListViewItem, _rk As RegistryKey
    ''' <summary>
    ''' _regThings holds the subkey or value names one scan walks and _regSubThings the names one
    ''' level deeper (shell verbs, Patches, Products). Both are filled before the key in _rk is
    ''' closed, so no key handle stays open while rows are built.
    ''' </summary>
    Private _regThings() As String, _regSubThings() As String
    ''' <summary>
    ''' A fresh Dictionary is built for every result row and stored in that row's Tag. Reusing one
    ''' instance would make all rows point at the same location. "location" is what CleanResults
    ''' acts on, and "type.lang", "size.lang" and "res.lang" carry the type and display keys.
    ''' </summary>
    Private _dTag As Dictionary(Of String, String)
    ''' <summary>
    ''' The one SQLite service serves every database. Scans read browser databases through it, and
    ''' cleaning deletes rows or compacts files through it. Each user sets DbFile, calls Connect,
    ''' queries or modifies, and calls Disconnect before another file is opened.
    ''' </summary>
    Private _ss As New BRIROVO.Db.SQLiteService
    ''' <summary>
    ''' _tmpNum holds the icon cache length in ScanSys. _tmp is scratch for the path or value under
    ''' test in the registry scans and is reset to String.Empty before each read.
    ''' </summary>
    Private _tmpNum As Long, _tmp As String = String.Empty
    ''' <summary>
    ''' _counter paces the DoEvents calls. _found is cleared by each ScanReg case and set by any
    ''' Scan* helper that adds a row, so the case can tell whether any of its paths reported
    ''' something.
    ''' </summary>
    Private _counter As Integer, _found As Boolean = False

#End Region

    ' ===============================================================================================
    ' Add files and/or folders, registry keys and values, or winAPI 
    ' ===============================================================================================

#Region " Recurring Functions "

    ''' <summary>
    ''' Lists the side files of a browser profile and then every row of the urls table in its
    ''' History database. typeID carries a ".gc." or ".me." segment that is dropped for display and
    ''' for the stored type, so "prv.gc.bh" becomes "prv.bh". A browser value other than "Chrome" or
    ''' "Edge" leaves basePath empty, and nothing is found.
    ''' </summary>
    Private Sub AddBrowsingHistory(ByVal browser As String, ByVal typeID As String)
        ' When the start path ends in "Debug", errors propagate to the caller as exceptions.
        ' Otherwise each failing statement, such as a locked database or a missing folder, is
        ' skipped and execution continues with the next one. The same line opens almost every
        ' method here.
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim basePath As String = String.Empty
        If browser = "Chrome" Then
            basePath = CL_Declarer.gcDataPath
        ElseIf browser = "Edge" Then
            basePath = CL_Declarer.meDataPath
        End If

        ' Open chrome/edge folder and files
        AddFiles(basePath, typeID, False, "", "Visited Links")
        ' subFolders False with a wildcard that has no pattern characters lists only the file of
        ' exactly that name (case ignored) in the profile folder itself. Each call adds at most
        ' one row.
        AddFiles(basePath, typeID, False, "", "Top Sites")
        AddFiles(basePath, typeID, False, "", "History Provider Cache")
        AddFiles(basePath, typeID, False, "", "Network Action Predictor")

        ' Delete all urls list
        If FileIO.FileSystem.FileExists(basePath & "\History") = True Then
            ' The History database is opened in place. Only the row id is kept in the location,
            ' and CleanResults later deletes by that id.
            _ss.DbFile = basePath & "\History"
            _ss.Connect()
            Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT id, url, title FROM urls")
            ' The counter restarts here because the AddFiles calls above used and changed it.
            _counter = 0
            For Each tmpRow As DataRow In tmpDt.Rows
                If browser = "Chrome" Then
                    ' Image index 1 marks the first browser and 2 the second. AddFiles uses the
                    ' same indices for "prv.gc.*" and "prv.me.*", so rows from files and from
                    ' database rows look alike.
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                ElseIf browser = "Edge" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                End If
                ' The middle column shows url and title joined by a colon. It is for display only
                ' and is never parsed back.
                _lvi.SubItems.Add(tmpRow.Item("url") & ":" & tmpRow.Item("title"))
                _lvi.SubItems.Add(Nosa("na"))
                _lvi.Checked = True
                _dTag = New Dictionary(Of String, String)
                If browser = "Chrome" Then
                    ' CleanResults splits this location on "^:*" and "|". GC picks the profile
                    ' folder through BrowserPath, followed by the database file, table and key
                    ' column, and the text after "^:*" is the value the DELETE matches.
                    _dTag.Add("location", "DBR:GC|History|urls|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                ElseIf browser = "Edge" Then
                    _dTag.Add("location", "DBR:ME|History|urls|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                End If
                ' "na" marks a row with no byte size. Its size column gets no BYNUM tag, so
                ' cleaning it adds nothing to the byte total shown afterwards.
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _counter += 1
                ' Every 69th row hands control to the message loop so the window keeps painting
                ' and handling input during long scans. The other rows skip the call, which keeps
                ' the loop fast.
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
            ' Disconnect before leaving so the next helper can point the shared service at another
            ' file.
            _ss.Disconnect()
        End If
    End Sub

    ''' <summary>
    ''' Adds one row per downloads entry in the profile's History database that has a non-blank
    ''' target_path. The row shows the saved path and is keyed by downloads.id, so cleaning removes
    ''' the history entry, not the downloaded file.
    ''' </summary>
    Private Sub AddDownloadHistory(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim dbPath As String = String.Empty
        If browser = "Chrome" Then
            dbPath = CL_Declarer.gcDataPath & "\History"
        ElseIf browser = "Edge" Then
            dbPath = CL_Declarer.meDataPath & "\History"
        End If

        If FileIO.FileSystem.FileExists(dbPath) = True Then
            _ss.DbFile = dbPath
            _ss.Connect()
            Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT id, target_path FROM downloads")
            _counter = 0
            For Each tmpRow As DataRow In tmpDt.Rows
                ' A blank path skips the row but still reaches the counter, because Cont sits on
                ' the increment.
                If tmpRow.Item("target_path").ToString.Trim.Length < 1 Then GoTo Cont
                If browser = "Chrome" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                ElseIf browser = "Edge" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                End If
                _lvi.SubItems.Add(tmpRow.Item("target_path"))
                _lvi.SubItems.Add(Nosa("na"))
                _lvi.Checked = True
                _dTag = New Dictionary(Of String, String)
                If browser = "Chrome" Then
                    _dTag.Add("location", "DBR:GC|History|downloads|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                ElseIf browser = "Edge" Then
                    _dTag.Add("location", "DBR:ME|History|downloads|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                End If
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
Cont:           _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
            _ss.Disconnect()
        End If
    End Sub

    ''' <summary>
    ''' Adds the IndexedDB folder tree and then one row per cookie host from the Cookies database.
    ''' </summary>
    Private Sub AddCookies(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim basePath As String = String.Empty
        If browser = "Chrome" Then
            basePath = CL_Declarer.gcDataPath
        ElseIf browser = "Edge" Then
            basePath = CL_Declarer.meDataPath
        End If

        ' Open chrome/edge folder and files
        AddFiles(basePath & "\IndexedDB", typeID)

        ' Delete all cookies site
        If FileIO.FileSystem.FileExists(basePath & "\Cookies") = True Then
            _ss.DbFile = basePath & "\Cookies"
            _ss.Connect()
            ' DISTINCT collapses all cookies of a host into one row. The stored key is host_key,
            ' so cleaning that row deletes every cookie of the host at once.
            Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT DISTINCT host_key FROM cookies")
            _counter = 0
            For Each tmpRow As DataRow In tmpDt.Rows
                If browser = "Chrome" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                ElseIf browser = "Edge" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                End If
                _lvi.SubItems.Add(tmpRow.Item("host_key"))
                _lvi.SubItems.Add(Nosa("na"))
                _lvi.Checked = True
                _dTag = New Dictionary(Of String, String)
                If browser = "Chrome" Then
                    _dTag.Add("location", "DBR:GC|Cookies|cookies|host_key^:*" & tmpRow.Item("host_key"))
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                ElseIf browser = "Edge" Then
                    _dTag.Add("location", "DBR:ME|Cookies|cookies|host_key^:*" & tmpRow.Item("host_key"))
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                End If
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
            _ss.Disconnect()
        End If
    End Sub

    ''' <summary>
    ''' Adds the cache folders of a profile, recursively. Some come from the profile folder and some
    ''' from its parent folder. AddFiles skips any that do not exist, so the list can name folders
    ''' that only some installations have.
    ''' </summary>
    Private Sub AddCache(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim basePath As String = String.Empty
        If browser = "Chrome" Then
            basePath = CL_Declarer.gcDataPath
        ElseIf browser = "Edge" Then
            basePath = CL_Declarer.meDataPath
        End If

        ' Delete all files in internet folder
        AddFiles(basePath & "\Cache", typeID)
        ' Delete all connection cache
        AddFiles(basePath & "\GPUCache", typeID)
        ' Delete all shader cache
        AddFiles(IO.Path.GetDirectoryName(basePath) & "\ShaderCache\GPUCache", typeID)
        ' Service worker caches sit inside the profile folder itself, like Cache and GPUCache
        ' above.
        AddFiles(basePath & "\Service Worker\CacheStorage", typeID)
        AddFiles(basePath & "\Service Worker\ScriptCache", typeID)
        ' IO.Path.GetDirectoryName drops the last segment of basePath, so these folders sit beside
        ' the profile, not inside it. For example, "C:\U\Data\Default" gives
        ' "C:\U\Data\GrShaderCache\GPUCache".
        AddFiles(IO.Path.GetDirectoryName(basePath) & "\GrShaderCache\GPUCache", typeID)
        AddFiles(IO.Path.GetDirectoryName(basePath) & "\PnaclTranslationCache", typeID)

        ' Each subfolder of Storage\ext gets its def\GPUCache and def\Code Cache folders added
        ' with the same typeID.
        Dim foldInfo As New IO.DirectoryInfo(basePath & "\Storage\ext")
        Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
        For Each fold As IO.DirectoryInfo In foldList
            AddFiles(fold.FullName & "\def\GPUCache", typeID)
            AddFiles(fold.FullName & "\def\Code Cache", typeID)
        Next
    End Sub

    ''' <summary>
    ''' Lists each saved login of the profile's Login Data database as "realm user: name". Only the
    ''' realm and the user name are read, and the row is keyed by logins.id, so cleaning deletes
    ''' that login row.
    ''' </summary>
    Private Sub AddSavedPwds(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim dbPath As String = String.Empty
        If browser = "Chrome" Then
            dbPath = CL_Declarer.gcDataPath & "\Login Data"
        ElseIf browser = "Edge" Then
            dbPath = CL_Declarer.meDataPath & "\Login Data"
        End If

        If FileIO.FileSystem.FileExists(dbPath) = True Then
            _ss.DbFile = dbPath
            _ss.Connect()
            Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT id, signon_realm, username_value FROM logins")
            _counter = 0
            For Each tmpRow As DataRow In tmpDt.Rows
                If browser = "Chrome" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                ElseIf browser = "Edge" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                End If
                _lvi.SubItems.Add(tmpRow.Item("signon_realm") & " " & Nosa("user") & ": " & tmpRow.Item("username_value"))
                _lvi.SubItems.Add(Nosa("na"))
                _lvi.Checked = True
                _dTag = New Dictionary(Of String, String)
                If browser = "Chrome" Then
                    _dTag.Add("location", "DBR:GC|Login Data|logins|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                ElseIf browser = "Edge" Then
                    _dTag.Add("location", "DBR:ME|Login Data|logins|id^:*" & tmpRow.Item("id"))
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                End If
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
            _ss.Disconnect()
        End If
    End Sub

    ''' <summary>
    ''' Lists autofill entries, with a different query per browser. For "Edge" the row is keyed by
    ''' guid and shows the name. For "Chrome" it is keyed by name and value together and shows
    ''' "name:value".
    ''' </summary>
    Private Sub AddAutofill(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim dbPath As String = String.Empty
        If browser = "Chrome" Then
            dbPath = CL_Declarer.gcDataPath & "\Web Data"
        ElseIf browser = "Edge" Then
            dbPath = CL_Declarer.meDataPath & "\Web Data"
        End If

        If FileIO.FileSystem.FileExists(dbPath) = True Then
            _ss.DbFile = dbPath
            _ss.Connect()
            Dim tmpDt As DataTable
            ' ScanPrv only passes "Chrome" or "Edge", so one of the two queries always runs.
            If browser = "Edge" Then
                tmpDt = _ss.RetrieveSet("SELECT guid, name FROM autofill")
            ElseIf browser = "Chrome" Then
                tmpDt = _ss.RetrieveSet("SELECT name, value FROM autofill")
            End If
            _counter = 0
            For Each tmpRow As DataRow In tmpDt.Rows
                If browser = "Chrome" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                ElseIf browser = "Edge" Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                End If
                If browser = "Edge" Then
                    _lvi.SubItems.Add(tmpRow.Item("name"))
                Else
                    _lvi.SubItems.Add(tmpRow.Item("name") & ":" & tmpRow.Item("value"))
                End If
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                If browser = "Chrome" Then
                    ' The key value is name followed directly by value, with single quotes in
                    ' value doubled. With name "city" and value "O'Hare" the location ends
                    ' "cityO''Hare". CleanResults turns that back into "cityO'Hare" and matches it
                    ' against name || value.
                    _dTag.Add("location", "DBR:GC|Web Data|autofill|name&value^:*" & tmpRow.Item("name") & tmpRow.Item("value").ToString.Replace("'", "''"))
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                ElseIf browser = "Edge" Then
                    _dTag.Add("location", "DBR:ME|Web Data|autofill|guid^:*" & tmpRow.Item("guid"))
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                End If
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
            _ss.Disconnect()
        End If
    End Sub

    ''' <summary>
    ''' Adds the profile's Sessions, Session Storage and Extension State folders, plus the
    ''' def\Session Storage of each subfolder under Storage\ext.
    ''' </summary>
    Private Sub AddSession(ByVal browser As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim basePath As String = String.Empty
        If browser = "Chrome" Then
            basePath = CL_Declarer.gcDataPath
        ElseIf browser = "Edge" Then
            basePath = CL_Declarer.meDataPath
        End If

        AddFiles(basePath & "\Sessions", typeID)
        AddFiles(basePath & "\Session Storage", typeID)
        AddFiles(basePath & "\Extension State", typeID)

        Dim foldInfo As New IO.DirectoryInfo(basePath & "\Storage\ext")
        Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
        For Each fold As IO.DirectoryInfo In foldList
            AddFiles(fold.FullName & "\def\Session Storage", typeID)
        Next
    End Sub

    ''' <summary>
    ''' Adds one placeholder row to tlvReg with location "REG:DoNothing" for a category that has
    ''' nothing to fix. CleanResults leaves such rows out when it collects checked items, so the row
    ''' is shown but never acted on.
    ''' </summary>
    Private Sub RegDoNothing(ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
        _lvi.SubItems.Add(Nosa("no_issue"))
        _lvi.SubItems.Add(Nosa("reg_c"))
        _dTag = New Dictionary(Of String, String)
        _dTag.Add("location", "REG:DoNothing")
        _dTag.Add("type.lang", typeID)
        _dTag.Add("issue.lang", "no_issue")
        _dTag.Add("loc.lang", "reg_c")
        _lvi.Tag = _dTag
        _lvi.Checked = True
    End Sub

    ''' <summary>
    ''' Adds one row per direct subkey of an HKCU path. The location "REG:path\sub" has no "^:*", so
    ''' cleaning deletes each subkey tree whole. The path is always opened under
    ''' Registry.CurrentUser after "HKCU\" is removed.
    ''' </summary>
    Private Sub AddSubKeys(ByVal regPath As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & regPath & "..."
        _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regPath.Replace("HKCU\", ""))
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            ' "prv.wma.*" rows get image 0, as in AddFiles. Every other type is added without an
            ' image.
            If typeID Like "prv.wma.*" Then
                _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID), 0)
            Else
                _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID))
            End If
            _lvi.SubItems.Add(regPath & "\" & T)
            _lvi.SubItems.Add(Nosa("na"))
            _dTag = New Dictionary(Of String, String)
            _dTag.Add("location", "REG:" & regPath & "\" & T)
            _dTag.Add("type.lang", typeID)
            _dTag.Add("size.lang", "na")
            _lvi.Tag = _dTag
            _lvi.Checked = True
            _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds one row per value name of an HKCU key as "REG:path^:*name", so cleaning deletes that
    ''' value and keeps the key. Both excluded and specified compare names ignoring case. With
    ''' excluded "Max Display", the Office MRU lists drop that setting, and with specified
    ''' "FontBmpCache" only that value is listed.
    ''' </summary>
    Private Sub AddRegValues(ByVal regPath As String, ByVal typeID As String, Optional ByVal specified As String = "", Optional ByVal excluded As String = "")
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & regPath & "..."
        _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regPath.Replace("HKCU\", ""))
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetValueNames
        _rk.Close()
        ' For Recently used list items (prv.*) changed to image resource 0
        _counter = 0
        For Each T As String In _regThings
            ' An empty excluded or specified disables that filter.
            If excluded.Length > 0 Then
                If T.ToLower = excluded.ToLower Then GoTo Cont
            End If
            If specified.Length > 0 Then
                If T.ToLower <> specified.ToLower Then GoTo Cont
            End If
            If typeID Like "prv.wma.*" Then
                _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID), 0)
            Else
                _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID))
            End If
            _lvi.SubItems.Add(regPath & "\" & T)
            _lvi.SubItems.Add(Nosa("na"))
            _dTag = New Dictionary(Of String, String)
            ' CleanResults splits the text after "^:*" on "$VN$" and deletes each name it gets. A
            ' single name therefore removes just this value.
            _dTag.Add("location", "REG:" & regPath & "^:*" & T)
            _dTag.Add("type.lang", typeID)
            _dTag.Add("size.lang", "na")
            _lvi.Tag = _dTag
            _lvi.Checked = True
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns True when the key at an HKLM, HKCU or HKCR path is missing or holds no data in its
    ''' whole tree. Data means named values, a default value, or a subkey that itself has data. For
    ''' example, "HKCR\.abc" whose only subkey is empty gives True. Subkeys are checked by
    ''' recursion, and the walk stops at the first one with data.
    ''' </summary>
    Private Function RKNoData(ByVal path As String) As Boolean
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        RKNoData = True
        ' Six characters is one more than "HKCR\", so a bare hive prefix or a shorter path counts
        ' as having no data.
        If path.Trim.Length < 6 Then GoTo [Finally]

        If path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        ElseIf path Like "HKCR\*" Then
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", ""))
        End If
        If _rk Is Nothing Then GoTo [Finally]
        ' Values or a default value on the key itself settle the answer without walking its
        ' subkeys.
        If _rk.ValueCount > 0 Then
            RKNoData = False
        Else
            If _rk.GetValue("") IsNot Nothing Then
                RKNoData = False
            Else
                ' The subkey names are read before the key is closed. Each recursive call then
                ' opens its own subkey from the full path.
                _regThings = _rk.GetSubKeyNames
                _rk.Close()
                If _regThings.Length = 0 Then GoTo [Finally]
                For Each T As String In _regThings
                    ' Scanning recursive per folder
                    If RKNoData(path & "\" & T) = False Then
                        ' One subkey with data is enough, so the remaining siblings are not
                        ' walked.
                        RKNoData = False : Exit For
                    End If
                Next
            End If
        End If
' Every exit, including the early ones, passes here to close the key handle.
[Finally]:
        _rk.Close()
    End Function

#End Region

    ' ===============================================================================================
    ' Scanning for registry keys and value info
    ' ===============================================================================================

#Region " System Cleanup (reg) Scanning Functions "

    ''' <summary>
    ''' Treats the value names of one HKLM or HKCU key as file paths and adds a tlvReg row for each
    ''' that names a missing file. For "reg.mci" the name is cut after its first ".exe" or ".dll"
    ''' (case ignored), and names with neither are skipped. Other types test the whole name.
    ''' </summary>
    Private Sub ScanMSDAPIMCI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetValueNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If typeID = "reg.mci" Then
                If T.ToLower.Contains(".exe") Then
                    ' Split at the first ".exe" keeps what comes before it, and ".exe" is appended
                    ' again. "C:\App\x.exe.FriendlyAppName" becomes "C:\App\x.exe". When a name
                    ' holds both endings, ".exe" wins.
                    _tmp = Split(T, ".exe", , CompareMethod.Text)(0).Trim & ".exe"
                ElseIf T.ToLower.Contains(".dll") Then
                    _tmp = Split(T, ".dll", , CompareMethod.Text)(0).Trim & ".dll"
                Else
                    GoTo Cont
                End If
            Else
                _tmp = T
            End If
            ' A testable path has at least 3 characters, a drive colon and no "?". Relative names
            ' and "\\?\" forms are left alone rather than reported.
            If _tmp.Trim.Length < 3 Then GoTo Cont
            If _tmp.Contains(":") = False Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            ' Only missing files are reported. The location names the value, so cleaning removes
            ' that value and leaves the key.
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(T)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "^:*" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each subkey under path, reads the default value of its InprocServer32 subkey, strips the
    ''' quotes and reports the subkey when that file is missing. The location is the subkey itself,
    ''' so cleaning deletes the whole entry, not only InprocServer32.
    ''' </summary>
    Private Sub ScanACI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKCR\*" Then
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", ""))
        ElseIf path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If path Like "HKCR\*" Then
                _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "") & "\" & T & "\InprocServer32")
            ElseIf path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\InprocServer32")
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T & "\InprocServer32")
            End If
            ' Entries without an InprocServer32 subkey are skipped.
            If _rk Is Nothing Then GoTo Cont
            _tmp = String.Empty
            ' With no default value GetValue returns Nothing and ToString fails. Outside Debug
            ' that statement is skipped and _tmp stays empty from the line above, so the length
            ' check skips the entry.
            _tmp = _rk.GetValue("").ToString
            _rk.Close()
            If _tmp.Length < 1 Then GoTo Cont
            _tmp = _tmp.Replace(Chr(34), "") 'Remove both quotes
            ' A value with no backslash, such as "x.dll", is not a full path and is not tested.
            If _tmp.Contains("\") = False Then GoTo Cont
            If _tmp.Trim.Length < 3 Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(_tmp)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each subkey under path, reads the default value of its TypeLib subkey and looks for that
    ''' ID under the sibling TypeLib key. The sibling is the same path with "Interface" replaced by
    ''' "TypeLib". When that key is missing the interface subkey is reported, and cleaning deletes
    ''' it whole.
    ''' </summary>
    Private Sub ScanTLI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKCR\*" Then
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", ""))
        ElseIf path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If path Like "HKCR\*" Then
                _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "") & "\" & T & "\TypeLib")
            ElseIf path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\TypeLib")
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T & "\TypeLib")
            End If
            If _rk Is Nothing Then GoTo Cont
            _tmp = String.Empty
            _tmp = _rk.GetValue("").ToString
            _rk.Close()
            If _tmp.Length < 1 Then GoTo Cont
            ' IDs stored without braces get them, so the lookup matches the key names: "ABC-1"
            ' becomes "{ABC-1}". A value that already has both braces is unchanged.
            If _tmp.Substring(0, 1) <> "{" Then _tmp = "{" & _tmp
            If _tmp.Substring(_tmp.Length - 1, 1) <> "}" Then _tmp &= "}"
            If path Like "HKCR\*" Then
                ' Replace works on the whole path after the prefix is dropped, so
                ' "HKCR\WOW6432Node\Interface" looks under "WOW6432Node\TypeLib".
                _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "").Replace("Interface", "TypeLib") & "\" & _tmp)
            ElseIf path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "").Replace("Interface", "TypeLib") & "\" & _tmp)
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "").Replace("Interface", "TypeLib") & "\" & _tmp)
            End If
            ' Unlike the other scans, this test is for a missing registry key, not a missing file.
            If _rk Is Nothing Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(_tmp)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            Else
                ' When the type library exists, only its handle is closed.
                _rk.Close()
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each subkey under path, walks every shell\verb\command default value, cuts it after the
    ''' first ".exe", and reports the verb when that executable is missing. The location is the verb
    ''' subkey, so cleaning removes that verb and leaves the other verbs and the entry itself.
    ''' </summary>
    Private Sub ScanASI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKCR\*" Then
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", ""))
        ElseIf path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If path Like "HKCR\*" Then
                _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "") & "\" & T & "\shell")
            ElseIf path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\shell")
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T & "\shell")
            End If
            ' Entries without a shell key are skipped.
            If _rk Is Nothing Then GoTo Cont1
            _regSubThings = _rk.GetSubKeyNames
            _rk.Close()
            For Each subT As String In _regSubThings
                If path Like "HKCR\*" Then
                    _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "") & "\" & T & "\shell\" & subT & "\command")
                ElseIf path Like "HKLM\*" Then
                    _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\shell\" & subT & "\command")
                ElseIf path Like "HKCU\*" Then
                    _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T & "\shell\" & subT & "\command")
                End If
                If _rk Is Nothing Then Continue For
                _tmp = String.Empty
                _tmp = _rk.GetValue("").ToString
                _rk.Close()
                If _tmp.Length < 1 Then Continue For
                ' Quotes are removed before the split. "\"C:\P\a.exe\" \"%1\"" becomes "C:\P\a.exe
                ' \"%1\"" without quotes and then "C:\P\a.exe".
                _tmp = Split(_tmp.Replace(Chr(34), ""), ".exe", , CompareMethod.Text)(0).Trim & ".exe"
                ' A "?" in the cut path ends the check of the remaining verbs of this entry, not
                ' only this verb.
                If _tmp.Contains("?") Then Exit For
                If FileIO.FileSystem.FileExists(_tmp) = False Then
                    _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                    _lvi.SubItems.Add(_tmp)
                    _lvi.SubItems.Add(path)
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "REG:" & path & "\" & T & "\shell\" & subT)
                    _dTag.Add("type.lang", typeID)
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                    _found = True
                End If
            Next
Cont1:      _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Serves two types. For "reg.fi" each value's data is a font file name looked up in the Fonts
    ''' folder, and data holding a colon is skipped. For "reg.rsi" each value's data is a command
    ''' line cut after the first ".exe" that must give a path with a drive. A missing file is
    ''' reported under its value name.
    ''' </summary>
    Private Sub ScanFIRSI(ByVal typeID As String, ByVal regPath As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & regPath & "..."
        If regPath Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath.Replace("HKLM\", ""))
        ElseIf regPath Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(regPath.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetValueNames
        _rk.Close()
        _counter = 0
        Dim tmpStr As String = String.Empty
        If typeID = "reg.fi" Then
            ' Fonts is taken from the parent of the System folder, so "C:\Windows\System32" gives
            ' "C:\Windows\Fonts". The loop replaces this value for each font.
            tmpStr = IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.System)) & "\Fonts"
        End If
        For Each T As String In _regThings
            _tmp = String.Empty
            If regPath Like "HKLM\*" Then
                ' Registry.GetValue needs the full hive name, so the short prefix is expanded. The
                ' "" default comes back when the value is absent.
                _tmp = Microsoft.Win32.Registry.GetValue(regPath.Replace("HKLM\", "HKEY_LOCAL_MACHINE\"), T, "").ToString
            ElseIf regPath Like "HKCU\*" Then
                _tmp = Microsoft.Win32.Registry.GetValue(regPath.Replace("HKCU\", "HKEY_CURRENT_USER\"), T, "").ToString
            End If
            ' Data shorter than 3 characters cannot name a usable file.
            If _tmp.Trim.Length < 3 Then GoTo Cont
            If _tmp.Contains(":") Then
                If typeID = "reg.fi" Then GoTo Cont
            End If
            If _tmp.Contains("?") Then GoTo Cont
            ' The font file name is joined to the Fonts folder: "arial.ttf" gives
            ' "C:\Windows\Fonts\arial.ttf".
            If typeID = "reg.fi" Then
                tmpStr = IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.System)) & "\Fonts\" & _tmp
            ElseIf typeID = "reg.rsi" Then
                ' Run entries without ".exe" in their text, such as a .cmd file, are not tested.
                If _tmp.ToLower.Contains(".exe") = False Then GoTo Cont
                tmpStr = Split(_tmp.Replace(Chr(34), ""), ".exe", , CompareMethod.Text)(0).Trim & ".exe"
                ' A cut path without a colon is relative and is not tested.
                If tmpStr.Contains(":") = False Then GoTo Cont
            End If
            If FileIO.FileSystem.FileExists(tmpStr) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(_tmp)
                _lvi.SubItems.Add(regPath)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & regPath & "^:*" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each subkey under path, reads its default value, strips the quotes and reports the
    ''' subkey when that file is missing. The location is the subkey, so cleaning deletes the entry
    ''' whole.
    ''' </summary>
    Private Sub ScanAPI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKCR\*" Then
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", ""))
        ElseIf path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If path Like "HKCR\*" Then
                _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(path.Replace("HKCR\", "") & "\" & T)
            ElseIf path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T)
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T)
            End If
            If _rk Is Nothing Then GoTo Cont
            _tmp = String.Empty
            _tmp = _rk.GetValue("").ToString
            _rk.Close()
            ' Entries without a default value are skipped, as in ScanACI.
            If _tmp.Length < 1 Then GoTo Cont
            _tmp = _tmp.Replace(Chr(34), "") 'Remove both quotes
            If _tmp.Contains("\") = False Then GoTo Cont
            If _tmp.Trim.Length < 3 Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(_tmp)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks help file registrations under an HKLM key. Each value's data is a folder, and the
    ''' file tested is that folder joined with the value name. Value "a.chm" with data "C:\Help"
    ''' tests "C:\Help\a.chm". Missing files are reported under their value name.
    ''' </summary>
    Private Sub ScanHFI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetValueNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            _tmp = String.Empty
            _tmp = Microsoft.Win32.Registry.GetValue(path.Replace("HKLM\", "HKEY_LOCAL_MACHINE\"), T, "").ToString & "\" & T
            ' "\" & T is always appended, so _tmp is never empty. The colon test then rejects data
            ' that is not an absolute folder.
            If _tmp.Length < 3 Then GoTo Cont
            If _tmp.Contains(":") = False Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(_tmp)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "^:*" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles two installer layouts, chosen by the last segment of the path; any other path does
    ''' nothing. For "...\Folders" the value names are folder paths, reported when the folder is
    ''' gone. For "...\UserData" the Patches and Products of each subkey are checked for a
    ''' LocalPackage file that no longer exists.
    ''' </summary>
    Private Sub ScanRI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "*\Folders" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
            If _rk Is Nothing Then Exit Sub
            _regThings = _rk.GetValueNames
            _rk.Close()
            _counter = 0
            For Each T As String In _regThings
                ' Names shorter than 3 characters or without a drive colon are not folder paths.
                If T.Trim.Length < 3 Then GoTo Cont1
                If T.Contains(":") = False Then GoTo Cont1
                ' This branch tests folders, with DirectoryExists; every other scan here tests
                ' files.
                If FileIO.FileSystem.DirectoryExists(T) = False Then
                    _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                    _lvi.SubItems.Add(T)
                    _lvi.SubItems.Add(path)
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "REG:" & path & "^:*" & T)
                    _dTag.Add("type.lang", typeID)
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                    _found = True
                End If
Cont1:          _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
        ElseIf path Like "*\UserData" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
            If _rk Is Nothing Then Exit Sub
            _regThings = _rk.GetSubKeyNames
            _rk.Close()
            _counter = 0
            For Each T As String In _regThings
                ' T is one subkey of UserData. Its Patches and Products are read separately below,
                ' and each reported entry keeps T in its location.
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\Patches")
                ' A missing Patches key jumps straight to the Products check of that subkey.
                If _rk Is Nothing Then GoTo Prods
                _regSubThings = _rk.GetSubKeyNames
                _rk.Close()
                For Each subT As String In _regSubThings
                    _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\Patches\" & subT)
                    If _rk Is Nothing Then Continue For
                    _tmp = String.Empty
                    ' LocalPackage holds the file path that is tested. When the value is missing
                    ' ToString fails, and outside Debug _tmp stays empty, so the entry is passed
                    ' over.
                    _tmp = _rk.GetValue("LocalPackage").ToString
                    _rk.Close()
                    If _tmp.Length < 1 Then Continue For
                    If _tmp.Contains("?") Then Continue For
                    If FileIO.FileSystem.FileExists(_tmp) = False Then
                        _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                        _lvi.SubItems.Add(_tmp)
                        _lvi.SubItems.Add(path)
                        _dTag = New Dictionary(Of String, String)
                        ' The location is the patch subkey, so cleaning deletes it with everything
                        ' under it.
                        _dTag.Add("location", "REG:" & path & "\" & T & "\Patches\" & subT)
                        _dTag.Add("type.lang", typeID)
                        _lvi.Tag = _dTag
                        _lvi.Checked = True
                        _found = True
                    End If
                Next

' Reached both after the Patches loop and directly when Patches is missing, so Products is always
' checked.
Prods:          _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\Products")
                If _rk Is Nothing Then GoTo Cont2
                _regSubThings = _rk.GetSubKeyNames
                _rk.Close()
                For Each subT As String In _regSubThings
                    _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T & "\Products\" & subT & "\InstallProperties")
                    If _rk Is Nothing Then Continue For
                    _tmp = String.Empty
                    _tmp = _rk.GetValue("LocalPackage").ToString
                    _rk.Close()
                    If _tmp.Length < 1 Then Continue For
                    If _tmp.Contains("?") Then Continue For
                    If FileIO.FileSystem.FileExists(_tmp) = False Then
                        _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                        _lvi.SubItems.Add(_tmp)
                        _lvi.SubItems.Add(path)
                        _dTag = New Dictionary(Of String, String)
                        ' The location is the product subkey, not its InstallProperties, so
                        ' cleaning removes the whole product entry.
                        _dTag.Add("location", "REG:" & path & "\" & T & "\Products\" & subT)
                        _dTag.Add("type.lang", typeID)
                        _lvi.Tag = _dTag
                        _lvi.Checked = True
                        _found = True
                    End If
                Next
' The counter advances once per UserData subkey, after both its Patches and its Products.
Cont2:          _counter += 1
                If (_counter Mod 69) = 0 Then
                    Application.DoEvents()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reports each direct subkey of path that has neither subkeys nor values. "HKCU\Software\Old"
    ''' with nothing in it is listed, and its location deletes it.
    ''' </summary>
    Private Sub ScanOS(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            If path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T)
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T)
            End If
            ' Only direct emptiness is tested, unlike RKNoData, which walks the whole tree. A key
            ' whose only subkeys are empty has a SubKeyCount above 0 and is not reported.
            If _rk.SubKeyCount + _rk.ValueCount < 1 Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(T)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
            _rk.Close()
            _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads each firewall rule value under an HKLM key. The data is a "|"-separated rule text, and
    ''' its App= field names the program tested. %systemroot% and %programfiles% are expanded, case
    ''' ignored. A rule is reported when the program file is missing, and the row shows the whole
    ''' rule text.
    ''' </summary>
    Private Sub ScanIFS(ByVal typeID As String, ByVal regPath As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & regPath & "..."
        _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath.Replace("HKLM\", ""))
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetValueNames
        _rk.Close()
        _counter = 0
        Dim tmpStr As String = String.Empty
        For Each T As String In _regThings
            _tmp = String.Empty
            _tmp = Microsoft.Win32.Registry.GetValue(regPath.Replace("HKLM\", "HKEY_LOCAL_MACHINE\"), T, "").ToString
            If _tmp.Length < 1 Then GoTo Cont
            tmpStr = _tmp
            ' Contains and the Binary Split below are case-sensitive, so only the exact "App="
            ' spelling is picked up.
            If _tmp.Contains("App=") = False Then GoTo Cont
            ' The text after "App=" up to the next "|" is the program.
            ' "Action=Allow|App=%ProgramFiles%\P\a.exe|Name=A" gives "%ProgramFiles%\P\a.exe".
            _tmp = Split(_tmp, "App=", , CompareMethod.Binary)(1).Split(CChar("|"))(0)
            ' The patterns contain no regex special characters, so they match literally.
            ' %systemroot% becomes the parent of the System folder.
            _tmp = Text.RegularExpressions.Regex.Replace(_tmp, "%systemroot%", IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.System)), Text.RegularExpressions.RegexOptions.IgnoreCase)
            _tmp = Text.RegularExpressions.Regex.Replace(_tmp, "%programfiles%", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' A program with no drive colon, such as "App=System", is not a file path and is
            ' skipped.
            If _tmp.Contains(":") = False Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(tmpStr)
                _lvi.SubItems.Add(regPath)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & regPath & "^:*" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks uninstall entries. An entry with no subkeys and no values is reported by its key
    ''' name. Otherwise its UninstallString is cut after the first ".exe", and the entry is reported
    ''' when that file is missing. The location is the entry key, so cleaning deletes it whole.
    ''' </summary>
    Private Sub ScanUI(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKLM\*" Then
            _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", ""))
        ElseIf path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        Dim tmpStr As String = String.Empty
        For Each T As String In _regThings
            If path Like "HKLM\*" Then
                _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(path.Replace("HKLM\", "") & "\" & T)
            ElseIf path Like "HKCU\*" Then
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", "") & "\" & T)
            End If
            ' Empty entries skip the file test and fall through to the row code with tmpStr set to
            ' the key name.
            If _rk.SubKeyCount + _rk.ValueCount < 1 Then
                tmpStr = T
                _rk.Close()
            Else
                _tmp = String.Empty
                _tmp = _rk.GetValue("UninstallString").ToString
                _rk.Close()
                ' Without an UninstallString, ToString fails and, outside Debug, _tmp stays empty,
                ' so the entry is kept.
                If _tmp.Length < 1 Then GoTo Cont
                ' Lowercasing first makes the match ignore case, so "RunDll32.exe ..." is caught
                ' by "rundll*" and never tested.
                If _tmp.ToLower Like "rundll*" Then GoTo Cont
                tmpStr = _tmp
                _tmp = Split(_tmp.Replace(Chr(34), ""), ".exe", , CompareMethod.Text)(0).Trim & ".exe"
                If _tmp.Contains(":") = False Then GoTo Cont
                If _tmp.Contains("?") Then GoTo Cont
                ' An existing uninstaller means the entry is kept, so the row code below is jumped
                ' over.
                If FileIO.FileSystem.FileExists(_tmp) Then GoTo Cont
            End If
            _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
            _lvi.SubItems.Add(tmpStr)
            _lvi.SubItems.Add(path)
            _dTag = New Dictionary(Of String, String)
            _dTag.Add("location", "REG:" & path & "\" & T)
            _dTag.Add("type.lang", typeID)
            _lvi.Tag = _dTag
            _lvi.Checked = True
            _found = True
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks the subkeys whose names start with "." under HKCR or the per-user FileExts key. Each
    ''' one that RKNoData finds empty through its whole tree is reported.
    ''' </summary>
    Private Sub ScanUFE(ByVal typeID As String, ByVal path As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & path & "..."
        If path Like "HKCU\*" Then
            _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(path.Replace("HKCU\", ""))
        ElseIf path = "HKCR" Then
            ' The HKCR case is matched by the bare "HKCR", so path & "\" & T below gives
            ' "HKCR\.abc", the prefixed form RKNoData expects.
            _rk = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("\")
        End If
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            ' Only names starting with a dot are extensions here. All other subkeys are passed
            ' over.
            If T Like ".*" = False Then GoTo Cont
            ' RKNoData reassigns the shared _regThings, but For Each took its array when the loop
            ' began, so this walk is not disturbed.
            If RKNoData(path & "\" & T) Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(T)
                _lvi.SubItems.Add(path)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & path & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' For each service subkey, normalizes ImagePath and reports the service when the file it names
    ''' is missing. Quotes are stripped, "\SystemRoot\" is mapped to the Windows folder, the text is
    ''' cut after ".exe", and "\??\" is removed. The location is the service key, so cleaning
    ''' deletes it whole.
    ''' </summary>
    Private Sub ScanWSI(ByVal typeID As String, ByVal regPath As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & regPath & "..."
        _rk = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regPath.Replace("HKLM\", ""))
        If _rk Is Nothing Then Exit Sub
        _regThings = _rk.GetSubKeyNames
        _rk.Close()
        _counter = 0
        For Each T As String In _regThings
            _tmp = String.Empty
            ' Registry.GetValue returns the "" default when there is no ImagePath, and such
            ' services are skipped.
            _tmp = Microsoft.Win32.Registry.GetValue(regPath.Replace("HKLM\", "HKEY_LOCAL_MACHINE\") & "\" & T, "ImagePath", "").ToString
            If _tmp.Length < 1 Then GoTo Cont
            _tmp = _tmp.Replace(Chr(34), "") 'Remove both quotes
            ' "\SystemRoot\System32\drivers\x.sys" becomes "C:\Windows\System32\drivers\x.sys".
            ' The escaped pattern matches "\SystemRoot\" anywhere, case ignored.
            _tmp = Text.RegularExpressions.Regex.Replace(_tmp, "\\systemroot\\", IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.System)) & "\", Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' Only paths holding ".exe" are cut, so "C:\P\s.exe -k net" becomes "C:\P\s.exe",
            ' while a .sys path is tested whole.
            If _tmp.ToLower.Contains(".exe") Then _tmp = Split(_tmp, ".exe", , CompareMethod.Text)(0).Trim & ".exe"
            ' "\??\C:\x.sys" becomes "C:\x.sys". It has to happen before the "?" test below, which
            ' would otherwise reject it.
            _tmp = _tmp.Replace("\??\", "")
            ' Paths without a drive, such as "System32\drivers\x.sys", are not tested.
            If _tmp.Contains(":") = False Then GoTo Cont
            If _tmp.Contains("?") Then GoTo Cont
            If FileIO.FileSystem.FileExists(_tmp) = False Then
                _lvi = CLW.tlvReg.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(T)
                _lvi.SubItems.Add(regPath)
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "REG:" & regPath & "\" & T)
                _dTag.Add("type.lang", typeID)
                _lvi.Tag = _dTag
                _lvi.Checked = True
                _found = True
            End If
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

#End Region

    ' ===============================================================================================
    ' Scanning for files and/or folders
    ' ===============================================================================================

#Region " System Cleanup (sys) Scanning Functions "

    ''' <summary>
    ''' Adds one row per file in target and, unless subFolders is False, in every folder below it.
    ''' ext filters by an extension list such as ".log.etl.", and wildcardStr by "|"-separated Like
    ''' patterns on the file name; when both are given a file must pass both. Each row gets a BYNUM
    ''' size tag, adds to resSize and stores "FOF:" with the full path.
    ''' </summary>
    Private Sub AddFiles(ByVal target As String, ByVal typeID As String, Optional ByVal subFolders As Boolean = True, Optional ByVal ext As String = "", Optional ByVal wildcardStr As String = "")
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        ' Canceling is checked per folder, so a recursive walk stops at the next folder it enters.
        If CL_Declarer.clCanceled Then Exit Sub
        ' Missing folders are normal, since callers pass many candidate paths that exist only on
        ' some machines.
        If FileIO.FileSystem.DirectoryExists(target) = False Then Exit Sub
        CLW.lDescProg.Text = Nosa("scanning") & target & "..."
        Dim fInfo As New IO.DirectoryInfo(target)
        ' The target list comes from P_Services.GetResultList, not a fixed list, so this helper
        ' fills whichever list that returns.
        Dim resList As BRIROVO.UIControl.TListView = P_Services.GetResultList()
        ' The counter is reset in every folder, including each recursive call, so the DoEvents
        ' pacing counts files within one folder.
        _counter = 0
        For Each tmpFile As IO.FileInfo In fInfo.GetFiles()
            If ext.Length > 0 Then
                ' A file with no extension never passes an ext filter.
                If IO.Path.GetExtension(tmpFile.FullName).Length = 0 Then GoTo NextFile
                ' Matching is by substring with the closing dot, ignoring case: ".etl." is found
                ' in ".log.etl.".
                If ext.ToLower.Contains(IO.Path.GetExtension(tmpFile.FullName).ToLower & ".") = False Then
                    GoTo NextFile
                End If
            End If
            If wildcardStr.Length > 0 Then
                ' Empty pieces from leading or trailing "|" are ignored, so "|a|b|" and "a|b" act
                ' the same. A file passes when any piece matches. Both sides are lowercased, so
                ' "thumbcache_*.db" matches "ThumbCache_256.db".
                Dim wcList() As String = wildcardStr.Split(CChar("|"))
                For Each tmpStr As String In wcList
                    If tmpStr.Length > 0 Then If tmpFile.Name.ToLower Like tmpStr.ToLower Then GoTo Cont
                Next
                GoTo NextFile
            End If
' Files that pass the filters, or that face no filters, arrive here.
Cont:       If typeID Like "prv.wma.*" Then
                ' The image index shows the source: 0 for "prv.wma.*", 1, 2 and 3 for the three
                ' browser segments, and none for the rest.
                _lvi = resList.Items.Add(Nosa(typeID), 0)
            ElseIf typeID Like "prv.gc.*" Then
                _lvi = resList.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
            ElseIf typeID Like "prv.me.*" Then
                _lvi = resList.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
            ElseIf typeID Like "prv.mf.*" Then
                _lvi = resList.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
            Else
                _lvi = resList.Items.Add(Nosa(typeID))
            End If
            _lvi.SubItems.Add(tmpFile.FullName)
            ' The Tag "BYNUM" plus the byte count, e.g. "BYNUM2048", is what CleanResults adds to
            ' its byte total. IntelligentSize only formats the visible text.
            _lvi.SubItems.Add(IntelligentSize(tmpFile.Length)).Tag = "BYNUM" & tmpFile.Length.ToString
            cl_declarer.resSize += tmpFile.Length
            _dTag = New Dictionary(Of String, String)
            _dTag.Add("location", "FOF:" & tmpFile.FullName)
            If typeID Like "prv.*" Then
                ' The stored type drops the browser segment ("prv.gc.c" becomes "prv.c"), matching
                ' the rows the database helpers add. Other types are stored unchanged.
                _dTag.Add("type.lang", typeID.Replace("prv.gc.", "prv.").Replace("prv.me.", "prv.").Replace("prv.mf.", "prv."))
            Else
                _dTag.Add("type.lang", typeID)
            End If
            _lvi.Tag = _dTag
            _lvi.Checked = True
NextFile:   _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
        ' Subfolders are walked after all files of this folder, with the same filters.
        If subFolders Then
            For Each tmpFold As IO.DirectoryInfo In fInfo.GetDirectories()
                ' Recursive scanning per subfolder
                AddFiles(tmpFold.FullName, typeID, subFolders, ext, wildcardStr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds one row per direct subfolder of target, sized as a whole tree. The row goes to tlvSys
    ''' or tlvPrv depending on which radio button is checked. Cleaning a folder location deletes it
    ''' with all its contents.
    ''' </summary>
    Private Sub AddFolders(ByVal target As String, ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        If CL_Declarer.clCanceled Then Exit Sub
        If FileIO.FileSystem.DirectoryExists(target) = False Then Exit Sub
        CLW.lDescProg.Text = Nosa("scanning") & target & "..."
        Dim fInfo As New IO.DirectoryInfo(target), tmpFileObj As IWshRuntimeLibrary.Folder
        ' Select Case
        Dim resList As BRIROVO.UIControl.TListView
        ' Select Case True runs the first Case whose expression is True.
        Select Case True
            Case CLW.rbSys.Checked
                resList = CLW.tlvSys
            Case CLW.rbPrv.Checked
                resList = CLW.tlvPrv
        End Select
        _counter = 0
        For Each tmpFold As IO.DirectoryInfo In fInfo.GetDirectories()
            If typeID Like "prv.gc.*" Then
                _lvi = resList.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
            Else
                _lvi = resList.Items.Add(Nosa(typeID))
            End If
            _lvi.SubItems.Add(tmpFold.FullName)
            ' FileSystemObject's Folder.Size covers the files of every folder below, so one row
            ' carries the size of the whole tree.
            tmpFileObj = New IWshRuntimeLibrary.FileSystemObject().GetFolder(tmpFold.FullName)
            _lvi.SubItems.Add(IntelligentSize(CLng(tmpFileObj.Size))).Tag = "BYNUM" & tmpFileObj.Size.ToString
            cl_declarer.resSize += CLng(tmpFileObj.Size)
            _dTag = New Dictionary(Of String, String)
            _dTag.Add("location", "FOF:" & tmpFold.FullName)
            If typeID Like "prv.gc.*" Then
                _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
            Else
                _dTag.Add("type.lang", typeID)
            End If
            _lvi.Tag = _dTag
            _lvi.Checked = True
            _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Walks target and every folder below it for .lnk files and adds those that CheckShortcut
    ''' rejects to tlvSys. The rows are sized and located like AddFiles rows.
    ''' </summary>
    Private Sub AddInvalidShortcuts(ByVal typeID As String, ByVal target As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        If CL_Declarer.clCanceled Then Exit Sub
        If FileIO.FileSystem.DirectoryExists(target) = False Then Exit Sub
        CLW.lDescProg.Text = Nosa("scanning") & target & "..."
        Dim fInfo As New IO.DirectoryInfo(target)
        _counter = 0
        For Each tmpFile As IO.FileInfo In fInfo.GetFiles()
            If IO.Path.GetExtension(tmpFile.FullName).ToLower <> ".lnk" Then GoTo Cont
            Dim arg As String = tmpFile.FullName, tmpStr As String = ""
            ' A True result skips the file, so only rejected shortcuts are listed.
            If BRIROVO.Utility.TFile.CheckShortcut(arg, tmpStr) Then GoTo Cont
            _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
            _lvi.SubItems.Add(tmpFile.FullName)
            _lvi.SubItems.Add(IntelligentSize(tmpFile.Length)).Tag = "BYNUM" & tmpFile.Length.ToString
            cl_declarer.resSize += tmpFile.Length
            _dTag = New Dictionary(Of String, String)
            _dTag.Add("location", "FOF:" & tmpFile.FullName)
            _dTag.Add("type.lang", typeID)
            _lvi.Tag = _dTag
            _lvi.Checked = True
Cont:       _counter += 1
            If (_counter Mod 69) = 0 Then
                Application.DoEvents()
            End If
        Next
        For Each tmpFold As IO.DirectoryInfo In fInfo.GetDirectories()
            AddInvalidShortcuts(typeID, tmpFold.FullName)
        Next
    End Sub

    ''' <summary>
    ''' Runs the scans for one privacy typeID. The second segment names the area: gc, me and mf for
    ''' the three browsers, wma for system traces. An unknown ID does nothing, and a canceled scan
    ''' returns at once.
    ''' </summary>
    Public Sub ScanPrv(ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        If CL_Declarer.clCanceled Then Exit Sub

        ' Select Case
        Select Case typeID
            Case "prv.gc.cdf"
                AddCache("Chrome", typeID)

            Case "prv.gc.c"
                AddCookies("Chrome", typeID)

            Case "prv.gc.bh"
                AddBrowsingHistory("Chrome", typeID)

            Case "prv.gc.dh"
                AddDownloadHistory("Chrome", typeID)

            Case "prv.gc.afd"
                AddAutofill("Chrome", typeID)

            Case "prv.gc.sp"
                AddSavedPwds("Chrome", typeID)

            Case "prv.gc.s"
                AddSession("Chrome", typeID)

            ' The "compact_db" row has location "NOL:GC". When cleaning, CleanResults first asks
            ' to close the browser and then compacts every SQLite file in its profile folder.
            Case "prv.gc.cd"
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.gcDataPath) = True Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".gc.", ".")), 1)
                    _lvi.SubItems.Add(Nosa("compact_db"))
                    _lvi.SubItems.Add(Nosa("na"))
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "NOL:GC")
                    _dTag.Add("type.lang", typeID.Replace(".gc.", "."))
                    _dTag.Add("res.lang", "compact_db")
                    _dTag.Add("size.lang", "na")
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                End If

            Case "prv.mf.cdf"
                ' Each folder under Profiles gets its four cache folders added, then shader-cache
                ' from mfDataPath.
                Dim foldInfo As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Mozilla\Firefox\Profiles")
                Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
                ' Delete firefox non important folder 
                For Each fold As IO.DirectoryInfo In foldList
                    AddFiles(fold.FullName & "\cache2", typeID)
                    AddFiles(fold.FullName & "\jumpListCache", typeID)
                    AddFiles(fold.FullName & "\startupCache", typeID)
                    AddFiles(fold.FullName & "\thumbnails", typeID)
                Next
                AddFiles(CL_Declarer.mfDataPath & "\shader-cache", typeID)

            Case "prv.mf.sp"
                ' The surrounding "|" give empty pieces, which are ignored. Only these three exact
                ' file names in the top folder are listed.
                AddFiles(CL_Declarer.mfDataPath, typeID, False, "", "|logins.json|logins-backup.json|key4.db|")

            Case "prv.mf.s"
                AddFiles(CL_Declarer.mfDataPath, typeID, False, "", "sessionCheckpoints.json")
                AddFiles(CL_Declarer.mfDataPath & "\sessionstore-backups", typeID)

            Case "prv.mf.bh"
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.mfDataPath) = True Then
                    ' Only the profile folder is checked for existence, not places.sqlite itself.
                    _ss.DbFile = CL_Declarer.mfDataPath & "\places.sqlite"
                    _ss.Connect()
                    ' One row per place, keyed by moz_places.id.
                    Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT id, url, title FROM moz_places")
                    _counter = 0
                    For Each tmpRow As DataRow In tmpDt.Rows
                        _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
                        _lvi.SubItems.Add(tmpRow.Item("url") & ":" & tmpRow.Item("title"))
                        _lvi.SubItems.Add(Nosa("na"))
                        _lvi.Checked = True
                        _dTag = New Dictionary(Of String, String)
                        _dTag.Add("location", "DBR:MF|places.sqlite|moz_places|id^:*" & tmpRow.Item("id"))
                        _dTag.Add("type.lang", typeID.Replace(".mf.", "."))
                        _dTag.Add("size.lang", "na")
                        _lvi.Tag = _dTag
                        _counter += 1
                        If (_counter Mod 69) = 0 Then
                            Application.DoEvents()
                        End If
                    Next
                    _ss.Disconnect()
                End If

            Case "prv.mf.cd"
                ' Compact sqlite db files
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.mfDataPath) = True Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
                    _lvi.SubItems.Add(Nosa("compact_db"))
                    _lvi.SubItems.Add(Nosa("na"))
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "NOL:MF")
                    _dTag.Add("type.lang", typeID.Replace(".mf.", "."))
                    _dTag.Add("res.lang", "compact_db")
                    _dTag.Add("size.lang", "na")
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                End If

            Case "prv.mf.dh"
                ' Delete all download history list
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.mfDataPath) = True Then
                    _ss.DbFile = CL_Declarer.mfDataPath & "\places.sqlite"
                    _ss.Connect()
                    ' Each visit is joined to its place for the url. The id kept is the visit id,
                    ' so cleaning deletes the visit row and keeps the place. ORDER BY 2 sorts by
                    ' url.
                    Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT a.id, b.url FROM moz_historyvisits AS a, moz_places AS b WHERE a.place_id = b.id AND a.visit_type = 7 ORDER BY 2")
                    _counter = 0
                    For Each tmpRow As DataRow In tmpDt.Rows
                        _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
                        _lvi.SubItems.Add(tmpRow.Item("url"))
                        _lvi.SubItems.Add(Nosa("na"))
                        _lvi.Checked = True
                        _dTag = New Dictionary(Of String, String)
                        _dTag.Add("location", "DBR:MF|places.sqlite|moz_historyvisits|id^:*" & tmpRow.Item("id"))
                        _dTag.Add("type.lang", typeID.Replace(".mf.", "."))
                        _dTag.Add("size.lang", "na")
                        _lvi.Tag = _dTag
                        _counter += 1
                        If (_counter Mod 69) = 0 Then
                            Application.DoEvents()
                        End If
                    Next
                    _ss.Disconnect()
                End If

            Case "prv.mf.c"
                ' Delete all cookies site
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.mfDataPath) = True Then
                    _ss.DbFile = CL_Declarer.mfDataPath & "\cookies.sqlite"
                    _ss.Connect()
                    ' One row per host, as with host_key for the other browsers, so one delete
                    ' removes all cookies of a host.
                    Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT DISTINCT host FROM moz_cookies")
                    _counter = 0
                    For Each tmpRow As DataRow In tmpDt.Rows
                        _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
                        _lvi.SubItems.Add(tmpRow.Item("host"))
                        _lvi.SubItems.Add(Nosa("na"))
                        _lvi.Checked = True
                        _dTag = New Dictionary(Of String, String)
                        _dTag.Add("location", "DBR:MF|cookies.sqlite|moz_cookies|host^:*" & tmpRow.Item("host"))
                        _dTag.Add("type.lang", typeID.Replace(".mf.", "."))
                        _dTag.Add("size.lang", "na")
                        _lvi.Tag = _dTag
                        _counter += 1
                        If (_counter Mod 69) = 0 Then
                            Application.DoEvents()
                        End If
                    Next
                    _ss.Disconnect()
                End If

            Case "prv.mf.afd"
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.mfDataPath) = True Then
                    _ss.DbFile = CL_Declarer.mfDataPath & "\formhistory.sqlite"
                    _ss.Connect()
                    ' One row per saved form entry, shown as field:value and keyed by id.
                    Dim tmpDt As DataTable = _ss.RetrieveSet("SELECT id, fieldname, value FROM moz_formhistory")
                    _counter = 0
                    For Each tmpRow As DataRow In tmpDt.Rows
                        _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".mf.", ".")), 3)
                        _lvi.SubItems.Add(tmpRow.Item("fieldname") & ":" & tmpRow.Item("value"))
                        _lvi.SubItems.Add(Nosa("na"))
                        _lvi.Checked = True
                        _dTag = New Dictionary(Of String, String)
                        _dTag.Add("location", "DBR:MF|formhistory.sqlite|moz_formhistory|id^:*" & tmpRow.Item("id"))
                        _dTag.Add("type.lang", typeID.Replace(".mf.", "."))
                        _dTag.Add("size.lang", "na")
                        _lvi.Tag = _dTag
                        _counter += 1
                        If (_counter Mod 69) = 0 Then
                            Application.DoEvents()
                        End If
                    Next
                    _ss.Disconnect()
                End If

            Case "prv.me.cdf"
                ' Delete all files in internet folder
                AddFiles(CL_Declarer.meOldDataPath & "\AC\MicrosoftEdge\Cache", typeID)
                AddFiles(CL_Declarer.meOldDataPath & "\AC\Microsoft\CryptnetUrlCache", typeID)
                ' Delete all connection cache
                Dim foldInfo As New IO.DirectoryInfo(CL_Declarer.meOldDataPath & "\AC")
                Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
                For Each fold As IO.DirectoryInfo In foldList
                    ' Only AC subfolders whose names begin with "#!" are searched.
                    If fold.Name.Substring(0, 2) = "#!" Then
                        AddFiles(fold.FullName & "\MicrosoftEdge\Cache", typeID)
                        AddFiles(fold.FullName & "\MicrosoftEdge\User\Default\Appcache", typeID)
                    End If
                Next
                ' AddCache adds the newer profile's cache folders under the same typeID.
                AddCache("Edge", typeID)

            Case "prv.me.c"
                ' Delete all cookies site
                Dim foldInfo As New IO.DirectoryInfo(CL_Declarer.meOldDataPath & "\AC")
                Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
                For Each fold As IO.DirectoryInfo In foldList
                    If fold.Name.Substring(0, 2) = "#!" Then
                        ' The ".xml." filter keeps only .xml files of DOMStore, in every folder
                        ' below.
                        AddFiles(fold.FullName & "\MicrosoftEdge\User\Default\DOMStore", typeID, True, ".xml.")
                    End If
                Next
                AddCookies("Edge", typeID)

            Case "prv.me.bh"
                ' Delete all browsing history folder
                AddFiles(CL_Declarer.meOldDataPath & "\AC\MicrosoftEdge\History", typeID)
                Dim foldInfo As New IO.DirectoryInfo(CL_Declarer.meOldDataPath & "\AC")
                Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
                For Each fold As IO.DirectoryInfo In foldList
                    If fold.Name.Substring(0, 2) = "#!" Then
                        AddFiles(fold.FullName & "\MicrosoftEdge\History", typeID)
                    End If
                Next
                AddBrowsingHistory("Edge", typeID)

            Case "prv.me.dh"
                AddFiles(CL_Declarer.meOldDataPath & "\AC\MicrosoftEdge\User\Default\DownloadHistory", typeID)
                AddDownloadHistory("Edge", typeID)

            Case "prv.me.s"
                AddFiles(CL_Declarer.meOldDataPath & "\AC\MicrosoftEdge\User\Default\Recovery\Active", typeID)
                AddSession("Edge", typeID)

            Case "prv.me.sp"
                Dim tmpStdOut As String = String.Empty, tmpStdErr As String = String.Empty
                ' vaultcmd prints the stored web credentials as text. The output is split at each
                ' "Saved By:", and every piece holding "Resource:" yields one row.
                BRIROVO.Utility.TProcess.GetExternalOutput("vaultcmd", "/listcreds:" & Chr(34) & "Web Credentials" & Chr(34), tmpStdOut, tmpStdErr)
                If tmpStdOut.Length > 0 Then
                    Dim tmpArr() As String = Split(tmpStdOut, "Saved By:", , CompareMethod.Text)
                    Dim tmpRes As String = String.Empty, tmpUser As String = String.Empty
                    _counter = 0
                    For Each tmpStr As String In tmpArr
                        If tmpStr.Contains("Resource:") Then
                            tmpRes = Split(tmpStr, "Resource:", , CompareMethod.Text)(1)
                            tmpRes = Split(tmpRes, vbCrLf, , CompareMethod.Text)(0).Trim
                            tmpUser = Split(tmpStr, "Identity:", , CompareMethod.Text)(1)
                            tmpUser = Split(tmpUser, vbCrLf, , CompareMethod.Text)(0).Trim
                            _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                            _lvi.SubItems.Add(tmpRes & " " & Nosa("user") & ": " & tmpUser)
                            _lvi.SubItems.Add(Nosa("na"))
                            _dTag = New Dictionary(Of String, String)
                            ' CleanResults splits this on "^:*" and passes resource and identity
                            ' back to vaultcmd /deletecreds.
                            _dTag.Add("location", "NOL:" & tmpRes & "^:*" & tmpUser)
                            _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                            _dTag.Add("size.lang", "na")
                            _lvi.Tag = _dTag
                            _lvi.Checked = True
                        End If
                        _counter += 1
                        If (_counter Mod 69) = 0 Then
                            Application.DoEvents()
                        End If
                    Next
                End If
                ' The profile's Login Data rows follow under the same type.
                AddSavedPwds("Edge", typeID)

            Case "prv.me.afd"
                ' Delete all autofill data
                AddAutofill("Edge", typeID)

            Case "prv.me.cd"
                ' Compact database
                If FileIO.FileSystem.DirectoryExists(CL_Declarer.meDataPath) = True Then
                    _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID.Replace(".me.", ".")), 2)
                    _lvi.SubItems.Add(Nosa("compact_db"))
                    _lvi.SubItems.Add(Nosa("na"))
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "NOL:ME")
                    _dTag.Add("type.lang", typeID.Replace(".me.", "."))
                    _dTag.Add("res.lang", "compact_db")
                    _dTag.Add("size.lang", "na")
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                End If

            Case "prv.wma.rd"
                ' ".lnk." keeps only shortcuts in Recent. Next comes one row for all RecentDocs
                ' values and then one row per RecentDocs subkey.
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent), typeID, True, ".lnk.")
                _lvi = CLW.tlvPrv.Items.Add(Nosa(typeID), 0)
                _lvi.SubItems.Add("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs\*")
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                ' "^:**" is "^:*" followed by "*", which CleanResults reads as every value of the
                ' key.
                _dTag.Add("location", "REG:HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs^:**")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True
                AddSubKeys("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\RecentDocs", typeID)

            Case "prv.wma.rhsm"
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\RunMRU", typeID)

            Case "prv.wma.sh"
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\WordWheelQuery", typeID)
                AddSubKeys("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\WordWheelQuery", typeID)
                Dim foldInfo As New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Packages")
                Dim foldList() As IO.DirectoryInfo = foldInfo.GetDirectories()
                For Each fold As IO.DirectoryInfo In foldList
                    ' Lowercasing both sides makes the Like match ignore case. Exit Sub after the
                    ' first matching package only ends this case, since nothing follows the
                    ' Select.
                    If fold.Name.ToLower Like "Microsoft.Windows.Cortana_*".ToLower Then
                        ' Only .txt files whose names match AppCache* directly in
                        ' DeviceSearchCache are listed.
                        AddFiles(fold.FullName & "\LocalState\DeviceSearchCache", typeID, False, ".txt.", "AppCache*")
                        Exit Sub
                    End If
                Next

            Case "prv.wma.suf"
                ' Win10 16299 and above not found.
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\UserAssist")
                ' Returning here only ends this case, since no code follows the Select.
                If _rk Is Nothing Then Exit Sub
                Dim regThings() As String = _rk.GetSubKeyNames
                _rk.Close()
                For Each tmpStr As String In regThings
                    ' The Count values of each UserAssist subkey are listed one value per row.
                    AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\UserAssist\" & tmpStr & "\Count", typeID)
                Next

            Case "prv.wma.osh"
                AddSubKeys("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\ComDlg32\OpenSavePidlMRU", typeID)

            Case "prv.wma.oem"
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\ComDlg32\LastVisitedPidlMRU", typeID)
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\ComDlg32\LastVisitedPidlMRULegacy", typeID)

            Case "prv.wma.mch"
                AddRegValues("HKCU\Software\Microsoft\Microsoft Management Console\Recent File List", typeID)

            Case "prv.wma.p"
                ' The exact file name is a pattern without wildcards, so only files of that name
                ' anywhere below AutomaticDestinations are listed.
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent) & "\AutomaticDestinations", typeID, True, "", "12dc1ea8e34b5a6.automaticDestinations-ms")
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Applets\Paint\Recent File List", typeID)

            Case "prv.wma.wp"
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Applets\Wordpad\Recent File List", typeID)

            Case "prv.wma.re"
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", typeID)
                AddRegValues("HKCU\Software\Microsoft\Windows\CurrentVersion\Applets\Regedit\Favorites", typeID)

            Case "prv.wma.rdt"
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Microsoft\Terminal Server Client\Cache", typeID)

            Case "prv.wma.wd"
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows Defender\Scans\History\Results", typeID)
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows Defender\Support", typeID)
                ' Only mpcache-* files directly in the Scans folder are listed.
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows Defender\Scans", typeID, False, "", "mpcache-*")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows Defender\Definition Updates\Backup", typeID)
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows Defender\Scans\History\CacheManager", typeID)

            Case "prv.wma.n"
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.Recent) & "\AutomaticDestinations", typeID, True, "", "9b9cdc69c1c24e2b.automaticDestinations-ms")

            Case "prv.wma.mc"
                AddRegValues("HKCU\Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache", typeID)

            Case "prv.wma.o"
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Office\Recent", typeID)
                ' ".tmp." with subFolders False lists only .tmp files directly in the Office
                ' folder.
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Office", typeID, False, ".tmp.")
                _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office")
                If _rk Is Nothing Then Exit Sub
                Dim regThings() As String = _rk.GetSubKeyNames
                _rk.Close()
                Dim regSubThings() As String
                For Each tmpStr As String In regThings
                    ' Every subkey of Software\Microsoft\Office and then every subkey under it is
                    ' tried for File MRU and Place MRU. Paths that do not exist add nothing.
                    _rk = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Office\" & tmpStr)
                    If _rk Is Nothing Then
                        Continue For
                    Else
                        regSubThings = _rk.GetSubKeyNames
                        _rk.Close()
                        For Each tmpStr2 As String In regSubThings
                            ' "Max Display" is excluded, so that value is not offered for deletion
                            ' with the list entries.
                            AddRegValues("HKCU\Software\Microsoft\Office\" & tmpStr & "\" & tmpStr2 & "\File MRU", typeID, , "Max Display")
                            AddRegValues("HKCU\Software\Microsoft\Office\" & tmpStr & "\" & tmpStr2 & "\Place MRU", typeID, , "Max Display")
                        Next
                    End If
                Next
                ' Clear Font Cache
                AddRegValues("HKCU\Software\Microsoft\Office\Common", typeID, "FontBmpCache")

            Case "prv.wma.m"
                ' ".dat.idx." keeps .dat and .idx files in the whole MapData tree.
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\MapData", typeID, True, ".dat.idx.")

        End Select
    End Sub

    ''' <summary>
    ''' Runs the scans for one system typeID. Several IDs add a single action row with no file
    ''' behind it, and CleanResults performs the action by type. An unknown ID does nothing, and a
    ''' canceled scan returns at once.
    ''' </summary>
    Public Sub ScanSys(ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        If CL_Declarer.clCanceled Then Exit Sub

        ' Select Case
        Select Case typeID
            Case "sys.stf"
                ' The machine-level TEMP variable is read here, while "sys.utf" below reads the
                ' TEMP of the running process.
                AddFiles(Environment.GetEnvironmentVariable("TEMP", EnvironmentVariableTarget.Machine), typeID)

            Case "sys.utf"
                AddFiles(Environment.GetEnvironmentVariable("TEMP"), typeID)

            Case "sys.wlf"
                ' SystemRoot itself is scanned without subfolders, and the listed folders below it
                ' with them. ".txt.log.etl." adds .txt to the .log and .etl files in a few places.
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot"), typeID, False, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\logs", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\INF", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\Debug", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\Panther", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\Performance", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\SoftwareDistribution", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\Microsoft.NET", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\ServiceProfiles", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\appcompat\Programs\Install", typeID, True, ".txt.log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\SysWOW64\config\systemprofile\AppData\Local\Microsoft", typeID, True, ".log.etl.")
                AddFiles(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Microsoft", typeID, True, ".log.etl.")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\CatRoot", typeID, True, ".txt.log.etl.")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\catroot2", typeID, True, ".txt.log.etl.")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\LogFiles", typeID, True, ".log.etl.")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\config\systemprofile\AppData\Local\Microsoft", typeID, True, ".log.etl.")
                AddFiles(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\Power Efficiency Diagnostics", typeID, True, ".xml.")

            Case "sys.is"
                ' Start menus and desktops are taken for both all users and the current user, plus
                ' Quick Launch and Office Recent.
                AddInvalidShortcuts(typeID, BRIROVO.Utility.TFile.GetSpecialFolder(BRIROVO.Utility.TFile.SpecialFolder.CommonStartMenu))
                AddInvalidShortcuts(typeID, Environment.GetFolderPath(Environment.SpecialFolder.StartMenu))
                AddInvalidShortcuts(typeID, Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
                AddInvalidShortcuts(typeID, BRIROVO.Utility.TFile.GetSpecialFolder(BRIROVO.Utility.TFile.SpecialFolder.CommonDesktop))
                AddInvalidShortcuts(typeID, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Internet Explorer\Quick Launch")
                AddInvalidShortcuts(typeID, Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Office\Recent")

            Case "sys.rb"
                CLW.lDescProg.Text = Nosa("scanning") & Nosa(typeID) & "..."
                ' The items of the shell namespace held in recycleBin are listed. The shown path
                ' joins details columns 1 and 0 of each item, while the location uses the item's
                ' Path, which is what gets deleted.
                Dim shell As Object = CreateObject("Shell.Application")
                Dim recycleBin As Object = shell.Namespace(10)
                _counter = 0
                Dim tmpFileObj As IWshRuntimeLibrary.Folder
                For Each deleted As Object In recycleBin.Items
                    _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                    _lvi.SubItems.Add(System.IO.Path.GetFullPath(recycleBin.GetDetailsOf(deleted, 1) & "\" & recycleBin.GetDetailsOf(deleted, 0)))
                    ' A folder item is sized as a whole tree through FileSystemObject, and a file
                    ' item uses its own Size.
                    If FileIO.FileSystem.DirectoryExists(deleted.Path) Then
                        tmpFileObj = New IWshRuntimeLibrary.FileSystemObject().GetFolder(deleted.Path)
                        _lvi.SubItems.Add(IntelligentSize(CLng(tmpFileObj.Size))).Tag = "BYNUM" & tmpFileObj.Size.ToString
                        cl_declarer.resSize += CLng(tmpFileObj.Size)
                    Else
                        _lvi.SubItems.Add(IntelligentSize(CLng(deleted.Size))).Tag = "BYNUM" & deleted.Size.ToString
                        cl_declarer.resSize += CLng(deleted.Size)
                    End If
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "FOF:" & deleted.Path)
                    _dTag.Add("type.lang", typeID)
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                    _counter += 1
                    If (_counter Mod 69) = 0 Then
                        Application.DoEvents()
                    End If
                Next
                ' Dropping the references releases the COM objects before the next case.
                recycleBin = Nothing
                shell = Nothing

            Case "sys.mdf"
                AddFiles(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\CrashDumps", typeID)

            Case "sys.wer"
                AddFolders(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\Microsoft\Windows\WER\ReportArchive", typeID)

            Case "sys.df"
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\Downloaded Program Files", typeID)

            Case "sys.wel"
                ScanEventLogs(typeID)

            Case "sys.cff"
                ' Every ready drive that is neither CD-ROM nor network has its root folders named
                ' found.* checked. Only files directly in those folders are examined.
                For Each tmpDrive As IO.DriveInfo In IO.DriveInfo.GetDrives
                    If tmpDrive.IsReady AndAlso tmpDrive.DriveType <> IO.DriveType.CDRom AndAlso tmpDrive.DriveType <> IO.DriveType.Network Then
                        Dim tmpInfo As New IO.DirectoryInfo(tmpDrive.Name)
                        For Each fold As IO.DirectoryInfo In tmpInfo.GetDirectories
                            If fold.Name.ToLower Like "found.*" Then
                                AddFiles(fold.FullName, typeID, False, ".chk.")
                                ' In Like, "?" matches exactly one character, so "file????._dd"
                                ' needs four characters between "file" and "._dd".
                                AddFiles(fold.FullName, typeID, False, "", "|chklist.m*|file????._dd|")
                            End If
                        Next
                    End If
                Next

            Case "sys.tcf"
                AddFiles(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Microsoft\Windows\Explorer", typeID, False, "", "|thumbcache_*.db|")

            Case "sys.icf"
                ' IconCache.db is added by hand as one row, and then the iconcache_*.db files in
                ' Explorer follow through AddFiles.
                _tmp = Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\IconCache.db"
                If FileIO.FileSystem.FileExists(_tmp) = True Then
                    _tmpNum = CType(New IO.FileInfo(_tmp).Length, Long)
                    _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                    _lvi.SubItems.Add(_tmp)
                    _lvi.SubItems.Add(IntelligentSize(_tmpNum)).Tag = "BYNUM" & _tmpNum.ToString
                    resSize += _tmpNum
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "FOF:" & _tmp)
                    _dTag.Add("type.lang", typeID)
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
                End If
                AddFiles(Environment.GetEnvironmentVariable("LOCALAPPDATA") & "\Microsoft\Windows\Explorer", typeID, False, "", "|iconcache_*.db|")

            Case "sys.dc"
                ' An action row with location "NOL:". CleanResults recognizes it by its type and
                ' runs ipconfig /flushdns.
                _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(Nosa("sys.dc.desc"))
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "NOL:")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("res.lang", "sys.dc.desc")
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True

            Case "sys.c"
                ' An action row with location "NOL:". CleanResults recognizes it by its type and
                ' clears the clipboard.
                _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(Nosa("sys.c.desc"))
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                _dTag.Add("location", "NOL:")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("res.lang", "sys.c.desc")
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True

            Case "sys.wu"
                AddFiles(Environment.GetEnvironmentVariable("SystemRoot") & "\SoftwareDistribution\Download", typeID)

            Case "sys.opd"
                ' Files directly in Prefetch are read, without subfolders.
                _tmp = Environment.GetEnvironmentVariable("SystemRoot") & "\Prefetch"
                CLW.lDescProg.Text = Nosa("scanning") & _tmp & "..."
                Dim pFetch As New IO.DirectoryInfo(_tmp)
                _counter = 0
                For Each tmpFile As IO.FileInfo In pFetch.GetFiles()
                    If IO.Path.GetExtension(tmpFile.FullName).ToLower <> ".pf" Then GoTo Cont
                    ' Only .pf files not accessed in the last 30 days are listed. A file last
                    ' accessed 10 days ago is kept, and one accessed 40 days ago is listed.
                    If tmpFile.LastAccessTime > Now.AddDays(-30) Then GoTo Cont
                    _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                    _lvi.SubItems.Add(tmpFile.FullName)
                    _lvi.SubItems.Add(IntelligentSize(tmpFile.Length)).Tag = "BYNUM" & tmpFile.Length.ToString
                    cl_declarer.resSize += tmpFile.Length
                    _dTag = New Dictionary(Of String, String)
                    _dTag.Add("location", "FOF:" & tmpFile.FullName)
                    _dTag.Add("type.lang", typeID)
                    _lvi.Tag = _dTag
                    _lvi.Checked = True
Cont:               _counter += 1
                    If (_counter Mod 69) = 0 Then
                        Application.DoEvents()
                    End If
                Next

            Case "sys.moc"
                _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(Nosa("clean_moc"))
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                ' No "^:*", so cleaning deletes the whole MenuOrder key.
                _dTag.Add("location", "REG:HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\MenuOrder")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("res.lang", "clean_moc")
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True

            Case "sys.tnc"
                _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(Nosa("clean_tnc"))
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                ' After "^:*" come two value names joined by "$VN$". CleanResults splits them and
                ' deletes IconStreams and PastIconsStream and keeps the key.
                _dTag.Add("location", "REG:HKCU\Software\Classes\Local Settings\Software\Microsoft\Windows\CurrentVersion\TrayNotify^:*IconStreams$VN$PastIconsStream")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("res.lang", "clean_tnc")
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True

            Case "sys.wslc"
                _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
                _lvi.SubItems.Add(Nosa("clean_wslc"))
                _lvi.SubItems.Add(Nosa("na"))
                _dTag = New Dictionary(Of String, String)
                ' No "^:*", so cleaning deletes the whole StreamMRU key.
                _dTag.Add("location", "REG:HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\StreamMRU")
                _dTag.Add("type.lang", typeID)
                _dTag.Add("res.lang", "clean_wslc")
                _dTag.Add("size.lang", "na")
                _lvi.Tag = _dTag
                _lvi.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Lists the event logs that hold records, one row each. It stands apart from ScanSys because
    ''' Mono lacks EventLogSession, and a method that names it fails as a whole there.
    ''' </summary>
    Private Sub ScanEventLogs(ByVal typeID As String)
        ' Runs in its own method so that scanning the other types never touches the event log
        ' classes.
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        CLW.lDescProg.Text = Nosa("scanning") & Nosa(typeID) & "..."
        Dim tmpElog As New Diagnostics.Eventing.Reader.EventLogSession
        Dim tmpEinfo As Diagnostics.Eventing.Reader.EventLogInformation
        For Each tmpName As String In tmpElog.GetLogNames
            tmpEinfo = tmpElog.GetLogInformation(tmpName, Diagnostics.Eventing.Reader.PathType.LogName)
            ' RecordCount is a nullable count. Logs that cannot report it are skipped, as are logs
            ' with no records.
            If tmpEinfo.RecordCount Is Nothing Then Continue For
            If tmpEinfo.RecordCount < 1 Then Continue For
            _lvi = CLW.tlvSys.Items.Add(Nosa(typeID))
            ' "#,0" groups thousands, so 1234 records show as "1,234".
            _lvi.SubItems.Add(tmpName & " (" & Format(tmpEinfo.RecordCount, "#,0") & " " & Nosa("items1") & ")")
            _lvi.SubItems.Add(IntelligentSize(CLng(tmpEinfo.FileSize))).Tag = "BYNUM" & tmpEinfo.FileSize
            resSize += tmpEinfo.FileSize
            _dTag = New Dictionary(Of String, String)
            ' The "CMD:" prefix routes the row to ClearEventLog during cleaning, and the log is
            ' chosen by the "logName" entry.
            _dTag.Add("location", "CMD:eventvwr.msc")
            _dTag.Add("type.lang", typeID)
            _dTag.Add("logName", tmpName)
            _lvi.Tag = _dTag
            _lvi.Checked = True
            ' DoEvents runs after every log, since there are far fewer logs than files.
            Application.DoEvents()
        Next
        tmpElog.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the registry scans for one reg typeID, trying every known location of that kind. A case
    ''' that finds nothing adds one RegDoNothing row, so each category shows a result. A canceled
    ''' scan returns at once.
    ''' </summary>
    Public Sub ScanReg(ByVal typeID As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        If CL_Declarer.clCanceled Then Exit Sub

        ' Select Case
        Select Case typeID
            ' These types have no scan of their own and always yield the placeholder row.
            Case "reg.as",
                "reg.ri",
                "reg.arpci",
                "reg.ddi",
                "reg.fai",
                "reg.icmi",
                "reg.mhi",
                "reg.sai",
                "reg.smoi",
                "reg.vdi",
                "reg.sei"
                RegDoNothing(typeID)

            Case "reg.aci"
                ' _found is cleared before a group of scans and read after all of them, so the
                ' placeholder is added only when none of the paths reported anything.
                _found = False
                ScanACI(typeID, "HKCR\CLSID")
                ScanACI(typeID, "HKCR\WOW6432Node\CLSID")
                ScanACI(typeID, "HKLM\Software\Classes\CLSID")
                ScanACI(typeID, "HKLM\Software\WOW6432Node\Classes\CLSID")
                ScanACI(typeID, "HKLM\Software\Classes\WOW6432Node\CLSID")
                ScanACI(typeID, "HKCU\Software\Classes\CLSID")
                ScanACI(typeID, "HKCU\Software\WOW6432Node\Classes\CLSID")
                ScanACI(typeID, "HKCU\Software\Classes\WOW6432Node\CLSID")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.api"
                _found = False
                ScanAPI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\App Paths")
                ScanAPI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\App Paths")
                ' These AppCompatFlags keys hold file paths as value names, so they use
                ' ScanMSDAPIMCI. "reg.api" is not "reg.mci", so the whole name is tested.
                ScanMSDAPIMCI(typeID, "HKCU\Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Layers")
                ScanMSDAPIMCI(typeID, "HKCU\Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Store")
                ScanMSDAPIMCI(typeID, "HKCU\Software\Microsoft\Windows NT\CurrentVersion\AppCompatFlags\Compatibility Assistant\Persisted")
                If _found = False Then RegDoNothing(typeID)
                ' reg.aso, reg.asi, reg.asp and reg.aspi items is invalid since Windows Vista
                ' reg.aso has no application in Windows Vista or newer

            Case "reg.asi"
                _found = False
                ScanASI(typeID, "HKCR\Applications")
                ScanASI(typeID, "HKLM\Software\Classes\Applications")
                ScanASI(typeID, "HKCU\Software\Classes\Applications")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.fi"
                ' Delete fonts related registry
                ' reg.ici and reg.iica items is invalid since Windows Vista
                _found = False
                ' The same helper serves "reg.rsi" below; typeID decides how each value's data
                ' becomes a file path.
                ScanFIRSI(typeID, "HKLM\Software\Microsoft\Windows NT\CurrentVersion\Fonts")
                ScanFIRSI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Fonts")
                ScanFIRSI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows NT\CurrentVersion\Fonts")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.hfi"
                _found = False
                ScanHFI(typeID, "HKLM\Software\Microsoft\Windows\Help")
                ScanHFI(typeID, "HKLM\Software\Microsoft\Windows\Html Help")
                ScanHFI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\Help")
                ScanHFI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\Html Help")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.ifs"
                _found = False
                ScanIFS(typeID, "HKLM\System\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\FirewallRules")
                ScanIFS(typeID, "HKLM\System\CurrentControlSet\Services\SharedAccess\Defaults\FirewallPolicy\FirewallRules")
                ScanIFS(typeID, "HKLM\System\CurrentControlSet\Services\SharedAccess\Parameters\FirewallPolicy\RestrictedServices\AppIso\FirewallRules")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.msd"
                _found = False
                ' SharedDLLs value names are file paths and are tested whole.
                ScanMSDAPIMCI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\SharedDLLs")
                ScanMSDAPIMCI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\SharedDLLs")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.mci"
                _found = False
                ScanMSDAPIMCI(typeID, "HKCU\Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.os"
                _found = False
                ' Each scan covers only the direct subkeys of its path, so only top-level empty
                ' keys under Software are found.
                ScanOS(typeID, "HKLM\Software")
                ScanOS(typeID, "HKLM\Software\WOW6432Node")
                ScanOS(typeID, "HKCU\Software")
                ScanOS(typeID, "HKCU\Software\WOW6432Node")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.ris"
                _found = False
                ScanRI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\Installer\Folders")
                ScanRI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\Installer\UserData")
                If _found = False Then RegDoNothing(typeID)
                ' reg.rii invalid no app to scan

            Case "reg.rsi"
                _found = False
                ' RunOnceEx invalid in Windows 10 Anniversary Update build 1607 (14393) and above
                ScanFIRSI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\Run")
                ScanFIRSI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\RunOnce")
                ScanFIRSI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Run")
                ScanFIRSI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\RunOnce")
                ScanFIRSI(typeID, "HKCU\Software\Microsoft\Windows\CurrentVersion\Run")
                ScanFIRSI(typeID, "HKCU\Software\Microsoft\Windows\CurrentVersion\RunOnce")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.tli"
                _found = False
                ScanTLI(typeID, "HKCR\Interface")
                ScanTLI(typeID, "HKCR\WOW6432Node\Interface")
                ScanTLI(typeID, "HKLM\Software\Classes\Interface")
                ScanTLI(typeID, "HKLM\Software\WOW6432Node\Classes\Interface")
                ScanTLI(typeID, "HKCU\Software\Classes\Interface")
                ScanTLI(typeID, "HKCU\Software\WOW6432Node\Classes\Interface")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.ui"
                _found = False
                ScanUI(typeID, "HKLM\Software\Microsoft\Windows\CurrentVersion\Uninstall")
                ScanUI(typeID, "HKLM\Software\WOW6432Node\Microsoft\Windows\CurrentVersion\Uninstall")
                ScanUI(typeID, "HKCU\Software\Microsoft\Windows\CurrentVersion\Uninstall")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.ufe"
                _found = False
                ' "HKCR" without a backslash selects the ClassesRoot branch in ScanUFE.
                ScanUFE(typeID, "HKCR")
                ScanUFE(typeID, "HKCU\Software\Microsoft\Windows\CurrentVersion\Explorer\FileExts")
                If _found = False Then RegDoNothing(typeID)

            Case "reg.wsi"
                _found = False
                ScanWSI(typeID, "HKLM\System\CurrentControlSet\Services")
                If _found = False Then RegDoNothing(typeID)

        End Select
    End Sub

#End Region

    ' ===============================================================================================
    ' All cleaning related FUNCTIONS Declaration
    ' ===============================================================================================

#Region " Common CL Functions "

    ''' <summary>
    ''' Enables or disables the frame panels and every cleaner control together. When disabling with
    ''' type "S" the Scan button stays enabled, and with "C" it is disabled too. Enabling turns
    ''' everything back on whatever the type.
    ''' </summary>
    Public Sub CLSetEnabled(ByVal enabled As Boolean, ByVal type As String)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        P_Frame.pBottom.Enabled = enabled
        P_Frame.pModule.Enabled = enabled
        With CLW
            .tvReg.Enabled = enabled
            .ttvPrv.Enabled = enabled
            .tvSys.Enabled = enabled
            .rbReg.Enabled = enabled
            .rbSys.Enabled = enabled
            .rbPrv.Enabled = enabled
            .bClean.Enabled = enabled
            .bRegRestore.Enabled = enabled
            .llOpenLoc.Enabled = enabled
            .llPro.Enabled = enabled
            .llRecom.Enabled = enabled
            .llAll.Enabled = enabled
            .llNone.Enabled = enabled
            .llExport.Enabled = enabled
            .bScan.Enabled = enabled
            .tlvReg.Enabled = enabled
            .tlvSys.Enabled = enabled
            .tlvPrv.Enabled = enabled
            If enabled = False Then
                If type = "S" Then .bScan.Enabled = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the browser is not running or the user agrees to end it, and in that case
    ''' every process of that name is killed. Cancel returns False, and CleanResults then stops the
    ''' clean. "MF", "ME" and "GC" map to their process names.
    ''' </summary>
    Public Function CloseBrowser(ByVal browserID As String) As Boolean
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim processName As String = String.Empty, stringName As String = String.Empty
        CloseBrowser = True
        ' Select Case
        Select Case browserID
            Case "MF"
                processName = "firefox" : stringName = "close_firefox"
            Case "ME"
                processName = "msedge" : stringName = "close_edge"
            Case "GC"
                processName = "chrome" : stringName = "close_chrome"
        End Select

        If Process.GetProcessesByName(processName).Length > 0 Then
            If MsgBox(Nosa(stringName), MsgBoxStyle.Question Or MsgBoxStyle.OkCancel, Nothing) = MsgBoxResult.Ok Then
                ' Names are compared lowercased against the lowercase processName, so any casing
                ' of the running process matches.
                For Each prc As Process In Process.GetProcesses
                    If prc.ProcessName.ToLower = processName Then prc.Kill()
                Next
            Else
                CloseBrowser = False
                Exit Function
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the tree that belongs to the checked radio button. If none is checked the result
    ''' stays Nothing.
    ''' </summary>
    Public Function GetFunTree() As TreeView
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        ' Select Case
        Select Case True
            Case CLW.rbReg.Checked
                GetFunTree = CLW.tvReg
            Case CLW.rbPrv.Checked
                GetFunTree = CLW.ttvPrv
            Case CLW.rbSys.Checked
                GetFunTree = CLW.tvSys
        End Select
    End Function

#End Region

    ' ===============================================================================================
    ' Fix/Clean the checked results
    ' ===============================================================================================

#Region " Clean Functions "

    ''' <summary>
    ''' Removes what each checked row of lv points at, by the location its scan stored, and drops
    ''' the rows it cleaned. Registry keys are first exported to one .reg file under clRegRestore.
    ''' The free edition processes at most 9 issues per clean. lSum gets the summary, with the Tag
    ''' "C|count|seconds" for the registry list and "C|bytes|count|seconds" otherwise.
    ''' </summary>
    Public Sub CleanResults(ByVal lv As BRIROVO.UIControl.TListView, ByVal bClean As Button, ByVal lSum As Label, ByVal lDescProg As Label, ByVal pProgress As Panel, ByVal lProgText As Label)
        If P_Declarer.startPath Like "*Debug" = False Then On Error Resume Next

        Dim items As New List(Of ListViewItem), keys As New List(Of String), d As Dictionary(Of String, String)
        Dim loc As String, t() As String, f() As String, subKey As String = String.Empty, rk As RegistryKey
        Dim n, i As Integer, bytes As Long, startTime As Date
        ' "REG:DoNothing" rows are not issues.
        For Each lvi As ListViewItem In lv.CheckedItems
            ' Every checked row has a Dictionary Tag with a "location" key, as set by the scans.
            If CType(lvi.Tag, Dictionary(Of String, String))("location") <> "REG:DoNothing" Then items.Add(lvi)
        Next
        ' With nothing to clean the user is told and the method returns before changing any state.
        If items.Count < 1 Then MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        ' A licenseType shorter than 2 characters takes the limited path. Above 9 items the user
        ' is offered P_Upgrade, and whatever the answer only the first 9 stay: with 14 items,
        ' RemoveRange(9, 5) keeps items 0 to 8.
        If licenseType.Length < 2 Then
            If items.Count > 9 Then
                If MsgBox(Nosa("we_limit"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    P_Upgrade.ShowDialog(lv.FindForm)
                End If
                items.RemoveRange(9, items.Count - 9)
            End If
        Else
            ' For other license types, VGetFileSize is called when the executable's size in KB
            ' differs from the number in tsmiVFS by more than 3.
            If Math.Abs(CInt(New IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(P_Frame.tsmiVFS.Text)) > 3 Then VGetFileSize()
        End If
        ' A browser's databases can only be changed while it is closed.
        For Each b As String In {"GC", "ME", "MF"}
            ' For each browser, the first matching item triggers CloseBrowser once and Exit For
            ' moves on, so the user is asked at most once per browser.
            For Each lvi As ListViewItem In items
                loc = CType(lvi.Tag, Dictionary(Of String, String))("location")
                ' Database rows start with "DBR:GC|" and the compaction row is exactly "NOL:GC". A
                ' credential row "NOL:resource^:*user" matches neither and does not close a
                ' browser.
                If loc Like "DBR:" & b & "|*" OrElse loc = "NOL:" & b Then
                    If Not CloseBrowser(b) Then Exit Sub
                    Exit For
                End If
            Next
        Next

        ' bClean.Tag "C" marks a clean in progress until it is set to "F" at the end. Controls
        ' stay disabled between the two.
        CLSetEnabled(False, "C") : bClean.Tag = "C" : lSum.Text = String.Empty : pProgress.Visible = True : lProgText.Width = 0 : startTime = Now
        For Each lvi As ListViewItem In items
            loc = CType(lvi.Tag, Dictionary(Of String, String))("location")
            ' The key is the text after "REG:" up to "^:*", and each key is added once.
            ' "REG:HKCU\A^:*x" and "REG:HKCU\A^:*y" both give "HKCU\A".
            If loc Like "REG:*" AndAlso Not keys.Contains(Split(loc.Substring(4), "^:*")(0)) Then keys.Add(Split(loc.Substring(4), "^:*")(0))
        Next
        ' The backup runs before any deletion, so the .reg file holds the keys as they were.
        If keys.Count > 0 Then BackupRegKeys(keys)

        For Each lvi As ListViewItem In items
            ' Err.Clear makes the check after the Select reflect only this item. loc drops the
            ' four-character prefix.
            d = lvi.Tag : loc = d("location").Substring(4) : Err.Clear()
            lDescProg.Text = lvi.SubItems(1).Text
            Select Case d("location").Substring(0, 4)
                Case "FOF:"
                    If FileIO.FileSystem.DirectoryExists(loc) Then
                        ' Folders come first because a FOF location can be a folder from
                        ' AddFolders or the recycle bin.
                        FileIO.FileSystem.DeleteDirectory(loc, FileIO.DeleteDirectoryOption.DeleteAllContents)
                    ElseIf FileIO.FileSystem.FileExists(loc) Then
                        FileIO.FileSystem.DeleteFile(loc)
                    End If
                Case "REG:"
                    ' A key alone goes as a whole; after "^:*" come value names joined by "$VN$",
                    ' or "*" for every value of the key.
                    t = Split(loc, "^:*") : rk = RegRoot(t(0), subKey)
                    ' A single part means no "^:*", so the whole subkey tree goes. False makes the
                    ' call tolerate a key that is already gone.
                    If t.Length = 1 Then
                        rk.DeleteSubKeyTree(subKey, False)
                    Else
                        ' A key that is gone holds none of the values any more.
                        rk = rk.OpenSubKey(subKey, True)
                        ' The key is reopened writable so its values can be deleted.
                        If rk IsNot Nothing Then
                            ' IIf evaluates both arms. With "*" every current value name is used,
                            ' and otherwise the "$VN$" list. DeleteValue with False tolerates
                            ' names that are already absent.
                            For Each v As String In IIf(t(1) = "*", rk.GetValueNames, Split(t(1), "$VN$"))
                                rk.DeleteValue(v, False)
                            Next
                            rk.Close()
                        End If
                    End If
                Case "DBR:"
                    ' "GC|History|urls|id^:*42" deletes the urls row whose id is 42 from Chrome's
                    ' History. "name&value" matches the two columns joined; its value had its
                    ' quotes doubled for an SQL literal.
                    t = Split(loc, "^:*") : f = t(0).Split("|"c)
                    ' f(0) is the browser ID, f(1) the database file, f(2) the table and f(3) the
                    ' key column.
                    _ss.DbFile = BrowserPath(f(0)) & "\" & f(1) : _ss.Connect()
                    If f(3) = "name&value" Then
                        ' Table and column come from the tag and the value goes in as parameter
                        ' @p0. The doubled quotes are undone because a parameter needs the plain
                        ' text.
                        _ss.Modify("DELETE FROM " & f(2) & " WHERE name || value = @p0", t(1).Replace("''", "'"))
                    Else
                        _ss.Modify("DELETE FROM " & f(2) & " WHERE " & f(3) & " = @p0", t(1))
                    End If
                    _ss.Disconnect()
                Case "NOL:"
                    Select Case True
                        ' A compaction row holds just the browser ID after "NOL:", and the folder
                        ' compacted is that browser's profile.
                        Case InStrings(loc, "GC", "ME", "MF")
                            CompactDatabases(BrowserPath(loc))
                        ' The remaining NOL rows are told apart by their type, and a credential
                        ' row falls to Case Else.
                        Case d("type.lang") = "sys.c"
                            Clipboard.Clear()
                        Case d("type.lang") = "sys.dc"
                            ' Shell waits for ipconfig to finish before the next item.
                            Shell("ipconfig /flushdns", AppWinStyle.Hide, True)
                        Case Else
                            ' An Edge web credential, "resource^:*user".
                            t = Split(loc, "^:*")
                            ' The resource and identity come from the "resource^:*user" form
                            ' stored by ScanPrv.
                            BRIROVO.Utility.TProcess.GetExternalOutput("vaultcmd", "/deletecreds:""Web Credentials"" /credtype:""Windows Web Password Credential"" /identity:""" & t(1) & """ /resource:""" & t(0) & """", String.Empty, String.Empty)
                    End Select
                Case "CMD:"
                    ' The log to clear comes from the row's "logName" entry, not from the
                    ' location.
                    ClearEventLog(d("logName"))
            End Select
            ' Err.Number is 0 only when no statement for this item failed. Such items are counted
            ' and removed from the list, while failed items stay listed.
            If Err.Number = 0 Then
                n += 1 : lv.Items.Remove(lvi)
                ' Substring(5) drops "BYNUM", so "BYNUM2048" adds 2048. Rows without a size tag
                ' add nothing.
                If CStr(lvi.SubItems(2).Tag) Like "BYNUM*" Then bytes += CLng(CStr(lvi.SubItems(2).Tag).Substring(5))
            End If
            ' With 3 of 8 items done the text is CInt(37.5) = "38%" and the bar is 3/8 of the
            ' panel width.
            i += 1 : lProgText.Text = CInt(i / items.Count * 100) & "%"
            lProgText.Width = CInt(pProgress.Width / items.Count * i)
            Application.DoEvents()
        Next

        ' DateDiff counts whole seconds between the start and now.
        Dim secs As Long = DateDiff(DateInterval.Second, startTime, Now)
        lProgText.Width = pProgress.Width : lProgText.Text = "100%"
        ' The registry list reports issues fixed and the other lists report bytes and items, each
        ' with the matching Tag layout.
        If lv.Name = "tlvReg" Then
            lSum.Text = Nosa("fixed") & Format(n, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(secs)
            lSum.Tag = "C|" & n & "|" & secs
        Else
            lSum.Text = Nosa("cleaned") & IntelligentSize(bytes) & ", " & Format(n, "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(secs)
            lSum.Tag = "C|" & bytes & "|" & n & "|" & secs
        End If
        lSum.ForeColor = Color.FromArgb(0, 174, 29) : lDescProg.Text = Nosa("done")
        bClean.Tag = "F" : CLSetEnabled(True, "C")
        ' A sound plays only when the configured file exists.
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then My.Computer.Audio.Play(My.Settings.play_sound)
    End Sub

    ''' <summary>
    ''' Exports each key ("HKCU\...") with regedit into one clRegRestore\yyyyMMdd_HHmmss.reg file,
    ''' the backup that bRegRestore imports again. Keys that do not exist export nothing.
    ''' </summary>
    Private Sub BackupRegKeys(ByVal keys As List(Of String))
        ' One temp file takes each key's export in turn. It is deleted before every export, so a
        ' key that does not exist, and so produces no file, is detected by the file being absent.
        Dim chunk As String = IO.Path.GetTempFileName(), subKey As String = String.Empty, text As String
        Dim backup As New System.Text.StringBuilder("Windows Registry Editor Version 5.00" & vbCrLf)
        For Each k As String In keys
            IO.File.Delete(chunk)
            ' regedit wants the full hive name, so RegistryKey.Name such as "HKEY_CURRENT_USER" is
            ' joined with subKey. /e exports the key, and Shell waits for regedit to finish.
            Shell("regedit /e """ & chunk & """ """ & RegRoot(k, subKey).Name & "\" & subKey & """", AppWinStyle.Hide, True)
            If Not IO.File.Exists(chunk) Then Continue For
            ' Each export starts with the header line, which the joined file carries once.
            text = IO.File.ReadAllText(chunk)
            ' Everything up to the first line feed is dropped, which is the header line the
            ' combined file already starts with.
            backup.Append(text.Substring(text.IndexOf(vbLf) + 1))
        Next
        IO.File.Delete(chunk)
        ' Each exported key starts with "[", so a file is written only when at least one key was
        ' exported. It is named from the current time in yyyyMMdd_HHmmss form and written as
        ' UTF-16, the encoding of these .reg files.
        If backup.ToString.Contains("[") Then IO.File.WriteAllText(clRegRestore & "\" & Format(Now, "yyyyMMdd_HHmmss") & ".reg", backup.ToString, System.Text.Encoding.Unicode)
    End Sub

    ''' <summary>
    ''' The hive of a "HKLM\", "HKCU\" or "HKCR\" path; subKey gets the rest of the path.
    ''' </summary>
    Private Function RegRoot(ByVal key As String, ByRef subKey As String) As RegistryKey
        ' Substring(5) skips the four-letter hive and its backslash, so "HKCU\Software\X" gives
        ' subKey "Software\X" and Registry.CurrentUser. Other prefixes return Nothing, though
        ' subKey is still set.
        subKey = key.Substring(5)
        Select Case key.Substring(0, 4)
            Case "HKLM" : Return Registry.LocalMachine
            Case "HKCU" : Return Registry.CurrentUser
            Case "HKCR" : Return Registry.ClassesRoot
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' The profile folder of browser GC, ME or MF.
    ''' </summary>
    Private Function BrowserPath(ByVal browserID As String) As String
        ' An unknown ID gives an empty string.
        Select Case browserID
            Case "GC" : Return CL_Declarer.gcDataPath
            Case "ME" : Return CL_Declarer.meDataPath
            Case "MF" : Return CL_Declarer.mfDataPath
        End Select
        Return String.Empty
    End Function

    ''' <summary>
    ''' Runs VACUUM on every SQLite database in the profile folder.
    ''' </summary>
    Private Sub CompactDatabases(ByVal folder As String)
        ' Only files directly in the profile folder are examined, not subfolders.
        For Each db As String In IO.Directory.GetFiles(folder)
            Dim head(15) As Byte
            ' FileShare.ReadWrite lets the header be read while another handle has the file open
            ' for writing.
            Using fs As New IO.FileStream(db, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                fs.Read(head, 0, 16)
            End Using
            ' An SQLite database starts with "SQLite format 3".
            If System.Text.Encoding.ASCII.GetString(head, 0, 15) <> "SQLite format 3" Then Continue For
            ' VACUUM rewrites the database without its free pages, so the file can shrink.
            _ss.DbFile = db : _ss.Connect() : _ss.Modify("VACUUM") : _ss.Disconnect()
        Next
    End Sub

    ''' <summary>
    ''' Clears one event log. It stands apart from CleanResults because Mono lacks EventLogSession,
    ''' and a method that names it fails as a whole there.
    ''' </summary>
    Private Sub ClearEventLog(ByVal logName As String)
        ' Using disposes the session once the log is cleared.
        Using s As New Diagnostics.Eventing.Reader.EventLogSession
            s.ClearLog(logName)
        End Using
    End Sub

#End Region

End Module

Imports BRIROVO.Utility.General

Namespace My
    Partial Class MyApplication
        ' Do some jobs in the background
        Private Sub Me_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' With On Error Resume Next, any failure (for example advKey being Nothing when the
            ' Advanced key is missing) skips just that statement, so startup always carries on to
            ' the folder and XML setup below.
            On Error Resume Next
            Dim advKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced")
            Dim tr As Object = advKey.GetValue("Start_TrackDocs")
            advKey.Close()
            If Not IsNothing(tr) Then
                If CInt(tr) = 0 Then
                    If MsgBox(Nosa("turnon_recent_we"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) = vbYes Then
                        Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", "Start_TrackDocs", 1, Microsoft.Win32.RegistryValueKind.DWord)
                    End If
                End If
                ' The key is reopened and read again so the check sees any value written just
                ' above; if it is still 0 (the user declined or the write failed), a notice is
                ' shown.
                advKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced")
                If CInt(advKey.GetValue("Start_TrackDocs")) = 0 Then MsgBox(Nosa("turn_recent_again_we"), MsgBoxStyle.Information)
                advKey.Close()
            End If
            ' This writes under HKEY_LOCAL_MACHINE, which needs elevated rights; without them the
            ' error is swallowed and startup continues.
            Microsoft.Win32.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "EnableLinkedConnections", 1, Microsoft.Win32.RegistryValueKind.DWord)
            raData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\"
            If FileIO.FileSystem.DirectoryExists(raData) = False Then
                FileIO.FileSystem.CreateDirectory(raData)
                FileIO.FileSystem.CreateDirectory(raData & "WinExt®".Replace("®", ""))
            ElseIf FileIO.FileSystem.DirectoryExists(raData & "WinExt®".Replace("®", "")) = False Then
                FileIO.FileSystem.CreateDirectory(raData & "WinExt®".Replace("®", ""))
            End If
            raData = raData & "WinExt®".Replace("®", "") & "\ra.xml"
            ' UpgradeRADb runs after raData points at ra.xml but before the file is loaded.
            UpgradeRADb()
            If IO.File.Exists(raData) = False Then
                xdRA.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><RA_DATA></RA_DATA>")
            Else
                xdRA.Load(raData)
            End If
            ' Saving straight after loading creates the file from the empty RA_DATA skeleton on
            ' first run, or rewrites the loaded document otherwise; sr.xml and kl.xml follow the
            ' same pattern.
            xdRA.Save(raData)
            srData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\" & "WinExt®".Replace("®", "") & "\sr.xml"
            If IO.File.Exists(srData) = False Then
                xdSR.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><SR_DATA></SR_DATA>")
            Else
                xdSR.Load(srData)
            End If
            xdSR.Save(srData)
            klData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\" & "WinExt®".Replace("®", "") & "\kl.xml"
            If IO.File.Exists(klData) = False Then
                ' The default key list has one L1 entry pointing at explorer.exe in the parent of
                ' the System folder, bound to Ctrl+L1.
                xdKL.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><KL_DATA><L1 path=""" & _
                IO.Path.GetDirectoryName(Environment.GetFolderPath(Environment.SpecialFolder.System)) & _
                "\explorer.exe"" keys=""Ctrl+L1"" title="""" enabled=""Y"" /></KL_DATA>")
            Else
                xdKL.Load(klData)
            End If
            xdKL.Save(klData)
            amLog = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\" & "WinExt®".Replace("®", "") & "\am"
            If FileIO.FileSystem.DirectoryExists(amLog) = False Then
                FileIO.FileSystem.CreateDirectory(amLog)
            End If
            clRegRestore = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TSS\" & "WinExt®".Replace("®", "") & "\rrp"
            If FileIO.FileSystem.DirectoryExists(clRegRestore) = False Then
                FileIO.FileSystem.CreateDirectory(clRegRestore)
            End If
            UpgradeSettings()
            ' The first run also saves lang, which the service reads from user.config.
            If My.Settings.exclude.Length < 1 Then My.Settings.lang = "en" : InitSettings()
            ' The wrapper is launched only when no process of that name exists, gets the current
            ' executable name as its argument, and is not waited on.
            If Process.GetProcessesByName("winextwrapper").Length < 1 Then
                Shell(startPath & "\winextwrapper.exe " & Process.GetCurrentProcess.ProcessName & ".exe", AppWinStyle.MinimizedFocus, False)
            End If
            ' License checking runs on a separate thread so startup is not held up by it.
            Dim th As New Threading.Thread(AddressOf BackJobs)
            th.Start()
        End Sub

        Private Sub BackJobs()
            ' Error suppression is turned on only when startPath does not end in "Debug", so
            ' errors still surface while debugging.
            If Not startPath Like "*Debug" Then On Error Resume Next
            Dim verRes As String = String.Empty
            ' On days 5, 11, 17, 23 and 29 the key goes through VerifyLicense; on other days the
            ' saved data is checked with OfflineVerify.
            If InStrings(Now.Day.ToString, {"5", "11", "17", "23", "29"}) Then
                verRes = VerifyLicense(My.Settings.key, "WE", licCompany, licUser, licenseType, licensedPCs, licExpire)
                Dim t As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire
                My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(t))
                My.Settings.Save()
            Else
                verRes = OfflineVerify(My.Settings.u_show_help.Replace(My.Settings.u_support & "/", ""), licCompany, _
                    licUser, licenseType, licensedPCs, licExpire)
            End If
            If verRes.Length > 0 Then
                If verRes = "ERR_TIME" Then
                    ' 35 + 65536 means Question (32) plus YesNoCancel (3) plus MsgBoxSetForeground
                    ' (65536).
                    If MsgBox(Nosa("lic_expi") & vbCrLf & vbCrLf & Nosa("renew_lic"), 35 + 65536) = vbYes Then
                        Purchase(False)
                    End If
                ElseIf verRes = "ERR_PCS" Then
                    If MsgBox(Nosa("used_up_pcs"), 35 + 65536) = vbYes Then
                        Purchase(False)
                    End If
                End If
            End If
            ' The flag is set whatever verRes returned.
            verifiedKey = True
        End Sub

        Private Sub Me_Shutdown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shutdown
            If Not startPath Like "*Debug" Then On Error Resume Next
            ' Only the first process named winextwrapper is killed, and then the loop exits.
            For Each pr As Process In Process.GetProcesses
                If pr.ProcessName.ToLower = "winextwrapper" Then
                    pr.Kill()
                    Exit For
                End If
            Next
            ' The current process is killed rather than left to exit normally.
            Process.GetCurrentProcess.Kill()
        End Sub

    End Class
End Namespace

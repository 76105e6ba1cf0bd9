' Shared user-interface helpers for the program's forms: localized text lookup through Nosa, wait
' prompts, theme colours, license display and key entry, default and saved settings, result-list
' navigation and export. Most routines read global state such as startPath, licenseType, theme and
' My.Settings, and act on default form instances such as P_Frame, OPTW, CLW and OPW. Nosa supplies
' every visible string. SetThemes must fill the theme table before SetButtonsTheme or SetCMSTheme
' read it. GetResultList is the one place that decides which result list the selection, checking
' and export routines work on. Unless startPath ends in Debug, most routines turn on On Error
' Resume Next, so a failing statement is skipped rather than raised.
Imports System.Linq
Imports BRIROVO.Utility
Imports BRIROVO.UIControl
Imports IWshRuntimeLibrary
Imports System.Net
Imports Microsoft.Win32
Imports System.IO
Imports System.Text

''' <summary>
''' 用户界面逻辑。
''' </summary>
Friend Module P_Services
#Region "多语言"
    ''' <summary>
    ''' Looks up a text entry by its lowercased key in xeL and returns that entry's text attribute.
    ''' When no entry exists, the key itself comes back, so Nosa("byte") yields either the localized
    ''' word or the literal "byte".
    ''' </summary>
    Function Nosa(ByVal entry As String) As String
        ' A start path such as ...\bin\Debug matches the pattern and leaves errors raised. Any
        ' other path resumes past a failing statement.
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The lookup is repeated rather than kept in a variable, so a hit lowercases and searches
        ' the key twice.
        If xeL(entry.ToLower) IsNot Nothing Then
            Return xeL(entry.ToLower).GetAttribute("text")
        Else
            Return entry
        End If
    End Function
#End Region

#Region "用户界面"
    ''' <summary>
    ''' 显示等待提示。
    ''' </summary>
    ''' <param name="prompt">提示信息。</param>
    ''' <param name="f">扫描窗体。</param>
    ''' <param name="l">显示等待提示的Label。</param>
    Sub WaitPrompt(ByVal prompt As String, ByRef f As Form, ByRef l As Label)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Cursor.Current = Cursors.WaitCursor
        f.Enabled = False
        l.Visible = True
        l.Text = prompt
        ' Centres the label in the client area: a 400×300 client area with a 100×20 label puts it
        ' at (150, 140). The halves are Doubles, which are converted to Integer by rounding.
        l.Location = New Point((f.ClientSize.Width - l.Width) / 2, (f.ClientSize.Height - l.Height) / 2)
        l.BringToFront()
        ' Forces an immediate repaint so the label appears before the caller starts work that
        ' keeps the UI thread busy.
        f.Refresh()
    End Sub
    ''' <summary>
    ''' 隐藏等待提示。
    ''' </summary>
    ''' <param name="f">扫描窗体。</param>
    ''' <param name="l">要隐藏的Label。</param>
    Sub AfterPrompt(ByRef f As Form, ByRef l As Label)
        ' Undoes WaitPrompt. The label's text and position are left as they are until the next
        ' prompt sets them.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Cursor.Current = Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub
    ''' <summary>
    ''' 升级当前的用户偏好至较高版本。
    ''' </summary>
    Sub UpgradeSettings()
        ' Upgrade pulls values saved by a previously installed version into the current settings.
        ' Once upgraded is saved as True, later calls skip the upgrade.
        If Not startPath Like "*Debug" Then On Error Resume Next
        If Not My.Settings.upgraded Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' 初始化用户设置。
    ''' </summary>
    Sub InitSettings()
        ' Overwrites the preferences below with defaults and persists them all with the single
        ' Save at the end. It also registers the program in the per-user Run key, matching autorun
        ' = True.
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            '默认扫瞄模式
            .start_pos = "N"

            '是否随机启动
            .autorun = True
            ' Writes the per-user Run value pointing at the executable under startPath.
            ' SaveSettingsP writes or removes the same value when the option changes.
            Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WinExt", startPath & "\WinExt.exe", RegistryValueKind.String)

            '默认的启动模块
            .start_module = "C"

            '默认的皮肤
            .theme = "Blue"

            '扫瞄或清理完成时播放声音的文件路径。
            .play_sound = startPath & "\sounds\finished.wav"

            'clean
            .subfolders = True
            .sys = True
            .hidden = True
            .basesize = 16
            .full = True
            .smart = True

            'rename
            .created = "L"
            .path = "S"
            .name = "S"

            'options
            .show_statistics = True
            .show_tips = True
            .keepempty = True

            'common exclude for clean
            Dim common_exclude As String = "|"
            common_exclude &= System.Environment.GetEnvironmentVariable("WinDir")
            common_exclude &= "|" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles)
            Dim ProgramFilesX86 As String = String.Empty
            ' The ProgramFiles(x86) variable exists only on 64-bit Windows. When it is missing or
            ' empty, no segment is added, so no empty "||" pair appears.
            ProgramFilesX86 = System.Environment.GetEnvironmentVariable("ProgramFiles(x86)")
            If Not ProgramFilesX86 Is Nothing Then
                If ProgramFilesX86.Length > 0 Then common_exclude &= "|" & ProgramFilesX86
            End If
            common_exclude &= "|" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData)
            common_exclude &= "|" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData)
            ' Only this last append closes the list with a trailing bar.
            common_exclude &= "|" & System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "|"
            .exclude = common_exclude

            .to_sys_menus = False

            '重命名设置
            .ra_refresh = 30
            .fs_separator = "~"
            .fs_cd = False
            .fs_net = False

            '自动清理设置
            .am_enable_monitor = True
            .am_resources = "A"
            ' Strips the outer bars. "|A|B|" becomes "|A|B" after the first Substring and "A|B"
            ' after the second, giving a plain bar-separated list.
            .am_exclude_res = common_exclude.Substring(0, common_exclude.Length - 1).Substring(1)
            .am_actions = "CDRM"
            .am_types = "A"
            .am_exclude_ext = ""
            .am_refresh = 120
            .am_keep_days = 0

            '批量重命名预设
            .bo_rename_temps = My.Settings.bo_preset_renamers

            '输出文件
            .bo_output_file = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\WE_Output.txt"
            .bo_output_mode = "S"
            .bo_output_header = True
            .bo_output_fields = "FS"
            .bo_output_unit = "S"
            .bo_output_precision = 1

            .Save()
        End With
    End Sub
    ''' <summary>
    ''' 取回购买链接。
    ''' </summary>
    ''' <param name="bPiao">是否由弹窗提示触发。</param>
    Sub Purchase(Optional ByVal bPiao As Boolean = False)
        ' Opens the language-specific order page. When bPiao is True, the query fragment source=ui
        ' becomes source=bpiao. A URL without source=ui opens unchanged. Languages other than de,
        ' fr, sc and tc fall back to u_order.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case My.Settings.lang
            Case "de"
                ' IIf returns Object, hence the ToString before Replace can take it as a string.
                OpenRes(My.Settings.u_order_de.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "fr"
                OpenRes(My.Settings.u_order_fr.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "sc"
                OpenRes(My.Settings.u_order_sc.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case "tc"
                OpenRes(My.Settings.u_order_tc.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
            Case Else
                OpenRes(My.Settings.u_order.Replace("source=ui", IIf(bPiao, "source=bpiao", "source=ui").ToString))
        End Select
    End Sub
    ''' <summary>
    ''' 检查是否为最新版。
    ''' </summary>
    ''' <param name="bground">是否为背景检查。</param>
    Sub CheckLatestVer(Optional ByVal bground As Boolean = False)
        ' Fetches the published version string and compares it with a fixed string. Background
        ' mode reports only through P_Frame's lNews label and never shows a box. Foreground mode
        ' reports every outcome and can open the installer and exit. Errors are handled by the Try
        ' block, not On Error.
        Dim ver As String = String.Empty
        Dim wc As New WebClient
        Dim sConnectionErr As String = Nosa("cannot_connect") & vbCrLf & vbCrLf & Nosa("set_proxy")
        ' The label is hidden first so an earlier notice does not remain when a background check
        ' finds nothing new or fails.
        If bground Then P_Frame.lNews.Visible = False
        Try
            ' A licenseType longer than one character counts as licensed here and in
            ' EnableOrDisableProFeatures, so licensed copies query u_ver_p.
            If licenseType.Length > 1 Then
                ver = wc.DownloadString(My.Settings.u_ver_p)
            Else
                ver = wc.DownloadString(My.Settings.u_ver)
            End If
            ' Only replies of 3 to 9 characters are treated as a version. Anything else, such as
            ' an empty reply or a whole web page, is reported as a connection problem.
            If ver.Length > 2 AndAlso ver.Length < 10 Then
                ' Any reply that differs from this fixed string, higher or lower, counts as a new
                ' version.
                If ver <> "30.0" Then
                    If bground Then
                        P_Frame.lNews.Text = Nosa("new_ver") & "v" & ver
                        P_Frame.lNews.Visible = True
                        P_Frame.lNews.Tag = "ShowHis"
                    Else
                        If MsgBox(Nosa("new_ver_found"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Ok Then
                            Select Case My.Settings.lang
                                Case "sc"
                                    OpenRes(My.Settings.u_updates_sc)
                                Case "tc"
                                    OpenRes(My.Settings.u_updates_tc)
                                Case Else
                                    OpenRes(My.Settings.u_updates)
                            End Select
                            ' Opens both the release notes page for the language and the installer
                            ' address, then quits the application.
                            OpenRes(My.Settings.u_installer)
                            Application.Exit()
                        End If
                    End If
                Else
                    If Not bground Then MsgBox(Nosa("no_new_ver"), MsgBoxStyle.Information)
                End If
            Else
                If Not bground Then MsgBox(sConnectionErr, MsgBoxStyle.Exclamation)
            End If
        Catch ex As Exception
            ' Download failures, such as no network, a proxy block or an HTTP error, land here and
            ' are reported only in foreground mode.
            If Not bground Then MsgBox(sConnectionErr, MsgBoxStyle.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' 重新加载所有界面中的文字以及当前授权。
    ''' </summary>
    Sub ReloadInterfacesWithLang()
        ' Applies a language change. Each secondary form below is disposed and its reference
        ' cleared, then the main frame reloads its text in place and the license line is redrawn.
        ' Under On Error Resume Next, a form that fails to dispose does not stop the rest.
        If Not startPath Like "*Debug" Then On Error Resume Next

        BO_Outputter.Dispose()
        BO_Outputter = Nothing
        BO_Renamer.Dispose()
        BO_Renamer = Nothing
        BO_Pro.Dispose()
        BO_Pro = Nothing
        D2F_DrivesSelector.Dispose()
        D2F_DrivesSelector = Nothing
        D2F_CheckByPaths.Dispose()
        D2F_CheckByPaths = Nothing
        P_ResourcesSelector.Dispose()
        P_ResourcesSelector = Nothing
        P_Upgrade.Dispose()
        P_Upgrade = Nothing
        P_About.Dispose()
        P_About = Nothing
        P_Splash.Dispose()
        P_Splash = Nothing
        P_Progress.Dispose()
        P_Progress = Nothing
        P_CustTheme.Dispose()
        P_CustTheme = Nothing
        SR_AddTime.Dispose()
        SR_AddTime = Nothing
        TO_CMM.Dispose()
        TO_CMM = Nothing
        TO_SUAC.Dispose()
        TO_SUAC = Nothing
        TO_TFC.Dispose()
        TO_TFC = Nothing
        KL_SelRes.Dispose()
        KL_SelRes = Nothing

        ' The main frame is not disposed. LoadLangText refreshes it, and DisplayLicense rewrites
        ' the license caption in the new language.
        P_Frame.LoadLangText()
        DisplayLicense(P_Frame)
    End Sub
    ''' <summary>
    ''' 显示授权。
    ''' </summary>
    ''' <param name="inter">窗体名称。</param>
    Sub DisplayLicense(ByRef inter As Form)
        ' Maps the two-letter licenseType to a localized caption; any other value, including
        ' empty, shows the upgrade text. Team and enterprise captions carry an XXXX placeholder,
        ' which is replaced by the PC count with group separators. For example, 1500 PCs show as
        ' 1,500 under an en-US culture.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim license As String = String.Empty
        Select Case licenseType
            Case "SG"
                license = Nosa("single_license")
            Case "PS"
                license = Nosa("personal_license")
            Case "HM"
                license = Nosa("home_license")
            Case "TM"
                license = Nosa("team_license_cust").Replace("XXXX", Format(CType(licensedPCs, Integer), "#,0"))
            Case "EP"
                license = Nosa("enter_license_cust").Replace("XXXX", Format(CType(licensedPCs, Integer), "#,0"))
            Case Else
                license = Nosa("upgrade_pro")
        End Select
        ' The form's Name only picks the target. The captions go to the default P_Frame or P_About
        ' instances, not to the form object passed in.
        If inter.Name = "P_Frame" Then
            P_Frame.lLicType.Text = license
            ' Exactly the five codes handled above mark the edition label as Pro.
            If General.InStrings(licenseType, {"SG", "PS", "HM", "TM", "EP"}) Then
                P_Frame.lEFN.Text = "WinExt® Pro"
            Else
                P_Frame.lEFN.Text = "WinExt® Free"
            End If
        Else
            ' The about box shows the caption on one line, so line feeds in the localized text
            ' become spaces.
            P_About.lLicenseType.Text = license.Replace(vbLf, " ")
        End If
    End Sub
    ''' <summary>
    ''' 智能获取容量。
    ''' </summary>
    ''' <param name="originalSize">原始容量，单位：字节。</param>
    ''' <returns>智能容量。</returns>
    Function IntelligentSize(ByVal originalSize As Long) As String
        ' Picks the largest binary unit the size reaches, with more decimals for bigger units. For
        ' example, 1,572,864 bytes is "1.5 MB" and 3,221,225,472 is "3 GB". Values below 1024,
        ' including zero and negatives, stay in bytes with the localized word.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim intelliSize As String = String.Empty
        Select Case originalSize
            ' 1099511627776 is 1024^4, and each lower bound below is the next lower power of 1024.
            Case Is >= 1099511627776
                intelliSize = Format(originalSize / 1024 / 1024 / 1024 / 1024, "#,0.###") & " TB"
            Case 1073741824 To 1099511627775
                intelliSize = Format(originalSize / 1024 / 1024 / 1024, "#,0.##") & " GB"
            Case 1048576 To 1073741823
                intelliSize = Format(originalSize / 1024 / 1024, "#,0.#") & " MB"
            Case 1024 To 1048575
                intelliSize = Format(originalSize / 1024, "#,0") & " KB"
            Case Else
                ' Only exactly one byte takes the singular word.
                If originalSize = 1 Then
                    intelliSize = Format(originalSize, "#,0") & Nosa("byte")
                Else
                    intelliSize = Format(originalSize, "#,0") & Nosa("bytes")
                End If
        End Select
        Return intelliSize
    End Function
    ''' <summary>
    ''' 检查扩展名的合法性。
    ''' </summary>
    ''' <param name="tb">扩展名输入框。</param>
    ''' <returns>是否合法（True表示合法）。</returns>
    Function CheckExts(ByRef tb As TextBox) As Boolean
        ' Validates an extension list typed as dot-prefixed parts, for example ".jpg.png". It
        ' returns True only when the text starts with a dot, has no empty part, contains no
        ' character Windows forbids in file names, and repeats no extension. Every failure shows a
        ' message and puts the focus back in the box.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim ext As String = tb.Text.Trim.ToLower
        ' One character can at most be a lone dot, so anything shorter than two characters is a
        ' format error.
        If ext.Length < 2 Then GoTo WrongExt
        ' These are the characters Windows forbids in file names. They get their own message, and
        ' the box text is kept.
        If ext.Contains("\") OrElse ext.Contains("/") OrElse ext.Contains(":") _
            OrElse ext.Contains("*") OrElse ext.Contains("?") OrElse ext.Contains("""") _
        OrElse ext.Contains("|") OrElse ext.Contains("<") OrElse ext.Contains(">") Then
            MsgBox(Nosa("invalid_char2"), MsgBoxStyle.Information)
            tb.Select()
            Return False
        End If
        ' Text that does not begin with a dot falls through to WrongExt below.
        If ext.Substring(0, 1) = "." Then
            Dim existed As New List(Of String)
            Dim exts() As String = ext.Substring(1).Split(".")
            For Each ex As String In exts
                ' An empty part comes from doubled or trailing dots, so ".jpg..png" and ".jpg."
                ' both fail here.
                If ex.Trim.Length < 1 Then GoTo WrongExt
                ' The input is already lowercased, so ".JPG.jpg" is caught as a duplicate.
                If existed.Contains(ex) Then
                    MsgBox(Nosa("repeat_ext") & vbCrLf & ex, MsgBoxStyle.Information)
                    tb.Select()
                    Return False
                Else
                    existed.Add(ex)
                End If
            Next
            Return True
        End If
WrongExt:
        MsgBox(Nosa("wrong_ext"), MsgBoxStyle.Information)
        ' On a format error, the input is replaced by the localized format hint, unlike the
        ' character and duplicate cases.
        tb.Text = Nosa("ext_format")
        tb.Select()
        Return False
    End Function
    ''' <summary>
    ''' 检查所指定的资源是否包含只读资源。
    ''' </summary>
    ''' <param name="res">所指定的资源。</param>
    ''' <returns>是否存在只读资源。</returns>
    Function HasROMResources(ByVal res As String) As Boolean
        ' Splits a bar-separated list of paths and asks FileSystemObject for the drive type of
        ' each existing file or folder. It stops at the first one on an optical drive, shows that
        ' path in a warning and returns True. Paths that do not exist, including empty segments,
        ' are skipped.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim ress() As String = res.Split("|")
        Dim rom As String = String.Empty
        For Each ce As String In ress
            If FileIO.FileSystem.FileExists(ce) Then
                Dim f As IWshRuntimeLibrary.File = New FileSystemObject().GetFile(ce)
                If f.Drive.DriveType = DriveTypeConst.CDRom Then
                    rom = ce
                    Exit For
                End If
            End If
            ' A path that exists as a file does not also exist as a directory, so at most one of
            ' the two checks applies to each entry.
            If FileIO.FileSystem.DirectoryExists(ce) Then
                Dim f As IWshRuntimeLibrary.Folder = New FileSystemObject().GetFolder(ce)
                If f.Drive.DriveType = DriveTypeConst.CDRom Then
                    rom = ce
                    Exit For
                End If
            End If
        Next
        If rom.Length > 0 Then
            MsgBox(Nosa("rom") & vbCrLf & rom, MsgBoxStyle.Exclamation)
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' 输入密钥。
    ''' </summary>
    ''' <param name="f">窗体。</param>
    ''' <param name="l">等待提示的Label。</param>
    Sub InputKey(ByRef f As Form, ByRef l As Label)
        ' Asks for a license key until the user cancels, verification succeeds, or an error other
        ' than a wrong key ends the attempt. General.VerifyLicense returns an empty string on
        ' success or a code. ERR_KEY repeats the prompt after a message; ERR_CONN, ERR_TIME and
        ' ERR_PCS each show their own message; any other code ends silently.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim Key, CheckResult As String
        Do
            ' InputBox returns an empty string on Cancel, so Cancel and blank input both end the
            ' routine.
            Key = InputBox(Nosa("input_key_prompt"), , , -1, -1).Trim
            If Key.Length < 1 Then Exit Sub
            ' The form is disabled with a busy label only while the verification call runs.
            WaitPrompt(Nosa("verifying"), f, l)
            CheckResult = General.VerifyLicense(Key, "WE", licCompany, licUser, licenseType, licensedPCs, licExpire)
            AfterPrompt(f, l)
            ' The license caption is redrawn after every attempt, failed ones included.
            DisplayLicense(P_Frame)

            If CheckResult.Length > 0 Then
                If CheckResult <> "ERR_KEY" Then
                    ' Leaving the loop reaches the internet error message just after it.
                    If CheckResult = "ERR_CONN" Then Exit Do
                    If CheckResult = "ERR_TIME" Then
                        GoTo ErrTime
                    ElseIf CheckResult = "ERR_PCS" Then
                        GoTo ErrPCs
                    Else
                        Exit Sub
                    End If
                Else
                    MsgBox(Nosa("error_key"), MsgBoxStyle.Exclamation)
                    Continue Do
                End If
            Else
                GoTo LetsGo
            End If
        Loop
        MsgBox(Nosa("internet_err"), MsgBoxStyle.Exclamation)
        Exit Sub
ErrTime:
        If MsgBox(Nosa("lic_expi") & vbCrLf & vbCrLf & Nosa("renew_lic"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then Purchase()
        Exit Sub
ErrPCs:
        If MsgBox(Nosa("used_up_pcs"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then Purchase()
        Exit Sub
LetsGo:
        ' Joins the license fields with "|!" and appends them, UTF-8 encoded and Base64-converted,
        ' as the last path segment of the support address saved in u_show_help. For example,
        ' fields A, B, TM and 5 start the joined string "A|!B|!TM|!5|!".
        Dim info As String = licCompany & "|!" & licUser & "|!" & licenseType & "|!" & licensedPCs & "|!" & licExpire
        My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(Encoding.UTF8.GetBytes(info))
        My.Settings.key = Key
        My.Settings.Save()
        ' Re-evaluates the licensed controls against the current licenseType.
        EnableOrDisableProFeatures()
        MsgBox(Nosa("congratulation"), MsgBoxStyle.Information)
        If P_Upgrade.Visible Then P_Upgrade.Close()
    End Sub
    ''' <summary>
    ''' 启用或禁用专业版功能。
    ''' </summary>
    Sub EnableOrDisableProFeatures()
        ' When licenseType is longer than one character, this enables the licensed controls on
        ' SRW, OPTW, AMW and RAW and hides the Go Pro labels. Otherwise it disables those controls
        ' and shows the labels. The layout code then moves the buttons that sit next to those
        ' labels.
        If Not startPath Like "*Debug" Then On Error Resume Next
        SRW.rbCopy.Enabled = licenseType.Length > 1
        OPTW.lAMExclude.Enabled = licenseType.Length > 1
        OPTW.bAMSelExcludeRes.Enabled = licenseType.Length > 1
        OPTW.lbAMExcludeRes.Enabled = licenseType.Length > 1
        AMW.bExclude.Enabled = licenseType.Length > 1
        AMW.tsmiExclude.Enabled = licenseType.Length > 1
        RAW.cbAll.Enabled = licenseType.Length > 1
        RAW.cbApps.Enabled = licenseType.Length > 1
        RAW.cbDirs.Enabled = licenseType.Length > 1
        RAW.cbDocs.Enabled = licenseType.Length > 1
        RAW.cbImages.Enabled = licenseType.Length > 1
        RAW.cbAudio.Enabled = licenseType.Length > 1
        RAW.cbVideos.Enabled = licenseType.Length > 1
        RAW.cbComs.Enabled = licenseType.Length > 1
        RAW.cbOthers.Enabled = licenseType.Length > 1
        RAW.tbFilter.Enabled = licenseType.Length > 1

        SRW.lGoPro.Visible = licenseType.Length < 2
        OPTW.lAMGoPro.Visible = licenseType.Length < 2
        AMW.lGoPro.Visible = licenseType.Length < 2
        RAW.lGoPro.Visible = licenseType.Length < 2
        ' In the free edition, lGoPro sits 2 px right of bExclude and bPath follows it after a 9
        ' px gap. For example, bExclude at Left 10 with Width 80 puts lGoPro at 92.
        If licenseType.Length < 2 Then
            AMW.lGoPro.Left = AMW.bExclude.Left + AMW.bExclude.Width + 2
            AMW.bPath.Left = AMW.lGoPro.Left + AMW.lGoPro.Width + 9
        Else
            OPTW.bAMSelExcludeRes.Left = OPTW.bAMSelNeedRes.Left
            AMW.bPath.Left = AMW.bExclude.Left + AMW.bExclude.Width + 9
            RAW.tbFilter.Width = RAW.pFilter.ClientSize.Width - 9 - RAW.tbFilter.Left
        End If
        ' bLogs is placed after both branches, 9 px beyond wherever bPath ended up.
        AMW.bLogs.Left = AMW.bPath.Left + AMW.bPath.Width + 9
    End Sub
    ''' <summary>
    ''' 使用资源管理器窗口打开路径或网址。
    ''' </summary>
    ''' <param name="uri">路径或网址。</param>
    Sub OpenRes(ByVal uri As String)
        ' Passes the path or address to explorer as one quoted argument. Embedded double quotes
        ' are removed first so they cannot end the quoted argument early, which keeps paths
        ' containing spaces whole.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Shell("explorer """ & Replace(uri, """", "") & """", AppWinStyle.NormalFocus)
    End Sub
    ''' <summary>
    ''' 设置皮肤。
    ''' </summary>
    Sub SetThemes()
        ' Rebuilds the shared theme table with three colours keyed banner, main and title, which
        ' SetButtonsTheme and SetCMSTheme read. A blank theme name is reset to Blue in the
        ' settings.
        If Not startPath Like "*Debug" Then On Error Resume Next
        theme.Clear()
        If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"
        Select Case My.Settings.theme
            Case "Gray"
                theme.Add("banner", Color.FromArgb(79, 79, 79))
                theme.Add("main", Color.FromArgb(97, 97, 97))
                theme.Add("title", Color.FromArgb(217, 217, 217))
            Case "Blue"
                theme.Add("banner", Color.FromArgb(59, 79, 129))
                theme.Add("main", Color.FromArgb(93, 107, 153))
                theme.Add("title", Color.FromArgb(204, 213, 240))
            Case "Eggplant"
                theme.Add("banner", Color.FromArgb(75, 70, 87))
                theme.Add("main", Color.FromArgb(136, 129, 149))
                theme.Add("title", Color.FromArgb(151, 145, 163))
            Case "139Mail"
                theme.Add("banner", Color.FromArgb(89, 73, 57))
                theme.Add("main", Color.FromArgb(148, 129, 104))
                theme.Add("title", Color.FromArgb(168, 153, 127))
            ' The custom theme stores three ARGB integers joined by bars, in the order main,
            ' banner, title. A setting of five characters or fewer leaves the table empty, as does
            ' a theme name not listed here.
            Case "cust"
                If My.Settings.cust_theme.Length > 5 Then
                    Dim custom() As String = My.Settings.cust_theme.Split("|")
                    theme.Add("main", Color.FromArgb(CInt(custom(0))))
                    theme.Add("banner", Color.FromArgb(CInt(custom(1))))
                    theme.Add("title", Color.FromArgb(CInt(custom(2))))
                End If
        End Select
    End Sub
    ''' <summary>
    ''' 获取带单位的时间。
    ''' </summary>
    ''' <param name="seconds">秒数。</param>
    ''' <returns>可读时间（诸如：12秒、5分钟）。</returns>
    Function GetTimeWithUnit(ByVal seconds As Long) As String
        ' Formats a duration with localized unit text. Zero, negatives and 2 to 59 seconds use
        ' did_time2 after the number, exactly 1 uses did_time, and 60 to 62 give the did_time3
        ' text alone. From 63 up it switches to minutes with one decimal, so 150 becomes "2.5"
        ' plus did_time4.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim sTime As String = String.Empty
        If seconds < 1 Then
            sTime = seconds & Nosa("did_time2")
        ElseIf seconds < 2 Then
            sTime = seconds & Nosa("did_time")
        ElseIf seconds < 60 Then
            sTime = seconds & Nosa("did_time2")
        ElseIf seconds < 63 Then
            sTime = Nosa("did_time3")
        Else
            sTime = Format(seconds / 60, "#.#") & Nosa("did_time4")
        End If
        Return sTime
    End Function
    ''' <summary>
    ''' 列出资源项目。
    ''' </summary>
    ''' <param name="modu">所使用模块（清理/优化）。</param>
    Sub OutputResources(ByVal modu As String)
        ' Exports the result list chosen by GetResultList to a file the user names. .xls and .xlsx
        ' files go through a spreadsheet COM object, .txt is tab-separated, .csv is
        ' comma-separated with quoted fields, and any other extension asks for a separator. Errors
        ' are resumed past here even in Debug, and the user is finally offered the file to open.
        On Error Resume Next
        Dim outputFile As String = String.Empty
        ' The default name depends on the module. CL gives WE_Clean_Result_ plus today's date as
        ' yyyyMMdd; anything else gives WE_Optimize_Result_.
        Dim saf As New SaveFileDialog With {.Filter = Nosa("ams_filter"), .FileName = IIf(modu = "CL", "WE_Clean_Result_", "WE_Optimize_Result_") & Format(Now, "yyyyMMdd")}
        Select Case saf.ShowDialog
            Case Windows.Forms.DialogResult.OK, Windows.Forms.DialogResult.Yes
                outputFile = saf.FileName
                Dim tlvRes As TListView = GetResultList()
                Dim maxCol As Integer = tlvRes.Columns.Count - 1
                Dim i2, i1 As Integer
                Dim excel As Object
                Dim wks As Object
                ' Deletes any existing file first. If the file still exists afterwards, for
                ' example while another program holds it open, the export goes to a name with a
                ' new-copy- prefix in the same folder.
                Kill(outputFile)
                If FileIO.FileSystem.FileExists(outputFile) Then
                    Dim newCopy As String = Path.GetDirectoryName(outputFile) & "\new-copy-" & Path.GetFileName(outputFile)
                    MsgBox(Nosa("in_use1") & vbCrLf & newCopy, MsgBoxStyle.Information)
                    outputFile = newCopy
                End If
                If Right(outputFile, 4).ToLower = ".xls" OrElse Right(outputFile, 5).ToLower = ".xlsx" Then
                    ' Late-bound COM automation. When no such server is available, the error is
                    ' resumed past, excel stays Nothing, and the export stops without the final
                    ' prompt.
                    excel = CreateObject("Excel.Application")
                    If excel Is Nothing Then
                        MsgBox(Nosa("excel"), MsgBoxStyle.Exclamation)
                        Exit Select
                    End If
                    excel.Workbooks.Add()
                    wks = excel.Worksheets(1)
                    wks.Cells.Select()
                    ' Formats every cell as text before filling, so values are stored exactly as
                    ' the list shows them rather than being turned into numbers or dates.
                    excel.Selection.NumberFormatLocal = "@"

                    'columns
                    For i1 = 0 To maxCol
                        wks.Cells(1, i1 + 1) = tlvRes.Columns.Item(i1).Text.Trim
                    Next
                    'data
                    i2 = 2
                    For Each lvi As ListViewItem In tlvRes.Items
                        For i1 = 0 To maxCol
                            wks.Cells(i2, i1 + 1) = lvi.SubItems(i1).Text
                        Next
                        i2 += 1
                    Next
                    excel.Cells.Font.Name = "Verdana"
                    excel.Cells.Font.Size = 12
                    ' Builds the column range by letter. With five columns, maxCol is 4 and
                    ' Chr(69) gives "A:E".
                    wks.Columns("A:" & Chr(64 + maxCol + 1)).EntireColumn.AutoFit()

                    ' Major version 12 and up saves .xlsx and older versions save .xls, so the
                    ' name is adjusted to match. "r.xls" becomes "r.xlsx" on a newer version, and
                    ' "r.xlsx" loses its last letter on an older one.
                    If CDec(excel.Version.ToString.Split(".")(0)) >= 12 Then
                        If Right(outputFile, 5).ToLower <> ".xlsx" Then outputFile = outputFile & "x"
                    Else
                        If Right(outputFile, 4).ToLower <> ".xls" Then outputFile = Left(outputFile, outputFile.Length - 1)
                    End If
                    excel.ActiveWorkbook.SaveAs(outputFile)
                    excel.Quit()
                Else
                    Dim writer As New StreamWriter(outputFile, False, System.Text.Encoding.UTF8)
                    Dim sepChar As String = String.Empty
                    If Right(outputFile, 4).ToLower = ".txt" Then
                        sepChar = vbTab
                    ElseIf Right(outputFile, 4).ToLower = ".csv" Then
                        sepChar = ","
                    Else
ReSelect:
                        ' Asks until a non-empty separator is entered; Cancel also returns an
                        ' empty string, so it asks again. "{Tab}" in any letter case stands for a
                        ' tab character.
                        sepChar = InputBox(Nosa("separator_common"), , "{Tab}", -1, -1)
                        If sepChar.Length < 1 Then GoTo ReSelect
                        If sepChar.ToLower = "{tab}" Then sepChar = vbTab
                    End If
                    Dim line As String = String.Empty
                    For i2 = 0 To maxCol
                        ' Comma-separated output wraps each field in double quotes, while other
                        ' separators write the text as is. Every field is followed by the
                        ' separator, and the surplus one is cut off after the loop.
                        line &= IIf(sepChar = ",", """" & tlvRes.Columns.Item(i2).Text.Trim & """", tlvRes.Columns.Item(i2).Text.Trim) & sepChar
                    Next
                    ' Removes the trailing separator by its length, which matters for
                    ' multi-character separators typed by the user.
                    line = line.Substring(0, line.Length - sepChar.Length)
                    writer.WriteLine(line)
                    For Each lvi As ListViewItem In tlvRes.Items
                        line = String.Empty
                        For i2 = 0 To maxCol
                            line &= IIf(sepChar = ",", """" & lvi.SubItems(i2).Text & """", lvi.SubItems(i2).Text) & sepChar
                        Next
                        line = line.Substring(0, line.Length - sepChar.Length)
                        writer.WriteLine(line)
                    Next
                    writer.Close()
                End If
                ' TFile.ExecFileFolder receives the final file name, including any new-copy-
                ' prefix or extension change made above.
                If MsgBox(Nosa("view_res"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then TFile.ExecFileFolder(outputFile)
        End Select
    End Sub
    ''' <summary>
    ''' 获取文件容量。
    ''' </summary>
    Sub VGetFileSize()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Offers the purchase page through Purchase(True), so its address carries source=bpiao. It
        ' then ends the whole process with End, whatever the answer.
        If MsgBox(Nosa("bpiao"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then Purchase(True)
        End
    End Sub
    ''' <summary>
    ''' 保存扫描设置。
    ''' </summary>
    Sub SaveSettingsP()
        ' Copies the startup, module and sound options from OPTW into settings, updates the Run
        ' value to match, and saves. It then shows either the pending error description or the
        ' success message.
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            'startup
            .autorun = OPTW.cbPAutoRun.Checked
            If .autorun Then
                Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WinExt", startPath & "\WinExt.exe", RegistryValueKind.String)
            Else
                ' DeleteValue with False does not fail when the value is already absent.
                Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                regkey.DeleteValue("WinExt", False)
                regkey.Close()
            End If
            ' A normal start stores N; otherwise T is stored.
            .start_pos = IIf(OPTW.rbPNormal.Checked, "N", "T").ToString

            'module
            Select Case True
                Case OPTW.cbModules.SelectedIndex = 0
                    .start_module = "C"
                Case OPTW.cbModules.SelectedIndex = 1
                    .start_module = "O"
                Case OPTW.cbModules.SelectedIndex = 2
                    .start_module = "U"
                Case OPTW.cbModules.SelectedIndex = 3
                    .start_module = "D"
                Case OPTW.cbModules.SelectedIndex = 4
                    .start_module = "S"
                Case OPTW.cbModules.SelectedIndex = 5
                    .start_module = "R"
                Case OPTW.cbModules.SelectedIndex = 6
                    .start_module = "A"
                Case OPTW.cbModules.SelectedIndex = 7
                    .start_module = "B"
                Case OPTW.cbModules.SelectedIndex = 8
                    .start_module = "Y"
                Case OPTW.cbModules.SelectedIndex = 9
                    .start_module = "T"
                Case OPTW.cbModules.SelectedIndex = 10
                    .start_module = "L"
            End Select

            'sound
            If OPTW.cbPlaySound.Checked AndAlso FileIO.FileSystem.FileExists(OPTW.tbSound.Text) Then
                .play_sound = OPTW.tbSound.Text
            Else
                .play_sound = ""
            End If

            .Save()
        End With
        ' Under On Error Resume Next, a failure anywhere above leaves Err set, so its description
        ' replaces the success message. In Debug runs the error is raised earlier instead.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If
        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' 选择扫描项目。
    ''' </summary>
    Sub SelectScanItem(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        ' Handles a scan tree selection. It writes the node's description into the progress label
        ' of the optimize or clean window, then selects and scrolls to the matching row in the
        ' current result list.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim lScannerProgress As Label
        ' Nodes named op.* use OPW's label; every other node uses CLW's.
        If e.Node.Name Like "op.*" Then
            lScannerProgress = OPW.lDescProg
        Else
            lScannerProgress = CLW.lDescProg
        End If
        If e.Node.Name Like "prv.*" Then
            If e.Node.Level = 0 Then
                ' Ampersands are doubled because a Label otherwise treats & as a mnemonic marker
                ' and hides it.
                lScannerProgress.Text = e.Node.Text.Replace("&", "&&")
            Else
                lScannerProgress.Text = e.Node.Parent.Text.Replace("&", "&&") & " -> " & e.Node.Text.Replace("&", "&&")
            End If
        Else
            ' Nodes outside the privacy tree show the localized entry whose key is the node name
            ' followed by .desc.
            lScannerProgress.Text = Nosa(e.Node.Name & ".desc")
        End If
        Dim tlv As TListView = GetResultList()
        Dim targetLvi As ListViewItem
        If tlv.Items.Count > 0 Then
            ' In the privacy list, rows are grouped by image index: prv.wma is 0, prv.gc 1, prv.me
            ' 2 and prv.mf 3. A group node picks the first row of its group, and a child node
            ' picks the first row in its group whose text equals the node text. prv.wma.* children
            ' use the plain text search instead.
            If tlv.Name = "tlvPrv" AndAlso Not e.Node.Name Like "prv.wma.*" Then
                For Each lvi As ListViewItem In tlv.Items
                    If e.Node.Name = "prv.wma" Then
                        If lvi.ImageIndex = 0 Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name = "prv.gc" Then
                        If lvi.ImageIndex = 1 Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name Like "prv.gc.*" Then
                        If lvi.ImageIndex = 1 AndAlso lvi.Text = e.Node.Text Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name = "prv.me" Then
                        If lvi.ImageIndex = 2 Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name Like "prv.me.*" Then
                        If lvi.ImageIndex = 2 AndAlso lvi.Text = e.Node.Text Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name = "prv.mf" Then
                        If lvi.ImageIndex = 3 Then targetLvi = lvi : Exit For
                    ElseIf e.Node.Name Like "prv.mf.*" Then
                        If lvi.ImageIndex = 3 AndAlso lvi.Text = e.Node.Text Then targetLvi = lvi : Exit For
                    End If
                Next
            Else
                ' An exact match on the item text only, with subitems ignored and no prefix
                ' search, starting at the first row.
                targetLvi = tlv.FindItemWithText(e.Node.Text, False, 0, False)
            End If

            If Not targetLvi Is Nothing Then
                tlv.BeginUpdate()
                ' Clears every other selection so only the matched row stays selected. BeginUpdate
                ' and EndUpdate keep the list from repainting after each change.
                For Each lvi As ListViewItem In tlv.Items
                    lvi.Selected = False
                Next
                targetLvi.Selected = True
                tlv.TopItem = targetLvi
                tlv.EndUpdate()
            End If
        End If
    End Sub
    ''' <summary>
    ''' 勾选扫描项目。
    ''' </summary>
    Sub CheckScanItem(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        ' Copies a tree node's check state onto the result rows it stands for and scrolls to the
        ' first row changed. Rows are matched by the same privacy-group rules as in
        ' SelectScanItem, but every matching row is updated, not only the first.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim tlv As TListView = GetResultList()
        tlv.BeginUpdate()
        Dim targetLvi As ListViewItem
        For Each lvi As ListViewItem In tlv.Items
            ' The empty Then branches let a matching row fall through to the update below, while
            ' Continue For skips the row. A privacy node outside the listed names matches no row.
            If tlv.Name = "tlvPrv" AndAlso Not e.Node.Name Like "prv.wma.*" Then
                If e.Node.Name = "prv.wma" Then
                    If lvi.ImageIndex = 0 Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name = "prv.gc" Then
                    If lvi.ImageIndex = 1 Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name Like "prv.gc.*" Then
                    If lvi.ImageIndex = 1 AndAlso lvi.Text = e.Node.Text Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name = "prv.me" Then
                    If lvi.ImageIndex = 2 Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name Like "prv.me.*" Then
                    If lvi.ImageIndex = 2 AndAlso lvi.Text = e.Node.Text Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name = "prv.mf" Then
                    If lvi.ImageIndex = 3 Then
                    Else
                        Continue For
                    End If
                ElseIf e.Node.Name Like "prv.mf.*" Then
                    If lvi.ImageIndex = 3 AndAlso lvi.Text = e.Node.Text Then
                    Else
                        Continue For
                    End If
                Else
                    Continue For
                End If
            Else
                ' Outside the privacy groups, a row matches when its text equals the node text
                ' exactly.
                If lvi.Text = e.Node.Text Then
                Else
                    Continue For
                End If
            End If
            lvi.Checked = e.Node.Checked
            If targetLvi Is Nothing Then
                targetLvi = lvi
            End If
        Next
        If Not targetLvi Is Nothing Then
            tlv.TopItem = targetLvi
        End If
        tlv.EndUpdate()
    End Sub
    ''' <summary>
    ''' 排序资源列。
    ''' </summary>
    Sub SortColumn(ByVal sender As Object, ByVal e As ColumnClickEventArgs)
        ' Column click handler that removes the arrow marker from every header, flips the sort
        ' order and marks the clicked header. Any order other than ascending, including None on
        ' the first click, becomes ascending.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim lv As TListView = CType(sender, TListView)
        For Each col As ColumnHeader In lv.Columns
            col.Text = col.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        If lv.Sorting = Windows.Forms.SortOrder.Ascending Then
            lv.Sorting = Windows.Forms.SortOrder.Descending
            lv.Columns.Item(e.Column).Text &= " ▼"
        Else
            lv.Sorting = Windows.Forms.SortOrder.Ascending
            lv.Columns.Item(e.Column).Text &= " ▲"
        End If
        ' Assigning a new comparer re-sorts the list on the clicked column in the chosen order.
        lv.ListViewItemSorter = New ListViewItemComparer(e.Column, lv.Sorting)
        ' The order and column are saved only when RAW's Text is C.
        If RAW.Text = "C" Then
            My.Settings.ra_sort_order = lv.Sorting
            My.Settings.ra_sort_col = e.Column
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' 设置按钮的皮肤。
    ''' </summary>
    Sub SetButtonsTheme(ByRef f As Form)
        ' Colours buttons with the theme's main colour and the banner colour for hover, at three
        ' depths: the form's direct children, the children of its panels, and the children of
        ' panels inside those panels. Buttons deeper down or inside other container types are left
        ' alone. SetThemes must have filled the theme table first.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim b As Button
        For Each c As Control In f.Controls
            If TypeOf c Is Button Then
                b = CType(c, Button)
                b.BackColor = theme.Item("main")
                b.FlatAppearance.MouseOverBackColor = theme.Item("banner")
            End If
            If TypeOf c Is Panel Then
                Dim p As Panel = CType(c, Panel)
                For Each ic As Control In p.Controls
                    If TypeOf ic Is Button Then
                        b = CType(ic, Button)
                        b.BackColor = theme.Item("main")
                        b.FlatAppearance.MouseOverBackColor = theme.Item("banner")
                    End If
                    If TypeOf ic Is Panel Then
                        For Each pic As Control In CType(ic, Panel).Controls
                            If TypeOf pic Is Button Then
                                b = CType(pic, Button)
                                b.BackColor = theme.Item("main")
                                b.FlatAppearance.MouseOverBackColor = theme.Item("banner")
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' 设置右键菜单的皮肤。
    ''' </summary>
    Sub SetCMSTheme(ByRef cms As ContextMenuStrip)
        ' Installs a renderer that uses the banner colour for hover. It paints menu items up to
        ' three levels deep with the main colour and white text, and the type checks skip
        ' separators and other non-menu items.
        If Not startPath Like "*Debug" Then On Error Resume Next
        cms.Renderer = New CMSMouseOverColorRenderer(theme.Item("banner"))
        Dim tsmi As ToolStripMenuItem
        Dim stsmi As ToolStripMenuItem
        Dim thstsmi As ToolStripMenuItem
        For Each tsmio As Object In cms.Items
            If TypeOf tsmio Is ToolStripMenuItem Then
                tsmi = CType(tsmio, ToolStripMenuItem)
                tsmi.BackColor = theme.Item("main")
                tsmi.ForeColor = Color.White
                For Each Ostsmi As Object In tsmi.DropDownItems
                    If TypeOf Ostsmi Is ToolStripMenuItem Then
                        stsmi = CType(Ostsmi, ToolStripMenuItem)
                        stsmi.BackColor = theme.Item("main")
                        stsmi.ForeColor = Color.White
                        For Each Othstsmi As Object In stsmi.DropDownItems
                            If TypeOf Othstsmi Is ToolStripMenuItem Then
                                thstsmi = CType(Othstsmi, ToolStripMenuItem)
                                thstsmi.BackColor = theme.Item("main")
                                thstsmi.ForeColor = Color.White
                            End If
                        Next
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' 加载窗体中的文字。
    ''' </summary>
    ''' <param name="f">窗体。</param>
    ''' <param name="tt">窗体中的ToolTip。</param>
    Sub LoadControlsText(ByRef f As Form, ByRef tt As ToolTip)
        ' Localizes a form by convention: a control's AccessibleDescription holds the key for its
        ' text, and its AccessibleName holds the key for its tooltip. The walk covers the same
        ' three depths as SetButtonsTheme.
        If Not startPath Like "*Debug" Then On Error Resume Next
        For Each c As Control In f.Controls
            If Not c.AccessibleDescription Is Nothing AndAlso c.AccessibleDescription.Length > 0 Then c.Text = Nosa(c.AccessibleDescription)
            If Not c.AccessibleName Is Nothing AndAlso c.AccessibleName.Length > 0 Then tt.SetToolTip(c, Nosa(c.AccessibleName))
            If TypeOf c Is Panel Then
                For Each ic As Control In c.Controls
                    If Not ic.AccessibleDescription Is Nothing AndAlso ic.AccessibleDescription.Length > 0 Then
                        ' Second-level boxes named tbTS and tbTE keep text that already starts
                        ' with a dot, such as a typed ".jpg", and get the localized text only
                        ' otherwise. Every other control with a key is always overwritten.
                        If General.InStrings(ic.Name, {"tbTS", "tbTE"}) AndAlso Not ic.Text.StartsWith(".", StringComparison.Ordinal) Then
                            ic.Text = Nosa(ic.AccessibleDescription)
                        ElseIf Not General.InStrings(ic.Name, {"tbTS", "tbTE"}) Then
                            ic.Text = Nosa(ic.AccessibleDescription)
                        End If
                    End If
                    If Not ic.AccessibleName Is Nothing AndAlso ic.AccessibleName.Length > 0 Then tt.SetToolTip(ic, Nosa(ic.AccessibleName))
                    If TypeOf ic Is Panel Then
                        For Each pic As Control In ic.Controls
                            If Not pic.AccessibleDescription Is Nothing AndAlso pic.AccessibleDescription.Length > 0 Then pic.Text = Nosa(pic.AccessibleDescription)
                            If Not pic.AccessibleName Is Nothing AndAlso pic.AccessibleName.Length > 0 Then tt.SetToolTip(pic, Nosa(pic.AccessibleName))
                        Next
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' 加载右键菜单中的文字。
    ''' </summary>
    ''' <param name="cms">右键菜单。</param>
    Sub LoadMenusText(ByRef cms As ContextMenuStrip)
        ' Translates menu items by the same AccessibleDescription key convention, but only
        ' top-level items and their direct submenu items.
        If Not startPath Like "*Debug" Then On Error Resume Next
        For Each tsmio As Object In cms.Items
            If TypeOf tsmio Is ToolStripMenuItem Then
                Dim tsmi As ToolStripMenuItem = CType(tsmio, ToolStripMenuItem)
                If Not tsmi.AccessibleDescription Is Nothing AndAlso tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = Nosa(tsmi.AccessibleDescription)
                For Each Ostsmi As Object In tsmi.DropDownItems
                    If TypeOf Ostsmi Is ToolStripMenuItem Then
                        Dim stsmi As ToolStripMenuItem = CType(Ostsmi, ToolStripMenuItem)
                        If Not stsmi.AccessibleDescription Is Nothing AndAlso stsmi.AccessibleDescription.Length > 0 Then stsmi.Text = Nosa(stsmi.AccessibleDescription)
                    End If
                Next
            End If
        Next
    End Sub
    ''' <summary>
    ''' 获取结果列表。
    ''' </summary>
    ''' <returns>当前模块所使用的结果Listview。</returns>
    Function GetResultList() As TListView
        ' Decides which list the selection, checking and export routines use. OPW's list wins when
        ' OPW's Text is C; otherwise it is the clean-window list whose radio button is checked,
        ' tested in the order registry, privacy, system. Nothing is returned when none applies.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case True
            Case OPW.Text = "C"
                Return OPW.tlv
            Case CLW.rbReg.Checked
                Return CLW.tlvReg
            Case CLW.rbPrv.Checked
                Return CLW.tlvPrv
            Case CLW.rbSys.Checked
                Return CLW.tlvSys
        End Select
        Return Nothing
    End Function
#End Region

End Module

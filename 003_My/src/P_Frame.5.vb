Partial Public Class P_Frame
    Inherits Form

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Every module window is placed just right of the module buttons and below the info strip.
        workAreaLoc = New Point(pModule.Width, pInfo.Bottom)
        ApplyTheme()
        ' The window leaves 38.2% of the spare working area to its left and above it.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382
        ' "L" opens the module that was open last; the codes are those ModuleButtons_Click saves.
        Dim m As String = My.Settings.start_module
        If m = "L" Then m = My.Settings.last_module
        Select Case m
            Case "C" : bCL.PerformClick()
            Case "O" : bOP.PerformClick()
            Case "U" : bKL.PerformClick()
            Case "D" : bD2F.PerformClick()
            Case "S" : bFS.PerformClick()
            Case "R" : bRA.PerformClick()
            Case "A" : bAM.PerformClick()
            Case "B" : bBO.PerformClick()
            Case "Y" : bSR.PerformClick()
            Case "T" : bTO.PerformClick()
        End Select
        LoadLangText()
    End Sub

    ''' <summary>
    ''' A running find, clean or optimisation is asked about before the plain exit question, which
    ''' is asked only for a close by the user. Anything but Yes keeps the window open.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case True
            Case InStrings(D2FW.bFind.Tag.ToString, "F", "P")
                If MsgBox(Nosa("finding"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                    e.Cancel = True
                Else
                    D2FW.bFind.Tag = "S"
                End If
            Case CLW.bScan.Tag.ToString = "S", CLW.bClean.Tag.ToString = "C", CLW.bRegRestore.Tag.ToString = "R"
                If MsgBox(Nosa("clean_working"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
            Case OPW.bAnalyse.Tag.ToString = "A", OPW.bOptimize.Tag.ToString = "O", OPW.bRestore.Tag.ToString = "R"
                If MsgBox(Nosa("optimize_working"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
            Case e.CloseReason = CloseReason.UserClosing
                If MsgBox(Nosa("ask_exit"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then e.Cancel = True
        End Select
        ' Saved while the module windows still hold what was set; once closed they are disposed. A
        ' window not opened in this session holds only its defaults, so it saves nothing.
        If Not e.Cancel Then
            If RAW.Created Then RASaveSettings()
            RACleanData()
            If D2FW.Created Then SaveScanScope()
        End If
    End Sub

    ''' <summary>
    ''' F1 opens the help. Each other key lists, per module window, the button or menu item it
    ''' clicks there; only the open window, the one whose Text is "C", takes it.
    ''' </summary>
    Private Sub Me_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim targets As Object(,) = New Object(-1, -1) {}
        Select Case True
            Case e.KeyCode = Keys.F1 : cmsHelp_ItemClicked(tsmiHelp, New ToolStripItemClickedEventArgs(tsmiHelp))
            Case e.KeyCode = Keys.F7 : targets = {{FSW, FSW.bOpt}, {AMW, AMW.bOpt}}
            Case e.KeyCode = Keys.F2 : targets = {{FSW, FSW.bRename}, {BOW, BOW.bRename}, {RAW, RAW.bRename}}
            Case e.KeyCode = Keys.F3 : targets = {{AMW, AMW.bFind}, {BOW, BOW.bFind}}
            Case e.KeyCode = Keys.F4 : targets = {{FSW, FSW.bPath}, {AMW, AMW.bPath}, {RAW, RAW.bPath}, {BOW, BOW.bPath}}
            Case e.Alt AndAlso e.KeyCode = Keys.Return : targets = {{FSW, FSW.bProp}, {RAW, RAW.bPro}, {BOW, BOW.bPro}}
            Case e.Alt AndAlso e.KeyCode = Keys.Up : targets = {{BOW, BOW.bUp}}
            Case e.Shift AndAlso e.KeyCode = Keys.Delete : targets = {{FSW, FSW.bDel}, {BOW, BOW.bDel}}
            Case e.KeyCode = Keys.Delete : targets = {{FSW, FSW.bRB}, {BOW, BOW.bRB}}
            Case e.Control AndAlso e.KeyCode = Keys.A : targets = {{BOW, BOW.bAll}}
            Case e.Control AndAlso e.KeyCode = Keys.I : targets = {{BOW, BOW.bInvert}}
            Case e.Control AndAlso e.KeyCode = Keys.C : targets = {{FSW, FSW.bCopy}, {BOW, BOW.bCopy}, {RAW, RAW.bCopy}}
            Case e.Control AndAlso e.KeyCode = Keys.M : targets = {{FSW, FSW.bMove}, {BOW, BOW.bMove}, {RAW, RAW.bMove}}
            Case e.Control AndAlso e.KeyCode = Keys.O : targets = {{BOW, BOW.bOutput}}
            Case e.KeyCode = Keys.F5 : targets = {{FSW, FSW.tsmiReloadSel}, {D2FW, D2FW.bFind}, {AMW, AMW.bRef}, {CLW, CLW.bScan}, {OPW, OPW.bAnalyse}}
            Case e.KeyCode = Keys.F8 : targets = {{FSW, FSW.tsmiReloadAll}}
            Case e.Control AndAlso e.KeyCode = Keys.R : targets = {{D2FW, D2FW.bReset}, {BOW, BOW.bRemove}, {RAW, RAW.bReset}}
            Case e.Control AndAlso e.KeyCode = Keys.L : targets = {{RAW, RAW.bLoc}, {BOW, BOW.bClear}}
            Case e.Control AndAlso e.KeyCode = Keys.D AndAlso FSW.Text = "C"
                With FSW.lbRight
                    ' Item 0 is the prompt and is never removed.
                    .SetSelected(0, False)
                    If .SelectedItems.Count > 0 Then
                        If MsgBox(Nosa("remove_right"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
                    End If
                    Dim itemSize As Long, itemPath As String
                    ' Walks backwards so RemoveAt does not shift the items still to be visited.
                    ' The Tag "fileCount|fileBytes|folderCount|folderBytes" loses each removed item.
                    For i As Integer = .Items.Count - 1 To 1 Step -1
                        If .GetSelected(i) Then
                            itemPath = FSGetResFullPath(.Items(i).ToString).Trim
                            itemSize = 0
                            If .Items(i).ToString Like "* 0" & Nosa("byte") Then
                                itemSize = 0
                            ElseIf FileIO.FileSystem.FileExists(itemPath) Then
                                itemSize = CLng(New IWshRuntimeLibrary.FileSystemObject().GetFile(itemPath).Size)
                            Else
                                itemSize = CLng(New IWshRuntimeLibrary.FileSystemObject().GetFolder(itemPath).Size)
                            End If
                            If .Tag IsNot Nothing AndAlso .Tag.ToString.Trim.Length > 0 Then
                                Dim tagParts() As String = .Tag.ToString.Split("|"c)
                                If FileIO.FileSystem.FileExists(itemPath) Then
                                    .Tag = (CInt(tagParts(0)) - 1).ToString & "|" & (CLng(tagParts(1)) - itemSize).ToString & "|" & tagParts(2) & "|" & tagParts(3)
                                ElseIf FileIO.FileSystem.DirectoryExists(itemPath) Then
                                    .Tag = tagParts(0) & "|" & tagParts(1) & "|" & (CInt(tagParts(2)) - 1).ToString & "|" & (CLng(tagParts(3)) - itemSize).ToString
                                End If
                            End If
                            .Items.RemoveAt(i)
                        End If
                    Next
                End With
                FSUpdateCheckedSum()
        End Select
        For i As Integer = 0 To targets.GetUpperBound(0)
            If targets(i, 0).Text = "C" Then targets(i, 1).PerformClick() : Exit For
        Next
    End Sub

    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLang.MouseEnter, lFB.MouseEnter, lTwitter.MouseEnter, lYTB.MouseEnter, lMenu.MouseEnter, lThemes.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("main")
    End Sub

    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLang.MouseLeave, lFB.MouseLeave, lTwitter.MouseLeave, lYTB.MouseLeave, lMenu.MouseLeave, lThemes.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub

    Private Sub License_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLicType.Click, tsmiRetrieve.Click, tsmiInputKey.Click, tsmiBuy.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiInputKey" : InputKey(Me, lProgress)
                Case "tsmiBuy" : Purchase(False)
                Case "tsmiRetrieve"
                    Select Case My.Settings.lang
                        Case "de" : OpenRes(My.Settings.u_key_de)
                        Case "fr" : OpenRes(My.Settings.u_key_fr)
                        Case "sc" : OpenRes(My.Settings.u_key_sc)
                        Case "tc" : OpenRes(My.Settings.u_key_tc)
                        Case Else : OpenRes(My.Settings.u_key)
                    End Select
            End Select
        Else
            ' While a task runs, the licence label does nothing, as the home link.
            If D2FW.bFind.Tag.ToString = "F" _
                OrElse CLW.bScan.Tag.ToString = "S" _
                OrElse CLW.bClean.Tag.ToString = "C" _
                OrElse OPW.bAnalyse.Tag.ToString = "A" _
                OrElse OPW.bOptimize.Tag.ToString = "O" _
                OrElse OPW.bRestore.Tag.ToString = "R" _
                OrElse CLW.bRegRestore.Tag.ToString = "R" _
                Then Exit Sub
            ' A licensed copy gets the licence menu; the Free edition gets the upgrade dialog.
            If licenseType.Length > 0 Then
                cmsLicense.Show(lLicType, 0, lLicType.Height)
            Else
                P_Upgrade.ShowDialog(Me)
            End If
        End If
    End Sub

    Private Sub tPos_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tPos.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Ticks once per start: with start_pos "T" the window starts in the tray.
        If My.Settings.start_pos = "T" Then Me.Hide()
        tPos.Stop()
    End Sub

    Private Sub ni_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ni.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Mono raises Resize inside Show while the window is still minimised; _showing keeps
        ' Me_Resize from hiding it again.
        _showing = True
        MyBase.Show()
        _showing = False
        WindowState = FormWindowState.Normal
        Activate()
    End Sub

    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        lVer.Text = Nosa("version") & "30.0 (" & Nosa("build") & "099)"
        Select Case True
            Case CLW.Text = "C" : lInfo.Text = Nosa("cl_desc")
            Case OPW.Text = "C" : lInfo.Text = Nosa("op_desc")
            Case D2FW.Text = "C" : lInfo.Text = Nosa("d2f_desc")
            Case FSW.Text = "C" : lInfo.Text = Nosa("fs_desc")
            Case RAW.Text = "C" : lInfo.Text = Nosa("ra_desc")
            Case AMW.Text = "C" : lInfo.Text = Nosa("am_desc")
            Case BOW.Text = "C" : lInfo.Text = Nosa("bo_desc")
            Case SRW.Text = "C" : lInfo.Text = Nosa("sr_desc")
            Case TOW.Text = "C" : lInfo.Text = Nosa("to_desc")
            Case KLW.Text = "C" : lInfo.Text = Nosa("kl_desc")
            Case OPTW.Text = "C" : lInfo.Text = Nosa("opt_desc")
        End Select
        LoadControlsText(Me, tt)
        LoadMenusText(cmsHelp)
        LoadMenusText(cmsThemes)
        LoadMenusText(cmsLicense)
        tsmiAbout.Text = Nosa("about") & "WinExt®"
        ' Language names are written in their own script and never translated; only the last
        ' entry is. The "-" entry becomes a separator.
        cmsLangs.Items.Clear()
        For Each s As String In {"Deutsch", "English", "Français", "Italiano", "Polski", "Português (Brasil)", "Slovenščina", "Suomi", "Türkçe", "Русский", "العربية", "한국어", "简体中文", "繁體中文", "-", Nosa("translate")}
            cmsLangs.Items.Add(s)
        Next
        ' The current language is ticked; an unknown code ticks English.
        Dim i As Integer = Array.IndexOf({"de", "en", "fr", "it", "pl", "pt_br", "sl", "fi", "tr", "ru", "ar", "ko", "sc", "tc"}, My.Settings.lang)
        CType(cmsLangs.Items(If(i < 0, 1, i)), ToolStripMenuItem).Checked = True
        SetCMSTheme(cmsLangs)
        Me_Resize(Me, New EventArgs)
    End Sub
End Class

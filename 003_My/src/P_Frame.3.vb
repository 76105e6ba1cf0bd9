' Keeps the main window's layout and background checks working. The Resize handler finds the first
' child window whose Text is "C", sizes it to fill the work area, and then lays out that window's
' own controls. Three timers each fire once and stop themselves. Each compares a value from the
' running program (the executable's size, the license user or company, the saved key) with a
' stored value, and calls VGetFileSize when they disagree. The context menu handlers launch recent
' paths or switch the interface language. Outside a path ending in "Debug", every handler turns on
' On Error Resume Next, so a failing statement is skipped and the handler carries on.
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports System.Media
Imports Microsoft.VisualBasic.FileIO
Imports BRIROVO

Partial Public Class P_Frame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When set, minimizing leaves the window visible instead of hiding it; Me_Resize reads it but
    ''' never assigns it.
    ''' </summary>
    Private _showing As Boolean
    Friend WithEvents tCU As System.Windows.Forms.Timer
    Friend WithEvents tLK As System.Windows.Forms.Timer
    Friend WithEvents tDS As System.Windows.Forms.Timer
    ''' <summary>
    ''' Each item's Tag holds a path, which cmsSUAC_ItemClicked either opens or drops from the menu.
    ''' </summary>
    Friend WithEvents cmsSUAC As System.Windows.Forms.ContextMenuStrip

    Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Minimizing hides the form and stops here, so none of the layout below runs against a
        ' minimized client size.
        If WindowState = FormWindowState.Minimized AndAlso Not _showing Then Hide() : Exit Sub
        ' With KLW open, the width is held at 929 pixels. Setting Width raises Resize again, and
        ' that pass skips this line because the width now matches.
        If KLW.Text = "C" AndAlso Width <> 929 Then WindowState = FormWindowState.Normal : Width = 929
        pBottom.Top = ClientSize.Height - pBottom.Height
        lCompLogo.Left = ClientSize.Width - lCompLogo.Width
        ' Centers lLicType in the gap between the right edge of lEFN and lCompLogo. For example,
        ' with lEFN at 10 and 100 wide, lCompLogo.Left 600 and lLicType 90 wide: (600-10-100-90)/2
        ' = 200, plus 110 gives 310.
        lLicType.Left = (lCompLogo.Left - lEFN.Left - lEFN.Width - lLicType.Width) / 2 + lEFN.Left + lEFN.Width
        ' The header links are chained right to left with 9-pixel gaps. Each Left depends on the
        ' one set just before it, so these lines must stay in this order.
        lMenu.Left = ClientSize.Width - pModule.Width - 9 - lLang.Width
        lYTB.Left = lMenu.Left - 9 - lMenu.Width
        lTwitter.Left = lYTB.Left - 9 - lYTB.Width
        lFB.Left = lTwitter.Left - 9 - lTwitter.Width
        lLang.Left = lFB.Left - 9 - lFB.Width
        lThemes.Left = lLang.Left - 9 - lLang.Width
        ' If no window reports "C", tOpenedForm stays Nothing. The Size assignment then raises,
        ' and outside Debug the Resume Next handler skips it.
        Dim tOpenedForm As Form
        ' Select Case True takes the first condition that is true, so if several windows report
        ' "C", the earliest one in this list wins.
        Select Case True
            Case D2FW.Text = "C" : tOpenedForm = D2FW
            Case FSW.Text = "C" : tOpenedForm = FSW
            Case OPW.Text = "C" : tOpenedForm = OPW
            Case OPTW.Text = "C" : tOpenedForm = OPTW
            Case CLW.Text = "C" : tOpenedForm = CLW
            Case BOW.Text = "C" : tOpenedForm = BOW
            Case RAW.Text = "C" : tOpenedForm = RAW
            Case AMW.Text = "C" : tOpenedForm = AMW
            Case SRW.Text = "C" : tOpenedForm = SRW
            Case TOW.Text = "C" : tOpenedForm = TOW
            Case KLW.Text = "C" : tOpenedForm = KLW
        End Select
        ' The window fills the area right of pModule and between workAreaLoc.Y and pBottom. For
        ' example, a 1000x700 client area with pModule 200 wide, pBottom 40 high and workAreaLoc.Y
        ' of 60 gives an 800x600 window.
        tOpenedForm.Size = New Size(ClientSize.Width - pModule.Width, _
                                    ClientSize.Height - pBottom.Height - workAreaLoc.Y)
        ' This second pass lays out only the controls inside the window chosen above, using its
        ' new client size.
        Select Case True
            Case OPTW.Text = "C"
                With OPTW
                    ' pD2F fills its parent apart from pModule. The pages sized just below copy
                    ' its size, so it must be set first.
                    .pD2F.Width = .pD2F.Parent.ClientSize.Width - .pModule.Width
                    .pD2F.Height = .pD2F.Parent.ClientSize.Height
                    .llAutoScan.Width = .pD2F.ClientSize.Width + 1
                    .pFS.Size = .pD2F.Size
                    .pAM.Size = .pD2F.Size
                    .pP.Size = .pD2F.Size
                    .pRA.Size = .pD2F.Size
                    ' The sound controls are placed right to left from the edge of pP, and tbSound
                    ' takes whatever width remains.
                    .llStop.Left = .pP.ClientSize.Width - 9 - .llStop.Width
                    .llPlay.Left = .llStop.Left - 9 - .llPlay.Width
                    .llSelSound.Left = .llPlay.Left - 9 - .llSelSound.Width
                    .tbSound.Width = .llSelSound.Left - 9 - .tbSound.Left
                    ' Every Save button takes the width of bD2FReset before any Left is computed
                    ' from it.
                    .bD2FSave.Width = .bD2FReset.Width
                    .bPSave.Width = .bD2FSave.Width
                    .bFSSave.Width = .bD2FSave.Width
                    .bAMSave.Width = .bD2FSave.Width
                    .bRASave.Width = .bD2FSave.Width
                    .bD2FSave.Left = .pD2F.ClientSize.Width - 9 - .bD2FSave.Width
                    .bD2FReset.Left = .bD2FSave.Left
                    .bFSSave.Left = .bD2FSave.Left
                    .bFSReset.Left = .bD2FReset.Left
                    .bPSave.Left = .bD2FSave.Left
                    .bPReset.Left = .bD2FReset.Left
                    .cbModules.Width = .bPReset.Left - 9 - .cbModules.Left
                    .bAMReset.Left = .pAM.ClientSize.Width - 9 - .bAMReset.Width
                    .bAMSave.Left = .bAMReset.Left - 9 - .bAMSave.Width
                    .lRAHiddenItems.Width = .pRA.ClientSize.Width - 18
                    .tlvRAHidden.Width = .lRAHiddenItems.Width
                    .tlvRAHidden.Height = .pRA.ClientSize.Height - 18 - .bRASave.Height - _
                        .tlvRAHidden.Top
                    .bRAReset.Left = .bAMReset.Left
                    .bRASave.Left = .bAMSave.Left
                    .bRAReset.Top = .tlvRAHidden.Top + .tlvRAHidden.Height + 9
                    .bRASave.Top = .bRAReset.Top
                    ' iAdd ends as the widest of the three link labels, so all three share one
                    ' left edge that clears the widest. For example, widths 40, 55 and 48 give
                    ' iAdd = 55.
                    Dim iAdd As Integer = .llD2FAdd.Width
                    If .llD2FDel.Width > iAdd Then iAdd = .llD2FDel.Width
                    If .llD2FCls.Width > iAdd Then iAdd = .llD2FCls.Width
                    .llD2FAdd.Left = .pP.ClientSize.Width - 9 - iAdd
                    .llD2FDel.Left = .llD2FAdd.Left
                    .llD2FCls.Left = .llD2FAdd.Left
                    .lbD2FExclude.Width = .llD2FAdd.Left - 9 - .lbD2FExclude.Left
                    ' The exclude list runs from its Top down to the bottom edge of pD2F.
                    .lbD2FExclude.Height = .pD2F.ClientSize.Height - .lbD2FExclude.Top
                    .lAMActions.Width = .pAM.ClientSize.Width - 9 - .lAMActions.Left
                    .pAMActions.Width = .lAMActions.Width
                    .lAMTypes.Width = .lAMActions.Width
                    .pAMTypes.Width = .lAMActions.Width
                    .tbAMOnlyTypes.Width = .pAMTypes.ClientSize.Width - 18
                    .tbAMExcludeTypes.Width = .tbAMOnlyTypes.Width
                End With
            Case D2FW.Text = "C"
                With D2FW
                    .bFind.Left = .ClientSize.Width - 9 - .bFind.Width
                    .lTypes.Width = .ClientSize.Width - 9 - .lTypes.Left
                    ' llResetTypes stays right-aligned with the end of lTypes.
                    .llResetTypes.Left = .lTypes.Left + .lTypes.Width - .llResetTypes.Width
                    .pTypes.Width = .lTypes.Width
                    .tbTS.Width = .pTypes.Width - 9 - .tbTS.Left
                    .tbTE.Width = .tbTS.Width
                    .lCurrent.Width = .lTypes.Width
                    .lPrompt.Width = .lTypes.Width
                    .pProgress.Width = .lTypes.Width
                End With
            Case BOW.Text = "C"
                With BOW
                    ' The splitter is two pixels larger than the client area in each direction, so
                    ' it reaches past the window's edges.
                    .sc.Width = .ClientSize.Width + 2
                    .sc.Height = .ClientSize.Height + 2
                    .tlvSource.Width = .scRight.ClientSize.Width + 2
                    .tlvSource.Height = .scRight.Panel1.ClientSize.Height - .tlvSource.Top + 1
                    .tlvTarget.Width = .tlvSource.Width
                    .tlvTarget.Height = .scRight.Panel2.ClientSize.Height - _
                        .tlvTarget.Top + 1
                    ' The first target column fills the list width minus 36 pixels.
                    .tlvTarget.Columns(0).Width = .tlvTarget.ClientSize.Width - 36
                    .sc.Panel2MinSize = 405
                End With
            Case FSW.Text = "C"
                With FSW
                    .sc.Width = .ClientSize.Width + 2
                    ' The height leaves room below the splitter for lHL and lChecked plus 27
                    ' pixels, which is three 9-pixel gaps.
                    .sc.Height = .ClientSize.Height - .sc.Top - 27 - .lHL.Height - _
                        .lChecked.Height
                    ' This uses the outer Width rather than ClientSize, unlike the other
                    ' right-aligned buttons.
                    .bOpt.Left = .Width - 9 - .bOpt.Width
                    .lHL.Top = .sc.Top + .sc.Height + 9
                    .lChecked.Top = .lHL.Top + .lHL.Height + 9
                    .sc.Panel2MinSize = 210
                End With
            Case OPW.Text = "C"
                With OPW
                    .sc.Width = .ClientSize.Width + 2
                    .sc.Height = .ClientSize.Height - .sc.Top - 27 - .bAnalyse.Height - _
                        .lDescProg.Height
                    .lDescProg.Top = .sc.Top + .sc.Height + 9
                    .lDescProg.Width = .ClientSize.Width - .lDescProg.Left
                    .bAnalyse.Top = .lDescProg.Top + .lDescProg.Height + 9
                    .bOptimize.Top = .bAnalyse.Top
                    .bRestore.Top = .bAnalyse.Top
                    ' The link labels are centered vertically on the button row: half the height
                    ' difference is added to bAnalyse.Top.
                    .llExport.Top = .bAnalyse.Top + (.bAnalyse.Height - .llExport.Height) / 2
                    .llRecom.Top = .llExport.Top
                    .llAll.Top = .llExport.Top
                    .llNone.Top = .llExport.Top
                    .bRestore.Left = .ClientSize.Width - 9 - .bRestore.Width
                    .bOptimize.Left = .bRestore.Left - .bOptimize.Width - 9
                    .llRecom.Left = .bAnalyse.Left + .bAnalyse.Width + 9
                    .llAll.Left = .llRecom.Left + .llRecom.Width + 9
                    .llNone.Left = .llAll.Left + .llAll.Width + 9
                    .llExport.Left = .bOptimize.Left - 9 - .llExport.Width
                    .sc.Panel2MinSize = 200
                    .pProgress.Width = .ClientSize.Width - 9 - .pProgress.Left
                    ' The bar label is scaled by the percentage in its own text. With pProgress
                    ' 400 wide and the text "35%": 400/100*35 = 140. Text that CInt cannot parse
                    ' raises an error here.
                    .lProgText.Width = .pProgress.Width / 100 * _
                        CInt(.lProgText.Text.Replace("%", ""))
                End With
            Case CLW.Text = "C"
                With CLW
                    .sc.Width = .ClientSize.Width + 2
                    .sc.Height = .ClientSize.Height - .sc.Top - 27 - .bScan.Height - .lDescProg.Height
                    .lDescProg.Top = .sc.Top + .sc.Height + 9
                    .lDescProg.Width = .ClientSize.Width - .lDescProg.Left
                    .bScan.Top = .lDescProg.Top + .lDescProg.Height + 9
                    .bClean.Top = .bScan.Top
                    .bRegRestore.Top = .bScan.Top
                    .llOpenLoc.Top = .bScan.Top + (.bScan.Height - .llOpenLoc.Height) / 2
                    .llRecom.Top = .llOpenLoc.Top
                    .llPro.Top = .llOpenLoc.Top
                    .llAll.Top = .llOpenLoc.Top
                    .llNone.Top = .llOpenLoc.Top
                    .llExport.Top = .llOpenLoc.Top
                    ' bClean sits left of bRegRestore only while bRegRestore is shown; otherwise
                    ' bClean takes the right edge. The link labels chain leftward from bClean in
                    ' either case.
                    If .bRegRestore.Visible Then
                        .bRegRestore.Left = .ClientSize.Width - 9 - .bRegRestore.Width
                        .bClean.Left = .bRegRestore.Left - 9 - .bClean.Width
                    Else
                        .bClean.Left = .ClientSize.Width - 9 - .bClean.Width
                    End If

                    .llRecom.Left = .bScan.Left + .bScan.Width + 9
                    .llAll.Left = .llRecom.Left + .llRecom.Width + 9
                    .llNone.Left = .llAll.Left + .llAll.Width + 9
                    .llExport.Left = .bClean.Left - 9 - .llExport.Width
                    .llPro.Left = .llExport.Left - 9 - .llPro.Width
                    .llOpenLoc.Left = .llPro.Left - 9 - .llOpenLoc.Width
                    .sc.Panel2MinSize = 260

                    .pProgress.Width = .ClientSize.Width - 9 - .pProgress.Left
                    .lProgText.Width = .pProgress.Width / 100 * _
                        CInt(.lProgText.Text.Replace("%", ""))
                End With
            Case RAW.Text = "C"
                With RAW
                    .tlv.Width = .ClientSize.Width + 2
                    ' The list ends where pFilter begins, so pFilter sits flush against its bottom
                    ' edge.
                    .tlv.Height = .ClientSize.Height - .tlv.Top - .pFilter.Height
                    .pFilter.Top = .tlv.Top + .tlv.Height
                    .pFilter.Width = .ClientSize.Width
                    ' If licenseType has fewer than two characters, lGoPro is kept at the right of
                    ' the filter box, which shrinks to make room. Otherwise the box runs to 9
                    ' pixels from the edge.
                    If licenseType.Length < 2 Then
                        .tbFilter.Width = .pFilter.ClientSize.Width - 4 - _
                            .lGoPro.Width - .tbFilter.Left
                        .lGoPro.Left = .tbFilter.Left + .tbFilter.Width + 2
                    Else
                        .tbFilter.Width = .pFilter.ClientSize.Width - 9 - _
                            .tbFilter.Left
                    End If
                End With
            Case AMW.Text = "C"
                With AMW
                    .tlv.Width = .ClientSize.Width + 2
                    ' The space left below the list holds the rbExact row and the cbExact row,
                    ' plus 27 pixels for three 9-pixel gaps.
                    .tlv.Height = .ClientSize.Height - .tlv.Top - .cbExact.Height - _
                        .rbExact.Height - 27
                    .bOpt.Left = .Width - 9 - .bOpt.Width
                    .rbExact.Top = .tlv.Top + .tlv.Height + 9
                    .rbSpecific.Top = .rbExact.Top
                    .cbExact.Top = .rbExact.Top + .rbExact.Height + 9
                    .dtpF.Top = .cbExact.Top
                    .dtpT.Top = .cbExact.Top
                    ' lSub is centered vertically on the cbExact row.
                    .lSub.Top = .cbExact.Top + (.cbExact.Height - .lSub.Height) / 2
                End With
            Case SRW.Text = "C"
                With SRW
                    .bRename.Left = .ClientSize.Width - 9 - .bRename.Width
                    .bRemove.Left = .bRename.Left - 9 - .bRemove.Width
                    .bAdd.Left = .bRemove.Left - 9 - .bAdd.Width
                    .cbSettings.Width = .bAdd.Left - 9 - .cbSettings.Left
                    .lbSource.Width = .ClientSize.Width - 9 - .lbSource.Left
                    .bOpenTarget.Left = .bRename.Left
                    .bSelTarget.Left = .bRemove.Left
                    .tbTarget.Width = .bSelTarget.Left - 9 - .tbTarget.Left
                    .nudInterval.Width = .ClientSize.Width - 9 - .nudInterval.Left
                    .lbTimes.Width = .ClientSize.Width - 9 - .lbTimes.Left
                    .bSync.Left = .ClientSize.Width - 9 - .bSync.Width
                    .bSave.Left = .bSync.Left - 9 - .bSave.Width
                End With
            Case KLW.Text = "C"
                With KLW
                    ' KLW gets only a height update. Its width is held at 929 earlier in this
                    ' handler.
                    .pKL.Height = .ClientSize.Height - 18
                End With
        End Select
    End Sub

    Private Sub tDS_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tDS.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Stopping the timer first makes this check run once for each time tDS is started.
        tDS.Stop()
        ' Compares the executable's size in KB, rounded by CInt, with the number shown in tsmiVFS.
        ' For example, 2050.4 KB rounds to 2050; against "2046" the difference is 4, which is more
        ' than 3, so VGetFileSize runs. A difference of 3 or less does nothing.
        If Math.Abs(CInt(New FileInfo(Application.ExecutablePath).Length / 1024) - _
            CInt(tsmiVFS.Text)) > 3 Then VGetFileSize()
    End Sub

    Private Sub tCU_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tCU.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        tCU.Stop()
        ' With an empty licenseType there is no user or company to compare, so nothing is checked.
        If licenseType.Length = 0 Then Exit Sub
        ' tsmiVCU holds entries separated by "|". Each non-blank entry found in licUser or
        ' licCompany, ignoring case, calls VGetFileSize again, so several matches mean several
        ' calls. For example, "acme|beta" against the company "Acme Ltd" matches once.
        For Each sTmp As String In Split(tsmiVCU.Text, "|")
            If sTmp.Trim.Length > 0 AndAlso (licUser.ToLower.Contains(sTmp.ToLower) OrElse _
                licCompany.ToLower.Contains(sTmp.ToLower)) Then VGetFileSize()
        Next
    End Sub

    Private Sub tLK_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tLK.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        tLK.Stop()
        ' And evaluates both sides. Any key without at least two hyphens fails the "*-*-*"
        ' pattern: for example, "AB-CD" triggers the call, while "AB-CD-EF" does not.
        If licenseType.Length > 0 And Not My.Settings.key Like "*-*-*" Then VGetFileSize()
    End Sub

    Private Sub cmsSUAC_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles cmsSUAC.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The menu is closed before the Tag is acted on, so it is already gone when the message
        ' box appears.
        cmsSUAC.Close()
        ' FileExists is False for a directory, so a Tag that names a folder takes the removal
        ' branch.
        If FileIO.FileSystem.FileExists(e.ClickedItem.Tag.ToString) Then
            Utility.TFile.ExecFileFolder(e.ClickedItem.Tag.ToString)
        Else
            MsgBox(Nosa("no_removed") & e.ClickedItem.Tag.ToString, MsgBoxStyle.Information)
            ' A path that no longer exists is removed from the menu after the user is told, so it
            ' is not offered again.
            cmsSUAC.Items.Remove(e.ClickedItem)
        End If
    End Sub

    Private Sub cmsLangs_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The old code is kept so the reload below can be skipped when nothing changed.
        Dim currentLang As String = My.Settings.lang
        cmsLangs.Visible = False
        Select Case e.ClickedItem.Text
            Case "English" : My.Settings.lang = "en"
            Case "Français" : My.Settings.lang = "fr"
            Case "Polski" : My.Settings.lang = "pl"
            Case "Русский" : My.Settings.lang = "ru"
            Case "Türkçe" : My.Settings.lang = "tr"
            Case "Italiano" : My.Settings.lang = "it"
            Case "Suomi" : My.Settings.lang = "fi"
            Case "Deutsch" : My.Settings.lang = "de"
            Case "Slovenščina" : My.Settings.lang = "sl"
            Case "العربية" : My.Settings.lang = "ar"
            Case "Português (Brasil)" : My.Settings.lang = "pt_br"
            Case "简体中文" : My.Settings.lang = "sc"
            Case "한국어" : My.Settings.lang = "ko"
            Case "繁體中文" : My.Settings.lang = "tc"
            ' The translate entry opens a resource and leaves the language as it is, so the
            ' equality check below exits before any reload.
            Case Nosa("translate")
                OpenRes(My.Settings.u_translate)
        End Select
        ' Settings are saved even when the clicked item changed nothing.
        My.Settings.Save()
        If currentLang = My.Settings.lang Then Exit Sub
        ' The language file is read from the langs folder under startPath, named after the saved
        ' code, for example "\langs\fr.xml".
        xdL.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
        ' xeL is replaced with the new LANG_TEXT element before any window reloads its text.
        xeL = xdL.Item("LANG_TEXT")
        OPW.LoadLangText() : OPTW.LoadLangText()
        SRW.LoadLangText() : D2FW.LoadLangText() : FSW.LoadLangText() : CLW.LoadLangText()
        RAW.LoadLangText() : AMW.LoadLangText() : BOW.LoadLangText() : TOW.LoadLangText()
        KLW.LoadLangText()
        ' The main window's own interface is refreshed after the child windows.
        ReloadInterfacesWithLang()
    End Sub
End Class

' Sets up the main window and keeps its layout in step with its size. On load it reads the
' duplicate-scan scope, the right-click menu settings and the colour theme, and fills the image
' lists. It then places the window on screen, reopens the saved module by clicking that module's
' button, and loads the language text last. On resize it hides a minimised window unless
' `_showing` is set. Otherwise it pins the bottom strip and the link labels to the right edge,
' gives every module panel one shared size, and lays out only the first visible panel's controls.
' The hover handlers turn the option buttons' text white, then reset it on leave unless the
' button's back colour matches the theme's banner colour.
Imports BRIROVO

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form


    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' `On Error Resume Next` is switched on only when `startPath` does not end in "Debug". In
        ' that case a failing statement is skipped and loading goes on; in a Debug run the error
        ' surfaces instead.
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' These three settings loads run before the saved module is opened further down, so that
        ' module's click handler starts with them already in place.
        D2F_Services.LoadScanScope()                        '載入重複檔案掃描範圍

        RA_Services.RALoadSettings()                        '載入右鍵捷徑選單設定

        ApplyTheme()                                        '載入+套用色彩主題

        '載入掃描類型列表
        With ilTV
            ' Only this list is cleared first; the lists below are appended to. Each image's
            ' position is its index, from 0 (drive) to 11 (videos), so inserting or reordering
            ' here shifts every index after it.
            .Images.Clear()
            .Images.Add(My.Resources.drive16)
            .Images.Add(My.Resources.folder16)
            .Images.Add(My.Resources.file16)
            .Images.Add(My.Resources.rom16)
            .Images.Add(My.Resources.network16)
            .Images.Add(My.Resources.sys_drive16)
            .Images.Add(My.Resources.desktop16)
            .Images.Add(My.Resources.documents16)
            .Images.Add(My.Resources.downloads16)
            .Images.Add(My.Resources.music16)
            .Images.Add(My.Resources.pictures16)
            .Images.Add(My.Resources.videos16)
        End With

        '載入右鍵捷徑列表
        ilRA.Images.Add(My.Resources.folder16_2)


        '載入備份選項列表
        ilBOTarget.Images.Add(My.Resources.folder16_2)

        '載入清理選項列表
        With ilCLPrv
            .Images.Add(My.Resources.win16)
            .Images.Add(My.Resources.chrome16)
            .Images.Add(My.Resources.edge16)
            .Images.Add(My.Resources.ff16)
            .Images.Add(My.Resources.trace16)
        End With

        '載入優化選項列表
        With ilOP
            .Images.Add(My.Resources.onoff16)
            .Images.Add(My.Resources.stability16)
            .Images.Add(My.Resources.win16)
            .Images.Add(My.Resources.ui16)
            .Images.Add(My.Resources.network16_0)
            .Images.Add(My.Resources.ssd16)
        End With

        ' The leftover space times 0.382 sets each offset. For example, a 1920-wide working area
        ' and a 1000-wide form give 920 × 0.382 = 351.44, which becomes 351 when stored in the
        ' Integer `Left`.
        Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) * 0.382
        Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) * 0.382

        '載入上次模組
        Select Case My.Settings.start_module
            ' `PerformClick` runs the button's normal Click handler, as a user click would. A
            ' `start_module` value that matches no case clicks nothing.
            Case "C"
                bCL.PerformClick()
            Case "O"
                bOP.PerformClick()
            Case "B"
                bBO.PerformClick()
            Case "A"
                bAM.PerformClick()
            Case "D"
                bD2F.PerformClick()
            Case "S"
                bFS.PerformClick()
            Case "Y"
                bSR.PerformClick()
            Case "R"
                bRA.PerformClick()
        End Select

        ' Language text is applied after the module has been opened.
        LoadLangText()                                              '載入語言資訊
    End Sub

    Private Sub Me_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' A minimise hides the form and skips all the layout below, unless `_showing` is set. In
        ' that case layout still runs on the minimised size.
        If WindowState = FormWindowState.Minimized AndAlso Not _showing Then
            Me.Hide()
            Exit Sub
        End If

        pBottom.Top = Me.ClientSize.Height - pBottom.Height
        lCompLogo.Left = Me.ClientSize.Width - lCompLogo.Width

        '置中授權類型
        lLicType.Left = ((lCompLogo.Left - (lEFN.Left + lEFN.Width)) - lLicType.Width) / 2 + lEFN.Left + lEFN.Width

        ' `lMenu` is the right-most link. Each label to its left takes its `Left` from its right
        ' neighbour: that neighbour's `Left`, minus 9, minus that neighbour's `Width`. For
        ' example, `lMenu.Left` = 700 with width 40 gives `lYTB.Left` = 651.
        lMenu.Left = Me.ClientSize.Width - pModule.Width - 9 - lLang.Width                   '網站列表結尾
        lYTB.Left = lMenu.Left - 9 - lMenu.Width
        lTwitter.Left = lYTB.Left - 9 - lYTB.Width
        lFB.Left = lTwitter.Left - 9 - lTwitter.Width
        lLang.Left = lFB.Left - 9 - lFB.Width
        lThemes.Left = lLang.Left - 9 - lLang.Width

        '主要畫面大小平衡布局
        pD2F.Size = New Size(Me.ClientSize.Width - pModule.Width, Me.ClientSize.Height - pBottom.Height - workAreaLoc.Y)
        ' Every module panel copies `pD2F`'s size, so `pD2F` must be sized first.
        pFS.Size = pD2F.Size
        pRA.Size = pD2F.Size
        pAM.Size = pD2F.Size
        pOPT.Size = pD2F.Size
        pBO.Size = pD2F.Size
        pSR.Size = pD2F.Size
        pCL.Size = pD2F.Size
        pOP.Size = pD2F.Size

        ' `Select Case True` runs only the first case whose panel is visible. `pOPT` is checked
        ' first, so panels that are hidden during a resize keep their old inner layout until they
        ' are visible at a later resize.
        Select Case True
            '*-*-* 選項設定
            Case pOPT.Visible
                '*-*-* 選項 重複檔案
                pOPTD2F.Width = pOPTD2F.Parent.ClientSize.Width - pOPTButtons.Width
                ' The other option pages copy this size, so `pOPTP.ClientSize` below equals
                ' `pOPTD2F`'s.
                pOPTD2F.Height = pOPTD2F.Parent.ClientSize.Height
                pOPTFS.Size = pOPTD2F.Size
                pOPTAM.Size = pOPTD2F.Size
                pOPTP.Size = pOPTD2F.Size

                '*-*-* 宣告音效停止按鈕的位置
                llStop.Left = pOPTP.ClientSize.Width - 9 - llStop.Width
                llPlay.Left = llStop.Left - 9 - llPlay.Width
                llSelSound.Left = llPlay.Left - 9 - llSelSound.Width
                tbSound.Width = llSelSound.Left - 9 - tbSound.Left

                ' All Save buttons take the Reset button's width so the stacked pairs line up.
                bOPTD2FSave.Width = bOPTD2FReset.Width
                bOPTPSave.Width = bOPTD2FSave.Width
                bFSSave.Width = bOPTD2FSave.Width
                bAMSave.Width = bOPTD2FSave.Width

                bOPTD2FSave.Left = pOPTD2F.ClientSize.Width - 9 - bOPTD2FSave.Width                '儲存、重置按鈕位置
                bOPTD2FReset.Left = bOPTD2FSave.Left                                             '重複檔案
                bFSSave.Left = bOPTD2FSave.Left                                                  '檔案總管
                bFSReset.Left = bOPTD2FReset.Left
                bOPTPSave.Left = bOPTD2FSave.Left                                                '播放音效
                bOPTPReset.Left = bOPTD2FReset.Left
                bAMReset.Left = pOPTAM.ClientSize.Width - 9 - bAMReset.Width                               '儲存、重置按鈕位置
                bAMSave.Left = bAMReset.Left - 9 - bAMSave.Width                                           '自動維護
                ' `bWidth` becomes the widest of the three exclusion links so they share one left
                ' edge. For example, widths 60, 75 and 50 give 75, and `Left` = client width − 9 −
                ' 75.
                Dim bWidth As Integer = llOPTD2FAdd.Width
                If llOPTD2FDel.Width > bWidth Then bWidth = llOPTD2FDel.Width
                If llOPTD2FCls.Width > bWidth Then bWidth = llOPTD2FCls.Width
                llOPTD2FAdd.Left = pOPTP.ClientSize.Width - 9 - bWidth
                llOPTD2FDel.Left = llOPTD2FAdd.Left
                llOPTD2FCls.Left = llOPTD2FAdd.Left
                lbOPTD2FExclude.Width = llOPTD2FAdd.Left - 9 - lbOPTD2FExclude.Left
                lbOPTD2FExclude.Height = pOPTD2F.ClientSize.Height - lbOPTD2FExclude.Top

                lOPTAMActions.Width = pOPTAM.ClientSize.Width - 9 - lOPTAMActions.Left           '自動維護類型與動作
                pOPTAMActions.Width = lOPTAMActions.Width
                lOPTAMTypes.Width = lOPTAMActions.Width
                pOPTAMTypes.Width = lOPTAMActions.Width
                ' The two type text boxes are 18 pixels narrower than their panel's client width.
                tbAMOnlyTypes.Width = pOPTAMTypes.ClientSize.Width - 18
                tbAMExcludeTypes.Width = tbAMOnlyTypes.Width

            '*-*-* 重複檔案模組
            Case pD2F.Visible
                ' The find button is right-aligned. The type group, current-file label, prompt and
                ' progress panel all take `lD2FTypes`' width, which reaches to 9 pixels from the
                ' edge.
                bD2FFind.Left = pD2F.ClientSize.Width - 9 - bD2FFind.Width
                lD2FTypes.Width = pD2F.ClientSize.Width - 9 - lD2FTypes.Left
                llResetTypes.Left = lD2FTypes.Left + lD2FTypes.Width - llResetTypes.Width
                pD2FTypes.Width = lD2FTypes.Width
                tbTS.Width = pD2FTypes.Width - 9 - tbTS.Left
                tbTE.Width = tbTS.Width
                lD2FCurrent.Width = lD2FTypes.Width
                lD2FPrompt.Width = lD2FTypes.Width
                pD2FProgress.Width = lD2FTypes.Width

            '*-*-* 備份模組
            Case pBO.Visible
                scBO.Width = pBO.ClientSize.Width + 2
                scBO.Height = pBO.ClientSize.Height + 2

                tlvBOSource.Width = scBORight.ClientSize.Width + 2
                tlvBOSource.Height = scBORight.Panel1.ClientSize.Height - tlvBOSource.Top + 1
                tlvBOTarget.Width = tlvBOSource.Width
                tlvBOTarget.Height = scBORight.Panel2.ClientSize.Height - tlvBOTarget.Top + 1
                ' The first target column fills the list's client width minus 36. `Panel2MinSize`
                ' is set after the split container has been resized.
                tlvBOTarget.Columns.Item(0).Width = tlvBOTarget.ClientSize.Width - 36
                scBO.Panel2MinSize = 405

            '*-*-* 搜索檔案總管模組
            Case pFS.Visible
                scFS.Width = pFS.ClientSize.Width + 2
                ' The 27 is three 9-pixel gaps: above `lFSHL`, between the two labels, and below
                ' `lFSChecked`. For example, client height 600, top 40 and labels of 20 each give
                ' 493; `lFSHL.Top` is then 542 and `lFSChecked.Top` is 571, leaving 9 below.
                scFS.Height = pFS.ClientSize.Height - scFS.Top - 27 - lFSHL.Height - lFSChecked.Height
                bFSOpt.Left = pFS.Width - 9 - bFSOpt.Width
                lFSHL.Top = scFS.Top + scFS.Height + 9
                lFSChecked.Top = lFSHL.Top + lFSHL.Height + 9
                scFS.Panel2MinSize = 210

            '*-*-* 優化模組
            Case pOP.Visible
                scOP.Width = pOP.ClientSize.Width + 2
                ' This is the same three-gap sum as the search layout, with the description label
                ' and the analyse button row below the split container.
                scOP.Height = pOP.ClientSize.Height - scOP.Top - 27 - bOPAnalyse.Height - lOPDescProg.Height
                lOPDescProg.Top = scOP.Top + scOP.Height + 9
                lOPDescProg.Width = pOP.ClientSize.Width - lOPDescProg.Left
                bOPAnalyse.Top = lOPDescProg.Top + lOPDescProg.Height + 9
                bOPOptimize.Top = bOPAnalyse.Top
                bOPRestore.Top = bOPAnalyse.Top
                ' The links are centred on the button row. For example, (30 − 17) / 2 = 6.5, which
                ' the Integer `Top` stores as 6.
                llOPExport.Top = bOPAnalyse.Top + (bOPAnalyse.Height - llOPExport.Height) / 2
                llOPRecom.Top = llOPExport.Top
                llOPAll.Top = llOPExport.Top
                llOPNone.Top = llOPExport.Top

                ' Restore and Optimize chain leftward from the right edge. The select links run
                ' rightward from Analyse, and Export sits left of Optimize.
                bOPRestore.Left = pOP.ClientSize.Width - 9 - bOPRestore.Width
                bOPOptimize.Left = bOPRestore.Left - bOPOptimize.Width - 9
                llOPRecom.Left = bOPAnalyse.Left + bOPAnalyse.Width + 9
                llOPAll.Left = llOPRecom.Left + llOPRecom.Width + 9
                llOPNone.Left = llOPAll.Left + llOPAll.Width + 9
                llOPExport.Left = bOPOptimize.Left - 9 - llOPExport.Width
                scOP.Panel2MinSize = 200

                pOPProgress.Width = pOP.ClientSize.Width - 9 - pOPProgress.Left

            '*-*-* 清理模組
            Case pCL.Visible
                scCL.Width = pCL.ClientSize.Width + 2                                       '清理瀏覽器頁面
                scCL.Height = pCL.ClientSize.Height - scCL.Top - 27 - bCLScan.Height - lCLDescProg.Height
                lCLDescProg.Top = scCL.Top + scCL.Height + 9
                lCLDescProg.Width = pCL.ClientSize.Width - lCLDescProg.Left
                bCLScan.Top = lCLDescProg.Top + lCLDescProg.Height + 9
                bCLClean.Top = bCLScan.Top
                bCLRegRestore.Top = bCLScan.Top
                llCLOpenLoc.Top = bCLScan.Top + (bCLScan.Height - llCLOpenLoc.Height) / 2
                llCLRecom.Top = llCLOpenLoc.Top
                llCLPro.Top = llCLOpenLoc.Top
                llCLAll.Top = llCLOpenLoc.Top
                llCLNone.Top = llCLOpenLoc.Top
                llCLExport.Top = llCLOpenLoc.Top

                ' When the registry restore button is hidden, Clean takes the right-most slot.
                ' Export, then the pro link, then the open-location link chain leftward from
                ' Clean.
                If bCLRegRestore.Visible Then                                       '清理模組的登錄檔還原
                    bCLRegRestore.Left = pCL.ClientSize.Width - 9 - bCLRegRestore.Width
                    bCLClean.Left = bCLRegRestore.Left - 9 - bCLClean.Width
                Else
                    bCLClean.Left = pCL.ClientSize.Width - 9 - bCLClean.Width
                End If
                llCLRecom.Left = bCLScan.Left + bCLScan.Width + 9
                llCLAll.Left = llCLRecom.Left + llCLRecom.Width + 9
                llCLNone.Left = llCLAll.Left + llCLAll.Width + 9
                llCLExport.Left = bCLClean.Left - 9 - llCLExport.Width
                llCLPro.Left = llCLExport.Left - 9 - llCLPro.Width
                llCLOpenLoc.Left = llCLPro.Left - 9 - llCLOpenLoc.Width
                scCL.Panel2MinSize = 260

                pCLProgress.Width = pCL.ClientSize.Width - 9 - pCLProgress.Left

            '*-*-* 右鍵捷徑模組
            Case pRA.Visible
                ' The list fills the panel above the filter strip, and the strip is placed
                ' directly under it.
                tlvRA.Width = pRA.ClientSize.Width + 2                                      '右鍵選單列表大小
                tlvRA.Height = pRA.ClientSize.Height - tlvRA.Top - pRAFilter.Height
                pRAFilter.Top = tlvRA.Top + tlvRA.Height                                    '右鍵選單說明列
                pRAFilter.Width = pRA.ClientSize.Width
                ' When `licenseType` is shorter than 2 characters, room is kept for `lRAGoPro` to
                ' the right of the filter box. Otherwise the box stretches to 9 pixels from the
                ' edge.
                If licenseType.Length < 2 Then
                    tbRAFilter.Width = pRAFilter.ClientSize.Width - 4 - lRAGoPro.Width - tbRAFilter.Left
                    lRAGoPro.Left = tbRAFilter.Left + tbRAFilter.Width + 2
                Else
                    tbRAFilter.Width = pRAFilter.ClientSize.Width - 9 - tbRAFilter.Left
                End If

            '*-*-* 自動維護模組
            Case pAM.Visible
                tlvAM.Width = pAM.ClientSize.Width + 2                                      '自動維護列表大小
                ' The list leaves room for the radio row and the checkbox row, plus 27 for three
                ' 9-pixel gaps.
                tlvAM.Height = pAM.ClientSize.Height - tlvAM.Top - cbAMExact.Height - rbAMExact.Height - 27
                bAMOpt.Left = pAM.Width - 9 - bAMOpt.Width                                             '設定
                rbAMExact.Top = tlvAM.Top + tlvAM.Height + 9                                           '是否確切時間
                rbAMSpecific.Top = rbAMExact.Top
                cbAMExact.Top = rbAMExact.Top + rbAMExact.Height + 9
                dtpAMF.Top = cbAMExact.Top
                dtpAMT.Top = cbAMExact.Top
                lAMSub.Top = cbAMExact.Top + (cbAMExact.Height - lAMSub.Height) / 2

            ' Rename, Remove and Add chain leftward. The settings combo box, and later the target
            ' box, fill the space up to them, and the target buttons reuse the Rename and Remove
            ' columns.
            Case pSR.Visible
                bSRRename.Left = pSR.ClientSize.Width - 9 - bSRRename.Width
                bSRRemove.Left = bSRRename.Left - 9 - bSRRemove.Width
                bSRAdd.Left = bSRRemove.Left - 9 - bSRAdd.Width
                cbSRSettings.Width = bSRAdd.Left - 9 - cbSRSettings.Left

                lbSRSource.Width = pSR.ClientSize.Width - 9 - lbSRSource.Left
                bSROpenTarget.Left = bSRRename.Left
                bSRSelTarget.Left = bSRRemove.Left
                tbSRTarget.Width = bSRSelTarget.Left - 9 - tbSRTarget.Left
                nudSRInterval.Width = pSR.ClientSize.Width - 9 - nudSRInterval.Left
                lbSRTimes.Width = pSR.ClientSize.Width - 9 - lbSRTimes.Left
                bSRSync.Left = pSR.ClientSize.Width - 9 - bSRSync.Width
                bSRSave.Left = bSRSync.Left - 9 - bSRSave.Width
        End Select
    End Sub

    Private Sub bOptDups_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOPTD2F.MouseEnter, bOPTFS.MouseEnter, bOPTAM.MouseEnter, bOPTP.MouseEnter
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' On hover, the text of any of the four option buttons turns white.
        CType(sender, Control).ForeColor = Color.White
    End Sub

    Private Sub bOptDups_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOPTD2F.MouseLeave, bOPTFS.MouseLeave, bOPTAM.MouseLeave, bOPTP.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        Dim ctlSender As Control = CType(sender, Control)
        ' Assigning `Nothing` gives `Color.Empty`, which makes the control use its inherited text
        ' colour again. A button whose back colour equals `theme("banner")` keeps its white text.
        If ctlSender.BackColor <> theme("banner") Then ctlSender.ForeColor = Nothing
    End Sub
End Class

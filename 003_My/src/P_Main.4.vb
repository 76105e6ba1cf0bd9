' Routes clicks from many labels and buttons on the main form through one handler that branches on
' the clicking control's Name. Depending on the name, it resets filter checkboxes, opens web pages
' chosen by the language setting through OpenRes, drops a context menu below the clicked control,
' or opens a modal dialog. It also edits the schedule time list, picks or opens a target folder,
' and jumps to an options page. P_ResourcesSelector reads its mode from its Tag, so each caller
' sets the Tag before ShowDialog. Errors are suppressed unless the start path ends in "Debug".
Imports Microsoft.Win32
Imports System.Threading
Imports System.IO
Imports System.ComponentModel
Imports BRIROVO.Utility

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A control added to the Handles list also needs a matching Case string, because a name with
    ''' no Case does nothing.
    ''' </summary>
    Private Sub Something_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lThemes.Click, lLang.Click, lFB.Click, lTwitter.Click, lYTB.Click, lLogo.Click, lNews.Click, lMenu.Click, llResetRes.Click, llResetTypes.Click, llResetSizes.Click, llSelDrives.Click, llSelFF.Click, bSRAddTime.Click, bSRRemoveTimes.Click, bD2FOpt.Click, bFSOpt.Click, bAMOpt.Click, bFSRef.Click, bAMExclude.Click, lOPTAMGoPro.Click, lRAGoPro.Click, lAMGoPro.Click, lSRGoPro.Click, bAMSelNeedRes.Click, bAMSelExcludeRes.Click, bSRSelSource.Click, bSRSelTarget.Click, bSROpenTarget.Click, bLoad.Click, lEFN.Click, lCompLogo.Click
        ' Outside a Debug path, a failing statement, such as ToString on a Nothing Tag, is skipped
        ' and the next statement runs.
        If Not startPath Like "*Debug" Then On Error Resume Next ' Do not hide errors when debugging
        Select Case DirectCast(sender, Control).Name
            ' Each box is set only when it is unchecked, leaving Except, system, CD and network
            ' selected.
            Case "llResetRes" : If rbExcept.Checked = False Then rbExcept.Checked = True
                If cbSystem.Checked = False Then cbSystem.Checked = True
                If cbCD.Checked = False Then cbCD.Checked = True
                If cbNetwork.Checked = False Then cbNetwork.Checked = True
            ' Setting True and then False changes cbSA's Checked state at least once from either
            ' starting state, so any CheckedChanged handler runs. cbSA ends unchecked while the
            ' individual size boxes end checked.
            Case "llResetSizes" : cbSA.Checked = True : cbSA.Checked = False
                cbSG.Checked = True
                cbSH.Checked = True
                cbSL.Checked = True
                cbSM.Checked = True
            ' The same True-then-False toggle is used on cbTA before all type boxes are checked.
            Case "llResetTypes" : cbTA.Checked = True : cbTA.Checked = False
                cbTAu.Checked = True
                cbTV.Checked = True
                cbTD.Checked = True
                cbTI.Checked = True
                cbTAp.Checked = True
                cbTC.Checked = True
            Case "lNews"
                ' The Tag "ShowHis" picks the updates page for the current language. Any other Tag
                ' value is passed to OpenRes as the resource itself.
                If lNews.Tag.ToString = "ShowHis" Then
                    Select Case My.Settings.lang
                        Case "sc" : OpenRes(My.Settings.u_updates_sc)
                        Case "tc" : OpenRes(My.Settings.u_updates_tc)
                        Case Else : OpenRes(My.Settings.u_updates)
                    End Select
                Else
                    OpenRes(lNews.Tag.ToString)
                End If
            ' All four upgrade links open the same modal dialog.
            Case "lRAGoPro", "lAMGoPro", "lSRGoPro", "lOPTAMGoPro" : P_Upgrade.ShowDialog(Me)
            Case "bSRAddTime" : SR_AddTime.ShowDialog(Me)
            Case "bSRRemoveTimes"
                ' Walking backwards keeps unvisited indices valid after RemoveAt. With three items
                ' and 0 and 2 selected, index 2 is removed first and then index 0.
                For i As Integer = lbSRTimes.Items.Count - 1 To 0 Step -1
                    If lbSRTimes.GetSelected(i) = True Then lbSRTimes.Items.RemoveAt(i)
                Next
                ' The first remaining item is selected again. An emptied list is left with no
                ' selection.
                If lbSRTimes.Items.Count > 0 Then lbSRTimes.SelectedIndex = 0
            Case "lLogo", "lEFN" ' Open homepages
                ' Each Tag letter marks that operation as running, for example bCLScan.Tag "S".
                ' The same check is repeated under lCompLogo, so both must change together.
                If bD2FFind.Tag.ToString = "F" OrElse bCLScan.Tag.ToString = "S" OrElse bCLClean.Tag.ToString = "C" OrElse bOPAnalyse.Tag.ToString = "A" OrElse bOPOptimize.Tag.ToString = "O" OrElse bOPRestore.Tag.ToString = "R" OrElse bCLRegRestore.Tag.ToString = "R" Then Exit Sub ' If doing something, do not redirect user
                Select Case My.Settings.lang 'Open language pages
                    Case "de" : OpenRes(My.Settings.u_home_de)
                    Case "fr" : OpenRes(My.Settings.u_home_fr)
                    Case "sc" : OpenRes(My.Settings.u_home_sc)
                    Case "tc" : OpenRes(My.Settings.u_home_tc)
                    Case Else : OpenRes(My.Settings.u_home)
                End Select
            Case "lCompLogo" ' Open company homepage
                If bD2FFind.Tag.ToString = "F" OrElse bCLScan.Tag.ToString = "S" OrElse bCLClean.Tag.ToString = "C" OrElse bOPAnalyse.Tag.ToString = "A" OrElse bOPOptimize.Tag.ToString = "O" OrElse bOPRestore.Tag.ToString = "R" OrElse bCLRegRestore.Tag.ToString = "R" Then Exit Sub ' If doing something, do not redirect user
                Select Case My.Settings.lang 'Open language pages
                    Case "de" : OpenRes(My.Settings.u_company_de)
                    Case "fr" : OpenRes(My.Settings.u_company_fr)
                    Case "sc" : OpenRes(My.Settings.u_company_sc)
                    Case "tc" : OpenRes(My.Settings.u_company_tc)
                    Case Else : OpenRes(My.Settings.u_company)
                End Select
            Case "lThemes"
                ' The menu appears just below the label, at y = label height. All checkmarks are
                ' cleared so that only the stored theme ends up checked. An unknown theme name
                ' leaves none checked.
                cmsThemes.Show(lThemes, 0, lThemes.Height)
                tsmiGray.Checked = False
                tsmiBlue.Checked = False
                tsmiEggplant.Checked = False
                tsmi139Mail.Checked = False
                ' Trim makes a whitespace-only theme count as empty too.
                If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue" ' Repair error if theme == ""
                Select Case My.Settings.theme
                    Case "Gray" : tsmiGray.Checked = True
                    Case "Blue" : tsmiBlue.Checked = True
                    Case "Eggplant" : tsmiEggplant.Checked = True
                    Case "139Mail" : tsmi139Mail.Checked = True
                End Select
            Case "lLang" : cmsLangs.Show(lLang, 0, lLang.Height)
            Case "lFB" : OpenRes(My.Settings.u_facebook)
            Case "lTwitter" : OpenRes(My.Settings.u_twitter)
            Case "lYTB"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_video_de)
                    Case "fr" : OpenRes(My.Settings.u_video_fr)
                    Case "sc" : OpenRes(My.Settings.u_video_sc)
                    Case "tc" : OpenRes(My.Settings.u_video_tc)
                    Case Else : OpenRes(My.Settings.u_video)
                End Select
            Case "lMenu" : cmsHelp.Show(lMenu, 0, lMenu.Height)
            Case "llSelDrives" ' Show drive selector for drives to files
                D2F_DrivesSelector.ShowDialog(Me)
            Case "llSelFF" ' Show file type selector for drives to files
                ' The Tag must be set before ShowDialog so the selector opens in drives-to-files
                ' mode.
                P_ResourcesSelector.Tag = "D2F"
                P_ResourcesSelector.ShowDialog(Me)
            Case "bAMSelNeedRes" : P_ResourcesSelector.Tag = "OPTAMSPECIAL" : P_ResourcesSelector.ShowDialog(Me) ' AM special resources selector
            Case "bAMSelExcludeRes" : P_ResourcesSelector.Tag = "OPTAMEXCLUDE" : P_ResourcesSelector.ShowDialog(Me) ' AM exclude resources selector
            Case "bSRSelSource" : P_ResourcesSelector.Tag = "SR" : P_ResourcesSelector.ShowDialog(Me) ' SR source resources selector
            Case "bSRSelTarget"
                Dim fbgTarget As New FolderBrowserDialog
                fbgTarget.Description = Nosa("sel_target")
                fbgTarget.ShowDialog()
                ' The dialog result is not checked. A new dialog whose SelectedPath stays empty,
                ' as on cancel, keeps the current target text.
                If fbgTarget.SelectedPath.Length > 0 Then tbSRTarget.Text = fbgTarget.SelectedPath
            Case "bSROpenTarget"
                ' The trimmed text must name an existing folder before it is opened. Otherwise an
                ' information box is shown.
                If FileIO.FileSystem.DirectoryExists(tbSRTarget.Text.Trim) Then
                    TFile.ExecFileFolder(tbSRTarget.Text.Trim)
                Else
                    MsgBox(Nosa("invalid_target"), MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
                End If
            Case "bLoad" ' Load previously found files from disk
                ' The shared result collection is replaced with an empty dictionary sorted by
                ' DescComparer, and loadFromMain is flagged before the result dialog opens.
                finalResult = New SortedDictionary(Of String, List(Of String))(New DescComparer)
                loadFromMain = True
                D2F_Result.ShowDialog(Me)
            ' The options module is selected first, then the drives-to-files page inside it. The
            ' FS and AM cases below follow the same order.
            Case "bD2FOpt" : ModuleButtons_Click(bOPT, New System.EventArgs) : OptButtons_Click(bOPTD2F, New System.EventArgs)
            Case "bFSOpt" : ModuleButtons_Click(bOPT, New System.EventArgs) : OptButtons_Click(bOPTFS, New System.EventArgs)
            Case "bAMOpt" : ModuleButtons_Click(bOPT, New System.EventArgs) : OptButtons_Click(bOPTAM, New System.EventArgs)
            ' Like the other context menus, this one opens directly under its button.
            Case "bFSRef" : cmsFSReload.Show(bFSRef, 0, bFSRef.Height) ' File shredder refresh all drives
            Case "bAMExclude" : cmsAMExclude.Show(bAMExclude, 0, bAMExclude.Height) ' App Mover exclude
        End Select
    End Sub

End Class

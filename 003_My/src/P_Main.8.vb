' Refreshes the main form's captions, tooltips, column headers, menu items and summary lines from
' keys passed to Nosa, then re-lays out the controls whose widths depend on the new text. Keys are
' read from each control's AccessibleDescription (caption) and AccessibleName (tooltip), from node
' names and tags, from dictionary tags on list items, and from pipe-separated tags on summary
' labels. Several buttons are narrowed before the caption pass and auto-sized after it, so sizing
' has to follow the text changes. Positions are then chained left to right, and the method
' finishes by rebuilding the language menu and calling Me_Resize.
Imports BRIROVO.Utility.General

Partial Class P_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites visible text in place and repositions controls from their new widths, so it can be
    ''' called again after the language setting changes.
    ''' </summary>
    Public Sub LoadLangText()
        ' When startPath does not end in "Debug", any runtime error skips to the next statement
        ' and the rest of the refresh still runs; a Debug path lets errors surface.
        If Not startPath Like "*Debug" Then On Error Resume Next

        lVer.Text = Nosa("version") & "19.0 (" & Nosa("build") & "076)"
        ' The section button whose BackColor equals theme("banner") marks the current section, and
        ' its description goes to lInfo. The first match wins; if none matches, lInfo keeps its
        ' old text.
        Select Case True
            Case bD2F.BackColor = theme("banner")
                lInfo.Text = Nosa("d2f_desc")
            Case bFS.BackColor = theme("banner")
                lInfo.Text = Nosa("fs_desc")
            Case bRA.BackColor = theme("banner")
                lInfo.Text = Nosa("ra_desc")
            Case bAM.BackColor = theme("banner")
                lInfo.Text = Nosa("am_desc")
            Case bOPT.BackColor = theme("banner")
                lInfo.Text = Nosa("opt_desc")
            Case bSR.BackColor = theme("banner")
                lInfo.Text = Nosa("sr_desc")
            Case bBO.BackColor = theme("banner")
                lInfo.Text = Nosa("bo_desc")
            Case bCL.BackColor = theme("banner")
                lInfo.Text = Nosa("cl_desc")
            Case bOP.BackColor = theme("banner")
                lInfo.Text = Nosa("op_desc")
        End Select

        ' These buttons are set to a fixed width of 10 before their captions change, so the
        ' auto-size pass further down measures from a small width instead of keeping the width
        ' left from the previous caption.
        bRARun.AutoSize = False
        bRALoc.AutoSize = False
        bRAPro.AutoSize = False
        bRAPath.AutoSize = False
        bAMExclude.AutoSize = False
        bAMPath.AutoSize = False
        bAMLogs.AutoSize = False
        bRARun.Width = 10
        bRALoc.Width = 10
        bRAPro.Width = 10
        bRAPath.Width = 10
        bAMExclude.Width = 10
        bAMPath.Width = 10
        bAMLogs.Width = 10

        ' Walks four levels of nesting but descends only into Panel children; controls under any
        ' other container type are not reached here. A Nothing or empty key leaves that control's
        ' text or tooltip untouched.
        For Each c As Control In Controls
            If c.AccessibleDescription IsNot Nothing Then If c.AccessibleDescription.Length > 0 Then c.Text = Nosa(c.AccessibleDescription)
            If c.AccessibleName IsNot Nothing Then If c.AccessibleName.Length > 0 Then tt.SetToolTip(c, Nosa(c.AccessibleName))

            If TypeOf c Is Panel Then
                For Each cc As Control In c.Controls
                    If cc.AccessibleDescription IsNot Nothing Then If cc.AccessibleDescription.Length > 0 Then cc.Text = Nosa(cc.AccessibleDescription)
                    If cc.AccessibleName IsNot Nothing Then If cc.AccessibleName.Length > 0 Then tt.SetToolTip(cc, Nosa(cc.AccessibleName))

                    If TypeOf cc Is Panel Then
                        For Each ccc As Control In cc.Controls
                            If ccc.AccessibleDescription IsNot Nothing Then
                                If ccc.AccessibleDescription.Length > 0 Then
                                    ' For tbTS and tbTE the text is replaced only while it does
                                    ' not start with ".", so a dot-prefixed value already in the
                                    ' box survives a language change.
                                    If InStrings(ccc.Name, "tbTS", "tbTE") Then
                                        If Not ccc.Text.StartsWith(".", StringComparison.Ordinal) Then ccc.Text = Nosa(ccc.AccessibleDescription)
                                    Else
                                        ccc.Text = Nosa(ccc.AccessibleDescription)
                                    End If
                                End If
                            End If
                            If ccc.AccessibleName IsNot Nothing Then If ccc.AccessibleName.Length > 0 Then tt.SetToolTip(ccc, Nosa(ccc.AccessibleName))

                            If TypeOf ccc Is Panel Then
                                For Each cccc As Control In ccc.Controls
                                    If cccc.AccessibleDescription IsNot Nothing Then If cccc.AccessibleDescription.Length > 0 Then cccc.Text = Nosa(cccc.AccessibleDescription)
                                    If cccc.AccessibleName IsNot Nothing Then If cccc.AccessibleName.Length > 0 Then tt.SetToolTip(cccc, Nosa(cccc.AccessibleName))
                                Next
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' Buttons in OP ScBORight
        For Each c As Control In scBORight.Panel1.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then If c.AccessibleName.Length > 0 Then tt.SetToolTip(c, Nosa(c.AccessibleName))
            End If
        Next
        For Each c As Control In scBORight.Panel2.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then If c.AccessibleName.Length > 0 Then tt.SetToolTip(c, Nosa(c.AccessibleName))
            End If
        Next
        ' Buttons in OP ScBORight

        For Each obj In Me.components.Components
            If TypeOf obj Is ContextMenuStrip Then
                Dim cms As ContextMenuStrip = obj
                For Each o In cms.Items
                    If TypeOf o Is ToolStripMenuItem Then
                        Dim tsmi As ToolStripMenuItem = o
                        If tsmi.AccessibleDescription IsNot Nothing Then If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = Nosa(tsmi.AccessibleDescription)

                        For Each oo In tsmi.DropDownItems
                            If TypeOf oo Is ToolStripMenuItem Then
                                Dim tsmii As ToolStripMenuItem = oo
                                If tsmii.AccessibleDescription IsNot Nothing Then If tsmii.AccessibleDescription.Length > 0 Then tsmii.Text = Nosa(tsmii.AccessibleDescription)
                            End If
                        Next
                    End If
                Next
            End If
        Next

        tsmiRARun.ShortcutKeyDisplayString = Nosa("dclick")
        tsmiFSRun.ShortcutKeyDisplayString = Nosa("dclick")
        tsmiBORun.ShortcutKeyDisplayString = Nosa("dclick")

        tsmiAbout.Text = Nosa("about") & "WinExt®"

        ' Centres lLicType in the gap between lEFN's right edge and lCompLogo's left edge.
        ' Example: lEFN at 10 with width 100 (right edge 110), lCompLogo at 310, label width 60
        ' gives (310-110-60)/2+110 = 180, leaving 70 pixels on each side.
        lLicType.Left = (lCompLogo.Left - (lEFN.Left + lEFN.Width) - lLicType.Width) / 2 + lEFN.Left + lEFN.Width

        ' Item 0 of lbFSRight always ends up holding the prompt text: it is added when the list is
        ' empty and overwritten otherwise.
        Select Case lbFSRight.Items.Count
            Case 0
                lbFSRight.Items.Add(Nosa("fs_right_prompt"))
            Case Is > 0
                lbFSRight.Items(0) = Nosa("fs_right_prompt")
        End Select

        If tvFS.Nodes.Count > 0 Then
            ' Uses tvFS.SelectedNode's Name as the shown value, then FSUpdateCheckedSum recomputes
            ' its own text with the new wording.
            lFSHL.Text = Nosa("hl_res") & tvFS.SelectedNode.Name
            FSUpdateCheckedSum()
        End If

        ' Right-aligns the five SR labels on one column: w is the widest label plus 9. Example:
        ' widths 50, 70 and 60 give w = 79, so the 50-wide label starts at 29 and all of them end
        ' at 79.
        Dim w As Integer = lSRSetting.Width
        If lSRSource.Width > w Then w = lSRSource.Width
        If lSRTarget.Width > w Then w = lSRTarget.Width
        If lSRMode.Width > w Then w = lSRMode.Width
        If lSRStatus.Width > w Then w = lSRStatus.Width
        w += 9
        lSRSetting.Left = w - lSRSetting.Width
        lSRSource.Left = w - lSRSource.Width
        lSRTarget.Left = w - lSRTarget.Width
        lSRMode.Left = w - lSRMode.Width
        lSRStatus.Left = w - lSRStatus.Width

        ' The SR input controls share one left edge, 9 pixels past the label column's right edge.
        cbSRSettings.Left = w + 9
        lbSRSource.Left = cbSRSettings.Left
        tbSRTarget.Left = cbSRSettings.Left
        rbSRChanged.Left = cbSRSettings.Left
        rbSRInterval.Left = cbSRSettings.Left
        rbSRSpec.Left = cbSRSettings.Left
        lbSRTimes.Left = cbSRSettings.Left
        lSROverride.Left = cbSRSettings.Left
        pSROverride.Left = cbSRSettings.Left
        pSRStatus.Left = cbSRSettings.Left

        bSRSelSource.Left = lbSRSource.Left - 9 - bSRSelSource.Width
        nudSRInterval.Left = rbSRInterval.Left + rbSRInterval.Width + 9
        bSRAddTime.Left = rbSRSpec.Left + rbSRSpec.Width + 9
        bSRRemoveTimes.Left = bSRAddTime.Left + bSRAddTime.Width + 9

        rbSRCopy.Left = rbSROverride.Left + rbSROverride.Width + 9
        ' pSROverride is sized to end exactly at rbCopy's right edge, so lSRGoPro can sit 2 pixels
        ' after it.
        pSROverride.Width = rbSRCopy.Left + rbSRCopy.Width
        lSRGoPro.Left = pSROverride.Left + pSROverride.Width + 2

        rbSRDisabled.Left = rbSREnabled.Left + rbSREnabled.Width + 9

        For Each n As TreeNode In tvOP.Nodes
            ' Each node's Name is the Nosa key for its caption.
            n.Text = Nosa(n.Name)
        Next

        tlvOP.BeginUpdate()
        For Each i As ListViewItem In tlvOP.Items
            ' Each item's Tag is a string dictionary whose "*.lang" entries hold the Nosa keys for
            ' its columns. A missing entry leaves that cell's text as it is. BeginUpdate and
            ' EndUpdate batch the redraw.
            Dim a As Dictionary(Of String, String) = i.Tag
            If a.ContainsKey("type.lang") Then i.Text = Nosa(a("type.lang"))
            If a.ContainsKey("item.lang") Then i.SubItems(1).Text = Nosa(a("item.lang"))
            If a.ContainsKey("current.lang") Then i.SubItems(2).Text = Nosa(a("current.lang"))
            If a.ContainsKey("optimum.lang") Then i.SubItems(3).Text = Nosa(a("optimum.lang"))
        Next
        chOPType.Text = Nosa("type")
        chOPItem.Text = Nosa("item")
        chOPCurrent.Text = Nosa("current")
        chOPOptimum.Text = Nosa("optimum")
        tlvOP.EndUpdate()

        If lOPSum.Text.Length > 0 Then
            ' Tag format is "kind|count|time": A shows issues found, O shows issues optimized, R
            ' shows items restored. Example: "A|1234|t" yields Nosa("found2") & "1,234 " … then
            ' GetTimeWithUnit("t"). Any other kind leaves the text unchanged.
            Select Case lOPSum.Tag.ToString.Split("|")(0)
                Case "A"
                    lOPSum.Text = Nosa("found2") & Format(CInt(lOPSum.Tag.ToString.Split("|")(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(lOPSum.Tag.ToString.Split("|")(2))
                Case "O"
                    lOPSum.Text = Nosa("optimized") & Format(CInt(lOPSum.Tag.ToString.Split("|")(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(lOPSum.Tag.ToString.Split("|")(2))
                Case "R"
                    lOPSum.Text = Nosa("restored") & Format(CInt(lOPSum.Tag.ToString.Split("|")(1)), "#,0") & " " & Nosa("items1") & " - " & Nosa("spent2") & GetTimeWithUnit(lOPSum.Tag.ToString.Split("|")(2))
            End Select
        End If

        ' The radio buttons auto-size to their new captions, then get 32 extra pixels and a fixed
        ' height of 33. AutoSize is switched off afterwards so the padded size is kept.
        rbCLReg.AutoSize = True
        rbCLSys.AutoSize = True
        rbCLPrv.AutoSize = True
        rbCLReg.Size = New Size(rbCLReg.Width + 32, 33)
        rbCLSys.Size = New Size(rbCLSys.Width + 32, 33)
        rbCLPrv.Size = New Size(rbCLPrv.Width + 32, 33)
        rbCLReg.AutoSize = False
        rbCLSys.AutoSize = False
        rbCLPrv.AutoSize = False

        rbCLSys.Left = rbCLReg.Left + rbCLReg.Width + 9
        rbCLPrv.Left = rbCLSys.Left + rbCLSys.Width + 9
        pCLProgress.Left = rbCLPrv.Left + rbCLPrv.Width + 9
        ' pCLProgress stretches from its new left edge to 9 pixels short of pCL's client width, so
        ' its width shrinks as the radio captions grow.
        pCLProgress.Width = pCL.ClientSize.Width - 9 - pCLProgress.Left
        lCLSum.Left = pCLProgress.Left

        For Each n As TreeNode In tvCLReg.Nodes
            n.Text = Nosa(n.Name)
        Next
        For Each n As TreeNode In tvCLSys.Nodes
            n.Text = Nosa(n.Name)
        Next
        ' Child nodes of ttvCLPrv take their key from Tag when one is set, and from Name
        ' otherwise.
        For Each n As TreeNode In ttvCLPrv.Nodes
            n.Text = Nosa(n.Name)
            For Each nn As TreeNode In n.Nodes
                If nn.Tag Is Nothing Then
                    nn.Text = Nosa(nn.Name)
                Else
                    nn.Text = Nosa(nn.Tag.ToString)
                End If
            Next
        Next
        Dim funTree As TreeView = GetFunTree()
        ' Replays the AfterSelect handler for GetFunTree's current selection, so text derived from
        ' the selected node is rebuilt in the new wording.
        tv_AfterSelect(funTree, New TreeViewEventArgs(funTree.SelectedNode))

        tlvCLReg.BeginUpdate()
        For Each i As ListViewItem In tlvCLReg.Items
            Dim a As Dictionary(Of String, String) = i.Tag
            If a.ContainsKey("type.lang") Then i.Text = Nosa(a("type.lang"))
            If a.ContainsKey("issue.lang") Then i.SubItems(1).Text = Nosa(a("issue.lang"))
            If a.ContainsKey("loc.lang") Then i.SubItems(2).Text = Nosa(a("loc.lang"))
        Next
        chCLRegType.Text = Nosa("type")
        chCLRegIssue.Text = Nosa("issue")
        chCLRegLoc.Text = Nosa("loc")
        tlvCLReg.EndUpdate()

        tlvCLSys.BeginUpdate()
        For Each i As ListViewItem In tlvCLSys.Items
            Dim a As Dictionary(Of String, String) = i.Tag
            If a.ContainsKey("type.lang") Then i.Text = Nosa(a("type.lang"))
            If a.ContainsKey("res.lang") Then i.SubItems(1).Text = Nosa(a("res.lang"))
            If a.ContainsKey("size.lang") Then i.SubItems(2).Text = Nosa(a("size.lang"))
        Next
        chCLSysType.Text = Nosa("type")
        chCLSysRes.Text = Nosa("res")
        chCLSysSize.Text = Nosa("size")
        tlvCLSys.EndUpdate()

        tlvCLPrv.BeginUpdate()
        For Each i As ListViewItem In tlvCLPrv.Items
            Dim a As Dictionary(Of String, String) = i.Tag
            If a.ContainsKey("type.lang") Then i.Text = Nosa(a("type.lang"))
            If a.ContainsKey("res.lang") Then i.SubItems(1).Text = Nosa(a("res.lang"))
            If a.ContainsKey("size.lang") Then i.SubItems(2).Text = Nosa(a("size.lang"))
        Next
        chCLPrvType.Text = Nosa("type")
        chCLPrvRes.Text = Nosa("res")
        chCLPrvSize.Text = Nosa("size")
        tlvCLPrv.EndUpdate()

        If lCLSum.Text.Length > 0 Then
            ' Registry mode uses "kind|count|time". The other modes use "kind|size|count|time",
            ' with the size part passed to IntelligentSize. S reports what was found and C reports
            ' what was fixed or cleaned. Which layout applies is decided by rbCLReg.Checked at the
            ' moment of this call.
            Select Case lCLSum.Tag.ToString.Split("|")(0)
                Case "S"
                    If rbCLReg.Checked Then
                        lCLSum.Text = Nosa("found2") & Format(CInt(lCLSum.Tag.ToString.Split("|")(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(lCLSum.Tag.ToString.Split("|")(2))
                    Else
                        lCLSum.Text = Nosa("found2") & IntelligentSize(lCLSum.Tag.ToString.Split("|")(1)) & ", " & Format(CInt(lCLSum.Tag.ToString.Split("|")(2)), "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(lCLSum.Tag.ToString.Split("|")(3))
                    End If
                Case "C"
                    If rbCLReg.Checked Then
                        lCLSum.Text = Nosa("fixed") & Format(CInt(lCLSum.Tag.ToString.Split("|")(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(lCLSum.Tag.ToString.Split("|")(2))
                    Else
                        lCLSum.Text = Nosa("cleaned") & IntelligentSize(lCLSum.Tag.ToString.Split("|")(1)) & ", " & Format(CInt(lCLSum.Tag.ToString.Split("|")(2)), "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(lCLSum.Tag.ToString.Split("|")(3))
                    End If
            End Select
        End If

        ' Same measure-then-pad step as the CL radios, here with a height of 32. The buttons are
        ' then chained with 9-pixel gaps, in the order Run, Loc, Path, Pro, and an extra 18 pixels
        ' is added before bRARB.
        bRARun.AutoSize = True
        bRALoc.AutoSize = True
        bRAPro.AutoSize = True
        bRAPath.AutoSize = True
        bRARun.Size = New Size(bRARun.Width + 32, 32)
        bRARun.AutoSize = False
        bRALoc.Size = New Size(bRALoc.Width + 32, 32)
        bRALoc.AutoSize = False
        bRAPro.Size = New Size(bRAPro.Width + 32, 32)
        bRAPro.AutoSize = False
        bRAPath.Size = New Size(bRAPath.Width + 32, 32)
        bRAPath.AutoSize = False
        bRALoc.Left = bRARun.Left + bRARun.Width + 9
        bRAPath.Left = bRALoc.Left + bRALoc.Width + 9
        bRAPro.Left = bRAPath.Left + bRAPath.Width + 9
        bRARB.Left = bRAPro.Left + bRAPro.Width + 18 + 9
        bRADel.Left = bRARB.Left + bRARB.Width + 9
        bRACopy.Left = bRADel.Left + bRADel.Width + 9
        bRAMove.Left = bRACopy.Left + bRACopy.Width + 9
        bRARename.Left = bRAMove.Left + bRAMove.Width + 9
        bRAReset.Left = bRARename.Left + bRARename.Width + 9

        chName.Text = Nosa("name")
        chPath.Text = Nosa("path")
        chSize.Text = Nosa("size")
        chTimes.Text = Nosa("times")
        chType.Text = Nosa("type")
        chModified.Text = Nosa("modi_date")
        chCreated.Text = Nosa("crea_date")

        ' The arrow is appended to the column numbered My.Settings.ra_sort_col after the header
        ' captions are reset above, so when that column is one of them the arrow is not doubled.
        If My.Settings.ra_sort_order = SortOrder.Ascending Then
            tlvRA.Columns(My.Settings.ra_sort_col).Text &= " ▲"
        Else
            tlvRA.Columns(My.Settings.ra_sort_col).Text &= " ▼"
        End If

        cbRAApps.Left = cbRAAll.Left + cbRAAll.Width + 9
        cbRADirs.Left = cbRAApps.Left + cbRAApps.Width + 9
        cbRADocs.Left = cbRADirs.Left + cbRADirs.Width + 9
        cbRAImages.Left = cbRADocs.Left + cbRADocs.Width + 9
        cbRAAudio.Left = cbRAImages.Left + cbRAImages.Width + 9
        cbRAVideos.Left = cbRAAudio.Left + cbRAAudio.Width + 9
        cbRAComs.Left = cbRAVideos.Left + cbRAVideos.Width + 9
        cbRAOthers.Left = cbRAComs.Left + cbRAComs.Width + 9
        tbRAFilter.Left = cbRAOthers.Left + cbRAOthers.Width + 9

        ' BO
        chBOSName.Text = IIf(chBOSName.Text.Contains("▼"), Nosa("name") & " ▼", IIf(chBOSName.Text.Contains("▲"), Nosa("name") & " ▲", Nosa("name"))).ToString
        chBOSSize.Text = IIf(chBOSSize.Text.Contains("▼"), Nosa("size") & " ▼", IIf(chBOSSize.Text.Contains("▲"), Nosa("size") & " ▲", Nosa("size"))).ToString
        chBOSType.Text = IIf(chBOSType.Text.Contains("▼"), Nosa("type") & " ▼", IIf(chBOSType.Text.Contains("▲"), Nosa("type") & " ▲", Nosa("type"))).ToString
        chBOSModified.Text = IIf(chBOSModified.Text.Contains("▼"), Nosa("modi_date") & " ▼", IIf(chBOSModified.Text.Contains("▲"), Nosa("modi_date") & " ▲", Nosa("modi_date"))).ToString
        chBOSCreated.Text = IIf(chBOSCreated.Text.Contains("▼"), Nosa("crea_date") & " ▼", IIf(chBOSCreated.Text.Contains("▲"), Nosa("crea_date") & " ▲", Nosa("crea_date"))).ToString
        chBOTFullPath.Text = IIf(chBOTFullPath.Text.Contains("▼"), Nosa("target_tip") & " ▼", IIf(chBOTFullPath.Text.Contains("▲"), Nosa("target_tip") & " ▲", Nosa("target_tip"))).ToString

        ' The Tag holds the bare path, so the label can be rebuilt with a new prefix without
        ' parsing its old text.
        If lBOCurrentPath.Tag IsNot Nothing Then lBOCurrentPath.Text = Nosa("curr_path") & lBOCurrentPath.Tag.ToString

        For Each c As Control In pOPTButtons.Controls
            ' The option buttons' captions always get a "   >" suffix appended to the looked-up
            ' text.
            c.Text = Nosa(c.AccessibleDescription) & "   >"
        Next

        chAMTime.Text = Nosa("time1")
        chAMAction.Text = Nosa("action")
        chAMResource.Text = Nosa("res")
        chAMNewName.Text = Nosa("nn")
        bAMExclude.AutoSize = True
        bAMPath.AutoSize = True
        bAMLogs.AutoSize = True
        bAMExclude.Size = New Size(bAMExclude.Width + 32, 32)
        bAMExclude.AutoSize = False
        bAMPath.Size = New Size(bAMPath.Width + 32, 32)
        bAMPath.AutoSize = False
        bAMLogs.Size = New Size(bAMLogs.Width + 32, 32)
        bAMLogs.AutoSize = False
        ' When licenseType is shorter than 2 characters, lAMGoPro is placed between bAMExclude and
        ' bAMPath; otherwise bAMPath follows bAMExclude directly.
        If licenseType.Length < 2 Then
            lAMGoPro.Left = bAMExclude.Left + bAMExclude.Width + 2
            bAMPath.Left = lAMGoPro.Left + lAMGoPro.Width + 9
        Else
            bAMPath.Left = bAMExclude.Left + bAMExclude.Width + 9
        End If
        bAMLogs.Left = bAMPath.Left + bAMPath.Width + 9
        ' Rebuilds the six date-range entries with month names formatted for the current culture.
        ' Clearing the items drops the selection, so index 0 is selected afterwards.
        cbAMExact.Items.Clear()
        cbAMExact.Items.Add(Nosa("today2") & Format(Now, "MMMM dd"))
        cbAMExact.Items.Add(Nosa("yester") & Format(Now.AddDays(-1), "MMMM dd"))
        cbAMExact.Items.Add(Nosa("last7"))
        cbAMExact.Items.Add(Nosa("last30"))
        cbAMExact.Items.Add(Nosa("this_mon") & Format(Now, "MMMM"))
        cbAMExact.Items.Add(Nosa("last_mon") & Format(Now.AddMonths(-1), "MMMM"))
        If cbAMExact.SelectedIndex < 0 Then cbAMExact.SelectedIndex = 0

        cbCD.Left = cbSystem.Left + cbSystem.Width + 9
        cbNetwork.Left = cbCD.Left + cbCD.Width + 9
        llSelDrives.Left = tbDrives.Left + tbDrives.Width - llSelDrives.Width
        llSelFF.Left = llSelDrives.Left

        w = cbTS.Width
        If cbTE.Width > w Then w = cbTE.Width
        ' tbTS and tbTE start at the wider of the two checkbox widths past cbTS.Left and run to 9
        ' pixels before pD2FTypes' right edge. Example: widths 80 and 95 with cbTS.Left 9 give
        ' Left 104, and for a panel 400 wide the width is 287.
        tbTS.Left = cbTS.Left + w : tbTS.Width = pD2FTypes.Width - 9 - tbTS.Left
        tbTE.Left = tbTS.Left : tbTE.Width = tbTS.Width

        w = cbSA.Width
        If cbSH.Width > w Then w = cbSH.Width
        If cbSM.Width > w Then w = cbSM.Width
        If cbST.Width > w Then w = cbST.Width
        ' The second checkbox column starts 18 pixels past the widest first-column width, measured
        ' from the container's left edge rather than from cbSA.Left.
        cbSG.Left = w + 18
        cbSL.Left = cbSG.Left : cbSS.Left = cbSG.Left : cbSE.Left = cbSG.Left

        w = cbTAu.Width
        If cbTD.Width > w Then w = cbTD.Width
        If cbTAp.Width > w Then w = cbTAp.Width
        cbTV.Left = w + 18
        cbTI.Left = cbTV.Left : cbTC.Left = cbTV.Left

        llResetRes.Left = lDrives.Left + lDrives.Width - 9 - llResetRes.Width
        llResetSizes.Left = llResetRes.Left
        llResetTypes.Left = lD2FTypes.Left + lD2FTypes.Width - llResetTypes.Width
        rbOPTPNormal.Left = lOPTPStart.Left + lOPTPStart.Width + 9
        rbOPTPTray.Left = rbOPTPNormal.Left + rbOPTPNormal.Width + 9
        ' This row restarts from rbOPTPClean rather than continuing from rbOPTPTray, and each
        ' later button follows the previous one with a 9-pixel gap.
        rbOPTPOP.Left = rbOPTPClean.Left + rbOPTPClean.Width + 9
        rbOPTPDups.Left = rbOPTPOP.Left + rbOPTPOP.Width + 9
        rbOPTPSizes.Left = rbOPTPDups.Left + rbOPTPDups.Width + 9
        rbOPTPRecent.Left = rbOPTPSizes.Left + rbOPTPSizes.Width + 9
        rbOPTPActivity.Left = rbOPTPRecent.Left + rbOPTPRecent.Width + 9
        rbOPTPBatch.Left = rbOPTPActivity.Left + rbOPTPActivity.Width + 9
        rbOPTPSync.Left = rbOPTPBatch.Left + rbOPTPBatch.Width + 9
        pCreated.Left = lSmart3.Left + lSmart3.Width + 9
        rbLate.Left = rbEarly.Left + rbEarly.Width + 9
        pPath.Left = lSmart2.Left + lSmart2.Width + 9
        rbLong.Left = rbShort.Left + rbShort.Width + 9
        pName.Left = lSmart4.Left + lSmart4.Width + 9
        rbLongN.Left = rbShortN.Left + rbShortN.Width + 9
        nudSize.Left = lSize.Left + lSize.Width + 9
        lMB.Left = nudSize.Left + nudSize.Width + 9

        rbFC.Left = rbSC.Left + rbSC.Width + 9

        cbFSSeparator.Left = lOPTFSDS.Left + lOPTFSDS.Width + 9
        cbFSNet.Left = cbFSCD.Left + cbFSCD.Width + 9
        ' cbFSSeparator is widened to end at cbFSNet's right edge.
        cbFSSeparator.Width = cbFSNet.Left + cbFSNet.Width - cbFSSeparator.Left
        cbAMDeleted.Left = IIf(cbAMCreated.Width > cbAMRenamed.Width, cbAMCreated.Width, cbAMRenamed.Width) + 18
        cbAMModified.Left = cbAMDeleted.Left

        With cmsLangs
            .Items.Clear()
            ' Language names are fixed native-language strings that the check below compares
            ' against. Adding "-" creates a separator, which the styling loop skips because it is
            ' not a ToolStripMenuItem.
            .Items.Add("Deutsch")
            .Items.Add("English")
            .Items.Add("Français")
            .Items.Add("Italiano")
            .Items.Add("Polski")
            .Items.Add("Português (Brasil)")
            .Items.Add("Slovenščina")
            .Items.Add("Suomi")
            .Items.Add("Türkçe")
            .Items.Add("Русский")
            .Items.Add("العربية")
            .Items.Add("한국어")
            .Items.Add("简体中文")
            .Items.Add("繁體中文")
            .Items.Add("-")
            .Items.Add(Nosa("translate"))

            For Each o In cmsLangs.Items
                If TypeOf o Is ToolStripMenuItem Then
                    Dim t As ToolStripMenuItem = o
                    t.BackColor = theme("main")
                    t.ForeColor = Color.White
                End If
            Next
        End With
        Dim ck As Boolean
        For Each o In cmsLangs.Items
            If TypeOf o Is ToolStripMenuItem Then
                Dim t As ToolStripMenuItem = o
                ' AndAlso binds tighter than OrElse, so each code and name pair is tested together
                ' even where it has no parentheses. The first match is checked and the search
                ' stops.
                If My.Settings.lang = "en" AndAlso t.Text = "English" OrElse (My.Settings.lang = "fr" AndAlso t.Text = "Français") OrElse
                    (My.Settings.lang = "ru" AndAlso t.Text = "Русский") OrElse (My.Settings.lang = "it" AndAlso t.Text = "Italiano") OrElse
                    (My.Settings.lang = "pl" AndAlso t.Text = "Polski") OrElse (My.Settings.lang = "fi" AndAlso t.Text = "Suomi") OrElse
                    (My.Settings.lang = "ko" AndAlso t.Text = "한국어") OrElse (My.Settings.lang = "tr" AndAlso t.Text = "Türkçe") OrElse
                    (My.Settings.lang = "de" AndAlso t.Text = "Deutsch") OrElse (My.Settings.lang = "pt_br" AndAlso t.Text = "Português (Brasil)") OrElse
                    (My.Settings.lang = "sc" AndAlso t.Text = "简体中文") OrElse (My.Settings.lang = "ar" AndAlso t.Text = "العربية") OrElse
                    (My.Settings.lang = "sl" AndAlso t.Text = "Slovenščina") OrElse (My.Settings.lang = "tc" AndAlso t.Text = "繁體中文") Then
                    t.Checked = True : ck = True : Exit For
                End If
            End If
        Next

        ' A code that matches no entry falls back to checking English.
        If ck = False Then
            For Each o In cmsLangs.Items
                If TypeOf o Is ToolStripMenuItem Then
                    Dim t As ToolStripMenuItem = o
                    If t.Text = "English" Then t.Checked = True : Exit For
                End If
            Next
        End If

        ' Runs the form's resize layout once more, now that many control widths have changed.
        Me_Resize(Me, New EventArgs)
    End Sub

End Class

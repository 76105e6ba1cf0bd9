' Code-behind for the main form: timer, menu, filter, tree and resize handlers that keep the UI in
' sync with settings and the current state. Every handler turns on On Error Resume Next unless
' startPath ends in "Debug", so outside a Debug folder a failing line is skipped and the next one
' runs. ApplyTheme reads only theme("main") and theme("banner") and recolours panels, buttons and
' context menus. tv_AfterSelect is called directly by rbCL_CheckedChanged so the description label
' and list selection follow the tree that was just brought forward.
Option Explicit On

Imports BRIROVO.UIControl

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

#Region "DECLARATIONS"
#End Region

    Private Sub tNews_Tick(sender As Object, e As EventArgs) Handles tNews.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Stopping first makes this a one-shot timer, so the version check and news download run
        ' once per start.
        tNews.Stop()
        CheckLatestVer(True)

        ' News is fetched only while the label is hidden, so text already shown is never
        ' overwritten.
        If lNews.Visible = False Then
            Dim wc As New Net.WebClient
            Dim res As String = String.Empty
            res = wc.DownloadString(My.Settings.u_news)

            If res.Length > 0 Then
                ' The reply is split on "|||": part 0 becomes the label text and part 1 its Tag,
                ' e.g. "New build out|||target" gives Text "New build out" and Tag "target".
                lNews.Text = Split(res, "|||")(0)
                lNews.Tag = Split(res, "|||")(1)
                lNews.Visible = True
            End If
        End If
    End Sub

    Private Sub tBg_Tick(sender As Object, e As EventArgs) Handles tBg.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The timer keeps polling until verifiedKey becomes True, then shows the licence, updates
        ' the pro features and stops, so this work runs once.
        If verifiedKey = True Then
            DisplayLicense(Me)
            EnableOrDisableProFeatures()
            tBg.Stop()
        End If
    End Sub

    Private Sub tbRAFilter_TextChanged(sender As Object, e As EventArgs) Handles tbRAFilter.TextChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Trimmed and lower-cased, so " Chrome " matches an item named "GoogleChrome". The text
        ' goes into a Like pattern, so ?, # or [ typed here act as wildcards.
        Dim f As String = tbRAFilter.Text.Trim.ToLower

        ' BeginUpdate/EndUpdate stop the list repainting while it is rebuilt from raAllItems, the
        ' full item set; an empty filter restores every item.
        tlvRA.BeginUpdate()

        tlvRA.Items.Clear()
        If f.Length > 0 Then
            For Each li As ListViewItem In raAllItems
                If li.Name.ToLower Like "*" & f & "*" Then
                    tlvRA.Items.Add(li)
                End If
            Next
        Else
            For Each li As ListViewItem In raAllItems
                tlvRA.Items.Add(li)
            Next
        End If

        tlvRA.EndUpdate()
    End Sub

    Private Sub cmsRADel_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles tsmiRARecycle.DropDownItemClicked, tsmiRADel.DropDownItemClicked, cmsRADel.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Both menus are hidden by hand because this handler also serves the sub-menu drop-downs
        ' of tsmiRARecycle and tsmiRADel.
        cmsRADel.Visible = False
        cmsRA.Visible = False

        Select Case e.ClickedItem.Name
            ' The generic entries depend on raCurrAction: "REC" passes False and "DEL" passes
            ' True; any other value does nothing. The Rec/Del entries below fix the mode whatever
            ' raCurrAction holds.
            Case "tsmiRARes"
                If raCurrAction = "REC" Then RADeleteItems(False) Else If raCurrAction = "DEL" Then RADeleteItems(True)
            Case "tsmiRASC"
                If raCurrAction = "REC" Then RADeleteSC(False) Else If raCurrAction = "DEL" Then RADeleteSC(True)

            Case "tsmiRARecRes" : RADeleteItems(False)
            Case "tsmiRARecSC" : RADeleteSC(False)

            Case "tsmiRADelRes" : RADeleteItems(True)
            Case "tsmiRADelSC" : RADeleteSC(True)
        End Select
    End Sub

    Private Sub NUD_LostFocus(sender As Object, ByVal e As System.EventArgs) Handles nudSize.LostFocus, nudSRInterval.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim nud As NumericUpDown = CType(sender, NumericUpDown)
        ' Writing Value back into Text makes the box show the value it actually holds once focus
        ' leaves.
        nud.Text = nud.Value.ToString
    End Sub

    Private Sub cmsThemes_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles cmsThemes.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsThemes.Visible = False

        ' An unknown item name leaves the theme setting as it was, but it is still saved and
        ' reapplied.
        Select Case e.ClickedItem.Name
            Case "tsmiGray" : My.Settings.theme = "Gray"
            Case "tsmiBlue" : My.Settings.theme = "Blue"
            Case "tsmiEggplant" : My.Settings.theme = "Eggplant"
            Case "tsmi139Mail" : My.Settings.theme = "139Mail"
        End Select
        ' The choice is saved before SetThemes and ApplyTheme run.
        My.Settings.Save()

        SetThemes()
        Call ApplyTheme()
    End Sub

    Private Sub ApplyTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next

        pBanner.BackColor = theme("banner")
        pBottom.BackColor = theme("banner")
        pModule.BackColor = theme("main")
        pInfo.BackColor = theme("main")
        lD2FProgText.BackColor = theme("banner")

        ' Only buttons that are direct children of a top-level panel are covered here; deeper
        ' containers are handled by the loops below.
        For Each c As Control In Me.Controls
            If TypeOf c Is Panel Then
                Dim p As Panel = c
                For Each pc As Control In p.Controls
                    If TypeOf pc Is Button Then
                        Dim b As Button = pc
                        b.BackColor = theme("main")
                        b.FlatAppearance.MouseOverBackColor = theme("banner")
                    End If
                Next
            End If
        Next

        For Each rpc As Control In pCL.Controls
            If TypeOf rpc Is RadioButton Then
                Dim rb As RadioButton = rpc
                rb.BackColor = theme("main")
                rb.FlatAppearance.MouseOverBackColor = theme("banner")
                rb.FlatAppearance.CheckedBackColor = theme("banner")
            End If
        Next

        lCLProgText.BackColor = theme("banner")
        lOPProgText.BackColor = theme("banner")

        For Each rbc As Control In scBORight.Panel1.Controls
            If TypeOf rbc Is Button Then
                Dim b As Button = rbc
                b.BackColor = theme("main")
                b.FlatAppearance.MouseOverBackColor = theme("banner")
            End If
        Next

        For Each rbc As Control In scBORight.Panel2.Controls
            If TypeOf rbc Is Button Then
                Dim b As Button = rbc
                b.BackColor = theme("main")
                b.FlatAppearance.MouseOverBackColor = theme("banner")
            End If
        Next

        For Each c As Control In pOPT.Controls
            ' pOPTButtons is skipped here because its buttons use the reversed scheme in the loop
            ' further down.
            If TypeOf c Is Panel AndAlso c.Name <> "pOPTButtons" Then
                Dim p As Panel = c
                For Each pc As Control In p.Controls
                    If TypeOf pc Is Button Then
                        Dim b As Button = pc
                        b.BackColor = theme("main")
                        b.FlatAppearance.MouseOverBackColor = theme("banner")
                    End If
                Next
            End If
        Next

        For Each bc As Control In pOPTAMMR.Controls
            If TypeOf bc Is Button Then
                Dim b As Button = bc
                b.BackColor = theme("main")
                b.FlatAppearance.MouseOverBackColor = theme("banner")
            End If
        Next

        For Each lb As Control In pOPTButtons.Controls
            If TypeOf lb Is Button Then
                Dim b As Button = lb
                ' Hover uses the main colour here; the background becomes banner only for buttons
                ' whose BackColor differs from the panel's, so buttons that match the panel keep
                ' it.
                b.FlatAppearance.MouseOverBackColor = theme("main")
                If b.BackColor <> Me.pOPTButtons.BackColor Then
                    b.BackColor = theme("banner")
                End If
            End If
        Next

        '=== HIGHLIGHT THE ACTIVE BUTTON
        Select Case True
            ' Select Case True takes the first visible panel in this order, so exactly one nav
            ' button is highlighted even if several panels report Visible.
            Case pOPT.Visible
                bOPT.BackColor = theme("banner")
            Case pD2F.Visible
                bD2F.BackColor = theme("banner")
            Case pFS.Visible
                bFS.BackColor = theme("banner")
            Case pRA.Visible
                bRA.BackColor = theme("banner")
            Case pAM.Visible
                bAM.BackColor = theme("banner")
            Case pSR.Visible
                bSR.BackColor = theme("banner")
            Case pBO.Visible
                bBO.BackColor = theme("banner")
            Case pCL.Visible
                bCL.BackColor = theme("banner")
            Case pOP.Visible
                bOP.BackColor = theme("banner")
        End Select

        '=== CONTEXT MENU
        For Each ctrl In Me.components.Components
            If TypeOf ctrl Is ContextMenuStrip Then
                Dim cms As ContextMenuStrip = ctrl
                cms.Renderer = New CMSMouseOverColorRenderer(theme("banner"))
                If cms.Text <> "THEMES" Then
                    For Each tsmi In cms.Items
                        If TypeOf tsmi Is ToolStripMenuItem Then
                            Dim pt As ToolStripMenuItem = tsmi
                            pt.BackColor = theme("main")
                            pt.ForeColor = Color.White
                            For Each st In pt.DropDownItems
                                If TypeOf st Is ToolStripMenuItem Then
                                    Dim ct As ToolStripMenuItem = st
                                    ct.BackColor = theme("main")
                                    ct.ForeColor = Color.White
                                End If
                            Next
                        End If
                    Next
                End If
            End If
        Next
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The hide, minimise, restore and show sequence runs only for start_pos "N"; _showing is
        ' True just during it.
        If My.Settings.start_pos = "N" Then
            _showing = True
            Me.Hide()
            Me.WindowState = FormWindowState.Minimized
            Me.WindowState = FormWindowState.Normal
            Me.Show()
            _showing = False
        End If
    End Sub

    Private Sub rbCL_CheckedChanged(sender As Object, e As EventArgs) Handles rbCLSys.CheckedChanged, rbCLPrv.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The tree and list for the checked option are brought forward, and tv_AfterSelect is
        ' replayed so the label and list selection match that tree's current node.
        Dim tv As TreeView = GetFunTree()
        tv.BringToFront() : GetResultList().BringToFront() : tv_AfterSelect(tv, New TreeViewEventArgs(tv.SelectedNode)) : tv.Select()

        ' The caption comes from Nosa with "fix" when rbCLReg is checked and "clean" otherwise;
        ' AccessibleDescription below keeps the raw key.
        bCLClean.Text = Nosa(IIf(rbCLReg.Checked = True, "fix", "clean").ToString)
        bCLRegRestore.Visible = rbCLReg.Checked : tsmiCLRegRestore.Visible = rbCLReg.Checked
        If bCLRegRestore.Visible = True Then
            ' Buttons are laid out right to left with 9-pixel gaps: with a client width of 800 and
            ' a restore button 100 wide, restore sits at 691 and an 80-wide clean button at 602.
            bCLRegRestore.Left = pCL.ClientSize.Width - 9 - bCLRegRestore.Width

            bCLClean.Left = bCLRegRestore.Left - 9 - bCLClean.Width
        Else
            bCLClean.Left = pCL.ClientSize.Width - 9 - bCLClean.Width
        End If

        llCLExport.Left = bCLClean.Left - 9 - llCLExport.Width
        llCLPro.Left = llCLExport.Left - 9 - llCLPro.Width
        llCLOpenLoc.Left = llCLPro.Left - 9 - llCLOpenLoc.Width

        tsmiCLClean.Text = bCLClean.Text
        bCLClean.AccessibleDescription = IIf(rbCLReg.Checked = True, "fix", "clean").ToString
        tsmiCLClean.AccessibleDescription = bCLClean.AccessibleDescription
    End Sub

    Public Sub tv_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles ttvCLPrv.AfterSelect, tvCLSys.AfterSelect, tvCLReg.AfterSelect, tvOP.AfterSelect
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' "op.*" nodes describe into lOPDescProg and all others into lCLDescProg.
        Dim lb As Label = IIf(e.Node.Name Like "op.*", lOPDescProg, lCLDescProg)
        If e.Node.Name Like "prv.*" Then
            If e.Node.Level = 0 Then
                ' "&" is doubled so the label shows it literally instead of as a mnemonic
                ' underline. Child nodes show "Parent -> Child".
                lb.Text = e.Node.Text.Replace("&", "&&")
            Else
                lb.Text = e.Node.Parent.Text.Replace("&", "&&") & " -> " & e.Node.Text.Replace("&", "&&")
            End If
        Else
            lb.Text = Nosa(e.Node.Name & ".desc")
        End If

        Dim tl As TListView = GetResultList()
        If tl.Items.Count > 0 Then
            Dim li As ListViewItem
            ' The private list is matched by image index (wma 0, gc 1, me 2, mf 3): a category
            ' node picks the first item with that image, and a child node also needs the item text
            ' to equal its own text. prv.wma children and all other lists fall back to the text
            ' search.
            If tl.Name = "tlvCLPrv" AndAlso Not e.Node.Name Like "prv.wma.*" Then
                For Each i As ListViewItem In tl.Items
                    If e.Node.Name = "prv.wma" Then
                        '=== allowable image for prv.wma.*
                        If i.ImageIndex = 0 Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name = "prv.gc" Then
                        '=== allowable image for prv.gc.*
                        If i.ImageIndex = 1 Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name Like "prv.gc.*" Then
                        '=== allowable image for prv.gc.matched-pattern
                        If i.ImageIndex = 1 AndAlso i.Text = e.Node.Text Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name = "prv.me" Then
                        '=== allowable image for prv.me.*
                        If i.ImageIndex = 2 Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name Like "prv.me.*" Then
                        '=== allowable image for prv.me.matched-pattern
                        If i.ImageIndex = 2 AndAlso i.Text = e.Node.Text Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name = "prv.mf" Then
                        '=== allowable image for prv.mf.*
                        If i.ImageIndex = 3 Then
                            li = i : Exit For
                        End If
                    ElseIf e.Node.Name Like "prv.mf.*" Then
                        '=== allowable image for prv.mf.matched-pattern
                        If i.ImageIndex = 3 AndAlso i.Text = e.Node.Text Then
                            li = i : Exit For
                        End If
                    End If
                Next
            Else
                ' Whole-text match, not a prefix match, from index 0, ignoring subitems.
                li = tl.FindItemWithText(e.Node.Text, False, 0, False)
            End If

            ' When nothing matches, the current selection is left alone; otherwise the match
            ' becomes the only selected item and is scrolled to the top.
            If li IsNot Nothing Then
                tl.BeginUpdate()
                For Each i As ListViewItem In tl.Items
                    i.Selected = False

                Next
                li.Selected = True
                tl.TopItem = li
                tl.EndUpdate()
            End If
        End If
    End Sub

    Private Sub pProgress_Resize(sender As Object, e As EventArgs) Handles pCLProgress.Resize, pOPProgress.Resize
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim p As Panel = sender, l As Label = IIf(p.Name = "pCLProgress", lCLProgText, lOPProgText)
        ' The label width is the panel width times the percent in its text, e.g. a 400-pixel panel
        ' and "35%" give 400 / 100 * 35 = 140. A label at width 0 is not resized.
        If l.Width > 0 Then
            l.Width = p.Width / 100 * CInt(l.Text.Replace("%", ""))
        End If
    End Sub

End Class

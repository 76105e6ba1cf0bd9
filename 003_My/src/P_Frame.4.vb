' Lets the user pick and apply a colour theme, finishes the window's startup once it is shown,
' runs two background timers, and opens the help menu's localized resources. A theme click stores
' the choice in My.Settings, saves it, and then calls SetThemes and ApplyTheme. ApplyTheme
' repaints this form and every child window from the "banner" and "main" colours in
' P_Declarer.theme. tBg polls until the key is verified, while tNews fires once to check the
' version and fetch a news line. Each handler skips failing statements unless the start path ends
' in "Debug".
Imports BRIROVO.UIControl

Partial Public Class P_Frame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polling timer. tBg_Tick stops it only once P_Declarer.verifiedKey is true.
    ''' </summary>
    Friend WithEvents tBg As System.Windows.Forms.Timer
    ''' <summary>
    ''' One-shot timer. tNews_Tick stops it on its first tick.
    ''' </summary>
    Friend WithEvents tNews As System.Windows.Forms.Timer
    Friend WithEvents cmsLicense As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents bTO As System.Windows.Forms.Button
    Friend WithEvents tsmiEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bKL As System.Windows.Forms.Button

    Private Sub cmsThemes_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsThemes.ItemClicked, tsmiCust.DropDownItemClicked
        ' Outside a start path ending in "Debug", a failing statement is skipped and the handler
        ' carries on, so a bad colour or setting never interrupts the click.
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The menu is hidden first so it does not stay open behind the modal theme editor.
        cmsThemes.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiGray" : My.Settings.theme = "Gray"
            Case "tsmiBlue" : My.Settings.theme = "Blue"
            Case "tsmiEggplant" : My.Settings.theme = "Eggplant"
            Case "tsmi139Mail" : My.Settings.theme = "139Mail"
            Case "tsmiCust"
                ' A stored custom theme shorter than five characters counts as not yet defined.
                ' That click opens the editor instead, and this handler does not set the theme
                ' itself.
                If My.Settings.cust_theme.Length < 5 Then
                    P_CustTheme.ShowDialog(Me)
                Else
                    My.Settings.theme = "cust"
                End If
            Case "tsmiEdit" : P_CustTheme.ShowDialog(Me)
        End Select
        ' These three calls run for every clicked item, including the editor paths, so the screen
        ' is always repainted from the saved settings.
        My.Settings.Save()
        SetThemes()
        ApplyTheme()
    End Sub
    Private Sub ApplyTheme()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Only two theme keys are used throughout: "banner" for bars and highlights, "main" for
        ' body areas.
        pBanner.BackColor = P_Declarer.theme("banner")
        pBottom.BackColor = P_Declarer.theme("banner")
        pModule.BackColor = P_Declarer.theme("main")
        pInfo.BackColor = P_Declarer.theme("main")
        lProgress.BackColor = P_Declarer.theme("banner")
        Dim o As Button
        SetButtonsTheme(Me)
        SetCMSTheme(cmsHelp)
        SetCMSTheme(cmsLicense)
        SetCMSTheme(cmsLangs)
        cmsThemes.Renderer = New CMSMouseOverColorRenderer(P_Declarer.theme("banner"))
        tsmiCust.BackColor = P_Declarer.theme("main")
        tsmiCust.ForeColor = Color.White
        tsmiEdit.BackColor = P_Declarer.theme("main")
        tsmiEdit.ForeColor = Color.White
        ' The nav button whose window's Text is "C" gets the banner colour. Select Case True stops
        ' at the first match, so if OPTW and FSW both read "C", only bOPT is highlighted.
        Select Case True
            Case OPTW.Text = "C" : bOPT.BackColor = P_Declarer.theme("banner")
            Case D2FW.Text = "C" : bD2F.BackColor = P_Declarer.theme("banner")
            Case FSW.Text = "C" : bFS.BackColor = P_Declarer.theme("banner")
            Case RAW.Text = "C" : bRA.BackColor = P_Declarer.theme("banner")
            Case AMW.Text = "C" : bAM.BackColor = P_Declarer.theme("banner")
            Case SRW.Text = "C" : bSR.BackColor = P_Declarer.theme("banner")
            Case BOW.Text = "C" : bBO.BackColor = P_Declarer.theme("banner")
            Case CLW.Text = "C" : bCL.BackColor = P_Declarer.theme("banner")
            Case OPW.Text = "C" : bOP.BackColor = P_Declarer.theme("banner")
            Case TOW.Text = "C" : bTO.BackColor = P_Declarer.theme("banner")
            Case KLW.Text = "C" : bKL.BackColor = P_Declarer.theme("banner")
        End Select
        SetButtonsTheme(OPW)
        SetCMSTheme(OPW.cmsLeft)
        SetCMSTheme(OPW.cmsRight)
        OPW.lProgText.BackColor = P_Declarer.theme("banner")
        SetButtonsTheme(OPTW)
        ' Every button in the options panel is reset to the default back colour with a "main"
        ' hover colour. In the same pass, the button for the visible sub-panel is recoloured
        ' banner. Because that highlight is reapplied on every loop pass, it survives even when
        ' its own pass has just cleared it. If no sub-panel is visible, Continue For leaves all
        ' buttons cleared.
        For Each ctl As Control In OPTW.pModule.Controls
            If TypeOf ctl Is Button Then
                o = CType(ctl, Button)
                o.BackColor = Nothing
                o.FlatAppearance.MouseOverBackColor = P_Declarer.theme("main")
                Select Case True
                    Case OPTW.pP.Visible : o = OPTW.bP
                    Case OPTW.pD2F.Visible : o = OPTW.bD2F
                    Case OPTW.pFS.Visible : o = OPTW.bFS
                    Case OPTW.pAM.Visible : o = OPTW.bAM
                    Case OPTW.pRA.Visible : o = OPTW.bRA
                    Case Else : Continue For
                End Select
                o.BackColor = P_Declarer.theme("banner")
            End If
        Next
        SetButtonsTheme(SRW)
        SetButtonsTheme(TOW)
        SetButtonsTheme(KLW)
        SetButtonsTheme(D2FW)
        D2FW.lProgText.BackColor = P_Declarer.theme("banner")
        SetCMSTheme(FSW.cmsLeft)
        SetCMSTheme(FSW.cmsRight)
        SetCMSTheme(FSW.cmsReload)
        SetButtonsTheme(FSW)
        SetCMSTheme(CLW.cmsLeft)
        SetCMSTheme(CLW.cmsRight)
        SetButtonsTheme(CLW)
        CLW.lProgText.BackColor = P_Declarer.theme("banner")
        ' The radio buttons act as flat tabs: "main" at rest, and "banner" when hovered or
        ' checked.
        For Each ctl As Control In CLW.Controls
            If TypeOf ctl Is RadioButton Then
                Dim tRadio As RadioButton = CType(ctl, RadioButton)
                tRadio.BackColor = P_Declarer.theme("main")
                tRadio.FlatAppearance.MouseOverBackColor = P_Declarer.theme("banner")
                tRadio.FlatAppearance.CheckedBackColor = P_Declarer.theme("banner")
            End If
        Next
        SetCMSTheme(RAW.cms)
        SetCMSTheme(RAW.cmsDel)
        SetCMSTheme(RAW.cmsAdd)
        SetButtonsTheme(RAW)
        SetCMSTheme(AMW.cms)
        SetCMSTheme(AMW.cmsExclude)
        SetButtonsTheme(AMW)
        SetCMSTheme(BOW.cmsSource)
        SetCMSTheme(BOW.cmsTarget)
        ' Here the pattern is reversed from the options panel: the buttons rest on "main" and
        ' hover to "banner". Both split-container panels get the same treatment.
        For Each ctl As Control In BOW.scRight.Panel1.Controls
            If TypeOf ctl Is Button Then
                o = CType(ctl, Button)
                o.BackColor = P_Declarer.theme("main")
                o.FlatAppearance.MouseOverBackColor = P_Declarer.theme("banner")
            End If
        Next
        For Each ctl As Control In BOW.scRight.Panel2.Controls
            If TypeOf ctl Is Button Then
                o = CType(ctl, Button)
                o.BackColor = P_Declarer.theme("main")
                o.FlatAppearance.MouseOverBackColor = P_Declarer.theme("banner")
            End If
        Next
    End Sub
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Mono raises Shown again inside the Show below; that inner call does nothing.
        If _showing Then Exit Sub
        ' For the "N" start position, the window is hidden, cycled from Minimized to Normal and
        ' shown again. _showing stays true the whole time so the Shown event raised inside
        ' MyBase.Show returns at once.
        If My.Settings.start_pos = "N" Then
            _showing = True
            Me.Hide()
            WindowState = FormWindowState.Minimized
            WindowState = FormWindowState.Normal
            MyBase.Show()
            _showing = False
        End If
        ' Runs after any repositioning, on both the "N" path and every other start position.
        LoadSBs()
        ' tPos may have ticked while the start waited in Load, where Hide has no effect; it
        ' ticks once more now that the window is shown.
        tPos.Start()
    End Sub
    ''' <summary>
    ''' It keeps polling until the key is verified, then shows the license once and stops.
    ''' </summary>
    Private Sub tBg_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tBg.Tick
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Until the key is verified each tick does nothing. When it is, the license display comes
        ' before the feature toggle, and the timer is stopped so this runs once.
        If P_Declarer.verifiedKey Then
            DisplayLicense(Me)
            EnableOrDisableProFeatures()
            tBg.Stop()
        End If
    End Sub
    Private Sub tNews_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNews.Tick
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Stopping first makes this a single shot, even if a later statement fails and is skipped.
        tNews.Stop()
        ' Passes True here, while the help menu's manual check passes False.
        CheckLatestVer(True)
        ' The news line is fetched only while the label is hidden, so a headline already shown is
        ' not replaced.
        If lNews.Visible = False Then
            Dim tWC As New Net.WebClient
            Dim dls As String = String.Empty
            ' If the download fails, the assignment is skipped and dls stays empty, so the length
            ' check below keeps the label hidden.
            dls = tWC.DownloadString(My.Settings.u_news)
            tWC.Dispose()
            If dls.Length > 0 Then
                ' The text before the first "|||" becomes the label text, and the next section
                ' becomes its Tag. For example, "Hello|||abc" gives Text "Hello" and Tag "abc";
                ' any further sections are ignored.
                lNews.Text = Split(dls, "|||")(0)
                lNews.Tag = Split(dls, "|||")(1)
                lNews.Visible = True
            End If
        End If
    End Sub
    Private Sub cmsHelp_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The menu is closed before any browser, folder or dialog is opened.
        cmsHelp.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiHelp"
                ' The language codes "de", "fr", "sc" and "tc" each have their own URL setting;
                ' any other language uses the default one.
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_help_de)
                    Case "fr" : OpenRes(My.Settings.u_help_fr)
                    Case "sc" : OpenRes(My.Settings.u_help_sc)
                    Case "tc" : OpenRes(My.Settings.u_help_tc)
                    Case Else : OpenRes(My.Settings.u_help)
                End Select
            Case "tsmiCompare"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_compare_de)
                    Case "fr" : OpenRes(My.Settings.u_compare_fr)
                    Case "sc" : OpenRes(My.Settings.u_compare_sc)
                    Case "tc" : OpenRes(My.Settings.u_compare_tc)
                    Case Else : OpenRes(My.Settings.u_compare)
                End Select
            ' Updates have only "sc" and "tc" variants, so "de" and "fr" users get the default
            ' page.
            Case "tsmiNew"
                Select Case My.Settings.lang
                    Case "sc" : OpenRes(My.Settings.u_updates_sc)
                    Case "tc" : OpenRes(My.Settings.u_updates_tc)
                    Case Else : OpenRes(My.Settings.u_updates)
                End Select
            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_support_de)
                    Case "fr" : OpenRes(My.Settings.u_support_fr)
                    Case "sc" : OpenRes(My.Settings.u_support_sc)
                    Case "tc" : OpenRes(My.Settings.u_support_tc)
                    Case Else : OpenRes(My.Settings.u_support)
                End Select
            ' Opens the folder that holds the raData file, not the file itself.
            Case "tsmiODL" : OpenRes(New IO.FileInfo(raData).DirectoryName)
            Case "tsmiHome"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_home_de)
                    Case "fr" : OpenRes(My.Settings.u_home_fr)
                    Case "sc" : OpenRes(My.Settings.u_home_sc)
                    Case "tc" : OpenRes(My.Settings.u_home_tc)
                    Case Else : OpenRes(My.Settings.u_home)
                End Select
            Case "tsmiFree"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_free_de)
                    Case "fr" : OpenRes(My.Settings.u_free_fr)
                    Case "sc" : OpenRes(My.Settings.u_free_sc)
                    Case "tc" : OpenRes(My.Settings.u_free_tc)
                    Case Else : OpenRes(My.Settings.u_free)
                End Select
            Case "tsmiCHome"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_company_de)
                    Case "fr" : OpenRes(My.Settings.u_company_fr)
                    Case "sc" : OpenRes(My.Settings.u_company_sc)
                    Case "tc" : OpenRes(My.Settings.u_company_tc)
                    Case Else : OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiTrans" : OpenRes(My.Settings.u_translate)
            Case "tsmiCheckVersion"
                ' The check runs synchronously between the wait prompt and AfterPrompt, which
                ' clear lProgress again once it returns.
                WaitPrompt(Nosa("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
            Case "tsmiRecommend"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_recommend_de)
                    Case "fr" : OpenRes(My.Settings.u_recommend_fr)
                    Case "sc" : OpenRes(My.Settings.u_recommend_sc)
                    Case "tc" : OpenRes(My.Settings.u_recommend_tc)
                    Case Else : OpenRes(My.Settings.u_recommend)
                End Select
            ' Shown modally without an owner, unlike the theme editor, which is passed Me.
            Case "tsmiAbout" : P_About.ShowDialog()
        End Select
    End Sub
End Class

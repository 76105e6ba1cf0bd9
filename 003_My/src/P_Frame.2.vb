' Routes clicks on several labels by the clicked control's Name: some open a resource picked from
' settings by the current language, and others drop a context menu just below the label. The home
' and company links do nothing while any of seven buttons in D2FW, CLW and OPW holds its flag
' letter in Tag. Outside a start path ending in "Debug", failing lines are skipped instead of
' raising errors.
Partial Public Class P_Frame
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checked by the Themes handler only when the theme setting is "cust".
    ''' </summary>
    Friend WithEvents tsmiCust As System.Windows.Forms.ToolStripMenuItem

    Private Sub Something_Click(sender As Object, e As EventArgs) Handles lCompLogo.Click, lLogo.Click, lEFN.Click, lNews.Click, lFB.Click, lTwitter.Click, lYTB.Click, lMenu.Click, lThemes.Click, lLang.Click
        ' When startPath matches "*Debug" the empty Then branch runs and errors surface; otherwise
        ' On Error Resume Next skips any failing line, such as ToString on a Tag that is Nothing.
        If startPath Like "*Debug" Then Else : On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "lNews"
                ' A Tag of "ShowHis" selects the updates link for the language; any other Tag text
                ' is passed straight to OpenRes.
                If lNews.Tag.ToString = "ShowHis" Then
                    ' Only "sc" and "tc" have their own updates setting; every other language,
                    ' "de" and "fr" included, gets the default.
                    Select Case My.Settings.lang
                        Case "sc"
                            OpenRes(My.Settings.u_updates_sc)
                        Case "tc"
                            OpenRes(My.Settings.u_updates_tc)
                        Case Else
                            OpenRes(My.Settings.u_updates)
                    End Select
                Else
                    OpenRes(lNews.Tag.ToString)
                End If
            Case "lLogo", "lEFN"
                ' Exits before opening anything if any listed button's Tag equals its letter, for
                ' example bScan holding "S".
                If D2FW.bFind.Tag.ToString = "F" _
                    OrElse CLW.bScan.Tag.ToString = "S" _
                    OrElse CLW.bClean.Tag.ToString = "C" _
                    OrElse OPW.bAnalyse.Tag.ToString = "A" _
                    OrElse OPW.bOptimize.Tag.ToString = "O" _
                    OrElse OPW.bRestore.Tag.ToString = "R" _
                    OrElse CLW.bRegRestore.Tag.ToString = "R" _
                    Then Exit Sub
                ' "de", "fr", "sc" and "tc" each have a dedicated setting; any other value, empty
                ' included, falls to the default.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_home_de)
                    Case "fr"
                        OpenRes(My.Settings.u_home_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "lCompLogo"
                If D2FW.bFind.Tag.ToString = "F" _
                    OrElse CLW.bScan.Tag.ToString = "S" _
                    OrElse CLW.bClean.Tag.ToString = "C" _
                    OrElse OPW.bAnalyse.Tag.ToString = "A" _
                    OrElse OPW.bOptimize.Tag.ToString = "O" _
                    OrElse OPW.bRestore.Tag.ToString = "R" _
                    OrElse CLW.bRegRestore.Tag.ToString = "R" _
                    Then Exit Sub
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "lThemes"
                ' The menu opens first; then all five items are cleared so that at most one is
                ' checked afterwards.
                cmsThemes.Show(lThemes, 0, lThemes.Height)
                tsmiGray.Checked = False
                tsmiBlue.Checked = False
                tsmiEggplant.Checked = False
                tsmi139Mail.Checked = False
                tsmiCust.Checked = False
                ' An empty or whitespace-only theme is written back as "Blue", so Blue is checked.
                If My.Settings.theme.Trim.Length < 1 Then My.Settings.theme = "Blue"
                ' A theme name outside these five leaves every item unchecked.
                Select Case My.Settings.theme
                    Case "Gray"
                        tsmiGray.Checked = True
                    Case "Blue"
                        tsmiBlue.Checked = True
                    Case "Eggplant"
                        tsmiEggplant.Checked = True
                    Case "139Mail"
                        tsmi139Mail.Checked = True
                    Case "cust"
                        tsmiCust.Checked = True
                End Select
            Case "lLang"
                cmsLangs.Show(lLang, 0, lLang.Height)
            Case "lFB"
                OpenRes(My.Settings.u_facebook)
            Case "lTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "lYTB"
                ' Same language fallback as the home link: unknown codes open the default video
                ' setting.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_video_de)
                    Case "fr"
                        OpenRes(My.Settings.u_video_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_video_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_video_tc)
                    Case Else
                        OpenRes(My.Settings.u_video)
                End Select
            Case "lMenu"
                cmsHelp.Show(lMenu, 0, lMenu.Height)
        End Select
    End Sub

End Class

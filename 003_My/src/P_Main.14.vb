' Event handlers for the main form drive several tabs. An activity-log filter turns a preset or a
' pair of dates into a range and reloads the logs between WaitPrompt and AfterPrompt. A folder
' tree fills its child nodes on demand and passes the selected path to BOLoadSource. Checked
' source items are mirrored into a target list. Sync-setting commands edit the xdSR XML document
' and save it to srData at once. The license, help and option menus open per-language settings or
' toggle controls. Most handlers turn on On Error Resume Next unless startPath ends in Debug, so
' outside debug builds a failing statement is skipped and the handler goes on.
Imports System.IO, System.Xml, Microsoft.Win32, IWshRuntimeLibrary, BRIROVO.Utility.General

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns the current filter into a from/to pair for AMLoadLog. In preset mode the combo text is
    ''' compared with Nosa texts, by Like with a trailing wildcard or by exact equality. If no
    ''' branch matches, no log is loaded, but the wait prompt is still shown and cleared.
    ''' </summary>
    Private Sub AMLoadLogs()
        If Not startPath Like "*Debug" Then On Error Resume Next

        WaitPrompt(Nosa("load_log"), Me, lProgress)
        If rbAMExact.Checked Then
            If cbAMExact.Text Like Nosa("today2") & "*" Then
                AMLoadLog(Now, Now)
            ElseIf cbAMExact.Text Like Nosa("yester") & "*" Then
                AMLoadLog(Now.AddDays(-1), Now.AddDays(-1))
            ElseIf cbAMExact.Text = Nosa("last7") Then
                ' Seven days including today, because the start is six days back: on the 10th the
                ' range runs from the 4th to the 10th.
                AMLoadLog(Now.AddDays(-6), Now)
            ElseIf cbAMExact.Text = Nosa("last30") Then
                ' Thirty days including today: on the 30th the range starts on the 1st.
                AMLoadLog(Now.AddDays(-29), Now)
            ElseIf cbAMExact.Text Like Nosa("this_mon") & "*" Then
                AMLoadLog(New Date(Now.Year, Now.Month, 1), Now)
            ElseIf cbAMExact.Text Like Nosa("last_mon") & "*" Then
                ' Stepping back a whole month first lets the year roll over. In January this gives
                ' December of the previous year, and DaysInMonth then supplies that month's last
                ' day, for example 28 or 29 for February.
                Dim tmpDate As Date = Now.AddMonths(-1)
                AMLoadLog(New Date(tmpDate.Year, tmpDate.Month, 1), New Date(tmpDate.Year, tmpDate.Month, Date.DaysInMonth(tmpDate.Year, tmpDate.Month)))
            End If
        Else
            AMLoadLog(dtpAMF.Value, dtpAMT.Value)
        End If

        AfterPrompt(Me, lProgress)
    End Sub
    ''' <summary>
    ''' Radio buttons raise CheckedChanged both when checked and when unchecked, so this runs on
    ''' every switch between preset and custom mode. It enables the active inputs, moves focus to
    ''' them and reloads the log for the new mode.
    ''' </summary>
    Private Sub rbAMExact_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAMExact.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        cbAMExact.Enabled = rbAMExact.Checked
        dtpAMF.Enabled = Not rbAMExact.Checked
        dtpAMT.Enabled = Not rbAMExact.Checked
        If cbAMExact.Enabled Then cbAMExact.Select() Else dtpAMF.Select()

        AMLoadLogs()
    End Sub
    ''' <summary>
    ''' One handler serves all three filter inputs and dispatches on the control's Name. A change is
    ''' ignored unless its input belongs to the active mode, so editing an inactive picker causes no
    ''' reload.
    ''' </summary>
    Private Sub AMFilterChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAMExact.SelectedIndexChanged, dtpAMF.ValueChanged, dtpAMT.ValueChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case CType(sender, Control).Name
            Case "cbAMExact"
                If rbAMExact.Checked Then AMLoadLogs()
            Case "dtpAMF", "dtpAMT"
                If rbAMSpecific.Checked Then AMLoadLogs()
        End Select
    End Sub

    ''' <summary>
    ''' Each node's Name holds its full folder path. A folder that no longer exists is reported and
    ''' its node removed. A node with no children is filled from the folder's subfolders through the
    ''' Windows Script Host FileSystemObject. BOLoadSource runs after every branch with the node's
    ''' path.
    ''' </summary>
    Public Sub tvBO_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvBO.AfterSelect
        If Not FileIO.FileSystem.DirectoryExists(e.Node.Name) Then
            MsgBox(Nosa("no_removed") & vbCrLf & e.Node.Name, MsgBoxStyle.Information)
            tvBO.SelectedNode.Remove()
        ElseIf e.Node.Nodes.Count <= 0 Then
            Dim FSOFolder As Folder = New FileSystemObject().GetFolder(e.Node.Name)
            Dim newNode As TreeNode

            ' Reading both counts tests whether the folder can be enumerated. If either read
            ' throws, GoTo jump skips filling and expanding, and only the source list is loaded.
            Try
                Dim intCount As Integer = FSOFolder.SubFolders.Count
            Catch ex As Exception
                GoTo jump
            End Try
            Try
                Dim intCount As Integer = FSOFolder.Files.Count
            Catch ex As Exception
                GoTo jump
            End Try
            For Each FSOSubFolder As Folder In FSOFolder.SubFolders
                ' Only subfolder paths of four or more characters get a node, with image index 1
                ' when selected or not. The full path goes into the node's Name, so a later
                ' selection resolves back to the folder.
                If FSOSubFolder.Path.Length >= 4 Then
                    newNode = New TreeNode(FSOSubFolder.Name, 1, 1) : newNode.Name = FSOSubFolder.Path : e.Node.Nodes.Add(newNode)
                End If
            Next
            e.Node.Expand()
jump:
        End If

        BOLoadSource(e.Node.Name)
    End Sub
    ''' <summary>
    ''' Keeps tlvBOTarget in step with the checked items of the source list. Items are matched by
    ''' the "path" entry of each source item's Tag dictionary. While loadingSource is set, check
    ''' changes are not copied to the target.
    ''' </summary>
    Private Sub tlvBOSource_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles tlvBOSource.ItemChecked
        If Not startPath Like "*Debug" Then On Error Resume Next
        If loadingSource Then Exit Sub

        Dim mnuTLV As Dictionary(Of String, String) = CType(e.Item.Tag, Dictionary(Of String, String))
        Dim tgtTLV As ListViewItem
        ' Searches the main item text only, from index 0, without prefix matching. On an empty
        ' target the search is skipped and tgtTLV stays Nothing.
        If tlvBOTarget.Items.Count > 0 Then tgtTLV = tlvBOTarget.FindItemWithText(mnuTLV("path"), False, 0, False)

        If e.Item.Checked Then
            ' The source icon is added before the duplicate test, so on every check the target
            ' image list grows by one. A newly added item uses the last image index.
            ilBOTarget.Images.Add(ilBOSource.Images.Item(e.Item.ImageIndex))
            If tgtTLV Is Nothing Then tlvBOTarget.Items.Add(mnuTLV("path"), ilBOTarget.Images.Count - 1)
        Else
            If tgtTLV IsNot Nothing Then tlvBOTarget.Items.Remove(tgtTLV)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name. Rename and Remove need at least one setting in the combo.
    ''' Each setting is a child element of SR_DATA found by its name attribute. Every XML edit is
    ''' saved to srData before the combo changes, so the file and the list stay aligned.
    ''' </summary>
    Private Sub SRCommands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSRAdd.Click, bSRRename.Click, bSRRemove.Click, bSRSync.Click, bSRSave.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim tmpValue As String = String.Empty
        With CType(sender, Control)
            If InStrings(.Name, {"bSRRename", "bSRRemove"}) Then
                If cbSRSettings.Items.Count < 1 Then
                    MsgBox(Nosa("no_data"), MsgBoxStyle.Information) : Exit Sub
                End If
            End If

            Select Case .Name
                Case "bSRAdd"
                    tmpValue = InputSettingName(Nosa("new_sync"), "N")
                    If tmpValue.Length < 1 Then Exit Sub
                    ' Items.Add returns the new index, so the new name is selected at once. This
                    ' raises SelectedIndexChanged and so SRLoadSetting, and then the interface is
                    ' reset.
                    cbSRSettings.SelectedIndex = cbSRSettings.Items.Add(tmpValue)
                    SRResetInterface()
                Case "bSRSave"
                    If Not SRCheckSettings(False) Then Exit Sub
                    ' Saving while automatic sync is disabled asks for confirmation. Only Yes
                    ' continues; No and Cancel both abort.
                    If rbSRDisabled.Checked Then If MsgBox(Nosa("disable_auto"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
                    SRSaveSetting()

                Case "bSRRename"
                    tmpValue = InputSettingName(cbSRSettings.Text, "N")
                    If tmpValue.Length < 1 Then Exit Sub
                    ' The name is placed inside double quotes in the XPath. The matched element's
                    ' name attribute is rewritten, then the file is saved and the combo entry is
                    ' replaced at the same index.
                    xdSR.SelectSingleNode("/SR_DATA/*[@name = """ & cbSRSettings.Text & """]").Attributes("name").Value = tmpValue
                    xdSR.Save(srData)
                    cbSRSettings.Items(cbSRSettings.SelectedIndex) = tmpValue
                Case "bSRRemove"
                    If MsgBox(Nosa("del_set"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
                    xdSR("SR_DATA").RemoveChild(xdSR.SelectSingleNode("/SR_DATA/*[@name = """ & cbSRSettings.Text & """]"))
                    xdSR.Save(srData)
                    cbSRSettings.Items.RemoveAt(cbSRSettings.SelectedIndex)
                    ' After a removal the first remaining setting is selected, which reloads it.
                    ' If no settings remain, the interface is reset instead.
                    If cbSRSettings.Items.Count > 0 Then cbSRSettings.SelectedIndex = 0 Else SRResetInterface()
                Case "bSRSync"
                    ' SRCheckSettings gets True here and False for a save. ManuallySync runs only
                    ' when the check passes.
                    If Not SRCheckSettings(True) Then Exit Sub
                    ManuallySync()
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Subscribed to rbSRChanged and rbSRInterval only. The rbSRSpec-dependent controls are
    ''' refreshed whenever either of those two changes state.
    ''' </summary>
    Private Sub rbSRChanged_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSRChanged.CheckedChanged, rbSRInterval.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        nudSRInterval.Enabled = rbSRInterval.Checked
        bSRAddTime.Enabled = rbSRSpec.Checked
        bSRRemoveTimes.Enabled = rbSRSpec.Checked
        lbSRTimes.Enabled = rbSRSpec.Checked

        If rbSRInterval.Checked Then nudSRInterval.Select()
    End Sub
    Private Sub cbSRSettings_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSRSettings.SelectedIndexChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        SRLoadSetting(cbSRSettings.Text)
    End Sub

    ''' <summary>
    ''' Acts as a one-shot timer. When the start_pos setting is "T" it hides the form, then stops so
    ''' it does not fire again.
    ''' </summary>
    Private Sub tPos_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tPos.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next

        If My.Settings.start_pos = "T" Then Me.Hide()
        tPos.Stop()
    End Sub
    Private Sub License_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lLicType.Click, tsmiRetrieve.Click, tsmiInputKey.Click, tsmiBuy.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Menu items dispatch on their Name. The license label falls to the Else branch.
        If TypeOf sender Is ToolStripItem Then
            With CType(sender, ToolStripItem)
                Select Case .Name
                    Case "tsmiInputKey" : InputKey(Me, lProgress)
                    Case "tsmiBuy" : Purchase(False)
                    Case "tsmiRetrieve"
                        ' The language code picks the matching URL setting. Any code not listed
                        ' falls back to the default setting.
                        Select Case My.Settings.lang
                            Case "de" : OpenRes(My.Settings.u_key_de)
                            Case "fr" : OpenRes(My.Settings.u_key_fr)
                            Case "sc" : OpenRes(My.Settings.u_key_sc)
                            Case "tc" : OpenRes(My.Settings.u_key_tc)
                            Case Else : OpenRes(My.Settings.u_key)
                        End Select
                End Select
            End With
        Else
            ' A label click does nothing while any of these buttons holds the Tag marker listed
            ' for it, for example bCLScan with "S".
            If bD2FFind.Tag.ToString = "F" OrElse
                bCLScan.Tag.ToString = "S" OrElse
                bCLClean.Tag.ToString = "C" OrElse
                bOPAnalyse.Tag.ToString = "A" OrElse
                bOPOptimize.Tag.ToString = "O" OrElse
                bOPRestore.Tag.ToString = "R" OrElse
                bCLRegRestore.Tag.ToString = "R" Then Exit Sub

            ' A non-empty licenseType shows cmsLicense at (0, label height) relative to the label,
            ' just below it. An empty one opens the upgrade dialog as a modal child of this form.
            Select Case licenseType.Length
                Case Is > 0 : cmsLicense.Show(lLicType, 0, lLicType.Height)
                Case Else : P_Upgrade.ShowDialog(Me)
            End Select
        End If
    End Sub

    Private Sub cmsHelp_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The menu is hidden first, so it is gone before a dialog, browser or version check
        ' starts.
        cmsHelp.Visible = False

        Select Case e.ClickedItem.Name
            ' Opens the folder that contains the raData file, not the file itself.
            Case "tsmiODL" : OpenRes(New FileInfo(raData).DirectoryName)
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
                ' The version check runs inside the wait prompt, so the progress label covers the
                ' call.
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
            Case "tsmiHelp"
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
            ' Only sc and tc have their own updates setting, so de and fr use the default.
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
            Case "tsmiAbout" : P_About.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' The three label and panel pairs follow the checkbox, so their options can be edited only
    ''' while it is checked.
    ''' </summary>
    Private Sub cbOPTAMEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbOPTAMEnable.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        lOPTAMMR.Enabled = cbOPTAMEnable.Checked : pOPTAMMR.Enabled = cbOPTAMEnable.Checked
        lOPTAMActions.Enabled = cbOPTAMEnable.Checked : pOPTAMActions.Enabled = cbOPTAMEnable.Checked
        lOPTAMTypes.Enabled = cbOPTAMEnable.Checked : pOPTAMTypes.Enabled = cbOPTAMEnable.Checked
    End Sub

End Class

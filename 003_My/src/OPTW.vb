''' <summary>
''' A settings window that shows one option panel at a time and moves values between My.Settings and
''' the panel controls. The buttons in pModule pick the panel: OPTButtons_Click hides the other
''' panels, highlights the chosen button and fills the controls from stored settings.
''' Something_Click routes every save, reset, list edit and popup by the sender's Name, and saving
''' goes through the SaveSettings routines. CheckedChanged handlers enable or disable dependent
''' controls, and LoadLangText reapplies captions and re-flows the layout from the new caption
''' widths. On the RA panel, hidden paths come from the xdRA XML document, and removing one writes
''' the change back to raData at once.
''' </summary>
Public Class OPTW
#Region "Map"
    Private Sub Me_FormClosing(ByVal sender As System.Object, _
                               ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                               Handles Me.FormClosing
        ' Only closes started by the user are cancelled, so the close box never disposes this
        ' form. Closes for other reasons, such as Windows shutting down or the application
        ' exiting, go through.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Called both for user clicks and by code. The sender must be one of the five module buttons,
    ''' because it is cast to Button and its Name picks the panel.
    ''' </summary>
    Public Sub OPTButtons_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles bP.Click, bD2F.Click, bFS.Click, _
                                        bAM.Click, bRA.Click
        Dim p As Panel
        ' When startPath does not end in "Debug", runtime errors are skipped and execution goes on
        ' at the next statement. In a Debug folder they surface normally. Every handler here
        ' repeats this rule.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim bt As Button
        ' Hides every panel on the form except the button strip, so that exactly one option panel
        ' is visible once the chosen one is shown below.
        For Each ctl As Control In Controls
            If TypeOf ctl Is Panel AndAlso ctl.Name <> "pModule" Then
                ctl.Visible = False
            End If
        Next
        ' Clears the highlight from every module button. Setting the border colour to the parent's
        ' back colour makes the border invisible.
        For Each ctl As Control In pModule.Controls
            If TypeOf ctl Is Button Then
                bt = ctl
                bt.BackColor = Nothing
                bt.ForeColor = Nothing
                bt.FlatAppearance.BorderColor = bt.Parent.BackColor
            End If
        Next
        bt = sender
        bt.BackColor = theme("banner")
        bt.ForeColor = Color.White
        bt.FlatAppearance.BorderColor = theme("banner")
        ' Maps each button to its panel by name.
        Select Case bt.Name
            Case "bD2F" : p = pD2F
            Case "bFS" : p = pFS
            Case "bAM" : p = pAM
            Case "bP" : p = pP
            Case "bRA" : p = pRA
        End Select
        p.Visible = True
        ' Places the panel one pixel inside the splitter's top-left corner and sizes it to fill
        ' the client width left over beside pModule.
        p.Location = New Point(lSplitter.Left + 1, lSplitter.Top + 1)
        p.Width = ClientSize.Width - pModule.Width
        Select Case p.Name
            'General
            Case "pP"
                cbPAutoRun.Checked = My.Settings.autorun
                If My.Settings.start_pos = "N" Then
                    rbPNormal.Checked = True
                Else
                    rbPTray.Checked = True
                End If
                ' The stored one-letter code picks the combo index. The order must match the items
                ' added in LoadLangText: C is 0 (clean_c) and L is 10 (last). An unknown letter
                ' leaves the current selection unchanged.
                Select Case My.Settings.start_module
                    Case "C"
                        cbModules.SelectedIndex = 0
                    Case "O"
                        cbModules.SelectedIndex = 1
                    Case "U"
                        cbModules.SelectedIndex = 2
                    Case "D"
                        cbModules.SelectedIndex = 3
                    Case "S"
                        cbModules.SelectedIndex = 4
                    Case "R"
                        cbModules.SelectedIndex = 5
                    Case "A"
                        cbModules.SelectedIndex = 6
                    Case "B"
                        cbModules.SelectedIndex = 7
                    Case "Y"
                        cbModules.SelectedIndex = 8
                    Case "T"
                        cbModules.SelectedIndex = 9
                    Case "L"
                        cbModules.SelectedIndex = 10
                End Select
                ' The sound box is ticked only when the stored file still exists. Otherwise
                ' tbSound keeps whatever text it already had.
                If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then
                    cbPlaySound.Checked = True
                    tbSound.Text = My.Settings.play_sound
                Else
                    cbPlaySound.Checked = False
                End If
                'D2F
            Case "pD2F"
                cbSub.Checked = My.Settings.subfolders
                cbSys.Checked = My.Settings.sys
                cbHidden.Checked = My.Settings.hidden
                nudSize.Value = My.Settings.basesize
                If My.Settings.full Then
                    rbFC.Checked = True
                Else
                    rbSC.Checked = True
                End If
                cbSmart.Checked = My.Settings.smart
                ' Only the value "S" selects the short option. Any other stored value, including
                ' an empty one, selects the long option. The same holds for name below, and for
                ' created with "E".
                If My.Settings.path = "S" Then
                    rbShort.Checked = True
                Else
                    rbLong.Checked = True
                End If
                If My.Settings.name = "S" Then
                    rbShortN.Checked = True
                Else
                    rbLongN.Checked = True
                End If
                If My.Settings.created = "E" Then
                    rbEarly.Checked = True
                Else
                    rbLate.Checked = True
                End If
                cbEmpty.Checked = My.Settings.keepempty
                lbD2FExclude.Items.Clear()
                ' Folders are stored as one string joined with "|". Only entries that exist as
                ' folders are listed, so an empty setting, which splits into one empty element,
                ' gives an empty list.
                Dim folders() As String = My.Settings.exclude.Split("|"c)
                For Each f As String In folders
                    If FileIO.FileSystem.DirectoryExists(f) Then
                        lbD2FExclude.Items.Add(f)
                    End If
                Next
                If lbD2FExclude.Items.Count > 0 Then
                    lbD2FExclude.SelectedIndex = 0
                End If
                'RA
            Case "pRA"
                ' A NumericUpDown rejects a value outside its Minimum and Maximum. Under the error
                ' rule above, that assignment is then skipped.
                nudRARef.Value = My.Settings.ra_refresh
                Dim p1 As String = String.Empty
                Dim i As Icon
                ' Image 0 is always the folder icon. Folders reuse it, and each file whose icon is
                ' found gets its own image appended after it.
                il.Images.Clear()
                il.Images.Add(My.Resources.folder16)
                tlvRAHidden.BeginUpdate()
                tlvRAHidden.Items.Clear()
                ' Lists only RA_DATA entries marked hidden="Y" whose path still exists as a file
                ' or a folder.
                For Each r As System.Xml.XmlNode In xdRA.Item("RA_DATA").ChildNodes
                    If r.Attributes("hidden").Value = "Y" Then
                        p1 = r.Attributes("path").Value
                        If FileIO.FileSystem.FileExists(p1) OrElse FileIO.FileSystem.DirectoryExists(p1) Then
                            Dim itm As ListViewItem = tlvRAHidden.Items.Add(p1)
                            ' UseItemStyleForSubItems must be False, or the colour and underline
                            ' set on the second column would be ignored. That column holds the
                            ' Nosa("remove1") text that the mouse handlers below react to.
                            itm.UseItemStyleForSubItems = False
                            itm.SubItems.Add(Nosa("remove1"))
                            itm.SubItems(1).ForeColor = Color.FromArgb(0, 102, 204)
                            itm.SubItems(1).Font = New Font(itm.Font, FontStyle.Underline)
                            If FileIO.FileSystem.FileExists(p1) Then
                                ' When no icon comes back, ImageIndex is left unset and the row
                                ' shows no image.
                                i = BRIROVO.Utility.TFile.GetFileIcon(p1, BRIROVO.Utility.TFile.IconSize.Small, False)
                                If i IsNot Nothing Then
                                    il.Images.Add(i)
                                    ' The new image is the last one in the list. For example,
                                    ' after the folder icon and two file icons the count is 3, so
                                    ' this row gets index 2.
                                    itm.ImageIndex = (il.Images.Count - 1)
                                End If
                            Else
                                itm.ImageIndex = 0
                            End If
                        End If
                    End If
                Next
                tlvRAHidden.EndUpdate()
                'FS
            Case "pFS"
                cbFSSeparator.Text = My.Settings.fs_separator
                cbFSCD.Checked = My.Settings.fs_cd
                cbFSNet.Checked = My.Settings.fs_net
                'AM
            Case "pAM"
                lbAMNeedRes.Items.Clear()
                ' "A" means all resources. Any other value is read as a "|"-separated list of
                ' required resources.
                If My.Settings.am_resources = "A" Then
                    rbAMAllRes.Checked = True
                Else
                    rbAMOnlyRes.Checked = True
                    Dim strs() As String = My.Settings.am_resources.Split("|"c)
                    For Each s As String In strs
                        lbAMNeedRes.Items.Add(s)
                    Next
                End If
                lbAMExcludeRes.Items.Clear()
                ' The empty check avoids adding a single blank entry, which Split would produce
                ' from an empty string.
                If My.Settings.am_exclude_res.Trim.Length > 0 Then
                    Dim strs() As String = My.Settings.am_exclude_res.Split("|"c)
                    For Each s As String In strs
                        lbAMExcludeRes.Items.Add(s)
                    Next
                End If
                cbAMEnable.Checked = My.Settings.am_enable_monitor
                ' Actions are stored as letters, one per action. For example, "CDM" ticks created,
                ' deleted and modified but leaves renamed unticked.
                cbAMCreated.Checked = My.Settings.am_actions.Contains("C")
                cbAMDeleted.Checked = My.Settings.am_actions.Contains("D")
                cbAMRenamed.Checked = My.Settings.am_actions.Contains("R")
                cbAMModified.Checked = My.Settings.am_actions.Contains("M")
                ' Both type boxes first get the Nosa("ext_format") text. Only the box for the
                ' active mode is then overwritten with stored values.
                tbAMOnlyTypes.Text = Nosa("ext_format")
                tbAMExcludeTypes.Text = Nosa("ext_format")
                ' "A" means all types, with an optional exclude list. Any other value is itself
                ' the list of included types.
                If My.Settings.am_types = "A" Then
                    rbAMAllTypes.Checked = True
                    If My.Settings.am_exclude_ext.Trim.Length > 0 Then
                        tbAMExcludeTypes.Text = My.Settings.am_exclude_ext.Trim
                    End If
                Else
                    rbAMOnlyTypes.Checked = True
                    tbAMOnlyTypes.Text = My.Settings.am_types
                End If
                nudAMRef.Value = My.Settings.am_refresh
                ' A keep-days value of 0 means keep forever. In that case nudAMKeepDays keeps its
                ' previous value.
                If My.Settings.am_keep_days = 0 Then
                    rbAMForever.Checked = True
                Else
                    rbAMDays.Checked = True
                    nudAMKeepDays.Value = My.Settings.am_keep_days
                End If
        End Select
    End Sub

    ''' <summary>
    ''' One dispatcher for all panel actions, keyed on the sender control's Name. lbD2FExclude_KeyUp
    ''' also calls it directly with llD2FDel as the sender.
    ''' </summary>
    Private Sub Something_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles llAutoScan.Click, _
                                        bAMSelNeedRes.Click, bAMSelExcludeRes.Click, _
                                        lAMGoPro.Click, _
                                        bPSave.Click, bRASave.Click, bD2FSave.Click, _
                                        llD2FAdd.Click, llD2FDel.Click, llD2FCls.Click, _
                                        bPReset.Click, llPlay.Click, llStop.Click, llSelSound.Click, _
                                        bRAReset.Click, bD2FReset.Click, _
                                        bFSSave.Click, bFSReset.Click, _
                                        bAMSave.Click, bAMReset.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            'Popup "auto_scan_tip"
            Case "llAutoScan"
                MsgBox(Nosa("auto_scan_tip"), MsgBoxStyle.Information)
                'Popup Window
            Case "lAMGoPro"
                P_Upgrade.ShowDialog(Me)
            Case "bAMSelNeedRes"
                ' The same selector dialog serves both resource lists. The only difference between
                ' the two cases is the Tag set before ShowDialog.
                P_ResourcesSelector.Tag = "OPTAMSPECIAL"
                P_ResourcesSelector.ShowDialog(Me)
            Case "bAMSelExcludeRes"
                P_ResourcesSelector.Tag = "OPTAMEXCLUDE"
                P_ResourcesSelector.ShowDialog(Me)
                'Save
            Case "bPSave"
                SaveSettingsP()
            Case "bRASave"
                SaveSettingsRA()
            Case "bD2FSave"
                SaveSettingsD2F()
                'add 
            Case "llD2FAdd"
                Dim f As New FolderBrowserDialog
                f.Description = Nosa("folder_exclude")
                f.ShowDialog()
                ' A cancelled dialog leaves SelectedPath empty, so nothing is added.
                If f.SelectedPath.Length < 1 Then Exit Sub
                ' Paths shorter than four characters are drive roots. For example, "C:\" has
                ' length 3 and is refused with a message.
                If f.SelectedPath.Length < 4 Then
                    MsgBox(Nosa("drive_exclude"), MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' FindStringExact ignores case, so a folder that differs from an existing entry
                ' only in letter case counts as a duplicate.
                If lbD2FExclude.FindStringExact(f.SelectedPath) = Windows.Forms.ListBox.NoMatches Then
                    lbD2FExclude.Items.Add(f.SelectedPath)
                Else
                    MsgBox(Nosa("folder_exist") & vbCrLf & f.SelectedPath, MsgBoxStyle.Information)
                End If
                'del
            Case "llD2FDel"
                If lbD2FExclude.SelectedItems.Count > 0 Then
                    If MsgBox(Nosa("remove_folder"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel) <> MsgBoxResult.Yes Then Exit Sub
                End If
                ' Walks backwards so that RemoveAt does not shift the indices of items not yet
                ' checked. With nothing selected, the loop removes nothing.
                For i As Integer = lbD2FExclude.Items.Count - 1 To 0 Step -1
                    If lbD2FExclude.GetSelected(i) Then lbD2FExclude.Items.RemoveAt(i)
                Next
                ' Reselects the first remaining entry so the list keeps a selection after a
                ' delete.
                If lbD2FExclude.Items.Count > 0 Then
                    lbD2FExclude.SelectedIndex = 0
                End If
                'clear
            Case "llD2FCls"
                If lbD2FExclude.Items.Count > 0 Then
                    If MsgBox(Nosa("remove_all"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel) <> MsgBoxResult.Yes Then Exit Sub
                End If
                lbD2FExclude.Items.Clear()
                'Reset
            Case "bPReset"
                ' Reset only changes the controls. Nothing is stored until the matching Save
                ' button runs.
                cbPAutoRun.Checked = True
                rbPNormal.Checked = True
                cbModules.SelectedIndex = 0
                cbPlaySound.Checked = True
                ' The default sound is finished.wav in the sounds folder under startPath.
                tbSound.Text = startPath & "\sounds\finished.wav"
            Case "llPlay"
                If FileIO.FileSystem.FileExists(tbSound.Text) Then
                    My.Computer.Audio.Play(tbSound.Text)
                End If
            Case "llStop"
                My.Computer.Audio.Stop()
            Case "llSelSound"
                Dim o As New OpenFileDialog
                Dim file As String = String.Empty
                o.Filter = Nosa("audio") & "|*.wav"
                o.Multiselect = False
                ' The file dialog starts in the Windows media folder, found through the WinDir
                ' environment variable.
                o.InitialDirectory = Environment.GetEnvironmentVariable("WinDir") & "\media"
                o.ShowDialog()
                ' FileName is empty when the dialog is cancelled, so the length check below skips
                ' the update.
                file = o.FileName
                If file.Length > 0 Then
                    If FileIO.FileSystem.FileExists(file) Then
                        tbSound.Text = file
                        My.Computer.Audio.Play(file)
                    End If
                End If
            Case "bRAReset"
                nudRARef.Value = 30
            Case "bD2FReset"
                cbSub.Checked = True
                cbSys.Checked = True
                cbHidden.Checked = True
                nudSize.Value = 16
                rbFC.Checked = True
                cbSmart.Checked = True
                rbShort.Checked = True
                rbShortN.Checked = True
                rbLate.Checked = True
                cbEmpty.Checked = True
                lbD2FExclude.Items.Clear()
                ' The default exclusions are system and application-data folders.
                lbD2FExclude.Items.Add(Environment.GetEnvironmentVariable("WinDir"))
                lbD2FExclude.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles))
                Dim tmp As String = String.Empty
                ' ProgramFiles(x86) is defined only on 64-bit Windows. Elsewhere it returns
                ' Nothing and is skipped.
                tmp = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
                If Not tmp Is Nothing Then
                    If tmp.Length > 0 Then
                        lbD2FExclude.Items.Add(tmp)
                    End If
                End If
                lbD2FExclude.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))
                lbD2FExclude.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
                lbD2FExclude.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
            Case "bFSSave"
                SaveSettingsFS()
            Case "bFSReset"
                cbFSSeparator.Text = "~"
                cbFSCD.Checked = False
                cbFSNet.Checked = False
            Case "bAMSave"
                SaveSettingsAM()
            Case "bAMReset"
                rbAMAllRes.Checked = True
                lbAMNeedRes.Items.Clear()
                lbAMExcludeRes.Items.Clear()

                ' Builds the same default folder set as the D2F reset, here for the AM exclude
                ' list.
                lbAMExcludeRes.Items.Add(Environment.GetEnvironmentVariable("WinDir"))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles))
                Dim tmp As String = String.Empty
                tmp = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
                If Not tmp Is Nothing Then
                    If tmp.Length > 0 Then
                        lbAMExcludeRes.Items.Add(tmp)
                    End If
                End If
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))

                cbAMCreated.Checked = True
                cbAMDeleted.Checked = True
                cbAMModified.Checked = True
                cbAMRenamed.Checked = True
                rbAMAllTypes.Checked = True
                tbAMOnlyTypes.Text = Nosa("ext_format")
                tbAMExcludeTypes.Text = Nosa("ext_format")
                cbAMEnable.Checked = True
                ' AM defaults: every action is monitored, all types are watched, the refresh value
                ' is 120 and logs are kept forever.
                nudAMRef.Value = 120
                rbAMForever.Checked = True
        End Select
    End Sub

    Private Sub Module_MouseEnter(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles bP.MouseEnter, bD2F.MouseEnter, bFS.MouseEnter, _
                                          bAM.MouseEnter
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Hover shows white text. The bRA button has no hover handler here.
        CType(sender, Control).ForeColor = Color.White
    End Sub

    Private Sub Module_MouseLeave(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles bP.MouseLeave, bD2F.MouseLeave, bFS.MouseLeave, _
                                          bAM.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        With CType(sender, Control)
            ' Only the highlighted button, whose back colour is the banner colour, keeps white
            ' text after the mouse leaves. The others return to their default colour.
            If .BackColor <> theme("banner") Then .ForeColor = Nothing
        End With
    End Sub

#Region "D2F"
    Private Sub cbSmart_CheckedChanged(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) _
                                       Handles cbSmart.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Every smart-mode option follows the checkbox, through the state copied into lSmart1.
        lSmart1.Enabled = cbSmart.Checked
        lSmart2.Enabled = lSmart1.Enabled
        lSmart3.Enabled = lSmart1.Enabled
        lSmart4.Enabled = lSmart1.Enabled
        pCreated.Enabled = lSmart1.Enabled
        rbShort.Enabled = lSmart1.Enabled
        rbLong.Enabled = lSmart1.Enabled
        rbShortN.Enabled = lSmart1.Enabled
        rbLongN.Enabled = lSmart1.Enabled
        cbEmpty.Enabled = lSmart1.Enabled
    End Sub

    Private Sub lbD2FExclude_KeyUp(ByVal sender As Object, _
                                   ByVal e As System.Windows.Forms.KeyEventArgs) _
                                   Handles lbD2FExclude.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The Delete key takes the same path as the delete link, confirmation included.
        If e.KeyCode = Keys.Delete Then Something_Click(llD2FDel, New EventArgs)
    End Sub
#End Region

#Region "AM"
    ''' <summary>
    ''' Every monitoring option is enabled only while monitoring is switched on.
    ''' </summary>
    Private Sub cbOPTAMEnable_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) _
                                             Handles cbAMEnable.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        lAMMR.Enabled = cbAMEnable.Checked
        pAMMR.Enabled = cbAMEnable.Checked
        lAMActions.Enabled = cbAMEnable.Checked
        pAMActions.Enabled = cbAMEnable.Checked
        lAMTypes.Enabled = cbAMEnable.Checked
        pAMTypes.Enabled = cbAMEnable.Checked
        lAMRef.Enabled = cbAMEnable.Checked
        nudAMRef.Enabled = cbAMEnable.Checked
        lAMKeepLog.Enabled = cbAMEnable.Checked
        rbAMForever.Enabled = cbAMEnable.Checked
        rbAMDays.Enabled = cbAMEnable.Checked
        nudAMKeepDays.Enabled = cbAMEnable.Checked
    End Sub

    ''' <summary>
    ''' Checking one radio button unchecks its partner, and both raise CheckedChanged. Handling one
    ''' button of each pair therefore also catches switches to rbAMAllTypes and rbAMForever.
    ''' </summary>
    Private Sub OPTAM_CheckedChanged(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles rbAMOnlyTypes.CheckedChanged, _
                                             rbAMAllTypes.CheckedChanged, _
                                             rbAMDays.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        lExcludeTypes.Enabled = Not rbAMOnlyTypes.Checked
        tbAMExcludeTypes.Enabled = Not rbAMOnlyTypes.Checked
        tbAMOnlyTypes.Enabled = rbAMOnlyTypes.Checked
        nudAMKeepDays.Enabled = rbAMDays.Checked
        ' When the exclude box is disabled, its text returns to the Nosa("ext_format") text.
        If Not tbAMExcludeTypes.Enabled Then
            tbAMExcludeTypes.Text = Nosa("ext_format")
        End If
    End Sub

#End Region

    Private Sub nud_LostFocus(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles nudSize.LostFocus, _
                                      nudAMRef.LostFocus, _
                                      nudRARef.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Rewrites the displayed text from Value when focus leaves, so the box shows the value the
        ' control actually holds.
        CType(sender, NumericUpDown).Text = CType(sender, NumericUpDown).Value.ToString
    End Sub

#End Region

#Region "Other"
#Region "Lang"
    ''' <summary>
    ''' Called from Me_Load and public for callers outside the form. Once captions are set, it
    ''' rebuilds the combo items and moves controls to fit the new text widths.
    ''' </summary>
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadControlsText(Me, tt)
        Dim p As Control
        For Each p In pModule.Controls
            ' Each module button's caption comes from Nosa using the key kept in its
            ' AccessibleDescription, followed by "   >".
            p.Text = Nosa(p.AccessibleDescription) & "   >"
        Next
        ' Layout rule used throughout: a control sits 9 pixels to the right of the previous
        ' control's right edge. For example, a label at Left 12 with Width 80 puts the next
        ' control at Left 101.
        rbPNormal.Left = lPStartPos.Left + lPStartPos.Width + 9
        rbPTray.Left = rbPNormal.Left + rbPNormal.Width + 9
        cbModules.Left = lPStartModule.Left + lPStartModule.Width + 9
        With cbModules.Items
            ' Clear resets the selection, so the index is saved first and restored after the items
            ' are re-added in the same order.
            Dim i As Integer = cbModules.SelectedIndex
            .Clear()
            .Add(Nosa("clean_c"))
            .Add(Nosa("optimize"))
            .Add(Nosa("launch"))
            .Add(Nosa("dups"))
            .Add(Nosa("sizes"))
            .Add(Nosa("recent"))
            .Add(Nosa("activity"))
            .Add(Nosa("batch"))
            .Add(Nosa("sync"))
            .Add(Nosa("tools"))
            .Add(Nosa("last"))
            cbModules.SelectedIndex = i
        End With
        pCreated.Left = lSmart3.Left + lSmart3.Width + 9
        rbLate.Left = rbEarly.Left + rbEarly.Width + 9
        pPath.Left = lSmart2.Left + lSmart2.Width + 9
        rbLong.Left = rbShort.Left + rbShort.Width + 9
        pName.Left = lSmart4.Left + lSmart4.Width + 9
        rbLongN.Left = rbShortN.Left + rbShortN.Width + 9
        nudSize.Left = lSize.Left + lSize.Width + 9
        lMB.Left = nudSize.Left + nudSize.Width + 9
        rbFC.Left = rbSC.Left + rbSC.Width + 9
        cbFSSeparator.Left = lFSDS.Left + lFSDS.Width + 9
        cbFSNet.Left = cbFSCD.Left + cbFSCD.Width + 9
        ' Stretches the separator box so its right edge lines up with the right edge of cbFSNet.
        cbFSSeparator.Width = cbFSNet.Left + cbFSNet.Width - cbFSSeparator.Left
        ' Uses the wider of the two checkbox widths plus 18. For example, widths 70 and 85 give
        ' Left 103. IIf returns Object, hence CInt.
        cbAMDeleted.Left = CInt(IIf(cbAMCreated.Width > cbAMRenamed.Width, cbAMCreated.Width, cbAMRenamed.Width)) + 18
        cbAMModified.Left = cbAMDeleted.Left
        nudAMRef.Left = lAMRef.Left + lAMRef.Width + 9
        rbAMForever.Left = lAMKeepLog.Left + lAMKeepLog.Width + 9
        rbAMDays.Left = rbAMForever.Left + rbAMForever.Width + 9
        nudAMKeepDays.Left = rbAMDays.Left + rbAMDays.Width + 9
        nudRARef.Left = lRARef.Left + lRARef.Width + 9
        chRARes.Text = Nosa("res")
        chRAAction.Text = Nosa("action")
        ' Asks P_Frame to run its resize logic again after the caption changes.
        P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub
#End Region

    Private Sub Me_Load(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) _
                        Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Captions and layout are applied once when the form loads.
        LoadLangText()
    End Sub

#Region "RA"
    Private Sub tlvHidden_MouseMove(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles tlvRAHidden.MouseMove
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Shows a hand cursor only over a cell whose text equals the remove text. Everywhere else
        ' the cursor is the default one.
        Dim info As ListViewHitTestInfo = tlvRAHidden.HitTest(e.Location)
        If info.SubItem Is Nothing Then
            tlvRAHidden.Cursor = Cursors.Default
        Else

            If info.SubItem.Text = Nosa("remove1") Then
                tlvRAHidden.Cursor = Cursors.Hand
            Else
                tlvRAHidden.Cursor = Cursors.Default
            End If
        End If
    End Sub

    Private Sub tlvRAHidden_MouseUp(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) _
                                    Handles tlvRAHidden.MouseUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim info As ListViewHitTestInfo = tlvRAHidden.HitTest(e.Location)
        ' Clicking the remove cell sets the entry's hidden attribute to "N" through QueryItem,
        ' saves xdRA to raData right away and drops the row. Its icon stays in il.
        If Not info.SubItem Is Nothing Then
            If info.SubItem.Text = Nosa("remove1") Then
                xeRA = QueryItem(info.Item.Text)
                xeRA.SetAttribute("hidden", "N")
                xdRA.Save(raData)
                tlvRAHidden.Items.Remove(info.Item)
            End If
        End If
    End Sub
#End Region

#End Region
End Class

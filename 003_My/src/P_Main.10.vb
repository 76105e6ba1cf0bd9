' Runs the four option pages of the main form. Clicking one of the option buttons highlights it,
' shows the matching panel sized to fill the area beside the button strip, and loads that page's
' controls from My.Settings. The SaveSettings routines read the same controls back, write them to
' My.Settings and persist them, so load and save must agree on the single-letter codes and
' pipe-separated lists used for each setting. Unless startPath ends in "Debug", every routine runs
' under On Error Resume Next, and the save routines check Err.Number afterwards to report a
' failure instead of the success message.
Imports Microsoft.Win32
Imports BRIROVO.Utility.General

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

#Region "Options Cleaner"

#End Region

#Region "Options File Selector"

#End Region

#Region "Options Archived Managed"

#End Region

#Region "Options Preferences"

#End Region

    ''' <summary>
    ''' Shared handler for the four option buttons: it resets every button's look, marks the clicked
    ''' one, then shows and fills the panel whose name matches the button.
    ''' </summary>
    Private Sub OptButtons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOPTD2F.Click, bOPTAM.Click, bOPTFS.Click, bOPTP.Click
        Dim cPanel As Panel

        ' The Like pattern matches any startPath ending in "Debug"; only there do errors surface,
        ' and everywhere else execution continues past a failing statement.
        If Not startPath Like "*Debug" Then On Error Resume Next 'LEAVE IT!

        ' Hides every panel on pOPT except the button strip, so only the page chosen below is
        ' visible.
        For Each cControl As Control In pOPT.Controls
            If TypeOf cControl Is Panel AndAlso cControl.Name <> "pOPTButtons" Then cControl.Visible = False
        Next

        For Each cControl As Control In pOPTButtons.Controls
            If TypeOf cControl Is Button Then
                Dim cButton As Button = DirectCast(cControl, Button)
                ' Assigning Nothing gives Color.Empty, which lets the button take its default
                ' colours again; a border matching the parent background makes the border
                ' invisible.
                cButton.BackColor = Nothing
                cButton.ForeColor = Nothing
                cButton.FlatAppearance.BorderColor = cButton.Parent.BackColor
            End If
        Next

        With DirectCast(sender, Button)
            .BackColor = theme("banner")
            .ForeColor = Color.White
            .FlatAppearance.BorderColor = theme("banner")

            Select Case .Name
                Case "bOPTD2F" : cPanel = pOPTD2F
                Case "bOPTFS" : cPanel = pOPTFS
                Case "bOPTAM" : cPanel = pOPTAM
                Case "bOPTP" : cPanel = pOPTP
            End Select
        End With

        With cPanel
            .Visible = True
            ' The page sits one pixel inside lOptSplitter's corner and takes the space left over;
            ' with a 1000x700 client area, pModule 200 wide and pOPTButtons 150 wide, the page is
            ' 650 wide.
            .Location = New Point(lOptSplitter.Left + 1, lOptSplitter.Top + 1)
            .Size = New Size(Me.ClientSize.Width - pModule.Width - pOPTButtons.Width, Me.ClientSize.Height - pBanner.Height - pInfo.Height - pBottom.Height)

            Select Case .Name
                Case "pOPTP"

                    cbOPTPAutoRun.Checked = My.Settings.autorun

                    ' start_pos is "N" for a normal start and "T" for tray, as SaveSettingsP
                    ' writes it; any value other than "N" selects tray.
                    If My.Settings.start_pos = "N" Then
                        rbOPTPNormal.Checked = True
                    Else
                        rbOPTPTray.Checked = True
                    End If

                    ' Each start module is stored as one letter; an unknown letter leaves all of
                    ' these radio buttons unchanged.
                    Select Case My.Settings.start_module
                        Case "C" : rbOPTPClean.Checked = True
                        Case "O" : rbOPTPOP.Checked = True
                        Case "D" : rbOPTPDups.Checked = True
                        Case "S" : rbOPTPSizes.Checked = True
                        Case "R" : rbOPTPRecent.Checked = True
                        Case "Y" : rbOPTPSync.Checked = True
                        Case "B" : rbOPTPBatch.Checked = True
                        Case "A" : rbOPTPActivity.Checked = True
                    End Select

                    ' The sound option counts as on only while the stored file still exists;
                    ' otherwise the box is cleared and tbSound keeps its current text.
                    If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then
                        cbPlaySound.Checked = True
                        tbSound.Text = My.Settings.play_sound
                    Else
                        cbPlaySound.Checked = False
                    End If

                Case "pOPTD2F"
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

                    ' Short path, short name and earliest created are stored as "S", "S" and "E";
                    ' any other value selects the opposite button.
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

                    lbOPTD2FExclude.Items.Clear()
                    ' SaveSettingsD2F stores the list with a leading and a trailing pipe, such as
                    ' "|C:\a|C:\b|", so Split yields empty entries; DirectoryExists rejects those,
                    ' and it also drops folders that no longer exist.
                    Dim tExclude() As String = My.Settings.exclude.Split("|"c)
                    For Each se As String In tExclude
                        If FileIO.FileSystem.DirectoryExists(se) Then
                            lbOPTD2FExclude.Items.Add(se)
                        End If
                    Next

                    If lbOPTD2FExclude.Items.Count > 0 Then lbOPTD2FExclude.SelectedIndex = 0


                Case "pOPTFS"
                    cbFSSeparator.Text = My.Settings.fs_separator
                    cbFSCD.Checked = My.Settings.fs_cd
                    cbFSNet.Checked = My.Settings.fs_net
                Case "pOPTAM"

                    lbAMNeedRes.Items.Clear()
                    ' "A" means all resources; any other value is the pipe-separated list of
                    ' required resources.
                    If My.Settings.am_resources = "A" Then
                        rbAMAllRes.Checked = True
                    Else
                        rbAMOnlyRes.Checked = True
                        For Each se As String In My.Settings.am_resources.Split("|"c)
                            lbAMNeedRes.Items.Add(se)
                        Next
                    End If

                    lbAMExcludeRes.Items.Clear()
                    ' The length test stops Split on an empty string from adding one blank entry
                    ' to the list.
                    If My.Settings.am_exclude_res.Trim.Length > 0 Then
                        For Each se As String In My.Settings.am_exclude_res.Split("|"c)
                            lbAMExcludeRes.Items.Add(se)
                        Next
                    End If

                    cbOPTAMEnable.Checked = My.Settings.am_enable_monitor

                    ' am_actions is a set of letters in any order, so each box is checked by
                    ' testing whether its letter is present.
                    cbAMCreated.Checked = My.Settings.am_actions.Contains("C")
                    cbAMDeleted.Checked = My.Settings.am_actions.Contains("D")
                    cbAMRenamed.Checked = My.Settings.am_actions.Contains("R")
                    cbAMModified.Checked = My.Settings.am_actions.Contains("M")

                    ' Both type boxes first get the placeholder text, and only the box that
                    ' matches the saved mode is then overwritten with the saved value.
                    tbAMOnlyTypes.Text = Nosa("ext_format")
                    tbAMExcludeTypes.Text = Nosa("ext_format")

                    ' am_types "A" means all types with an optional exclude list in
                    ' am_exclude_ext; any other value is the list of included types itself.
                    If My.Settings.am_types = "A" Then
                        rbAMAllTypes.Checked = True
                        If My.Settings.am_exclude_ext.Trim.Length > 0 Then
                            tbAMExcludeTypes.Text = My.Settings.am_exclude_ext.Trim
                        End If
                    Else
                        rbAMOnlyTypes.Checked = True
                        tbAMOnlyTypes.Text = My.Settings.am_types
                    End If

            End Select
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables every smart-mode control together with the checkbox, using
    ''' lSmart1.Enabled as the single source for the rest.
    ''' </summary>
    Private Sub cbSmart_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbSmart.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next

        Me.lSmart1.Enabled = Me.cbSmart.Checked
        Me.lSmart2.Enabled = Me.lSmart1.Enabled
        Me.lSmart3.Enabled = Me.lSmart1.Enabled
        Me.lSmart4.Enabled = Me.lSmart1.Enabled

        Me.pCreated.Enabled = Me.lSmart1.Enabled

        Me.rbShort.Enabled = Me.lSmart1.Enabled
        Me.rbLong.Enabled = Me.lSmart1.Enabled
        Me.rbShortN.Enabled = Me.lSmart1.Enabled
        Me.rbLongN.Enabled = Me.lSmart1.Enabled

        Me.cbEmpty.Enabled = Me.lSmart1.Enabled

    End Sub

    ''' <summary>
    ''' Writes the duplicate-finder page back to My.Settings and persists it.
    ''' </summary>
    Private Sub SaveSettingsD2F()
        Dim tExclude As String

        If Not startPath Like "*Debug" Then On Error Resume Next 'LEAVE IT!

        With My.Settings

            .subfolders = cbSub.Checked
            .sys = cbSys.Checked
            .hidden = cbHidden.Checked
            .basesize = nudSize.Value
            .full = rbFC.Checked
            .smart = cbSmart.Checked
            ' IIf returns Object, so ToString turns the chosen letter into the String the setting
            ' holds.
            .path = IIf(rbShort.Checked, "S", "L").ToString
            .name = IIf(rbShortN.Checked, "S", "L").ToString
            .created = IIf(rbEarly.Checked, "E", "L").ToString
            .keepempty = cbEmpty.Checked

            ' Starting with "|" and adding "|" after each folder gives "|C:\a|C:\b|" for two
            ' folders and "|" for none, the form the loader splits.
            tExclude = "|"
            For Each se As Object In lbOPTD2FExclude.Items
                If FileIO.FileSystem.DirectoryExists(se.ToString) Then tExclude &= se.ToString & "|"
            Next
            .exclude = tExclude

            .Save()

        End With

        ' Err.Number is non-zero only when a statement failed while errors were being resumed; the
        ' error is shown and the success message is skipped.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Checks the inputs before writing anything, so a rejected page leaves the stored settings
    ''' untouched.
    ''' </summary>
    Private Sub SaveSettingsAM()
        Dim tRes As String

        If Not startPath Like "*Debug" Then On Error Resume Next 'LEAVE IT!

        If rbAMOnlyRes.Checked Then
            If lbAMNeedRes.Items.Count < 1 Then
                MsgBox(Nosa("spec_res"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        If Not (cbAMCreated.Checked) AndAlso Not (cbAMDeleted.Checked) AndAlso Not (cbAMRenamed.Checked) AndAlso Not (cbAMModified.Checked) Then
            MsgBox(Nosa("spec_actions"), MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Select Case True runs the branch of the first radio button that is checked.
        Select Case True
            Case rbAMAllTypes.Checked
                ' The exclude box is checked only when it holds something other than the
                ' placeholder or nothing; a False from CheckExts stops the save.
                If Not InStrings(tbAMExcludeTypes.Text.Trim, {Nosa("ext_format"), ""}) Then
                    If Not CheckExts(tbAMExcludeTypes) Then Exit Sub
                End If

            Case rbAMOnlyTypes.Checked
                If Not CheckExts(tbAMOnlyTypes) Then Exit Sub

        End Select

        With My.Settings

            tRes = String.Empty

            'AM resources
            If rbAMAllRes.Checked Then
                .am_resources = "A"
            Else
                tRes = ""
                For Each se As Object In lbAMNeedRes.Items
                    tRes &= se.ToString & "|"
                Next
                ' Cuts the trailing pipe, so items "x" and "y" give "x|y|" and then "x|y"; the
                ' earlier count check makes sure the list is not empty here.
                .am_resources = tRes.Substring(0, tRes.Length - 1)
            End If

            If lbAMExcludeRes.Items.Count > 0 Then
                tRes = ""
                For Each se As Object In lbAMExcludeRes.Items
                    tRes &= se.ToString & "|"
                Next
                .am_exclude_res = tRes.Substring(0, tRes.Length - 1)
            Else
                .am_exclude_res = ""
            End If

            'AM actions
            tRes = ""
            ' Letters are added in a fixed C, D, R, M order, but the loader only tests whether
            ' each one is present.
            If cbAMCreated.Checked Then tRes &= "C"
            If cbAMDeleted.Checked Then tRes &= "D"
            If cbAMRenamed.Checked Then tRes &= "R"
            If cbAMModified.Checked Then tRes &= "M"
            .am_actions = tRes

            'AM types

            If rbAMAllTypes.Checked Then
                .am_types = "A"
                ' The placeholder or an empty box is saved as an empty exclude list.
                If InStrings(tbAMExcludeTypes.Text.Trim, {Nosa("ext_format"), ""}) Then
                    .am_exclude_ext = ""
                Else
                    .am_exclude_ext = tbAMExcludeTypes.Text.Trim
                End If
            Else
                ' Choosing only certain types clears any exclude list from the all-types mode.
                .am_types = tbAMOnlyTypes.Text.Trim
                .am_exclude_ext = ""
            End If

            .am_enable_monitor = cbOPTAMEnable.Checked

            .Save()

        End With

        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Keeps the previous values so the page is rebuilt only when something actually changed.
    ''' </summary>
    Private Sub SaveSettingsFS()
        Dim old_sep As String, old_cd As Boolean, old_net As Boolean

        If Not startPath Like "*Debug" Then On Error Resume Next 'LEAVE IT!

        With My.Settings

            old_sep = .fs_separator
            old_cd = .fs_cd
            old_net = .fs_net

            .fs_separator = cbFSSeparator.Text
            .fs_cd = cbFSCD.Checked
            .fs_net = cbFSNet.Checked
            .Save()

            'TreeView is affected by separator/cd/network changes only
            'ListBox items are affected by separator changes only
            If old_sep <> .fs_separator OrElse old_cd <> .fs_cd OrElse old_net <> .fs_net Then

                ' Any change to the separator, CD or network option clears the tree.
                tvFS.Nodes.Clear()

                If old_sep <> .fs_separator Then
                    ' Items from the last down to index 1 are rewritten with the new separator,
                    ' passing the old one so FSGetItemWithNewSeparator can replace it; item 0 is
                    ' left as it is.
                    For i As Integer = lbFSRight.Items.Count - 1 To 1 Step -1
                        lbFSRight.Items.Item(i) = FS_Services.FSGetItemWithNewSeparator(lbFSRight.Items.Item(i).ToString, old_sep)
                    Next
                End If

            End If

        End With

        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

    Private Sub SaveSettingsP()
        If Not startPath Like "*Debug" Then On Error Resume Next 'LEAVE IT!

        With My.Settings

            .autorun = cbOPTPAutoRun.Checked

            If .autorun Then
                ' Autorun is a "WinExt" value under the current user's Run key pointing at
                ' WinExt.exe in startPath; Registry.SetValue creates the key when needed.
                Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "WinExt", startPath & "\WinExt.exe", RegistryValueKind.String)
            Else
                ' The key is opened writable, and DeleteValue with False does not throw when the
                ' value is already absent.
                Dim runKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
                runKey.DeleteValue("WinExt", False)
                runKey.Close()
            End If

            .start_pos = IIf(rbOPTPNormal.Checked, "N", "T").ToString

            ' Start-module letters match the ones the loader reads; the first checked radio button
            ' wins.
            Select Case True
                Case rbOPTPClean.Checked : .start_module = "C"
                Case rbOPTPOP.Checked : .start_module = "O"
                Case rbOPTPDups.Checked : .start_module = "D"
                Case rbOPTPSizes.Checked : .start_module = "S"
                Case rbOPTPRecent.Checked : .start_module = "R"
                Case rbOPTPBatch.Checked : .start_module = "B"
                Case rbOPTPActivity.Checked : .start_module = "A"
                Case rbOPTPSync.Checked : .start_module = "Y"
            End Select

            ' The sound path is stored only when the box is checked and the file exists; otherwise
            ' it is saved empty, which the loader reads as off.
            If cbPlaySound.Checked AndAlso FileIO.FileSystem.FileExists(tbSound.Text) Then
                .play_sound = tbSound.Text
            Else
                .play_sound = ""
            End If

            .Save()

        End With

        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

End Class

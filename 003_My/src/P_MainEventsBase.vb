' Routes clicks from the main form's file-system and activity-monitor buttons and context-menu
' items to their actions. Each handler first maps the sender's control name to an action keyword,
' then checks the list the action needs, then dispatches on that keyword. FSCommands works on the
' selected node of tvFS, whose Name is used as a full path, and hands bulk work to other form
' methods. AMCommands works on rows of tlvAM and edits the exclusion list kept in
' My.Settings.am_exclude_res, checking it against the monitored list am_resources before saving.
Imports System.IO
Imports System.Text.RegularExpressions
Imports BRIROVO.Utility.General
Imports BRIROVO.Utility.TFile

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler for every file-system button and menu item; buttons and menu items with the same
    ''' role share one keyword, and the two reload actions are reachable only from the menu.
    ''' </summary>
    Private Sub FSCommands(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles bFSRun.Click, bFSRename.Click, bFSPath.Click, bFSProp.Click, tsmiFSRename.Click, _
                 tsmiFSPath.Click, tsmiFSRun.Click, tsmiFSProp.Click, _
                 bFSRB.Click, bFSDel.Click, bFSCopy.Click, bFSMove.Click, _
                 tsmiFSDel.Click, tsmiFSRecycle.Click, tsmiFSCopy.Click, tsmiFSMove.Click, _
                 tsmiFSReloadSel.Click, tsmiFSReloadAll.Click
        ' Unless startPath ends in "Debug", any failing statement is skipped and execution
        ' continues with the next one, so an action with no selected node fails silently instead
        ' of throwing.
        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        ' A sender whose name matches no Case leaves this empty, and the empty keyword matches no
        ' action below.
        Dim actType As String = String.Empty
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiFSRename" : actType = "Rename"
                Case "tsmiFSPath" : actType = "GetPath"
                Case "tsmiFSRun" : actType = "Run"
                Case "tsmiFSProp" : actType = "Properties"
                Case "tsmiFSDel" : actType = "Del"
                Case "tsmiFSRecycle" : actType = "RB"
                Case "tsmiFSCopy" : actType = "Copy"
                Case "tsmiFSMove" : actType = "Move"
                Case "tsmiFSReloadSel" : actType = "ReloadSel"
                Case "tsmiFSReloadAll" : actType = "ReloadAll"
            End Select
        Else
            Select Case CType(sender, Control).Name
                Case "bFSRename" : actType = "Rename"
                Case "bFSPath" : actType = "GetPath"
                Case "bFSRun" : actType = "Run"
                Case "bFSProp" : actType = "Properties"
                Case "bFSRB" : actType = "RB"
                Case "bFSDel" : actType = "Del"
                Case "bFSCopy" : actType = "Copy"
                Case "bFSMove" : actType = "Move"
            End Select
        End If

        ' Delete, recycle, copy and move all act on the lbFSRight list and are refused unless it
        ' holds at least two items.
        If InStrings(actType, {"Del", "RB", "Copy", "Move"}) Then
            If lbFSRight.Items.Count < 2 Then
                MsgBox(Nosa("no_check"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        Select Case actType
            Case "Rename" : FSRenameResource()
            Case "GetPath"
                If CheckExisting(tvFS.SelectedNode) Then
                    Clipboard.Clear()
                    Clipboard.SetText(tvFS.SelectedNode.Name)
                    MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)
                End If
            Case "Run" : If CheckExisting(tvFS.SelectedNode) Then ExecFileFolder(tvFS.SelectedNode.Name)
            Case "Properties" : If CheckExisting(tvFS.SelectedNode) Then ShowProperty(Me.Handle, tvFS.SelectedNode.Name)
            Case "RB" : DeleteResources(False)
            Case "Del" : DeleteResources(True)
            Case "Copy" : FSCopyResources()
            Case "Move" : MoveResources()
            Case "ReloadSel"
                ' A directory is refreshed by clearing its children and replaying AfterSelect so
                ' they are loaded again from disk; a path that is neither a directory nor a file
                ' is dropped from the tree; an existing file is left unchanged.
                If FileIO.FileSystem.DirectoryExists(tvFS.SelectedNode.Name) Then
                    tvFS.SelectedNode.Nodes.Clear()
                    tvFS_AfterSelect(Me, New TreeViewEventArgs(tvFS.SelectedNode))
                ElseIf Not FileIO.FileSystem.FileExists(tvFS.SelectedNode.Name) Then
                    tvFS.SelectedNode.Remove()
                End If
                ' Runs after either branch because a removed or reloaded node can change the
                ' checked totals.
                FSUpdateCheckedSum()
            Case "ReloadAll"
                If MsgBox(Nosa("reload_tree"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then
                    tvFS.Nodes.Clear()
                    ' After the confirmed clear, the tree is rebuilt by replaying the module
                    ' button click.
                    ModuleButtons_Click(bFS, New System.EventArgs)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' One handler for the activity-monitor buttons and menu items; the "Right" menu variants share
    ''' the keywords of their plain counterparts.
    ''' </summary>
    Private Sub AMCommands(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tsmiAMExcludeSelected.Click, tsmiAMExcludeParent.Click, bAMPath.Click, bAMLogs.Click, _
                bAMRef.Click, bAMOpt.Click, bAMFind.Click, tsmiAMReload.Click, tsmiAMFind.Click, _
                tsmiAMPath.Click, tsmiAMLogs.Click, tsmiAMExcludeSelectedRight.Click, tsmiAMExcludeParentRight.Click
        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        Dim actType As String = String.Empty
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiAMExcludeSelected", "tsmiAMExcludeSelectedRight" : actType = "ExcludeSel"
                Case "tsmiAMExcludeParent", "tsmiAMExcludeParentRight" : actType = "ExcludeParent"
                Case "tsmiAMPath" : actType = "GetPath"
                Case "tsmiAMFind" : actType = "Find"
                Case "tsmiAMReload" : actType = "Refresh"
                Case "tsmiAMLogs" : actType = "Logs"
            End Select
        Else
            ' bAMOpt matches no Case here, so its click leaves actType empty and does nothing.
            Select Case CType(sender, Control).Name
                Case "bAMPath" : actType = "GetPath"
                Case "bAMLogs" : actType = "Logs"
                Case "bAMRef" : actType = "Refresh"
                Case "bAMFind" : actType = "Find"
            End Select
        End If

        ' Exclude, path and find need at least one row, and all but find also need a selected row;
        ' each failing guard shows a message and returns.
        If InStrings(actType, {"ExcludeSel", "ExcludeParent", "GetPath", "Find"}) Then
            If tlvAM.Items.Count < 1 Then
                MsgBox(Nosa("no_data"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If
        If InStrings(actType, {"ExcludeSel", "ExcludeParent", "GetPath"}) Then
            If tlvAM.SelectedItems.Count < 1 Then
                MsgBox(Nosa("sel_row_first1"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        Select Case actType
            Case "Find"
                ' An empty or blank answer, including Cancel, leaves the selection untouched.
                Dim searchKey As String = InputBox(Nosa("find_input_res")).Trim.ToLower

                If searchKey.Length > 0 Then
                    For Each li As ListViewItem In tlvAM.SelectedItems
                        li.Selected = False
                    Next li

                    ' Only the first row whose column 2 or 3 contains the key is selected;
                    ' characters such as *, ? or # in the key act as Like wildcards.
                    For Each li As ListViewItem In tlvAM.Items
                        If li.SubItems(2).Text.ToLower Like "*" & searchKey & "*" OrElse _
                           li.SubItems(3).Text.ToLower Like "*" & searchKey & "*" Then
                            li.Selected = True
                            Exit For
                        End If
                    Next li

                    ' Scrolls the match to the top of the list and focuses it so the selection is
                    ' visible.
                    If tlvAM.SelectedItems.Count > 0 Then tlvAM.TopItem = tlvAM.SelectedItems.Item(0)

                    tlvAM.Select()
                End If
            Case "Refresh" : AMLoadLogs()
            Case "Logs" : ExecFileFolder(amLog)
            Case "ExcludeSel", "ExcludeParent"
                ' Column 2 holds the full path of the logged resource.
                Dim tmpPath As String = tlvAM.SelectedItems(0).SubItems(2).Text

                If actType = "ExcludeSel" Then
                    ' For a renamed row column 3 holds the new name, so it replaces the last
                    ' segment: "C:\a\old.txt" with "new.txt" becomes "C:\a\new.txt".
                    If Nosa("renamed1") = tlvAM.SelectedItems(0).SubItems(1).Text Then _
                        tmpPath = tmpPath.Substring(0, tmpPath.LastIndexOf("\") + 1) & tlvAM.SelectedItems(0).SubItems(3).Text
                Else
                    ' Takes the parent by cutting at the last backslash; "C:\x" gives "C:", which
                    ' gets a trailing backslash to form the root "C:\".
                    tmpPath = tmpPath.Substring(0, tmpPath.LastIndexOf("\"))
                    If tmpPath.Length = 2 Then tmpPath &= "\"
                End If

                ' Only a path that still exists as a file or directory can be excluded.
                If FileIO.FileSystem.FileExists(tmpPath) = False AndAlso FileIO.FileSystem.DirectoryExists(tmpPath) = False Then
                    MsgBox(Nosa("res_no_exist"), MsgBoxStyle.Information)
                    Exit Sub
                End If

                If actType = "ExcludeParent" Then
                    ' A three-character path is a drive root; this block blocks a root exclusion
                    ' when it would leave every drive excluded.
                    If tmpPath.Length = 3 AndAlso _
                        My.Settings.am_exclude_res.Trim.Length > 0 Then
                        Dim drLabel As String = "|"
                        ' Collects the roots of ready drives other than optical ones as
                        ' "|C:\|D:\|".
                        For Each dr As DriveInfo In DriveInfo.GetDrives
                            If dr.IsReady Then
                                If dr.DriveType = DriveType.CDRom Then
                                    Continue For
                                End If
                                drLabel &= dr.Name & "|"
                            End If
                        Next
                        ' Pipes at both ends let each entry be matched whole: with drives C:\ and
                        ' D:\, an existing "D:\" and a new "C:\" match both, so the exclusion is
                        ' refused.
                        Dim tmpExclude As String = "|" & My.Settings.am_exclude_res & "|" & tmpPath & "|"
                        Dim tmp As String() = drLabel.Split(CChar("|"))
                        Dim isAllExcluded As Boolean = True
                        For Each t As String In tmp
                            If t.Length > 0 Then
                                ' Only an exclusion of the drive root itself covers that drive;
                                ' "c:\temp" does not cover "c:\".
                                If tmpExclude.ToLower.Contains("|" & t.ToLower & "|") = False Then
                                    isAllExcluded = False
                                    Exit For
                                End If
                            End If
                        Next t
                        If isAllExcluded Then
                            MsgBox(Nosa("exclude_all"), MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    End If
                End If

                ' Any value other than "A" is read as a pipe-separated list of monitored paths
                ' that an exclusion must not hit or contain.
                If My.Settings.am_resources <> "A" Then
                    Dim tmpDictionary As New List(Of String)(My.Settings.am_resources.ToLower.Split("|"c))

                    ' An exclusion equal to a monitored path is refused with that path shown.
                    If tmpDictionary.Contains(tmpPath.ToLower) = True Then
                        MsgBox(Nosa("remove_monitor") & Chr(13) & Chr(10) & tmpPath, MsgBoxStyle.Information)
                        Exit Sub
                    Else
                        If FileIO.FileSystem.DirectoryExists(tmpPath) Then
                            For Each sPath As String In tmpDictionary
                                ' A directory is refused if any monitored path lies beneath it:
                                ' "c:\data" builds the pattern "c:\data\*", and a root "c:\"
                                ' builds "c:\*".
                                If sPath Like tmpPath.ToLower & IIf(tmpPath.Length = 3, "*", "\*").ToString Then
                                    MsgBox(Nosa("exclude_parent") & Chr(13) & Chr(10) & sPath, MsgBoxStyle.Information)
                                    Exit Sub
                                End If
                            Next
                        End If
                    End If
                End If

                ' Existing exclusions under the new directory become redundant and are removed
                ' before it is added.
                If FileIO.FileSystem.DirectoryExists(tmpPath) AndAlso My.Settings.am_exclude_res.Trim.Length > 0 Then
                    Dim tmpDictionary As New List(Of String)(My.Settings.am_exclude_res.ToLower.Split("|"c))
                    Dim isAsked As Boolean
                    Dim isYes As MsgBoxResult
                    For Each sPath As String In tmpDictionary
                        If sPath Like tmpPath.ToLower & IIf(tmpPath.Length = 3, "*", "\*").ToString Then
                            ' The user is asked once for all nested entries; Cancel aborts with
                            ' the settings unchanged.
                            If Not isAsked Then
                                isYes = MsgBox(Nosa("exclude_sub"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
                                isAsked = True
                                If isYes <> MsgBoxResult.Ok Then Exit Sub
                            End If
                            ' With several entries the path is removed together with one adjacent
                            ' pipe, first trailing then leading; a single entry is removed on its
                            ' own, ignoring case.
                            If My.Settings.am_exclude_res.Contains("|") Then
                                My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape(sPath & "|"), "", RegexOptions.IgnoreCase)
                                My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape("|" & sPath), "", RegexOptions.IgnoreCase)
                            Else
                                My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape(sPath), "", RegexOptions.IgnoreCase)
                            End If
                        End If
                    Next
                End If

                ' An empty list takes the path as its only entry; otherwise it is appended after a
                ' pipe separator.
                If My.Settings.am_exclude_res.Trim.Length < 1 Then
                    My.Settings.am_exclude_res = tmpPath
                Else
                    My.Settings.am_exclude_res &= "|" & tmpPath
                End If

                ' Settings are persisted only after every check has passed and the list has been
                ' rewritten.
                My.Settings.Save()

                MsgBox("exclude_succ" & Chr(13) & Chr(10) & tmpPath, MsgBoxStyle.Information)
            Case "GetPath"
                Dim tmpPath As String = tlvAM.SelectedItems(0).SubItems(2).Text
                ' Builds the same renamed-row path as the exclude case before copying it to the
                ' clipboard.
                If Nosa("renamed1") = tlvAM.SelectedItems(0).SubItems(1).Text Then _
                    tmpPath = tmpPath.Substring(0, tmpPath.LastIndexOf("\") + 1) & tlvAM.SelectedItems(0).SubItems(3).Text

                Clipboard.Clear()
                Clipboard.SetText(tmpPath)

                MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)
        End Select
    End Sub
End Class

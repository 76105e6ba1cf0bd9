' Sends the main form's keyboard shortcuts, close and tray-icon events, splitter moves, timer
' ticks, filter checkboxes and column-header clicks to the per-panel command handlers. Shortcuts
' are handled by checking which panel is visible and calling that panel's command method with the
' matching button or menu item as sender, so each command method picks its action from the
' sender's name. Every handler first turns on Resume Next unless startPath ends in "Debug", so
' outside such a folder runtime errors skip to the next statement. The RA list's sort column and
' direction live in My.Settings: the column-click handler writes them and the RA timer reapplies
' them after each reload.
Imports BRIROVO.UIControl
Imports BRIROVO.Utility
Imports IWshRuntimeLibrary
Partial Public Class P_Main
    Inherits Form
#Region "Main"
    ''' <summary>
    ''' Checks keys in a fixed order, and within each key the panels in a fixed order, so only the
    ''' first visible panel listed gets the command. Shift+Delete is tested before plain Delete, so
    ''' Shift+Delete runs the delete command and plain Delete runs the RB command.
    ''' </summary>
    Private Sub Me_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        ' Like "*Debug" matches any path ending in "Debug"; only when it does not match are errors
        ' resumed rather than raised.
        If startPath Like "*Debug" = False Then On Error Resume Next
        If e.KeyCode = Keys.F1 Then
            cmsHelp_ItemClicked(tsmiHelp, New ToolStripItemClickedEventArgs(tsmiHelp))
        ElseIf e.KeyCode = Keys.F7 Then
            If pFS.Visible Then
                Something_Click(bFSOpt, New EventArgs())
            ElseIf pAM.Visible Then
                Something_Click(bAMOpt, New EventArgs())
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            If pFS.Visible Then
                FSCommands(bFSRename, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBORename, New EventArgs())
            ElseIf pRA.Visible Then
                RACommands(bRARename, New EventArgs())
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If pAM.Visible Then
                AMCommands(bAMFind, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBOFind, New EventArgs())
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            If pFS.Visible Then
                FSCommands(bFSPath, New EventArgs())
            ElseIf pAM.Visible Then
                AMCommands(bAMPath, New EventArgs())
            ElseIf pRA.Visible Then
                RAToolbarClicked("Path")
            ElseIf pBO.Visible Then
                BOCommands(bBOPath, New EventArgs())
            End If
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Return Then
            If pFS.Visible Then
                FSCommands(bFSProp, New EventArgs())
            ElseIf pRA.Visible Then
                RAToolbarClicked("Pro")
            ElseIf pBO.Visible Then
                BOCommands(bBOPro, New EventArgs())
            End If
        ElseIf e.Alt AndAlso e.KeyCode = Keys.Up Then
            If pBO.Visible Then
                BOCommands(bBOUp, New EventArgs())
            End If
        ElseIf e.Shift AndAlso e.KeyCode = Keys.Delete Then
            If pFS.Visible Then
                FSCommands(bFSDel, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBODel, New EventArgs())
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            If pFS.Visible Then
                FSCommands(bFSRB, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBORB, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.A Then
            If pBO.Visible Then
                BOCommands(bBOAll, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.I Then
            If pBO.Visible Then
                BOCommands(bBOInvert, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.C Then
            If pFS.Visible Then
                FSCommands(bFSCopy, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBOCopy, New EventArgs())
            ElseIf pRA.Visible Then
                RACommands(bRACopy, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.M Then
            If pFS.Visible Then
                FSCommands(bFSMove, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBOMove, New EventArgs())
            ElseIf pRA.Visible Then
                RACommands(bRAMove, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.O Then
            If pBO.Visible Then
                BOCommands(bBOOutput, New EventArgs())
            End If
        ElseIf e.KeyCode = Keys.F5 Then
            If pFS.Visible Then
                FSCommands(tsmiFSReloadSel, New EventArgs())
            ElseIf pD2F.Visible Then
                bD2FFind.PerformClick()
            ElseIf pAM.Visible Then
                AMCommands(bAMRef, New EventArgs())
            ElseIf pCL.Visible Then
                bCLScan.PerformClick()
            ElseIf pOP.Visible Then
                bOPAnalyse.PerformClick()
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            If pFS.Visible Then
                FSCommands(tsmiFSReloadAll, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.R Then
            If pD2F.Visible Then
                bReset_Click(bReset, New EventArgs())
            ElseIf pBO.Visible Then
                BOCommands(bBORemove, New EventArgs())
            ElseIf pRA.Visible Then
                RACommands(bRAReset, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.L Then
            If pRA.Visible Then
                RAToolbarClicked("Location")
            ElseIf pBO.Visible Then
                BOCommands(bBOClear, New EventArgs())
            End If
        ElseIf e.Control AndAlso e.KeyCode = Keys.D Then
            If pFS.Visible Then
                ' Deselecting index 0 first keeps the first entry out of both the confirmation
                ' check and the removal loop, which stops at index 1.
                lbFSRight.SetSelected(0, False)
                If lbFSRight.SelectedItems.Count > 0 Then
                    ' The prompt appears only if something other than the first entry is selected;
                    ' any answer but Yes cancels the whole removal.
                    If MsgBox(Nosa("remove_right"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
                End If
                Dim lastIdx As Integer = lbFSRight.Items.Count - 1
                Dim itemSize As Long
                Dim itemPath As String = String.Empty
                ' Walking from the last index down means RemoveAt never shifts the indices of
                ' items not yet visited.
                For i As Integer = lastIdx To 1 Step -1
                    If lbFSRight.GetSelected(i) Then
                        itemPath = FSGetResFullPath(lbFSRight.Items(i).ToString).Trim
                        itemSize = 0
                        ' An entry whose text ends in " 0" plus the localized byte word counts as
                        ' zero bytes without asking the file system.
                        If lbFSRight.Items(i).ToString Like "* 0" & Nosa("byte") Then
                            itemSize = 0
                        ElseIf FileIO.FileSystem.FileExists(itemPath) Then
                            itemSize = CLng(New FileSystemObject().GetFile(itemPath).Size)
                        Else
                            itemSize = CLng(New FileSystemObject().GetFolder(itemPath).Size)
                        End If
                        ' The Tag holds four pipe-separated fields: a count and a byte total for
                        ' files, then the same pair for folders. For example, removing a 200-byte
                        ' file from "3|1200|1|500" leaves "2|1000|1|500"; removing a folder
                        ' changes only the last two fields.
                        If lbFSRight.Tag IsNot Nothing Then
                            If lbFSRight.Tag.ToString.Trim.Length > 0 Then
                                Dim tagParts() As String = lbFSRight.Tag.ToString.Split("|"c)
                                If FileIO.FileSystem.FileExists(itemPath) Then
                                    lbFSRight.Tag = (CInt(tagParts(0)) - 1).ToString & "|" & (CLng(tagParts(1)) - itemSize).ToString & "|" & tagParts(2) & "|" & tagParts(3)
                                ElseIf FileIO.FileSystem.DirectoryExists(itemPath) Then
                                    lbFSRight.Tag = tagParts(0) & "|" & tagParts(1) & "|" & (CInt(tagParts(2)) - 1).ToString & "|" & (CLng(tagParts(3)) - itemSize).ToString
                                End If
                            End If
                        End If
                        lbFSRight.Items.RemoveAt(i)
                    End If
                Next
                ' Recomputes the displayed total after all removals, so it matches the list and
                ' Tag.
                FSUpdateCheckedSum()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Persists RA settings, clears RA data and saves the scan scope in that order; with Resume
    ''' Next active, a failing step does not stop the later ones.
    ''' </summary>
    Private Sub Me_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If startPath Like "*Debug" = False Then On Error Resume Next
        RASaveSettings()
        RACleanData()
        SaveScanScope()
    End Sub
    ''' <summary>
    ''' Clicking the tray icon shows the form again, restores it from minimized and brings it to the
    ''' front.
    ''' </summary>
    Private Sub ni_Click(sender As Object, e As EventArgs) Handles ni.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        MyBase.Show()
        WindowState = FormWindowState.Normal
        Activate()
    End Sub
#End Region
#Region "FS"
    Private Sub scFS_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles scFS.SplitterMoved
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Lines up the four FS buttons from the right pane's left edge, each 9 pixels after the
        ' one before. For example, a splitter distance of 300 and splitter width of 4 put bFSRB at
        ' 304; if bFSRB is 80 wide, bFSDel starts at 393.
        bFSRB.Left = scFS.SplitterDistance + scFS.SplitterWidth
        bFSDel.Left = bFSRB.Left + bFSRB.Width + 9
        bFSCopy.Left = bFSDel.Left + bFSDel.Width + 9
        bFSMove.Left = bFSCopy.Left + bFSCopy.Width + 9
    End Sub
#End Region
#Region "BO"
    Private Sub scBO_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles scBO.SplitterMoved
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Both BO lists track the right split container's client width, plus 2 pixels, so they
        ' stay the same width.
        tlvBOSource.Width = scBORight.ClientSize.Width + 2
        tlvBOTarget.Width = tlvBOSource.Width
    End Sub
    Private Sub scBORight_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles scBORight.SplitterMoved
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Each list fills its panel from its own top edge down to the bottom, with 1 extra pixel.
        tlvBOSource.Height = scBORight.Panel1.ClientSize.Height - tlvBOSource.Top + 1
        tlvBOTarget.Height = scBORight.Panel2.ClientSize.Height - tlvBOTarget.Top + 1
    End Sub
    Private Sub tlvBOSource_DoubleClick(sender As Object, e As EventArgs) Handles tlvBOSource.DoubleClick
        If startPath Like "*Debug" = False Then On Error Resume Next
        If tlvBOSource.Items.Count > 0 Then
            If tlvBOSource.SelectedItems.Count > 0 Then
                Dim item As ListViewItem = tlvBOSource.SelectedItems(0)
                ' Each source item's Tag is a dictionary whose "path" key holds the item's path;
                ' an existing file is opened, and any other path is loaded into the source list as
                ' a folder.
                Dim info As Dictionary(Of String, String) = CType(item.Tag, Dictionary(Of String, String))
                If FileIO.FileSystem.FileExists(info("path")) Then
                    TFile.ExecFileFolder(info("path"))
                Else
                    BOLoadSource(info("path"))
                End If
            End If
        End If
    End Sub
#End Region
#Region "Làm thêm"
    ''' <summary>
    ''' Any interval other than 30000 marks the first tick, which always runs; after it the interval
    ''' becomes 30000, and later ticks reload only while the RA panel is visible.
    ''' </summary>
    Private Sub tRA_Tick(sender As System.Object, e As System.EventArgs) Handles tRA.Tick
        If startPath Like "*Debug" = False Then On Error Resume Next
        If tRA.Interval = 30000 AndAlso pRA.Visible = False Then Exit Sub
        RALoadToList()
        ' Reapplies the current filter text to the freshly loaded list.
        tbRAFilter_TextChanged(tbRAFilter, New EventArgs())
        ' Strips old arrows from every header, then marks the saved sort column with ▲ for
        ' ascending or ▼ for anything else.
        For Each Column As ColumnHeader In tlvRA.Columns
            Column.Text = Column.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        Select Case My.Settings.ra_sort_order
            Case SortOrder.Ascending
                tlvRA.Columns(My.Settings.ra_sort_col).Text &= " ▲"
            Case Else
                tlvRA.Columns(My.Settings.ra_sort_col).Text &= " ▼"
        End Select
        ' The comparer sorts on the saved column in the saved direction, so the previous order
        ' holds across reloads and restarts.
        tlvRA.ListViewItemSorter = New ListViewItemComparer(My.Settings.ra_sort_col, My.Settings.ra_sort_order)
        If tRA.Interval <> 30000 Then tRA.Interval = 30000
    End Sub
    Private Sub cbRAAll_CheckedChanged(sender As Object, e As EventArgs) Handles cbRAAll.CheckedChanged
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' raCheckAll stays True while the eight category boxes are set and is cleared afterward;
        ' each box that changes value also raises cbFilter_CheckedChanged.
        raCheckAll = True
        cbRAApps.Checked = cbRAAll.Checked
        cbRADirs.Checked = cbRAAll.Checked
        cbRADocs.Checked = cbRAAll.Checked
        cbRAImages.Checked = cbRAAll.Checked
        cbRAAudio.Checked = cbRAAll.Checked
        cbRAVideos.Checked = cbRAAll.Checked
        cbRAComs.Checked = cbRAAll.Checked
        cbRAOthers.Checked = cbRAAll.Checked
        raCheckAll = False
        If Me.Visible Then
            ' The list is rebuilt only while the form is shown; the image list is emptied and the
            ' folder icon re-added first so it is image 0 before items are loaded.
            tlvRA.Items.Clear()
            ilRA.Images.Clear()
            ilRA.Images.Add(My.Resources.folder16_2)
            RALoadToList()
        End If
        tbRAFilter_TextChanged(tbRAFilter, New EventArgs())
    End Sub
    Private Sub cbFilter_CheckedChanged(sender As Object, e As EventArgs) _
    Handles cbRAOthers.CheckedChanged, cbRADirs.CheckedChanged, cbRAComs.CheckedChanged, cbRAVideos.CheckedChanged,
    cbRAAudio.CheckedChanged, cbRAImages.CheckedChanged, cbRADocs.CheckedChanged, cbRAApps.CheckedChanged
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' All eight unchecked clears the All box and all eight checked sets it; a mixed state
        ' leaves All as it is. Setting All raises its handler only when its value actually
        ' changes.
        If Not cbRAApps.Checked AndAlso Not cbRADirs.Checked AndAlso Not cbRADocs.Checked AndAlso Not cbRAImages.Checked AndAlso
            Not cbRAAudio.Checked AndAlso Not cbRAVideos.Checked AndAlso Not cbRAComs.Checked AndAlso Not cbRAOthers.Checked Then
            cbRAAll.Checked = False
        ElseIf cbRAApps.Checked AndAlso cbRADirs.Checked AndAlso cbRADocs.Checked AndAlso cbRAImages.Checked AndAlso
            cbRAAudio.Checked AndAlso cbRAVideos.Checked AndAlso cbRAComs.Checked AndAlso cbRAOthers.Checked Then
            cbRAAll.Checked = True
        End If
        ' Same rebuild as the All handler: clear items and icons, re-add the folder icon, reload,
        ' then refilter.
        If Me.Visible Then
            tlvRA.Items.Clear()
            ilRA.Images.Clear()
            ilRA.Images.Add(My.Resources.folder16_2)
            RALoadToList()
        End If
        tbRAFilter_TextChanged(tbRAFilter, New EventArgs())
    End Sub
    Private Sub tlv_DoubleClick(sender As Object, e As EventArgs) Handles tlvRA.DoubleClick
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Double-clicking an RA item behaves like the Run command on the current selection.
        RAToolbarClicked("Run")
    End Sub
    ''' <summary>
    ''' Turns the sender's name into a command word for RAToolbarClicked. Menu items are matched
    ''' separately because a ToolStripItem is not a Control. Shortcuts from Me_KeyUp arrive here
    ''' through the button senders.
    ''' </summary>
    Private Sub RACommands(sender As Object, e As EventArgs) _
    Handles bRALoc.Click, bRADel.Click, bRARB.Click, bRAPro.Click, bRARun.Click, tsmiRARun.Click, tsmiRALocation.Click,
    tsmiRAPro.Click, bRAPath.Click, tsmiRAPath.Click, bRARename.Click, bRAMove.Click, bRACopy.Click, tsmiRACopy.Click,
    tsmiRAMove.Click, tsmiRARename.Click, bRAReset.Click, tsmiRAReset.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        Dim cmd As String = String.Empty
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiRALocation"
                    cmd = "Location"
                Case "tsmiRAPath"
                    cmd = "Path"
                Case "tsmiRAPro"
                    cmd = "Pro"
                Case "tsmiRARun"
                    cmd = "Run"
                Case "tsmiRACopy"
                    cmd = "Copy"
                Case "tsmiRAMove"
                    cmd = "Move"
                Case "tsmiRARename"
                    cmd = "Rename"
                Case "tsmiRAReset"
                    cmd = "Reset"
            End Select
        Else
            Select Case CType(sender, Control).Name
                Case "bRARB"
                    ' The RB button maps to "MRB", not "RB".
                    cmd = "MRB"
                Case "bRADel"
                    cmd = "Del"
                Case "bRARun"
                    cmd = "Run"
                Case "bRALoc"
                    cmd = "Location"
                Case "bRAPro"
                    cmd = "Pro"
                Case "bRAPath"
                    cmd = "Path"
                Case "bRACopy"
                    cmd = "Copy"
                Case "bRAMove"
                    cmd = "Move"
                Case "bRARename"
                    cmd = "Rename"
                Case "bRAReset"
                    cmd = "Reset"
            End Select
        End If
        ' A sender not listed above passes an empty command word.
        RAToolbarClicked(cmd)
    End Sub
#End Region
#Region "AM"
    Private Sub tAM_Tick(sender As System.Object, e As System.EventArgs) Handles tAM.Tick
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' Does nothing while the AM panel is hidden.
        If pAM.Visible = False Then Exit Sub
        With cbAMExact
            ' Items 0, 1, 4 and 5 are refreshed with today's, yesterday's, this month's and last
            ' month's names, so the labels stay current across midnight.
            If .Items.Count > 0 Then
                .Items.Item(0) = Nosa("today2") & Format(Now, "MMMM dd")
                .Items.Item(1) = Nosa("yester") & Format(Now.AddDays(-1), "MMMM dd")
                .Items.Item(4) = Nosa("this_mon") & Format(Now, "MMMM")
                .Items.Item(5) = Nosa("last_mon") & Format(Now.AddMonths(-1), "MMMM")
            End If
        End With
        ' Select Case True runs the first case whose condition holds; the log reloads only when
        ' the chosen range includes today.
        Select Case True
            Case rbAMExact.Checked AndAlso cbAMExact.SelectedIndex = 0
                AMLoadLog(Now, Now)
            ' Formatting dates as yyyyMMdd and comparing them as integers ignores time of day, so
            ' the From and To days count as inside the range.
            Case rbAMSpecific.Checked AndAlso CInt(Format(Now, "yyyyMMdd")) >= CInt(Format(dtpAMF.Value, "yyyyMMdd")) AndAlso
                CInt(Format(Now, "yyyyMMdd")) <= CInt(Format(dtpAMT.Value, "yyyyMMdd"))
                AMLoadLog(dtpAMF.Value, dtpAMT.Value)
        End Select
    End Sub
    Private Sub OPTAM_CheckedChanged(sender As Object, e As EventArgs) Handles rbAMAllTypes.CheckedChanged, rbAMOnlyTypes.CheckedChanged
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' In only-types mode the exclude controls are disabled and the only-types box is enabled;
        ' in all-types mode it is the other way round.
        lExcludeTypes.Enabled = Not rbAMOnlyTypes.Checked
        tbAMExcludeTypes.Enabled = Not rbAMOnlyTypes.Checked
        tbAMOnlyTypes.Enabled = rbAMOnlyTypes.Checked
        If Not tbAMExcludeTypes.Enabled Then
            ' Leaving exclude mode resets the exclude box to the localized default text.
            tbAMExcludeTypes.Text = Nosa("ext_format")
        End If
    End Sub
#End Region
#Region "Osp"
    Private Sub tlv_ColumnClick(sender As Object, e As ColumnClickEventArgs) _
    Handles tlvOP.ColumnClick, tlvCLPrv.ColumnClick, tlvCLSys.ColumnClick, tlvCLReg.ColumnClick, tlvBOTarget.ColumnClick,
    tlvBOSource.ColumnClick, tlvAM.ColumnClick, tlvRA.ColumnClick
        ' One handler serves eight lists; the sender is cast to TListView to read and change its
        ' Sorting.
        If startPath Like "*Debug" = False Then On Error Resume Next
        Dim tLv As TListView = CType(sender, Global.BRIROVO.UIControl.TListView)
        For Each Column As ColumnHeader In tLv.Columns
            Column.Text = Column.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        ' Ascending switches to descending; any other state, including None, switches to
        ' ascending, so the first click on an unsorted list sorts ascending.
        Select Case tLv.Sorting
            Case SortOrder.Ascending
                tLv.Sorting = SortOrder.Descending
                tLv.Columns(e.Column).Text &= " ▼"
            Case Else
                tLv.Sorting = SortOrder.Ascending
                tLv.Columns(e.Column).Text &= " ▲"
        End Select
        ' Setting a new comparer re-sorts the list on the clicked column in the new direction.
        tLv.ListViewItemSorter = New BRIROVO.UIControl.ListViewItemComparer(e.Column, tLv.Sorting)
        ' Only the RA list saves its sort choice, which the RA timer reads to restore the sort
        ' after each reload.
        If tLv.Name = "tlvRA" Then
            My.Settings.ra_sort_order = tLv.Sorting
            My.Settings.ra_sort_col = e.Column
            My.Settings.Save()
        End If
    End Sub
#End Region
End Class

Imports BRIROVO.UIControl

Public Class RAW

#Region "Hide On Shutdown"

  Private Sub Me_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    ' Outside a path ending in "Debug", errors in the rest of this handler are skipped silently.
    ' The same line opens every handler below.
    If Not startPath Like "*Debug" Then On Error Resume Next
    ' Only a user close is cancelled, so the form stays alive. Other close reasons, such as
    ' application exit or Windows shutdown, still close it.
    If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
  End Sub

#End Region

#Region "Trial"

  Private Sub lGoPro_Click(sender As Object, e As System.EventArgs) Handles lGoPro.Click
    If Not startPath Like "*Debug" Then On Error Resume Next
    P_Upgrade.ShowDialog(Me)
  End Sub

#End Region

#Region "Filters"

  Private Sub cbAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbAll.CheckedChanged
    If Not startPath Like "*Debug" Then On Error Resume Next

    ' This flag help us to avoid save the status of all checkboxes
    ' when the user click in the All checkbox
    raCheckAll = True

    ' Apply the status of the All box to every filter checkbox
    cbApps.Checked = cbAll.Checked
    cbDirs.Checked = cbAll.Checked
    cbDocs.Checked = cbAll.Checked
    cbImages.Checked = cbAll.Checked
    cbAudio.Checked = cbAll.Checked
    cbVideos.Checked = cbAll.Checked
    cbComs.Checked = cbAll.Checked
    cbOthers.Checked = cbAll.Checked

    ' Return to default status
    raCheckAll = False

    ' Repopulate the listview only once the form has been shown
    If Not raShown Then Exit Sub
    tlv.Items.Clear()
    il.Images.Clear()

    ' Here add a default icon to avoid when the control will try
    ' display any item tha does not have a icon in the list of icons
    il.Images.Add(My.Resources.folder16_2)

    ' Perform the loading according the filters checked
    RALoadToList()

  End Sub

  Public Sub tbFilter_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbFilter.TextChanged
    If Not startPath Like "*Debug" Then On Error Resume Next

    ' The text is trimmed and lowercased, and item names are lowercased too, so the match ignores
    ' case. Characters such as ?, # and [ typed here act as Like pattern characters, not literals.
    Dim sf = tbFilter.Text.Trim.ToLower

    tlv.BeginUpdate()
    tlv.Items.Clear()

    ' The list is always rebuilt from raAllItems, not from the visible items, so both narrowing
    ' and widening the filter work. An empty filter shows everything.
    If sf.Length > 0 Then
      For Each lvi In raAllItems
        If lvi.Name.ToLower Like "*" & sf & "*" Then tlv.Items.Add(lvi)
      Next
    Else
      For Each lvi In raAllItems
        tlv.Items.Add(lvi)
      Next
    End If

    tlv.EndUpdate()

  End Sub

  Private Sub cbFilter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbApps.CheckedChanged, _
                                                                                               cbDirs.CheckedChanged, _
                                                                                               cbDocs.CheckedChanged, _
                                                                                               cbImages.CheckedChanged, _
                                                                                               cbAudio.CheckedChanged, _
                                                                                               cbVideos.CheckedChanged, _
                                                                                               cbComs.CheckedChanged, _
                                                                                               cbOthers.CheckedChanged
    If Not startPath Like "*Debug" Then On Error Resume Next
    If Not cbApps.Checked AndAlso _
       Not cbDirs.Checked AndAlso _
       Not cbDocs.Checked AndAlso _
       Not cbImages.Checked AndAlso _
       Not cbAudio.Checked AndAlso _
       Not cbVideos.Checked AndAlso _
       Not cbComs.Checked AndAlso _
       Not cbOthers.Checked Then
      ' When the boxes are mixed, cbAll is left as it is. Changing cbAll fires its own handler,
      ' which reassigns all boxes and reloads the list again.
      cbAll.Checked = False
    Else
      If cbApps.Checked AndAlso _
         cbDirs.Checked AndAlso _
         cbDocs.Checked AndAlso _
         cbImages.Checked AndAlso _
         cbAudio.Checked AndAlso _
         cbVideos.Checked AndAlso _
         cbComs.Checked AndAlso _
         cbOthers.Checked Then
        cbAll.Checked = True
      End If
    End If

    ' Repopulate the listview only once the form has been shown
    If Not raShown Then Exit Sub
    ' Image index 0 must be the folder icon before RALoadToList runs, so clearing and re-adding
    ' stay in this order.
    tlv.Items.Clear()
    il.Images.Clear()

    ' Here add a default icon to avoid when the control will try
    ' display any item tha does not have a icon in the list of icons
    il.Images.Add(My.Resources.folder16_2)

    ' Perform the loading according the filters checked
    RALoadToList()

  End Sub
#End Region

#Region "Commands"

  ''' <summary>
  ''' A double-click is routed as the Run action, the same as bRun and tsmiRun.
  ''' </summary>
  Private Sub tlv_DoubleClick(sender As Object, e As System.EventArgs) Handles tlv.DoubleClick
    If Not startPath Like "*Debug" Then On Error Resume Next
    '  Here we need fake that we click the Run menu option
    RAToolbarClicked("Run")
  End Sub

  Private Sub cmsDel_ItemClicked(sender As Object, _
                                 e As System.Windows.Forms.ToolStripItemClickedEventArgs) _
                              Handles cmsDel.ItemClicked, _
                                      tsmiAdd.DropDownItemClicked, _
                                      tsmiRecycle.DropDownItemClicked, _
                                      tsmiDel.DropDownItemClicked, _
                                      cmsAdd.ItemClicked

    If Not startPath Like "*Debug" Then On Error Resume Next
    ' Hide the menus so the last chosen action (recycle or delete)
    ' is not displayed again on a new action
    cmsDel.Visible = False
    cms.Visible = False
    cmsAdd.Visible = False

    ' Matching is by the designer Name, so renaming a menu item silently disables its case here.
    Select Case e.ClickedItem.Name
      ' tsmiRes and tsmiSC depend on raCurrAction. Any value other than "REC" or "DEL" does
      ' nothing.
      Case "tsmiRes"
        If raCurrAction = "REC" Then
          '  Perform the desired action
          RADeleteItems(False)
        ElseIf raCurrAction = "DEL" Then
          '  Perform the desired action
          RADeleteItems(True)
        End If
      Case "tsmiSC"
        If raCurrAction = "REC" Then
          '  Perform the desired action
          RADeleteSC(False)
        ElseIf raCurrAction = "DEL" Then
          '  Perform the desired action
          RADeleteSC(True)
        End If
      ' False is passed for every recycle item and True for every delete item.
      Case "tsmiRecRes"
        '  Perform the desired action
        RADeleteItems(False)
      Case "tsmiRecSC"
        '  Perform the desired action
        RADeleteSC(False)
      Case "tsmiDelRes"
        '  Perform the desired action
        RADeleteItems(True)
      Case "tsmiDelSC"
        '  Perform the desired action
        RADeleteSC(True)
      Case "tsmiFolder", _
           "tsmiFolder2"
        Dim openFolder As New FolderBrowserDialog
        openFolder.ShowDialog()
        ' Here if openFolder.SelectedPath.Length < 1 means the user has close or cancel the dialog
        If openFolder.SelectedPath.Length < 1 Then Exit Sub
        '  Perform the desired action
        ManuallyAdd(openFolder.SelectedPath)
      Case "tsmiFiles", _
           "tsmiFiles2"
        Dim openFiles As New OpenFileDialog
        openFiles.Filter = Nosa("all_files")
        openFiles.Multiselect = True
        openFiles.ShowDialog()
        ' Here when openFiles.FileNames.Length < 1 means that the user close or cancel the dialog
        If openFiles.FileNames.Length < 1 Then Exit Sub
        ' Each selected file is added separately, in dialog order.
        For Each file In openFiles.FileNames
          ManuallyAdd(file)
        Next
    End Select

  End Sub

  Private Sub Commands(sender As System.Object, e As System.EventArgs) Handles tsmiRun.Click, _
                                                                               tsmiLocation.Click, _
                                                                               tsmiPath.Click, _
                                                                               tsmiPro.Click, _
                                                                               tsmiReset.Click, _
                                                                               tsmiCopy.Click, _
                                                                               tsmiRename.Click, _
                                                                               tsmiMove.Click, _
                                                                               bRun.Click, _
                                                                               bCopy.Click, _
                                                                               bMove.Click, _
                                                                               bRename.Click, _
                                                                               bRB.Click, _
                                                                               bDel.Click, _
                                                                               bLoc.Click, _
                                                                               bRefresh.Click, _
                                                                               bPath.Click, _
                                                                               bPro.Click, _
                                                                               bReset.Click, _
                                                                               tsmiRefresh.Click, _
                                                                               bAdd.Click, _
                                                                               tsmiHide.Click, _
                                                                               bHide.Click, _
                                                                               bOpt.Click
    If Not startPath Like "*Debug" Then On Error Resume Next

    ' Here we have 2 different control types: ToolStripItem and Button
    Dim action As String = String.Empty

    '  so here handle each of them by its name
    ' to set the action to perform as needed
    If TypeOf sender Is ToolStripItem Then
      ' Any sender that is not a ToolStripItem is cast to Control. An unmatched name leaves action
      ' empty and RAToolbarClicked still receives "".
      Select Case DirectCast(sender, ToolStripItem).Name
        Case "tsmiLocation"
          action = "Location"
        Case "tsmiPath"
          action = "Path"
        Case "tsmiPro"
          action = "Pro"
        Case "tsmiRun"
          action = "Run"
        Case "tsmiCopy"
          action = "Copy"
        Case "tsmiMove"
          action = "Move"
        Case "tsmiRename"
          action = "Rename"
        Case "tsmiReset"
          action = "Reset"
        Case "tsmiRefresh"
          action = "Refresh"
        Case "tsmiHide"
          action = "Hide"
      End Select
    Else
      Select Case DirectCast(sender, Control).Name
        ' Recycle and delete have no direct menu entry here. Their menu versions go through
        ' submenus handled in cmsDel_ItemClicked.
        Case "bRB"
          action = "MRB"
        Case "bDel"
          action = "Del"
        Case "bRun"
          action = "Run"
        Case "bLoc"
          action = "Location"
        Case "bPro"
          action = "Pro"
        Case "bPath"
          action = "Path"
        Case "bCopy"
          action = "Copy"
        Case "bMove"
          action = "Move"
        Case "bRename"
          action = "Rename"
        Case "bReset"
          action = "Reset"
        Case "bRefresh"
          action = "Refresh"
        Case "bAdd"
          action = "Add"
        Case "bHide"
          action = "Hide"
        ' bOpt and bAdd exist only as buttons, so they have no ToolStripItem case.
        Case "bOpt"
          action = "Opt"
      End Select
    End If

    ' Perform the desired action
    RAToolbarClicked(action)

  End Sub

  Private Sub tlv_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles tlv.ColumnClick
    If Not startPath Like "*Debug" Then On Error Resume Next
    SortColumn(sender, e)
  End Sub

#End Region

#Region "Timer"

  Public Sub t_Tick(sender As System.Object, e As System.EventArgs) Handles t.Tick
    If Not startPath Like "*Debug" Then On Error Resume Next

    ' The designer sets the caption to "RA", so the timer reloads nothing until something sets
    ' Me.Text to "C".
    If Me.Text <> "C" Then Exit Sub

    ' Reload Controls
    RALoadToList()

    ' Restore all column headers for base reference to process the sort and the default sort order
    For Each lvch As ColumnHeader In tlv.Columns
      ' Restore the column header name with all trimmed
      lvch.Text = lvch.Text.Replace(" ▼", "").Replace(" ▲", "")
    Next

    '  Mark the sorted column with its sort direction
    If My.Settings.ra_sort_order = SortOrder.Ascending Then
      ' The old arrows were stripped just above, so appending here never stacks markers across
      ' ticks. ra_sort_col must be a valid column index, 0 to 7.
      tlv.Columns(My.Settings.ra_sort_col).Text &= " ▲"
    Else
      tlv.Columns(My.Settings.ra_sort_col).Text &= " ▼"
    End If

    ' Initial sort
    tlv.ListViewItemSorter = New ListViewItemComparer(My.Settings.ra_sort_col, My.Settings.ra_sort_order)

  End Sub

#End Region

#Region "Services"

  Private Sub Me_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
    If Not startPath Like "*Debug" Then On Error Resume Next
    ' First image who represents the folder icon
    il.Images.Add(My.Resources.folder16_2)
    ' Load settings
    RALoadSettings()
    ' Language
    LoadLangText()
    ' Change the flag to init checks trough
    raShown = True
    ' Configure timer
    t.Interval = My.Settings.ra_refresh * 1000
    ' Runs the first reload now instead of waiting one full interval. With ra_refresh = 30 the
    ' wait would be 30000 ms. ra_refresh must be at least 1, because Timer rejects an interval of
    ' zero or less.
    t_Tick(t, New EventArgs)
  End Sub

  Public Sub LoadLangText()
    If Not startPath Like "*Debug" Then On Error Resume Next
    ' common controls
    LoadControlsText(Me, tt)
    LoadMenusText(cms)
    LoadMenusText(cmsDel)
    LoadMenusText(cmsAdd)

    ' This replaces the designer's fixed "Double-click" with the localized text.
    tsmiRun.ShortcutKeyDisplayString = Nosa("dclick")

    ' Columns
    chName.Text = Nosa("name")
    chPath.Text = Nosa("path")
    chSize.Text = Nosa("size")
    chTimes.Text = Nosa("times")
    chType.Text = Nosa("type")
    chModified.Text = Nosa("modi_date")
    chCreated.Text = Nosa("crea_date")
    chAccessed.Text = Nosa("acc_date")

    '  Here add the arrow to re indicate
    ' which column are sorted and how are sorted
    If My.Settings.ra_sort_order = SortOrder.Ascending Then
      ' No stripping is needed here because the column texts were just reset from Nosa above.
      tlv.Columns(My.Settings.ra_sort_col).Text &= " ▲"
    Else
      tlv.Columns(My.Settings.ra_sort_col).Text &= " ▼"
    End If

    ' Change left position of filters according new language
    cbApps.Left = cbAll.Left + cbAll.Width + 9

    ' Each filter is placed 9 px right of the previous one, using AutoSize widths after the
    ' localized text is applied. For example, cbAll at Left 9 and Width 40 puts cbApps at 58. This
    ' must run after LoadControlsText.
    cbDirs.Left = cbApps.Left + cbApps.Width + 9
    cbDocs.Left = cbDirs.Left + cbDirs.Width + 9
    cbImages.Left = cbDocs.Left + cbDocs.Width + 9
    cbAudio.Left = cbImages.Left + cbImages.Width + 9
    cbVideos.Left = cbAudio.Left + cbAudio.Width + 9
    cbComs.Left = cbVideos.Left + cbVideos.Width + 9
    cbOthers.Left = cbComs.Left + cbComs.Width + 9
    tbFilter.Left = cbOthers.Left + cbOthers.Width + 9

    ' Set attributes to all controls via language also
    P_Frame.Me_Resize(P_Frame, New System.EventArgs)

  End Sub

#End Region

End Class

' Lets the user browse folders in a tree, list a folder's contents as source items, and collect
' checked items into a target list for batch actions. Selecting a tree node or double-clicking a
' folder calls BOLoadSource, and each source item carries a Dictionary in its Tag whose "path" key
' the handlers read. Checking a source item copies its icon into ilTarget and adds its path to
' tlvTarget; the batch handlers join those paths into one pipe-separated string for the BO*
' resource methods. Most handlers switch on On Error Resume Next only when startPath does not end
' in "Debug", so errors stop execution only in that folder.
Imports BRIROVO.Utility.TFile
Imports BRIROVO.Utility.General

Public Class BOW
    '关闭窗体
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by the user is cancelled, so the form closes only for other reasons, such as the
        ' owner or the application shutting down.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    'SplitContainer中分隔条移动后触发的事件
    Private Sub sc_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles sc.SplitterMoved
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Keeps both lists two pixels wider than the right container's client area, and tlvTarget
        ' the same width as tlvSource.
        tlvSource.Width = scRight.ClientSize.Width + 2
        tlvTarget.Width = tlvSource.Width
    End Sub
    '右边SplitContainer中分隔条移动后触发的事件
    Private Sub scRight_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles scRight.SplitterMoved
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Each list stretches from its own Top to one pixel past its panel's bottom edge.
        tlvSource.Height = scRight.Panel1.ClientSize.Height - tlvSource.Top + 1
        tlvTarget.Height = scRight.Panel2.ClientSize.Height - tlvTarget.Top + 1
    End Sub
    '双击运行资源--在源资源中
    Private Sub tlvSource_DoubleClick(sender As Object, e As EventArgs) Handles tlvSource.DoubleClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        If tlvSource.Items.Count > 0 AndAlso tlvSource.SelectedItems.Count > 0 Then
            Dim ll As ListViewItem = tlvSource.SelectedItems(0)
            Dim d As Dictionary(Of String, String) = ll.Tag
            ' A path that exists as a file is run; anything else is handed to BOLoadSource, which
            ' reloads the source list.
            If IO.File.Exists(d("path")) Then
                ExecFileFolder(d("path"))
            Else
                BOLoadSource(d("path"))
            End If
        End If
    End Sub
    'ListView中checkbox状态改变后触发的事件
    Private Sub tlvSource_ItemChecked(sender As Object, e As ItemCheckedEventArgs) Handles tlvSource.ItemChecked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' loadingSource is set while the source list is being filled, so bulk check changes then
        ' do not touch the target list.
        If loadingSource Then Exit Sub
        Dim l As ListViewItem
        Dim d As Dictionary(Of String, String) = e.Item.Tag
        ' l stays Nothing when the target list is empty. The False last argument turns off prefix
        ' search, so only a whole path matches.
        If tlvTarget.Items.Count > 0 Then l = tlvTarget.FindItemWithText(d("path"), False, 0, False)
        If e.Item.Checked Then
            ' The icon is appended to ilTarget, so the new target item takes the last image index.
            Me.ilTarget.Images.Add(Me.ilSource.Images(e.Item.ImageIndex))
            If l Is Nothing Then tlvTarget.Items.Add(d("path"), ilTarget.Images.Count - 1)
        Else
            If l IsNot Nothing Then tlvTarget.Items.Remove(l)
        End If
    End Sub
    'TreeView選中項目後觸發的事件
    Public Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        ' Node Name holds the full folder path. A folder that no longer exists is reported and its
        ' node removed.
        If Not IO.Directory.Exists(e.Node.Name) Then
            MsgBox(NoSa("no_removed") & vbNewLine & e.Node.Name, MsgBoxStyle.Information)
            tv.SelectedNode.Remove()
            GoTo SkipAdd
        End If
        ' Children are filled in only once: a node that already has child nodes just reloads the
        ' source list.
        If e.Node.Nodes.Count > 0 Then GoTo SkipAdd
        Dim ft As New IWshRuntimeLibrary.FileSystemObject
        Dim fd As IWshRuntimeLibrary.Folder = ft.GetFolder(e.Node.Name)
        Dim td As TreeNode
        ' Both counts are read only as probes. If either throws, for example on a folder that
        ' cannot be read, no children are added.
        Try : Dim i As Integer = fd.SubFolders.Count : Catch ex As Exception : GoTo SkipAdd : End Try
        Try : Dim i As Integer = fd.Files.Count : Catch ex As Exception : GoTo SkipAdd : End Try
        For Each f As IWshRuntimeLibrary.Folder In fd.SubFolders
            ' Paths shorter than four characters, such as a bare drive root, are not added as
            ' children.
            If f.Path.Length < 4 Then Continue For
            ' Image index 1 is the folder icon in the order Me_Load gives ilTV.
            td = New TreeNode(f.Name, 1, 1)
            td.Name = f.Path
            e.Node.Nodes.Add(td)
        Next
        e.Node.Expand()
' Every branch, including both early jumps, ends here, so the source list is always reloaded for
' the node's path.
SkipAdd:
        BOLoadSource(e.Node.Name)
    End Sub
    '列标头被点击后触发的事件--源和目标资源列表
    Private Sub tlv_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles tlvSource.ColumnClick, tlvTarget.ColumnClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        SortColumn(sender, e)
    End Sub
    '按鈕、菜單被點擊後觸發
    Private Sub Commands(sender As Object, e As EventArgs) Handles tsmiUp.Click, tsmiAll.Click, tsmiInvert.Click, tsmiFind.Click, tsmiPath.Click, tsmiRun.Click, tsmiPro.Click, tsmiAdd.Click, tsmiRemove.Click, tsmiCls.Click, tsmiRB.Click, tsmiDel.Click, tsmiCopy.Click, tsmiMove.Click, tsmiRename.Click, tsmiOutput.Click, tsmiChgPro.Click, bUp.Click, bAll.Click, bInvert.Click, bFind.Click, bPath.Click, bRun.Click, bPro.Click, bClear.Click, bRemove.Click, bAdd.Click, bRB.Click, bDel.Click, bCopy.Click, bMove.Click, bRename.Click, bOutput.Click, bChgPro.Click
        ' Maps each menu item and button to one shared verb, so "tsmiCls" and "bClear" both become
        ' "Clear". An unmatched name leaves sv empty and no case below runs.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim sv As String = String.Empty
        Dim v As Dictionary(Of String, String)
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiUp"
                    sv = "Up"
                Case "tsmiAll"
                    sv = "All"
                Case "tsmiInvert"
                    sv = "Invert"
                Case "tsmiFind"
                    sv = "Find"
                Case "tsmiPath"
                    sv = "Path"
                Case "tsmiRun"
                    sv = "Run"
                Case "tsmiPro"
                    sv = "Pro"
                Case "tsmiAdd"
                    sv = "Add"
                Case "tsmiRemove"
                    sv = "Remove"
                Case "tsmiCls"
                    sv = "Clear"
                Case "tsmiRB"
                    sv = "RB"
                Case "tsmiDel"
                    sv = "Del"
                Case "tsmiCopy"
                    sv = "Copy"
                Case "tsmiMove"
                    sv = "Move"
                Case "tsmiRename"
                    sv = "Rename"
                Case "tsmiOutput"
                    sv = "Output"
                Case "tsmiChgPro"
                    sv = "ChgPro"
            End Select
        Else
            Select Case CType(sender, Control).Name
                Case "bUp"
                    sv = "Up"
                Case "bAll"
                    sv = "All"
                Case "bInvert"
                    sv = "Invert"
                Case "bFind"
                    sv = "Find"
                Case "bPath"
                    sv = "Path"
                Case "bRun"
                    sv = "Run"
                Case "bPro"
                    sv = "Pro"
                Case "bClear"
                    sv = "Clear"
                Case "bRemove"
                    sv = "Remove"
                Case "bAdd"
                    sv = "Add"
                Case "bRB"
                    sv = "RB"
                Case "bDel"
                    sv = "Del"
                Case "bCopy"
                    sv = "Copy"
                Case "bMove"
                    sv = "Move"
                Case "bRename"
                    sv = "Rename"
                Case "bOutput"
                    sv = "Output"
                Case "bChgPro"
                    sv = "ChgPro"
            End Select
        End If
        ' Batch verbs act on the target list and need at least one item there.
        If InStrings(sv, "RB", "Del", "Copy", "Move", "Rename", "Output", "ChgPro") Then
            If tlvTarget.Items.Count < 1 Then MsgBox(NoSa("no_check"), MsgBoxStyle.Information) : Exit Sub
        End If
        ' Source verbs need a non-empty source list. All except Find also need a selection,
        ' because Find makes its own selection.
        If InStrings(sv, "Find", "Path", "Pro", "Run") Then
            If tlvSource.Items.Count < 1 Then MsgBox(NoSa("no_data"), MsgBoxStyle.Information) : Exit Sub
            If tlvSource.SelectedItems.Count < 1 Then
                If Not sv = "Find" Then MsgBox(NoSa("sel_item"), MsgBoxStyle.Information) : Exit Sub
            End If
        End If
        If InStrings(sv, "RB", "Del", "Copy", "Move", "Rename", "Output", "ChgPro") Then
#Disable Warning BC42016
            ' When licenseType is shorter than two characters, the target list is cut to ten items
            ' whatever the dialog answer. For example, with 14 items the loop removes indexes 13
            ' down to 9. Going backwards keeps the remaining indexes valid.
            If licenseType.Length < 2 Then
                If tlvTarget.Items.Count > 9 Then
                    If MsgBox(NoSa("we_limit"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        P_Upgrade.ShowDialog(Me)
                    End If
                    For i As Integer = tlvTarget.Items.Count - 1 To 9 Step -1
                        tlvTarget.Items.RemoveAt(i)
                    Next
                End If
            Else
                ' Converts the executable's size to kilobytes and compares it with the number in
                ' P_Frame.tsmiVFS.Text. For example, 2048 and "2050" differ by 2, so VGetFileSize
                ' is not called.
                If Math.Abs(CInt(New System.IO.FileInfo(Application.ExecutablePath).Length / 1024) - CType(P_Frame.tsmiVFS.Text, Integer)) > 3 Then VGetFileSize()
            End If
        End If
        Dim t As String = String.Empty
        If InStrings(sv, "RB", "Del", "Copy", "Move", "Rename", "Output", "ChgPro") Then
            For Each l As ListViewItem In tlvTarget.Items
                t = t & l.Text & "|"
            Next
            ' Drops the trailing pipe, so target items "C:\a" and "D:\b" give "C:\a|D:\b". The
            ' earlier count check ensures the pipe exists.
            t = t.Substring(0, t.Length - 1)
        End If
#Enable Warning BC42016
        Select Case sv
            Case Is = "Up" '向上一级
                ' lCurrentPath.Tag holds the folder currently listed. A FullName of three
                ' characters or fewer, such as "C:\", is a root, and no parent is loaded.
                Dim di As New IO.DirectoryInfo(lCurrentPath.Tag.ToString)
                If di.FullName.Length > 3 Then BOLoadSource(di.Parent.FullName)
            Case Is = "Find" '查找
                Dim s As String = InputBox(NoSa("find_input_res1")).Trim.ToLower
                If s.Length > 0 Then
                    For Each l As ListViewItem In tlvSource.SelectedItems
                        l.Selected = False
                    Next
                    For Each l As ListViewItem In tlvSource.Items
                        ' Matching is case-insensitive because both sides are lowered, and
                        ' wildcard characters typed into the search act as Like patterns. Checking
                        ' a match also fires ItemChecked, which adds it to the target list.
                        If l.Text.ToLower Like "*" & s & "*" Then l.Selected = True : l.Checked = True
                    Next
                    ' Scrolls so the first match is at the top of the list.
                    If tlvSource.SelectedItems.Count > 0 Then tlvSource.TopItem = tlvSource.SelectedItems(0)
                    tlvSource.Select()
                End If
            Case Is = "All" '全选
                For Each l As ListViewItem In tlvSource.Items
                    l.Checked = True
                Next
            Case Is = "Invert" '反选
                For Each l As ListViewItem In tlvSource.Items
                    l.Checked = Not l.Checked
                Next
            Case Is = "Run" '运行
                For Each l As ListViewItem In tlvSource.SelectedItems
                    v = l.Tag
                    If IO.File.Exists(v("path")) OrElse IO.Directory.Exists(v("path")) Then
                        ExecFileFolder(v("path"))
                    End If
                Next
            Case Is = "Path" '复制全路径
                Dim s As String = String.Empty
                Clipboard.Clear()
                For Each l As ListViewItem In tlvSource.SelectedItems
                    v = l.Tag
                    ' Every path, the last included, is followed by a new line.
                    s = s & v("path") & vbNewLine
                Next
                Clipboard.SetText(s)
                MsgBox(NoSa("copied_path"), MsgBoxStyle.Information)
            Case Is = "Pro"
                For Each l As ListViewItem In tlvSource.SelectedItems
                    v = l.Tag
                    If IO.File.Exists(v("path")) OrElse IO.Directory.Exists(v("path")) Then
                        ShowProperty(Me.Handle, v("path"))
                    End If
                Next
            Case Is = "Clear" '清空目标
                tlvTarget.Items.Clear()
                ' Resets ilTarget to the single folder image, so index 0 stays the directory icon
                ' that Add relies on.
                ilTarget.Images.Clear()
                ilTarget.Images.Add(My.Resources.folder16_2)
            Case Is = "Remove" '删除项目
                tlvTarget.BeginUpdate()
                For Each l As ListViewItem In tlvTarget.SelectedItems
                    tlvTarget.Items.Remove(l)
                Next
                tlvTarget.EndUpdate()
            Case Is = "Add" '手动添加资源
                Dim s As String = InputBox(NoSa("manual_add")).Trim
                Dim ll As ListViewItem
                If s.Length < 1 Then Exit Sub
                If Not (IO.File.Exists(s) OrElse IO.Directory.Exists(s)) Then MsgBox(NoSa("res_no_exist1"), MsgBoxStyle.Information) : Exit Sub
                ' A root like "C:\" passes the existence check but is rejected here for being
                ' shorter than four characters.
                If s.Length < 4 Then MsgBox(NoSa("add_drive"), MsgBoxStyle.Information) : Exit Sub
                ' Strips a trailing backslash, so "D:\Work\" becomes "D:\Work" and can match an
                ' existing item's text exactly.
                If s.Substring(s.Length - 1) = "\" Then s = s.Substring(0, s.Length - 1)
                If tlvTarget.Items.Count > 0 Then ll = tlvTarget.FindItemWithText(s, False, 0, False)
                If ll Is Nothing Then
                    If IO.Directory.Exists(s) Then
                        ' Folders use image 0. Files get their own small icon appended to
                        ' ilTarget, and nothing is added if no icon is returned.
                        tlvTarget.TopItem = tlvTarget.Items.Add(s, 0)
                    Else
                        Dim icon As System.Drawing.Icon = GetFileIcon(s, IconSize.Small, False)
                        If icon Is Nothing Then Exit Sub
                        ilTarget.Images.Add(icon)
                        tlvTarget.TopItem = tlvTarget.Items.Add(s, ilTarget.Images.Count - 1)
                    End If
                    ' TopItem was set to the new item, so it is selected and the list gets focus.
                    tlvTarget.TopItem.Selected = True
                    tlvTarget.Select()
                End If
            Case Is = "RB"
                BODeleteResources(t, False)
            Case Is = "Del"
                BODeleteResources(t, True)
            Case Is = "Copy"
                BOCopyResources(t)
            Case Is = "Move"
                BOMoveResources(t)
            Case Is = "Rename"
                BORenameResources(t)
            Case Is = "Output"
                BO_Outputter.ShowDialog()
            Case Is = "ChgPro"
                BO_Pro.ShowDialog()
        End Select
    End Sub
    '窗体载入
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The order of these images fixes the indexes the tree nodes use, for example 1 for
        ' folders.
        With ilTV
            .Images.Clear()
            .Images.Add(My.Resources.drive16)
            .Images.Add(My.Resources.folder16)
            .Images.Add(My.Resources.file16)
            .Images.Add(My.Resources.rom16)
            .Images.Add(My.Resources.network16)
            .Images.Add(My.Resources.sys_drive16)
            .Images.Add(My.Resources.desktop16)
            .Images.Add(My.Resources.documents16)
            .Images.Add(My.Resources.downloads16)
            .Images.Add(My.Resources.music16)
            .Images.Add(My.Resources.pictures16)
            .Images.Add(My.Resources.videos16)
        End With
        ' Index 0 of ilTarget is the folder image that the Add and Clear commands expect.
        ilTarget.Images.Add(My.Resources.folder16_2)
    End Sub
    '加载当前窗体的语言文本
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Each button's AccessibleName is used as the key for its tooltip text; buttons with no
        ' name or an empty name get no tooltip.
        For Each c As Control In scRight.Panel1.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then
                    If c.AccessibleName.Length > 0 Then
                        tt.SetToolTip(c, NoSa(c.AccessibleName))
                    End If
                End If
            End If
        Next
        For Each c As Control In scRight.Panel2.Controls
            If TypeOf c Is Button Then
                If c.AccessibleName IsNot Nothing Then
                    If c.AccessibleName.Length > 0 Then
                        tt.SetToolTip(c, NoSa(c.AccessibleName))
                    End If
                End If
            End If
        Next
        LoadMenusText(cmsSource)
        LoadMenusText(cmsTarget)
        tsmiRun.ShortcutKeyDisplayString = NoSa("dclick")
        ' Relabels each column header but keeps its ▼ or ▲ mark, so the sort direction stays
        ' visible after a language change.
        chSName.Text = IIf(chSName.Text.Contains("▼"), NoSa("name") & " ▼", IIf(chSName.Text.Contains("▲"), NoSa("name") & " ▲", NoSa("name"))).ToString
        chSSize.Text = IIf(chSSize.Text.Contains("▼"), NoSa("size") & " ▼", IIf(chSSize.Text.Contains("▲"), NoSa("size") & " ▲", NoSa("size"))).ToString
        chSType.Text = IIf(chSType.Text.Contains("▼"), NoSa("type") & " ▼", IIf(chSType.Text.Contains("▲"), NoSa("type") & " ▲", NoSa("type"))).ToString
        chSModified.Text = IIf(chSModified.Text.Contains("▼"), NoSa("modi_date") & " ▼", IIf(chSModified.Text.Contains("▲"), NoSa("modi_date") & " ▲", NoSa("modi_date"))).ToString
        chSCreated.Text = IIf(chSCreated.Text.Contains("▼"), NoSa("crea_date") & " ▼", IIf(chSCreated.Text.Contains("▲"), NoSa("crea_date") & " ▲", NoSa("crea_date"))).ToString
        chSAccessed.Text = IIf(chSAccessed.Text.Contains("▼"), NoSa("acc_date") & " ▼", IIf(chSAccessed.Text.Contains("▲"), NoSa("acc_date") & " ▲", NoSa("acc_date"))).ToString
        chTFullPath.Text = IIf(chTFullPath.Text.Contains("▼"), NoSa("target_tip") & " ▼", IIf(chTFullPath.Text.Contains("▲"), NoSa("target_tip") & " ▲", NoSa("target_tip"))).ToString
        If lCurrentPath.Tag IsNot Nothing Then lCurrentPath.Text = NoSa("curr_path") & lCurrentPath.Tag.ToString
        ' Relabelling changes text widths, so the frame's resize handler is called to lay it out
        ' again.
        Call P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub
    '窗体显示后
    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Labels are applied after the form is first shown.
        LoadLangText() '加载窗体的语言文本
    End Sub
End Class

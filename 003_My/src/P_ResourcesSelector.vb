' A dialog where the user picks files and folders from a tree of special folders and drives and
' builds a list of them, which is then written back into a list box on another form chosen by the
' form's Tag ("D2F", "SR", "OPTAMSPECIAL" or "OPTAMEXCLUDE"). Tag must be set before the form is
' shown, because Me_Shown uses it to bind _lb to the target list, copy that list into lbSelected
' and restore the last location. Checking tree nodes and manual additions both go through
' AddRemoveRes, which refuses entries that overlap something already selected. bOK checks the list
' against the other lists on OPTW and copies it back. On close, the location of the selected node
' is saved for the next opening.
Imports System.IO
Imports System.IO.Directory
Imports System.IO.Path
Imports System.Windows.Forms.TreeNode
Imports BRIROVO.Utility

Public Class P_ResourcesSelector
    ''' <summary>
    ''' Target list box for the current Tag. It is set in Me_Shown and stays Nothing until then. bOK
    ''' replaces its contents with lbSelected.
    ''' </summary>
    Dim _lb As ListBox
    Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) Handles lAdd.MouseEnter, lCls.MouseEnter, lRemove.MouseEnter, lOK.MouseEnter, lCancel.MouseEnter
        ' Errors are ignored unless startPath ends in "Debug", so they only surface during
        ' debugging; the same guard opens most handlers here.
        If Not startPath Like "*Debug" Then On Error Resume Next
        DirectCast(sender, Control).BackColor = theme("banner")
    End Sub

    Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) Handles lAdd.MouseLeave, lCls.MouseLeave, lRemove.MouseLeave, lOK.MouseLeave, lCancel.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Nothing is Color.Empty, which lets the label take its parent's colour again.
        DirectCast(sender, Control).BackColor = Nothing
    End Sub

    Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' An empty list is refused for D2F and OPTAMSPECIAL. For OPTAMEXCLUDE and SR it is
        ' accepted and clears the target list. Any other Tag simply stays open.
        If lbSelected.Items.Count < 1 Then
            Select Case Tag.ToString()
                Case "D2F"
                    MsgBox(Nosa("sel_ff"), vbInformation)
                Case "OPTAMSPECIAL"
                    MsgBox(Nosa("sel_res"), vbInformation)
                Case "OPTAMEXCLUDE", "SR"
                    _lb.Items.Clear()
                    Close()
            End Select
            Exit Sub
        ElseIf lbSelected.Items.Count = 1 AndAlso FileIO.FileSystem.FileExists(lbSelected.Items(0).ToString) AndAlso Tag.ToString() = "D2F" Then
            MsgBox(Nosa("sel_ff"), vbInformation)
            Exit Sub
        ElseIf Tag.ToString() = "OPTAMSPECIAL" Then
            Dim i As Integer
            ' A resource to monitor may not also appear, exactly and ignoring case, in the
            ' exclusion list; the first match stops the check.
            If OPTW.lbAMExcludeRes.Items.Count > 0 Then
                For Each item In lbSelected.Items
                    i = OPTW.lbAMExcludeRes.FindStringExact(item.ToString)
                    If i <> -1 Then
                        MsgBox(Nosa("remove_exclude") & vbNewLine & OPTW.lbAMExcludeRes.Items(i).ToString, vbInformation)
                        Exit Sub
                    End If
                Next
            End If
            ' Second pass: refuses a selection that lies beneath any excluded folder and names the
            ' first clashing entry.
            If OPTW.lbAMExcludeRes.Items.Count > 0 Then
                For Each item In OPTW.lbAMExcludeRes.Items
                    ' The separator is appended unless already present, so the case-insensitive prefix
                    ' search finds only entries under the excluded folder: "C:\Data" becomes
                    ' "C:\Data\", which matches "C:\Data\Logs" but not "C:\Database".
                    i = lbSelected.FindString(IIf(item.ToString.Substring(item.ToString.Length - 1) <> DirectorySeparatorChar, item.ToString & DirectorySeparatorChar, item.ToString).ToString)
                    If i <> -1 Then
                        MsgBox(Nosa("monitor_sub") & vbNewLine & lbSelected.Items(i).ToString, vbInformation)
                        Exit Sub
                    End If
                Next
            End If
        ElseIf Tag.ToString() = "OPTAMEXCLUDE" Then
            ' Refuses the exclusion when every top-level tree entry (last location, special
            ' folders, drives) appears exactly in the selection. Drive entries match because
            ' AddRemoveRes stores node names such as "c:\" as they are.
            Dim allExcluded As Boolean = True
            For Each node As TreeNode In tv.Nodes
                If lbSelected.FindStringExact(node.Name) = -1 Then
                    allExcluded = False
                    Exit For
                End If
            Next
            If allExcluded Then
                MsgBox(Nosa("exclude_all"), vbInformation)
                Exit Sub
            End If
            ' Only in the "only these resources" mode: an exclusion may not equal a monitored
            ' resource.
            If OPTW.rbAMOnlyRes.Checked Then
                Dim i As Integer
                For Each item In lbSelected.Items
                    i = OPTW.lbAMNeedRes.FindStringExact(item.ToString())
                    If i <> -1 Then
                        MsgBox(Nosa("remove_monitor") & vbNewLine & OPTW.lbAMNeedRes.Items(i).ToString, vbInformation)
                        Exit Sub
                    End If
                Next
            End If
            ' It also may not be a parent of a monitored resource. For example, excluding
            ' "C:\Data" is refused while "C:\Data\Logs" is monitored, because of the same
            ' trailing-separator prefix search as above.
            If OPTW.rbAMOnlyRes.Checked Then
                Dim i As Integer
                For Each item In lbSelected.Items
                    i = OPTW.lbAMNeedRes.FindString(IIf(item.ToString.Substring(item.ToString.Length - 1) <> DirectorySeparatorChar, item.ToString & DirectorySeparatorChar, item.ToString).ToString)
                    If i <> -1 Then
                        MsgBox(Nosa("exclude_parent") & vbNewLine & OPTW.lbAMNeedRes.Items(i).ToString, vbInformation)
                        Exit Sub
                    End If
                Next
            End If
        End If

        ' Accepting switches the calling form to the option that uses this list.
        Select Case Tag.ToString
            Case "D2F"
                D2FW.rbFF.Checked = True
            Case "OPTAMSPECIAL"
                OPTW.rbAMOnlyRes.Checked = True
        End Select

        ' The target is replaced entirely, keeping lbSelected's order.
        _lb.Items.Clear()
        For Each item In lbSelected.Items
            _lb.Items.Add(item)
        Next

        Close()
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()

        ' Stretches the list down to 9 pixels above the button row.
        lbSelected.Height = lRemove.Top - 9 - lbSelected.Top

        ' The order of this list matters: the image indices used below are 0 drive, 1 optical, 2
        ' network, 3 folder, 4 file, 5 system drive, 6 to 11 the special folders and 12 last
        ' location.
        ilTV.Images.Clear()
        ilTV.Images.Add(My.Resources.drive16)
        ilTV.Images.Add(My.Resources.rom16)
        ilTV.Images.Add(My.Resources.network16)
        ilTV.Images.Add(My.Resources.folder16)
        ilTV.Images.Add(My.Resources.file16)
        ilTV.Images.Add(My.Resources.sys_drive16)
        ilTV.Images.Add(My.Resources.desktop16)
        ilTV.Images.Add(My.Resources.documents16)
        ilTV.Images.Add(My.Resources.downloads16)
        ilTV.Images.Add(My.Resources.music16)
        ilTV.Images.Add(My.Resources.pictures16)
        ilTV.Images.Add(My.Resources.videos16)
        ilTV.Images.Add(My.Resources.last_loc16)

        Dim d2fLastLoc As String = String.Empty
        tv.Nodes.Clear()
        lbSelected.Items.Clear()

        ' Tag picks both the target list and the setting that holds its last location.
        Select Case Tag.ToString()
            Case "D2F"
                _lb = D2FW.lbFF
                d2fLastLoc = My.Settings.d2f_last_loc
            Case "SR"
                _lb = SRW.lbSource
                d2fLastLoc = My.Settings.sr_last_loc
            Case "OPTAMSPECIAL"
                _lb = OPTW.lbAMNeedRes
                d2fLastLoc = My.Settings.opt_am_moni_last_loc
            Case "OPTAMEXCLUDE"
                _lb = OPTW.lbAMExcludeRes
                d2fLastLoc = My.Settings.opt_am_excluded_last_loc
        End Select

        ' Starts from the target's current contents, so the dialog edits the existing list rather
        ' than starting empty.
        For Each item In _lb.Items
            lbSelected.Items.Add(item)
        Next

        'Last Location
        If d2fLastLoc.Length > 0 Then
            ' The last location is offered only if that folder still exists. Selecting it raises
            ' AfterSelect, which loads its children.
            If FileIO.FileSystem.DirectoryExists(d2fLastLoc) Then
                Dim tn As New TreeNode(Nosa("last_position") & " (" & d2fLastLoc & ")", 12, 12) With {.Name = d2fLastLoc}
                tv.Nodes.Add(tn)
                tv.SelectedNode = tn
            End If
        End If

        'DESKTOP/ DOCUMENTS/ DOWNLOADS/ MUSIC/ PICTURES/ VIDEOS
        Dim node As New TreeNode(Nosa("desktop"), 6, 6) With {.Name = (Environment.GetFolderPath(Environment.SpecialFolder.Desktop))}
        ' Every node keeps its full path in Name, and the rest of the form reads paths only from
        ' Name; Text is just the display label.
        tv.Nodes.Add(node)

        node = New TreeNode(Nosa("documents"), 7, 7) With {.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)}
        tv.Nodes.Add(node)

        node = New TreeNode(Nosa("downloads"), 8, 8) With {.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.Downloads)}
        tv.Nodes.Add(node)

        node = New TreeNode(Nosa("music"), 9, 9) With {.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)}
        tv.Nodes.Add(node)

        node = New TreeNode(Nosa("pictures"), 10, 10) With {.Name = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)}
        tv.Nodes.Add(node)

        node = New TreeNode(Nosa("videos"), 11, 11) With {.Name = TFile.GetSpecialFolder(TFile.SpecialFolder.Videos)}
        tv.Nodes.Add(node)

        'ROOTS
        Dim drives() As DriveInfo = DriveInfo.GetDrives
        Dim rootName As String = String.Empty
        ' Drives that are not ready are skipped, and optical drives are left out for both OPTAM
        ' tags.
        For Each drive In drives
            If Not drive.IsReady Then
                Continue For
            Else
                If drive.DriveType = DriveType.CDRom AndAlso Tag.ToString() Like "OPTAM*" Then
                    Continue For
                End If
                ' Builds the label from the volume label and drive name, e.g. "Data" and "D:\"
                ' give "Data (D:)".
                rootName = drive.VolumeLabel & " (" & drive.Name.Replace(":\", ":") & ")"
                If drive.DriveType = DriveType.CDRom Then
                    node = New TreeNode(rootName, 1, 1)
                ElseIf drive.DriveType = DriveType.Network Then
                    ' Network drives show their share name, taken from the Windows Script Host
                    ' FileSystemObject, instead of the volume label.
                    rootName = New IWshRuntimeLibrary.FileSystemObject().GetDrive(drive.Name).ShareName & " (" & drive.Name.Replace(":\", ":") & ")"
                    node = New TreeNode(rootName, 2, 2)
                ElseIf drive.Name.ToLower.Contains(Environment.GetEnvironmentVariable("SystemDrive").ToLower) Then
                    node = New TreeNode(rootName, 5, 5)
                Else
                    node = New TreeNode(rootName, 0, 0)
                End If
                ' Roots are stored lowercase as three-character paths such as "c:\"; AddRemoveRes
                ' treats a length of 3 as a root.
                node.Name = drive.Name.ToLower
                tv.Nodes.Add(node)
            End If
        Next drive

        SetTheme()
    End Sub

    'add/ remove from selectedList
    Private Sub AddRemoveRes(action As String, ByRef tn As TreeNode, fullPath As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Action "M" takes the path from fullPath with a detached dummy node, so it always adds.
        ' Otherwise the node's Name is the path and its checked state decides between add and
        ' remove.
        Dim i As Integer
        Dim res As String = String.Empty
        If action = "M" Then
            res = fullPath
        Else
            res = tn.Name
        End If

        ' A bare drive such as "C:" becomes "C:\", so roots always have length 3.
        If res.Length < 3 AndAlso res.Substring(res.Length - 1) = ":" Then
            res &= "\"
        End If

        If tn.Checked OrElse action = "M" Then
            ' With subfolders enabled, D2F will not take a whole drive root. Unchecking the node
            ' raises AfterCheck again, and that pass goes to removal, which finds nothing to
            ' remove.
            If res.Length < 4 AndAlso Tag.ToString() = "D2F" Then
                If My.Settings.subfolders = True Then
                    tn.Checked = False
                    MsgBox(Nosa("not_root"), vbInformation)
                    Exit Sub
                End If
            End If
            ' Folder in subfolder mode (every Tag except D2F without subfolders): first drops
            ' selected items inside it, then refuses it if it lies inside a selected item. For
            ' "C:\Data" the pattern is "c:\data\*", which drops "C:\Data\Logs". For root "c:\" it
            ' is "c:\*".
            If FileIO.FileSystem.DirectoryExists(res) Then
                If (My.Settings.subfolders = True AndAlso Tag.ToString() = "D2F") OrElse Tag.ToString() <> "D2F" Then
                    For i = lbSelected.Items.Count - 1 To 0 Step -1
                        If lbSelected.Items(i).ToString.ToLower Like res.ToLower & IIf(res.Length = 3, "*", DirectorySeparatorChar & "*").ToString Then
                            lbSelected.Items.RemoveAt(i)
                        End If
                    Next

                    For i = lbSelected.Items.Count - 1 To 0 Step -1
                        If res.ToLower Like lbSelected.Items(i).ToString.ToLower & IIf(lbSelected.Items(i).ToString.Length = 3, "*", DirectorySeparatorChar & "*").ToString Then
                            tn.Checked = False
                            MsgBox(Nosa(IIf(Tag.ToString() = "D2F", "sel_again", "sel_again_res").ToString), vbInformation)
                            Exit Sub
                        End If
                    Next
                Else
                    ' D2F without subfolders: a folder only covers its own direct files, so
                    ' selected files whose folder equals it are dropped.
                    For i = lbSelected.Items.Count - 1 To 0 Step -1
                        If FileIO.FileSystem.FileExists(lbSelected.Items(i).ToString.ToLower) Then
                            If New FileInfo(lbSelected.Items(i).ToString).DirectoryName.ToLower = res.ToLower Then
                                lbSelected.Items.RemoveAt(i)
                            End If
                        End If
                    Next
                End If
            End If

            ' A file is refused when it lies under a selected folder (subfolder mode), or when its
            ' own folder is selected exactly (flat mode).
            If FileIO.FileSystem.FileExists(res) Then
                If (My.Settings.subfolders = True AndAlso Tag.ToString() = "D2F") OrElse Tag.ToString() <> "D2F" Then
                    For i = lbSelected.Items.Count - 1 To 0 Step -1
                        If res.ToLower Like lbSelected.Items(i).ToString.ToLower & IIf(lbSelected.Items(i).ToString.Length = 3, "*", DirectorySeparatorChar & "*").ToString Then
                            tn.Checked = False
                            MsgBox(Nosa(IIf(Tag.ToString() = "D2F", "sel_again", "sel_again_res").ToString), vbInformation)
                            Exit Sub
                        End If
                    Next
                Else
                    If lbSelected.FindStringExact(GetDirectoryName(res)) <> -1 Then
                        tn.Checked = False
                        MsgBox(Nosa("file_again"), vbInformation)
                        Exit Sub
                    End If
                End If
            End If

            ' Duplicates are ignored; FindStringExact ignores case.
            If lbSelected.FindStringExact(res) = -1 Then
                lbSelected.Items.Add(res)
            End If
        Else
            ' Unchecking removes the first entry that equals the path, ignoring case.
            For i = lbSelected.Items.Count - 1 To 0 Step -1
                If lbSelected.Items(i).ToString.ToLower = res.ToLower Then
                    lbSelected.Items.RemoveAt(i)
                    Exit For
                End If
            Next
        End If

        ' Keeps an item selected whenever the list is not empty.
        If lbSelected.Items.Count > 0 AndAlso lbSelected.SelectedIndex < 0 Then
            lbSelected.SelectedIndex = 0
        End If
    End Sub

    Private Sub tv_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles tv.AfterCheck
        If Not startPath Like "*Debug" Then On Error Resume Next

        AddRemoveRes("", e.Node, "")
    End Sub

    Private Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        ' Files are leaves, so there is nothing to load.
        If FileIO.FileSystem.FileExists(e.Node.Name) Then Exit Sub

        ' A path that has vanished since the tree was built is removed from the tree.
        If Not FileIO.FileSystem.DirectoryExists(e.Node.Name) Then
            MsgBox(Nosa("no_removed") & vbNewLine & e.Node.Name, vbInformation)
            tv.SelectedNode.Remove()
            Exit Sub
        End If

        ' Children are loaded once, lazily; a node that already has children is not reread, so
        ' later changes on disk do not show.
        If e.Node.Nodes.Count <= 0 Then
            Dim fd As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(e.Node.Name)
            ' Reading the counts probes access to the folder; if either read fails, the node gets
            ' no children.
            Try
                Dim folders As Integer = fd.SubFolders.Count
            Catch ex As Exception
                Exit Sub
            End Try
            Try
                Dim files As Integer = fd.Files.Count
            Catch ex As Exception
                Exit Sub
            End Try

            For Each fol As IWshRuntimeLibrary.Folder In fd.SubFolders
                If fol.Path.Length >= 4 Then
                    Dim node As New TreeNode(fol.Name, 3, 3) With {.Name = fol.Path}
                    e.Node.Nodes.Add(node)
                End If
            Next
            ' Files are added after subfolders, so folders list first under each node.
            For Each fil As IWshRuntimeLibrary.File In fd.Files
                Dim node As New TreeNode(fil.Name, 4, 4) With {.Name = fil.Path}
                e.Node.Nodes.Add(node)
            Next
            e.Node.Expand()
        End If
    End Sub

    Private Sub tv_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tv.NodeMouseDoubleClick
        If Not startPath Like "*Debug" Then On Error Resume Next

        If FileIO.FileSystem.FileExists(e.Node.Name) Then
            ' Opens the file with TFile.ExecFileFolder, using the path of the selected node.
            TFile.ExecFileFolder(tv.SelectedNode.Name)
        End If
    End Sub

    'label buttons
    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles lAdd.Click, lRemove.Click, lCls.Click, lCancel.Click, lOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Select Case DirectCast(sender, Control).Name
            Case "lAdd"
                ' Trimmed input; an empty answer, which includes Cancel, does nothing.
                Dim m As String = InputBox(Nosa("manual_add")).Trim
                If m.Length < 1 Then
                    Exit Sub
                End If
                If Not FileIO.FileSystem.FileExists(m) AndAlso Not FileIO.FileSystem.DirectoryExists(m) Then
                    MsgBox(Nosa("res_no_exist1"), vbInformation)
                    Exit Sub
                End If
                ' A trailing backslash is dropped so "C:\Data\" matches the tree's "C:\Data".
                ' "C:\" becomes "C:", which AddRemoveRes turns back into "C:\".
                If m.Substring(m.Length - 1) = "\" Then
                    m = m.Substring(0, m.Length - 1)
                End If
                'M: resources added manually from lAdd button
                AddRemoveRes("M", New TreeNode, m)
            Case "lRemove"
                ' Removes from the end so the remaining indices stay valid.
                For i As Integer = lbSelected.Items.Count - 1 To 0 Step -1
                    If lbSelected.GetSelected(i) Then lbSelected.Items.RemoveAt(i)
                Next
                If lbSelected.Items.Count > 0 Then
                    lbSelected.SelectedIndex = 0
                End If
            Case "lCls"
                lbSelected.Items.Clear()
            Case "lOK"
                ' The label delegates to bOK, so both share one validation path.
                bOK.PerformClick()
            Case "lCancel"
                Close()
        End Select
    End Sub

    Private Sub lbSelected_KeyUp(sender As Object, e As KeyEventArgs) Handles lbSelected.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next

        If e.KeyCode = Keys.Delete Then
            ' Delete reuses the same removal as the lRemove label.
            Buttons_Click(lRemove, New EventArgs)
        End If
    End Sub

    '*** TOOLTIP/ LANGUAGE/ THEME ***
    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        Text = Nosa("res_selector")
        LoadControlsText(Me, tt)

        'change buttons height
        Dim i As Integer
        ' Each label is measured with AutoSize on to get its width for the translated text, then
        ' fixed at that width and a height of 27.
        lCancel.AutoSize = True
        i = lCancel.Width
        lCancel.AutoSize = False
        lCancel.Size = New Size(i, 27)

        lOK.AutoSize = True
        i = lOK.Width
        lOK.AutoSize = False
        lOK.Size = New Size(i, 27)

        lCls.AutoSize = True
        i = lCls.Width
        lCls.AutoSize = False
        lCls.Size = New Size(i, 27)

        lRemove.AutoSize = True
        i = lRemove.Width
        lRemove.AutoSize = False
        lRemove.Size = New Size(i, 27)

        lAdd.AutoSize = True
        i = lAdd.Width
        lAdd.AutoSize = False
        lAdd.Size = New Size(i, 27)

        'realign
        lCancel.Left = ClientSize.Width - 9 - lCancel.Width
        ' Right to left the order is Cancel, OK, Cls, Remove, Add: lCancel sits 9 pixels from the
        ' right edge and each label sits 9 pixels left of its neighbour, so longer translations
        ' push the row left without overlap.
        lOK.Left = lCancel.Left - 9 - lOK.Width
        lCls.Left = lOK.Left - 9 - lCls.Width
        lRemove.Left = lCls.Left - 9 - lRemove.Width
        lAdd.Left = lRemove.Left - 9 - lAdd.Width
    End Sub


    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next

        BackColor = theme("main")
        lSource.BackColor = theme("title")
        lSelected.BackColor = theme("title")
    End Sub

    Private Sub Me_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Runs on every close, including Cancel. A selected file saves its parent folder and a
        ' folder saves itself; Me_Shown reads the value back next time.
        If FileIO.FileSystem.FileExists(tv.SelectedNode.Name) Then
            Select Case Tag.ToString()
                Case "D2F"
                    My.Settings.d2f_last_loc = tv.SelectedNode.Parent.Name
                Case "SR"
                    My.Settings.sr_last_loc = tv.SelectedNode.Parent.Name
                Case "OPTAMSPECIAL"
                    My.Settings.opt_am_moni_last_loc = tv.SelectedNode.Parent.Name
                Case "OPTAMEXCLUDE"
                    My.Settings.opt_am_excluded_last_loc = tv.SelectedNode.Parent.Name
            End Select
        ElseIf FileIO.FileSystem.DirectoryExists(tv.SelectedNode.Name) Then
            Select Case Tag.ToString()
                Case "D2F"
                    My.Settings.d2f_last_loc = tv.SelectedNode.Name
                Case "SR"
                    My.Settings.sr_last_loc = tv.SelectedNode.Name
                Case "OPTAMSPECIAL"
                    My.Settings.opt_am_moni_last_loc = tv.SelectedNode.Name
                Case "OPTAMEXCLUDE"
                    My.Settings.opt_am_excluded_last_loc = tv.SelectedNode.Name
            End Select
        End If
        ' Persists the settings so the location survives a restart.
        My.Settings.Save()
    End Sub

End Class

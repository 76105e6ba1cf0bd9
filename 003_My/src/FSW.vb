' Shows a lazily filled tree of drives, folders and files with their sizes, lets the user check
' entries into a selection list, and dispatches rename, path copy, run, properties, recycle,
' delete, copy, move and reload commands from menus and buttons. Each node carries its full path
' in Name and its byte size in Tag. Selecting a folder node fills its children once. Checking or
' unchecking a node adds or removes a line in lbRight and keeps running totals in lbRight.Tag.
' Item 0 of lbRight is a prompt line, so each scan of the list stops at index 1, and file
' operations need at least two items. Unless startPath ends in "Debug", most handlers suppress
' runtime errors with On Error Resume Next.
Imports BRIROVO.Utility

#Region " FSW - File/Folder Settings Window "
''' <summary>
''' Declare File/Folder Settings Form;
''' </summary>
''' <remarks></remarks>
Public Class FSW

#Region " Private FSW Events "

    ''' <summary>
    ''' Only a close started by the user is cancelled, so the user can't close the form, while
    ''' closes for other reasons such as application exit still proceed.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub tv_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tv.NodeMouseClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Right-clicking moves the selection to the clicked node, so commands that read
        ' SelectedNode act on the node under the cursor.
        If e.Button = MouseButtons.Right Then Me.tv.SelectedNode = e.Node
    End Sub

    Private Sub tv_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles tv.NodeMouseDoubleClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Node.Name holds the full path, so a double-click passes that path straight to
        ' TFile.ExecFileFolder.
        TFile.ExecFileFolder(e.Node.Name)
    End Sub

    Private Sub sc_SplitterMoved(sender As Object, e As SplitterEventArgs) Handles sc.SplitterMoved
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Lays out bRB, bDel, bCopy and bMove from left to right, starting at the splitter's right
        ' edge with 9-pixel gaps; for example, SplitterDistance 300 and SplitterWidth 4 put bRB at
        ' 304, and an 80-wide bRB then puts bDel at 393.
        bRB.Left = sc.SplitterDistance + sc.SplitterWidth
        bDel.Left = bRB.Left + bRB.Width + 9
        bCopy.Left = bDel.Left + bDel.Width + 9
        bMove.Left = bCopy.Left + bCopy.Width + 9
    End Sub

    Private Sub Commands(sender As Object, e As EventArgs) Handles tsmiReloadAll.Click, tsmiReloadSel.Click, tsmiMove.Click, tsmiCopy.Click, tsmiDel.Click, tsmiRecycle.Click, tsmiRename.Click, tsmiPath.Click, tsmiRun.Click, tsmiProp.Click, bPath.Click, bRename.Click, bRun.Click, bProp.Click, bRB.Click, bDel.Click, bCopy.Click, bMove.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' cmd stays empty when the sender's name isn't listed, and then no branch of the Select
        ' Case below runs.
        Dim cmd As String = String.Empty
        ' ToolStripItem does not derive from Control, so menu items and buttons need separate
        ' casts; the two reload commands exist only as menu items.
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiRename" : cmd = "Rename"
                Case "tsmiPath" : cmd = "GetPath"
                Case "tsmiRun" : cmd = "Run"
                Case "tsmiProp" : cmd = "Properties"
                Case "tsmiDel" : cmd = "Del"
                Case "tsmiRecycle" : cmd = "RB"
                Case "tsmiCopy" : cmd = "Copy"
                Case "tsmiMove" : cmd = "Move"
                Case "tsmiReloadSel" : cmd = "ReloadSel"
                Case "tsmiReloadAll" : cmd = "ReloadAll"
            End Select
        Else
            Select Case CType(sender, Control).Name
                Case "bRename" : cmd = "Rename"
                Case "bPath" : cmd = "GetPath"
                Case "bRun" : cmd = "Run"
                Case "bProp" : cmd = "Properties"
                Case "bRB" : cmd = "RB"
                Case "bDel" : cmd = "Del"
                Case "bCopy" : cmd = "Copy"
                Case "bMove" : cmd = "Move"
            End Select
        End If
        ' These four commands work on the checked list, whose item 0 is the prompt line, so fewer
        ' than two items means nothing is checked.
        If BRIROVO.Utility.General.InStrings(cmd, "Del", "RB", "Copy", "Move") Then
            If Me.lbRight.Items.Count < 2 Then
                MsgBox(Nosa("no_check"), MsgBoxStyle.Information) : Exit Sub
            End If
        End If
        Select Case cmd
            Case "Rename" : FSRenameResource()
            Case "GetPath"
                ' The full path stored in the node's Name is what goes to the clipboard, after the
                ' clipboard is cleared.
                If CheckExisting(Me.tv.SelectedNode) Then
                    Clipboard.Clear() : Clipboard.SetText(Me.tv.SelectedNode.Name)
                    MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)
                End If
            Case "Run" : If CheckExisting(Me.tv.SelectedNode) Then TFile.ExecFileFolder(Me.tv.SelectedNode.Name)
            Case "Properties" : If CheckExisting(Me.tv.SelectedNode) Then TFile.ShowProperty(Me.Handle, Me.tv.SelectedNode.Name)
            Case "RB" : DeleteResources(False)
            Case "Del" : DeleteResources(True)
            Case "Copy" : FSCopyResources()
            Case "Move" : MoveResources()
            Case "ReloadSel"
                ' tv_AfterSelect only fills folders that have no children, so the children are
                ' cleared first and the handler is called directly to rebuild them with fresh
                ' sizes; a vanished path loses its node, while an existing file is left as it is.
                If My.Computer.FileSystem.DirectoryExists(Me.tv.SelectedNode.Name) Then
                    Me.tv.SelectedNode.Nodes.Clear()
                    tv_AfterSelect(Me.tv, New TreeViewEventArgs(Me.tv.SelectedNode))
                ElseIf Not My.Computer.FileSystem.FileExists(Me.tv.SelectedNode.Name) Then
                    Me.tv.SelectedNode.Remove()
                End If : FSUpdateCheckedSum()
            ' After confirmation every node is dropped, and rebuilding is handed to
            ' P_Frame.ModuleButtons_Click with P_Frame.bFS as the sender.
            Case "ReloadAll" : If MsgBox(Nosa("reload_tree"), MsgBoxStyle.OkCancel Or MsgBoxStyle.Question) = MsgBoxResult.Ok Then Me.tv.Nodes.Clear() : P_Frame.ModuleButtons_Click(P_Frame.bFS, New EventArgs)
        End Select
    End Sub

    ''' <summary>
    ''' Public so that the reload command can call it to refill a node. Files are skipped, and a
    ''' folder is filled only while it still has no children.
    ''' </summary>
    Public Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        Me.lHL.Text = Nosa("hl_res") & e.Node.Name
        If Not My.Computer.FileSystem.FileExists(e.Node.Name) Then
            If CheckExisting(e.Node) Then
                If e.Node.Nodes.Count > 0 Then Exit Sub
                Dim fs As New IWshRuntimeLibrary.FileSystemObject()
                Dim fd As IWshRuntimeLibrary.Folder = fs.GetFolder(e.Node.Name)
                Dim szSource As String = String.Empty
                Dim szLen As String = String.Empty
                Dim d As IWshRuntimeLibrary.Folder, n As TreeNode, l As Long
                Dim f As IWshRuntimeLibrary.File
                ' Reading both counts up front makes an unreadable folder throw here, which ends
                ' the handler before the wait prompt appears and leaves the node empty.
                Try
                    Dim fn As Integer = fd.SubFolders.Count
                Catch ex As Exception
                    Exit Sub
                End Try
                Try
                    Dim fn As Integer = fd.Files.Count
                Catch ex As Exception
                    Exit Sub
                End Try
                ' WaitPrompt pairs with AfterPrompt after the loops; Application.DoEvents after
                ' each added node lets the window repaint while folder sizes are computed.
                WaitPrompt(Nosa("computing"), P_Frame, P_Frame.lProgress)
                For Each d In fd.SubFolders
                    ' Below the second level, when licenseType is shorter than two characters,
                    ' entries show the pro_only text instead of a size and count as 0 bytes.
                    If e.Node.Level > 1 AndAlso licenseType.Length < 2 Then
                        l = 0 : n = New TreeNode(d.Name & " " & My.Settings.fs_separator & Nosa("pro_only"), 1, 1)
                    Else
                        ' Folder nodes use image 1 and store their size as a Long in Tag; file
                        ' nodes below use image 2 and store it as a string, which tv_AfterCheck
                        ' converts back with CType.
                        l = FSGetFolderSize(d.Path)
                        n = New TreeNode(d.Name & " " & My.Settings.fs_separator & " " & IntelligentSize(l), 1, 1)
                    End If
                    n.Name = d.Path : n.Tag = l : e.Node.Nodes.Add(n) : Application.DoEvents()
                Next
                For Each f In fd.Files
                    ' Paths shorter than four characters are skipped.
                    If f.Path.Length >= 4 Then
                        If e.Node.Level > 1 AndAlso licenseType.Length < 2 Then
                            n = New TreeNode(f.Name & " " & My.Settings.fs_separator & Nosa("pro_only"), 2, 2) : szSource = "0"
                        Else
                            ' If the size can't be read or converted, the file is shown and
                            ' counted as zero bytes, so the rest of the listing still completes.
                            Try
                                szLen = IntelligentSize(CLng(f.Size)) : szSource = f.Size.ToString()
                            Catch ex As Exception
                                szLen = "0" & Nosa("byte") : szSource = "0"
                            End Try
                            n = New TreeNode(f.Name & " " & My.Settings.fs_separator & " " & szLen, 2, 2)
                        End If
                        n.Name = f.Path : n.Tag = szSource : e.Node.Nodes.Add(n) : Application.DoEvents()
                    End If
                Next : e.Node.Expand() : AfterPrompt(P_Frame, P_Frame.lProgress)
            End If
        End If
    End Sub

#Region " Mini_Click "

    Public Sub Mini_Click(sender As Object, e As EventArgs) Handles bRef.Click, bOpt.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' bOpt switches P_Frame to its bOPT module and then raises OPTW.OPTButtons_Click with
        ' OPTW.bFS; bRef pops up cmsReload directly beneath the button.
        Select Case CType(sender, Control).Name
            Case "bOpt"
                P_Frame.ModuleButtons_Click(P_Frame.bOPT, New EventArgs)
                OPTW.OPTButtons_Click(OPTW.bFS, New EventArgs)
            Case "bRef" : cmsReload.Show(bRef, 0, bRef.Height)
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Keeps lbRight and its Tag totals in step with the check marks; Tag has the form
    ''' "fileCount|fileBytes|folderCount|folderBytes".
    ''' </summary>
    Private Sub tv_AfterCheck(sender As Object, e As TreeViewEventArgs) Handles tv.AfterCheck
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Nodes whose path is gone are ignored, while level-0 nodes bypass this existence test.
        If e.Node.Level > 0 Then If Not CheckExisting(e.Node) Then Exit Sub
        If e.Node.Checked Then
            If e.Node.Level = 0 Then
                ' Setting Checked here raises AfterCheck again; that nested call takes the
                ' unchecked branch, finds no matching entry and only refreshes the sum.
                e.Node.Checked = False
                MsgBox(Nosa("not_drive"), MsgBoxStyle.Information) : Exit Sub
            End If
            Dim i As Integer
            If My.Computer.FileSystem.DirectoryExists(e.Node.Name) Then
                ' Checking a folder first drops each listed entry inside it and subtracts that
                ' entry's size from the Tag totals, walking from the end so that RemoveAt doesn't
                ' shift items not yet visited. Appending the separator before StartsWith keeps
                ' C:\data from matching C:\database\x.
                i = lbRight.Items.Count - 1 : Dim s As Long, r As String = ""
                Do Until i < 1
                    r = FSGetResFullPath(lbRight.Items.Item(i).ToString).Trim.ToLower
                    If r.StartsWith(e.Node.Name.ToLower & IO.Path.DirectorySeparatorChar, StringComparison.Ordinal) Then
                        ' An entry shown as zero bytes subtracts 0; otherwise the size is read
                        ' again from disk, and whether the file or the folder counter drops
                        ' depends on what now exists at that path.
                        If lbRight.Items.Item(i).ToString Like "* 0" & Nosa("byte") Then
                            s = 0
                        ElseIf My.Computer.FileSystem.FileExists(r) Then
                            s = CLng(New IWshRuntimeLibrary.FileSystemObject().GetFile(r).Size)
                        Else
                            s = CLng(New IWshRuntimeLibrary.FileSystemObject().GetFolder(r).Size)
                        End If
                        If Not lbRight.Tag Is Nothing Then
                            If lbRight.Tag.ToString.Trim.Length > 0 Then
                                Dim df As String() = lbRight.Tag.ToString.Split("|"c)
                                If My.Computer.FileSystem.FileExists(r) Then
                                    lbRight.Tag = (CType(df(0), Integer) - 1).ToString & "|" & (CType(df(1), Long) - s).ToString & "|" & df(2) & "|" & df(3)
                                Else
                                    lbRight.Tag = df(0) & "|" & df(1) & "|" & (CType(df(2), Integer) - 1).ToString & "|" & (CType(df(3), Long) - s).ToString
                                End If
                            End If
                        End If
                        lbRight.Items.RemoveAt(i)
                    End If : i -= 1
                Loop : i = lbRight.Items.Count - 1
                ' The folder is then refused if an already listed folder contains it.
                Do Until i < 1
                    If e.Node.Name.ToLower.StartsWith(FSGetResFullPath(lbRight.Items.Item(i).ToString).Trim.ToLower & IO.Path.DirectorySeparatorChar, StringComparison.Ordinal) Then
                        e.Node.Checked = False : MsgBox(Nosa("check_again"), MsgBoxStyle.Information) : Exit Sub
                    End If : i -= 1
                Loop
            End If
            ' Files get the same containment test against listed folders.
            If My.Computer.FileSystem.FileExists(e.Node.Name) Then
                i = lbRight.Items.Count - 1
                Do Until i < 1
                    If e.Node.Name.ToLower.StartsWith(FSGetResFullPath(lbRight.Items.Item(i).ToString).Trim.ToLower & IO.Path.DirectorySeparatorChar, StringComparison.Ordinal) Then
                        e.Node.Checked = False : MsgBox(Nosa("check_again"), MsgBoxStyle.Information) : Exit Sub
                    End If : i -= 1
                Loop
            End If
            ' FindString matches by prefix, so "path sep " detects a path that is already listed;
            ' each line has the form "path sep label sep size".
            If lbRight.FindString(e.Node.Name & " " & My.Settings.fs_separator & " ") = ListBox.NoMatches Then
                If My.Computer.FileSystem.FileExists(e.Node.Name) Then
                    lbRight.Items.Add(e.Node.Name & " " & My.Settings.fs_separator & " " & Nosa("file") & " " & My.Settings.fs_separator & " " & _
                                  IntelligentSize(CType(e.Node.Tag, Long)))
                    ' Example: with an empty Tag, checking a 2048-byte file gives "1|2048|0|0",
                    ' and then checking a 10000-byte folder gives "1|2048|1|10000".
                    If lbRight.Tag Is Nothing Then
                        lbRight.Tag = "1|" & e.Node.Tag.ToString & "|0|0"
                    ElseIf lbRight.Tag.ToString.Trim.Length < 1 Then
                        lbRight.Tag = "1|" & e.Node.Tag.ToString & "|0|0"
                    Else
                        Dim df As String() = lbRight.Tag.ToString.Split("|"c)
                        lbRight.Tag = (CType(df(0), Integer) + 1).ToString & "|" & (CType(df(1), Long) + CType(e.Node.Tag, Long)).ToString & "|" & df(2) & "|" & df(3)
                    End If
                Else
                    lbRight.Items.Add(e.Node.Name & " " & My.Settings.fs_separator & " " & Nosa("folder1") & " " & _
                                 My.Settings.fs_separator & " " & IntelligentSize(CType(e.Node.Tag, Long)))
                    If lbRight.Tag Is Nothing Then
                        lbRight.Tag = "0|0|1|" & e.Node.Tag.ToString
                    ElseIf lbRight.Tag.ToString.Trim.Length < 1 Then
                        lbRight.Tag = "0|0|1|" & e.Node.Tag.ToString
                    Else
                        Dim df As String() = lbRight.Tag.ToString.Split("|"c)
                        lbRight.Tag = df(0) & "|" & df(1) & "|" & (CType(df(2), Integer) + 1).ToString & "|" & (CType(df(3), Long) + CType(e.Node.Tag, Long)).ToString
                    End If
                End If
            End If
        Else
            ' Unchecking removes the entry whose path matches exactly, ignoring case, and takes
            ' its Tag size back off the counter chosen by whether the path is currently a file.
            Dim i As Integer = lbRight.Items.Count - 1
            Do Until i < 1
                If FSGetResFullPath(lbRight.Items.Item(i).ToString).Trim.ToLower = e.Node.Name.ToLower Then
                    If Not lbRight.Tag Is Nothing Then
                        If lbRight.Tag.ToString.Trim.Length > 0 Then
                            Dim df As String() = lbRight.Tag.ToString.Split("|"c)
                            If My.Computer.FileSystem.FileExists(e.Node.Name) Then
                                lbRight.Tag = (CType(df(0), Integer) - 1).ToString & "|" & (CType(df(1), Long) - CType(e.Node.Tag, Long)).ToString & "|" & df(2) & "|" & df(3)
                            Else
                                lbRight.Tag = df(0) & "|" & df(1) & "|" & (CType(df(2), Integer) - 1).ToString & "|" & (CType(df(3), Long) - CType(e.Node.Tag, Long)).ToString
                            End If
                        End If
                    End If : lbRight.Items.RemoveAt(i)
                End If : i -= 1
            Loop
        End If : If lbRight.Items.Count > 1 AndAlso lbRight.SelectedIndex < 0 Then lbRight.SelectedIndex = 1
        FSUpdateCheckedSum()
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        With il
            ' tv_AfterSelect uses hard-coded image indices that depend on this order of adds;
            ' clearing first keeps a repeated load from appending a second set.
            .Images.Clear() : .Images.Add(My.Resources.drive16) : .Images.Add(My.Resources.folder16)
            .Images.Add(My.Resources.file16) : .Images.Add(My.Resources.rom16)
            .Images.Add(My.Resources.network16) : .Images.Add(My.Resources.sys_drive16)
            .Images.Add(My.Resources.desktop16) : .Images.Add(My.Resources.documents16)
            .Images.Add(My.Resources.downloads16) : .Images.Add(My.Resources.music16)
            .Images.Add(My.Resources.pictures16) : .Images.Add(My.Resources.videos16)
        End With ' 0 - drive 1 - folder 2 - file
    End Sub

#End Region

#Region " Control Text Loader "

    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadControlsText(Me, tt) : LoadMenusText(cmsLeft) : LoadMenusText(cmsRight) : LoadMenusText(cmsReload)
        tsmiRun.ShortcutKeyDisplayString = Nosa("dclick")
        ' Item 0 of lbRight is reserved for the prompt: it is added to an empty list and
        ' overwritten otherwise, so checked entries always start at index 1.
        Select Case Me.lbRight.Items.Count
            Case 0 : lbRight.Items.Add(Nosa("fs_right_prompt"))
            Case Is > 0 : lbRight.Items.Item(0) = Nosa("fs_right_prompt")
        End Select
        If tv.Nodes.Count > 0 Then
            ' Reads SelectedNode, so it relies on a node having been selected once nodes exist.
            Me.lHL.Text = Nosa("hl_res") & Me.tv.SelectedNode.Name : FSUpdateCheckedSum()
        End If : P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The texts are loaded when the form is first shown, not in Me_Load.
        LoadLangText()
    End Sub

#End Region

End Class
#End Region

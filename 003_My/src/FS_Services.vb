' Carries out delete, copy, move and rename on the resources listed in FSW.lbRight or selected in
' FSW.tv, then brings both controls back in line with what is on disk. Each list entry holds a
' full path followed by two more fields joined by the configured separator, and FSGetResFullPath
' recovers the path from it. The bulk loops run from the last index down to 1, so RemoveAt does
' not shift entries still to be visited. Delete and move first call CheckROMResources to refuse
' when any entry lies on a CD drive, and both end with FSUpdateCheckedSum to redraw the totals
' label. Outside a start path ending in Debug, most routines run under On Error Resume Next, so
' failures there are swallowed instead of raised.
Imports System.IO
Module FS_Services
    ''' <summary>
    ''' Returns True when any listed entry is a file or folder on a CD-ROM drive, after warning
    ''' about the first one found; entries that no longer exist on disk are skipped.
    ''' </summary>
    Private Function CheckROMResources() As Boolean
        ' Once executed, On Error Resume Next covers the rest of the function, not just this If
        ' block; in a Debug start path, errors still raise.
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim Found As Boolean = False
        Dim fp As String = String.Empty
        For Each item As Object In FSW.lbRight.Items
            ' The prompt entry holds no path, so it is skipped.
            If item.ToString = P_Services.Nosa("fs_right_prompt") Then Continue For
            fp = FSGetResFullPath(item.ToString).Trim
            ' A file on any other drive falls through: DirectoryExists is then False, and the Else
            ' branch continues the loop.
            If FileIO.FileSystem.FileExists(fp) Then
                Dim FileObj As IWshRuntimeLibrary.File = New IWshRuntimeLibrary.FileSystemObject().GetFile(fp)
                If FileObj.Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then GoTo Rom
            End If
            If FileIO.FileSystem.DirectoryExists(fp) Then
                Dim FolderObj As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(fp)
                If FolderObj.Drive.DriveType <> IWshRuntimeLibrary.DriveTypeConst.CDRom Then Continue For
            Else
                Continue For
            End If
' Reached by the GoTo for a CD file or by falling through for a CD folder; the first hit ends the
' search.
Rom:        MsgBox(P_Services.Nosa("rom") & vbNewLine & fp, MsgBoxStyle.Exclamation)
            Found = True
            Exit For
        Next
        Return Found
    End Function

    ''' <summary>
    ''' Deletes every listed entry, either permanently or to the recycle bin, after a Yes to the
    ''' confirmation; No, Cancel or any CD-ROM entry skips straight to redrawing the totals label.
    ''' </summary>
    Public Sub DeleteResources(ByVal permanently As Boolean)
        With FSW
            If CheckROMResources() = False Then
                If permanently = True Then
                    If MsgBox(P_Services.Nosa("del_right"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                        GoTo Lbl
                    End If
                Else
                    If MsgBox(P_Services.Nosa("rb_right"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                        GoTo Lbl
                    End If
                End If
                'Delete
                Dim isFile As Boolean
                Dim foundNodes() As TreeNode
                Dim fp As String = String.Empty
                ' Walks backwards so that RemoveAt(I) leaves the lower, unvisited indices
                ' unchanged; index 0 is never processed.
                For I As Integer = .lbRight.Items.Count - 1 To 1 Step -1
                    fp = FSGetResFullPath(.lbRight.Items(I).ToString).Trim
                    isFile = FileIO.FileSystem.FileExists(fp)
                    ' The node is looked up by its path key before deleting, with
                    ' searchAllChildren so any depth is searched, so that it can be dropped
                    ' afterwards.
                    foundNodes = .tv.Nodes.Find(fp, True)
                    ' Errors and cancellations from the delete are swallowed; the outcome is
                    ' judged below by checking the disk again.
                    Try
                        If isFile Then
                            If permanently = True Then
                                FileIO.FileSystem.DeleteFile(fp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                            Else
                                FileIO.FileSystem.DeleteFile(fp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            End If
                        Else
                            If permanently = True Then
                                FileIO.FileSystem.DeleteDirectory(fp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                            Else
                                FileIO.FileSystem.DeleteDirectory(fp, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            End If
                        End If
                    Catch ex As Exception
                    End Try
                    'End operation
                    If isFile Then
                        If FileIO.FileSystem.FileExists(fp) = False Then 'Deleted
                            If foundNodes.Length > 0 Then foundNodes(0).Remove()
                            .lbRight.Items.RemoveAt(I)
                        End If
                    ElseIf FileIO.FileSystem.DirectoryExists(fp) Then 'Supresed
                        ' A folder that still exists was only partly deleted, so the node's
                        ' children are cleared and rebuilt by re-running the tree's AfterSelect
                        ' handler.
                        If foundNodes.Length > 0 Then foundNodes(0).Nodes.Clear() : .tv_AfterSelect(.tv, New TreeViewEventArgs(foundNodes(0)))
                    Else 'Deleted
                        ' This covers a deleted folder and also an entry that had already vanished
                        ' before the call, whose DeleteDirectory threw; either way the stale entry
                        ' is dropped.
                        If foundNodes.Length > 0 Then foundNodes(0).Remove()
                        .lbRight.Items.RemoveAt(I)
                    End If
                Next
            End If
' The cancel and CD-ROM paths also jump here, so the label is redrawn in every case.
Lbl:        FSUpdateCheckedSum()
        End With
    End Sub

    ''' <summary>
    ''' Builds the totals label from lbRight.Tag, read as four fields split on '|': file count, file
    ''' bytes, folder count and folder bytes.
    ''' </summary>
    Public Sub FSUpdateCheckedSum()
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        With FSW
            If Not .lbRight.Tag Is Nothing Then
                If .lbRight.Tag.ToString.Trim.Length > 0 Then
                    Dim K As String() = .lbRight.Tag.ToString.Split(CChar("|"))
                    Dim f1 As String = String.Empty
                    Dim f2 As String = String.Empty
                    ' The plural wording is used only above one, so 0 and 1 take the singular key.
                    ' Example: Tag "3|2048|1|500" gives f1 = "1 " + the folder text + the size of
                    ' 500, and f2 = "3 " + the files text + the size of 2048.
                    If CInt(K(2)) > 1 Then f1 = K(2) & " " & P_Services.Nosa("folders") & " / " & P_Services.IntelligentSize(CLng(K(3))) Else f1 = K(2) & " " & P_Services.Nosa("folder") & " / " & P_Services.IntelligentSize(CLng(K(3)))
                    If CInt(K(0)) > 1 Then f2 = K(0) & " " & P_Services.Nosa("files") & " / " & P_Services.IntelligentSize(CLng(K(1))) Else f2 = K(0) & " " & P_Services.Nosa("file1") & " / " & P_Services.IntelligentSize(CLng(K(1)))
                    .lChecked.Text = P_Services.Nosa("checked1") & f1 & ", " & f2
                Else
                    ' An empty or blank Tag shows all totals as zero.
                    .lChecked.Text = P_Services.Nosa("checked1") & " 0 " & P_Services.Nosa("folder") & " / 0 " & P_Services.Nosa("byte") & ", 0 " & P_Services.Nosa("file") & " / 0 " & P_Services.Nosa("byte")
                End If
            Else
                ' A missing Tag gets the same zero text.
                .lChecked.Text = P_Services.Nosa("checked1") & " 0 " & P_Services.Nosa("folder") & " / 0 " & P_Services.Nosa("byte") & ", 0 " & P_Services.Nosa("file") & " / 0 " & P_Services.Nosa("byte")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Copies every listed entry into a folder the user picks, with the Windows copy dialogs shown,
    ''' and leaves the list itself unchanged.
    ''' </summary>
    Public Sub FSCopyResources()
        With FSW
            Dim FBD As New FolderBrowserDialog
            FBD.Description = P_Services.Nosa("copy_res1")
            FBD.ShowDialog()
            ' Cancelling the dialog leaves SelectedPath empty and ends here.
            If FBD.SelectedPath.Length < 1 Then Exit Sub

            Dim fp As String = String.Empty
            For Each item As Object In .lbRight.Items
                If item.ToString = P_Services.Nosa("fs_right_prompt") Then Continue For
                fp = FSGetResFullPath(item.ToString).Trim
                ' Refuses the whole copy when the destination lies inside one of the listed
                ' folders, compared case-insensitively; for example, copying C:\a into C:\a\b. The
                ' added separator keeps C:\ab from matching C:\a.
                If FBD.SelectedPath.ToLower Like fp.ToLower & IO.Path.DirectorySeparatorChar & "*" Then
                    MsgBox(P_Services.Nosa("cannot_copy") & vbNewLine & fp & " -> " & FBD.SelectedPath, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            Next

            'Copy
            For K As Integer = .lbRight.Items.Count - 1 To 1 Step -1
                ' Runs backwards from the last index down to 1, like the other bulk operations, so
                ' index 0 is not copied.
                fp = FSGetResFullPath(.lbRight.Items(K).ToString).Trim
                ' Any copy failure, including a cancelled dialog, is swallowed so the remaining
                ' entries are still attempted.
                Try
                    If FileIO.FileSystem.FileExists(fp) Then
                        Dim fi As New FileInfo(fp)
                        ' A copy into the item's own folder would collide with the item itself, so
                        ' a prefixed name is used instead.
                        If FBD.SelectedPath.ToLower = fi.DirectoryName.ToLower Then
                            'Copy in the same folder
                            For I As Integer = 0 To 1000
                                ' Takes the first free N from 0 to 1000. With "WE Copy 0 - x.txt"
                                ' present, x.txt is copied as "WE Copy 1 - x.txt"; if all 1001
                                ' names are taken, nothing is copied.
                                If FileIO.FileSystem.FileExists(FBD.SelectedPath & "\WE Copy " & I & " - " & fi.Name) = False Then
                                    FileIO.FileSystem.CopyFile(fp, FBD.SelectedPath & "\WE Copy " & I & " - " & fi.Name, FileIO.UIOption.AllDialogs)
                                    Exit For
                                End If
                            Next
                        Else
                            FileIO.FileSystem.CopyFile(fp, FBD.SelectedPath & "\" & fi.Name, FileIO.UIOption.AllDialogs)
                        End If
                    Else
                        Dim di As New DirectoryInfo(fp)
                        ' Folders follow the same rule, compared with the parent folder's full
                        ' path.
                        If FBD.SelectedPath.ToLower = di.Parent.FullName.ToLower Then
                            'Copy in the same folder
                            For I As Integer = 0 To 1000
                                If FileIO.FileSystem.DirectoryExists(FBD.SelectedPath & "\WE Copy " & I & " - " & di.Name) = False Then
                                    FileIO.FileSystem.CopyDirectory(fp, FBD.SelectedPath & "\WE Copy " & I & " - " & di.Name, FileIO.UIOption.AllDialogs)
                                    Exit For
                                End If
                            Next
                        Else
                            FileIO.FileSystem.CopyDirectory(fp, FBD.SelectedPath & "\" & di.Name, FileIO.UIOption.AllDialogs)
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next

            ' Rebuilds the destination's tree node, when it is loaded, so the new copies appear;
            ' the test only excludes a CD-ROM drive.
            Dim isNTFS As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(FBD.SelectedPath)
            If isNTFS.Drive.DriveType <> IWshRuntimeLibrary.DriveTypeConst.CDRom Then
                Dim foundNodes() As TreeNode = .tv.Nodes.Find(FBD.SelectedPath, True)
                If foundNodes.Length > 0 Then foundNodes(0).Nodes.Clear() : .tv_AfterSelect(.tv, New TreeViewEventArgs(foundNodes(0)))
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves every listed entry into a chosen folder. Unlike copying, it refuses CD-ROM entries and
    ''' any move into an item's current folder, and it updates the list and tree for each entry that
    ''' leaves its old place.
    ''' </summary>
    Public Sub MoveResources()
        With FSW
            If CheckROMResources() = True Then GoTo Lbl
            Dim FBD As New FolderBrowserDialog
            FBD.Description = P_Services.Nosa("move_res1")
            FBD.ShowDialog()
            ' Cancelling goes to Lbl, so the totals label is still redrawn.
            If FBD.SelectedPath.Length < 1 Then GoTo Lbl

            Dim fp As String = String.Empty
            For Each item As Object In .lbRight.Items
                If item.ToString = P_Services.Nosa("fs_right_prompt") Then Continue For
                fp = FSGetResFullPath(item.ToString).Trim
                ' Uses the same nesting guard as copying: a folder cannot be moved into itself or
                ' into its own subfolder.
                If FBD.SelectedPath.ToLower Like fp.ToLower & IO.Path.DirectorySeparatorChar & "*" Then
                    MsgBox(P_Services.Nosa("cannot_move") & vbNewLine & fp & " -> " & FBD.SelectedPath, MsgBoxStyle.Exclamation)
                    GoTo Lbl
                End If
            Next
            'Move
            Dim isFile As Boolean
            Dim foundNodes() As TreeNode
            For I As Integer = .lbRight.Items.Count - 1 To 1 Step -1
                fp = FSGetResFullPath(.lbRight.Items(I).ToString).Trim
                isFile = FileIO.FileSystem.FileExists(fp)
                foundNodes = .tv.Nodes.Find(fp, True)
                Try
                    If isFile Then
                        Dim fi As New FileInfo(fp)
                        ' Moving into the same folder stops the whole operation at this entry.
                        ' Entries already moved stay moved and are already gone from the list,
                        ' while this entry and the lower indices are untouched and the destination
                        ' is not rebuilt.
                        If FBD.SelectedPath.ToLower = fi.DirectoryName.ToLower Then
                            MsgBox(P_Services.Nosa("cannot_move2") & vbNewLine & fp & " -> " & FBD.SelectedPath, MsgBoxStyle.Information)
                            GoTo Lbl
                        End If
                        FileIO.FileSystem.MoveFile(fp, FBD.SelectedPath & "\" & fi.Name, FileIO.UIOption.AllDialogs)
                    Else
                        Dim di As New DirectoryInfo(fp)
                        If FBD.SelectedPath.ToLower = di.Parent.FullName.ToLower Then
                            MsgBox(P_Services.Nosa("cannot_move2") & vbNewLine & fp & " -> " & FBD.SelectedPath, MsgBoxStyle.Information)
                            GoTo Lbl
                        End If
                        FileIO.FileSystem.MoveDirectory(fp, FBD.SelectedPath & "\" & di.Name, FileIO.UIOption.AllDialogs)
                    End If
                Catch ex As Exception
                End Try
                'End operation
                If isFile Then
                    ' A moved file no longer exists at the old path; a file still there, for
                    ' example after a cancelled or failed move, keeps its entry.
                    If FileIO.FileSystem.FileExists(fp) = False Then 'Moved
                        If foundNodes.Length > 0 Then foundNodes(0).Remove()
                        .lbRight.Items.RemoveAt(I)
                    End If
                ElseIf FileIO.FileSystem.DirectoryExists(fp) Then 'Supresed
                    If foundNodes.Length > 0 Then foundNodes(0).Nodes.Clear() : .tv_AfterSelect(.tv, New TreeViewEventArgs(foundNodes(0)))
                Else 'Moved
                    If foundNodes.Length > 0 Then foundNodes(0).Remove()
                    .lbRight.Items.RemoveAt(I)
                End If
            Next

            ' As in copying, the destination node is rebuilt so the moved items show up.
            Dim isNTFS As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(FBD.SelectedPath)
            If isNTFS.Drive.DriveType <> IWshRuntimeLibrary.DriveTypeConst.CDRom Then
                foundNodes = .tv.Nodes.Find(FBD.SelectedPath, True)
                If foundNodes.Length > 0 Then foundNodes(0).Nodes.Clear() : .tv_AfterSelect(.tv, New TreeViewEventArgs(foundNodes(0)))
            End If
Lbl:        FSUpdateCheckedSum()
        End With
    End Sub

    ''' <summary>
    ''' Renames the file or folder selected in the tree through an input box, then updates the node
    ''' and any matching list entry.
    ''' </summary>
    Public Sub FSRenameResource()
        With FSW
            ' Level 0 nodes are drive roots, which cannot be renamed.
            If .tv.SelectedNode.Level = 0 Then MsgBox(P_Services.Nosa("rename_drive"), MsgBoxStyle.Exclamation) : Exit Sub
            ' CheckExisting already warns about, and removes, a node whose path has gone, so this
            ' branch needs no Else.
            If CheckExisting(.tv.SelectedNode) = True Then
                If FileIO.FileSystem.FileExists(.tv.SelectedNode.Name) Then
                    Dim FileObj As IWshRuntimeLibrary.File = New IWshRuntimeLibrary.FileSystemObject().GetFile(.tv.SelectedNode.Name)
                    If FileObj.Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then MsgBox(P_Services.Nosa("rom") & vbNewLine & .tv.SelectedNode.Name, MsgBoxStyle.Exclamation) : Exit Sub
                ElseIf FileIO.FileSystem.DirectoryExists(.tv.SelectedNode.Name) Then
                    Dim DirObj As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(.tv.SelectedNode.Name)
                    If DirObj.Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then MsgBox(P_Services.Nosa("rom") & vbNewLine & .tv.SelectedNode.Name, MsgBoxStyle.Exclamation) : Exit Sub
                End If
                Dim old_name As String = String.Empty
                Dim new_name As String = String.Empty
                Dim path As String = String.Empty
                If FileIO.FileSystem.FileExists(.tv.SelectedNode.Name) Then
                    Dim fi As New FileInfo(.tv.SelectedNode.Name)
                    old_name = fi.Name
                    path = fi.DirectoryName
                ElseIf FileIO.FileSystem.DirectoryExists(.tv.SelectedNode.Name) Then
                    Dim di As New DirectoryInfo(.tv.SelectedNode.Name)
                    old_name = di.Name
                    path = di.Parent.FullName
                End If
                ' Ensures a trailing separator so that path & new_name forms a full path; a parent
                ' such as C:\ already has one.
                If Right(path, 1) <> IO.Path.DirectorySeparatorChar Then path += IO.Path.DirectorySeparatorChar
                Do
                    new_name = InputBox(P_Services.Nosa("rename_res2"), , old_name)
                    new_name = new_name.Trim
                    ' A name that differs only in case counts as unchanged and ends the rename; an
                    ' empty result, which is also what Cancel returns, ends it too.
                    If new_name.ToLower = old_name.ToLower Then Exit Sub
                    If new_name.Length < 1 Then Exit Sub
                    ' Names containing any of \ / : * ? " | < > are rejected, and the prompt
                    ' repeats after the warning.
                    If Not new_name.Contains("\") AndAlso Not new_name.Contains("/") AndAlso Not new_name.Contains(":") AndAlso Not new_name.Contains("*") AndAlso Not _
                        new_name.Contains("?") AndAlso Not new_name.Contains("""") AndAlso Not new_name.Contains("|") AndAlso Not new_name.Contains("<") AndAlso Not _
                        new_name.Contains(">") Then Exit Do
                    MsgBox(P_Services.Nosa("invalid_char1"), MsgBoxStyle.Exclamation)
                Loop
                Try
                    ' Rename moves the path to the new name in the same folder; any exception goes
                    ' straight to the error message.
                    Rename(.tv.SelectedNode.Name, path & new_name)
                Catch ex As Exception
                    GoTo RenErr
                End Try
                ' Success is confirmed on disk before the UI is touched; if the new path is
                ' missing, control falls through to the error message.
                If FileIO.FileSystem.DirectoryExists(path & new_name) OrElse FileIO.FileSystem.FileExists(path & new_name) Then
                    Dim last As Integer = (.lbRight.Items.Count - 1)
                    Dim sfp As String = String.Empty
                    For K As Integer = 1 To last
                        sfp = FSGetResFullPath(.lbRight.Items.Item(K).ToString).Trim
                        ' Only the first entry whose full path equals the old node key is updated,
                        ' by replacing that path inside the entry string; the other fields keep
                        ' their text.
                        If sfp = .tv.SelectedNode.Name Then .lbRight.Items.Item(K) = .lbRight.Items.Item(K).ToString.Replace(.tv.SelectedNode.Name, path & new_name) : Exit For
                    Next
                    ' Replace changes every occurrence of the old name within the node text.
                    .tv.SelectedNode.Text = .tv.SelectedNode.Text.Replace(old_name, new_name)
                    ' The node key must become the new full path so that later Find calls by path
                    ' still locate it.
                    .tv.SelectedNode.Name = path & new_name
                    GoTo RenEnd
                End If
RenErr:         MsgBox(P_Services.Nosa("cannot_rename"), MsgBoxStyle.Exclamation)
' Reached after both success and error. A folder's children still carry keys under the old path,
' so they are cleared and rebuilt.
RenEnd:         If FileIO.FileSystem.DirectoryExists(path & new_name) Then
                    'means the selected node is a folder
                    .tv.SelectedNode.Nodes.Clear()
                    .tv_AfterSelect(.tv, New TreeViewEventArgs(.tv.SelectedNode))
                End If
            End If
        End With
    End Sub

#Region " Small Functions "
    ''' <summary>
    ''' Returns True when the node's path still exists; otherwise it warns and removes the node from
    ''' the tree so it cannot be acted on again.
    ''' </summary>
    Public Function CheckExisting(ByRef tn As TreeNode) As Boolean
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If FileIO.FileSystem.FileExists(tn.Name) OrElse FileIO.FileSystem.DirectoryExists(tn.Name) Then
            CheckExisting = True
        Else
            MsgBox(P_Services.Nosa("no_removed") & vbNewLine & tn.Name, MsgBoxStyle.Exclamation)
            FSW.tv.Nodes.Remove(tn)
            CheckExisting = False
        End If
    End Function

    ''' <summary>
    ''' Recovers the full path by cutting the last two separator fields from the right, so a path
    ''' that itself contains the separator survives. Example with separator |: "C:\a | X | Y"
    ''' becomes "C:\a | X", then "C:\a".
    ''' </summary>
    Public Function FSGetResFullPath(ByVal item As String) As String
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim fp As String = item.Substring(0, item.LastIndexOf(" " & My.Settings.fs_separator & " "))
        fp = fp.Substring(0, fp.LastIndexOf(" " & My.Settings.fs_separator & " "))
        Return fp
    End Function

    ''' <summary>
    ''' Rewrites an entry from the old separator to the current fs_separator, splitting the same
    ''' three fields from the right. Example with old | and new *: "C:\a | X | Y" gives Dr "C:\a",
    ''' Sp "X" and Sn "Y", and returns "C:\a * X * Y".
    ''' </summary>
    Public Function FSGetItemWithNewSeparator(ByVal item As String, ByVal oldSeparator As String) As String
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The +3 skips the space, the old separator and the following space, which is three
        ' characters for a one-character separator.
        Dim Sn As String = item.Substring(item.LastIndexOf(" " & oldSeparator & " ") + 3)
        Dim Path As String = item.Substring(0, item.LastIndexOf(" " & oldSeparator & " "))
        Dim Sp As String = Path.Substring(Path.LastIndexOf(" " & oldSeparator & " ") + 3)
        Dim Dr As String = Path.Substring(0, Path.LastIndexOf(" " & oldSeparator & " "))
        Return Dr & " " & My.Settings.fs_separator & " " & Sp & " " & My.Settings.fs_separator & " " & Sn
    End Function

    ''' <summary>
    ''' Returns a folder's size in bytes through the FileSystemObject, or 0 for a missing folder or
    ''' one whose contents cannot be listed.
    ''' </summary>
    Public Function FSGetFolderSize(ByVal dirPath As String) As Long
        If FileIO.FileSystem.DirectoryExists(dirPath) Then
            Dim DirObj As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(dirPath)
            Try
                'Check if can read
                Dim zz1 As Integer = DirObj.SubFolders.Count
            Catch ex As Exception
                GoTo Lbl
            End Try
            Try
                'Check if can read
                Dim zz2 As Integer = DirObj.Files.Count
            Catch ex As Exception
                GoTo Lbl
            End Try
            Try
                ' Folder.Size fails when any part of the folder's contents cannot be read; the
                ' fallback then adds up whatever can be read.
                Return CLng(DirObj.Size)
            Catch ex As Exception
                Dim FullDirSize As Long
                For Each item As IWshRuntimeLibrary.Folder In DirObj.SubFolders
                    Try
                        FullDirSize += CLng(item.Size)
                    Catch ex2 As Exception
                        ' A subfolder whose own Size fails is summed recursively, so only the
                        ' unreadable parts lowest in the tree are left out.
                        FullDirSize += FSGetFolderSize(item.Path)
                    End Try
                Next
                For Each item As IWshRuntimeLibrary.File In DirObj.Files
                    Try
                        ' A file whose size cannot be read counts as 0.
                        FullDirSize += CLng(item.Size)
                    Catch ex2 As Exception
                    End Try
                Next
                Return FullDirSize
            End Try
        End If
' Returning Nothing from a Long function yields 0.
Lbl:    Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' Orders TreeNodes by the Long held in their Tag, largest first, because y is compared with x.
    ''' Example: Tags 10 and 20 give Compare(x=10, y=20) = 1, so the node tagged 20 comes first.
    ''' </summary>
    Public Class SizeSorter
        Implements System.Collections.IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            If Not P_Declarer.startPath Like "*Debug" Then
                On Error Resume Next
            End If
            Return Decimal.Compare(New Decimal(CLng(DirectCast(y, TreeNode).Tag)), New Decimal(CLng(DirectCast(x, TreeNode).Tag)))
        End Function
    End Class

    ''' <summary>
    ''' Saves the file-view options from OPTW. When any of them changed, the tree is cleared, and a
    ''' changed separator also rewrites every list entry from index 1 up.
    ''' </summary>
    Public Sub SaveSettingsFS()
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        With My.Settings
            ' The old values are kept so that changes can be detected after the new ones are
            ' written and saved.
            Dim s1 As String = .fs_separator
            Dim s2 As Boolean = .fs_cd
            Dim s3 As Boolean = .fs_net
            .fs_separator = OPTW.cbFSSeparator.Text
            .fs_cd = OPTW.cbFSCD.Checked
            .fs_net = OPTW.cbFSNet.Checked
            .Save()
            If s1 <> .fs_separator OrElse s2 <> .fs_cd OrElse s3 <> .fs_net Then
                FSW.tv.Nodes.Clear()
                If s1 <> .fs_separator Then
                    For I As Integer = FSW.lbRight.Items.Count - 1 To 1 Step -1
                        ' Entries are converted using the old separator s1, since they still
                        ' contain it.
                        FSW.lbRight.Items.Item(I) = FSGetItemWithNewSeparator(FSW.lbRight.Items.Item(I).ToString, s1)
                    Next
                End If
            End If
        End With
        ' With errors suppressed outside Debug, any failure above is reported here instead of the
        ' success message.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If
        MsgBox(P_Services.Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

End Module

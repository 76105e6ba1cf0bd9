' Handles the options pages and the file-size tree view of the main form. One click handler picks
' its branch from the sender control's name. Its branches add, remove or clear excluded folders,
' save settings through the SaveSettings methods, restore default values, and preview or pick a
' completion sound. The tree view fills a folder's children the first time the folder is selected
' and labels each child with its size. Checking a node adds its path to lbFSRight and updates a
' pipe-separated tally of file and folder counts and bytes kept in lbFSRight.Tag, so list entries
' and tally must always change together.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime
Imports Microsoft.VisualBasic.FileIO

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

#Region "OPT"
    ''' <summary>
    ''' The branch is chosen by the sender's Name, so renaming a control drops it out of its Case.
    ''' Other handlers can call this method directly with a control as sender to reuse a branch.
    ''' </summary>
    Private Sub OPTWorkButtons_Click(sender As System.Object, _
                                     e As System.EventArgs) Handles llOPTD2FCls.Click, _
                                                                    llOPTD2FDel.Click, _
                                                                     llOPTD2FAdd.Click, _
                                                                      bOPTD2FSave.Click, _
                                                                       bOPTPSave.Click, _
                                                                      bOPTPReset.Click, _
                                                                          llPlay.Click, _
                                                                          llStop.Click, _
                                                                     llSelSound.Click, _
                                                                      bOPTD2FReset.Click, _
                                                                          bFSSave.Click, _
                                                                         bFSReset.Click, _
                                                                          bAMSave.Click, _
                                                                         bAMReset.Click
        ' When the start path does not end in "Debug", any runtime error is skipped and execution
        ' goes on at the next statement; under a Debug folder errors are raised normally. The
        ' other handlers repeat this pattern.
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "llOPTD2FAdd"
                Dim bd As New FolderBrowserDialog
                bd.Description = P_Services.Nosa("folder_exclude")
                bd.ShowDialog()
                ' An empty SelectedPath means the dialog was cancelled or nothing was chosen.
                If bd.SelectedPath.Length < 1 Then Exit Sub
                ' Paths shorter than four characters are drive roots. For example, "C:\" has three
                ' characters and is refused with the drive_exclude message instead of being
                ' excluded.
                If bd.SelectedPath.Length < 4 Then
                    MsgBox(P_Services.Nosa("drive_exclude"), MsgBoxStyle.Information)
                    Exit Sub
                End If
                ' FindStringExact matches whole items regardless of case, so the same folder in
                ' another case is reported as already present rather than added twice.
                If lbOPTD2FExclude.FindStringExact(bd.SelectedPath) = ListBox.NoMatches Then
                    lbOPTD2FExclude.Items.Add(bd.SelectedPath)
                Else
                    MsgBox(P_Services.Nosa("folder_exist") & vbCrLf & bd.SelectedPath, MsgBoxStyle.Information)
                End If
            Case "llOPTD2FDel"
                If Not CInt(lbOPTD2FExclude.SelectedItems.Count) > 0 Then GoTo skr
                If MsgBox(P_Services.Nosa("remove_folder"), MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel) = MsgBoxResult.Yes Then GoTo skr
                Exit Sub
' Walking from the last index down to 0 keeps the indexes still to be visited valid while RemoveAt
' shifts later items up.
skr:            For idx As Integer = lbOPTD2FExclude.Items.Count - 1 To 0 Step -1
                    If lbOPTD2FExclude.GetSelected(idx) = True Then lbOPTD2FExclude.Items.RemoveAt(idx)
                Next
                ' Reselecting the first remaining item keeps a selection in place for the next
                ' Delete press.
                If lbOPTD2FExclude.Items.Count > 0 Then lbOPTD2FExclude.SelectedIndex = 0
            Case "llOPTD2FCls"
                ' Confirmation is only asked when there is something to clear; an empty list is
                ' cleared without a prompt.
                If lbOPTD2FExclude.Items.Count > 0 Then
                    If Not MsgBox(P_Services.Nosa("remove_all"), MsgBoxStyle.Question + _
                                                               MsgBoxStyle.AbortRetryIgnore + _
                                                                         MsgBoxStyle.OkCancel) = MsgBoxResult.Yes Then Exit Sub
                End If
                lbOPTD2FExclude.Items.Clear()
            Case "bOPTD2FSave"
                SaveSettingsD2F()
            Case "bOPTPSave"
                SaveSettingsP()
            Case "bOPTPReset"
                ' Restores the defaults of the post-run options and points the sound at
                ' finished.wav in the sounds folder under the start path. Only the controls change
                ' here.
                cbOPTPAutoRun.Checked = True
                rbOPTPNormal.Checked = True
                rbOPTPClean.Checked = True
                cbPlaySound.Checked = True
                tbSound.Text = P_Declarer.startPath & "\sounds\finished.wav"
            Case "llPlay"
                ' Playing is skipped silently when the text box does not name an existing file.
                If FileSystem.FileExists(tbSound.Text) = True Then My.Computer.Audio.Play(tbSound.Text)
            Case "llStop"
                My.Computer.Audio.Stop()
            Case "llSelSound"
                Dim ofb As New OpenFileDialog()
                Dim ru As String = String.Empty
                ofb.Filter = P_Services.Nosa("audio") & "|*.wav"
                ofb.Multiselect = False
                ' The dialog opens in the media folder under the Windows directory.
                ofb.InitialDirectory = Environment.GetEnvironmentVariable("WinDir") & "\media"
                ofb.ShowDialog()
                ru = ofb.FileName
                ' FileName stays empty when the dialog is cancelled, so the current sound is kept.
                ' A chosen existing file is stored and played once as a preview.
                If ru.Length > 0 Then
                    If FileSystem.FileExists(ru) = True Then
                        tbSound.Text = ru
                        My.Computer.Audio.Play(ru)
                    End If
                End If
            Case "bOPTD2FReset"
                ' Restores the folder-option defaults and rebuilds the exclusion list with the
                ' Windows directory, Program Files, the 32-bit Program Files when defined, and the
                ' common, local and roaming application data folders.
                cbSub.Checked = True
                cbSys.Checked = True
                cbHidden.Checked = True
                nudSize.Value = 16
                rbSC.Checked = True
                cbSmart.Checked = True
                rbShort.Checked = True
                rbShortN.Checked = True
                rbLate.Checked = True
                cbEmpty.Checked = True
                lbOPTD2FExclude.Items.Clear()
                lbOPTD2FExclude.Items.Add(Environment.GetEnvironmentVariable("WinDir"))
                lbOPTD2FExclude.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles))
                Dim za As String = String.Empty
                ' ProgramFiles(x86) is only defined on 64-bit Windows, so a null or empty value is
                ' skipped rather than added as a blank entry.
                za = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
                If za IsNot Nothing Then If za.Length > 0 Then lbOPTD2FExclude.Items.Add(za)
                lbOPTD2FExclude.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData))
                lbOPTD2FExclude.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData))
                lbOPTD2FExclude.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
            Case "bFSSave"
                SaveSettingsFS()
            Case "bFSReset"
                ' Only the controls are reset here; nothing is stored until bFSSave runs
                ' SaveSettingsFS.
                cbFSSeparator.Text = "~"
                cbFSCD.Checked = False
                cbFSNet.Checked = False
            Case "bAMSave"
                SaveSettingsAM()
            Case "bAMReset"
                ' Restores the defaults of the AM page. These are all resources, the same
                ' system-folder exclusion list as the folder reset, all four change kinds ticked,
                ' all file types, and the ext_format text in both type boxes.
                rbAMAllRes.Checked = True
                lbAMNeedRes.Items.Clear()
                lbAMExcludeRes.Items.Clear()
                lbAMExcludeRes.Items.Add(Environment.GetEnvironmentVariable("WinDir"))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.ProgramFiles))
                Dim za As String = String.Empty
                za = Environment.GetEnvironmentVariable("ProgramFiles(x86)")
                If za IsNot Nothing Then If za.Length > 0 Then lbAMExcludeRes.Items.Add(za)
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData))
                lbAMExcludeRes.Items.Add(Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData))
                cbAMCreated.Checked = True
                cbAMDeleted.Checked = True
                cbAMModified.Checked = True
                cbAMRenamed.Checked = True
                rbAMAllTypes.Checked = True
                tbAMOnlyTypes.Text = P_Services.Nosa("ext_format")
                tbAMExcludeTypes.Text = P_Services.Nosa("ext_format")
                cbOPTAMEnable.Checked = True
        End Select
    End Sub
    Private Sub lbOPTD2FExclude_KeyUp(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles lbOPTD2FExclude.KeyUp
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The Delete key reuses the remove branch by passing llOPTD2FDel as the sender, so the
        ' same confirmation and backward removal run.
        If e.KeyCode = Keys.Delete Then OPTWorkButtons_Click(llOPTD2FDel, New System.EventArgs)
    End Sub
#End Region

#Region "FS"
    Public Sub tvFS_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvFS.AfterSelect
        ' The status label shows the node's Name, which holds the node's full path.
        lFSHL.Text = P_Services.Nosa("hl_res") & e.Node.Name
        ' Only folder nodes that CheckExisting accepts and that have no children yet are filled.
        ' Each folder is therefore read once, and later selections only update the label.
        If Not FileSystem.FileExists(e.Node.Name) Then
            If FS_Services.CheckExisting(e.Node()) _
            AndAlso e.Node.Nodes.Count <= 0 Then
                Dim efs As New IWshRuntimeLibrary.FileSystemObject
                Dim esiz As String = String.Empty
                Dim erawsiz As String = String.Empty
                Dim eds As IWshRuntimeLibrary.Folder = efs.GetFolder(e.Node.Name)
                Dim eh As Integer = 0
                Dim eg As Long = 0
                ' Reading the counts tests whether the folder can be listed. An exception, such as
                ' access being denied, leaves the handler before the wait prompt is shown.
                Try
                    eh = eds.SubFolders.Count
                Catch ex As Exception
                    Exit Sub
                End Try
                Try
                    eh = eds.Files.Count
                Catch ex As Exception
                    Exit Sub
                End Try
                ' The prompt is shown only after both tests succeed and is removed by AfterPrompt
                ' once both loops finish.
                P_Services.WaitPrompt(P_Services.Nosa("computing"), Me, lProgress)
                For Each subfolder As IWshRuntimeLibrary.Folder In eds.SubFolders
                    Dim epath As IWshRuntimeLibrary.IFolder = subfolder
                    Dim enod As System.Windows.Forms.TreeNode = Nothing
                    Dim derawN As String = epath.Name
                    ' Below the second tree level with a licenseType shorter than two characters,
                    ' no size is computed: the label carries the pro_only text and the recorded
                    ' size is 0.
                    If e.Node.Level > 1 _
                    AndAlso P_Declarer.licenseType.Length < 2 Then
                        eg = 0
                        enod = New System.Windows.Forms.TreeNode(derawN _
                                                                & " " _
                                                                & My.Settings.fs_separator _
                                                                & P_Services.Nosa("pro_only"), 1, 1)
                    Else
                        ' Folder nodes store the FSGetFolderSize result in Tag as a Long and show
                        ' it formatted by IntelligentSize after the separator; image index 1 marks
                        ' folders.
                        eg = FS_Services.FSGetFolderSize(epath.Path)
                        enod = New System.Windows.Forms.TreeNode(derawN _
                                                                & " " _
                                                                & My.Settings.fs_separator _
                                                                & " " _
                                                                & P_Services.IntelligentSize(eg), 1, 1)
                    End If
                    ' Name holds the full path, which the check handler and CheckExisting read
                    ' back. Tag holds the raw size that is later summed into lbFSRight.Tag.
                    enod.Name = epath.Path
                    enod.Tag = eg
                    e.Node.Nodes.Add(enod)
                    ' DoEvents keeps the window painting during long size scans, which also lets
                    ' other events run while the node is only partly filled.
                    System.Windows.Forms.Application.DoEvents()
                Next
                For Each subfile As IWshRuntimeLibrary.File In eds.Files
                    Dim epath As IWshRuntimeLibrary.IFile = subfile
                    ' Files whose path is shorter than four characters are skipped.
                    If epath.Path.Length < 4 Then Continue For
                    Dim enod As System.Windows.Forms.TreeNode = Nothing
                    If e.Node.Level > 1 _
                    AndAlso P_Declarer.licenseType.Length < 2 Then
                        enod = New System.Windows.Forms.TreeNode(epath.Name _
                                                            & " " _
                                                            & My.Settings.fs_separator _
                                                            & P_Services.Nosa("pro_only"), 2, 2)
                        ' Restricted file nodes record "0" so that the check handler still finds a
                        ' numeric Tag.
                        erawsiz = "0"
                    Else
                        ' If the size cannot be read, the node shows 0 bytes and records "0"
                        ' rather than ending the listing. File nodes use image index 2 and keep
                        ' their size in Tag as a string.
                        Try
                            esiz = P_Services.IntelligentSize(CLng(epath.Size))
                            erawsiz = epath.Size.ToString
                        Catch exr As Exception
                            esiz = "0" & P_Services.Nosa("byte")
                            erawsiz = "0"
                        End Try
                        enod = New System.Windows.Forms.TreeNode(epath.Name _
                                                             & " " _
                                                             & My.Settings.fs_separator _
                                                             & " " _
                                                             & esiz, 2, 2)
                    End If
                    enod.Name = epath.Path
                    enod.Tag = erawsiz
                    e.Node.Nodes.Add(enod)
                    System.Windows.Forms.Application.DoEvents()
                Next
                ' Expanding after both loops shows all new children at once, just before the
                ' prompt is removed.
                e.Node.Expand()
                P_Services.AfterPrompt(Me, lProgress)
            End If
        End If
    End Sub
    Private Sub tv_NodeMouseClick(sender As System.Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvFS.NodeMouseClick
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim tvn As System.Windows.Forms.TreeView = CType(sender, System.Windows.Forms.TreeView)
        ' Right-clicking moves the selection to the clicked node, which also raises AfterSelect
        ' for that node.
        If e.Button = Windows.Forms.MouseButtons.Right Then tvn.SelectedNode = e.Node
    End Sub
    Private Sub tvFS_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tvFS.AfterCheck
        Dim ai As Integer = 0
        Dim asp() As String = Nothing
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Drive roots at level 0 skip CheckExisting; deeper nodes whose path fails it are ignored.
        If e.Node.Level > 0 Then
            If Not FS_Services.CheckExisting(e.Node()) Then Exit Sub
        End If
        If e.Node.Checked = True Then
            ' Drives cannot be added. Resetting Checked raises AfterCheck again with Checked
            ' false, which runs the removal branch for the drive path.
            If e.Node.Level = 0 Then
                e.Node.Checked = False
                MsgBox(P_Services.Nosa("not_drive"), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Checking a folder first removes every list entry inside it and subtracts each one's
            ' size from the tally, so a folder and its contents are never counted twice.
            If FileSystem.DirectoryExists(e.Node.Name) Then
                ai = lbFSRight.Items.Count - 1
                Dim ah As Long = 0
                Dim agnm As String = String.Empty
                ' The loops stop at index 1, so the entry at index 0 is never compared, removed or
                ' counted.
                For ad As Integer = ai To 1 Step -1
                    agnm = FS_Services.FSGetResFullPath(lbFSRight.Items.Item(ad).ToString).Trim.ToLower
                    ' Appending "\" makes this a true parent test: "c:\data" matches
                    ' "c:\data\a.txt" but not "c:\database".
                    If agnm.StartsWith(e.Node.Name.ToLower & "\", StringComparison.Ordinal) Then
                        ' An entry whose text ends in " 0" plus the byte word counts as zero bytes
                        ' without touching the disk. Otherwise the size is read again through
                        ' FileSystemObject and may differ from the size shown when the entry was
                        ' added.
                        If lbFSRight.Items.Item(ad).ToString Like "* 0" & P_Services.Nosa("byte") Then
                            ah = 0
                        Else
                            If FileSystem.FileExists(agnm) Then
                                ah = New IWshRuntimeLibrary.FileSystemObject().GetFile(agnm).Size
                            Else
                                ah = New IWshRuntimeLibrary.FileSystemObject().GetFolder(agnm).Size
                            End If
                        End If
                        If Not lbFSRight.Tag Is Nothing Then
                            If lbFSRight.Tag.ToString.Trim.Length > 0 Then
                                ' Tag has the form "fileCount|fileBytes|folderCount|folderBytes".
                                ' A removed file lowers the first pair and a removed folder the
                                ' second. For example, "3|3000|1|500" minus a 1000-byte file
                                ' becomes "2|2000|1|500".
                                asp = lbFSRight.Tag.ToString.Split("|"c)
                                If FileSystem.FileExists(agnm) Then
                                    lbFSRight.Tag = CInt(asp(0)) - 1 _
                                                  & "|" _
                                                  & CLng(asp(1)) - ah _
                                                  & "|" _
                                                  & asp(2) _
                                                  & "|" _
                                                  & asp(3)
                                Else
                                    lbFSRight.Tag = asp(0) _
                                                  & "|" _
                                                  & asp(1) _
                                                  & "|" _
                                                  & CInt(asp(2)) - 1 _
                                                  & "|" _
                                                  & CLng(asp(3)) - ah
                                End If
                            End If
                        End If
                        lbFSRight.Items.RemoveAt(ad)
                    End If
                Next
                ai = lbFSRight.Items.Count - 1
                ' Once nested entries are gone, an entry that is an ancestor of the checked folder
                ' causes the check to be undone with the check_again message, because the folder
                ' is already included.
                For ae As Integer = ai To 1 Step -1
                    If e.Node.Name.ToLower.StartsWith(FS_Services.FSGetResFullPath(lbFSRight.Items.Item(ae).ToString).Trim.ToLower & "\", StringComparison.Ordinal) Then
                        e.Node.Checked = False
                        MsgBox(P_Services.Nosa("check_again"), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If
            ' The same ancestor test applies to files: a file inside a listed folder cannot be
            ' added separately.
            If FileSystem.FileExists(e.Node.Name) Then
                ai = lbFSRight.Items.Count - 1
                For af As Integer = ai To 1 Step -1
                    If e.Node.Name.ToLower.StartsWith(FS_Services.FSGetResFullPath(lbFSRight.Items.Item(af).ToString()).Trim.ToLower & "\", StringComparison.Ordinal) Then
                        e.Node.Checked = False
                        MsgBox(P_Services.Nosa("check_again"), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If
            ' FindString matches by prefix regardless of case, so the path followed by the
            ' separator finds an existing entry for this exact path. The entry is added only when
            ' there is no match.
            If Not lbFSRight.FindString(e.Node.Name & " " & _
                                        My.Settings.fs_separator & " ") <> ListBox.NoMatches Then
                If FileSystem.FileExists(e.Node.Name) Then
                    ' Entries are built from the path, the separator, the file text and the
                    ' formatted size. FSGetResFullPath recovers the path from this text in the
                    ' loops above.
                    lbFSRight.Items.Add(e.Node.Name _
                                    & " " _
                                    & My.Settings.fs_separator _
                                    & " " _
                                    & P_Services.Nosa("file") _
                                    & " " _
                                    & My.Settings.fs_separator _
                                    & " " _
                                    & P_Services.IntelligentSize(CLng(e.Node.Tag)))
                    ' A missing or blank tally starts fresh with one file of this node's bytes and
                    ' no folders, for example "1|2048|0|0".
                    If lbFSRight.Tag Is Nothing Then
                        lbFSRight.Tag = "1|" & e.Node.Tag.ToString & "|0|0"
                    Else
                        If lbFSRight.Tag.ToString.Trim.Length < 1 Then
                            lbFSRight.Tag = "1|" & e.Node.Tag.ToString & "|0|0"
                        Else
                            asp = lbFSRight.Tag.ToString.Split("|"c)
                            ' Otherwise the file count rises by one and the file bytes by the
                            ' node's Tag, while the folder pair is copied unchanged.
                            lbFSRight.Tag = CInt(asp(0)) + 1 _
                                          & "|" _
                                          & CLng(asp(1)) + CLng(e.Node.Tag) _
                                          & "|" _
                                          & asp(2) _
                                          & "|" _
                                          & asp(3)
                        End If
                    End If
                Else
                    lbFSRight.Items.Add(e.Node.Name _
                                    & " " _
                                    & My.Settings.fs_separator _
                                    & " " _
                                    & P_Services.Nosa("folder1") _
                                    & " " _
                                    & My.Settings.fs_separator _
                                    & " " _
                                    & P_Services.IntelligentSize(CLng(e.Node.Tag)))
                    If lbFSRight.Tag Is Nothing Then
                        ' The first folder starts the tally as "0|0|1|bytes"; later folders change
                        ' only the folder pair.
                        lbFSRight.Tag = "0|0|1|" & e.Node.Tag.ToString
                    Else
                        If lbFSRight.Tag.ToString.Trim.Length < 1 Then
                            lbFSRight.Tag = "0|0|1|" & e.Node.Tag.ToString
                        Else
                            asp = lbFSRight.Tag.ToString.Split("|"c)
                            lbFSRight.Tag = asp(0) _
                                          & "|" _
                                          & asp(1) _
                                          & "|" _
                                          & CInt(asp(2)) + 1 _
                                          & "|" _
                                          & CLng(asp(3)) + CLng(e.Node.Tag)
                        End If
                    End If
                End If
            End If
        Else
            ' Unchecking removes each entry whose recovered path equals the node's path, ignoring
            ' case. It subtracts the node's own Tag size from the matching pair, so "2|2000|1|500"
            ' becomes "2|2000|0|0" when a 500-byte folder is unchecked.
            ai = lbFSRight.Items.Count - 1
            For ag As Integer = ai To 1 Step -1
                If FS_Services.FSGetResFullPath(lbFSRight.Items.Item(ag).ToString()).Trim.ToLower = e.Node.Name.ToLower Then
                    If Not lbFSRight.Tag Is Nothing Then
                        If lbFSRight.Tag.ToString.Trim.Length > 0 Then
                            asp = lbFSRight.Tag.ToString.Split("|"c)
                            If FileSystem.FileExists(e.Node.Name) Then
                                lbFSRight.Tag = CInt(asp(0)) - 1 _
                                              & "|" _
                                              & CLng(asp(1)) - CLng(e.Node.Tag) _
                                              & "|" _
                                              & asp(2) _
                                              & "|" _
                                              & asp(3)
                            Else
                                lbFSRight.Tag = asp(0) _
                                              & "|" _
                                              & asp(1) _
                                              & "|" _
                                              & CInt(asp(2)) - 1 _
                                              & "|" _
                                              & CLng(asp(3)) - CLng(e.Node.Tag)
                            End If
                        End If
                    End If
                    lbFSRight.Items.RemoveAt(ag)
                End If
            Next
        End If
        ' When entries exist past index 0 and nothing is selected, the entry at index 1 is
        ' selected.
        If lbFSRight.Items.Count > 1 Then If lbFSRight.SelectedIndex < 0 Then lbFSRight.SelectedIndex = 1
        ' The sum update runs on every path that reaches the end of the handler, whether an entry
        ' was added, removed or neither.
        FS_Services.FSUpdateCheckedSum()
    End Sub
#End Region

End Class

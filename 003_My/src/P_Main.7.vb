' Runs the duplicate-file search behind the find button and fills the result window; it also
' handles hover colours and language switching for the main form. The find button's Tag acts as a
' small state machine: "S" (idle) starts a new search, "F" (running) switches to paused, and "P"
' (paused) resumes. _startTime and _seconds count only the time the search is running, across any
' pauses. A search validates the filters and clears the shared scannedResult, comparedResult and
' finalResult collections and the counters. It then scans drives or listed items, runs
' CompareFiles on every key that holds more than one path, sorts the groups with DescComparer into
' finalResult, and loads them into D2F_Result.tlv. RestoreMainUI returns the form to idle after
' each validation failure and before the result dialog is shown.
Imports System.IO

Partial Public Class P_Main
    Inherits Form

#Region "Duplicate to Files - backup"
    Private Sub bD2FFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bD2FFind.Click
        ' Errors are suppressed with On Error Resume Next unless the start path ends in "Debug",
        ' so debug runs still raise exceptions.
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Tag "F" means a search is running and "P" means it is paused. Any other value, such as
        ' the "S" set by RestoreMainUI, falls through and starts a new search.
        Select Case bD2FFind.Tag.ToString
            Case "F"
                ' Pausing adds the seconds since _startTime to _seconds, so the final elapsed time
                ' leaves out paused periods.
                tt.SetToolTip(bD2FFind, Nosa("continue_tip"))
                bD2FFind.Text = Nosa("cont")
                bD2FFind.Tag = "P"

                ' 计时暂停
                _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now))

                Return
            Case "P"
                ' Resuming restarts _startTime and leaves _seconds alone, so the next pause or the
                ' final tally adds only the new running interval.
                tt.SetToolTip(bD2FFind, Nosa("pause_tip"))
                bD2FFind.Text = Nosa("pause")
                bD2FFind.Tag = "F"

                ' 计时开始
                _startTime = Now

                Return
        End Select

        ' At least one size-class checkbox must be ticked; otherwise the search is abandoned and
        ' the UI is restored.
        If Not cbSG.Checked AndAlso Not cbSH.Checked AndAlso Not cbSL.Checked AndAlso Not cbSM.Checked AndAlso Not cbSS.Checked AndAlso Not cbST.Checked AndAlso Not cbSE.Checked Then
            MsgBox(Nosa("sel_size1"), MsgBoxStyle.Information)
            GoTo RestoreUI
        End If

        ' A type filter is required. The specified-extensions box counts only when it is ticked
        ' and not empty.
        If Not cbTAu.Checked AndAlso Not cbTV.Checked AndAlso Not cbTD.Checked AndAlso Not cbTI.Checked AndAlso Not cbTAp.Checked AndAlso Not cbTC.Checked AndAlso Not cbTExt.Checked AndAlso Not cbTNoExt.Checked AndAlso Not (cbTS.Checked AndAlso tbTS.Text.Length > 0) Then
            MsgBox(Nosa("sel_type1"), MsgBoxStyle.Information)
            GoTo RestoreUI
        End If

        If cbTS.Checked Then
            If P_Services.CheckExts(tbTS) Then
                ' A trailing dot is appended so every extension in the string sits between two
                ' dots; for example, ".jpg.png" becomes ".jpg.png.".
                specifiedExts = tbTS.Text.Trim.ToLower & "."
            Else
                GoTo RestoreUI
            End If
        End If

        If cbTE.Checked Then
            If P_Services.CheckExts(tbTE) Then
                excludedExts = tbTE.Text.Trim.ToLower & "."
            Else
                GoTo RestoreUI
            End If
        End If

        ' Specified and excluded extensions must not overlap. Substring(1) drops the leading
        ' character before splitting on dots, so ".jpg.png" and ".png.gif" yield {jpg, png} and
        ' {png, gif}. "png" is in both, so the search is refused and focus moves to the excluded
        ' box.
        If cbTS.Checked AndAlso cbTE.Checked Then
            Dim specified As New List(Of String), exception As New List(Of String)
            For Each part In tbTS.Text.Trim.ToLower.Substring(1).Split("."c)
                specified.Add(part)
            Next
            For Each part In tbTE.Text.Trim.ToLower.Substring(1).Split("."c)
                exception.Add(part)
            Next

            For Each s In specified
                For Each ex In exception
                    If s = ex Then
                        MsgBox(Nosa("specified_has_excluded"), MsgBoxStyle.Information)
                        tbTE.Select()
                        GoTo RestoreUI
                    End If
                Next
            Next
        End If

        ' Specify mode needs drive text, and file/folder mode needs at least one list entry. The
        ' whole-disk modes need neither.
        If rbSpecify.Checked Then
            If tbDrives.Text.Length < 1 Then
                MsgBox(Nosa("sel_drive1"), MsgBoxStyle.Information)
                GoTo RestoreUI
            End If
        ElseIf rbFF.Checked Then
            If lbFF.Items.Count < 1 Then
                MsgBox(Nosa("sel_ff1"), MsgBoxStyle.Information)
                GoTo RestoreUI
            End If
        End If

        ' From here the button acts as a pause control (Tag "F"), and the left-hand controls stay
        ' disabled until RestoreMainUI runs.
        bD2FFind.Text = Nosa("pause") : tt.SetToolTip(bD2FFind, Nosa("pause_tip")) : bD2FFind.Tag = "F"
        SetEnabled(False)   ' 禁用左边控件
        pD2FProgress.Visible = True
        lD2FProgText.Text = String.Empty
        lD2FProgText.Width = 0
        ' 清空集合
        scannedResult.Clear()
        comparedResult.Clear()
        finalResult.Clear()
        ' Old rows are removed and every size filter in the result window is re-ticked, so the new
        ' results start unfiltered.
        D2F_Result.tlv.Items.Clear()
        D2F_Result.cbSA.Checked = True  ' 因为没有该控件的CheckedChanged处理程序，手动重置过滤项目
        D2F_Result.cbSG.Checked = True
        D2F_Result.cbSH.Checked = True
        D2F_Result.cbSL.Checked = True
        D2F_Result.cbSM.Checked = True
        D2F_Result.cbSS.Checked = True
        D2F_Result.cbST.Checked = True
        D2F_Result.cbSE.Checked = True

        ' 重置计数器
        scannedFolders = 0
        scannedFiles = 0
        scannedSize = 0
        dupSize = 0

        ' 计时开始
        _startTime = Now
        _seconds = 0

        ' 扫描文件
        lD2FPrompt.Text = Nosa("start_scan")
        lD2FProgText.Text = "1/8"
        ' Progress widths are quarter-bar steps times 0.5, 1.5, 2.5 and 3.5, which gives 1/8, 3/8,
        ' 5/8 and 7/8 of the bar to match the step labels.
        lD2FProgText.Width = pD2FProgress.Width / 4 * 0.5

        ' For drives, scannedSize uses each ready drive's used space (total minus free) rather
        ' than a sum of scanned files. Drives that are not ready are skipped entirely.
        If rbSpecify.Checked Then
            For Each drive In selectedDrives
                Dim f As New DriveInfo(drive)
                If f.IsReady Then
                    scannedSize += (f.TotalSize - f.TotalFreeSpace)
                    ScanFiles(drive, True)
                End If
            Next
        ElseIf rbFF.Checked Then
            ' ff collects distinct lowercase folders: a file entry contributes its parent folder,
            ' and a directory entry contributes itself. ffCount counts every existing directory
            ' entry, duplicates included.
            Dim ff As New List(Of String)
            Dim ffCount As Integer
            For Each item In lbFF.Items
                If FileIO.FileSystem.FileExists(item.ToString) Then
                    If Not ff.Contains(New FileInfo(item.ToString).DirectoryName.ToLower) Then
                        ff.Add(New FileInfo(item.ToString).DirectoryName.ToLower)
                    End If
                ElseIf FileIO.FileSystem.DirectoryExists(item.ToString) Then
                    If Not ff.Contains(item.ToString.ToLower) Then
                        ff.Add(item.ToString.ToLower)
                    End If
                    ffCount += 1
                End If
            Next
            ' Example: the items C:\a\x.txt, C:\b\y.txt and folder C:\c give ff = {c:\a, c:\b,
            ' c:\c} and ffCount 1, so 2 is added to scannedFolders.
            scannedFolders += ff.Count - ffCount
            For Each item In lbFF.Items
                If FileIO.FileSystem.DirectoryExists(item.ToString) Then
                    ' A folder entry takes its size from the FileSystemObject and is scanned with
                    ' or without subfolders according to the subfolders setting. A file entry goes
                    ' through ScanFile and adds nothing to scannedSize here.
                    Dim fileSystem As New IWshRuntimeLibrary.FileSystemObjectClass
                    Dim folder = fileSystem.GetFolder(item.ToString)
                    scannedSize += CLng(folder.Size)

                    ScanFiles(item.ToString, My.Settings.subfolders)
                ElseIf FileIO.FileSystem.FileExists(item.ToString) Then
                    ScanFile(item.ToString)
                End If
            Next
        Else
            Dim drives = DriveInfo.GetDrives
            Dim systemDrive = Environment.GetEnvironmentVariable("SystemDrive")
            For Each drive In drives
                If drive.IsReady Then
                    ' rbAll scans every ready drive. rbExcept skips drives as the checkboxes ask.
                    ' If neither option is checked, this branch scans nothing.
                    If rbAll.Checked Then
                        scannedSize += (drive.TotalSize - drive.TotalFreeSpace)
                        ScanFiles(drive.Name, True)
                    ElseIf rbExcept.Checked Then
                        ' The system drive is matched on its first two characters, ignoring case;
                        ' for example, the name "C:\" and the variable "C:" both give "c:".
                        If cbSystem.Checked Then
                            ' windows
                            If drive.Name.ToLower.Substring(0, 2) = systemDrive.ToLower.Substring(0, 2) Then Continue For
                        End If
                        If cbCD.Checked Then
                            ' CDROM
                            If drive.DriveType = DriveType.CDRom Then Continue For
                        End If
                        If cbNetwork.Checked Then
                            ' Network
                            If drive.DriveType = DriveType.Network Then Continue For
                        End If
                        scannedSize += (drive.TotalSize - drive.TotalFreeSpace)
                        ScanFiles(drive.Name, True)
                    End If
                End If
            Next
        End If
        lD2FPrompt.Text = Nosa("finish_scan")

        ' 比较名称
        lD2FPrompt.Text = Nosa("start_comp")
        lD2FProgText.Text = "3/8: " & Nosa("comparing_1")
        lD2FProgText.Width = pD2FProgress.Width / 4 * 1.5
        Dim j As Integer = 0
        ' 对于筛选名称为空
        If cbSE.Checked AndAlso scannedResult.ContainsKey(0) Then
            ' When cbSE is on, the group under key 0 goes straight into comparedResult under a
            ' fixed key that reads back as size 0. It is then removed so the loop below does not
            ' compare it.
            comparedResult.Add("0000000000.0000", scannedResult(0))
            scannedResult.Remove(0)
        End If
        Dim sr = scannedResult.GetEnumerator
        While sr.MoveNext
            Dim de = sr.Current
            ' A key with a single path cannot hold a duplicate and is skipped. The prompt is
            ' refreshed only on the 1st, 27th, 53rd and later compared groups (j Mod 26 = 0).
            If de.Value.Count > 1 Then
                If j Mod 26 = 0 Then
                    lD2FPrompt.Text = Nosa("comparing") & de.Value(0) & " | " & de.Value(1) & "..."
                End If
                CompareFiles(de)
                j += 1
            End If
        End While
        sr.Dispose()
        scannedResult.Clear()
        lD2FPrompt.Text = Nosa("finish_comp")

        ' 排序
        lD2FPrompt.Text = Nosa("sort_result")
        lD2FProgText.Text = "5/8: " & Nosa("sorting")
        lD2FProgText.Width = pD2FProgress.Width / 4 * 2.5
        ' finalResult is rebuilt as a SortedDictionary ordered by DescComparer from a copy of
        ' comparedResult, which is then cleared.
        finalResult = New SortedDictionary(Of String, List(Of String))(comparedResult, New DescComparer)
        comparedResult.Clear()

        ' 加载结果
        lD2FPrompt.Text = Nosa("load_result2")
        lD2FProgText.Text = "7/8: " & Nosa("loading")
        lD2FProgText.Width = pD2FProgress.Width / 4 * 3.5

        ' isColored flips after each group, so every other group is drawn in the highlight colour.
        ' In smart mode, newisColored collects one kept path per non-empty group.
        Dim isColored As Boolean = False
        Dim fileSize As Long
        Dim lvi As ListViewItem, dfii As IWshRuntimeLibrary.File
        Dim newisColored As New List(Of String)
        With D2F_Result.tlv
            .BeginUpdate()
            Dim f = finalResult.GetEnumerator
            While f.MoveNext
                Dim d = f.Current
                Dim createdtime As Date = Nothing
                Dim pathlen As Integer = 0, namelen As Integer = 0, path As String = String.Empty
                ' The size is the key without its last five characters; for example,
                ' "0000000000.0000" gives "0000000000", which is 0.
                fileSize = CLng(d.Key.Substring(0, d.Key.Length - 5))
                Dim dv = d.Value.GetEnumerator
                While dv.MoveNext
                    Dim dr = dv.Current
                    dfii = New IWshRuntimeLibrary.FileSystemObjectClass().GetFile(dr)
                    ' Zero-byte groups never get a kept path, so path stays empty and they are not
                    ' added to newisColored.
                    If fileSize = 0 Then
                        ' 大小为0字节

                    ElseIf My.Settings.smart Then
                        ' In smart mode the first path is the baseline, and a later path replaces
                        ' it only when the created setting prefers its time ("L" for later, "E"
                        ' for earlier). Equal times are decided by parent path length (path
                        ' setting "S" or "L"), then by name length (name setting). If the times
                        ' differ but the setting does not favour that direction, the baseline
                        ' stays and no tie-break runs. Example with created "E" and path "S": B,
                        ' which is older than A, replaces A; C, which has B's time but a deeper
                        ' folder, does not.
                        If pathlen = 0 Then
                            ' 初始化基准
                            createdtime = dfii.DateCreated
                            pathlen = dfii.ParentFolder.Path.Length
                            namelen = dfii.Name.Length
                            path = dr
                        Else
                            If dfii.DateCreated > createdtime Then
                                ' (新)
                                If My.Settings.created = "L" Then
                                    ' 时间最后
                                    createdtime = dfii.DateCreated
                                    pathlen = dfii.ParentFolder.Path.Length
                                    namelen = dfii.Name.Length
                                    path = dr
                                End If
                            ElseIf dfii.DateCreated < createdtime Then
                                ' (旧)
                                If My.Settings.created = "E" Then
                                    ' 时间最早
                                    createdtime = dfii.DateCreated
                                    pathlen = dfii.ParentFolder.Path.Length
                                    namelen = dfii.Name.Length
                                    path = dr
                                End If
                            Else
                                ' (同)
                                If dfii.ParentFolder.Path.Length < pathlen Then
                                    ' (短)
                                    If My.Settings.path = "S" Then
                                        ' 目录深度最浅
                                        createdtime = dfii.DateCreated
                                        pathlen = dfii.ParentFolder.Path.Length
                                        namelen = dfii.Name.Length
                                        path = dr
                                    End If
                                ElseIf dfii.ParentFolder.Path.Length > pathlen Then
                                    ' (长)
                                    If My.Settings.path = "L" Then
                                        ' 目录深度最深
                                        createdtime = dfii.DateCreated
                                        pathlen = dfii.ParentFolder.Path.Length
                                        namelen = dfii.Name.Length
                                        path = dr
                                    End If
                                Else
                                    ' (同)
                                    If dfii.Name.Length < namelen Then
                                        ' (短)
                                        If My.Settings.name = "S" Then
                                            ' 文件名最短
                                            createdtime = dfii.DateCreated
                                            pathlen = dfii.ParentFolder.Path.Length
                                            namelen = dfii.Name.Length
                                            path = dr
                                        End If
                                    ElseIf dfii.Name.Length > namelen Then
                                        ' (长)
                                        If My.Settings.name = "L" Then
                                            ' 文件名最长
                                            createdtime = dfii.DateCreated
                                            pathlen = dfii.ParentFolder.Path.Length
                                            namelen = dfii.Name.Length
                                            path = dr
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' A directory entry gets its row details from the folder object and a file
                    ' entry from dfii. Both rows show name, parent path, group size, type, created
                    ' time and modified time.
                    If FileIO.FileSystem.DirectoryExists(dr) Then
                        Dim fs As New IWshRuntimeLibrary.FileSystemObjectClass
                        Dim folder = fs.GetFolder(dr)
                        lvi = .Items.Add(folder.Name)
                        lvi.SubItems.Add(folder.ParentFolder.Path)
                        lvi.SubItems.Add(IntelligentSize(fileSize))
                        lvi.SubItems.Add(folder.Type)
                        lvi.SubItems.Add(folder.DateCreated.ToString)
                        lvi.SubItems.Add(folder.DateLastModified.ToString)
                    Else
                        lvi = .Items.Add(dfii.Name)
                        lvi.SubItems.Add(dfii.ParentFolder.Path)
                        lvi.SubItems.Add(IntelligentSize(fileSize))
                        lvi.SubItems.Add(dfii.Type)
                        lvi.SubItems.Add(dfii.DateCreated.ToString)
                        lvi.SubItems.Add(dfii.DateLastModified.ToString)
                    End If
                    ' The row's Name is the full path, which lets the keeper loop find the row
                    ' with .Items.Item(path).
                    lvi.Name = dr
                    If isColored Then lvi.ForeColor = Color.FromArgb(4, 165, 240)
                    ' dupSize adds the group size once per row, so a group of three 1 MB files
                    ' adds 3 MB.
                    dupSize += fileSize
                    ' 添加额外属性-供后续调用
                    Dim dic As New Dictionary(Of String, String)
                    dic.Add("key", d.Key)
                    dic.Add("path", dr)
                    dic.Add("size", fileSize.ToString)
                    lvi.Tag = dic
                    ' 添加勾选
                    If My.Settings.smart Then
                        If fileSize = 0 Then
                            If Not My.Settings.keepempty Then lvi.Checked = True
                        Else
                            lvi.Checked = True
                        End If
                    End If
                End While
                dv.Dispose()
                isColored = Not isColored
                ' Only non-empty groups register a kept path, matching the rule applied while
                ' scanning the group.
                If My.Settings.smart AndAlso fileSize > 0 Then newisColored.Add(path)
            End While
            f.Dispose()

            ' 智能勾选 - 不勾选每组保留的文件
            If My.Settings.smart Then
                Dim n = newisColored.GetEnumerator
                While n.MoveNext
                    Dim nc = n.Current
                    ' The row is found through its Name, which is the full path set above.
                    .Items.Item(nc).Checked = False
                End While
                n.Dispose()
            End If

            ' BeginUpdate and EndUpdate bracket all the inserts so the list is not redrawn for
            ' each row.
            .EndUpdate()
        End With

        ' The completion sound plays only when the file exists and the button Tag is not "S", the
        ' idle value that RestoreMainUI sets.
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) AndAlso Not bD2FFind.Tag.ToString = "S" Then
            My.Computer.Audio.Play(My.Settings.play_sound)
        End If

        lD2FPrompt.Text = Nosa("done")
        lD2FProgText.Text = "100%: " & Nosa("done")
        lD2FProgText.Width = pD2FProgress.Width

        ' 更新统计信息
        With D2F_Result
            Dim sFile As String = String.Empty, sFolder As String = String.Empty
            Dim sDupFile As String = String.Empty, sGroup As String = String.Empty
            ' Singular labels are used only for a count of exactly 1; zero uses the plural.
            If scannedFiles = 1 Then
                sFile = Nosa("file1")
            Else
                sFile = Nosa("files")
            End If
            If scannedFolders = 1 Then
                sFolder = Nosa("folder")
            Else
                sFolder = Nosa("folders")
            End If
            If .tlv.Items.Count = 1 Then
                sDupFile = Nosa("dup_file")
            Else
                sDupFile = Nosa("dup_files")
            End If
            If finalResult.Count = 1 Then
                sGroup = Nosa("group")
            Else
                sGroup = Nosa("groups")
            End If
            ' Counts are formatted with group separators; for example, 12345 shows as 12,345 in an
            ' English culture.
            .lSScanned.Text = IntelligentSize(scannedSize) & ", " & Format(scannedFiles, "#,0") & " " & sFile & ", " & Format(scannedFolders, "#,0") & " " & sFolder
            .lSFound.Text = IntelligentSize(dupSize) & ", " & Format(.tlv.Items.Count, "#,0") & " " & sDupFile & ", " & Format(finalResult.Count, "#,0") & " " & sGroup
            ' The filtered figure starts equal to the found figure because every result filter was
            ' just re-ticked.
            .lSFiltered.Text = .lSFound.Text
            ' 计时结束
            _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now))
            .lSDone.Text = GetTimeWithUnit(_seconds)

            .Text = Nosa("result_title")
            Me.Tag = "L"
            ' The main form is reset before ShowDialog, which blocks until the result window
            ' closes. Return skips the RestoreUI label below.
            RestoreMainUI()
            .ShowDialog(Me)
            Return
        End With

' This label is reached only from the validation GoTo statements above.
RestoreUI:
        RestoreMainUI()
    End Sub
    ' 还原主界面
    Private Sub RestoreMainUI()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        tt.SetToolTip(bD2FFind, Nosa("find_tip2"))
        bD2FFind.Text = Nosa("find_now2")
        ' Tag "S" marks the idle state, so the next click starts a new search. The prompt text is
        ' reloaded through Nosa using the key stored in its AccessibleDescription.
        bD2FFind.Tag = "S"
        lD2FPrompt.Text = Nosa(lD2FPrompt.AccessibleDescription)
        SetEnabled(True)
    End Sub
#End Region

#Region "Buttons"
    ' 按钮MouseEnter
    Private Sub Buttons_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lLang.MouseEnter, lFB.MouseEnter, lTwitter.MouseEnter, lYTB.MouseEnter, lMenu.MouseEnter, lThemes.MouseEnter
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Hovering applies the "main" theme colour. Leaving sets Nothing, which drops the
        ' override.
        CType(sender, Control).BackColor = P_Declarer.theme("main")
    End Sub
    ' 按钮MouseLeave
    Private Sub Buttons_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lLang.MouseLeave, lFB.MouseLeave, lTwitter.MouseLeave, lYTB.MouseLeave, lMenu.MouseLeave, lThemes.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub
#End Region

#Region "Languages"
    Private Sub cmsLangs_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The previous language code is kept so a reload happens only when the choice actually
        ' changes.
        Dim worklang As String = My.Settings.lang
        cmsLangs.Visible = False
        ' The menu item's text maps to a language code. The translate item opens u_translate
        ' through OpenRes and leaves lang unchanged, as does any text not listed.
        Select Case e.ClickedItem.Text
            Case "English" : My.Settings.lang = "en"
            Case "Français" : My.Settings.lang = "fr"
            Case "Polski" : My.Settings.lang = "pl"
            Case "Русский" : My.Settings.lang = "ru"
            Case "Türkçe" : My.Settings.lang = "tr"
            Case "Italiano" : My.Settings.lang = "it"
            Case "Suomi" : My.Settings.lang = "fi"
            Case "Deutsch" : My.Settings.lang = "de"
            Case "Slovenščina" : My.Settings.lang = "sl"
            Case "العربية" : My.Settings.lang = "ar"
            Case "Português (Brasil)" : My.Settings.lang = "pt_br"
            Case "简体中文" : My.Settings.lang = "sc"
            Case "한국어" : My.Settings.lang = "ko"
            Case "繁體中文" : My.Settings.lang = "tc"
            Case Nosa("translate") : P_Services.OpenRes(My.Settings.u_translate)
        End Select
        ' Settings are saved on every click, whether or not the language changed.
        My.Settings.Save()
        If Not worklang = My.Settings.lang Then
            ' Loads langs\<code>.xml under startPath (for example langs\de.xml for "de"), keeps
            ' its LANG_TEXT element in xeL, and then has ReloadInterfacesWithLang refresh the
            ' interface.
            xdL.Load(startPath & "\langs\" & My.Settings.lang & ".xml") : xeL = xdL("LANG_TEXT")
            P_Services.ReloadInterfacesWithLang()
        End If
    End Sub
#End Region
End Class

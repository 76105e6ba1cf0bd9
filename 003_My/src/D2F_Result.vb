Imports System.IO
Imports BRIROVO.Utility

''' <summary>
''' The duplicate-finder result window. D2FW fills it after a scan, and bLoad opens it to load a
''' saved result. A saved result is a UTF-8 text file with one line per file: the group key, a
''' tab, and the full path.
''' </summary>
Public Class D2F_Result

    ''' <summary>
    ''' True while the size boxes are set together, so their CheckedChanged refills the list only
    ''' once.
    ''' </summary>
    Private _filtering As Boolean = False

#Region " Standard Form Cosmetics & Language "
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lClose.MouseEnter
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lClose.MouseLeave
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = Nothing
    End Sub

    Private Sub LoadLangText()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Text = Nosa(AccessibleDescription)
        P_Services.LoadControlsText(Me, Me.tt)
        chName.Text = Nosa("name")
        chPath.Text = Nosa("path")
        chSize.Text = Nosa("size")
        chType.Text = Nosa("type")
        chCreated.Text = Nosa("created")
        chModified.Text = Nosa("modified")
        ' The figures start right after the widest caption.
        Dim w As Integer = lScanned.Width
        If lFound.Width > w Then w = lFound.Width
        If lFiltered.Width > w Then w = lFiltered.Width
        If lDone.Width > w Then w = lDone.Width
        lSScanned.Left = lScanned.Left + w + 9
        lSFound.Left = lSScanned.Left
        lSFiltered.Left = lSScanned.Left
        lSDone.Left = lSScanned.Left
    End Sub

    Private Sub SetTheme()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        BackColor = theme("main")
        SetButtonsTheme(Me)
    End Sub

    ''' <summary>
    ''' The window is not disposed on a language change, so its text is loaded on every show. With
    ''' loadFromMain set (by D2FW.bLoad) it asks for a saved result first, and closes when none
    ''' is chosen.
    ''' </summary>
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        SetTheme()
        If loadFromMain Then
            loadFromMain = False
            Dim ofd As New OpenFileDialog With {.Filter = "*.txt|*.txt|*.*|*.*"}
            If ofd.ShowDialog(Me) = DialogResult.OK Then
                LoadResult(ofd.FileName)
            Else
                Close()
            End If
        End If
    End Sub
#End Region

    Private Sub Buttons_Click(sender As Object, e As EventArgs) Handles bPaths.Click, bRB.Click, bDel.Click, bMove.Click, bRun.Click, bLoc.Click, bPro.Click, bSave.Click, lClose.Click, tlv.DoubleClick
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bPaths"
                ' The dialog lists the distinct folders of the rows shown.
                D2F_CheckByPaths.clb.Items.Clear()
                For Each li As ListViewItem In tlv.Items
                    If Not D2F_CheckByPaths.clb.Items.Contains(li.SubItems(1).Text) Then D2F_CheckByPaths.clb.Items.Add(li.SubItems(1).Text)
                Next
                D2F_CheckByPaths.ShowDialog(Me)
            Case "bRB"
                RemoveChecked("REC")
            Case "bDel"
                RemoveChecked("DEL")
            Case "bMove"
                RemoveChecked("MOVE")
            Case "bRun", "tlv"
                For Each li As ListViewItem In tlv.SelectedItems
                    If FileIO.FileSystem.FileExists(li.Name) OrElse FileIO.FileSystem.DirectoryExists(li.Name) Then TFile.ExecFileFolder(li.Name)
                Next
            Case "bLoc"
                ' The path column holds the folder that contains the item.
                For Each li As ListViewItem In tlv.SelectedItems
                    If FileIO.FileSystem.DirectoryExists(li.SubItems(1).Text) Then TFile.ExecFileFolder(li.SubItems(1).Text)
                Next
            Case "bPro"
                For Each li As ListViewItem In tlv.SelectedItems
                    If FileIO.FileSystem.FileExists(li.Name) OrElse FileIO.FileSystem.DirectoryExists(li.Name) Then TFile.ShowProperty(Handle, li.Name)
                Next
            Case "bSave"
                Dim sfd As New SaveFileDialog With {.Filter = "*.txt|*.txt", .FileName = "WE_Duplicates_" & Format(Now, "yyyyMMdd")}
                If sfd.ShowDialog(Me) = DialogResult.OK Then
                    SaveResult(sfd.FileName)
                    MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
                End If
            Case "lClose"
                Close()
        End Select
    End Sub

    ''' <summary>
    ''' Checks the rows whose folder is checked in D2F_CheckByPaths.clb. Other rows keep their
    ''' state.
    ''' </summary>
    Public Sub CheckItemsByPaths()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        For Each li As ListViewItem In tlv.Items
            If D2F_CheckByPaths.clb.CheckedItems.Contains(li.SubItems(1).Text) Then li.Checked = True
        Next
    End Sub

    ''' <summary>
    ''' Recycles ("REC"), deletes ("DEL") or moves ("MOVE") the checked files after asking, then
    ''' drops the rows, and their paths in finalResult, that are gone from their place.
    ''' </summary>
    Private Sub RemoveChecked(ByVal action As String)
        If tlv.CheckedItems.Count < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim paths As New List(Of String)
        For Each li As ListViewItem In tlv.CheckedItems
            paths.Add(li.Name)
        Next
        If HasROMResources(String.Join("|", paths)) Then Exit Sub

        Dim target As String = String.Empty
        If action = "MOVE" Then
            Dim fbd As New FolderBrowserDialog With {.Description = Nosa("move_res3")}
            fbd.ShowDialog(Me)
            target = fbd.SelectedPath
            If target.Length < 1 Then Exit Sub
        ElseIf MsgBox(Nosa(IIf(action = "DEL", "del_prompt", "rec_prompt").ToString()), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim recycle As FileIO.RecycleOption = IIf(action = "DEL", FileIO.RecycleOption.DeletePermanently, FileIO.RecycleOption.SendToRecycleBin)

        tlv.BeginUpdate()
        ' Backwards, so removing a row never shifts one still to be visited.
        For i As Integer = tlv.Items.Count - 1 To 0 Step -1
            Dim li As ListViewItem = tlv.Items(i)
            If Not li.Checked Then Continue For
            Try
                If FileIO.FileSystem.FileExists(li.Name) Then
                    If action = "MOVE" Then
                        FileIO.FileSystem.MoveFile(li.Name, target & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                    Else
                        FileIO.FileSystem.DeleteFile(li.Name, FileIO.UIOption.OnlyErrorDialogs, recycle)
                    End If
                ElseIf FileIO.FileSystem.DirectoryExists(li.Name) Then
                    If action = "MOVE" Then
                        FileIO.FileSystem.MoveDirectory(li.Name, target & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                    Else
                        FileIO.FileSystem.DeleteDirectory(li.Name, FileIO.UIOption.OnlyErrorDialogs, recycle)
                    End If
                End If
            Catch ex As Exception
            End Try
            ' A cancelled or failed action keeps the row.
            If Not FileIO.FileSystem.FileExists(li.Name) AndAlso Not FileIO.FileSystem.DirectoryExists(li.Name) Then
                Dim key As String = CType(li.Tag, Dictionary(Of String, String))("key")
                finalResult(key).Remove(li.Name)
                If finalResult(key).Count = 0 Then finalResult.Remove(key)
                tlv.Items.RemoveAt(i)
            End If
        Next
        tlv.EndUpdate()
        lSFiltered.Text = Summary()
    End Sub

    ''' <summary>
    ''' Writes finalResult, one "key TAB path" line per file.
    ''' </summary>
    Public Sub SaveResult(ByVal file As String)
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim writer As New StreamWriter(file, False, System.Text.Encoding.UTF8)
        For Each kvp As KeyValuePair(Of String, List(Of String)) In finalResult
            For Each p As String In kvp.Value
                writer.WriteLine(kvp.Key & vbTab & p)
            Next
        Next
        writer.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds finalResult and the list from a file written by SaveResult. Paths that are gone
    ''' are skipped, and a group left with fewer than two files is dropped.
    ''' </summary>
    Public Sub LoadResult(ByVal file As String)
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        finalResult.Clear()
        For Each line As String In IO.File.ReadAllLines(file, System.Text.Encoding.UTF8)
            Dim parts() As String = line.Split(vbTab)
            If parts.Length <> 2 Then Continue For
            If Not FileIO.FileSystem.FileExists(parts(1)) AndAlso Not FileIO.FileSystem.DirectoryExists(parts(1)) Then Continue For
            If Not finalResult.ContainsKey(parts(0)) Then finalResult.Add(parts(0), New List(Of String))
            finalResult(parts(0)).Add(parts(1))
        Next
        Dim singles As New List(Of String)
        For Each kvp As KeyValuePair(Of String, List(Of String)) In finalResult
            If kvp.Value.Count < 2 Then singles.Add(kvp.Key)
        Next
        For Each key As String In singles
            finalResult.Remove(key)
        Next

        ' Every band is shown again; the flag keeps the boxes from refilling the list one by one.
        _filtering = True
        For Each cb As CheckBox In {cbSA, cbSG, cbSH, cbSL, cbSM, cbSS, cbST, cbSE}
            cb.Checked = True
        Next
        _filtering = False
        tlv.Items.Clear()
        LoadResultToList()
        lSScanned.Text = file
        lSFound.Text = Summary()
        lSFiltered.Text = lSFound.Text
        lSDone.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The size boxes filter the groups of finalResult shown in the list. "All" sets every band;
    ''' a band sets "All" to whether every band is checked.
    ''' </summary>
    Private Sub cbSizes_CheckedChanged(sender As Object, e As EventArgs) Handles cbSA.CheckedChanged, cbSG.CheckedChanged, _
                                       cbSH.CheckedChanged, cbSL.CheckedChanged, cbSM.CheckedChanged, cbSS.CheckedChanged, _
                                       cbST.CheckedChanged, cbSE.CheckedChanged
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        If _filtering Then Exit Sub
        _filtering = True
        If sender Is cbSA Then
            For Each cb As CheckBox In {cbSG, cbSH, cbSL, cbSM, cbSS, cbST, cbSE}
                cb.Checked = cbSA.Checked
            Next
        Else
            cbSA.Checked = cbSG.Checked AndAlso cbSH.Checked AndAlso cbSL.Checked AndAlso cbSM.Checked AndAlso cbSS.Checked AndAlso cbST.Checked AndAlso cbSE.Checked
        End If
        _filtering = False
        tlv.Items.Clear()
        LoadResultToList()
        lSFiltered.Text = Summary()
    End Sub

    ''' <summary>
    ''' Whether the size box of a group's band is checked. The bands are those of ScanFiles.
    ''' </summary>
    Private Function BandChecked(ByVal size As Long) As Boolean
        Select Case size
            Case 0
                Return cbSE.Checked
            Case 1 To 10239
                Return cbST.Checked
            Case 10240 To 102399
                Return cbSS.Checked
            Case 102400 To 1048575
                Return cbSM.Checked
            Case 1048576 To 16777215
                Return cbSL.Checked
            Case 16777216 To 134217727
                Return cbSH.Checked
            Case Else
                Return cbSG.Checked
        End Select
    End Function

    ''' <summary>
    ''' The size, file count and group count of the rows shown, in the form of lSFound.
    ''' </summary>
    Private Function Summary() As String
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim size As Long = 0
        Dim groups As New List(Of String)
        For Each li As ListViewItem In tlv.Items
            Dim info As Dictionary(Of String, String) = CType(li.Tag, Dictionary(Of String, String))
            size += CLng(info("size"))
            If Not groups.Contains(info("key")) Then groups.Add(info("key"))
        Next
        Return IntelligentSize(size) & ", " & Format(tlv.Items.Count, "#,0") & " " & Nosa(IIf(tlv.Items.Count = 1, "dup_file", "dup_files").ToString()) & ", " &
            Format(groups.Count, "#,0") & " " & Nosa(IIf(groups.Count = 1, "group", "groups").ToString())
    End Function

    ''' <summary>
    ''' Fills the list from finalResult, one row per file, the groups of the checked size bands
    ''' only. With smart selection on, every file but one per group is checked.
    ''' </summary>
    Public Sub LoadResultToList()
        If Not P_Declarer.startPath Like "*Debug" Then On Error Resume Next

        Dim bR As Boolean = False
        Dim li As New List(Of String)
        tlv.BeginUpdate()

        For Each iD2f As KeyValuePair(Of String, List(Of String)) In finalResult

            Dim cT As DateTime = New DateTime
            Dim pCL As Integer = 0
            Dim nL As Integer = 0
            Dim bL As String = String.Empty

            ' The key minus its last five characters is the group's size in bytes.
            Dim groupSize As Long = CLng(iD2f.Key.Substring(0, iD2f.Key.Length - 5))

            ' Groups whose size band is unchecked in this window stay out of the list.
            If Not BandChecked(groupSize) Then Continue For

            For Each c As String In iD2f.Value

                Dim fp As IWshRuntimeLibrary.File = New IWshRuntimeLibrary.FileSystemObjectClass().GetFile(c)

                ' Empty groups get no keeper. bL stays empty and nothing is added to li
                ' for them.
                If groupSize = 0 Then

                ElseIf My.Settings.smart Then
                    ' Smart selection keeps one file per group. The first file is the
                    ' candidate. A later file replaces it only by creation time. Path
                    ' length is consulted only on equal times, and name length only on
                    ' equal paths. An earlier criterion that differs ends the test even
                    ' when its setting does not favour either direction.
                    If pCL = 0 Then
                        cT = fp.DateCreated
                        pCL = fp.ParentFolder.Path.Length
                        nL = fp.Name.Length
                        bL = c
                    Else
                        If fp.DateCreated > cT Then
                            If My.Settings.created = "L" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        ElseIf fp.DateCreated < cT Then
                            If My.Settings.created = "E" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        ElseIf fp.ParentFolder.Path.Length < pCL Then
                            If My.Settings.path = "S" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        ElseIf fp.ParentFolder.Path.Length > pCL Then
                            If My.Settings.path = "L" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        ElseIf fp.Name.Length < nL Then
                            If My.Settings.name = "S" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        ElseIf fp.Name.Length > nL Then
                            If My.Settings.name = "L" Then
                                cT = fp.DateCreated
                                pCL = fp.ParentFolder.Path.Length
                                nL = fp.Name.Length
                                bL = c
                            End If
                        End If
                    End If
                End If

                Dim item As ListViewItem
                If FileIO.FileSystem.DirectoryExists(c) Then
                    Dim fso As New IWshRuntimeLibrary.FileSystemObjectClass
                    Dim folder As IWshRuntimeLibrary.Folder = fso.GetFolder(c)
                    item = tlv.Items.Add(folder.Name)
                    item.SubItems.Add(folder.ParentFolder.Path)
                    item.SubItems.Add(IntelligentSize(groupSize))
                    item.SubItems.Add(folder.Type)
                    item.SubItems.Add(folder.DateCreated.ToString())
                    item.SubItems.Add(folder.DateLastModified.ToString())
                Else
                    item = tlv.Items.Add(fp.Name)
                    item.SubItems.Add(fp.ParentFolder.Path)
                    item.SubItems.Add(IntelligentSize(groupSize))
                    item.SubItems.Add(fp.Type)
                    item.SubItems.Add(fp.DateCreated.ToString())
                    item.SubItems.Add(fp.DateLastModified.ToString())
                End If

                With item
                    ' The full path becomes the item's Name so the keeper can be found by
                    ' key after loading.
                    .Name = c
                    ' Every other group is drawn blue so neighbouring groups can be told
                    ' apart.
                    If bR Then
                        .ForeColor = Color.FromArgb(4, 165, 240)
                    End If

                    ' dupSize adds the group size once per listed file, the kept copy
                    ' included.
                    dupSize += groupSize

                    Dim info As New Dictionary(Of String, String)
                    info.Add("key", iD2f.Key)
                    info.Add("path", c)
                    info.Add("size", groupSize.ToString())
                    .Tag = info

                    ' In smart mode every file is checked first, and the keepers are
                    ' unchecked after all items exist. Empty files stay checked unless
                    ' keepempty is set.
                    If My.Settings.smart Then
                        If groupSize = 0 Then
                            If My.Settings.keepempty = False Then .Checked = True
                        Else
                            .Checked = True
                        End If
                    End If
                End With
            Next

            bR = Not bR
            If My.Settings.smart AndAlso groupSize > 0 Then li.Add(bL)

        Next

        If My.Settings.smart Then
            For Each s As String In li
                ' Items(s) finds the item by the Name set above.
                tlv.Items(s).Checked = False
            Next
        End If

        tlv.EndUpdate()
    End Sub

End Class

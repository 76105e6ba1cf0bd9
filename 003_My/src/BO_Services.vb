Imports System.IO
Imports System.Text.RegularExpressions
Imports BRIROVO.Utility.TFile
Module BO_Services
    ''' <summary>
    ''' Set while BOLoadSource fills the source list, so the checks it restores are not copied to
    ''' the target list.
    ''' </summary>
    Public loadingSource As Boolean

    ''' <summary>
    ''' Lists the folders, then the files, of a folder in the source list. Items already in the
    ''' target list are shown checked.
    ''' </summary>
    Public Sub BOLoadSource(ByVal path As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim fd As IWshRuntimeLibrary.Folder = New IWshRuntimeLibrary.FileSystemObject().GetFolder(path)
        Dim subFolders = fd.SubFolders, files = fd.Files
        ' A folder that can't be listed leaves the list as it was.
        If subFolders Is Nothing OrElse files Is Nothing Then Exit Sub
        With BOW
            Dim targets As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each l As ListViewItem In .tlvTarget.Items
                targets.Add(l.Text)
            Next
            loadingSource = True
            .tlvSource.BeginUpdate()
            .tlvSource.Items.Clear()
            .ilSource.Images.Clear()
            ' Image 0 is the folder icon, as in ilTarget.
            .ilSource.Images.Add(My.Resources.folder16_2)
            Dim li As ListViewItem
            For Each f As IWshRuntimeLibrary.Folder In subFolders
                li = .tlvSource.Items.Add(f.Name, 0)
                ' Folder sizes are not computed; they sort as 0.
                li.SubItems.Add("").Tag = "BYNUM0"
                li.SubItems.AddRange({f.Type, f.DateLastModified.ToString, f.DateCreated.ToString, f.DateLastAccessed.ToString})
                li.Tag = New Dictionary(Of String, String) From {{"path", f.Path}}
                li.Checked = targets.Contains(f.Path)
            Next
            For Each f As IWshRuntimeLibrary.File In files
                Dim icon As Icon = GetFileIcon(f.Path, IconSize.Small, False)
                If icon IsNot Nothing Then .ilSource.Images.Add(icon) Else .ilSource.Images.Add(My.Resources.file16)
                li = .tlvSource.Items.Add(f.Name, .ilSource.Images.Count - 1)
                li.SubItems.Add(IntelligentSize(f.Size)).Tag = "BYNUM" & f.Size.ToString
                li.SubItems.AddRange({f.Type, f.DateLastModified.ToString, f.DateCreated.ToString, f.DateLastAccessed.ToString})
                li.Tag = New Dictionary(Of String, String) From {{"path", f.Path}}
                li.Checked = targets.Contains(f.Path)
            Next
            .tlvSource.EndUpdate()
            loadingSource = False
            .lCurrentPath.Tag = path
            .lCurrentPath.Text = Nosa("curr_path") & path
        End With
    End Sub

    ''' <summary>
    ''' Reloads the folder shown in the source list, so it shows what a file operation changed.
    ''' </summary>
    Private Sub BOReloadSource()
        If Not startPath Like "*Debug" Then On Error Resume Next
        If BOW.lCurrentPath.Tag IsNot Nothing Then BOLoadSource(BOW.lCurrentPath.Tag.ToString)
    End Sub

    ''' <summary>
    ''' Drops a target whose path has gone, after it was deleted or moved.
    ''' </summary>
    Private Sub BORemoveGoneTarget(ByVal fp As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        If File.Exists(fp) OrElse Directory.Exists(fp) Then Exit Sub
        Dim l As ListViewItem = BOW.tlvTarget.FindItemWithText(fp, False, 0, False)
        If l IsNot Nothing Then BOW.tlvTarget.Items.Remove(l)
    End Sub

    ''' <summary>
    ''' Recycles or deletes the targets; t holds their paths joined by "|".
    ''' </summary>
    Public Sub BODeleteResources(ByVal t As String, ByVal permanently As Boolean)
        If HasROMResources(t) Then Exit Sub
        If MsgBox(Nosa(IIf(permanently, "del_right", "rb_right").ToString), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        Dim ro As FileIO.RecycleOption = IIf(permanently, FileIO.RecycleOption.DeletePermanently, FileIO.RecycleOption.SendToRecycleBin)
        For Each fp As String In t.Split("|"c)
            Try
                If File.Exists(fp) Then
                    FileIO.FileSystem.DeleteFile(fp, FileIO.UIOption.OnlyErrorDialogs, ro)
                ElseIf Directory.Exists(fp) Then
                    FileIO.FileSystem.DeleteDirectory(fp, FileIO.UIOption.OnlyErrorDialogs, ro)
                End If
            Catch ex As Exception
            End Try
            BORemoveGoneTarget(fp)
        Next
        BOReloadSource()
    End Sub

    ''' <summary>
    ''' Asks for the destination folder of a copy or move. Returns "" on Cancel, or when the
    ''' folder is one of the targets or lies inside one.
    ''' </summary>
    Private Function BOSelectDestination(ByVal t As String, ByVal description As String, ByVal refused As String) As String
        Dim fbd As New FolderBrowserDialog With {.Description = Nosa(description)}
        fbd.ShowDialog()
        Dim dest As String = fbd.SelectedPath
        If dest.Length < 1 Then Return ""
        Dim sep As String = Path.DirectorySeparatorChar
        For Each fp As String In t.Split("|"c)
            If (dest & sep).ToLower.StartsWith(fp.ToLower.TrimEnd(sep) & sep) Then
                MsgBox(Nosa(refused) & vbNewLine & fp & " -> " & dest, MsgBoxStyle.Exclamation)
                Return ""
            End If
        Next
        Return dest
    End Function

    ''' <summary>
    ''' Copies the targets into a chosen folder. A copy into the item's own folder gets the name
    ''' "WE Copy n - name".
    ''' </summary>
    Public Sub BOCopyResources(ByVal t As String)
        Dim dest As String = BOSelectDestination(t, "copy_res1", "cannot_copy")
        If dest.Length < 1 Then Exit Sub
        For Each fp As String In t.Split("|"c)
            Try
                Dim isFile As Boolean = File.Exists(fp)
                Dim name As String = Path.GetFileName(fp)
                If String.Equals(Path.GetDirectoryName(fp), dest, StringComparison.OrdinalIgnoreCase) Then
                    For I As Integer = 0 To 1000
                        If Not (File.Exists(dest & "\WE Copy " & I & " - " & name) OrElse Directory.Exists(dest & "\WE Copy " & I & " - " & name)) Then
                            name = "WE Copy " & I & " - " & name : Exit For
                        End If
                    Next
                End If
                If isFile Then
                    FileIO.FileSystem.CopyFile(fp, dest & "\" & name, FileIO.UIOption.AllDialogs)
                ElseIf Directory.Exists(fp) Then
                    FileIO.FileSystem.CopyDirectory(fp, dest & "\" & name, FileIO.UIOption.AllDialogs)
                End If
            Catch ex As Exception
            End Try
        Next
        BOReloadSource()
    End Sub

    ''' <summary>
    ''' Moves the targets into a chosen folder and drops the moved ones from the target list.
    ''' </summary>
    Public Sub BOMoveResources(ByVal t As String)
        If HasROMResources(t) Then Exit Sub
        Dim dest As String = BOSelectDestination(t, "move_res1", "cannot_move")
        If dest.Length < 1 Then Exit Sub
        For Each fp As String In t.Split("|"c)
            ' Moving into the item's own folder stops the rest of the batch.
            If String.Equals(Path.GetDirectoryName(fp), dest, StringComparison.OrdinalIgnoreCase) Then
                MsgBox(Nosa("cannot_move2") & vbNewLine & fp & " -> " & dest, MsgBoxStyle.Information)
                Exit For
            End If
            Try
                If File.Exists(fp) Then
                    FileIO.FileSystem.MoveFile(fp, dest & "\" & Path.GetFileName(fp), FileIO.UIOption.AllDialogs)
                ElseIf Directory.Exists(fp) Then
                    FileIO.FileSystem.MoveDirectory(fp, dest & "\" & Path.GetFileName(fp), FileIO.UIOption.AllDialogs)
                End If
            Catch ex As Exception
            End Try
            BORemoveGoneTarget(fp)
        Next
        BOReloadSource()
    End Sub

    ''' <summary>
    ''' Fills the renamer's list with the targets' names and shows it; the renamer renames.
    ''' </summary>
    Public Sub BORenameResources(ByVal t As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        If HasROMResources(t) Then Exit Sub
        With BO_Renamer
            .tlvPreview.Items.Clear()
            For Each fp As String In t.Split("|"c)
                Dim li As ListViewItem = .tlvPreview.Items.Add(Path.GetFileName(fp))
                li.SubItems.Add("")
                li.Tag = New Dictionary(Of String, String) From {{"path", fp}}
            Next
            ' Load fills the new names the first time; later the fields keep their values.
            BORenamePreview(.tbPattern.Text, CInt(.nudStart.Value), GetCaseCodeByIndex(.cbCase.SelectedIndex), .tlvPreview)
            .ShowDialog()
        End With
        BOReloadSource()
    End Sub

    ''' <summary>
    ''' Shows each item's new name in its second column. In the pattern, * stands for the
    ''' original name and a run of # for a serial number from start, padded with zeros to the
    ''' run's length. A pattern without a dot, or ending in one, keeps the extension; any other
    ''' dot gives the new extension. The case code is applied last.
    ''' </summary>
    Public Sub BORenamePreview(ByVal pattern As String, ByVal start As Integer, ByVal caseCode As String, ByVal tlv As ListView)
        pattern = pattern.Trim
        Dim keepExt As Boolean = pattern.EndsWith(".") OrElse Not pattern.Contains(".")
        If pattern.EndsWith(".") Then pattern = pattern.Substring(0, pattern.Length - 1)
        tlv.BeginUpdate()
        For i As Integer = 0 To tlv.Items.Count - 1
            Dim oldName As String = tlv.Items(i).Text
            Dim serial As Integer = start + i
            Dim n As String = Regex.Replace(pattern, "#+", Function(m) serial.ToString.PadLeft(m.Length, "0"c))
            n = n.Replace("*", Path.GetFileNameWithoutExtension(oldName))
            If keepExt Then n &= Path.GetExtension(oldName)
            Dim ext As String = Path.GetExtension(n)
            Dim base As String = n.Substring(0, n.Length - ext.Length)
            Select Case caseCode
                Case "FIRST" : If base.Length > 0 Then base = base.Substring(0, 1).ToUpper & base.Substring(1)
                Case "LOWER_NAME" : base = base.ToLower
                Case "LOWER_EXT" : ext = ext.ToLower
                Case "LOWER_ALL" : base = base.ToLower : ext = ext.ToLower
                Case "UPPER_NAME" : base = base.ToUpper
                Case "UPPER_EXT" : ext = ext.ToUpper
                Case "UPPER_ALL" : base = base.ToUpper : ext = ext.ToUpper
            End Select
            tlv.Items(i).SubItems(1).Text = base & ext
        Next
        tlv.EndUpdate()
    End Sub

    ''' <summary>
    ''' The case code of a cbCase index, in the order of its items; "NO" when nothing is chosen.
    ''' </summary>
    Public Function GetCaseCodeByIndex(ByVal index As Integer) As String
        Select Case index
            Case 1 : Return "FIRST"
            Case 2 : Return "LOWER_NAME"
            Case 3 : Return "LOWER_EXT"
            Case 4 : Return "LOWER_ALL"
            Case 5 : Return "UPPER_NAME"
            Case 6 : Return "UPPER_EXT"
            Case 7 : Return "UPPER_ALL"
            Case Else : Return "NO"
        End Select
    End Function

    ''' <summary>
    ''' Asks for a template name until it is new and holds none of the characters the stored
    ''' templates use as separators. Returns "" on Cancel, or when a rename keeps the name.
    ''' </summary>
    Public Function InputTemplateName(ByVal defaultName As String, ByVal action As String) As String
        If Not startPath Like "*Debug" Then On Error Resume Next
        InputTemplateName = String.Empty
        Do
            InputTemplateName = InputBox(Nosa("input_set"), , defaultName).Trim
            If InputTemplateName.Length < 1 Then
                Exit Do
            ElseIf InputTemplateName.IndexOfAny({":"c, "|"c, Chr(34)}) > -1 Then
                MsgBox(Nosa("invalid_char1"), MsgBoxStyle.Information)
            ElseIf InputTemplateName.ToLower = BO_Renamer.cbTemplates.Text.ToLower AndAlso action = "R" Then
                InputTemplateName = "" : Exit Do
            ElseIf BO_Renamer.cbTemplates.FindStringExact(InputTemplateName) > -1 Then
                MsgBox(Nosa("set_exist"), MsgBoxStyle.Information)
            Else : Exit Do : End If
        Loop
    End Function

    ''' <summary>
    ''' Strips the characters a file name can't hold from the pattern; *, # and . stay.
    ''' </summary>
    Public Sub BOCheckPattern(ByVal tb As TextBox)
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim s As String = tb.Text
        For Each c As Char In "\/:?""<>|"
            s = s.Replace(c, "")
        Next
        If s <> tb.Text Then
            MsgBox(Nosa("invalid_char1"), MsgBoxStyle.Exclamation)
            tb.Text = s : tb.SelectionStart = s.Length
        End If
    End Sub

    ''' <summary>
    ''' Checks the output settings: a file in an existing folder and, in custom mode, a field.
    ''' </summary>
    Public Function BOOutputChecker() As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim f As String = My.Settings.bo_output_file.Trim
        If f.Length < 1 OrElse Not Directory.Exists(Path.GetDirectoryName(f)) Then
            MsgBox(Nosa("specify_file"), MsgBoxStyle.Information) : Return False
        End If
        If My.Settings.bo_output_mode <> "S" AndAlso My.Settings.bo_output_fields.Length < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the targets to bo_output_file. Standard mode writes one full path a line; custom
    ''' mode writes the chosen fields (N name, P folder, F full path, S size, T type, C created,
    ''' M modified, A accessed), with an optional header, separated by commas in a .csv file and
    ''' by tabs otherwise. The header uses the captions of BO_Outputter's field boxes.
    ''' </summary>
    Public Sub BOOutputResources()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim outputFile As String = My.Settings.bo_output_file.Trim
        Dim fields As String = IIf(My.Settings.bo_output_mode = "S", "F", My.Settings.bo_output_fields).ToString
        Dim header As Boolean = My.Settings.bo_output_mode <> "S" AndAlso My.Settings.bo_output_header
        Dim csv As Boolean = outputFile.ToLower.EndsWith(".csv")
        Dim sep As String = IIf(csv, ",", vbTab).ToString
        Dim unit As String = My.Settings.bo_output_unit
        Dim fmt As String = "#,0" & IIf(My.Settings.bo_output_precision > 0, "." & New String("0"c, My.Settings.bo_output_precision), "").ToString
        Dim lines As New List(Of String)
        Dim cells As New List(Of String)
        If header Then
            For Each c As Char In fields
                cells.Add(Nosa(Choose(InStr("NPFSTCMA", c), "name1", "path1", "fpath1", "size1", "type1", "created2", "modified2", "acc_date_s").ToString))
            Next
            lines.Add(BOJoinCells(cells, csv, sep))
        End If
        Dim fso As New IWshRuntimeLibrary.FileSystemObject
        For Each l As ListViewItem In BOW.tlvTarget.Items
            Dim fp As String = l.Text
            Dim isFile As Boolean = File.Exists(fp)
            Dim size As Long = If(isFile, New FileInfo(fp).Length, FSGetFolderSize(fp))
            Dim info As FileSystemInfo = IIf(isFile, New FileInfo(fp), New DirectoryInfo(fp))
            cells.Clear()
            For Each c As Char In fields
                Select Case c
                    Case "N"c : cells.Add(Path.GetFileName(fp))
                    Case "P"c : cells.Add(Path.GetDirectoryName(fp))
                    Case "F"c : cells.Add(fp)
                    Case "S"c
                        Select Case unit
                            Case "S" : cells.Add(IntelligentSize(size))
                            Case "B" : cells.Add(Format(size, "#,0") & Nosa("bytes"))
                            Case Else
                                Dim power As Integer = InStr("KMGT", unit)
                                cells.Add(Format(size / 1024 ^ power, fmt) & " " & unit & "B")
                        End Select
                    Case "T"c : cells.Add(If(isFile, fso.GetFile(fp).Type, fso.GetFolder(fp).Type))
                    Case "C"c : cells.Add(info.CreationTime.ToString)
                    Case "M"c : cells.Add(info.LastWriteTime.ToString)
                    Case "A"c : cells.Add(info.LastAccessTime.ToString)
                End Select
            Next
            lines.Add(BOJoinCells(cells, csv, sep))
        Next
        Err.Clear()
        File.WriteAllLines(outputFile, lines, System.Text.Encoding.UTF8)
        If Err.Number <> 0 Then MsgBox(Err.Description & vbNewLine & outputFile, MsgBoxStyle.Exclamation) : Exit Sub
        If MsgBox(Nosa("view_res"), MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then ExecFileFolder(outputFile)
    End Sub

    ''' <summary>
    ''' One output line: the cells joined by the separator, each in double quotes for a .csv file.
    ''' </summary>
    Private Function BOJoinCells(ByVal cells As List(Of String), ByVal csv As Boolean, ByVal sep As String) As String
        If Not csv Then Return Join(cells.ToArray, sep)
        Return """" & Join(cells.ToArray, """" & sep & """") & """"
    End Function

    ''' <summary>
    ''' Sets BO_Pro's attributes on every target and, where checked, its created, modified and
    ''' accessed times. Lists the targets it could not change.
    ''' </summary>
    Public Sub BOChangeProperties()
        Dim failed As String = String.Empty
        With BO_Pro
            For Each l As ListViewItem In BOW.tlvTarget.Items
                Try
                    Dim info As FileSystemInfo = IIf(Directory.Exists(l.Text), New DirectoryInfo(l.Text), New FileInfo(l.Text))
                    ' The times go first, as a read-only file may refuse them afterwards.
                    If .cbCDC.Checked Then info.CreationTime = .dtpDCD.Value.Date + .dtpDCT.Value.TimeOfDay
                    If .cbCDM.Checked Then info.LastWriteTime = .dtpDMD.Value.Date + .dtpDMT.Value.TimeOfDay
                    If .cbCDA.Checked Then info.LastAccessTime = .dtpDAD.Value.Date + .dtpDAT.Value.TimeOfDay
                    Dim a As FileAttributes = info.Attributes And Not (FileAttributes.Archive Or FileAttributes.ReadOnly Or FileAttributes.Hidden Or FileAttributes.System)
                    If .cbArchive.Checked Then a = a Or FileAttributes.Archive
                    If .cbReadonly.Checked Then a = a Or FileAttributes.ReadOnly
                    If .cbHidden.Checked Then a = a Or FileAttributes.Hidden
                    If .cbSys.Checked Then a = a Or FileAttributes.System
                    info.Attributes = a
                Catch ex As Exception
                    failed &= l.Text & vbNewLine
                End Try
            Next
        End With
        If failed.Length > 0 Then
            MsgBox(failed & "--------------------------------------------------------------" & vbNewLine & Nosa("cannot_chg_pro"), MsgBoxStyle.Information)
        Else
            MsgBox(Nosa("chg_pro_succ"), MsgBoxStyle.Information)
        End If
        BOReloadSource()
    End Sub
End Module

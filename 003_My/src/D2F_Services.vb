' Scans folders or single files into scannedResult, a table of paths keyed by file length, and
' drops paths that fail the filters. The filters are the exclusion list, recycle-bin folders,
' system and hidden attributes, size bands and extension categories, all read from D2FW's
' checkboxes and My.Settings. CompareFiles takes one entry of that table, splits its paths by a
' content hash, and adds each group of two or more paths to comparedResult. The long loops poll
' bFind.Tag and call Application.DoEvents, so the form keeps handling input and can pause the
' work. LoadScanScope and SaveScanScope move the scan scope between the form and letter-coded
' settings strings, SaveSettingsD2F stores the OPTW options, and SetEnabled switches the scope
' controls on or off together.
Imports IWshRuntimeLibrary
Imports System.Text
Imports System.IO
Imports System.Security.Cryptography

Module D2F_Services

    ''' <summary>
    ''' Recursive walk that records every file passing the filters under its length in
    ''' scannedResult. Because of On Error Resume Next, a failing call such as GetFiles on a folder
    ''' that cannot be read leaves its variable Nothing, and the Nothing checks below then end the
    ''' visit instead of stopping the whole scan.
    ''' </summary>
    Friend Sub ScanFiles(ByVal path As String, ByVal subFolders As Boolean)
        On Error Resume Next
        With D2FW

            ' The test runs before scannedFolders is incremented, so the prompt is refreshed on
            ' the visits made at counts 0, 99, 198 and so on, not on every folder.
            If scannedFolders Mod 99 = 0 Then

                .lPrompt.Text = Nosa("scanning") & path & "..."

            End If

            ' While the tag is "P", the scan blocks here and sleeps in 10 ms steps while pumping
            ' messages. That lets the form's handlers run and change the tag again.
            If .bFind.Tag.ToString = "P" Then
                While .bFind.Tag.ToString = "P"
                    Threading.Thread.Sleep(10)
                    Application.DoEvents()
                End While
            End If

            ' System Files Process
            For Each rPath As String In My.Settings.exclude.ToLower.Split("|"c)
                ' Adding "\" to both sides makes the match stop at a folder boundary, so an
                ' excluded "c:\data" skips "c:\data\x" but not "c:\database". Both sides are
                ' lowered, so the match ignores case.
                If (path.ToLower & "\").StartsWith(rPath & "\", StringComparison.Ordinal) Then
                    Return
                End If
            Next
            ' Matches the recycle folder at the root of any drive letter and every path below it.
            If (path.ToUpper & "\") Like "?:\$RECYCLE.BIN\*" Then Return

            Dim entry As New DirectoryInfo(path)
            ' New never returns Nothing by itself. This check only takes effect when the
            ' constructor failed and On Error Resume Next left entry unset.
            If entry Is Nothing Then Return

            Dim dfiles As FileInfo()
            dfiles = entry.GetFiles
            If dfiles Is Nothing Then Return

            ' Counted only after the listing succeeded, so excluded, recycle and unreadable
            ' folders do not add to scannedFolders or scannedFiles.
            scannedFolders += 1
            scannedFiles += dfiles.Length

            ' Save spurious empty folder to scanned result
            If .cbSE.Checked = True Then
                ' When cbSE is checked, a folder with no files and no subfolders is stored under
                ' key 0, next to any zero-byte files, and the visit ends because there is nothing
                ' to descend into.
                If dfiles.Length + entry.GetDirectories.Length = 0 Then
                    If scannedResult.ContainsKey(0) = False Then
                        scannedResult.Add(0, New List(Of String))
                    End If
                    scannedResult(0).Add(entry.FullName)
                    Exit Sub
                End If
            End If

            ' File Matched settings would be recorded.
            For Each inf As FileInfo In dfiles

                ' Each file goes through the filters in order: attributes, size band, extension
                ' category, then exclusion. The first filter that rejects it moves on to the next
                ' file, so a file is recorded only if it passes every filter.
                If inf Is Nothing Then
                    Continue For
                End If

                ' System and hidden attribute files skip
                If My.Settings.sys = True Then
                    If (inf.Attributes And FileAttributes.System) > 0 Then
                        Continue For
                    End If
                End If
                If My.Settings.hidden = True Then
                    If (inf.Attributes And FileAttributes.Hidden) > 0 Then
                        Continue For
                    End If
                End If

                ' Skip settings
                Select Case inf.Length
                    ' Bands, in bytes as the boxes are labelled (KB = 1024): under 10 KB, 10 KB to
                    ' under 100 KB, 100 KB to under 1 MB, 1 MB to under 16 MB, 16 MB to under 128
                    ' MB, and 128 MB or more. A 20,000-byte file falls in the cbSS band.
                    Case 0
                        If .cbSE.Checked = False Then Continue For
                    Case 1 To 10239
                        If .cbST.Checked = False Then Continue For
                    Case 10240 To 102399
                        If .cbSS.Checked = False Then Continue For
                    Case 102400 To 1048575
                        If .cbSM.Checked = False Then Continue For
                    Case 1048576 To 16777215
                        If .cbSL.Checked = False Then Continue For
                    Case 16777216 To 134217727
                        If .cbSH.Checked = False Then Continue For
                    Case Is > 134217727
                        If .cbSG.Checked = False Then Continue For
                    Case Else
                        Continue For
                End Select

                ' Zero-byte files skip all type filtering. If the empty band let them through,
                ' they are recorded whatever their extension.
                If inf.Length <> 0 Then
                    ' Extend .Ext.
                    Dim ext As String = inf.Extension.ToLower & "."

                    ' Type settings + excluded types
                    If ext.Length < 2 Then
                        ' A file without an extension yields ext = "." of length 1, and it is kept
                        ' only when cbTNoExt is checked.
                        If .cbTNoExt.Checked = False Then
                            Continue For
                        End If
                    Else
                        ' The categories are tried in a fixed order and the first hit ends the
                        ' search. The trailing dot added to ext ends the token, so ".mp." cannot
                        ' be found inside a list that holds ".mp3.".
                        Dim matched As Boolean = False
                        If .cbTAu.Checked Then
                            If My.Settings.p_audio.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTV.Checked Then
                            If My.Settings.p_videos.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTD.Checked Then
                            If My.Settings.p_docs.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTI.Checked Then
                            If My.Settings.p_images.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTAp.Checked Then
                            If My.Settings.d2f_apps.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTC.Checked Then
                            If My.Settings.p_comed.Contains(ext) Then matched = True
                        End If
                        If Not matched AndAlso .cbTExt.Checked Then
                            ' cbTExt matches any real extension (at least ".x.", three characters)
                            ' that appears in none of the six category lists, taken together as
                            ' one string.
                            If ext.Length > 2 Then
                                If Not (My.Settings.p_audio & _
                                    My.Settings.p_videos & _
                                    My.Settings.p_docs & _
                                    My.Settings.p_images & _
                                    My.Settings.d2f_apps & _
                                    My.Settings.p_comed).Contains(ext) Then matched = True
                            End If
                        End If
                        ' If no checked category matched, the specified list is the last chance.
                        ' With cbTS unchecked, the file is dropped.
                        If Not matched Then
                            If .cbTS.Checked Then
                                If Not specifiedExts.Contains(ext) Then Continue For
                            Else
                                Continue For
                            End If
                        End If
                    End If

                    ' The exclusion check runs after a positive match, so an extension listed in
                    ' excludedExts is dropped even if a category or the specified list accepted
                    ' it.
                    If .cbTE.Checked Then
                        If ext.Length > 1 Then
                            If excludedExts.Contains(ext) Then
                                Continue For
                            End If
                        End If
                    End If
                End If

                ' All saving operations and deconstructing
                If scannedResult.ContainsKey(inf.Length) = False Then
                    ' Grouping by exact byte length gathers the only files that can be identical,
                    ' which is the bucket shape CompareFiles expects.
                    scannedResult.Add(inf.Length, New List(Of String))
                End If
                scannedResult(inf.Length).Add(inf.FullName)

            Next

            ' Pumps messages once per folder, after its files, so the UI stays responsive during
            ' long scans.
            Application.DoEvents()

            ' Into sub folder
            Dim dirs As DirectoryInfo()
            If subFolders Then
                dirs = entry.GetDirectories
                For Each dir As DirectoryInfo In dirs
                    If dir Is Nothing Then
                        Continue For
                    End If
                    ' Each recursive call sets up its own On Error Resume Next, so an error in one
                    ' subfolder does not end the walk of its siblings.
                    ScanFiles(dir.FullName, subFolders)
                Next
            End If

        End With

    End Sub

    ''' <summary>
    ''' Applies the same filters as ScanFiles to one file path. Unlike ScanFiles, it adds to
    ''' scannedFiles and scannedSize before the attribute, size and type filters run, so files those
    ''' filters reject are still counted.
    ''' </summary>
    Friend Sub ScanFile(ByVal one As String)
        On Error Resume Next

        Dim inf As New FileInfo(one)
        If inf Is Nothing Then Return
        For Each path As String In My.Settings.exclude.ToLower.Split("|"c)
            ' The exclusion test here uses a Like pattern on the file's directory: exclude entry +
            ' "\*" against directory + "\". For example, an entry "c:\tmp" matches the directory
            ' "c:\tmp\sub".
            If (inf.DirectoryName.ToLower & "\") Like (path & "\*") Then
                Return
            End If
        Next
        If (inf.DirectoryName.ToUpper & "\") Like "?:\$RECYCLE.BIN\*" Then Return
        scannedFiles += 1
        scannedSize += inf.Length

        If My.Settings.sys = True Then
            If (inf.Attributes And FileAttributes.System) > 0 Then
                Return
            End If
        End If
        If My.Settings.hidden = True Then
            If (inf.Attributes And FileAttributes.Hidden) > 0 Then
                Return
            End If
        End If

        Select Case inf.Length
            Case 0
                If D2FW.cbSE.Checked = False Then Return
            Case 1 To 10239
                If D2FW.cbST.Checked = False Then Return
            Case 10240 To 102399
                If D2FW.cbSS.Checked = False Then Return
            Case 102400 To 1048575
                If D2FW.cbSM.Checked = False Then Return
            Case 1048576 To 16777215
                If D2FW.cbSL.Checked = False Then Return
            Case 16777216 To 134217727
                If D2FW.cbSH.Checked = False Then Return
            Case Is > 134217727
                If D2FW.cbSG.Checked = False Then Return
            Case Else
                Return
        End Select

        If inf.Length <> 0 Then
            ' Same extension encoding as in ScanFiles: ".JPG" becomes ".jpg.", and a file with no
            ' extension becomes ".".
            Dim ext As String = inf.Extension.ToLower & "."
            If ext.Length < 2 Then
                If D2FW.cbTNoExt.Checked = False Then
                    Return
                End If
            Else
                Dim matched As Boolean = False
                If D2FW.cbTAu.Checked Then
                    If My.Settings.p_audio.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTV.Checked Then
                    If My.Settings.p_videos.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTD.Checked Then
                    If My.Settings.p_docs.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTI.Checked Then
                    If My.Settings.p_images.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTAp.Checked Then
                    If My.Settings.d2f_apps.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTC.Checked Then
                    If My.Settings.p_comed.Contains(ext) Then matched = True
                End If
                If Not matched AndAlso D2FW.cbTExt.Checked Then
                    If ext.Length > 2 Then
                        If Not (My.Settings.p_audio & _
                            My.Settings.p_videos & _
                            My.Settings.p_docs & _
                            My.Settings.p_images & _
                            My.Settings.d2f_apps & _
                            My.Settings.p_comed).Contains(ext) Then matched = True
                    End If
                End If
                If Not matched Then
                    If D2FW.cbTS.Checked Then
                        If Not specifiedExts.Contains(ext) Then Return
                    Else
                        Return
                    End If
                End If
            End If

            If D2FW.cbTE.Checked Then
                If ext.Length > 1 Then
                    If excludedExts.Contains(ext) Then
                        Return
                    End If
                End If
            End If
        End If

        If scannedResult.ContainsKey(inf.Length) = False Then
            scannedResult.Add(inf.Length, New List(Of String))
        End If
        scannedResult(inf.Length).Add(inf.FullName)
    End Sub

    ''' <summary>
    ''' Splits one same-length bucket into groups by content fingerprint. Every path in the bucket
    ''' shares kvpFiles.Key, so all files of one call take the same hashing branch and their
    ''' fingerprints can be compared.
    ''' </summary>
    Friend Sub CompareFiles(ByRef kvpFiles As KeyValuePair(Of Long, List(Of String)))

        ' On Error Resume Next is turned on only when startPath does not end in "Debug". Otherwise
        ' errors are raised.
        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        If D2FW.bFind.Tag.ToString = "P" Then
            While D2FW.bFind.Tag.ToString = "P"
                Threading.Thread.Sleep(10)
                Application.DoEvents()
            End While
        End If

        Dim md5PR As New System.Security.Cryptography.MD5CryptoServiceProvider

        Dim fs As FileStream
        Dim sb As StringBuilder
        Dim byHash() As Byte
        ' A 36-byte buffer for the sampled mode. In the MD5 branches it is replaced by the 16-byte
        ' hash array.
        Dim miniFWHash() As Byte = New Byte(35) {}

        Dim comparedRes As New Dictionary(Of String, List(Of String))
        For Each evf As String In kvpFiles.Value
            If FileIO.FileSystem.FileExists(evf) Then
                ' Reset for each file, so that when the stream constructor fails under On Error
                ' Resume Next, the check below skips the file instead of reusing the previous
                ' stream.
                fs = Nothing
                If My.Settings.full Then
                    fs = New FileStream(evf, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
                    md5PR.ComputeHash(fs)
                    miniFWHash = md5PR.Hash
                Else
                    ' When full comparison is off, files at or above basesize megabytes are
                    ' fingerprinted by 36 raw bytes read from offset 995 instead of by MD5. With
                    ' basesize 10, that applies to files of 10,485,760 bytes and up.
                    If kvpFiles.Key >= My.Settings.basesize * 1024 * 1024 Then
                        fs = New FileStream(evf, FileMode.Open, FileAccess.Read, FileShare.Read)
                        fs.Seek(995, SeekOrigin.Begin)
                        fs.Read(miniFWHash, 0, 36)
                    Else
                        fs = New FileStream(evf, FileMode.Open, FileAccess.Read, FileShare.Read, 8192)
                        md5PR.ComputeHash(fs)
                        miniFWHash = md5PR.Hash
                    End If
                End If

                ' Skips a file whose stream could not be opened. Such a file ends up in no group.
                If fs Is Nothing Then Continue For
                fs.Close()
                ' The fingerprint becomes an uppercase hex string, two characters per byte: 32 for
                ' MD5, 72 for a 36-byte sample. This string is the grouping key.
                sb = New StringBuilder()
                byHash = miniFWHash
                For Each b As Byte In byHash
                    sb.Append(String.Format("{0:X2}", b))
                Next

                If Not comparedRes.ContainsKey(sb.ToString) Then
                    comparedRes.Add(sb.ToString, New List(Of String))
                End If
                comparedRes(sb.ToString).Add(evf)

                Application.DoEvents()
            End If

        Next

        ' Releases the MD5 provider's resources once the bucket is done.
        md5PR.Clear()

        ' Add to public compared result
        Dim iD As Integer = 0
        ' Only fingerprints shared by more than one path become duplicate groups. Each key is the
        ' length padded to ten digits plus a four-digit group index, so a plain string sort
        ' follows size. For example, two groups of 2048-byte files get "0000002048.0000" and
        ' "0000002048.0001".
        For Each kvp As KeyValuePair(Of String, List(Of String)) In comparedRes
            If kvp.Value.Count > 1 Then
                ' The first group of a size takes ".0000" and later groups use iD, which has
                ' counted the earlier groups, so the second group becomes ".0001".
                If comparedResult.ContainsKey(Format(CDbl(kvpFiles.Key), "0000000000") & ".0000") Then
                    comparedResult.Add(Format(CDbl(kvpFiles.Key), "0000000000") & "." & Format(iD, "0000"), kvp.Value)
                Else
                    comparedResult.Add(Format(CDbl(kvpFiles.Key), "0000000000") & ".0000", kvp.Value)
                End If
                iD += 1
            End If
        Next

    End Sub

    ''' <summary>
    ''' Restores the scan scope on D2FW from the letter-coded settings sel_res, sel_size and
    ''' sel_type. An empty string in any of them applies that section's defaults.
    ''' </summary>
    Friend Sub LoadScanScope()

        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        With D2FW

            ' Load Result
            If My.Settings.sel_res.Length < 1 Then
                ' With no saved scope, the default is every drive except the System, CD and
                ' Network kinds.
                .rbExcept.Checked = True
                .cbSystem.Checked = True
                .cbCD.Checked = True
                .cbNetwork.Checked = True
            ElseIf My.Settings.sel_res = "A" Then
                .rbAll.Checked = True
            ElseIf My.Settings.sel_res.Contains("AE|") Then
                .rbExcept.Checked = True
                ' After "AE|", the letters S, C and N mark which of the three exclusion boxes were
                ' checked.
                .cbSystem.Checked = My.Settings.sel_res.Contains("S")
                .cbCD.Checked = My.Settings.sel_res.Contains("C")
                .cbNetwork.Checked = My.Settings.sel_res.Contains("N")
            ElseIf My.Settings.sel_res.Contains("OD|") Then
                .rbSpecify.Checked = True
                .tbDrives.Text = String.Empty
                selectedDrives.Clear()
                Dim rD As DriveInfo
                Dim rNMString As String = String.Empty
                For Each rName As String In My.Settings.sel_res.Split("|"c)
                    ' Only tokens containing a colon are treated as drives, so the "OD" prefix
                    ' token is skipped. Drives that are not ready are left out of both
                    ' selectedDrives and the text box.
                    If rName.Contains(":") Then
                        rD = New DriveInfo(rName)
                        If rD.IsReady Then
                            rNMString = rD.VolumeLabel & " (" & rD.Name.ToUpper.Replace(":\", ":") & ")"
                            If rD.DriveType = DriveType.Network Then
                                ' For a network drive, the share name from the Windows Script Host
                                ' FileSystemObject replaces the volume label. For example, the
                                ' text becomes "share (Z:)".
                                rNMString = CType(New IWshRuntimeLibrary.FileSystemObjectClass().GetDrive(rD.Name), IWshRuntimeLibrary.IDrive).ShareName & " (" & rD.Name.ToUpper.Replace(":\", ":") & ")"
                            End If

                            selectedDrives.Add(rName)
                            .tbDrives.Text &= rNMString & ", "
                        End If
                    End If
                Next
                If .tbDrives.Text.Length > 0 Then
                    ' Removes the trailing ", " (two characters) left by the loop.
                    .tbDrives.Text = .tbDrives.Text.Substring(0, .tbDrives.Text.Length - 2)
                End If
            ElseIf My.Settings.sel_res.Contains("OF|") Then
                .rbFF.Checked = True
                .lbFF.Items.Clear()
                For Each fff As String In My.Settings.sel_res.Split("|"c)
                    ' Only tokens naming an existing file or folder are restored. Paths that no
                    ' longer exist drop out of the list.
                    If FileIO.FileSystem.FileExists(fff) OrElse FileIO.FileSystem.DirectoryExists(fff) Then
                        .lbFF.Items.Add(fff)
                    End If
                Next
            End If

            ' Load Size
            If My.Settings.sel_size.Length < 1 Then
                ' Toggling ends with cbSA unchecked and makes its CheckedChanged run at least
                ' once, whatever its earlier state. The bands from 100 KB upward are then checked.
                .cbSA.Checked = True
                .cbSA.Checked = False
                .cbSG.Checked = True
                .cbSH.Checked = True
                .cbSL.Checked = True
                .cbSM.Checked = True
            Else
                ' The letters G, H, L, M, S, T and E map to the seven size boxes. cbSA ends up
                ' checked only when all seven are.
                .cbSG.Checked = My.Settings.sel_size.Contains("G")
                .cbSH.Checked = My.Settings.sel_size.Contains("H")
                .cbSL.Checked = My.Settings.sel_size.Contains("L")
                .cbSM.Checked = My.Settings.sel_size.Contains("M")
                .cbSS.Checked = My.Settings.sel_size.Contains("S")
                .cbST.Checked = My.Settings.sel_size.Contains("T")
                .cbSE.Checked = My.Settings.sel_size.Contains("E")
                .cbSA.Checked = .cbSG.Checked AndAlso _
                    .cbSH.Checked AndAlso _
                    .cbSL.Checked AndAlso _
                    .cbSM.Checked AndAlso _
                    .cbSS.Checked AndAlso _
                    .cbST.Checked AndAlso _
                    .cbSE.Checked
            End If

            ' Load Type
            If My.Settings.sel_type.Length < 1 Then
                ' Same toggle as the size section, applied to cbTA. The six category boxes are
                ' then checked, and the extension, no-extension, specified and excluded boxes are
                ' not set here.
                .cbTA.Checked = True
                .cbTA.Checked = False
                .cbTAu.Checked = True
                .cbTV.Checked = True
                .cbTD.Checked = True
                .cbTI.Checked = True
                .cbTAp.Checked = True
                .cbTC.Checked = True
            Else
                ' The letters A, V, D, I, P, C, E, W, S and X map to the ten type boxes. These C
                ' and S are separate from the C and S in sel_res.
                .cbTAu.Checked = My.Settings.sel_type.Contains("A")
                .cbTV.Checked = My.Settings.sel_type.Contains("V")
                .cbTD.Checked = My.Settings.sel_type.Contains("D")
                .cbTI.Checked = My.Settings.sel_type.Contains("I")
                .cbTAp.Checked = My.Settings.sel_type.Contains("P")
                .cbTC.Checked = My.Settings.sel_type.Contains("C")
                .cbTExt.Checked = My.Settings.sel_type.Contains("E")
                .cbTNoExt.Checked = My.Settings.sel_type.Contains("W")
                .cbTS.Checked = My.Settings.sel_type.Contains("S")
                .cbTE.Checked = My.Settings.sel_type.Contains("X")
                .cbTA.Checked = .cbTAu.Checked AndAlso _
                    .cbTV.Checked AndAlso _
                    .cbTD.Checked AndAlso _
                    .cbTI.Checked AndAlso _
                    .cbTAp.Checked AndAlso _
                    .cbTC.Checked AndAlso _
                    .cbTExt.Checked AndAlso _
                    .cbTNoExt.Checked AndAlso _
                    .cbTS.Checked AndAlso _
                    .cbTE.Checked
                ' The saved type lists are put back into their text boxes only when their box is
                ' checked.
                If .cbTS.Checked Then
                    .tbTS.Text = My.Settings.specified_types
                End If
                If .cbTE.Checked Then
                    .tbTE.Text = My.Settings.excluded_types
                End If
            End If

        End With

    End Sub

    ''' <summary>
    ''' Writes the form's scope back in the same letter codes that LoadScanScope reads, then saves
    ''' the settings.
    ''' </summary>
    Friend Sub SaveScanScope()
        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        With D2FW

            ' Save Result
            If .rbAll.Checked Then
                My.Settings.sel_res = "A"
            ElseIf .rbExcept.Checked Then
                My.Settings.sel_res = "AE|"
                If .cbSystem.Checked Then My.Settings.sel_res &= "S"
                If .cbCD.Checked Then My.Settings.sel_res &= "C"
                If .cbNetwork.Checked Then My.Settings.sel_res &= "N"
            ElseIf .rbSpecify.Checked Then
                ' Builds "OD|" followed by the drive names, each ending in "|". The last bar is
                ' cut only when at least one name was added (length above 3), so "OD|X|Y" results,
                ' and "OD|" stays as it is when the list is empty.
                My.Settings.sel_res = "OD|"
                For Each rName As String In selectedDrives
                    My.Settings.sel_res &= rName & "|"
                Next
                If My.Settings.sel_res.Length > 3 Then
                    My.Settings.sel_res = My.Settings.sel_res.Substring(0, My.Settings.sel_res.Length - 1)
                End If
            ElseIf .rbFF.Checked Then
                My.Settings.sel_res = "OF|"
                For Each ffp In .lbFF.Items
                    My.Settings.sel_res &= ffp.ToString & "|"
                Next
                If My.Settings.sel_res.Length > 3 Then
                    My.Settings.sel_res = My.Settings.sel_res.Substring(0, My.Settings.sel_res.Length - 1)
                End If
            End If

            ' Save Size
            My.Settings.sel_size = String.Empty
            ' Size letters are written in the fixed order G, H, L, M, S, T, E. LoadScanScope only
            ' tests for each letter, so the order does not matter when reading.
            If .cbSG.Checked Then
                My.Settings.sel_size &= "G"
            End If
            If .cbSH.Checked Then
                My.Settings.sel_size &= "H"
            End If
            If .cbSL.Checked Then
                My.Settings.sel_size &= "L"
            End If
            If .cbSM.Checked Then
                My.Settings.sel_size &= "M"
            End If
            If .cbSS.Checked Then
                My.Settings.sel_size &= "S"
            End If
            If .cbST.Checked Then
                My.Settings.sel_size &= "T"
            End If
            If .cbSE.Checked Then
                My.Settings.sel_size &= "E"
            End If

            ' Save Types
            My.Settings.sel_type = String.Empty
            If .cbTAu.Checked Then
                My.Settings.sel_type &= "A"
            End If
            If .cbTV.Checked Then
                My.Settings.sel_type &= "V"
            End If
            If .cbTD.Checked Then
                My.Settings.sel_type &= "D"
            End If
            If .cbTI.Checked Then
                My.Settings.sel_type &= "I"
            End If
            If .cbTAp.Checked Then
                My.Settings.sel_type &= "P"
            End If
            If .cbTC.Checked Then
                My.Settings.sel_type &= "C"
            End If
            If .cbTExt.Checked Then
                My.Settings.sel_type &= "E"
            End If
            If .cbTNoExt.Checked Then
                My.Settings.sel_type &= "W"
            End If
            If .cbTS.Checked Then
                My.Settings.sel_type &= "S"
            End If
            If .cbTS.Checked Then
                ' A blank box leaves the earlier specified_types value in place instead of
                ' clearing it. The same holds for excluded_types below.
                If .tbTS.Text.Trim.Length > 0 Then
                    My.Settings.specified_types = .tbTS.Text.Trim
                End If
            End If
            If .cbTE.Checked Then
                My.Settings.sel_type &= "X"
            End If
            If .cbTE.Checked Then
                If .tbTE.Text.Trim.Length > 0 Then
                    My.Settings.excluded_types = .tbTE.Text.Trim
                End If
            End If

            ' Save All
            My.Settings.Save()
        End With
    End Sub

    ''' <summary>
    ''' Enables or disables the scope panels, reset links and buttons on D2FW, plus two panels on
    ''' P_Frame, all in one call.
    ''' </summary>
    Friend Sub SetEnabled(ByVal enabled As Boolean)

        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        With D2FW
            .pDrives.Enabled = enabled
            .pSize.Enabled = enabled
            .pTypes.Enabled = enabled
            .llResetRes.Enabled = enabled
            .llResetSizes.Enabled = enabled
            .llResetTypes.Enabled = enabled
            .bReset.Enabled = enabled
            .bLoad.Enabled = enabled
            .bOpt.Enabled = enabled
        End With

        P_Frame.pBottom.Enabled = enabled
        P_Frame.pModule.Enabled = enabled

    End Sub

    ''' <summary>
    ''' Copies the OPTW option controls into My.Settings and saves them. A message box then reports
    ''' either the error or success.
    ''' </summary>
    Friend Sub SaveSettingsD2F()
        If startPath Like "*Debug" = False Then
            On Error Resume Next
        End If

        With My.Settings
            .subfolders = OPTW.cbSub.Checked
            .sys = OPTW.cbSys.Checked
            .hidden = OPTW.cbHidden.Checked

            .basesize = CInt(OPTW.nudSize.Value)
            .full = OPTW.rbFC.Checked
            .smart = OPTW.cbSmart.Checked

            ' The path, name and created options are stored as one-letter flags: S or L, S or L,
            ' and E or L.
            .path = IIf(OPTW.rbShort.Checked, "S", "L").ToString()
            .name = IIf(OPTW.rbShortN.Checked, "S", "L").ToString()
            .created = IIf(OPTW.rbEarly.Checked, "E", "L").ToString()
            .keepempty = OPTW.cbEmpty.Checked
            Dim s1 As String = "|"
            ' The exclusion string starts with "|" and each existing folder is followed by "|",
            ' for example "|c:\a|c:\b|". Folders that no longer exist are dropped.
            For Each rPath As Object In OPTW.lbD2FExclude.Items
                If FileIO.FileSystem.DirectoryExists(rPath.ToString) Then
                    s1 &= rPath.ToString & "|"
                End If
            Next
            .exclude = s1
            .Save()
        End With

        ' Under On Error Resume Next, any error in the block above is still recorded in Err. Its
        ' description is shown and the success message is skipped.
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
    End Sub

End Module

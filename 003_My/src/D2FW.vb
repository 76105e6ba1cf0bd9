' Collects the criteria for a duplicate-file search and runs it, then shows the outcome in
' D2F_Result. The criteria are the scope (all drives, drives minus system/CD/network ones, chosen
' drives, or a list of files and folders), size groups, and type groups with specified or excluded
' extensions. bFind_Click checks the entries and resets shared collections and counters such as
' scannedResult, comparedResult, finalResult and scannedSize. It then runs four steps in order:
' ScanFiles/ScanFile, CompareFiles, sorting into finalResult, and D2F_Result.LoadResultToList.
' bFind.Tag holds the search state: "S" is idle, "F" is running and "P" is paused. Elapsed time is
' added up in _seconds across pauses, measured from _startTime.
Imports System.IO

Imports P_Declarer
Imports D2F_Declarer
Imports System.Runtime.InteropServices

Public Class D2FW

    ''' <summary>
    ''' Start of the current running stretch of a search; reset when a search starts and when it
    ''' resumes from pause.
    ''' </summary>
    Private _startTime As DateTime
    ''' <summary>
    ''' Seconds from finished running stretches; each pause and the final step add the stretch since
    ''' _startTime.
    ''' </summary>
    Private _seconds As Long = 0

    ''' <summary>
    ''' Only a close started by the user is cancelled, so the form stays open; closes for other
    ''' reasons, such as shutdown or the application exiting, go ahead.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub Something_Click(sender As Object, e As EventArgs) Handles llClsFF.Click, bLoad.Click, bOpt.Click, llSelDrives.Click, llSelFF.Click, llResetRes.Click, llResetSizes.Click, llResetTypes.Click
        ' Outside a start path ending in "Debug", errors in this handler are skipped line by line
        ' instead of raised; every handler in the class begins the same way.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bLoad"
                ' A fresh, empty finalResult with the descending comparer and loadFromMain = True
                ' are set before the result dialog opens from here.
                finalResult = New SortedDictionary(Of String, List(Of String))(New DescComparer())
                loadFromMain = True
                D2F_Result.ShowDialog(Me)
            Case "bOpt"
                P_Frame.ModuleButtons_Click(P_Frame.bOPT, New EventArgs())
                OPTW.OPTButtons_Click(OPTW.bD2F, New EventArgs())
            Case "llSelDrives"
                D2F_DrivesSelector.ShowDialog(Me)
            Case "llSelFF"
                P_ResourcesSelector.Tag = "D2F"
                P_ResourcesSelector.ShowDialog(Me)
            Case "llClsFF"
                lbFF.Items.Clear()
            Case "llResetRes"
                If Not rbExcept.Checked Then rbExcept.Checked = True
                If Not cbSystem.Checked Then cbSystem.Checked = True
                If Not cbCD.Checked Then cbCD.Checked = True
                If Not cbNetwork.Checked Then cbNetwork.Checked = True
            Case "llResetSizes"
                ' Setting cbSA to True and then False makes cbAll_CheckedChanged clear every size
                ' box, even if cbSA was already False, which alone would raise no event; the next
                ' lines then check only G, H, L and M.
                cbSA.Checked = True
                cbSA.Checked = False
                cbSG.Checked = True
                cbSH.Checked = True
                cbSL.Checked = True
                cbSM.Checked = True
            Case "llResetTypes"
                ' Same toggle as for sizes: all type boxes are cleared through
                ' cbAll_CheckedChanged, then six are checked again, leaving cbTExt, cbTNoExt, cbTS
                ' and cbTE unchecked.
                cbTA.Checked = True
                cbTA.Checked = False
                cbTAu.Checked = True
                cbTV.Checked = True
                cbTD.Checked = True
                cbTI.Checked = True
                cbTAp.Checked = True
                cbTC.Checked = True
        End Select
    End Sub

    'Sub - Something Was Checked Or Not Checked
    Private Sub cbSizes_CheckedChanged(sender As Object, e As EventArgs) Handles cbSG.CheckedChanged, _
                                       cbSH.CheckedChanged, cbSL.CheckedChanged, cbSM.CheckedChanged, cbSS.CheckedChanged, _
                                       cbST.CheckedChanged, cbSE.CheckedChanged, cbSE.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Keeps cbSA in line with the seven size boxes: all unchecked clears it, all checked sets
        ' it, and a mix leaves it as it was. Changing it here raises cbAll_CheckedChanged, which
        ' only reapplies the same value.
        If Not cbSG.Checked AndAlso Not cbSH.Checked AndAlso Not cbSL.Checked AndAlso Not cbSM.Checked AndAlso Not cbSS.Checked AndAlso Not cbST.Checked AndAlso Not cbSE.Checked Then
            cbSA.Checked = False
        ElseIf cbSG.Checked AndAlso cbSH.Checked AndAlso cbSL.Checked AndAlso cbSM.Checked AndAlso cbSS.Checked AndAlso cbST.Checked AndAlso cbSE.Checked Then
            cbSA.Checked = True
        End If
    End Sub

    'Sub - Something Was Checked Or Not Checked
    Private Sub cbTypes_CheckedChanged(sender As Object, e As EventArgs) Handles cbTAu.CheckedChanged, _
                                       cbTD.CheckedChanged, cbTI.CheckedChanged, cbTV.CheckedChanged, cbTAp.CheckedChanged, _
                                       cbTC.CheckedChanged, cbTExt.CheckedChanged, cbTNoExt.CheckedChanged, cbTS.CheckedChanged, _
                                       cbTE.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Same rule for cbTA over the ten type boxes.
        If Not cbTAu.Checked AndAlso Not cbTV.Checked AndAlso Not cbTD.Checked AndAlso Not cbTI.Checked AndAlso Not cbTAp.Checked AndAlso Not cbTC.Checked AndAlso Not cbTExt.Checked AndAlso Not cbTNoExt.Checked AndAlso Not cbTS.Checked AndAlso Not cbTE.Checked Then
            cbTA.Checked = False
        ElseIf cbTAu.Checked AndAlso cbTV.Checked AndAlso cbTD.Checked AndAlso cbTI.Checked AndAlso cbTAp.Checked AndAlso cbTC.Checked AndAlso cbTExt.Checked AndAlso cbTNoExt.Checked AndAlso cbTS.Checked AndAlso cbTE.Checked Then
            cbTA.Checked = True
        End If

        Dim cb As Control = DirectCast(sender, Control)

        ' Checking cbTS or cbTE moves focus to its extension text box, so the user can type the
        ' list at once.
        If cb.Name = "cbTS" AndAlso cbTS.Checked Then
            tbTS.Select()
        ElseIf cb.Name = "cbTE" AndAlso cbTE.Checked Then
            tbTE.Select()
        End If

    End Sub

    'Sub - Check / Uncheck All
    Private Sub cbAll_CheckedChanged(sender As Object, e As EventArgs) Handles cbSA.CheckedChanged, cbTA.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The sender's name decides which group follows its "all" box; each assignment can raise
        ' the group handler, which leaves the "all" box as it is because the group now matches it.
        If CType(sender, Control).Name = "cbTA" Then
            cbTAu.Checked = cbTA.Checked
            cbTV.Checked = cbTA.Checked
            cbTD.Checked = cbTA.Checked
            cbTI.Checked = cbTA.Checked
            cbTAp.Checked = cbTA.Checked
            cbTC.Checked = cbTA.Checked
            cbTExt.Checked = cbTA.Checked
            cbTNoExt.Checked = cbTA.Checked
            cbTS.Checked = cbTA.Checked
            cbTE.Checked = cbTA.Checked
        Else
            cbSG.Checked = cbSA.Checked
            cbSH.Checked = cbSA.Checked
            cbSL.Checked = cbSA.Checked
            cbSM.Checked = cbSA.Checked
            cbSS.Checked = cbSA.Checked
            cbST.Checked = cbSA.Checked
            cbSE.Checked = cbSA.Checked
        End If
    End Sub

    'Sub - Keep "All But Excludes the Following Drive(s)" Checked
    Private Sub cbExcept_CheckedChanged(sender As Object, e As EventArgs) Handles cbSystem.CheckedChanged, cbCD.CheckedChanged, cbNetwork.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Any change to the three exclusion boxes, unchecking included, selects the "all but
        ' excluded" option.
        rbExcept.Checked = True
    End Sub

    'Sub - Reset the Conditions
    Private Sub bReset_Click(sender As Object, e As EventArgs) Handles bReset.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Clearing cbSA and cbTA before setting the single boxes keeps the "all" handlers from
        ' overwriting them later; a True "all" box is first cleared, which clears its group.
        rbExcept.Checked = True
        cbSystem.Checked = True
        cbCD.Checked = True
        cbNetwork.Checked = True
        cbSA.Checked = False
        cbSS.Checked = False
        cbST.Checked = False
        cbSE.Checked = False
        cbSG.Checked = True
        cbSH.Checked = True
        cbSL.Checked = True
        cbSM.Checked = True
        cbTA.Checked = False
        cbTExt.Checked = False
        cbTNoExt.Checked = False
        cbTS.Checked = False
        cbTE.Checked = False
        cbTAu.Checked = True
        cbTV.Checked = True
        cbTD.Checked = True
        cbTI.Checked = True
        cbTAp.Checked = True
        cbTC.Checked = True
    End Sub

    'Sub - Find Duplicated Files
    Public Sub bFind_Click(sender As Object, e As EventArgs) Handles bFind.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' A Tag of "F" or "P" makes the button a pause/resume toggle; any other value, normally
        ' "S", starts a new search.
        Select Case bFind.Tag.ToString()
            Case "F"
                'Sub - Continue or pause
                tt.SetToolTip(bFind, Nosa("continue_tip"))
                bFind.Text = Nosa("cont")
                bFind.Tag = "P"
                ' Adds the stretch that just ended; a start at 10:00:00 and a pause at 10:00:45
                ' add 45.
                _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now()))
                Exit Sub
            Case "P"
                'Sub - Continue or pause
                tt.SetToolTip(bFind, Nosa("pause_tip"))
                bFind.Text = Nosa("pause")
                bFind.Tag = "F"
                ' Resuming opens a new timing stretch; the paused time is not counted.
                _startTime = Now()
                Exit Sub
            Case Else

                'Sub - Check entries
                If Not cbSG.Checked AndAlso Not cbSH.Checked AndAlso Not cbSL.Checked AndAlso Not cbSM.Checked AndAlso Not cbSS.Checked AndAlso Not cbST.Checked AndAlso Not cbSE.Checked Then
                    MsgBox(Nosa("sel_size1"), MsgBoxStyle.Information)
                    Exit Select
                End If
                ' cbTE alone does not count as a type choice, and cbTS counts only when its text
                ' box is not empty.
                If Not cbTAu.Checked AndAlso Not cbTV.Checked AndAlso Not cbTD.Checked AndAlso Not cbTI.Checked AndAlso Not cbTAp.Checked AndAlso Not cbTC.Checked AndAlso Not cbTExt.Checked AndAlso Not cbTNoExt.Checked AndAlso Not (cbTS.Checked AndAlso tbTS.Text.Length > 0) Then
                    MsgBox(Nosa("sel_type1"), MsgBoxStyle.Information)
                    Exit Select
                End If

                If cbTS.Checked Then
                    If CheckExts(tbTS) Then
                        ' The list is trimmed and lowercased with a dot added at the end, so "
                        ' .JPG.png " becomes ".jpg.png.".
                        specifiedExts = String.Concat(tbTS.Text.Trim().ToLower(), ".")
                    Else
                        Exit Select
                    End If
                End If
                If cbTE.Checked Then
                    If CheckExts(tbTE) Then
                        excludedExts = String.Concat(tbTE.Text.Trim().ToLower(), ".")
                    Else
                        Exit Select
                    End If
                End If
                If cbTS.Checked AndAlso cbTE.Checked Then
                    Dim s1 As New List(Of String), s2 As New List(Of String)

                    ' Substring(1) drops the first character before splitting on dots, so
                    ' ".jpg.png" gives "jpg" and "png".
                    For Each ext As String In tbTS.Text.Trim().ToLower().Substring(1).Split("."c)
                        s1.Add(ext)
                    Next
                    For Each ext As String In tbTE.Text.Trim().ToLower().Substring(1).Split("."c)
                        s2.Add(ext)
                    Next

                    ' Any extension in both lists stops the search and moves focus to the excluded
                    ' list.
                    For Each s As String In s1
                        For Each st As String In s2
                            If s = st Then
                                MsgBox(Nosa("specified_has_excluded"), MsgBoxStyle.Information)
                                tbTE.Select()
                                Exit Select
                            End If
                        Next
                    Next
                End If

                If rbSpecify.Checked Then
                    ' Each scope needs something to scan: the chosen-drives option needs drive
                    ' text, and the file/folder option needs at least one list entry.
                    If tbDrives.Text.Length < 1 Then
                        MsgBox(Nosa("sel_drive1"), MsgBoxStyle.Information)
                        Exit Select
                    End If
                ElseIf rbFF.Checked Then
                    If lbFF.Items.Count < 1 Then
                        MsgBox(Nosa("sel_ff1"), MsgBoxStyle.Information)
                        Exit Select
                    End If
                End If


                'Sub - Indicate that we are searching...
                bFind.Text = Nosa("pause")
                tt.SetToolTip(bFind, Nosa("pause_tip"))
                ' From here until RestoreUI, clicks on bFind go to the pause/resume cases above.
                bFind.Tag = "F"
                SetEnabled(False)
                pProgress.Visible = True
                lProgText.Text = String.Empty
                lProgText.Width = 0
                ' All results and counters are cleared so nothing from an earlier search carries
                ' over.
                scannedResult.Clear()
                comparedResult.Clear()
                finalResult.Clear()
                D2F_Result.tlv.Items.Clear()
                ' The result dialog's size filters are all checked so that the new results start
                ' with no filter.
                D2F_Result.cbSA.Checked = True
                D2F_Result.cbSG.Checked = True
                D2F_Result.cbSH.Checked = True
                D2F_Result.cbSL.Checked = True
                D2F_Result.cbSM.Checked = True
                D2F_Result.cbSS.Checked = True
                D2F_Result.cbST.Checked = True
                D2F_Result.cbSE.Checked = True
                scannedFolders = 0
                scannedFiles = 0
                scannedSize = 0
                dupSize = 0
                _startTime = Now()
                _seconds = 0
                lPrompt.Text = Nosa("start_scan")


                'Sub - Start to scan
                lProgText.Text = "1/8"
                ' lProgText works as the bar inside pProgress: quarters of the width times 0.5,
                ' 1.5, 2.5 and 3.5 mark steps 1/8 to 7/8, so a 400-pixel pProgress gives 50, 150,
                ' 250 and 350.
                lProgText.Width = pProgress.Width / 4 * 0.5
                Dim di As DriveInfo


                If rbSpecify.Checked Then
                    For Each drive As String In selectedDrives

                        di = New DriveInfo(drive)

                        ' Drives that are not ready are skipped; scannedSize gains each drive's
                        ' used space (total minus free), not the size of the matched files.
                        If di.IsReady Then
                            scannedSize += di.TotalSize - di.TotalFreeSpace
                            ScanFiles(drive, True)
                        End If
                    Next
                ElseIf rbFF.Checked Then

                    Dim uniqueFolders As New List(Of String)
                    Dim i As Integer

                    ' Counts distinct folders, ignoring case: a file adds its parent folder and a
                    ' folder adds itself, while i counts the folder entries.
                    For Each ff In lbFF.Items
                        If FileIO.FileSystem.FileExists(ff.ToString()) Then
                            If Not uniqueFolders.Contains(New FileInfo(ff.ToString()).DirectoryName.ToLower()) Then uniqueFolders.Add(New FileInfo(ff.ToString()).DirectoryName.ToLower())
                        ElseIf FileIO.FileSystem.DirectoryExists(ff.ToString()) Then
                            If Not uniqueFolders.Contains(ff.ToString().ToLower()) Then uniqueFolders.Add(ff.ToString().ToLower())
                            i += 1
                        End If
                    Next

                    ' Adds only the distinct folders minus folder entries; the list "C:\a\x.txt"
                    ' plus "C:\b" gives 2 - 1 = 1.
                    scannedFolders += uniqueFolders.Count - i

                    For Each ff In lbFF.Items
                        If FileIO.FileSystem.DirectoryExists(ff.ToString()) Then
                            ' The FileSystemObject folder size counts the whole tree, even when
                            ' My.Settings.subfolders turns off scanning into subfolders.
                            Dim fso As New IWshRuntimeLibrary.FileSystemObjectClass
                            Dim files As IWshRuntimeLibrary.Folder = fso.GetFolder(ff.ToString())
                            scannedSize += CLng(files.Size)
                            ScanFiles(ff.ToString(), My.Settings.subfolders)
                        ElseIf FileIO.FileSystem.FileExists(ff.ToString()) Then
                            ScanFile(ff.ToString())
                        End If
                    Next
                Else

                    Dim alldi As DriveInfo() = DriveInfo.GetDrives()
                    ' SystemDrive has a form like "C:", and the first two characters of a drive
                    ' name like "C:\" are compared with it, ignoring case.
                    Dim sysdrv As String = Environment.GetEnvironmentVariable("SystemDrive")

                    For Each drive As DriveInfo In alldi

                        If drive.IsReady Then
                            ' This branch covers only rbAll and rbExcept; if neither is checked,
                            ' no drive is scanned.
                            If rbAll.Checked Then

                                scannedSize += drive.TotalSize - drive.TotalFreeSpace
                                ScanFiles(drive.Name, True)

                            ElseIf rbExcept.Checked Then

                                If cbSystem.Checked Then
                                    If drive.Name.ToLower().Substring(0, 2) = sysdrv.ToLower().Substring(0, 2) Then Continue For
                                End If
                                If cbCD.Checked Then
                                    If drive.DriveType = DriveType.CDRom Then Continue For
                                End If
                                If cbNetwork.Checked Then
                                    If drive.DriveType = DriveType.Network Then Continue For
                                End If

                                scannedSize += drive.TotalSize - drive.TotalFreeSpace
                                ScanFiles(drive.Name, True)

                            End If
                        End If

                    Next
                End If

                lPrompt.Text = Nosa("finish_scan")

                'Sub - Start to compare files
                lPrompt.Text = Nosa("start_comp")
                lProgText.Text = "3/8: " & Nosa("comparing_1")
                lProgText.Width = pProgress.Width / 4 * 1.5
                Dim j As Integer = 0

                ' When cbSE is checked, the group under key 0 skips CompareFiles and goes into
                ' comparedResult as is, under a fixed key.
                If cbSE.Checked Then
                    If scannedResult.ContainsKey(0) Then
                        comparedResult.Add("0000000000.0000", scannedResult(0))
                        scannedResult.Remove(0)
                    End If
                End If

                ' Only groups with at least two entries are compared; the prompt is rewritten
                ' every 26th compared group (j = 0, 26, 52, ...) instead of for each one.
                For Each f In scannedResult
                    If f.Value.Count > 1 Then
                        If (j Mod 26) = 0 Then
                            lPrompt.Text = Nosa("comparing") & f.Value(0) & " | " & f.Value(1) & "..."
                        End If
                        CompareFiles(f)
                        j += 1
                    End If
                Next
                ' The scan groups are no longer needed after comparing, so they are released
                ' before sorting.
                scannedResult.Clear()
                lPrompt.Text = Nosa("finish_comp")


                'Sub - Sort the result from large to small size
                lPrompt.Text = Nosa("sort_result")
                lProgText.Text = "5/8: " & Nosa("sorting")
                lProgText.Width = pProgress.Width / 4 * 2.5

                ' Copying comparedResult into a SortedDictionary with DescComparer gives the
                ' large-to-small order that LoadResultToList reads.
                finalResult = New SortedDictionary(Of String, List(Of String))(comparedResult, New DescComparer())
                comparedResult.Clear()

                ' Now let's print our results.
                lPrompt.Text = Nosa("load_result2")
                lProgText.Text = "7/8: " & Nosa("loading")
                lProgText.Width = pProgress.Width / 4 * 3.5

                D2F_Result.LoadResultToList()

                ' The sound plays only if the file exists and bFind.Tag has not become "S" during
                ' the search.
                If FileIO.FileSystem.FileExists(My.Settings.play_sound) AndAlso Not bFind.Tag.ToString() = "S" Then
                    My.Computer.Audio.Play(My.Settings.play_sound)
                End If
                lPrompt.Text = Nosa("done")
                lProgText.Text = "100%: " & Nosa("done")
                lProgText.Width = pProgress.Width

                With D2F_Result
                    Dim file As String = String.Empty, folder As String = String.Empty, dupfile As String = String.Empty, groups As String = String.Empty
                    ' Each count picks a singular or plural word: exactly 1 gives the singular,
                    ' and 0 or more than 1 gives the plural.
                    If scannedFiles = 1 Then file = Nosa("file1") Else file = Nosa("files")
                    If scannedFolders = 1 Then folder = Nosa("folder") Else folder = Nosa("folders")
                    If .tlv.Items.Count = 1 Then dupfile = Nosa("dup_file") Else dupfile = Nosa("dup_files")
                    If finalResult.Count = 1 Then groups = Nosa("group") Else groups = Nosa("groups")

                    .lSScanned.Text = IntelligentSize(scannedSize) & ", " & Format(scannedFiles, "#,0") & " " & file & ", " & Format(scannedFolders, "#,0") & " " & folder
                    ' The duplicate count is taken from the rows that LoadResultToList put in tlv,
                    ' and the group count from finalResult.
                    .lSFound.Text = IntelligentSize(dupSize) & ", " & Format(.tlv.Items.Count, "#,0") & " " & dupfile & ", " & Format(finalResult.Count, "#,0") & " " & groups
                    .lSFiltered.Text = .lSFound.Text
                    ' Adds the last running stretch, so the total leaves out time spent paused.
                    _seconds += Math.Abs(DateDiff(DateInterval.Second, _startTime, Now()))
                    .lSDone.Text = GetTimeWithUnit(_seconds)
                    .Text = Nosa("result_title")
                    ' With no leading dot, this sets the Tag of this form, not of D2F_Result.
                    Tag = "L"
                    ' The button goes back to idle before the modal dialog opens, because
                    ' ShowDialog blocks until the dialog closes.
                    RestoreUI()
                    .ShowDialog(Me)
                End With
                ' Leaving here skips the RestoreUI below; only a failed check (Exit Select)
                ' reaches that call.
                Exit Sub
        End Select
        RestoreUI()
    End Sub

    Private Sub RestoreUI()
        If Not startPath Like "*Debug" Then On Error Resume Next
        tt.SetToolTip(bFind, Nosa("find_tip2"))
        bFind.Text = Nosa("find_now2")
        bFind.Tag = "S"
        ' The prompt's resource key is kept in AccessibleDescription, so the default text can be
        ' looked up again in the current language.
        lPrompt.Text = Nosa(lPrompt.AccessibleDescription)

        SetEnabled(True)
    End Sub

    'Sub - Page Load
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadScanScope()
    End Sub

    'Sub - Select All Text When Textboxes Receive Focus
    Private Sub Editor_GotFocus(sender As Object, e As EventArgs) Handles tbTS.GotFocus, tbTE.GotFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    'Sub - Resources Option Checked
    Private Sub Resources_CheckedChanged(sender As Object, e As EventArgs) Handles rbSpecify.CheckedChanged, rbExcept.CheckedChanged, rbAll.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' All four options go back to the default colour, then only the checked one is set to
        ' green (0, 174, 29).
        rbAll.ForeColor = SystemColors.ControlText
        rbExcept.ForeColor = rbAll.ForeColor
        rbSpecify.ForeColor = rbAll.ForeColor
        rbFF.ForeColor = rbAll.ForeColor
        Select Case True
            Case rbAll.Checked
                rbAll.ForeColor = Color.FromArgb(CInt(CByte(0)), CInt(CByte(174)), CInt(CByte(29)))
            Case rbExcept.Checked
                rbExcept.ForeColor = Color.FromArgb(CInt(CByte(0)), CInt(CByte(174)), CInt(CByte(29)))
            Case rbSpecify.Checked
                rbSpecify.ForeColor = Color.FromArgb(CInt(CByte(0)), CInt(CByte(174)), CInt(CByte(29)))
            Case rbFF.Checked
                rbFF.ForeColor = Color.FromArgb(CInt(CByte(0)), CInt(CByte(174)), CInt(CByte(29)))
        End Select
    End Sub


    'Sub - Load Language Text
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' After the text is loaded, widths change with the language, so controls are placed from
        ' measured widths with 9-pixel gaps.
        LoadControlsText(Me, tt)

        cbCD.Left = cbSystem.Left + cbSystem.Width + 9
        cbNetwork.Left = cbCD.Left + cbCD.Width + 9

        llSelDrives.Left = tbDrives.Left + tbDrives.Width - llSelDrives.Width
        llSelFF.Left = llSelDrives.Left
        llClsFF.Left = llSelFF.Left - 9 - llClsFF.Width

        ' Both extension boxes start after the wider of cbTS and cbTE and reach to 9 pixels from
        ' pTypes' right edge.
        Dim w As Integer = cbTS.Width
        If cbTE.Width > w Then w = cbTE.Width
        tbTS.Left = cbTS.Left + w
        tbTS.Width = pTypes.Width - 9 - tbTS.Left
        tbTE.Left = tbTS.Left
        tbTE.Width = tbTS.Width

        ' The second column of size boxes starts 18 pixels past the widest first-column box, so
        ' the labels never overlap.
        w = cbSA.Width
        If cbSH.Width > w Then w = cbSH.Width
        If cbSM.Width > w Then w = cbSM.Width
        If cbST.Width > w Then w = cbST.Width
        cbSG.Left = w + 18
        cbSL.Left = cbSG.Left
        cbSS.Left = cbSG.Left
        cbSE.Left = cbSG.Left

        w = cbTAu.Width
        If cbTD.Width > w Then w = cbTD.Width
        If cbTAp.Width > w Then w = cbTAp.Width
        cbTV.Left = w + 18
        cbTI.Left = cbTV.Left
        cbTC.Left = cbTV.Left

        llResetRes.Left = lDrives.Left + lDrives.Width - 9 - llResetRes.Width
        llResetSizes.Left = llResetRes.Left
        llResetTypes.Left = lTypes.Left + lTypes.Width - llResetTypes.Width

        ' The frame lays itself out again to suit the new control sizes.
        P_Frame.Me_Resize(P_Frame, New EventArgs())

    End Sub

    Private Sub Me_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        ' Each command-line argument containing "/f", in any case, clicks bFind; a second match
        ' would land in the pause case.
        For Each arg As String In Environment.GetCommandLineArgs
            If arg.ToLower.Contains("/f") Then
                bFind.PerformClick()
            End If
        Next
    End Sub

End Class

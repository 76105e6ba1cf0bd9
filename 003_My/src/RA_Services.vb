' Keeps the recent-access list: rows in RAW.tlv gathered from the Recent folder's shortcuts, the
' MuiCache registry key and entries kept in the XML document xdRA, which is saved to raData after
' each change made here. xdRA holds one element per path under RA_DATA, named I1, I2 and so on,
' with path, times, hidden and added attributes, and QueryItem finds one by path whatever its
' case. Every row carries a Tag dictionary with "path" and "shortcut", and raAllItems holds the
' same rows as the list: subs that remove a row take it out of both, and a full load rebuilds
' raAllItems. The settings subs move column order and type-filter letters between the form and
' My.Settings. Most subs skip errors with On Error Resume Next unless startPath ends with "Debug",
' where errors are raised instead.
Imports System.IO
Imports System.Xml
Imports BRIROVO.Utility
Imports BRIROVO.Utility.General
Imports BRIROVO.Utility.TFile

Module RA_Services

    Public Sub RASaveSettings()

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        With RAW

            ' Stores where each column now sits, so RALoadSettings can put back a layout the user
            ' has dragged around.
            My.Settings.ra_order_name = .tlv.Columns("chName").DisplayIndex
            My.Settings.ra_order_path = .tlv.Columns("chPath").DisplayIndex
            My.Settings.ra_order_size = .tlv.Columns("chSize").DisplayIndex
            My.Settings.ra_order_times = .tlv.Columns("chTimes").DisplayIndex
            My.Settings.ra_order_type = .tlv.Columns("chType").DisplayIndex
            My.Settings.ra_order_accessed = .tlv.Columns("chAccessed").DisplayIndex
            My.Settings.ra_order_modified = .tlv.Columns("chModified").DisplayIndex
            My.Settings.ra_order_created = .tlv.Columns("chCreated").DisplayIndex

            ' Each checked type box adds one letter, always in the order P D O I U V C T;
            ' RALoadSettings reads them back with Contains, so the order only matters for the
            ' all-checked test below.
            Dim types As String = String.Empty

            If .cbApps.Checked Then
                types = types & "P"
            End If

            If .cbDirs.Checked Then
                types = types & "D"
            End If

            If .cbDocs.Checked Then
                types = types & "O"
            End If

            If .cbImages.Checked Then
                types = types & "I"
            End If

            If .cbAudio.Checked Then
                types = types & "U"
            End If

            If .cbVideos.Checked Then
                types = types & "V"
            End If

            If .cbComs.Checked Then
                types = types & "C"
            End If

            If .cbOthers.Checked Then
                types = types & "T"
            End If

            ' All eight checked is stored as the single letter A, the same code RALoadSettings
            ' gives an empty filter. Apps and Images alone give "PI"; no box checked gives an
            ' empty string.
            If types = "PDOIUVCT" Then
                types = "A"
            End If


            My.Settings.ra_filter = types
            My.Settings.ra_txt_filter = .tbFilter.Text.Trim()

            My.Settings.Save()

        End With

    End Sub

    ''' <summary>
    ''' Drops from xdRA every entry whose path is neither an existing file nor an existing folder,
    ''' saving after each removal; list rows are not touched.
    ''' </summary>
    Public Sub RACleanData()
        Try
            ' ToList copies the children first, because removing nodes from the live ChildNodes
            ' collection while enumerating it would disturb the loop. Any error, such as an entry
            ' with no path attribute, ends the whole pass silently and leaves later entries in
            ' place.
            For Each e As xmlNode In xdRA.Item("RA_DATA").ChildNodes.Cast(Of XmlNode)().ToList()
                If FileIO.FileSystem.FileExists(e.Attributes("path").Value) = False Then
                    If FileIO.FileSystem.DirectoryExists(e.Attributes("path").Value) = False Then
                        xdRA.Item("RA_DATA").RemoveChild(e)
                        xdRA.Save(raData)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills in defaults for unset settings, saves them, then applies column order, type boxes and
    ''' filter text to the form.
    ''' </summary>
    Public Sub RALoadSettings()

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        If My.Settings.ra_filter.Length < 1 Then
            My.Settings.ra_filter = "A" 'NULL       = ALL FILTERS
        End If

        ' Display indexes start at 0 and two columns can't share one, so name plus path below 1
        ' means both are still 0, i.e. never saved; the full default order 0 to 7 is then written.
        If My.Settings.ra_order_name + My.Settings.ra_order_path < 1 Then
            My.Settings.ra_order_name = 0
            My.Settings.ra_order_path = 1
            My.Settings.ra_order_size = 2
            My.Settings.ra_order_times = 3
            My.Settings.ra_order_type = 4
            My.Settings.ra_order_accessed = 5
            My.Settings.ra_order_modified = 6
            My.Settings.ra_order_created = 7
        End If

        ' Likewise a sort column and order both 0 count as unset, and the list falls back to
        ' column 5, descending.
        If My.Settings.ra_sort_order + My.Settings.ra_sort_col < 1 Then
            My.Settings.ra_sort_col = 5
            My.Settings.ra_sort_order = SortOrder.Descending
        End If

        ' Defaults are saved at once, so the next load finds them set.
        My.Settings.Save()

        With RAW

            ' The order is applied twice: setting one column's DisplayIndex shifts the others, so
            ' the first pass can leave earlier columns moved, and the second pass sets them again
            ' over an almost final layout.
            For i As Integer = 1 To 2

                .tlv.Columns("chName").DisplayIndex = My.Settings.ra_order_name
                .tlv.Columns("chPath").DisplayIndex = My.Settings.ra_order_path
                .tlv.Columns("chSize").DisplayIndex = My.Settings.ra_order_size
                .tlv.Columns("chTimes").DisplayIndex = My.Settings.ra_order_times
                .tlv.Columns("chType").DisplayIndex = My.Settings.ra_order_type
                .tlv.Columns("chAccessed").DisplayIndex = My.Settings.ra_order_accessed
                .tlv.Columns("chModified").DisplayIndex = My.Settings.ra_order_modified
                .tlv.Columns("chCreated").DisplayIndex = My.Settings.ra_order_created

            Next

            ' Boxes are only ever checked here, never cleared, so any box already checked when
            ' this runs stays checked. "A" checks cbAll alone.
            If My.Settings.ra_filter = "A" Then
                .cbAll.Checked = True
            Else
                If My.Settings.ra_filter.Contains("P") Then
                    .cbApps.Checked = True
                End If

                If My.Settings.ra_filter.Contains("D") Then
                    .cbDirs.Checked = True
                End If

                If My.Settings.ra_filter.Contains("O") Then
                    .cbDocs.Checked = True
                End If


                If My.Settings.ra_filter.Contains("I") Then
                    .cbImages.Checked = True
                End If


                If My.Settings.ra_filter.Contains("U") Then
                    .cbAudio.Checked = True
                End If

                If My.Settings.ra_filter.Contains("V") Then
                    .cbVideos.Checked = True
                End If

                If My.Settings.ra_filter.Contains("C") Then
                    .cbComs.Checked = True
                End If

                If My.Settings.ra_filter.Contains("T") Then
                    .cbOthers.Checked = True
                End If
            End If

            ' A stored string holding all eight letters in another order also ends with cbAll
            ' checked.
            If .cbApps.Checked AndAlso _
                .cbDirs.Checked AndAlso _
                .cbDocs.Checked AndAlso _
                .cbImages.Checked AndAlso _
                .cbAudio.Checked AndAlso _
                .cbVideos.Checked AndAlso _
                .cbComs.Checked AndAlso _
                .cbOthers.Checked Then

                .cbAll.Checked = True

            End If


            .tbFilter.Text = My.Settings.ra_txt_filter

        End With

    End Sub

    ''' <summary>
    ''' Callers pass either a row's Name or its lowered path; both find the same entry.
    ''' </summary>
    Public Function QueryItem(ByVal path As String) As XmlElement
        Try
            ' Paths match whatever their case, as on Windows: translate turns each capital of the
            ' given path's letters in the stored path into its small letter, in any alphabet.
            ' Returns Nothing when no node matches, and also after the error message box.
            Return xdRA.SelectSingleNode("/RA_DATA/*[translate(@path, """ & path.ToUpper & """, """ & path.ToLower & """) = """ & path.ToLower & """]")
        Catch ex As Exception
            ' The message names raData so the user can see which data file to check.
            MsgBox(Nosa("inter_err") & ex.Message & vbNewLine & Nosa("check_data") & raData & ".", MsgBoxStyle.Exclamation)
        End Try
    End Function


    ''' <summary>
    ''' Runs the toolbar command named by action on the selected rows. Refresh, Add and Opt are the
    ''' only ones allowed on an empty list or with nothing selected; an empty list is reported
    ''' before an empty selection.
    ''' </summary>
    Public Sub RAToolbarClicked(ByVal action As String)

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With RAW

            If .tlv.Items.Count < 1 Then
                If InStrings(action, "Refresh", "Add", "Opt") = False Then
                    MsgBox(Nosa("no_data"), MsgBoxStyle.Information)
                    Return
                End If
            End If

            If .tlv.SelectedItems.Count < 1 Then
                If InStrings(action, "Refresh", "Add", "Opt") = False Then
                    MsgBox(Nosa("sel_item"), MsgBoxStyle.Information)
                    Return
                End If
            End If

            Select Case action

                Case "Opt"

                    ' Opens the options module and then its RA page by calling the two click
                    ' handlers directly, in that order.
                    P_Frame.ModuleButtons_Click(P_Frame.bOPT, New EventArgs)
                    OPTW.OPTButtons_Click(OPTW.bRA, New EventArgs)

                Case "Hide"

                    ' Hidden entries stay in xdRA with hidden="Y" and RAAddItem then skips them,
                    ' so they don't return on the next load; the row leaves both the list and
                    ' raAllItems.
                    .tlv.BeginUpdate()
                    For Each li As ListViewItem In .tlv.SelectedItems

                        xeRA = QueryItem(li.Name)
                        xeRA.SetAttribute("hidden", "Y")
                        xdRA.Save(raData)
                        raAllItems.Remove(li)
                        .tlv.Items.Remove(li)

                    Next

                    .tlv.EndUpdate()

                    MsgBox(Nosa("show_again"), MsgBoxStyle.Information)

                Case "Add"
                    .cmsAdd.Show(.bAdd, 0, .bAdd.Height)

                Case "Refresh"
                    ' Refresh runs the timer's handler at once instead of waiting for the next
                    ' tick.
                    .t_Tick(.t, New EventArgs)

                Case "Copy"
                    CopyItems()

                Case "Move"
                    MoveItems()

                Case "Rename"
                    ' Only the first selected row is renamed.
                    RenameItem(RAW.tlv.SelectedItems(0))

                Case "Reset"

                    ' Only Yes resets; No and Cancel leave everything as it was.
                    If MsgBox(Nosa("reset_times_cfm"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

                        ' This local xeRA hides the module-level one inside the Reset case only.
                        Dim xeRA As XmlElement

                        For Each li As ListViewItem In RAW.tlv.SelectedItems
                            ' The row's count and the stored times attribute both return to 1, the
                            ' value a new entry starts with, and the list is re-sorted so rows
                            ' ordered by count move.
                            li.SubItems("times").Text = "1"
                            xeRA = QueryItem(CType(li.Tag, Dictionary(Of String, String))("path").ToLower)
                            xeRA.SetAttribute("times", "1")
                            xdRA.Save(raData)

                            RAW.tlv.Sort()

                        Next

                    End If

                Case "MRB"
                    ' Both buttons open the same cmsDel menu; raCurrAction, "REC" or "DEL", is
                    ' what tells the two apart.
                    raCurrAction = "REC"
                    RAW.cmsDel.Show(RAW.bRB, 0, RAW.bRB.Height)

                Case "Del"
                    raCurrAction = "DEL"
                    RAW.cmsDel.Show(RAW.bDel, 0, RAW.bDel.Height)

                Case "Run"

                    ' Only rows whose path still exists are opened. Each open adds 1 to the count
                    ' in the row and in xdRA, so a row showing 4 shows 5 afterwards, and the list
                    ' is re-sorted.
                    For Each li As ListViewItem In .tlv.SelectedItems
                        If FileIO.FileSystem.FileExists(li.Name) OrElse _
                            FileIO.FileSystem.DirectoryExists(li.Name) Then

                            ExecFileFolder(li.Name)
                            li.SubItems("times").Text = (CInt(li.SubItems("times").Text) + 1).ToString()
                            xeRA = QueryItem(li.Name.ToLower)
                            xeRA.SetAttribute("times", li.SubItems("times").Text)
                            xdRA.Save(raData)
                            .tlv.Sort()

                        End If
                    Next

                Case "Location"
                    ' The path column holds the parent folder (set by RAAddItem), so this opens
                    ' the folder containing each item.
                    For Each li As ListViewItem In .tlv.SelectedItems
                        If FileIO.FileSystem.DirectoryExists(li.SubItems("path").Text) Then
                            ExecFileFolder(li.SubItems("path").Text)
                        End If
                    Next

                Case "Path"
                    ' Every selected full path goes on its own line, each followed by a newline,
                    ' the last one too.
                    Dim st As String = String.Empty
                    Clipboard.Clear()
                    For Each li As ListViewItem In .tlv.SelectedItems
                        st = st & CType(li.Tag, Dictionary(Of String, String))("path") & vbNewLine
                    Next

                    Clipboard.SetText(st)
                    MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)

                Case "Pro"
                    For Each li As ListViewItem In .tlv.SelectedItems
                        If FileIO.FileSystem.FileExists(li.Name) OrElse FileIO.FileSystem.DirectoryExists(li.Name) Then
                            ' The properties dialog is opened against P_Frame's window handle.
                            ShowProperty(P_Frame.Handle, li.Name)
                        End If
                    Next

            End Select

        End With

    End Sub

    ''' <summary>
    ''' Deletes the selected files or folders themselves, to the Recycle Bin or for good. A
    ''' selection holding any .exe is refused, and the user is offered the Programs and Features
    ''' panel (appwiz.cpl) instead.
    ''' </summary>
    Public Sub RADeleteItems(ByVal permanently As Boolean)

        If HasAppSelected() Then
            If MsgBox(Nosa("no_del_unin"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                Shell("control appwiz.cpl", AppWinStyle.NormalFocus)
            End If
        Else

            Dim message As String = String.Empty

            If permanently Then
                message = Nosa("del_prompt")
            Else
                message = Nosa("rec_prompt")
            End If

            If MsgBox(message, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

                Dim raInfo As Dictionary(Of String, String)

                RAW.tlv.BeginUpdate()
                For Each li As ListViewItem In RAW.tlv.SelectedItems
                    Try
                        ' Errors are swallowed per row, so the rest of the selection is still
                        ' processed.
                        raInfo = CType(li.Tag, Dictionary(Of String, String))
                        If FileIO.FileSystem.FileExists(raInfo("path")) Then
                            If permanently Then
                                FileIO.FileSystem.DeleteFile(raInfo("path"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                            Else
                                FileIO.FileSystem.DeleteFile(raInfo("path"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            End If
                        ElseIf FileIO.FileSystem.DirectoryExists(raInfo("path")) Then
                            If permanently Then
                                FileIO.FileSystem.DeleteDirectory(raInfo("path"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                            Else
                                FileIO.FileSystem.DeleteDirectory(raInfo("path"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                            End If
                        End If

                        ' The row goes only once the path is really gone; if the delete failed or
                        ' was declined in an error dialog, the row stays.
                        If Not FileIO.FileSystem.FileExists(raInfo("path")) _
                            AndAlso Not FileIO.FileSystem.DirectoryExists(raInfo("path")) Then

                            raAllItems.Remove(li)
                            RAW.tlv.Items.Remove(li)

                        End If

                    Catch ex As Exception
                    End Try
                Next
                RAW.tlv.EndUpdate()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the list from the shortcuts in the user's Recent folder, the applications in
    ''' MuiCache (when cbApps is checked) and the entries added by hand in ra.xml, then drops the
    ''' rows whose paths have gone.
    ''' </summary>
    Sub RALoadToList()

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' target is shared by all three sources below and refilled for each one.
        Dim target As String = String.Empty
        ' AfterAddedOrLoaded ends this update.
        RAW.tlv.BeginUpdate()

        Dim recent As String = Environment.GetFolderPath(Environment.SpecialFolder.Recent)
        ' Where the system names no Recent folder, the one Windows keeps under the roaming
        ' application data is used.
        If recent.Length < 1 Then
            recent = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Recent"
        End If
        If FileIO.FileSystem.DirectoryExists(recent) Then
            For Each lnk As String In Directory.GetFiles(recent, "*.lnk")
                ' CheckShortcut is True with an empty target when the shortcut can't be read.
                If CheckShortcut(lnk, target) AndAlso target.Length > 0 AndAlso TypesFilter(target) Then
                    ' Items found here keep the .lnk path as their shortcut.
                    RAAddItem(target, lnk, Path.GetFileName(target))
                End If
            Next
        End If

        If RAW.cbApps.Checked Then
            Dim rk As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache")
            If rk IsNot Nothing Then
                For Each valueName As String In rk.GetValueNames()
                    ' "C:\Apps\Tool.exe.FriendlyAppName" gives "C:\Apps\Tool.exe". The value name
                    ' is kept as the shortcut, so RADeleteSC deletes that value.
                    If valueName.ToLower.Contains(".exe") Then
                        ' With CompareMethod.Text the split falls at the first ".exe" in any case,
                        ' and ".exe" is then added back in lower case.
                        target = Split(valueName, ".exe", , CompareMethod.Text)(0).Trim & ".exe"
                        ' MuiCache items skip TypesFilter; cbApps alone decides whether they are
                        ' listed.
                        If FileIO.FileSystem.FileExists(target) Then RAAddItem(target, valueName, Path.GetFileName(target))
                    End If
                Next
                rk.Close()
            End If
        End If

        ' Hand-added entries are listed again from xdRA; unlike the other two sources, their
        ' shortcut becomes the node name (see RAAddItem).
        For Each xn As XmlElement In xdRA.SelectNodes("/RA_DATA/*[@added = ""Y""]")
            target = xn.GetAttribute("path")
            If (FileIO.FileSystem.FileExists(target) OrElse FileIO.FileSystem.DirectoryExists(target)) AndAlso TypesFilter(target) Then
                RAAddItem(target, "", Path.GetFileName(target), True)
            End If
        Next

        ' Rows from earlier loads are reused rather than rebuilt, so this pass drops those whose
        ' target has gone. A copy is enumerated because rows are removed during the loop.
        For Each li As ListViewItem In RAW.tlv.Items.Cast(Of ListViewItem)().ToList()
            target = CType(li.Tag, Dictionary(Of String, String))("path")
            If Not FileIO.FileSystem.FileExists(target) AndAlso Not FileIO.FileSystem.DirectoryExists(target) Then
                RAW.tlv.Items.Remove(li)
            End If
        Next

        ' raAllItems is rebuilt from the rows that remain, the list is sorted and the text filter
        ' applied again.
        AfterAddedOrLoaded()

    End Sub

    ''' <summary>
    ''' Renames the item's file or folder; its ra.xml entry, the row and raAllItems (which holds
    ''' the same row) follow the new path.
    ''' </summary>
    Private Sub RenameItem(ByVal li As ListViewItem)

        ' A row whose target no longer exists is left alone without a message.
        Dim oldPath As String = CType(li.Tag, Dictionary(Of String, String))("path")
        If Not FileIO.FileSystem.FileExists(oldPath) AndAlso Not FileIO.FileSystem.DirectoryExists(oldPath) Then
            Return
        End If

        Dim oldName As String = Path.GetFileName(oldPath)
        Dim newName As String = String.Empty
        Do
            ' Cancel returns "", and a change of case alone counts as no change.
            newName = InputBox(Nosa("rename_res2"), , oldName).Trim
            If newName.Length < 1 OrElse newName.ToLower = oldName.ToLower Then
                Return
            End If
            ' These are the characters Windows rejects in a name; "a:b.txt" shows the message and
            ' asks again, with the old name filled in.
            If newName.IndexOfAny("\/:*?""<>|".ToCharArray()) < 0 Then
                Exit Do
            End If
            MsgBox(Nosa("invalid_char1"), MsgBoxStyle.Exclamation)
        Loop

        ' The new name stays in the item's own folder.
        Dim newPath As String = Path.Combine(Path.GetDirectoryName(oldPath), newName)
        Try
            ' Rename from the VB runtime handles both files and folders; any failure, such as a
            ' name already taken, ends here with a message and nothing else changed.
            Rename(oldPath, newPath)
        Catch ex As Exception
            MsgBox(Nosa("cannot_rename"), MsgBoxStyle.Exclamation)
            Return
        End Try

        ' The entry is found through the old path still held in li.Name, so this has to happen
        ' before li.Name changes below.
        xeRA = QueryItem(li.Name)
        xeRA.SetAttribute("path", newPath)
        xdRA.Save(raData)

        ' The path column, which shows the parent folder, needs no change.
        li.Name = newPath
        li.Text = newName
        CType(li.Tag, Dictionary(Of String, String))("path") = newPath

    End Sub

    ''' <summary>
    ''' Copies each selected file or folder into a folder the user picks, under its own name; the
    ''' list is not changed.
    ''' </summary>
    Private Sub CopyItems()
        Dim fbdAny As New FolderBrowserDialog
        fbdAny.Description = Nosa("copy_res3")
        fbdAny.ShowDialog()

        ' Cancelling the dialog leaves SelectedPath empty.
        If fbdAny.SelectedPath.Length < 1 Then
            Return
        End If

        For Each li As ListViewItem In RAW.tlv.SelectedItems
            Try
                If FileIO.FileSystem.FileExists(li.Name) Then
                    ' AllDialogs lets Windows show progress and ask about name clashes. Cancelling
                    ' there raises an error that is swallowed, and the loop moves on to the next
                    ' row.
                    FileIO.FileSystem.CopyFile(li.Name, fbdAny.SelectedPath & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                ElseIf FileIO.FileSystem.DirectoryExists(li.Name) Then
                    FileIO.FileSystem.CopyDirectory(li.Name, fbdAny.SelectedPath & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                End If
            Catch ex As Exception
            End Try
        Next

    End Sub

    Private Sub MoveItems()

        ' A selection holding any .exe is refused before the folder dialog opens.
        If HasAppSelected() Then
            MsgBox(Nosa("not_allowed_exe"), MsgBoxStyle.Information)
            Return
        End If

        Dim fbdAny As New FolderBrowserDialog
        fbdAny.Description = Nosa("move_res3")
        fbdAny.ShowDialog()

        If fbdAny.SelectedPath.Length < 1 Then
            Return
        End If

        RAW.tlv.BeginUpdate()
        For Each li As ListViewItem In RAW.tlv.SelectedItems
            Try
                If FileIO.FileSystem.FileExists(li.Name) Then
                    FileIO.FileSystem.MoveFile(li.Name, fbdAny.SelectedPath & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                ElseIf FileIO.FileSystem.DirectoryExists(li.Name) Then
                    FileIO.FileSystem.MoveDirectory(li.Name, fbdAny.SelectedPath & "\" & Path.GetFileName(li.Name), FileIO.UIOption.AllDialogs)
                End If

                ' As with delete, the row leaves the list and raAllItems only once the source is
                ' gone; a cancelled or failed move leaves it. Moved items are not listed at their
                ' new place.
                If Not FileIO.FileSystem.FileExists(li.Name) _
                    AndAlso Not FileIO.FileSystem.DirectoryExists(li.Name) Then

                    raAllItems.Remove(li)
                    RAW.tlv.Items.Remove(li)

                End If
            Catch ex As Exception
            End Try
        Next
        RAW.tlv.EndUpdate()

    End Sub

    ''' <summary>
    ''' Removes whatever put each selected row on the list, rather than the item itself; the Tag's
    ''' shortcut value decides how.
    ''' </summary>
    Public Sub RADeleteSC(ByVal permanently As Boolean)

        ' For a Recycle Bin request with an .exe selected, the user is only told how app rows are
        ' handled; the prompt still follows.
        If permanently = False Then
            If HasAppSelected() Then
                MsgBox(Nosa("app_short"), MsgBoxStyle.Information)
            End If
        End If

        Dim message As String = String.Empty

        If permanently Then
            message = Nosa("del_sc_prompt")
        Else
            message = Nosa("rec_sc_prompt")
        End If

        If MsgBox(message, MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

            With RAW

                .tlv.BeginUpdate()
                Dim raInfo As Dictionary(Of String, String)
                For Each li As ListViewItem In .tlv.SelectedItems
                    raInfo = CType(li.Tag, Dictionary(Of String, String))
                    If raInfo("shortcut") Like "I*" AndAlso Not raInfo("shortcut").Contains(":") Then
                        Dim xtn As XmlNode
                        xtn = QueryItem(li.Name)
                        xdRA.Item("RA_DATA").RemoveChild(xtn)
                        xdRA.Save(raData)

                        raAllItems.Remove(li)
                        .tlv.Items.Remove(li)

                    ElseIf li.Name.ToLower Like "*.exe" Then
                        ' Other .exe rows came from MuiCache: their stored value name is deleted
                        ' from that key, in either mode, and the row goes at once.
                        Using muiKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Classes\Local Settings\Software\Microsoft\Windows\Shell\MuiCache", True)
                            muiKey.DeleteValue(raInfo("shortcut"))
                        End Using
                        raAllItems.Remove(li)
                        .tlv.Items.Remove(li)
                    Else
                        Try
                            ' Otherwise the row's shortcut file is deleted, and the row leaves
                            ' only once that file is gone.
                            If FileIO.FileSystem.FileExists(raInfo("shortcut")) Then
                                If permanently Then
                                    FileIO.FileSystem.DeleteFile(raInfo("shortcut"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                                Else
                                    FileIO.FileSystem.DeleteFile(raInfo("shortcut"), FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.SendToRecycleBin)
                                End If
                            End If

                            If Not FileIO.FileSystem.FileExists(raInfo("shortcut")) Then
                                raAllItems.Remove(li)
                                .tlv.Items.Remove(li)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                Next

                .tlv.EndUpdate()
            End With

        End If

    End Sub

    ''' <summary>
    ''' Adds or refreshes the row for targetPath, creating its xdRA entry first when none exists. A
    ''' target that is not an existing file is handled as a folder.
    ''' </summary>
    Private Sub RAAddItem(ByVal targetPath As String, ByVal shortcutPath As String, ByVal itemText As String, Optional ByVal added As Boolean = False)

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim nodeName As String = String.Empty

        xeRA = QueryItem(targetPath.ToLower)
        If xeRA Is Nothing Then

            If xdRA.Item("RA_DATA").HasChildNodes Then
                nodeName = "I" & CInt(xdRA.Item("RA_DATA").LastChild.Name.Substring(1)) + 1
                xdRA.Item("RA_DATA").AppendChild(xdRA.CreateElement(nodeName))
                xeRA = xdRA.Item("RA_DATA").Item(nodeName)
            Else
                xdRA.Item("RA_DATA").AppendChild(xdRA.CreateElement("I1"))
                xeRA = xdRA.Item("RA_DATA").Item("I1")
            End If

            xeRA.SetAttribute("path", targetPath)
            ' A new entry starts with a count of 1 and not hidden.
            xeRA.SetAttribute("times", "1")
            xeRA.SetAttribute("hidden", "N")
            xeRA.SetAttribute("added", IIf(added, "Y", "N").ToString)

            xdRA.Save(raData)

        Else

            ' A hidden entry gets no row at all, which is how Hide keeps it off the list.
            If xeRA.GetAttribute("hidden") = "Y" Then
                Return
            End If


        End If

        Dim li As ListViewItem
        ' An existing row is reused and only refreshed.
        If RAW.tlv.Items.ContainsKey(targetPath.ToLower) Then
            li = RAW.tlv.Items.Item(targetPath.ToLower)
        Else
            ' A new row gets "-" as text and seven named subitems, so columns are addressed by
            ' name. It has no Name yet, so the ContainsKey tests below are False for it and its
            ' fixed fields get filled.
            li = RAW.tlv.Items.Add("-")
            li.SubItems.Add("-").Name = "path"
            li.SubItems.Add("-").Name = "size"
            li.SubItems.Add("-").Name = "times"
            li.SubItems.Add("-").Name = "type"
            li.SubItems.Add("-").Name = "accessed"
            li.SubItems.Add("-").Name = "modified"
            li.SubItems.Add("-").Name = "created"

        End If

        If FileIO.FileSystem.FileExists(targetPath) Then

            Dim rFile As IWshRuntimeLibrary.File
            ' Windows Script Host's FileSystemObject supplies the type text, parent folder, size
            ' and dates.
            Dim rFileSys As New IWshRuntimeLibrary.FileSystemObject
            rFile = rFileSys.GetFile(targetPath)

            If Not RAW.tlv.Items.ContainsKey(targetPath.ToLower) Then

                ' The icon is appended to il and the row takes the last index; with no icon the
                ' row's image is left as it is.
                Dim ricon As Icon = GetFileIcon(targetPath, TFile.IconSize.Small, False)
                If ricon IsNot Nothing Then
                    RAW.il.Images.Add(ricon)
                End If

                li.Text = itemText
                If ricon IsNot Nothing Then li.ImageIndex = RAW.il.Images.Count - 1
                li.SubItems("path").Text = rFile.ParentFolder.Path
                li.SubItems("times").Text = xeRA.GetAttribute("times")
                li.SubItems("type").Text = rFile.Type
                li.Name = targetPath
                li.Tag = New Dictionary(Of String, String)
                CType(li.Tag, Dictionary(Of String, String)).Add("path", targetPath)
                ' For hand-added items the shortcut is the node name, which RADeleteSC relies on;
                ' otherwise it is the .lnk path or the MuiCache value name.
                CType(li.Tag, Dictionary(Of String, String)).Add("shortcut", IIf(added, xeRA.Name, shortcutPath).ToString)

            End If

            ' Size and dates are refreshed on every call, not only for new rows. The subitem's Tag
            ' holds the raw byte count after "BYNUM", so 2048 bytes give "BYNUM2048" beside the
            ' shown text.
            li.SubItems("size").Text = IntelligentSize(rFile.Size)
            li.SubItems("size").Tag = rFile.Size.ToString.Insert(0, "BYNUM")

            li.SubItems("accessed").Text = rFile.DateLastAccessed.ToString
            li.SubItems("modified").Text = rFile.DateLastModified.ToString
            li.SubItems("created").Text = rFile.DateCreated.ToString

        Else

            Dim rFolder As IWshRuntimeLibrary.Folder
            Dim rFileSys As New IWshRuntimeLibrary.FileSystemObject
            rFolder = rFileSys.GetFolder(targetPath)

            If Not RAW.tlv.Items.ContainsKey(targetPath.ToLower) Then

                li.Text = itemText
                ' Folders always use image 0.
                li.ImageIndex = 0
                li.SubItems("path").Text = rFolder.ParentFolder.Path
                ' A folder's size, unlike a file's, is set only when its row is created; only its
                ' dates are refreshed later.
                li.SubItems("size").Text = IntelligentSize(rFolder.Size)
                li.SubItems("size").Tag = rFolder.Size.ToString.Insert(0, "BYNUM")
                li.SubItems("times").Text = xeRA.GetAttribute("times")
                li.SubItems("type").Text = rFolder.Type
                li.Name = targetPath
                li.Tag = New Dictionary(Of String, String)
                CType(li.Tag, Dictionary(Of String, String)).Add("path", targetPath)
                CType(li.Tag, Dictionary(Of String, String)).Add("shortcut", IIf(added, xeRA.Name, shortcutPath).ToString)

            End If

            li.SubItems("accessed").Text = rFolder.DateLastAccessed.ToString
            li.SubItems("modified").Text = rFolder.DateLastModified.ToString
            li.SubItems("created").Text = rFolder.DateCreated.ToString

        End If

    End Sub

    ''' <summary>
    ''' True as soon as one selected row's path ends in .exe, in any case; with none it falls
    ''' through and returns False, the Boolean default.
    ''' </summary>
    Public Function HasAppSelected() As Boolean
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        For Each li As ListViewItem In RAW.tlv.SelectedItems
            If li.Name.ToString.ToLower Like "*.exe" Then
                Return True
            End If
        Next
    End Function

    ''' <summary>
    ''' Stores the refresh interval from the options page. Under On Error Resume Next a failed save
    ''' leaves Err set, and its text is shown instead of the success message.
    ''' </summary>
    Public Sub SaveSettingsRA()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With My.Settings
            .ra_refresh = CInt(OPTW.nudRARef.Value)

            .Save()
        End With

        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If

        MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Adds an existing file or folder by hand, marked added="Y" so RALoadToList lists it again,
    ''' then selects it and scrolls it to the top.
    ''' </summary>
    Public Sub ManuallyAdd(ByVal fullPath As String)

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        If FileIO.FileSystem.FileExists(fullPath) OrElse FileIO.FileSystem.DirectoryExists(fullPath) Then

            RAW.tlv.BeginUpdate()

            ' Paths of three characters or fewer, such as a drive root "C:\", are skipped, as are
            ' paths already on the list.
            If Not RAW.tlv.Items.ContainsKey(fullPath.ToLower) AndAlso fullPath.Length > 3 Then

                RAAddItem(fullPath, "", Path.GetFileName(fullPath), True)

                ' When the entry is hidden RAAddItem makes no row, so the lookup gives Nothing and
                ' nothing more is done.
                Dim li As ListViewItem = RAW.tlv.Items(fullPath.ToLower)

                If li IsNot Nothing Then
                    AfterAddedOrLoaded(li)

                    li.Selected = True
                    RAW.tlv.TopItem = li
                End If

            End If

            RAW.tlv.EndUpdate()

        End If


    End Sub

    ''' <summary>
    ''' Closes a load or an add: sorts, brings raAllItems in line with the list and ends the
    ''' BeginUpdate its caller made. Given one item it only appends that row; given none it rebuilds
    ''' raAllItems from every row.
    ''' </summary>
    Private Sub AfterAddedOrLoaded(Optional ByRef addedItem As ListViewItem = Nothing)

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        With RAW

            .tlv.Sort()
            If addedItem IsNot Nothing Then
                raAllItems.Add(addedItem)
            Else
                raAllItems.Clear()
                For Each li As ListViewItem In .tlv.Items
                    raAllItems.Add(li)
                Next
            End If
            .tlv.EndUpdate()

            ' Running the filter box's handler applies the current filter text to the new rows.
            .tbFilter_TextChanged(.tbFilter, New EventArgs)

        End With

    End Sub

    ''' <summary>
    ''' Tells whether a path passes the checked type boxes. A path that is neither an existing file
    ''' nor folder, or that no checked box accepts, gets False.
    ''' </summary>
    Private Function TypesFilter(ByVal targetPath As String) As Boolean

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim ext As String = String.Empty

        With RAW
            ' A folder passes only through cbDirs; otherwise it falls through to False.
            If FileIO.FileSystem.DirectoryExists(targetPath) Then
                If .cbDirs.Checked Then
                    Return True
                End If
            End If

            If FileIO.FileSystem.FileExists(targetPath) Then
                ' The extension is lowered and a dot appended: "Report.PDF" gives ".pdf.", so
                ' ".doc." can't match inside ".docx." in a list.
                ext = Path.GetExtension(targetPath.ToLower) & "."
                If .cbDocs.Checked Then
                    If My.Settings.p_docs.Contains(ext) Then
                        Return True
                    End If
                End If

                If .cbImages.Checked Then
                    If My.Settings.p_images.Contains(ext) Then
                        Return True
                    End If
                End If

                If .cbAudio.Checked Then
                    If My.Settings.p_audio.Contains(ext) Then
                        Return True
                    End If
                End If

                If .cbVideos.Checked Then
                    If My.Settings.p_videos.Contains(ext) Then
                        Return True
                    End If
                End If

                If .cbComs.Checked Then
                    If My.Settings.p_comed.Contains(ext) Then
                        Return True
                    End If
                End If

                ' Others takes files with no extension (ext is then just ".", length 1) and files
                ' whose extension is in none of the five lists.
                If .cbOthers.Checked Then
                    If ext.Length < 2 Then
                        Return True
                    Else
                        If Not (My.Settings.p_audio & _
                            My.Settings.p_videos & _
                            My.Settings.p_docs & _
                            My.Settings.p_images & _
                            My.Settings.p_comed).Contains(ext) Then

                            Return True

                        End If

                    End If

                End If
            End If

        End With

    End Function


    ''' <summary>
    ''' Brings an older data file up to the attributes RAAddItem writes, by text replacement, only
    ''' when no hidden=" appears anywhere in it.
    ''' </summary>
    Public Sub UpgradeRADb()

        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If

        If Not FileIO.FileSystem.FileExists(raData) Then
            Return
        End If

        Dim sr As StreamReader
        Dim content As String = String.Empty
        sr = New StreamReader(raData)
        content = sr.ReadToEnd
        sr.Close()

        If Not content.Contains("hidden=""") Then
            ' Each element ending in " />" gets hidden="N" added="N", so every old entry becomes
            ' visible and counts as found rather than hand-added. Only the file's text changes; a
            ' document already loaded into xdRA stays as it was.
            content = content.Replace(" />", " hidden=""N"" added=""N"" />")
            Dim sw As StreamWriter
            sw = New StreamWriter(raData, False, System.Text.Encoding.UTF8)
            sw.Write(content)
            sw.Close()
        End If

    End Sub

End Module

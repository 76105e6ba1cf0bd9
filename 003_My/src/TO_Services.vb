' Handles two lists. Programs in TO_SUAC are kept as "|"-joined paths in My.Settings.to_suac:
' LoadSUACList reads them through LoadSUACApp, SaveSUACList writes them back, and both end by
' rebuilding the frame's tray menu from the list. LoadContextMenus scans four shell context-menu
' handler locations under HKEY_CLASSES_ROOT, one location per LoadContextMenusOneType call, adding
' a row to TO_CMM's list for each handler with its state, location, DLL path, and a Tag holding
' its registry key and class ID.
Imports ShellLink
Imports System.IO
Imports Microsoft.Win32
Imports BRIROVO.Utility
Imports System.Security.AccessControl

Module TO_Services

    Sub LoadSUACApp(ByVal fullPath As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Missing files are skipped, as are paths already listed, compared trimmed and
        ' case-insensitive against the full path held in each row's ToolTipText, so each program
        ' appears once.
        If Not FileIO.FileSystem.FileExists(fullPath) Then Exit Sub
        With TO_SUAC
            For Each item As ListViewItem In .tlv.Items
                If fullPath.Trim.ToLower = item.ToolTipText.Trim.ToLower Then Exit Sub
            Next

            Dim fileIcon As Icon = TFile.GetFileIcon(fullPath, BRIROVO.Utility.TFile.IconSize.Small, False)
            Dim name As String = String.Empty

            ' An ImageIndex of -1 leaves the row without an image.
            Dim imageIndex As Integer = -1
            If Not fileIcon Is Nothing Then
                .il.Images.Add(fileIcon)
                imageIndex = .il.Images.Count - 1
            End If
            ' The product name from version info is shown, else the bare file name:
            ' "C:\Tools\foo.exe" without a product name shows as "foo".
            name = FileVersionInfo.GetVersionInfo(fullPath).ProductName
            If name Is Nothing OrElse name.Trim.Length < 1 Then name = Path.GetFileNameWithoutExtension(fullPath)

            Dim lvi As ListViewItem = .tlv.Items.Add(name, imageIndex)
            lvi.ToolTipText = fullPath
        End With
    End Sub

    ''' <summary>
    ''' Fills the list from the saved paths ("|"-joined, as to_tfc_his); programs that are gone are
    ''' left out. The tray menu follows.
    ''' </summary>
    Sub LoadSUACList()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The images are cleared with the rows, so image indexes start again at 0 for the new
        ' rows.
        TO_SUAC.tlv.Items.Clear()
        TO_SUAC.il.Images.Clear()
        For Each s As String In My.Settings.to_suac.Split("|"c)
            LoadSUACApp(s)
        Next
        LoadSUACMenu()
    End Sub

    Sub SaveSUACList()
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim paths As New List(Of String)
        For Each lvi As ListViewItem In TO_SUAC.tlv.Items
            paths.Add(lvi.ToolTipText)
        Next
        ' Joined in list order, the format LoadSUACList splits on "|".
        My.Settings.to_suac = String.Join("|", paths)
        My.Settings.Save()
        LoadSUACMenu()
    End Sub

    ''' <summary>
    ''' The frame's tray menu gets one item a listed program: its name and icon, and its path in
    ''' the Tag, which cmsSUAC_ItemClicked runs.
    ''' </summary>
    Private Sub LoadSUACMenu()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The menu is emptied and rebuilt from the current rows on each call.
        P_Frame.cmsSUAC.Items.Clear()
        For Each lvi As ListViewItem In TO_SUAC.tlv.Items
            Dim tsi As ToolStripItem = P_Frame.cmsSUAC.Items.Add(lvi.Text)
            tsi.Tag = lvi.ToolTipText
            tsi.Image = TO_SUAC.il.Images(lvi.ImageIndex)
        Next
    End Sub

    Sub LoadContextMenus()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Redraw is held while the four locations are read, and the rows are sorted once at the
        ' end.
        With TO_CMM.tlv
            .BeginUpdate()
            .Items.Clear()

            LoadContextMenusOneType("Files")
            LoadContextMenusOneType("Directories")
            ' Directory and Folder can register the same handler; since Directories is read first,
            ' the Folders pass can drop rows it already holds.
            LoadContextMenusOneType("Folders")
            LoadContextMenusOneType("Drives")

            .Sort()
            .EndUpdate()
        End With
    End Sub

    Private Sub LoadContextMenusOneType(ByVal type As String)
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim regKey As RegistryKey, dllPath As String = String.Empty, guid As String = String.Empty

        Dim searchIn As String = String.Empty, foundIn As String = String.Empty, isEnabled As Boolean, menuGuid As String = String.Empty
        Select Case type
            Case "Files"
                ' The "*" class under HKEY_CLASSES_ROOT applies to all files.
                searchIn = "*\shellex\ContextMenuHandlers\"
                foundIn = Nosa("all_files1")
            Case "Directories"
                searchIn = "Directory\shellex\ContextMenuHandlers\"
                foundIn = Nosa("all_dirs")
            Case "Folders"
                searchIn = "Folder\shellex\ContextMenuHandlers\"
                foundIn = Nosa("all_dirs")
            Case "Drives"
                searchIn = "Drive\shellex\ContextMenuHandlers\"
                foundIn = Nosa("all_drives1")
        End Select

        regKey = Registry.ClassesRoot.OpenSubKey(searchIn)
        If regKey Is Nothing Then Exit Sub

        Dim names() As String = regKey.GetSubKeyNames()
        regKey.Close()

        For Each cmm As String In names
            menuGuid = String.Empty
            regKey = Registry.ClassesRoot.OpenSubKey(searchIn & cmm)
            ' The handler key's default value is the class ID; one in braces counts as enabled.
            menuGuid = regKey.GetValue("").ToString
            regKey.Close()

            If menuGuid Like "{*}" Then
                isEnabled = True
            Else
                isEnabled = False
                ' Otherwise the handler counts as disabled and the WETOCMM marker is removed; what
                ' remains must still be in braces, or the handler is skipped.
                menuGuid = menuGuid.Replace("WETOCMM", "")
            End If

            If Not menuGuid Like "{*}" Then
                'WARNING!!! This is not a GUID
                Continue For
            Else
                dllPath = String.Empty
                ' The default value of the class's InprocServer32 key gives the DLL path.
                regKey = Registry.ClassesRoot.OpenSubKey("CLSID\" & menuGuid & "\InprocServer32")
                dllPath = regKey.GetValue("").ToString
                regKey.Close()

                ' Handlers whose DLL is missing are left out, and unless to_sys_menus is set, so
                ' are those whose DLL sits under the System folder.
                If Not FileIO.FileSystem.FileExists(dllPath) Then 'DLL does not exist anymore
                    Continue For
                ElseIf Not My.Settings.to_sys_menus AndAlso (dllPath.ToLower Like System.Environment.GetFolderPath(Environment.SpecialFolder.System).ToLower & "\*") Then 'System Menu
                    Continue For
                End If

                'TYPE = Folders
                'All Folders and Directories
                'There are duplicate items
                If type = "Folders" Then
                    For Each lvi As ListViewItem In TO_CMM.tlv.Items
                        ' A Folders row counts as a duplicate when name, location text and DLL
                        ' path all equal an existing row's.
                        If lvi.Text = cmm AndAlso lvi.SubItems(2).Text = foundIn AndAlso lvi.SubItems(3).Text = dllPath Then GoTo finished
                    Next
                End If

                Dim regItem As ListViewItem = TO_CMM.tlv.Items.Add(cmm)
                With regItem
                    ' This lets the state cell take its own colour: green when enabled, orange-red
                    ' when disabled.
                    .UseItemStyleForSubItems = False

                    'State
                    If isEnabled Then
                        .SubItems.Add(Nosa("enabled1"))
                        .SubItems(1).ForeColor = Color.FromArgb(0, 174, 29)
                    Else
                        .SubItems.Add(Nosa("disabled1"))
                        .SubItems(1).ForeColor = Color.FromArgb(243, 82, 37)
                    End If

                    'Path Found In
                    .SubItems.Add(foundIn)

                    'DLL Path
                    .SubItems.Add(dllPath)

                    ' The Tag keeps the handler's key path under HKEY_CLASSES_ROOT and its class
                    ' ID, with any WETOCMM marker removed.
                    Dim dic As New Dictionary(Of String, String)
                    dic.Add("reg_key", searchIn & cmm)
                    dic.Add("classID", menuGuid)

                    .Tag = DirectCast(dic, Object)
                End With
            End If

finished:
        Next
    End Sub

End Module

' Manages start tiles kept as child elements of KL_DATA in xdKL, each holding path, keys, title
' and enabled attributes. AddSB and ChangeSBRes write an element, save the document to klData and
' call LoadSBs, which rebuilds allSBs and the tile panel from the XML and places an add button
' after the last tile. SelRes_Click opens the resource picker, either for a new tile with
' currentSB cleared or for the clicked tile with currentSB set. A low-level keyboard hook passes
' each key down to LaunchSB, which matches the pressed combination against the tiles' Keys and
' opens that tile's resource.
Imports System.Xml
Imports System.Runtime.InteropServices
Imports BRIROVO.Utility

Module KL_Services

    Sub SelRes_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Unless the start path ends in Debug, errors are skipped and execution carries on with
        ' the next line; every routine here opens with this guard.
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The add button is parented straight to pKL, so a parent of pKL means a new tile;
        ' otherwise the parent is matched against each tile's Block.
        Dim bl As Panel = CType(sender, Control).Parent
        If bl Is KLW.pKL Then
            ' With a license type of one character or less, at most three tiles are allowed: at
            ' three or more the user is asked, Yes opens the upgrade dialog, and the picker is not
            ' shown.
            If Not (licenseType.Length > 1) Then
                If allSBs.Count >= 3 Then
                    If MsgBox(Nosa("we_limit2"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "WinExt®") = MsgBoxResult.Yes Then
                        P_Upgrade.ShowDialog(KLW)
                    End If

                    Exit Sub
                End If
            Else
                ' The executable's size in KiB is rounded and compared with the number in tsmiVFS;
                ' for example, 2050 against 2046 differs by 4, which is over 3, so VGetFileSize
                ' runs.
                Dim sizeFrame As Integer = CInt(New IO.FileInfo(Application.ExecutablePath).Length / 1024)
                If Math.Abs(sizeFrame - CInt(P_Frame.tsmiVFS.Text)) > 3 Then VGetFileSize()
            End If

            ' Nothing here marks a new tile; ChangeSBRes reads currentSB.Resource, so it needs a
            ' tile selected here.
            currentSB = Nothing
        Else
            ' If no tile's Block matches, currentSB keeps whatever value it had before.
            For Each sb As KL_StartBlock In allSBs
                If bl Is sb.Block Then
                    currentSB = sb

                    Exit For
                End If
            Next
        End If

        ' The picker opens on its programs tab with the program list focused.
        KL_SelRes.tc.SelectedTab = KL_SelRes.tpPrograms
        KL_SelRes.tlvApps.Select()

        KL_SelRes.ShowDialog()
    End Sub

    Function AddSB(ByVal res As String, Optional ByVal title As String = "") As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Stays False when res already belongs to a tile; CheckResUsed has then told the user.
        AddSB = False

        If CheckResUsed(res) Then Exit Function

        Dim xe As XmlElement, nodeName As String = String.Empty, keys As String = String.Empty
        If xdKL("KL_DATA").HasChildNodes Then
            ' The new name is "L" plus one more than the number in the last child's name: a last
            ' child L7 gives L8, so numbers freed by removed elements are not reused.
            nodeName = "L" & CInt(xdKL("KL_DATA").LastChild.Name.Substring(1)) + 1

            xdKL("KL_DATA").AppendChild(xdKL.CreateElement(nodeName))
            ' The indexer returns the first child element with that name, which is the one just
            ' appended.
            xe = xdKL("KL_DATA")(nodeName)
        Else
            xdKL("KL_DATA").AppendChild(xdKL.CreateElement("L1"))
            xe = xdKL("KL_DATA")("L1")
        End If

        ' Only tiles loaded into allSBs count as holding a key.
        Dim usedKeys As New List(Of String)
        For Each sb As KL_StartBlock In allSBs
            usedKeys.Add(sb.Keys)
        Next

        ' The first free combination is taken in order: Ctrl+L0 to Ctrl+L9, Alt+L0 to Alt+L9,
        ' Ctrl+A to Ctrl+Z, then Alt+A to Alt+Z; with Ctrl+L0 and Ctrl+L1 taken, the new tile gets
        ' Ctrl+L2.
        For k = 0 To 9 'CTRL+L0...CTRL+L9
            keys = "Ctrl+L" & k.ToString()
            If Not usedKeys.Contains(keys) Then GoTo finish
        Next

        For k = 0 To 9 'ALT+L0...ALT+L9
            keys = "Alt+L" & k.ToString()
            If Not usedKeys.Contains(keys) Then GoTo finish
        Next

        For i1 = Asc("A") To Asc("Z") 'CTRL+A...CTRL+Z
            keys = "Ctrl+" & Chr(i1)
            If Not usedKeys.Contains(keys) Then GoTo finish
        Next

        For i2 = Asc("A") To Asc("Z") 'ALT+A...ALT+Z
            keys = "Alt+" & Chr(i2)
            If Not usedKeys.Contains(keys) Then GoTo finish
        Next

        ' Reached only when all 72 combinations are taken; Ctrl+\ is not checked, so later tiles
        ' share it and LaunchSB opens only the first of them.
        keys = "Ctrl+\"

finish:
        xe.SetAttribute("path", res)
        xe.SetAttribute("keys", keys)
        xe.SetAttribute("title", title)
        xe.SetAttribute("enabled", "Y")

        ' The document is saved before LoadSBs, which rebuilds the panel from xdKL, so the new
        ' tile shows at once.
        xdKL.Save(klData)

        LoadSBs()
        AddSB = True
    End Function

    Private Function CheckResUsed(ByVal res As String) As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        CheckResUsed = False
        For Each sb As KL_StartBlock In allSBs
            ' Trimmed and case-insensitive, so " C:\App.exe" matches "c:\app.exe"; the first match
            ' shows a message and ends the search.
            If sb.Resource.ToLower.Trim = res.Trim.ToLower Then
                MsgBox(Nosa("res_used") & vbNewLine & vbNewLine & res, MsgBoxStyle.Information)
                CheckResUsed = True

                Exit For
            End If
        Next
    End Function

    Sub LoadSBs()
        If Not startPath Like "*Debug" Then On Error Resume Next

        WaitPrompt(Nosa("load_res") & "...", P_Frame, P_Frame.lProgress)

        ' All tiles and panel controls, the previous add button included, are discarded and
        ' rebuilt from xdKL.
        allSBs.Clear()
        ' Disposing a control removes it from its parent's Controls, so the loop runs backward to
        ' keep the remaining indexes valid.
        For ci = KLW.pKL.Controls.Count - 1 To 0 Step -1
            KLW.pKL.Controls(ci).Dispose()
        Next
        KLW.pKL.Controls.Clear()

        Dim i As Integer, sb As KL_StartBlock
        For Each node As XmlNode In xdKL("KL_DATA").ChildNodes
            sb = New KL_StartBlock(node.Attributes("path").Value, node.Attributes("keys").Value, node.Attributes("title").Value)
            ' Elements whose tile fails to build are skipped and take no grid slot, since i counts
            ' only placed tiles.
            If Not sb.Successful Then
                Continue For
            Else
                sb.NodeName = node.Name
                ' A grid six columns wide, 129 px per column and 134 px per row, with a 9 px
                ' margin: the seventh tile (i = 6) sits at (9, 143).
                sb.Block.Location = New Point(9 + 129 * (i Mod 6), 9 + 134 * (i \ 6))

                allSBs.Add(sb)
                i += 1
            End If
        Next

        Dim pbAdd As New PictureBox
        With pbAdd
            .Image = My.Resources.add48
            .SizeMode = PictureBoxSizeMode.CenterImage
            .Size = New Size(120, 125)

            .Parent = KLW.pKL
            ' The add button takes the next free slot: after eight tiles, i = 8 puts it at left
            ' 267, top 143, as a height of 125 adds no offset.
            .Left = 9 + 129 * (i Mod 6)
            .Top = CInt((125 - .Height) / 2) + 9 + 134 * (i \ 6)

            KLW.tt.SetToolTip(pbAdd, Nosa("new_res"))

            .Cursor = Cursors.Hand

            AddHandler .MouseEnter, AddressOf Add_MouseEnter
            AddHandler .MouseLeave, AddressOf Add_MouseLeave

            ' SelRes_Click sees pKL as this box's parent and treats the click as a new tile.
            AddHandler .Click, AddressOf SelRes_Click
        End With

        AfterPrompt(P_Frame, P_Frame.lProgress)
    End Sub

#Region "Add MouseEvents"

    Private Sub Add_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        With DirectCast(sender, PictureBox)
            ' Highlighted with a border and a light blue background while the pointer is over it.
            .BorderStyle = BorderStyle.FixedSingle
            .BackColor = Color.FromArgb(237, 243, 250)
        End With
    End Sub

    Private Sub Add_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        With DirectCast(sender, PictureBox)
            ' Mono makes a new window when the border changes, and raises Leave with the pointer
            ' still over it; that Leave is ignored, or Enter and Leave would follow each other forever.
            If .ClientRectangle.Contains(.PointToClient(Cursor.Position)) Then Exit Sub
            .BorderStyle = BorderStyle.None
            .BackColor = Color.White
        End With
    End Sub

#End Region

    Function ChangeSBRes(ByVal res As String, Optional ByVal title As String = "") As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        ChangeSBRes = False

        ' Keeping the tile's own resource, compared trimmed and without case, skips the check; any
        ' other resource must be unused by all tiles. Only path and title change, and the keys and
        ' element name stay.
        If currentSB.Resource.ToLower.Trim = res.Trim.ToLower OrElse Not CheckResUsed(res) Then
            xdKL("KL_DATA")(currentSB.NodeName).SetAttribute("path", res)
            xdKL("KL_DATA")(currentSB.NodeName).SetAttribute("title", title)

            xdKL.Save(klData)

            LoadSBs()
            ChangeSBRes = True
        End If
    End Function

#Region "Hotkeys"

    ''' <summary>
    ''' Opens the resource of the tile whose Keys are the key with its modifiers, written as
    ''' Shortcut_KeyUp writes them (Ctrl before Alt): a web address with OpenRes, anything else
    ''' with ExecFileFolder. False when no tile has them.
    ''' </summary>
    Function LaunchSB(ByVal keyCode As Keys, ByVal modifiers As Keys) As Boolean
        If Not startPath Like "*Debug" Then On Error Resume Next

        LaunchSB = False

        Dim pressed As String
        ' Ctrl is tested first, so with Ctrl and Alt both held only the Ctrl form is looked up;
        ' with neither, the result is False.
        If (modifiers And Keys.Control) = Keys.Control Then
            pressed = "Ctrl+" & General.ConvertKeyCodeToString(keyCode)
        ElseIf (modifiers And Keys.Alt) = Keys.Alt Then
            pressed = "Alt+" & General.ConvertKeyCodeToString(keyCode)
        Else
            Exit Function
        End If

        For Each sb As KL_StartBlock In allSBs
            If sb.Keys = pressed Then
                LaunchSB = True
                If sb.Resource.ToLower Like "http://*" OrElse sb.Resource.ToLower Like "https://*" Then
                    OpenRes(sb.Resource)
                Else
                    TFile.ExecFileFolder(sb.Resource)
                End If

                Exit Function
            End If
        Next
    End Function

    ''' <summary>
    ''' Matches the callback signature the system calls for a low-level keyboard hook.
    ''' </summary>
    Private Delegate Function LowLevelKeyboardProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
    Private Declare Auto Function SetWindowsHookEx Lib "user32.dll" (ByVal idHook As Integer, ByVal lpfn As LowLevelKeyboardProc, ByVal hMod As IntPtr, ByVal dwThreadId As Integer) As IntPtr
    Private Declare Function UnhookWindowsHookEx Lib "user32.dll" (ByVal hhk As IntPtr) As Boolean
    Private Declare Function CallNextHookEx Lib "user32.dll" (ByVal hhk As IntPtr, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr

    ' The delegate is kept so that it is not collected while the system holds the hook.
    Private _hookProc As LowLevelKeyboardProc, _hook As IntPtr

    ''' <summary>
    ''' Installs the low-level keyboard hook (WH_KEYBOARD_LL), removing the one before. Where
    ''' user32 is missing, the call fails and nothing is hooked.
    ''' </summary>
    Sub InstallKeyboardHook()
        If Not startPath Like "*Debug" Then On Error Resume Next

        If _hook <> IntPtr.Zero Then UnhookWindowsHookEx(_hook)
        _hookProc = AddressOf KeyboardHookProc
        ' Thread id 0 makes the hook global, as low-level hooks require, and the module handle is
        ' taken from this assembly.
        _hook = SetWindowsHookEx(13, _hookProc, Marshal.GetHINSTANCE(GetType(KL_Services).Module), 0)
    End Sub

    ''' <summary>
    ''' A key down (WM_KEYDOWN, or WM_SYSKEYDOWN while Alt is held) that launches a tile goes no
    ''' further; the first field of the KBDLLHOOKSTRUCT is the virtual-key code.
    ''' </summary>
    Private Function KeyboardHookProc(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As IntPtr
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' A negative nCode must go straight to CallNextHookEx; the modifiers come from
        ' Control.ModifierKeys at the time of the call, not from the hook data.
        If nCode >= 0 AndAlso (wParam.ToInt32 = &H100 OrElse wParam.ToInt32 = &H104) Then
            If LaunchSB(CType(Marshal.ReadInt32(lParam), Keys), Control.ModifierKeys) Then Return New IntPtr(1)
        End If
        Return CallNextHookEx(_hook, nCode, wParam, lParam)
    End Function

#End Region

End Module

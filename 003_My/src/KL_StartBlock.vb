' Builds one launcher tile: a fixed-size panel on KLW.pKL that shows an icon, a remove label, a
' title and a read-only shortcut box for a web address, file or folder. The constructor validates
' the resource first and returns with Successful False before any controls are built, so callers
' should check Successful before showing Block. The handlers then highlight the tile under the
' pointer across allSBs and record shortcut changes and removals in xdKL under the element named
' by NodeName, saving to klData. NodeName is not set by the constructor and is assigned from
' outside.
Imports BRIROVO.Utility

Public Class KL_StartBlock
    Public Const BLOCK_WIDTH As Integer = 120
    Public Const BLOCK_HEIGHT As Integer = 125

#Region "Properties"
    ''' <summary>
    ''' The panel exists from construction even when validation fails, so Block is not Nothing, but
    ''' it is parented and sized only on success.
    ''' </summary>
    Private _pBlock As New Panel
    Public Property Block As Panel
        Get
            Return _pBlock
        End Get
        Set(value As Panel)
            _pBlock = value
        End Set
    End Property

    Private _tbTitle As TextBox

    Private _successful As Boolean
    Public Property Successful As Boolean
        Get
            Return _successful
        End Get
        Set(value As Boolean)
            _successful = value
        End Set
    End Property

    Private _nodeName As String = String.Empty
    Public Property NodeName As String
        Get
            Return _nodeName
        End Get
        Set(value As String)
            _nodeName = value
        End Set
    End Property

    Private _keys As String = String.Empty
    Public Property Keys As String
        Get
            Return _keys
        End Get
        Set(value As String)
            _keys = value
        End Set
    End Property

    Private _res As String = String.Empty
    Public Property Resource As String
        Get
            Return _res
        End Get
        Set(value As String)
            _res = value
        End Set
    End Property

    Private _title As String = String.Empty
    Public Property Title As String
        Get
            Return _title
        End Get
        Set(value As String)
            _title = value
        End Set
    End Property

#End Region

#Region "Form Constructor"
    Public Sub New(res As String, keys As String, Optional title As String = "")
        ' Unless startPath ends in Debug, any error is skipped and the next statement runs, so a
        ' failing icon or version lookup leaves that part unset while the tile can still end with
        ' Successful True.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Resource = res.Trim
        Me.Keys = keys
        ' The trimmed resource must be at least two characters; an empty string or a single letter
        ' is rejected.
        If Resource.Length < 2 Then
            Successful = False
            Exit Sub
        End If

        If Not (Resource.ToLower Like "http://*" OrElse Resource.ToLower Like "https://*") AndAlso
           Not FileIO.FileSystem.FileExists(Resource) AndAlso
           Not FileIO.FileSystem.DirectoryExists(Resource) Then
            Successful = False
            Exit Sub
        End If

#Region "Base Block"
        Block = _pBlock
        Block.Parent = KLW.pKL
        Block.Size = New Size(BLOCK_WIDTH, BLOCK_HEIGHT)
        KLW.tt.SetToolTip(Block, Resource)
#End Region

#Region "Image Circle"
        Dim pbIco As New PictureBox
        pbIco.Parent = Block
        With pbIco
            .SizeMode = PictureBoxSizeMode.AutoSize
            If Resource.ToLower Like "http://*" OrElse Resource.ToLower Like "https://*" Then
                .Image = My.Resources.Resources.web48
            Else
                .Image = TFile.GetFileIcon(Resource, TFile.IconSize.Large, False).ToBitmap
            End If
            .Top = 9
            ' The icon is centred horizontally; with a client width of 120 and an icon 32 wide,
            ' Left is (120 - 32) / 2 = 44.
            .Left = (Block.ClientSize.Width - .Width) / 2
            .Cursor = Cursors.Hand
            KLW.tt.SetToolTip(pbIco, Nosa("change_res"))
        End With
#End Region

#Region "Close Button"
        Dim lbDel As New Label
        lbDel.Parent = Block
        With lbDel
            .Text = "x"
            .AutoSize = True
            .ForeColor = Color.Gray
            .Top = 2
            ' AutoSize has already sized the label to its "x" text, so its width is known and it
            ' sits 2 pixels from the right edge.
            .Left = Block.ClientSize.Width - .Width - 2
            .Cursor = Cursors.Hand
            KLW.tt.SetToolTip(lbDel, Nosa("remove1"))
        End With
#End Region

#Region "Name"

        Dim lb As New Label
        lb.Parent = Block
        ' The title comes from the resource itself for files and folders. An .exe uses its version
        ' FileDescription and falls back to the bare file name when that is blank. The title
        ' argument, which here shadows the Title property, is used only for web addresses.
        If FileIO.FileSystem.FileExists(Resource) Then
            If IO.Path.GetExtension(Resource).ToLower = ".exe" Then
                Me.Title = FileVersionInfo.GetVersionInfo(Resource).FileDescription
                If Me.Title.Trim.Length < 1 Then
                    Me.Title = IO.Path.GetFileNameWithoutExtension(Resource)
                End If
            Else
                Me.Title = IO.Path.GetFileNameWithoutExtension(Resource)
            End If
        ElseIf FileIO.FileSystem.DirectoryExists(Resource) Then
            Me.Title = IO.Path.GetFileName(Resource)
            ' GetFileName returns nothing for a root folder such as "C:\", so the whole path
            ' becomes the title.
            If Me.Title.Length < 1 Then Me.Title = Resource
        Else
            If title.Trim.Length > 0 Then
                Me.Title = title
            ElseIf Resource.ToLower Like "http://www.*" Then
                Me.Title = Resource.Substring("http://www.".Length)
            ElseIf Resource.ToLower Like "https://www.*" Then
                Me.Title = Resource.Substring("https://www.".Length)
            ElseIf Resource.ToLower Like "http://*" Then
                Me.Title = Resource.Substring("http://".Length)
            ElseIf Resource.ToLower Like "https://*" Then
                Me.Title = Resource.Substring("https://".Length)
            End If

        End If
        With lb
            .Text = Me.Title
            .ForeColor = Color.FromArgb(0, 110, 18)
            ' The icon, title and shortcut box are stacked top to bottom with 9-pixel gaps, each
            ' placed from the bottom of the one above.
            .Top = pbIco.Top + pbIco.Height + 9
            .Left = 9
            .Width = Block.ClientSize.Width - 18
            .TextAlign = ContentAlignment.MiddleCenter
            KLW.tt.SetToolTip(lb, .Text)
        End With

#End Region

#Region "Shortcut"
        Dim tbShortCut As New TextBox
        tbShortCut.Parent = Block
        With tbShortCut
            .Text = Me.Keys
            .Top = lb.Top + lb.Height + 9
            .Width = 80
            .ForeColor = Color.FromArgb(0, 102, 204)
            .Left = (Block.ClientSize.Width - .Width) / 2
            .TextAlign = HorizontalAlignment.Center
            .BorderStyle = BorderStyle.None
            .ReadOnly = True
            .BackColor = Color.White
            KLW.tt.SetToolTip(tbShortCut, Nosa("set_keys"))
        End With
#End Region

#Region "Event Handlers"
        ' Only the panel gets MouseLeave; the children only re-assert the highlight on MouseEnter,
        ' because the pointer stays inside the panel while it is over them.
        AddHandler Block.MouseEnter, AddressOf Blocks_MouseEnter
        AddHandler Block.MouseLeave, AddressOf Blocks_MouseLeave
        AddHandler pbIco.MouseEnter, AddressOf Blocks_MouseEnter
        AddHandler lb.MouseEnter, AddressOf Blocks_MouseEnter
        AddHandler tbShortCut.MouseEnter, AddressOf Blocks_MouseEnter

        ' KeyPress marks every character as handled, so the box's text changes only when KeyUp
        ' assigns it.
        AddHandler tbShortCut.KeyUp, AddressOf Shortcut_KeyUp
        AddHandler tbShortCut.KeyPress, AddressOf Shortcut_KeyPress
        AddHandler lbDel.Click, AddressOf Del_Click
        AddHandler pbIco.Click, AddressOf SelRes_Click
#End Region

        Successful = True
    End Sub

#End Region

#Region "Form Events"
    Private Sub Blocks_MouseEnter(sender As Object, e As EventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Every other tile is cleared first, because a tile can miss its own MouseLeave when the pointer
        ' moves off one of its children.
        For Each kli In allSBs
            ' A change of border makes a new window on Mono, which raises Enter again.
            If kli Is Me Then Continue For
            kli.Block.BorderStyle = BorderStyle.None
            kli.Block.BackColor = Color.White
        Next
        ' A tile is highlighted by a single border and a pale blue back colour, and the other
        ' tiles are reset to white with no border.
        Block.BorderStyle = BorderStyle.FixedSingle
        Block.BackColor = Color.FromArgb(&HED, &HF3, &HFA)
    End Sub

    Private Sub Blocks_MouseLeave(sender As Object, e As EventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A Leave with the pointer still over the tile (onto a child, or raised by Mono when the
        ' border change makes a new window) keeps the highlight.
        If Block.ClientRectangle.Contains(Block.PointToClient(Cursor.Position)) Then Exit Sub
        Block.BorderStyle = BorderStyle.None
        Block.BackColor = Color.White
    End Sub

    Private Sub Shortcut_KeyUp(sender As Object, e As KeyEventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim s As String = General.ConvertKeyCodeToString(e.KeyCode)
        ' Keys whose converted name is longer than two characters are ignored, and "Up" and "Tab"
        ' are excluded by name.
        If s.Length > 2 OrElse General.InStrings(s, {"Up", "Tab"}) Then Exit Sub

        Dim tb As TextBox = CType(sender, TextBox)
        Dim old As String = tb.Text
        Dim new2 As String = String.Empty
        ' Ctrl is checked before Alt, so pressing Ctrl+Alt+K yields "Ctrl+K". A key pressed
        ' without either modifier changes nothing.
        Select Case True
            Case e.Control
                new2 = "Ctrl+" & General.ConvertKeyCodeToString(e.KeyCode)
            Case e.Alt
                new2 = "Alt+" & General.ConvertKeyCodeToString(e.KeyCode)
            Case Else
                Exit Sub
        End Select
        If new2 = old Then Exit Sub

        ' A combination that is already held by any tile is refused with a message naming that
        ' tile. Re-pressing this tile's own combination has already returned above.
        For Each kl In allSBs
            If kl.Keys = new2 Then
                MsgBox(Nosa("key_used") & vbCrLf & vbCrLf & kl.Title & " <" & new2 & ">", MsgBoxStyle.Information)
                Exit Sub
            End If
        Next

        ' The XML attribute is written and saved before the text box and Keys are updated, so the
        ' stored data and the tile show the same value.
        xdKL.Item("KL_DATA").Item(NodeName).SetAttribute("keys", new2)
        xdKL.Save(klData)
        tb.Text = new2
        Keys = new2
    End Sub

    Private Sub Shortcut_KeyPress(sender As Object, e As KeyPressEventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        e.Handled = True
    End Sub

    Private Sub Del_Click(sender As Object, e As EventArgs)
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Only Yes deletes; No and Cancel both leave the tile as it is.
        If MsgBox(Nosa("del_confirm") & vbCrLf & vbCrLf & Title & " <" & Keys & ">",
                  MsgBoxStyle.YesNoCancel Or
                  MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            ' The element named by NodeName is removed from KL_DATA and the file is saved, then
            ' LoadSBs is called.
            xdKL.Item("KL_DATA").RemoveChild(xdKL.Item("KL_DATA").Item(NodeName))
            xdKL.Save(klData)
            LoadSBs()
        End If
    End Sub

#End Region
End Class

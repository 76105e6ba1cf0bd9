Imports System.IO
Imports Microsoft.Win32
Imports BRIROVO.UIControl
Imports BRIROVO.Utility

Public Class CLW
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a user close is cancelled, so the form stays alive while other close reasons still
        ' go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The order sets the image indexes: 0 Windows, 1 Chrome, 2 Edge, 3 Firefox, 4 a child item.
        With il
            .Images.Add(My.Resources.win16)
            .Images.Add(My.Resources.chrome16)
            .Images.Add(My.Resources.edge16)
            .Images.Add(My.Resources.ff16)
            .Images.Add(My.Resources.trace16)
        End With
    End Sub
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
    End Sub
    Private Sub rb_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbSys.CheckedChanged, rbPrv.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim tv As TreeView = GetFunTree()
        tv.BringToFront() : GetResultList().BringToFront() : tv_AfterSelect(tv, New TreeViewEventArgs(tv.SelectedNode)) : tv.Select()
        bClean.Text = Nosa(IIf(rbReg.Checked = True, "fix", "clean").ToString)
        bRegRestore.Visible = rbReg.Checked : tsmiRegRestore.Visible = rbReg.Checked
        If bRegRestore.Visible = True Then
            bRegRestore.Left = ClientSize.Width - 9 - bRegRestore.Width
            bClean.Left = bRegRestore.Left - 9 - bClean.Width
        Else
            bClean.Left = ClientSize.Width - 9 - bClean.Width
        End If
        llExport.Left = bClean.Left - 9 - llExport.Width
        llPro.Left = llExport.Left - 9 - llPro.Width
        llOpenLoc.Left = llPro.Left - 9 - llOpenLoc.Width
        tsmiClean.Text = bClean.Text
        ' AccessibleDescription holds the key "fix" or "clean", not the displayed text.
        bClean.AccessibleDescription = IIf(rbReg.Checked = True, "fix", "clean").ToString
        tsmiClean.AccessibleDescription = bClean.AccessibleDescription
    End Sub
    Private Sub bScan_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bScan.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A Tag of "S" means a scan is running, so this click only sets clCanceled.
        If bScan.Tag.ToString = "S" Then clCanceled = True : Return
        Dim numChecked, i As Integer
        Dim listView As TListView = GetResultList()
        Dim treeView As TreeView = GetFunTree()
        ' The privacy tree has two levels, and only its child nodes are counted, one per scan step.
        If treeView.Name <> "ttvPrv" Then
            For Each node As TreeNode In treeView.Nodes
                If node.Checked Then numChecked += 1
            Next
        Else
            For Each nodeP As TreeNode In treeView.Nodes
                For Each nodeC As TreeNode In nodeP.Nodes
                    If nodeC.Checked Then numChecked += 1
                Next
            Next
        End If
        If numChecked < 1 Then MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Return
        ' Browsers whose database items are checked must be closed first.
        If treeView.Name = "ttvPrv" Then
            If NodesChecked(treeView.Nodes("prv.gc"), "c", "bh", "dh", "afd", "sp") AndAlso Not CloseBrowser("GC") Then Return
            If NodesChecked(treeView.Nodes("prv.mf"), "bh", "dh", "c", "afd") AndAlso Not CloseBrowser("MF") Then Return
            If NodesChecked(treeView.Nodes("prv.me"), "c", "bh", "dh", "afd", "sp") AndAlso Not CloseBrowser("ME") Then Return
        End If
        CLSetEnabled(False, "S")
        listView.Items.Clear() : lSum.Text = String.Empty : pProgress.Visible = True : lProgText.Width = 0
        bScan.Tag = "S" : bScan.Text = Nosa("cancel") : tt.SetToolTip(bScan, Nosa("cancel_tip"))
        ' The system and privacy summaries report resSize, so it starts from zero on every scan.
        resSize = 0
        Dim startTime As Date = Now
        For Each nodeP As TreeNode In treeView.Nodes
            If clCanceled Then Exit For
            For Each node As TreeNode In IIf(treeView.Name = "ttvPrv", nodeP.Nodes, New TreeNode() {nodeP})
                If clCanceled Then Exit For
                If Not node.Checked Then Continue For
                listView.BeginUpdate()
                Select Case treeView.Name
                    Case "tvReg" : ScanReg(node.Name)
                    Case "tvSys" : ScanSys(node.Name)
                    Case Else : ScanPrv(node.Name)
                End Select
                listView.EndUpdate()
                i += 1 : lProgText.Text = CInt(i / numChecked * 100) & "%"
                lProgText.Width = CInt(pProgress.Width / numChecked * i)
                If lProgText.Width > pProgress.Width Then lProgText.Width = pProgress.Width
                ' This lets a Cancel click be handled between items.
                Application.DoEvents()
            Next
        Next
        lProgText.Width = pProgress.Width : lProgText.Text = "100%"
        ' "REG:DoNothing" rows stay in the list but are not counted as issues.
        Dim nResign As Integer
        If listView.Name = "tlvReg" Then
            For Each lvi As ListViewItem In listView.Items
                If DirectCast(lvi.Tag, Dictionary(Of String, String))("location") = "REG:DoNothing" Then nResign += 1
            Next
        End If
        listView.Sort()
        Dim secs As Long = DateDiff(DateInterval.Second, startTime, Now)
        If listView.Name = "tlvReg" Then
            lSum.Text = Nosa("found2") & Format(listView.Items.Count - nResign, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(secs)
            lSum.Tag = "S|" & listView.Items.Count - nResign & "|" & secs
        Else
            lSum.Text = Nosa("found2") & IntelligentSize(resSize) & ", " & Format(listView.Items.Count, "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(secs)
            lSum.Tag = "S|" & resSize & "|" & listView.Items.Count & "|" & secs
        End If
        lSum.ForeColor = Color.FromArgb(243, 82, 37) : lDescProg.Text = Nosa("done")
        bScan.Tag = "F" : bScan.Text = Nosa("scan") : tt.SetToolTip(bScan, Nosa("scan_tip"))
        clCanceled = False
        CLSetEnabled(True, "S")
        If FileIO.FileSystem.FileExists(My.Settings.play_sound) Then My.Computer.Audio.Play(My.Settings.play_sound)
    End Sub
    ''' <summary>
    ''' True when any of the named children (node name &amp; "." &amp; name) of the browser node is checked.
    ''' </summary>
    Private Function NodesChecked(ByVal node As TreeNode, ByVal ParamArray names() As String) As Boolean
        For Each n As String In names
            If node.Nodes(node.Name & "." & n).Checked Then Return True
        Next
        Return False
    End Function
    Private Sub bClean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bClean.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        CleanResults(GetResultList(), bClean, lSum, lDescProg, pProgress, lProgText)
    End Sub
    Private Sub bRegRestore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bRegRestore.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim FN As New OpenFileDialog
        ' A cancelled dialog leaves FileName empty.
        FN.Filter = Nosa("reg_files") : FN.Multiselect = False : FN.InitialDirectory = clRegRestore : FN.ShowDialog() : If FN.FileName.Length < 1 Then Exit Sub
        If MsgBox(Nosa("confirm_reg_restore") & vbCrLf & IO.Path.GetFileName(FN.FileName), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
        ' /s makes regedit import without asking; the quotes keep paths with spaces intact.
        bRegRestore.Tag = "R" : WaitPrompt(Nosa("restoring_reg"), P_Frame, P_Frame.lProgress) : Err.Clear() : Shell("regedit /s """ & FN.FileName & """", AppWinStyle.Hide, True)
        Dim failed As Boolean = Err.Number <> 0
        AfterPrompt(P_Frame, P_Frame.lProgress)
        If Not failed Then MsgBox(Nosa("reg_restore_succ") & vbCrLf & IO.Path.GetFileName(FN.FileName), MsgBoxStyle.Information)
        bRegRestore.Tag = "F"
    End Sub
    Private Sub ll_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llOpenLoc.LinkClicked, llRecom.LinkClicked, llPro.LinkClicked, llNone.LinkClicked, llAll.LinkClicked, llExport.LinkClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim cc As Control = sender
        Dim lvResult As TListView = GetResultList()
        Dim tvResult As TreeView = GetFunTree()
        Dim itemCurrent As Dictionary(Of String, String)
        ' Open location, properties and export need result rows; the first two also a selected row.
        If General.InStrings(cc.Name, {"llOpenLoc", "llPro", "llExport"}) Then
            If lvResult.Items.Count < 1 Then MsgBox(Nosa("no_data"), MsgBoxStyle.Information) : Exit Sub
            If lvResult.SelectedItems.Count < 1 AndAlso Not cc.Name = "llExport" Then MsgBox(Nosa("sel_item"), MsgBoxStyle.Information) : Exit Sub
            If lvResult.SelectedItems.Count > 0 Then itemCurrent = lvResult.SelectedItems.Item(0).Tag
        End If
        Select Case cc.Name
            Case "llExport"
                WaitPrompt(Nosa("outputting"), P_Frame, P_Frame.lProgress) : OutputResources("CL") : AfterPrompt(P_Frame, P_Frame.lProgress)
            Case "llAll", "llNone"
                ' Mono raises AfterCheck only when a check changes, so a privacy parent that already
                ' has the check does not pass it on: its children are set as well.
                For Each treeNode As TreeNode In tvResult.Nodes
                    treeNode.Checked = (cc.Name = "llAll")
                    For Each child As TreeNode In treeNode.Nodes
                        child.Checked = treeNode.Checked
                    Next
                Next
            Case "llPro"
                ' Properties apply only to "FOF:" locations.
                If itemCurrent("location") Like "FOF:*" Then
                    Dim filePath As String = itemCurrent("location").Substring(4)
                    If FileIO.FileSystem.FileExists(filePath) OrElse FileIO.FileSystem.DirectoryExists(filePath) Then
                        TFile.ShowProperty(Handle, filePath)
                    Else
                        MsgBox(Nosa("path_no_exist1") & vbNewLine & filePath, MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information)
                End If
            Case "llRecom"
                Select Case True
                    Case rbReg.Checked
                        For Each treeNode As TreeNode In tvResult.Nodes
                            treeNode.Checked = True
                        Next
                    Case rbSys.Checked
                        ' Every node except the last five is checked.
                        For i As Integer = 0 To tvResult.Nodes.Count - 1
                            tvResult.Nodes(i).Checked = (i <= tvResult.Nodes.Count - 6)
                        Next
                    Case rbPrv.Checked
                        ' prv.wma with all its children, and bh, dh, c and cdf of each browser.
                        For Each p As TreeNode In tvResult.Nodes
                            p.Checked = (p.Name = "prv.wma")
                            For Each treeNode As TreeNode In p.Nodes
                                treeNode.Checked = p.Checked OrElse General.InStrings(treeNode.Name, {p.Name & ".bh", p.Name & ".dh", p.Name & ".c", p.Name & ".cdf"})
                            Next
                        Next
                End Select
            Case "llOpenLoc"
                Select Case itemCurrent("location").Substring(0, 4)
                    Case "NOL:", "DBR:"
                        MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information)
                    Case "CMD:"
                        TFile.ExecFileFolder(itemCurrent("location").Replace("CMD:", ""))
                    Case "FOF:"
                        ' Opens the folder that holds the item, not the item itself.
                        Dim fodPath As String = Path.GetDirectoryName(itemCurrent("location").Replace("FOF:", ""))
                        If FileIO.FileSystem.DirectoryExists(fodPath) Then
                            TFile.ExecFileFolder(fodPath)
                        Else
                            MsgBox(Nosa("path_no_exist1") & vbNewLine & fodPath, MsgBoxStyle.Information)
                        End If
                    Case "REG:"
                        If itemCurrent("location") = "REG:DoNothing" Then MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information) : Exit Sub
                        ' Regedit reads LastKey when it starts, so a running instance is closed first.
                        For Each regeditProcess As Process In Process.GetProcesses
                            If regeditProcess.ProcessName.ToLower = "regedit" Then regeditProcess.Kill() : Exit For
                        Next
                        ' Flushed so that the value is on disk before regedit, another process, reads it.
                        Using regeditKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Applets\Regedit")
                            regeditKey.SetValue("LastKey", Split(itemCurrent("location").Replace("REG:", ""), "^:*")(0))
                            regeditKey.Flush()
                        End Using
                        Shell("regedit", AppWinStyle.MaximizedFocus)
                End Select
        End Select
    End Sub
    Private Sub CMS_ItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles cmsLeft.ItemClicked, cmsRight.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Both menus are hidden first because the operations below pump messages with DoEvents.
        cmsLeft.Visible = False : cmsRight.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiScan" : bScan.PerformClick()
            Case "tsmiClean" : bClean.PerformClick()
            Case "tsmiRegRestore" : bRegRestore.PerformClick()
            ' The link is passed as sender because ll_LinkClicked dispatches on the sender's Name.
            Case "tsmiRecom" : ll_LinkClicked(llRecom, New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiAll" : ll_LinkClicked(llAll, New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiNone" : ll_LinkClicked(llNone, New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiOpenLoc" : ll_LinkClicked(llOpenLoc, New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiPro" : ll_LinkClicked(llPro, New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiExport" : ll_LinkClicked(llExport, New LinkLabelLinkClickedEventArgs(Nothing))
        End Select
    End Sub
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvReg.AfterSelect, tvSys.AfterSelect, ttvPrv.AfterSelect
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The frame fills all three trees at once; only the tree on view describes its node.
        If sender IsNot GetFunTree() Then Exit Sub
        SelectScanItem(sender, e)
    End Sub
    Private Sub tv_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles tvReg.AfterCheck, tvSys.AfterCheck, ttvPrv.AfterCheck
        If Not startPath Like "*Debug" Then On Error Resume Next
        CheckScanItem(sender, e)
    End Sub
    Private Sub tv_NodeMouseClick(ByVal sender As Object, ByVal e As TreeNodeMouseClickEventArgs) Handles tvReg.NodeMouseClick, tvSys.NodeMouseClick, ttvPrv.NodeMouseClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A right click selects the node, so the context menu acts on the node under the mouse.
        If e.Button = MouseButtons.Right Then CType(sender, TreeView).SelectedNode = e.Node
    End Sub
    Private Sub tlv_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles tlvReg.ColumnClick, tlvSys.ColumnClick, tlvPrv.ColumnClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        SortColumn(sender, e)
    End Sub
    Private Sub pProgress_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pProgress.Resize
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A label with zero width is never resized here.
        If lProgText.Width > 0 Then lProgText.Width = pProgress.Width / 100 * CInt(lProgText.Text.Replace("%", ""))
    End Sub
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim a As Dictionary(Of String, String), t() As String
        LoadControlsText(Me, tt) : LoadMenusText(cmsLeft) : LoadMenusText(cmsRight)
        ' AutoSize measures the translated caption; the width then gets 32 px of padding.
        For Each rb As RadioButton In {rbReg, rbSys, rbPrv}
            rb.AutoSize = True : rb.Size = New Size(rb.Width + 32, 33) : rb.AutoSize = False
        Next
        rbSys.Left = rbReg.Left + rbReg.Width + 9
        rbPrv.Left = rbSys.Left + rbSys.Width + 9
        pProgress.Left = rbPrv.Left + rbPrv.Width + 9
        pProgress.Width = ClientSize.Width - 9 - pProgress.Left
        lSum.Left = pProgress.Left
        ' Node names double as translation keys; a child with a Tag is translated from the Tag.
        For Each tv As TreeView In {tvReg, tvSys, ttvPrv}
            For Each n As TreeNode In tv.Nodes
                n.Text = Nosa(n.Name)
                For Each nn As TreeNode In n.Nodes
                    nn.Text = Nosa(IIf(nn.Tag Is Nothing, nn.Name, nn.Tag).ToString)
                Next
            Next
        Next
        Dim funTree As TreeView = GetFunTree()
        tv_AfterSelect(funTree, New TreeViewEventArgs(funTree.SelectedNode))
        For Each lv As TListView In {tlvReg, tlvSys, tlvPrv}
            lv.BeginUpdate()
            For Each i As ListViewItem In lv.Items
                a = i.Tag
                If a.ContainsKey("type.lang") Then i.Text = Nosa(a("type.lang"))
                For Each k As String In {"issue.lang", "res.lang"}
                    If a.ContainsKey(k) Then i.SubItems(1).Text = Nosa(a(k))
                Next
                For Each k As String In {"loc.lang", "size.lang"}
                    If a.ContainsKey(k) Then i.SubItems(2).Text = Nosa(a(k))
                Next
            Next
            lv.Columns(0).Text = Nosa("type")
            lv.Columns(1).Text = Nosa(IIf(lv Is tlvReg, "issue", "res").ToString)
            lv.Columns(2).Text = Nosa(IIf(lv Is tlvReg, "loc", "size").ToString)
            lv.EndUpdate()
        Next
        ' The Tag is "kind|count|seconds" for the registry list and "kind|bytes|count|seconds"
        ' otherwise; kind S is a scan and C a clean.
        If lSum.Text.Length > 0 Then
            t = lSum.Tag.ToString.Split("|"c)
            If rbReg.Checked Then
                lSum.Text = Nosa(IIf(t(0) = "S", "found2", "fixed").ToString) & Format(CInt(t(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(CLng(t(2)))
            Else
                lSum.Text = Nosa(IIf(t(0) = "S", "found2", "cleaned").ToString) & IntelligentSize(CLng(t(1))) & ", " & Format(CInt(t(2)), "#,0") & " " & Nosa("ress") & " - " & Nosa("spent2") & GetTimeWithUnit(CLng(t(3)))
            End If
        End If
        P_Frame.Me_Resize(P_Frame, New System.EventArgs())
    End Sub
End Class

' Event handlers for the CL and OP panes of the main form. Link labels and context-menu items
' export results, check or uncheck tree nodes, open an item's location or properties, and analyse
' registry values. Context-menu clicks are sent into llCL_LinkClicked with the matching link label
' as sender, so both share one dispatch on control name. Checking a tree node copies its check
' state to matching list rows through tv_AfterCheck. The code expects GetResultList and GetFunTree
' to return the visible pane's list and tree, and each list row's Tag to hold a string dictionary
' with keys such as "location" and "reg_values".
Imports System.IO
Imports Microsoft.Win32
Imports BRIROVO.UIControl
Imports BRIROVO.Utility

Partial Public Class P_Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the sender's Name and never reads e, so other handlers can call it directly
    ''' with a dummy LinkLabelLinkClickedEventArgs.
    ''' </summary>
    Private Sub llCL_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) _
    Handles llCLOpenLoc.LinkClicked, llCLRecom.LinkClicked, llCLPro.LinkClicked, llCLNone.LinkClicked, _
    llCLAll.LinkClicked, llCLExport.LinkClicked, llOPExport.LinkClicked, llOPNone.LinkClicked, _
    llOPAll.LinkClicked, llOPRecom.LinkClicked
        ' Unless startPath ends in "Debug", a runtime error skips to the next statement instead of
        ' stopping the handler, for example when a named tree node does not exist.
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim cc As Control = sender
        Dim lvResult As TListView = GetResultList()
        Dim tvResult As TreeView = GetFunTree()
        Dim itemCurrent As Dictionary(Of String, String)
        ' Only these three commands use a list row. Export needs at least one row but no
        ' selection, while Open Location and Properties need a selected row and read its Tag.
        If General.InStrings(cc.Name, _
        {"llCLOpenLoc", "llCLPro", "llCLExport"}) Then
            If lvResult.Items.Count < 1 Then
                MsgBox(Nosa("no_data"), MsgBoxStyle.Information) : Exit Sub
            End If

            If lvResult.SelectedItems.Count < 1 AndAlso Not cc.Name = "llCLExport" Then
                MsgBox(Nosa("sel_item"), MsgBoxStyle.Information) : Exit Sub
            End If
            If lvResult.SelectedItems.Count > 0 Then itemCurrent = lvResult.SelectedItems.Item(0).Tag
        End If

        Select Case DirectCast(sender, Control).Name
            Case "llCLExport", "llOPExport"
                WaitPrompt(Nosa("outputting"), Me, lProgress)
                ' The visible pane picks the export prefix, "CL" or "OP".
                OutputResources(IIf(pCL.Visible, "CL", "OP").ToString)
                AfterPrompt(Me, lProgress)

            Case "llCLAll", "llOPAll"
                ' On ttvCLPrv only the four named top-level nodes change. Each change fires
                ' tv_AfterCheck, which updates the whole group of rows for that node.
                If tvResult.Name = "ttvCLPrv" Then
                    tvResult.Nodes("prv.wma").Checked = True
                    tvResult.Nodes("prv.gc").Checked = True
                    tvResult.Nodes("prv.mf").Checked = True
                    tvResult.Nodes("prv.me").Checked = True
                Else
                    For Each treeNode As TreeNode In tvResult.Nodes
                        treeNode.Checked = True
                    Next
                End If

            Case "llCLNone", "llOPNone"
                If tvResult.Name = "ttvCLPrv" Then
                    tvResult.Nodes("prv.wma").Checked = False
                    tvResult.Nodes("prv.gc").Checked = False
                    tvResult.Nodes("prv.mf").Checked = False
                    tvResult.Nodes("prv.me").Checked = False
                Else
                    For Each treeNode As TreeNode In tvResult.Nodes
                        treeNode.Checked = False
                    Next
                End If

            Case "llCLPro"
                Dim filePath As String
                If itemCurrent("location") Like "FOF:*" Then
                    filePath = itemCurrent("location").Substring(4)
                    If FileIO.FileSystem.FileExists(filePath) OrElse FileIO.FileSystem.DirectoryExists(filePath) Then
                        TFile.ShowProperty(Handle, filePath)
                    Else
                        MsgBox(Nosa("path_no_exist1") & vbNewLine & filePath, MsgBoxStyle.Information)
                    End If
                Else
                    MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information)
                End If

            Case "llCLRecom", "llOPRecom"
                Dim i As Integer
                ' Select Case True runs the first true case. OP shares the first branch, so its
                ' recommended set is every top-level node.
                Select Case True
                    Case rbCLReg.Checked, pOP.Visible
                        For Each treeNode As TreeNode In tvResult.Nodes
                            treeNode.Checked = True
                        Next

                    Case rbCLSys.Checked
                        ' Every node except the last five is checked, and the last five are
                        ' unchecked. With 12 nodes, indices 0 to 6 are checked and 7 to 11 are
                        ' unchecked.
                        For i = 0 To tvResult.Nodes.Count - 6
                            tvResult.Nodes(i).Checked = True
                        Next
                        For i = tvResult.Nodes.Count - 5 To tvResult.Nodes.Count - 1
                            tvResult.Nodes(i).Checked = False
                        Next

                    Case rbCLPrv.Checked
                        tvResult.Nodes("prv.wma").Checked = True

                        ' The parent is unchecked before its children are set. Unchecking it
                        ' clears every row with that group's icon in tv_AfterCheck, and then
                        ' checking the four listed children re-checks only the rows whose text
                        ' matches those children.
                        tvResult.Nodes("prv.gc").Checked = False
                        For Each treeNode As TreeNode In tvResult.Nodes("prv.gc").Nodes
                            If General.InStrings(treeNode.Name, {"prv.gc.bh", "prv.gc.dh", "prv.gc.c", "prv.gc.cdf"}) Then treeNode.Checked = True
                        Next

                        tvResult.Nodes("prv.me").Checked = False
                        For Each treeNode As TreeNode In tvResult.Nodes("prv.me").Nodes
                            If General.InStrings(treeNode.Name, {"prv.me.bh", "prv.me.dh", "prv.me.c", "prv.me.cdf"}) Then treeNode.Checked = True
                        Next

                        tvResult.Nodes("prv.mf").Checked = False
                        For Each treeNode As TreeNode In tvResult.Nodes("prv.mf").Nodes
                            If General.InStrings(treeNode.Name, {"prv.mf.bh", "prv.mf.dh", "prv.mf.c", "prv.mf.cdf"}) Then treeNode.Checked = True
                        Next
                End Select

            Case "llCLOpenLoc"
                ' The first four characters of "location" form a prefix that selects the action,
                ' and the text after it is the target.
                Select Case itemCurrent("location").Substring(0, 4)
                '!-------------No Location                      -------------!
                    Case "NOL:", "DBR:"
                        MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information)

                '!-------------Command                          -------------!
                    Case "CMD:"
                        TFile.ExecFileFolder(itemCurrent("location").Replace("CMD:", ""))

                '!-------------File or Folder                   -------------!
                    Case "FOF:"
                        ' For a file or folder, the parent directory of the stored path is opened,
                        ' not the path itself.
                        Dim fodPtah As String = Path.GetDirectoryName(itemCurrent("location").Replace("FOF:", ""))
                        If FileIO.FileSystem.DirectoryExists(fodPtah) Then
                            TFile.ExecFileFolder(fodPtah)
                        Else
                            MsgBox(Nosa("path_no_exist1") & vbNewLine & fodPtah, MsgBoxStyle.Information)
                        End If

                '!-------------Register                         -------------!
                    Case "REG:"
                        If itemCurrent("location") = "REG:DoNothing" Then
                            MsgBox(Nosa("cmd_na"), MsgBoxStyle.Information) : Exit Sub
                        End If

                        ' Any running regedit is closed first, because regedit reads LastKey when
                        ' it starts. The value is set next and regedit is started again, so it
                        ' opens at that key. Only the first matching process is killed.
                        For Each regeditProcess As Process In Process.GetProcesses
                            If regeditProcess.ProcessName.ToLower = "regedit" Then
                                regeditProcess.Kill()
                                Exit For
                            End If
                        Next

                        ' Split with the delimiter "^:*" keeps the text before the first
                        ' delimiter, which is the key path. For a location with no delimiter, the
                        ' whole remainder is used.
                        Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", _
                        "LastKey", Split(itemCurrent("location").Replace("REG:", ""), "^:*")(0))
                        Shell("regedit", AppWinStyle.MaximizedFocus)

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' All three context menus are hidden first, whichever one raised the click. Each item is then
    ''' mapped to a button click or to the matching link-label command.
    ''' </summary>
    Private Sub cmsCLOPCMS_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
    Handles cmsCLOPLeft.ItemClicked, cmsCLRight.ItemClicked, cmsOPRight.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next

        cmsCLOPLeft.Visible = False
        cmsCLRight.Visible = False
        cmsOPRight.Visible = False

        Select Case e.ClickedItem.Name
            Case "tsmiCLOPScan"
                If pCL.Visible Then bCLScan.PerformClick() Else bOPAnalyse.PerformClick()

            Case "tsmiCLOPRecom"
                ' IIf returns Object, and the chosen label becomes the sender whose Name
                ' llCL_LinkClicked switches on.
                llCL_LinkClicked(IIf(pCL.Visible, llCLRecom, llOPRecom), _
                                 New LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiCLOPAll"
                llCL_LinkClicked(IIf(pCL.Visible, llCLAll, llOPAll), _
                                 New LinkLabelLinkClickedEventArgs(Nothing))

            Case "tsmiCLOPNone"
                llCL_LinkClicked(IIf(pCL.Visible, llCLNone, llOPNone), _
                                 New LinkLabelLinkClickedEventArgs(Nothing))

            Case "tsmiCLClean"
                bCLClean.PerformClick()

            Case "tsmiCLRegRestore"
                bCLRegRestore.PerformClick()

            Case "tsmiOPOptimize"
                bOPOptimize.PerformClick()

            Case "tsmiOPRestore"
                bOPRestore.PerformClick()

            '!-------------The property pane                -------------!
            Case "tsmiCLOpenLoc"
                llCL_LinkClicked(llCLOpenLoc, New LinkLabelLinkClickedEventArgs(Nothing))

            Case "tsmiCLPro"
                llCL_LinkClicked(llCLPro, New LinkLabelLinkClickedEventArgs(Nothing))

            '!-------------Export                           -------------!
            Case "tsmiCLExport", "tsmiOPExport"
                llCL_LinkClicked(IIf(pCL.Visible, llCLExport, llOPExport), _
                                 New LinkLabelLinkClickedEventArgs(Nothing))
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors a tree node's check state onto list rows. In tlvCLPrv the row's ImageIndex marks its
    ''' group: 0 for wma, 1 for gc, 2 for me, 3 for mf. A group node affects all rows with that
    ''' icon, and a child node affects rows with that icon whose text equals the node text. Children
    ''' of prv.wma and the other lists match by text alone.
    ''' </summary>
    Private Sub tv_AfterCheck(ByVal sender As Object, ByVal e As TreeViewEventArgs) _
    Handles ttvCLPrv.AfterCheck, tvCLSys.AfterCheck, tvCLReg.AfterCheck, tvOP.AfterCheck
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim lvResult As TListView = GetResultList()
        ' Redraw is suspended while many rows may change, and resumes at EndUpdate.
        lvResult.BeginUpdate()
        Dim topItem As ListViewItem

        For Each item As ListViewItem In lvResult.Items
            If DirectCast(lvResult, Control).Name = "tlvCLPrv" AndAlso Not e.Node.Name Like "prv.wma.*" Then
                If e.Node.Name = "prv.wma" Then
                    If Not item.ImageIndex = 0 Then Continue For
                ElseIf e.Node.Name = "prv.gc" Then
                    If Not item.ImageIndex = 1 Then Continue For
                ElseIf e.Node.Name Like "prv.gc.*" Then
                    If Not item.ImageIndex = 1 OrElse Not item.Text = e.Node.Text Then Continue For
                ElseIf e.Node.Name = "prv.me" Then
                    If Not item.ImageIndex = 2 Then Continue For
                ElseIf e.Node.Name Like "prv.me.*" Then
                    If Not item.ImageIndex = 2 OrElse Not item.Text = e.Node.Text Then Continue For
                ElseIf e.Node.Name = "prv.mf" Then
                    If Not item.ImageIndex = 3 Then Continue For
                ElseIf e.Node.Name Like "prv.mf.*" Then
                    If Not item.ImageIndex = 3 OrElse Not item.Text = e.Node.Text Then Continue For
                Else
                    Continue For
                End If
            Else
                If Not item.Text = e.Node.Text Then Continue For
            End If

            item.Checked = e.Node.Checked
            ' The first row that changed is remembered so the list can scroll to it afterwards.
            If topItem Is Nothing Then topItem = item
        Next

        If topItem IsNot Nothing Then lvResult.TopItem = topItem
        lvResult.EndUpdate()
    End Sub

#Region "'!-------------Optimize                         -------------!'"
    ''' <summary>
    ''' For each checked OP row, compares the current registry values with the expected ones. Rows
    ''' already matching are marked yes and unchecked, so the rows still checked afterwards are the
    ''' reported issues.
    ''' </summary>
    Private Sub bOPAnalyse_Click(sender As Object, e As EventArgs) Handles bOPAnalyse.Click
        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim isc As Integer = tlvOP.CheckedItems.Count
        If isc < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        End If

        OPSetEnabled(False)
        lOPSum.Text = String.Empty
        pOPProgress.Visible = True
        ' A Top of -1 means the split container has not yet been moved. It is shifted down and
        ' shortened once to make room for the progress panel, and later runs leave it in place.
        If scOP.Top = -1 Then
            scOP.Top = 51
            scOP.Height -= 52
        End If
        lOPProgText.Width = 0
        bOPAnalyse.Tag = "A"

        Dim startTime As Date = Now
        Dim itemCurrent As Dictionary(Of String, String)
        Dim rvps() As String
        Dim rvp() As String
        Dim pc As Integer
        tlvOP.BeginUpdate()

        For Each lvi As ListViewItem In tlvOP.CheckedItems
            itemCurrent = lvi.Tag
            ' "reg_values" holds entries separated by "*", each in the form
            ' key|valueName|expected. The current value defaults to "" when absent, and it is
            ' upper-cased and trimmed but the expected text is not, so expected text must already
            ' be upper case to match.
            rvps = itemCurrent("reg_values").Split("*"c)

            For Each rv As String In rvps
                rvp = rv.Split("|"c)
                If Not Registry.GetValue(rvp(0), rvp(1), "").ToString.ToUpper.Trim = rvp(2) Then
                    lvi.SubItems.Item(2).Text = Nosa("no")
                    itemCurrent("current.lang") = "no"
                    lvi.SubItems.Item(2).ForeColor = Color.FromArgb(243, 82, 37)
                    ' The first mismatch marks the row "no" and jumps past the "yes" marking,
                    ' while still reaching the progress update.
                    GoTo NextItem
                End If
            Next

            lvi.SubItems.Item(2).Text = Nosa("yes")
            itemCurrent("current.lang") = "yes"
            lvi.Checked = False
            lvi.SubItems.Item(2).ForeColor = Color.FromArgb(0, 174, 29)

NextItem:
            pc += 1
            ' Percentage and bar width grow with each processed row. For 3 of 8 rows, 37.5 is
            ' rounded by CInt to 38 percent. The width is clamped so it never exceeds the panel.
            lOPProgText.Text = CInt(pc / isc * 100) & "%"
            lOPProgText.Width = CInt((pOPProgress.Width / isc) * pc)
            If lOPProgText.Width > pOPProgress.Width Then lOPProgText.Width = pOPProgress.Width
            ' Lets the form repaint the progress bar during the loop.
            Application.DoEvents()
        Next

        tlvOP.EndUpdate()

        ' The count shown is the rows still checked, which are the ones with at least one
        ' mismatching value.
        lOPSum.Text = Nosa("found2") & _
                      Format(tlvOP.CheckedItems.Count, "#,0") & " " & Nosa("issues") & " - " & _
                      Nosa("spent2") & GetTimeWithUnit(DateDiff(DateInterval.Second, startTime, Now))
        ' The Tag keeps the summary as "A|count|seconds" for other code to read back.
        lOPSum.Tag = "A" & "|" & _
                     tlvOP.CheckedItems.Count & "|" & _
                     DateDiff(DateInterval.Second, startTime, Now)
        lOPSum.ForeColor = Color.FromArgb(243, 82, 37)

        OPDone(bOPAnalyse)
    End Sub
#End Region

End Class

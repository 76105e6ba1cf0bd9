''' <summary>
''' Checks, applies and undoes a list of registry settings shown in tlv, while the top-level nodes
''' of tv pass their check changes to CheckScanItem. Each list item carries a dictionary in its Tag.
''' That dictionary's "reg_values" entry packs one or more records joined by "*", with fields
''' separated by "|", and its language keys are used to redraw the row's texts. Analyse reads the
''' registry and marks each checked item red "no" or green "yes". Optimize writes values only for
''' items left red, and Restore writes the stored originals back. Each action leaves
''' "letter|count|seconds" in lSum.Tag, which LoadLangText uses to rebuild the summary in another
''' language.
''' </summary>
Public Class OPW
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only a close started by the user is cancelled, so the window and its results stay alive;
        ' closes for any other reason go through.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub
    Private Sub bRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bRestore.Click
        Dim strWC As Integer, strDic As Dictionary(Of String, String), iNow As DateTime, strRV() As String, strV() As String
        ' When startPath does not end in "Debug", any runtime error here is skipped and the next
        ' statement runs, so one failing registry call does not stop the loop.
        If Not startPath Like "*Debug" Then On Error Resume Next
        strWC = tlv.CheckedItems.Count
        If strWC < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        Else
            If MsgBox(Nosa("op_restore"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' The button's Tag receives the action letter before the controls are disabled, and OPDone
        ' receives the same button once the loop ends.
        bRestore.Tag = "R" : OPSetEnabled(False)
        pProgress.Visible = True
        ' A Top of -1 means the area has not been moved yet: it is moved down to 51 and shortened
        ' by 52, and because Top is no longer -1 afterwards, this runs only once.
        If sc.Top = -1 Then sc.Top = 51 : sc.Height -= 52
        iNow = Now
        tlv.BeginUpdate()
        For Each lvi As ListViewItem In tlv.CheckedItems
            ' Record fields are 0 the full key path starting with the hive name, 1 the value name,
            ' 2 the recommended value, 3 the original value and 4 the kind marker.
            strDic = lvi.Tag : strRV = strDic("reg_values").Split("*"c)
            Dim differs As Boolean = False
            For Each strV2 As String In strRV
                strV = strV2.Split("|"c)
                ' An empty original is treated as removing the value rather than writing it; only
                ' HKEY_CURRENT_USER and HKEY_LOCAL_MACHINE paths are handled, and values under
                ' other hives are left as they are.
                If strV(3).Length < 1 Then
                    If strV(0) Like "HKEY_CURRENT_USER*" Then
                        ' The hive prefix and its backslash are stripped so OpenSubKey gets a path
                        ' relative to the root, and the key is opened writable so that DeleteValue
                        ' is allowed.
                        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strV(0).Replace("HKEY_CURRENT_USER\", ""), True).DeleteValue(strV(1))
                    ElseIf strV(0) Like "HKEY_LOCAL_MACHINE*" Then
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey(strV(0).Replace("HKEY_LOCAL_MACHINE\", ""), True).DeleteValue(strV(1))
                    End If
                Else
                    ' Registry.SetValue takes the full path including the hive and creates the key
                    ' if it is missing; the marker "SZ" writes a string and any other marker
                    ' writes a DWord.
                    Microsoft.Win32.Registry.SetValue(strV(0), strV(1), strV(3), CType(IIf(strV(4) = "SZ", Microsoft.Win32.RegistryValueKind.String, Microsoft.Win32.RegistryValueKind.DWord), Microsoft.Win32.RegistryValueKind))
                End If
                If strV(2) <> strV(3) Then differs = True
            Next
            ' Once every value is restored, an item whose original differs from the recommended
            ' value is shown as "no" in red and stays checked. Only an item whose originals all
            ' equal the recommended values is marked "yes" and unchecked.
            If differs Then
                lvi.SubItems(2).Text = Nosa("no") : strDic("current.lang") = "no" : lvi.SubItems(2).ForeColor = Drawing.Color.FromArgb(243, 82, 37)
            Else
                lvi.SubItems(2).Text = Nosa("yes") : strDic("current.lang") = "yes" : lvi.Checked = False : lvi.SubItems(2).ForeColor = Drawing.Color.FromArgb(0, 174, 29)
            End If
            ' DoEvents lets the list repaint and the window respond between items.
            System.Windows.Forms.Application.DoEvents()
        Next
        ' The count shown is every item that was checked at the start, however each one ended; for
        ' example, 3 items restored in 2 seconds leave the Tag "R|3|2".
        tlv.EndUpdate() : lSum.Text = Nosa("restored") & Format(strWC, "#,0") & " " & Nosa("items1") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(DateDiff(DateInterval.Second, iNow, Now)) : lSum.Tag = "R" & "|" & strWC & "|" & DateDiff(DateInterval.Second, iNow, Now) : lSum.ForeColor = Drawing.Color.FromArgb(243, 82, 37)
        OPDone(bRestore)
        MsgBox(Nosa("restart"), MsgBoxStyle.Information)
    End Sub
    Private Sub bOptimize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bOptimize.Click
        Dim strWC As Integer, strDic As Dictionary(Of String, String), iNow As DateTime, strV() As String
        If Not startPath Like "*Debug" Then On Error Resume Next
        strWC = tlv.CheckedItems.Count
        If strWC < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        Else
            ' With a licenseType shorter than two characters and more than one item checked, the
            ' upgrade dialog is offered; whatever the answer, the run continues and the loop below
            ' stops after one item.
            If licenseType.Length < 2 AndAlso strWC > 1 Then
                If MsgBox(Nosa("we_limit1"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                    P_Upgrade.ShowDialog(Me)
                End If
            Else
                ' The executable's size is rounded to kilobytes and compared with the number in
                ' P_Frame.tsmiVFS.Text: 2050 against 2047 differs by 3 and skips VGetFileSize,
                ' while 2051 differs by 4 and calls it.
                If (Math.Abs(CInt(New IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(P_Frame.tsmiVFS.Text))) > 3 Then
                    VGetFileSize()
                End If
            End If
        End If
        ' From here on, strWC no longer holds the checked count but counts the items whose writes
        ' succeeded.
        bOptimize.Tag = "O" : OPSetEnabled(False) : iNow = Now : tlv.BeginUpdate() : strWC = 0
        For Each lvi As ListViewItem In tlv.CheckedItems
            ' Only items whose status is currently red are written; every other checked item is
            ' unchecked and skipped, so no value is written for an item that Analyse has not
            ' marked red.
            If lvi.SubItems(2).ForeColor <> Drawing.Color.FromArgb(243, 82, 37) Then lvi.Checked = False : Continue For
            strDic = lvi.Tag
            ' Clearing Err for each item makes the check below reflect only this item's writes;
            ' because errors are resumed, a single failed value among several marks the whole item
            ' as failed.
            Err.Clear()
            For Each strV2 As String In strDic("reg_values").Split("*"c)
                ' Field 2, the recommended value, is written here.
                strV = strV2.Split("|"c) : Microsoft.Win32.Registry.SetValue(strV(0), strV(1), strV(2), CType(IIf(strV(4) = "SZ", Microsoft.Win32.RegistryValueKind.String, Microsoft.Win32.RegistryValueKind.DWord), Microsoft.Win32.RegistryValueKind))
            Next
            ' An item whose write failed stays pending and is not counted.
            If Err.Number = 0 Then
                lvi.SubItems(2).Text = Nosa("yes") : strDic("current.lang") = "yes" : lvi.Checked = False : lvi.SubItems(2).ForeColor = Drawing.Color.FromArgb(0, 174, 29) : System.Windows.Forms.Application.DoEvents()
                strWC += 1
            End If
            ' In this mode the loop ends after the first item that reached its writes, whether or
            ' not they succeeded.
            If licenseType.Length < 2 Then Exit For
        Next
        tlv.EndUpdate() : lSum.Text = Nosa("optimized") & Format(strWC, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(DateDiff(DateInterval.Second, iNow, Now)) : lSum.Tag = "O" & "|" & strWC & "|" & DateDiff(DateInterval.Second, iNow, Now) : lSum.ForeColor = Drawing.Color.FromArgb(0, 174, 29)
        OPDone(bOptimize)
        MsgBox(Nosa("restart"), MsgBoxStyle.Information)
    End Sub
    Private Sub bAnalyse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAnalyse.Click
        Dim strWC As Integer, strDic As Dictionary(Of String, String), strPC As Integer, iNow As DateTime, strRV() As String, strV() As String
        If Not startPath Like "*Debug" Then On Error Resume Next
        strWC = tlv.CheckedItems.Count
        If strWC < 1 Then
            MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        End If
        OPSetEnabled(False) : lSum.Text = String.Empty : pProgress.Visible = True
        If sc.Top = -1 Then sc.Top = 51 : sc.Height -= 52
        ' lProgText serves as the progress bar: its width starts at 0 and grows with each item.
        lProgText.Width = 0 : bAnalyse.Tag = "A" : iNow = Now : tlv.BeginUpdate()
        For Each lvi As ListViewItem In tlv.CheckedItems
            strDic = lvi.Tag : strRV = strDic("reg_values").Split("*"c)
            For Each strV2 As String In strRV
                strV = strV2.Split("|"c)
                ' The value is read with "" as its default, then upper-cased and trimmed, so a
                ' recommended field only matches if it is stored upper-case without surrounding
                ' spaces; a value missing from an existing key reads "" and counts as a mismatch.
                If Microsoft.Win32.Registry.GetValue(strV(0), strV(1), "").ToString.ToUpper.Trim <> strV(2) Then
                    ' The first mismatch jumps past the remaining values and the "yes" marking, so
                    ' the item stays checked.
                    lvi.SubItems(2).Text = Nosa("no") : strDic("current.lang") = "no" : lvi.SubItems(2).ForeColor = Drawing.Color.FromArgb(243, 82, 37) : GoTo NextItem
                End If
            Next
            ' This is reached only when every value of the item matched.
            lvi.SubItems(2).Text = Nosa("yes") : strDic("current.lang") = "yes" : lvi.Checked = False : lvi.SubItems(2).ForeColor = Drawing.Color.FromArgb(0, 174, 29)
NextItem:
            ' Example with 4 checked items: after the third, CInt(3 / 4 * 100) shows "75%" and the
            ' width is pProgress.Width / 4 * 3, and the clamp stops rounding from pushing it past
            ' the panel; strWC is at least 1 here, so it never divides by zero.
            strPC += 1 : lProgText.Text = CInt(strPC / strWC * 100) & "%" : lProgText.Width = CInt((pProgress.Width / strWC) * strPC) : If lProgText.Width > pProgress.Width Then lProgText.Width = pProgress.Width
            System.Windows.Forms.Application.DoEvents()
        Next
        ' Items that matched were unchecked, so the remaining checked count is the number of
        ' issues found.
        tlv.EndUpdate() : lSum.Text = Nosa("found2") & Format(tlv.CheckedItems.Count, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(DateDiff(DateInterval.Second, iNow, Now)) : lSum.Tag = "A" & "|" & tlv.CheckedItems.Count & "|" & DateDiff(DateInterval.Second, iNow, Now) : lSum.ForeColor = Drawing.Color.FromArgb(243, 82, 37)
        OPDone(bAnalyse)
    End Sub
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        If Not startPath Like "*Debug" Then On Error Resume Next
        SelectScanItem(sender, e)
    End Sub
    Private Sub tv_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterCheck
        If Not startPath Like "*Debug" Then On Error Resume Next
        CheckScanItem(sender, e)
    End Sub
    Private Sub CMS_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLeft.ItemClicked, cmsRight.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Both menus are hidden because this one handler serves both of them.
        cmsLeft.Visible = False : cmsRight.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiAnalyse" : Me.bAnalyse.PerformClick()
            ' ll_LinkClicked picks its branch by the sender's Name, so passing the link label is
            ' what selects the action; the event arguments are never read.
            Case "tsmiRecom" : Me.ll_LinkClicked(Me.llRecom, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiAll" : Me.ll_LinkClicked(Me.llAll, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiNone" : Me.ll_LinkClicked(Me.llNone, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
            Case "tsmiOptimize" : Me.bOptimize.PerformClick()
            Case "tsmiRestore" : Me.bRestore.PerformClick()
            Case "tsmiExport" : Me.ll_LinkClicked(Me.llExport, New System.Windows.Forms.LinkLabelLinkClickedEventArgs(Nothing))
        End Select
    End Sub
    Private Sub ll_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles llAll.LinkClicked, llRecom.LinkClicked, llNone.LinkClicked, llExport.LinkClicked
        Dim ctrl As Control
        If Not startPath Like "*Debug" Then On Error Resume Next
        ctrl = CType(sender, Control)
        ' Export needs at least one row in the list.
        If ctrl.Name = "llExport" Then
            If tlv.Items.Count < 1 Then
                MsgBox(Nosa("no_data"), MsgBoxStyle.Information) : Exit Sub
            End If
        End If
        Select Case ctrl.Name
            ' WaitPrompt and AfterPrompt bracket OutputResources("OP") on P_Frame's progress
            ' label.
            Case "llExport" : WaitPrompt(Nosa("outputting"), P_Frame, P_Frame.lProgress) : OutputResources("OP") : AfterPrompt(P_Frame, P_Frame.lProgress)
            ' Checking each top-level node raises tv.AfterCheck, so CheckScanItem runs once for
            ' every node; child nodes are not set here.
            Case "llAll" : For Each tni As TreeNode In Me.tv.Nodes : tni.Checked = True : Next
            Case "llNone" : For Each tni As TreeNode In Me.tv.Nodes : tni.Checked = False : Next
            ' The recommended link checks every top-level node, exactly as llAll does.
            Case "llRecom" : For Each tni As TreeNode In Me.tv.Nodes : tni.Checked = True : Next
        End Select
    End Sub
    Private Sub tlv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tlv.ColumnClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        SortColumn(sender, e)
    End Sub
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The images take indexes 0 to 5 in this order, so reordering them shifts every index that
        ' refers to il.
        With il
            .Images.Add(My.Resources.onoff16)
            .Images.Add(My.Resources.stability16)
            .Images.Add(My.Resources.win16)
            .Images.Add(My.Resources.ui16)
            .Images.Add(My.Resources.network16_0)
            .Images.Add(My.Resources.ssd16)
        End With
    End Sub
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim strSubDic As Dictionary(Of String, String)
        LoadControlsText(Me, tt) : LoadMenusText(Me.cmsLeft) : LoadMenusText(Me.cmsRight)
        For Each tnm As TreeNode In Me.tv.Nodes()
            tnm.Text = Nosa(tnm.Name)
        Next
        Me.tlv.BeginUpdate()
        For Each lvi As ListViewItem In Me.tlv.Items
            strSubDic = lvi.Tag
            ' Each text is translated again from the key in the item's dictionary, and an item
            ' without a given key keeps that text; "current.lang" follows whichever action last
            ' set it.
            If strSubDic.ContainsKey("type.lang") Then lvi.Text = Nosa(strSubDic("type.lang"))
            If strSubDic.ContainsKey("item.lang") Then lvi.SubItems(1).Text = Nosa(strSubDic("item.lang"))
            If strSubDic.ContainsKey("current.lang") Then lvi.SubItems(2).Text = Nosa(strSubDic("current.lang"))
            If strSubDic.ContainsKey("optimum.lang") Then lvi.SubItems(3).Text = Nosa(strSubDic("optimum.lang"))
        Next
        Me.chType.Text = Nosa("type") : Me.chItem.Text = Nosa("item") : Me.chCurrent.Text = Nosa("current") : Me.chOptimum.Text = Nosa("optimum")
        Me.tlv.EndUpdate()
        ' The summary is rebuilt only after an action has run, from its Tag; for example, "O|5|12"
        ' becomes the optimized message for 5 issues and 12 seconds.
        If Me.lSum.Text.Length > 0 Then
            If Me.lSum.Tag.ToString.Split("|"c)(0) = "A" Then
                Me.lSum.Text = Nosa("found2") & Format(CInt(Me.lSum.Tag.ToString.Split("|"c)(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(CLng(Me.lSum.Tag.ToString.Split("|"c)(2)))
            ElseIf Me.lSum.Tag.ToString.Split("|"c)(0) = "O" Then
                Me.lSum.Text = Nosa("optimized") & Format(CInt(Me.lSum.Tag.ToString.Split("|"c)(1)), "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(CLng(Me.lSum.Tag.ToString.Split("|"c)(2)))
            ElseIf Me.lSum.Tag.ToString.Split("|"c)(0) = "R" Then
                Me.lSum.Text = Nosa("restored") & Format(CInt(Me.lSum.Tag.ToString.Split("|"c)(1)), "#,0") & " " & Nosa("items1") & " - " & Nosa("spent2") & "" & GetTimeWithUnit(CLng(Me.lSum.Tag.ToString.Split("|"c)(2)))
            End If
        End If
        ' P_Frame's resize handler is called directly with fresh EventArgs once the texts have
        ' changed.
        P_Frame.Me_Resize(P_Frame, New System.EventArgs())
    End Sub
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Texts are loaded on Shown, after Load has filled the image list.
        LoadLangText()
    End Sub
    Private Sub tv_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tv.NodeMouseClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A right-click makes the clicked node the selected one; setting SelectedNode raises
        ' AfterSelect and so runs SelectScanItem.
        If e.Button = MouseButtons.Right Then tv.SelectedNode = e.Node : Exit Sub
    End Sub
End Class

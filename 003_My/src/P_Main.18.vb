' Event handlers for a form that apply and roll back registry tweaks from the checked rows of
' tlvOP, import a chosen .reg file through regedit, and run one-shot timers that check the
' executable size and license fields before calling VGetFileSize. Each tweak row keeps a string
' dictionary in its Tag. Its "reg_values" entry is a '*'-separated list of '|'-separated fields:
' key path, value name, tweaked value, original value and type. Apply and restore both disable
' controls with OPSetEnabled(False), batch list changes between BeginUpdate and EndUpdate, and
' write an "O" or "R" summary into lOPSum.Tag before OPDone. SizeSorter orders tree nodes by their
' numeric Tag, largest first.
Partial Public Class P_Main
    Inherits Form

    '优化操作
    Private Sub bOPOptimize_Click(sender As Object, e As EventArgs) Handles bOPOptimize.Click
        ' Unless the start path ends in "Debug", runtime errors are skipped instead of raised, so
        ' later steps must check Err.Number to notice a failed registry write.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim num As Integer = tlvOP.CheckedItems.Count
        If num < 1 Then MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        ' A licenseType shorter than two characters allows only one checked row. With more rows
        ' ticked, the user is offered the upgrade dialog and nothing is written.
        If licenseType.Length < 2 AndAlso num > 1 Then   '升级版本
            If MsgBox(Nosa("we_limit1"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                P_Upgrade.ShowDialog(Me)
            End If
            Exit Sub
        End If
        ' The executable size is rounded to whole KB and compared with the number in tsmiVFS.Text.
        ' For example, 2050 KB against 2046 differs by 4, which is over the tolerance of 3, so
        ' VGetFileSize runs.
        If Math.Abs(CInt(New System.IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(tsmiVFS.Text)) > 3 Then VGetFileSize() '载入再次验证依然有效且没有改变
        bOPOptimize.Tag = "O" : OPSetEnabled(False)
        Dim startT As Date = Now
        tlvOP.BeginUpdate()
        ' num is reused to count only the rows actually applied, not the rows that were ticked.
        num = 0
        Dim RV() As String, RVV() As String
        Dim dic As Dictionary(Of String, String)
        Dim iter As IEnumerator = tlvOP.CheckedItems.GetEnumerator
        Dim lvi As ListViewItem
        Do While iter.MoveNext
            lvi = CType(iter.Current, ListViewItem)
            ' Only rows whose status cell has the orange "not applied" colour are written. Any
            ' other ticked row is just unticked.
            If Not lvi.SubItems(2).ForeColor = Color.FromArgb(243, 82, 37) Then lvi.Checked = False : Continue Do
            dic = CType(lvi.Tag, Dictionary(Of String, String))
            ' Err is cleared for each row so that a failed write skips only this row, which stays
            ' ticked and orange.
            Err.Clear()
            RV = dic("reg_values").Split("*"c)
            For Each KV As String In RV
                RVV = KV.Split("|"c)
                ' Field 2 is the tweaked value, and field 3 is read only by restore. A type field
                ' of "SZ" writes a String, and any other text writes a DWord.
                Microsoft.Win32.Registry.SetValue(RVV(0), RVV(1), RVV(2), IIf(RVV(4) = "SZ", Microsoft.Win32.RegistryValueKind.String, Microsoft.Win32.RegistryValueKind.DWord))
            Next
            If Err.Number <> 0 Then Err.Clear() : Continue Do
            ' The new status is kept in the row's dictionary as well as shown in the cell.
            lvi.SubItems(2).Text = Nosa("yes") : dic("current.lang") = "yes"
            lvi.Checked = False : lvi.SubItems(2).ForeColor = Color.FromArgb(0, 174, 29) : Application.DoEvents() : num += 1
        Loop
        If TypeOf iter Is IDisposable Then CType(iter, IDisposable).Dispose()
        tlvOP.EndUpdate() : lOPSum.Text = Nosa("optimized") & Format(num, "#,0") & " " & Nosa("issues") & " - " & Nosa("spent2") & GetTimeWithUnit(DateDiff(DateInterval.Second, startT, Now))
        ' The summary is kept as "O|count|seconds", for example "O|3|2" for three rows applied in
        ' two seconds.
        lOPSum.Tag = "O|" & num & "|" & DateDiff(DateInterval.Second, startT, Now)
        lOPSum.ForeColor = Color.FromArgb(0, 174, 29) : OPDone(bOPOptimize) : MsgBox(Nosa("restart"), MsgBoxStyle.Information)
    End Sub

    '恢复操作
    Private Sub bOPRestore_Click(sender As Object, e As EventArgs) Handles bOPRestore.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Unlike optimize, num stays the number of ticked rows, so the summary counts every row
        ' attempted, reverted or not.
        Dim num As Integer = tlvOP.CheckedItems.Count
        If num < 1 Then MsgBox(Nosa("check_one_item"), MsgBoxStyle.Information) : Exit Sub
        If MsgBox(Nosa("op_restore"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
        bOPRestore.Tag = "R" : OPSetEnabled(False) : pOPProgress.Visible = True
        ' The first time, when scOP sits at -1, it is moved to 51 and its height is reduced by 52
        ' while the progress panel is visible.
        If scOP.Top = -1 Then scOP.Top = 51 : scOP.Height -= 52  '必须有代码，不然设置要载入后才有效，此时已显示可以修改了
        Dim startT As Date = Now
        tlvOP.BeginUpdate()
        Dim RV() As String, RVV() As String
        Dim dic As Dictionary(Of String, String)
        Dim iter As IEnumerator = tlvOP.CheckedItems.GetEnumerator
        Dim lvi As ListViewItem
        Do While iter.MoveNext
            lvi = CType(iter.Current, ListViewItem) : dic = CType(lvi.Tag, Dictionary(Of String, String))
            Dim diff As Boolean = False
            RV = dic("reg_values").Split("*"c)
            For Each KV As String In RV
                RVV = KV.Split("|"c)
                ' An empty original value means the value is deleted instead of written back.
                ' Paths under hives other than these two are left unchanged.
                If RVV(3).Length < 1 Then
                    If RVV(0) Like "HKEY_CURRENT_USER*" Then
                        ' The hive prefix and its backslash are removed because OpenSubKey expects
                        ' a path relative to the hive.
                        Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RVV(0).Replace("HKEY_CURRENT_USER\", ""), True).DeleteValue(RVV(1))
                    ElseIf RVV(0) Like "HKEY_LOCAL_MACHINE*" Then
                        Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RVV(0).Replace("HKEY_LOCAL_MACHINE\", ""), True).DeleteValue(RVV(1))
                    End If
                Else
                    Microsoft.Win32.Registry.SetValue(RVV(0), RVV(1), RVV(3), IIf(RVV(4) = "SZ", Microsoft.Win32.RegistryValueKind.String, Microsoft.Win32.RegistryValueKind.DWord))
                End If
                ' When an entry's tweaked and original values differ, the item is marked
                ' "no" and its remaining entries are still processed. The item also stays ticked.
                If Not RVV(2) = RVV(3) Then
                    lvi.SubItems(2).Text = Nosa("no") : dic("current.lang") = "no" : lvi.SubItems(2).ForeColor = Color.FromArgb(243, 82, 37) : diff = True
                End If
            Next
            ' A row with any differing entry jumps past the "yes" marking and is not unticked.
            If diff Then GoTo G1
            lvi.SubItems(2).Text = Nosa("yes") : dic("current.lang") = "yes" : lvi.Checked = False : lvi.SubItems(2).ForeColor = Color.FromArgb(0, 174, 29)
G1:         Application.DoEvents()
        Loop
        If TypeOf iter Is IDisposable Then CType(iter, IDisposable).Dispose()
        tlvOP.EndUpdate() : lOPSum.Text = Nosa("restored") & Format(num, "#,0") & " " & Nosa("items1") & " - " & Nosa("spent2") & GetTimeWithUnit(DateDiff(DateInterval.Second, startT, Now))
        lOPSum.Tag = "R|" & num & "|" & DateDiff(DateInterval.Second, startT, Now)
        lOPSum.ForeColor = Color.FromArgb(243, 82, 37) : OPDone(bOPRestore) : MsgBox(Nosa("restart"), MsgBoxStyle.Information)
    End Sub

    '程序交互
    Private Sub bCLRegRestore_Click(sender As Object, e As EventArgs) Handles bCLRegRestore.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim FN As New OpenFileDialog
        ' If the dialog is cancelled, FileName is empty and the handler ends before anything runs.
        FN.Filter = Nosa("reg_files") : FN.Multiselect = False : FN.InitialDirectory = clRegRestore : FN.ShowDialog() : If FN.FileName.Length < 1 Then Exit Sub
        If MsgBox(Nosa("confirm_reg_restore") & vbCrLf & IO.Path.GetFileName(FN.FileName), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then Exit Sub
        ' regedit runs hidden and silently, and Shell waits for it to exit. Err is cleared just
        ' before, so failed reflects only the Shell call.
        bCLRegRestore.Tag = "R" : WaitPrompt(Nosa("restoring_reg"), Me, lProgress) : Err.Clear() : Shell("regedit /s """ & FN.FileName & """", AppWinStyle.Hide, True)
        Dim failed As Boolean = Err.Number <> 0
        AfterPrompt(Me, lProgress)
        If Not failed Then MsgBox(Nosa("reg_restore_succ") & vbCrLf & IO.Path.GetFileName(FN.FileName), MsgBoxStyle.Information)
        bCLRegRestore.Tag = "F"
    End Sub

    '次要计时
    Private Sub tDS_Tick(sender As Object, e As EventArgs) Handles tDS.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' This is the same size check as in optimize. It runs once per start because the timer
        ' stops itself first.
        tDS.Stop() : If Math.Abs(CInt(New System.IO.FileInfo(Application.ExecutablePath).Length / 1024) - CInt(tsmiVFS.Text)) > 3 Then VGetFileSize() '载入再次验证依然有效且没有改变
    End Sub

    '可增添的用户
    Private Sub tCU_Tick(sender As Object, e As EventArgs) Handles tCU.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        tCU.Stop()
        ' For a licensed copy, each non-empty '|'-separated name in tsmiVCU.Text is matched
        ' without regard to case as a substring of licUser or licCompany. Every match calls
        ' VGetFileSize.
        If licenseType.Length > 0 Then  '续加特别用户
            Dim user As String() = Split(tsmiVCU.Text, "|")
            For Each u As String In user
                If u.Trim.Length = 0 Then GoTo G1
                If licUser.ToLower.Contains(u.ToLower) OrElse licCompany.ToLower.Contains(u.ToLower) Then VGetFileSize()
G1:         Next
        End If
    End Sub

    '验证期
    Private Sub tLK_Tick(sender As Object, e As EventArgs) Handles tLK.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' This runs once. When licenseType is set and the saved key does not match the "*-*-*"
        ' dash pattern, VGetFileSize is called.
        tLK.Stop() : If licenseType.Length > 0 And Not My.Settings.key Like "*-*-*" Then VGetFileSize()
    End Sub

    ''' <summary>
    ''' Comparer used to sort TreeNode objects by the number stored in their Tag.
    ''' </summary>
    Private Class SizeSorter
        Implements IComparer

        Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
            If Not startPath Like "*Debug" Then On Error Resume Next
            ' y is compared against x, which gives descending order. For example, with tags 10 and
            ' 500, the 500 node comes first.
            Return Decimal.Compare(CLng(CType(y, TreeNode).Tag), CLng(CType(x, TreeNode).Tag))
        End Function
    End Class
End Class

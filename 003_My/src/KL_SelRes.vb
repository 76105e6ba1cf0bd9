' Lets the user pick a resource from one of three tabs: a program found through Start Menu
' shortcuts, a folder or drive, or a web address. The program list is built once, when the form is
' first shown, by recursively scanning the common and per-user Start Menu folders. _allApps keeps
' the full list so the filter box can rebuild the visible list. Every selection path passes the
' choice to AddSB when currentSB is Nothing and to ChangeSBRes otherwise. The form closes only if
' that call succeeds; a failed call keeps it open.
Imports System.ComponentModel
Imports System.IO
Imports BRIROVO.Utility

Public Class KL_SelRes

    Private _allApps As New Generic.List(Of ListViewItem)

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown

        ' Outside a path matching "*Debug", runtime errors in this handler are silently skipped;
        ' every handler here follows the same pattern.
        If Not startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()
        SetTheme()

        ilTabs.Images.Clear()
        ilTabs.Images.Add(My.Resources.programs32)
        ilTabs.Images.Add(My.Resources.folders32)
        ilTabs.Images.Add(My.Resources.web32)

        ' Shown fires on each display, but the scan runs only while the list is empty, so a reused
        ' form keeps its first result.
        If tlvApps.Items.Count > 0 Then Exit Sub

        WaitPrompt(Nosa("loading_progs"), Me, lProgress)

        tlvApps.BeginUpdate()
        ' The common Start Menu is scanned before the user's, so a program reachable from both
        ' keeps the common entry. The later duplicate is rejected by the key check in
        ' ListInstalledApps.
        ListInstalledApps(TFile.GetSpecialFolder(TFile.SpecialFolder.CommonStartMenu))
        ListInstalledApps(Environment.GetFolderPath(Environment.SpecialFolder.StartMenu))
        tlvApps.EndUpdate()

        AfterPrompt(Me, lProgress)

    End Sub

    Private Sub ListInstalledApps(ByVal target As String)

        If Not startPath Like "*Debug" Then On Error Resume Next

        If Not FileIO.FileSystem.DirectoryExists(target) Then Exit Sub

        Dim di As New DirectoryInfo(target)

        Dim newLVItem As ListViewItem
        Dim linkTarget As String = String.Empty
        Dim fi As FileInfo

        For Each fi In di.GetFiles

            ' Only .lnk files that TFile.CheckShortcut accepts are considered. A shortcut with an
            ' empty target passes the .exe test and is always added, with no key.
            If Not Path.GetExtension(fi.FullName).ToLower = ".lnk" Then Continue For
            If Not TFile.CheckShortcut(fi.FullName, linkTarget) Then Continue For
            If linkTarget.Length > 0 AndAlso Not Path.GetExtension(linkTarget).ToLower = ".exe" Then Continue For

            ' Targets whose lowercased path contains "unins", "remove" or "delete" are skipped,
            ' which leaves uninstallers out of the list.
            If linkTarget.ToLower.Contains("unins") _
            OrElse linkTarget.ToLower.Contains("remove") _
            OrElse linkTarget.ToLower.Contains("delete") Then Continue For

            ' The icon is appended before the duplicate check, so a newly created item always
            ' points at the last image added.
            ilApps.Images.Add(TFile.GetFileIcon(fi.FullName, TFile.IconSize.Large, False))

            ' Items are keyed by the lowercased target (set below), so ContainsKey finds shortcuts
            ' to the same executable whatever their letter case.
            If linkTarget.Length < 1 OrElse Not tlvApps.Items.ContainsKey(linkTarget.ToLower) Then

                newLVItem = tlvApps.Items.Add(Path.GetFileNameWithoutExtension(fi.FullName))
                ' Tag holds the shortcut's own path, not its target; SelFile passes this path on.
                newLVItem.Tag = fi.FullName
                newLVItem.ImageIndex = ilApps.Images.Count - 1
                newLVItem.ToolTipText = linkTarget

                If linkTarget.Length > 0 Then newLVItem.Name = linkTarget.ToLower

                _allApps.Add(newLVItem)

            End If

        Next

        ' Recursion covers Start Menu subfolders to any depth.
        For Each di2 In di.GetDirectories
            ListInstalledApps(di2.FullName)
        Next

    End Sub

    Private Sub tbAppsFilter_KeyUp( _
    ByVal sender As Object, ByVal e As KeyEventArgs) _
    Handles tbAppsFilter.KeyUp

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim filterString As String = tbAppsFilter.Text.Trim.ToLower

        tlvApps.BeginUpdate()
        tlvApps.Items.Clear()

        If filterString.Length > 0 Then

            For Each lvi In _allApps
                ' Like treats characters such as ?, # and [ in the filter as pattern characters.
                ' For example, "off" matches "Microsoft Office" because the lowercased text
                ' contains "off".
                If lvi.Text.ToLower Like "*" & filterString & "*" Then tlvApps.Items.Add(lvi)
            Next

        Else

            For Each lvi In _allApps
                tlvApps.Items.Add(lvi)
            Next

        End If

        tlvApps.EndUpdate()

    End Sub

    Private Sub tbAppsFilter_GotFocus(ByVal sender As Object, ByVal e As EventArgs) _
    Handles tbAppsFilter.GotFocus

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Clears the localized placeholder on focus, but only while it is still the unchanged
        ' text.
        If tbAppsFilter.Text = Nosa("search_prog") Then tbAppsFilter.Text = ""

    End Sub

    Private Sub SelFile(ByVal sender As Object, ByVal e As EventArgs) _
    Handles tlvApps.DoubleClick, llSelFile.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim filePath As String = String.Empty

        ' A double-click on the list takes the selected item's shortcut path. The link label opens
        ' a file dialog instead; cancelling it leaves FileName empty.
        If TypeOf sender Is BRIROVO.UIControl.TListView Then

            If tlvApps.SelectedItems.Count > 0 Then filePath = tlvApps.SelectedItems(0).Tag.ToString

        Else

            Dim fd As New OpenFileDialog
            fd.Filter = Nosa("exe_others")
            fd.Multiselect = False
            fd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            fd.ShowDialog()

            filePath = fd.FileName

        End If

        ' An empty path adds nothing, yet the form still closes below.
        If filePath.Length > 0 Then

            If currentSB Is Nothing Then

                If Not AddSB(filePath, "") Then Exit Sub

            Else

                If Not ChangeSBRes(filePath, "") Then Exit Sub

            End If

        End If

        Me.Close()

    End Sub

    Private Sub tc_Selected( _
    ByVal sender As Object, ByVal e As TabControlEventArgs) Handles tc.Selected

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Selecting tab index 1 opens the folder browser at once. A cancelled dialog returns to
        ' the programs tab, a failed add or change shows the browser again, and success closes the
        ' form.
        If e.TabPageIndex = 1 Then

            While True

                tpPrograms.Visible = False
                tpWeb.Visible = False

                Dim fb As New FolderBrowserDialog
                fb.Description = Nosa("sel_folder_drive")
                fb.ShowDialog()

                If fb.SelectedPath.Length < 1 Then GoTo Greet

                If fb.SelectedPath.Length > 0 Then

                    If currentSB Is Nothing Then

                        If Not AddSB(fb.SelectedPath, "") Then Continue While

                    Else

                        If Not ChangeSBRes(fb.SelectedPath, "") Then Continue While

                    End If

                Else

                    GoTo Greet

                End If

                Exit While

            End While

            GoTo Exit_Sub

Greet:

            Me.tc.SelectedTab = tpPrograms
            Exit Sub

Exit_Sub:

            Me.Close()

        End If

    End Sub

    Private Sub llWeb_Click( _
    ByVal sender As Object, ByVal e As EventArgs) Handles llWeb.Click

        If Not startPath Like "*Debug" Then On Error Resume Next

        Dim url As String = tbURL.Text.Trim

        If url.Length < 10 Then

            MsgBox(Nosa("valid_url"), MsgBoxStyle.Information)
            Exit Sub

        ElseIf url.Substring(0, 7).ToLower <> "http://" AndAlso url.Substring(0, 8).ToLower <> "https://" Then

            MsgBox(Nosa("valid_url"), MsgBoxStyle.Information)
            Exit Sub

        End If

        If currentSB Is Nothing Then

            ' Only web resources carry a title; program and folder selections pass an empty one.
            If Not AddSB(url, tbTitle.Text.Trim) Then Exit Sub

        Else

            If Not ChangeSBRes(url, tbTitle.Text.Trim) Then Exit Sub

        End If

        Me.Close()

    End Sub

    Private Sub LoadLangText()

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Each control's AccessibleDescription serves as the Nosa key for its text. Only the form,
        ' its tab pages and their direct children are translated.
        Me.Text = Nosa(Me.AccessibleDescription)

        For Each page As TabPage In Me.tc.TabPages

            If page.AccessibleDescription IsNot Nothing AndAlso page.AccessibleDescription.Length > 0 Then
                page.Text = Nosa(page.AccessibleDescription)
            End If

            For Each ctrol As Control In page.Controls

                If ctrol.AccessibleDescription IsNot Nothing AndAlso ctrol.AccessibleDescription.Length > 0 Then
                    ctrol.Text = Nosa(ctrol.AccessibleDescription)
                End If

            Next

        Next

        ' Re-align

        llSelFile.Left = tpPrograms.ClientSize.Width - 9 - llSelFile.Width
        tbAppsFilter.Width = llSelFile.Left - 9 - tbAppsFilter.Left

        ' Both text boxes start 18 px past the wider label, and each label ends 9 px to their
        ' left. For example, with lURL 40 px and lTitle 55 px wide: tbURL.Left = 73, and lURL.Left
        ' = 73 - 9 - 40 = 24.
        Dim leftOffset As Integer = lURL.Width
        If lTitle.Width > leftOffset Then leftOffset = lTitle.Width

        tbURL.Left = leftOffset + 18
        tbTitle.Left = tbURL.Left

        tbURL.Width = tpWeb.ClientSize.Width - 9 - tbURL.Left
        tbTitle.Width = tbURL.Width

        llWeb.Left = tbURL.Left

        lURL.Left = tbURL.Left - 9 - lURL.Width
        lTitle.Left = tbURL.Left - 9 - lTitle.Width

    End Sub

    Private Sub SelRes_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) _
    Handles MyBase.FormClosed

        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Because the list is built only once, clearing the filter and rerunning the filter logic
        ' restores every item before the form is shown again.
        tbAppsFilter.Text = String.Empty
        tbAppsFilter_KeyUp(tbAppsFilter, New KeyEventArgs(Keys.None))

    End Sub

    Private Sub SetTheme()

        If Not startPath Like "*Debug" Then On Error Resume Next

        Me.BackColor = theme("main")

    End Sub

End Class

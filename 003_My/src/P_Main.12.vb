' Handles the button and menu commands of a two-list file panel, plus double-clicks in a file
' tree. Each click is first turned into a short command tag, then checked against the list it
' needs, then run. The source list's items carry a dictionary whose "path" entry is used by Find,
' Run, Path and Pro. The target list holds plain path text; for the bulk commands these paths are
' joined with "|" and handed to BODeleteResources, BOCopyResources, BOMoveResources or
' BORenameResources.
Imports System.IO
Imports BRIROVO.UIControl.TListView
Imports BRIROVO.UIControl.TTreeView
Imports BRIROVO.Utility
Imports BRIROVO.Utility.TFile
Imports BRIROVO.Utility.General
Imports BRIROVO.Utility.Net
Imports BRIROVO.Utility.Zip
Imports BRIROVO.Utility.MISC
Imports BRIROVO.Utility.Database
Imports BRIROVO.Utility.Cryption
Imports BRIROVO.UIControl.TLinkLabel
Public Partial Class P_Main
    Inherits System.Windows.Forms.Form

    Private Sub BOCommands(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bBOUp.Click, bBOAll.Click, bBOInvert.Click, bBOClear.Click, bBOAdd.Click, bBORemove.Click, bBODel.Click, bBOMove.Click, bBOCopy.Click, bBORB.Click, bBORename.Click, bBOOutput.Click, bBOFind.Click, bBOPath.Click, bBOPro.Click, bBORun.Click, tsmiBOUp.Click, tsmiBOPath.Click, tsmiBORun.Click, tsmiBOPro.Click, tsmiBOAll.Click, tsmiBOInvert.Click, tsmiBOFind.Click, tsmiBOAdd.Click, tsmiBORemove.Click, tsmiBOCls.Click, tsmiBORB.Click, tsmiBODel.Click, tsmiBOCopy.Click, tsmiBOOutput.Click, tsmiBOMove.Click, tsmiBORename.Click, bBOChgPro.Click, tsmiBOChgPro.Click
        ' Unless the start path ends in "Debug", any failing statement is skipped and the handler
        ' carries on with the next one, so errors only surface in a Debug run.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim tag As String = String.Empty
        ' A menu item is a ToolStripItem and not a Control, so it has its own name table. Both
        ' tables map to the same tags, which makes a button and its menu twin run identical code;
        ' note that tsmiBOCls yields "Clear".
        If TypeOf sender Is ToolStripItem Then
            Select Case CType(sender, ToolStripItem).Name
                Case "tsmiBOUp"
                    tag = "Up"
                Case "tsmiBOAll"
                    tag = "All"
                Case "tsmiBOInvert"
                    tag = "Invert"
                Case "tsmiBOFind"
                    tag = "Find"
                Case "tsmiBOPath"
                    tag = "Path"
                Case "tsmiBORun"
                    tag = "Run"
                Case "tsmiBOPro"
                    tag = "Pro"
                Case "tsmiBOAdd"
                    tag = "Add"
                Case "tsmiBORemove"
                    tag = "Remove"
                Case "tsmiBOCls"
                    tag = "Clear"
                Case "tsmiBORB"
                    tag = "RB"
                Case "tsmiBODel"
                    tag = "Del"
                Case "tsmiBOCopy"
                    tag = "Copy"
                Case "tsmiBOMove"
                    tag = "Move"
                Case "tsmiBORename"
                    tag = "Rename"
                Case "tsmiBOOutput"
                    tag = "Output"
                Case "tsmiBOChgPro"
                    tag = "ChgPro"
            End Select
        Else
            Select Case CType(sender, Control).Name
                Case "bBOUp"
                    tag = "Up"
                Case "bBOAll"
                    tag = "All"
                Case "bBOInvert"
                    tag = "Invert"
                Case "bBOFind"
                    tag = "Find"
                Case "bBOPath"
                    tag = "Path"
                Case "bBORun"
                    tag = "Run"
                Case "bBOPro"
                    tag = "Pro"
                Case "bBOClear"
                    tag = "Clear"
                Case "bBORemove"
                    tag = "Remove"
                Case "bBOAdd"
                    tag = "Add"
                Case "bBORB"
                    tag = "RB"
                Case "bBODel"
                    tag = "Del"
                Case "bBOCopy"
                    tag = "Copy"
                Case "bBOMove"
                    tag = "Move"
                Case "bBORename"
                    tag = "Rename"
                Case "bBOOutput"
                    tag = "Output"
                Case "bBOChgPro"
                    tag = "ChgPro"
            End Select
        End If

        ' For targets "C:\a" and "D:\b" the loop builds "C:\a|D:\b|", and the Substring drops the
        ' final pipe. The empty-list check before it keeps the Substring length from going
        ' negative.
        Dim sourceFiles As String = String.Empty
        If InStrings(tag, "RB", "Del", "Copy", "Move", "Rename", "Output", "ChgPro") Then
            If tlvBOTarget.Items.Count < 1 Then MsgBox(Nosa("no_check"), MsgBoxStyle.Information) : Return
            For Each lvi As ListViewItem In tlvBOTarget.Items
                sourceFiles &= lvi.Text & "|"
            Next
            sourceFiles = sourceFiles.Substring(0, sourceFiles.Length - 1)
        End If

        ' Find may run with nothing selected, because it makes its own selection. Path, Pro and
        ' Run act on the selected rows and stop early without one.
        If InStrings(tag, "Find", "Path", "Pro", "Run") Then
            If tlvBOSource.Items.Count < 1 Then MsgBox(Nosa("no_data"), MsgBoxStyle.Information) : Return
            If tlvBOSource.SelectedItems.Count < 1 Then
                If tag <> "Find" Then MsgBox(Nosa("sel_item"), MsgBoxStyle.Information) : Return
            End If
        End If

        ' When licenseType is shorter than two characters, a bulk command on more than nine
        ' targets returns here whatever the prompt answer is. Otherwise the executable's size in
        ' KB is compared with the number shown in tsmiVFS; for example, 2050 against 2046 differs
        ' by 4, which is above 3, so VGetFileSize is called.
        If InStrings(tag, "RB", "Del", "Copy", "Move", "Rename", "Output", "ChgPro") Then
            If licenseType.Length < 2 Then
                If tlvBOTarget.Items.Count > 9 Then
                    If MsgBox(Nosa("we_limit"), MsgBoxStyle.OkCancel Or MsgBoxStyle.AbortRetryIgnore Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then P_Upgrade.ShowDialog(Me)
                    Return
                End If
            Else
                Dim currentFileSize As Integer = CInt(New FileInfo(Application.ExecutablePath).Length / 1024)
                If Math.Abs(currentFileSize - CInt(tsmiVFS.Text)) > 3 Then
                    VGetFileSize()
                End If
            End If
        End If

        Select Case tag
            Case "Up"
                ' lBOCurrentPath.Tag holds the folder on show. The length test stops at a drive
                ' root such as "C:\" (three characters), which has no parent to load.
                Dim dirInfo As New DirectoryInfo(lBOCurrentPath.Tag.ToString)
                If dirInfo.FullName.Length > 3 Then BOLoadSource(dirInfo.Parent.FullName)
            Case "Find"
                ' The lowercased text goes straight into a Like pattern between two asterisks.
                ' Characters such as ?, * or # in it therefore act as wildcards rather than
                ' literals.
                Dim input As String = InputBox(Nosa("find_input_res1")).Trim.ToLower
                If input.Length > 0 Then
                    For Each lvi As ListViewItem In tlvBOSource.SelectedItems
                        lvi.Selected = False
                    Next
                    ' Old selections are cleared first, but check marks on rows that don't match
                    ' are left as they were, so repeated finds add to the checked set.
                    For Each lvi As ListViewItem In tlvBOSource.Items
                        If lvi.Text.ToLower Like "*" & input & "*" Then
                            lvi.Selected = True
                            lvi.Checked = True
                        End If
                    Next
                    ' Scrolls the first match to the top and focuses the list so the new selection
                    ' is visible.
                    If tlvBOSource.SelectedItems.Count > 0 Then tlvBOSource.TopItem = tlvBOSource.SelectedItems.Item(0)
                    tlvBOSource.Select()
                End If
            Case "All"
                For Each lvi As ListViewItem In tlvBOSource.Items
                    lvi.Checked = True
                Next
            Case "Invert"
                For Each lvi As ListViewItem In tlvBOSource.Items
                    lvi.Checked = Not lvi.Checked
                Next
            ' Paths that no longer exist on disk are skipped silently; Pro below does the same.
            Case "Run"
                For Each lvi As ListViewItem In tlvBOSource.SelectedItems
                    Dim dict As Dictionary(Of String, String) = CType(lvi.Tag, Dictionary(Of String, String))
                    If FileIO.FileSystem.FileExists(dict.Item("path")) OrElse FileIO.FileSystem.DirectoryExists(dict.Item("path")) Then
                        ExecFileFolder(dict.Item("path"))
                    End If
                Next
            Case "Path"
                Dim sPaths As String = String.Empty
                ' The clipboard gets one path per line, and the text ends with a trailing newline.
                Clipboard.Clear()
                For Each lvi As ListViewItem In tlvBOSource.SelectedItems
                    Dim dict As Dictionary(Of String, String) = CType(lvi.Tag, Dictionary(Of String, String))
                    sPaths &= dict.Item("path") & vbNewLine
                Next
                Clipboard.SetText(sPaths)
                MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)
            Case "Pro"
                For Each lvi As ListViewItem In tlvBOSource.SelectedItems
                    Dim dict As Dictionary(Of String, String) = CType(lvi.Tag, Dictionary(Of String, String))
                    If FileIO.FileSystem.FileExists(dict.Item("path")) OrElse FileIO.FileSystem.DirectoryExists(dict.Item("path")) Then
                        ShowProperty(Me.Handle, dict.Item("path"))
                    End If
                Next
            Case "Clear"
                tlvBOTarget.Items.Clear()
                ' Image index 0 must always be the folder icon, because Add gives every directory
                ' index 0. Clearing the images therefore re-adds that icon at once.
                ilBOTarget.Images.Clear()
                ilBOTarget.Images.Add(My.Resources.Resources.folder16_2)
            Case "Remove"
                ' BeginUpdate/EndUpdate hold off redrawing while several rows are removed.
                tlvBOTarget.BeginUpdate()
                For Each lvi As ListViewItem In tlvBOTarget.SelectedItems
                    tlvBOTarget.Items.Remove(lvi)
                Next
                tlvBOTarget.EndUpdate()
            Case "Add"
                Dim manualAdd As String = InputBox(Nosa("manual_add")).Trim
                If manualAdd.Length < 1 Then Return
                Dim sourceExist As Boolean = FileIO.FileSystem.FileExists(manualAdd)
                If sourceExist = False Then sourceExist = FileIO.FileSystem.DirectoryExists(manualAdd)
                If sourceExist = False Then MsgBox(Nosa("res_no_exist1"), MsgBoxStyle.Information) : Return
                ' Paths shorter than four characters, such as "C:\", are refused as bare drives.
                ' This check comes only after the existence check.
                If manualAdd.Length < 4 Then MsgBox(Nosa("add_drive"), MsgBoxStyle.Information) : Return
                ' Trimming one trailing backslash makes "C:\Data\" and "C:\Data" the same text for
                ' the duplicate lookup below.
                If manualAdd.Substring(manualAdd.Length - 1) = "\" Then manualAdd = manualAdd.Substring(0, manualAdd.Length - 1)
                Dim lvi As ListViewItem = Nothing
                ' FindItemWithText throws when its start index is outside the list, so it is only
                ' called when the list has items. If a match is found, nothing is added.
                If tlvBOTarget.Items.Count > 0 Then lvi = tlvBOTarget.FindItemWithText(manualAdd, False, 0, False)
                If lvi Is Nothing Then
                    If FileIO.FileSystem.DirectoryExists(manualAdd) Then
                        tlvBOTarget.TopItem = tlvBOTarget.Items.Add(manualAdd, 0)
                    Else
                        Dim icon As Icon = GetSmallIcon(manualAdd)
                        ' A file whose icon can't be fetched is not added. Otherwise its icon is
                        ' appended to the image list, and its row uses the last image index.
                        If icon Is Nothing Then Return
                        ilBOTarget.Images.Add(icon)
                        tlvBOTarget.TopItem = tlvBOTarget.Items.Add(manualAdd, ilBOTarget.Images.Count - 1)
                    End If
                    tlvBOTarget.TopItem.Selected = True
                    tlvBOTarget.Select()
                End If
            ' RB and Del share one routine and differ only in the flag, False versus True.
            Case "RB"
                BODeleteResources(sourceFiles, False)
            Case "Del"
                BODeleteResources(sourceFiles, True)
            Case "Copy"
                BOCopyResources(sourceFiles)
            Case "Move"
                BOMoveResources(sourceFiles)
            Case "Rename"
                BORenameResources(sourceFiles)
            Case "Output"
                ' Output and ChgPro open modal dialogs. They still need a non-empty target list
                ' because of the checks above.
                BO_Outputter.ShowDialog()
            Case "ChgPro"
                BO_Pro.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' The node's Name is passed to ExecFileFolder as the path, and the same Debug-only error
    ''' handling applies.
    ''' </summary>
    Private Sub tvFS_NodeMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvFS.NodeMouseDoubleClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ExecFileFolder(e.Node.Name)
    End Sub
End Class

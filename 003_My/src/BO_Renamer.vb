''' <summary>
''' A dialog that renames the files and folders in its preview using a pattern, a start number and a
''' letter case, and keeps named templates of those three values. Templates are stored in
''' My.Settings.bo_rename_temps as entries of the form "name:pattern:start:casecode", each followed
''' by "|". Me_Load fills the template list, and selecting a template loads its values into the
''' fields. SettingsChanged writes field edits back to the selected entry and rebuilds the preview
''' with BORenamePreview. Buttons_Click adds, removes, renames or resets templates, runs the rename
''' and updates the matching rows in BOW.tlvTarget.
''' </summary>
Public Class BO_Renamer
#Region "Hover"
    Private Sub Buttons_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOK.MouseEnter, lCancel.MouseEnter
        ' Unless startPath ends in "Debug", errors in this handler are skipped instead of raised;
        ' every handler here starts with the same line.
        If Not startPath Like "*Debug" Then On Error Resume Next
        CType(sender, Control).BackColor = theme("banner")
    End Sub
    Private Sub Buttons_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOK.MouseLeave, lCancel.MouseLeave
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Nothing gives Color.Empty, so the label shows its parent's back colour again.
        CType(sender, Control).BackColor = Nothing
    End Sub
#End Region
#Region "Click"
    Private Sub lCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lCancel.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.Close()
    End Sub
    Private Sub lOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lOK.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The visible OK label only forwards the click to bOK, so the rename itself runs in
        ' Buttons_Click.
        bOK.PerformClick()
    End Sub
#End Region
    ''' <summary>
    ''' Set until Me_Load has filled the templates, so the designer's and Me_Load's values in the
    ''' fields do not rewrite settings.
    ''' </summary>
    Private _loading As Boolean = True
    Private Sub SettingsChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tbPattern.TextChanged, cbCase.SelectedIndexChanged, nudStart.ValueChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        If _loading Then Exit Sub
        If CType(sender, Control).Name = "tbPattern" Then BOCheckPattern(tbPattern)

        ' Splitting on "|" leaves an empty last item after the trailing separator, which the
        ' length check skips; e.g. "Photos:img_##:1:NO|" gives "Photos:img_##:1:NO" and "".
        Dim temps() As String = Split(My.Settings.bo_rename_temps, "|")
        Dim selTemp As String = String.Empty
        For Each t As String In temps
            If t.Length > 0 Then
                If cbTemplates.Text = t.Split(CChar(":"))(0) Then
                    selTemp = t : Exit For
                End If
            End If
        Next

        If selTemp.Length > 0 Then
            ' Array.IndexOf finds the first element equal to the matched entry, and that element
            ' is replaced by the current field values with the pattern trimmed.
            temps(Array.IndexOf(temps, selTemp)) = cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & GetCaseCodeByIndex(cbCase.SelectedIndex)
            My.Settings.bo_rename_temps = Join(temps, "|")
        End If
        ' Settings are saved and the preview is rebuilt even when no entry has the selected name,
        ' as happens for a template that has just been added.
        My.Settings.Save()

        BORenamePreview(tbPattern.Text, CInt(nudStart.Value), GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)
    End Sub
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText()
        ' Set again here because bReset calls Me_Load after loading has already ended.
        _loading = True
        cbTemplates.Items.Clear()
        Dim temps() As String = Split(My.Settings.bo_rename_temps, "|")
        For Each itm As String In temps
            If itm.Length > 0 Then cbTemplates.Items.Add(itm.Split(CChar(":"))(0))
        Next
        ' Selecting the first name fires cbTemplates_SelectedIndexChanged, which fills the fields
        ' while SettingsChanged ignores those changes. With no templates, the fields keep their
        ' designer values.
        If cbTemplates.Items.Count > 0 Then cbTemplates.SelectedIndex = 0
        _loading = False
        ' The preview is built explicitly here because SettingsChanged was muted while the fields
        ' were filled.
        BORenamePreview(tbPattern.Text, CInt(nudStart.Value), GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)

        SetTheme()
    End Sub
    Private Sub cbTemplates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTemplates.SelectedIndexChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim temps() As String = Split(My.Settings.bo_rename_temps, "|"), inf() As String
        For Each itm As String In temps
            inf = itm.Split(CChar(":"))
            If inf(0) = cbTemplates.Text Then
                ' Once loading is over, each of these assignments fires SettingsChanged, which
                ' rewrites the entry one step at a time. The values still come from inf, which was
                ' split before any rewrite, so the entry ends up holding the values just loaded.
                tbPattern.Text = inf(1) : nudStart.Value = CDec(inf(2))
                ' These indices follow the order in which LoadLangText adds the case items.
                Select Case inf(3)
                    Case "NO" : cbCase.SelectedIndex = 0
                    Case "FIRST" : cbCase.SelectedIndex = 1
                    Case "LOWER_NAME" : cbCase.SelectedIndex = 2
                    Case "LOWER_EXT" : cbCase.SelectedIndex = 3
                    Case "LOWER_ALL" : cbCase.SelectedIndex = 4
                    Case "UPPER_NAME" : cbCase.SelectedIndex = 5
                    Case "UPPER_EXT" : cbCase.SelectedIndex = 6
                    Case "UPPER_ALL" : cbCase.SelectedIndex = 7
                End Select
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlike the other handlers, this one has no error-skipping line, so only failures inside the
    ''' Try around each rename are caught.
    ''' </summary>
    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bOK.Click, bAdd.Click, bRemove.Click, bReset.Click, bRename.Click
        Dim s As String = String.Empty
        Select Case DirectCast(sender, Control).Name
            Case "bAdd"
                s = InputTemplateName(Nosa("my_temp"), "N")
                If s.Length < 1 Then Exit Sub
                ' The new name has no stored entry yet, so neither the selection nor the field
                ' changes below store anything; only the appended entry saves the template.
                cbTemplates.SelectedIndex = cbTemplates.Items.Add(s)
                tbPattern.Text = Nosa("nn1") & "_##" : nudStart.Value = 1 : cbCase.SelectedIndex = 0
                My.Settings.bo_rename_temps &= s & ":" & tbPattern.Text & ":" & nudStart.Value & ":" & GetCaseCodeByIndex(cbCase.SelectedIndex) & "|"
                My.Settings.Save()

            Case "bRemove"
                ' Removal is refused with fewer than two templates, so at least one always
                ' remains.
                If cbTemplates.Items.Count < 2 Then
                    MsgBox(Nosa("keep_temp"), MsgBoxStyle.Information) : Exit Sub
                End If
                If MsgBox(Nosa("ask_remove_temp") & vbNewLine & cbTemplates.Text, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing) = MsgBoxResult.Yes Then
                    ' The entry is found by rebuilding its full text, with the leading "|", from
                    ' the fields; this relies on SettingsChanged having kept the stored entry
                    ' equal to them.
                    My.Settings.bo_rename_temps = My.Settings.bo_rename_temps.Replace("|" & cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & GetCaseCodeByIndex(cbCase.SelectedIndex), "")
                    My.Settings.Save()
                    cbTemplates.Items.Remove(cbTemplates.Text) : cbTemplates.SelectedIndex = 0
                End If

            Case "bRename"
                s = InputTemplateName(cbTemplates.Text, "R")
                If s.Length < 1 Then Exit Sub
                My.Settings.bo_rename_temps = My.Settings.bo_rename_temps.Replace("|" & cbTemplates.Text & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & GetCaseCodeByIndex(cbCase.SelectedIndex), "|" & s & ":" & tbPattern.Text.Trim & ":" & nudStart.Value & ":" & GetCaseCodeByIndex(cbCase.SelectedIndex))
                My.Settings.Save()
                cbTemplates.Items.Item(cbTemplates.SelectedIndex) = s

            Case "bReset"
                If MsgBox(Nosa("reset_temp"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing) <> MsgBoxResult.Yes Then Exit Sub
                ' The presets replace all templates, and Me_Load rebuilds the list and the preview
                ' from them.
                My.Settings.bo_rename_temps = My.Settings.bo_preset_renamers
                My.Settings.Save() : Me_Load(Me, New EventArgs)

            Case "bOK"
                If MsgBox(Nosa("do_rename"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing) <> MsgBoxResult.Yes Then Exit Sub
                s = tbPattern.Text.Trim
                If s.Length < 1 Then
                    MsgBox(Nosa("input_pattern"), MsgBoxStyle.Information, Nothing) : Exit Sub
                End If
                ' A dot that is not the last character means the pattern sets an extension:
                ' "img_##.jpg" asks first, while "img_##." does not.
                If s.Substring(s.Length - 1) <> "." AndAlso s.Contains(".") Then
                    If MsgBox(Nosa("change_ext"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing) <> MsgBoxResult.Yes Then Exit Sub
                End If
                ' With case index 0, "*" or "*." leaves every name as it is, so the run stops and
                ' focus returns to the pattern box.
                If (s = "*" OrElse s = "*.") AndAlso cbCase.SelectedIndex = 0 Then
                    MsgBox(Nosa("no_change1"), MsgBoxStyle.Information, Nothing) : tbPattern.Select() : Exit Sub
                End If
                Dim l As New List(Of String)
                Dim cParent As String = String.Empty
                tlvPreview.BeginUpdate() : BOW.tlvTarget.BeginUpdate()
                For Each itm As ListViewItem In tlvPreview.Items
                    ' Each preview row holds its full source path under "path" in its Tag, and
                    ' SubItems(1) holds the new name. Paths that no longer exist are skipped and
                    ' not reported.
                    Dim a As Dictionary(Of String, String) = CType(itm.Tag, Dictionary(Of String, String))
                    If FileIO.FileSystem.FileExists(a("path")) OrElse FileIO.FileSystem.DirectoryExists(a("path")) Then
                        cParent = IO.Path.GetDirectoryName(a("path"))
                        ' GetDirectoryName already ends in the separator only at a root, e.g.
                        ' "C:\a.txt" gives "C:\".
                        If Strings.Right(cParent, 1) <> IO.Path.DirectorySeparatorChar Then cParent &= IO.Path.DirectorySeparatorChar
                        Try
                            Rename(a("path"), cParent & itm.SubItems(1).Text)
                            ' The row in BOW.tlvTarget whose text equals the old path gets the new
                            ' full path. A failure here lands in the Catch, just like a failed
                            ' rename.
                            BOW.tlvTarget.FindItemWithText(a("path"), False, 0, False).Text = cParent & itm.SubItems(1).Text
                            ' The Tag is replaced by a new dictionary holding only the new path,
                            ' and the row text becomes the new name, so a later run starts from
                            ' the renamed item.
                            a = New Dictionary(Of String, String)
                            a.Add("path", cParent & itm.SubItems(1).Text)
                            itm.Tag = a
                            itm.Text = itm.SubItems(1).Text
                        Catch ex As Exception
                            l.Add(a("path"))
                        End Try
                    End If
                Next
                tlvPreview.EndUpdate() : BOW.tlvTarget.EndUpdate()
                ' The rebuilt preview computes fresh new names from the renamed items.
                BORenamePreview(tbPattern.Text, CInt(nudStart.Value), GetCaseCodeByIndex(cbCase.SelectedIndex), tlvPreview)

                If l.Count > 0 Then
                    s = "" : For Each i As String In l : s &= i & vbNewLine : Next
                    MsgBox(s & "--------------------------------------------------------------" & vbNewLine & Nosa("cannot_rename1") & vbNewLine & "--------------------------------------------------------------" & vbNewLine & Nosa("copy_info1"), MsgBoxStyle.Information, Nothing)
                Else
                    MsgBox(Nosa("renamed_succ"), MsgBoxStyle.Information, Nothing)
                End If
        End Select
    End Sub
    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The form's AccessibleDescription serves as the key for its translated title.
        Text = Nosa(AccessibleDescription) : LoadControlsText(Me, tt)
        With cbCase.Items
            .Clear()
            .Add(Nosa("no_change"))
            .Add(Nosa("upper_first"))
            .Add(Nosa("filename_lower"))
            .Add(Nosa("ext_lower"))
            .Add(Nosa("both_lower"))
            .Add(Nosa("filename_upper"))
            .Add(Nosa("ext_upper"))
            .Add(Nosa("both_upper"))
        End With
        chBOCurrentName.Text = Nosa("curr_name")
        chBONewName.Text = Nosa("nn")
        ' Labels are right-aligned to the widest label plus 9 px, and inputs start 9 px further
        ' right. For example, widths 60, 80, 50 and 70 give w = 89, lPattern.Left = 9, lTemp.Left
        ' = 29 and inputs at 98.
        Dim w As Integer = lTemp.Width
        If lPattern.Width > w Then w = lPattern.Width
        If lStart.Width > w Then w = lStart.Width
        If lCase.Width > w Then w = lCase.Width
        w += 9 : Dim h As Integer
        lTemp.Left = w - lTemp.Width : lPattern.Left = w - lPattern.Width
        lStart.Left = w - lStart.Width : lCase.Left = w - lCase.Width
        cbTemplates.Left = w + 9 : tbPattern.Left = cbTemplates.Left
        nudStart.Left = cbTemplates.Left : cbCase.Left = cbTemplates.Left
        cbTemplates.Width = bAdd.Left - 9 - cbTemplates.Left
        tbPattern.Width = tlvPreview.Left - 9 - tbPattern.Left
        nudStart.Width = tlvPreview.Left - 9 - nudStart.Left
        cbCase.Width = nudStart.Width
        ' AutoSize is turned on only to measure the translated text, then turned off to fix that
        ' width with a height of 27.
        lCancel.AutoSize = True : h = lCancel.Width : lCancel.AutoSize = False : lCancel.Size = New Size(h, 27)
        lOK.AutoSize = True : h = lOK.Width : lOK.AutoSize = False : lOK.Size = New Size(h, 27)
        ' Cancel sits 9 px from the right edge, and OK sits 9 px to its left.
        lCancel.Left = ClientSize.Width - 9 - lCancel.Width : lOK.Left = lCancel.Left - 9 - lOK.Width

    End Sub
    Private Sub nudStart_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStart.LostFocus
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Rewriting Text from Value makes the box show the number that Value holds after editing.
        nudStart.Text = nudStart.Value.ToString
    End Sub
    Private Sub SetTheme()
        If Not startPath Like "*Debug" Then On Error Resume Next
        BackColor = theme("main") : SetButtonsTheme(Me)
    End Sub
End Class

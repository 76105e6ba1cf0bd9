' Lists shell context-menu entries in a list view and lets the user open the properties of the
' file each entry points to, or switch an entry on or off by rewriting the default value of its
' registry key under HKEY_CLASSES_ROOT. The toolbar labels, the checkbox and the context menu all
' route into Buttons_Click, which chooses its action by the sender control's Name. On load the
' form sets its language text, fills the list, applies the theme and sorts by the status column.
' Most handlers ignore runtime errors unless startPath ends in Debug.
Imports BRIROVO
Imports BRIROVO.Utility
Imports BRIROVO.UIControl
Imports BRIROVO.Graphics
Imports Microsoft.Win32

Public Class TO_CMM

  Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) _
  Handles lClose.MouseLeave, lReload.MouseLeave, lPro.MouseLeave, lEnDisable.MouseLeave
    ' When the start path ends in Debug, the jump skips On Error Resume Next so exceptions
    ' surface; otherwise every error in the handler is silently passed over.
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    ' Setting Nothing clears the hover colour, so the label again shows its inherited background.
    sender.BackColor = Nothing
  End Sub

  Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) _
  Handles lClose.MouseEnter, lReload.MouseEnter, lPro.MouseEnter, lEnDisable.MouseEnter
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    sender.BackColor = theme("banner")
  End Sub

  Private Sub Buttons_Click(sender As Object, e As EventArgs) _
  Handles lClose.Click, cbSys.CheckedChanged, lReload.Click, lPro.Click, lEnDisable.Click
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    ' cms_ItemClicked passes the labels themselves as sender, so the Name-based dispatch below
    ' serves both the toolbar and the menu.
    Dim objSender As Control = sender

    ' Properties and enable/disable need at least one item and a selection; each case stops with a
    ' message box.
    If InStrings(objSender.Name, {"lPro", "lEnDisable"}) Then
      If tlv.Items.Count < 1 Then
        MsgBox(Nosa("no_data"), MsgBoxStyle.Information)
        Exit Sub
      End If
      If tlv.SelectedItems.Count < 1 Then
        MsgBox(Nosa("sel_item"), MsgBoxStyle.Information)
        Exit Sub
      End If
    End If

    Dim dic As Dictionary(Of String, String)

    Select Case objSender.Name
      Case "lClose"
        Me.Close()
      Case "cbSys"
        ' The option is saved first so the reload reads the new value.
        My.Settings.to_sys_menus = cbSys.Checked
        My.Settings.Save()
        LoadContextMenus()
      Case "lReload"
        LoadContextMenus()
      Case "lPro"
        For Each slvi As ListViewItem In tlv.SelectedItems
          '* если указанный файл существует...
          If FileIO.FileSystem.FileExists(slvi.SubItems.Item(3).Text) OrElse _
          FileIO.FileSystem.DirectoryExists(slvi.SubItems.Item(3).Text) Then
            '* открыть свойства этого файла
            TFile.ShowProperty(Me.Handle, slvi.SubItems.Item(3).Text)
          End If
        Next
      Case "lEnDisable"
        tlv.BeginUpdate()
        For Each slvi As ListViewItem In tlv.SelectedItems
          ' Each item's Tag must hold a dictionary with reg_key and classID keys.
          dic = slvi.Tag
          ' Status is read from the localized text in column 1, so it must match exactly what the
          ' two branches below write.
          If slvi.SubItems.Item(1).Text = Nosa("enabled1") Then
            ' With a license string shorter than two characters, finding any entry already
            ' disabled shows the limit prompt; Yes opens the upgrade dialog, and every answer ends
            ' the scan.
            If licenseType.Length < 2 Then
              For Each slvi2 As ListViewItem In tlv.Items
                If slvi2.SubItems.Item(1).Text = Nosa("disabled1") Then
                  Select Case MsgBox(Nosa("limit_to_cmm"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question)
                    Case MsgBoxResult.Yes
                      P_Upgrade.ShowDialog(Me)
                      Exit For
                    Case MsgBoxResult.No
                      Exit For
                    Case MsgBoxResult.Cancel
                      Exit For
                  End Select
                End If
              Next
            ElseIf Math.Abs(CInt(New IO.FileInfo(Application.ExecutablePath).Length / 1024I) - CInt(P_Frame.tsmiVFS.Text)) > 3 Then
              VGetFileSize()
            End If
            ' Disabling stores the class ID prefixed with WETOCMM as the key's default value, and
            ' enabling writes the bare class ID back; for classID X the value goes from X to
            ' WETOCMMX and back.
            Registry.SetValue("HKEY_CLASSES_ROOT\" & dic("reg_key"), "", "WETOCMM" & dic("classID"))
            ' Directory keys are mirrored under Folder, e.g. Directory\shellex\x is also written
            ' as Folder\shellex\x, so both keys stay in step.
            If dic("reg_key") Like "Directory\*" Then
              Registry.SetValue("HKEY_CLASSES_ROOT\" & dic("reg_key").Replace("Directory\", "Folder\"), "", "WETOCMM" & dic("classID"))
            End If
            slvi.SubItems.Item(1).Text = Nosa("disabled1")
            slvi.SubItems.Item(1).ForeColor = Color.FromArgb(&HF3, &H52, &H25)
          Else
            Registry.SetValue("HKEY_CLASSES_ROOT\" & dic("reg_key"), "", dic("classID"))
            If dic("reg_key") Like "Directory\*" Then
              Registry.SetValue("HKEY_CLASSES_ROOT\" & dic("reg_key").Replace("Directory\", "Folder\"), "", dic("classID"))
            End If
            slvi.SubItems.Item(1).Text = Nosa("enabled1")
            slvi.SubItems.Item(1).ForeColor = Color.FromArgb(0, &HAE, &H1D)
          End If
        Next
        ' Changed status text can change the order under the column 1 comparer, so the list is
        ' re-sorted before redrawing resumes.
        tlv.Sort()
        tlv.EndUpdate()
    End Select
  End Sub

  Private Sub Me_Load(sender As Object, e As EventArgs) _
  Handles Me.Load
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    LoadLangText()
    LoadContextMenus()
    SetTheme()

    cbSys.Checked = My.Settings.to_sys_menus

    ' Descending order on column 1 puts entries with the same status together; the arrow marks the
    ' sorted column.
    tlv.ListViewItemSorter = New ListViewItemComparer(1, SortOrder.Descending)
    Dim col As ColumnHeader = tlv.Columns.Item(1)
    col.Text += " ▲"
  End Sub

  Private Sub LoadLangText()
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    Me.Text = Nosa(Me.AccessibleDescription)
    LoadControlsText(Me, tt)

    LoadMenusText(cms)

    chMenu.Text = Nosa("menu_item")
    chStatus.Text = Nosa("status")
    chApplied.Text = Nosa("applied")
    chFile.Text = Nosa("corresponding")

    Dim w As Integer

    ' Autosize is switched on only to measure the text width, then off so the height can be fixed
    ' at 27.
    lClose.AutoSize = True
    w = lClose.Width
    lClose.AutoSize = False
    lClose.Size = New Size(w, 27)

    lEnDisable.AutoSize = True
    w = lEnDisable.Width
    lEnDisable.AutoSize = False
    lEnDisable.Size = New Size(w, 27)

    lPro.AutoSize = True
    w = lPro.Width
    lPro.AutoSize = False
    lPro.Size = New Size(w, 27)

    lReload.AutoSize = True
    w = lReload.Width
    lReload.AutoSize = False
    lReload.Size = New Size(w, 27)

    ' Buttons are laid out right to left with 9-pixel gaps: with a client width of 600 and lClose
    ' 60 wide, lClose sits at 531 and a 100-wide lEnDisable at 422.
    lClose.Left = Me.ClientSize.Width - 9 - lClose.Width
    lEnDisable.Left = lClose.Left - 9 - lEnDisable.Width
    lPro.Left = lEnDisable.Left - 9 - lPro.Width
    lReload.Left = lPro.Left - 9 - lReload.Width
  End Sub

  Private Sub SetTheme()
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    Me.BackColor = theme("main")
    SetCMSTheme(cms)
  End Sub

  Private Sub tlv_ColumnClick(sender As Object, e As ColumnClickEventArgs) _
  Handles tlv.ColumnClick
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    SortColumn(sender, e)
  End Sub

  Private Sub cms_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) _
  Handles cms.ItemClicked
    If startPath Like "*Debug" Then GoTo l0
    On Error Resume Next
l0:
    ' The menu is hidden before the action runs, so it is gone before any message box or dialog
    ' opens.
    cms.Visible = False

    Select Case e.ClickedItem.Name
      Case tsmiReload.Name
        Buttons_Click(lReload, New EventArgs)
      Case tsmiPro.Name
        Buttons_Click(lPro, New EventArgs)
      Case tsmiEnDisable.Name
        Buttons_Click(lEnDisable, New EventArgs)
    End Select
  End Sub

End Class

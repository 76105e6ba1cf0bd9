' Edits named sync settings held as child elements of an XML document, and runs a sync by hand.
' Every button and link click goes through one dispatcher that branches on the control's Name.
' Adding, renaming and removing a setting keep the combo box and the XML document in step, and
' rename and remove save the document to disk. Outside a start path ending in Debug, the handlers
' switch to On Error Resume Next, so a runtime error skips that statement instead of raising.
' Label text is loaded when the form is shown, and the controls are then lined up against the
' widest label.
Imports BRIROVO.Utility.General
Imports BRIROVO.Utility.TFile

Public Class SRW

#Region "Methods"

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes started by the user are cancelled, so the form still closes for other
        ' reasons such as application exit or shutdown.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

    Private Sub nudInterval_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudInterval.LostFocus
        ' The pattern "*Debug" matches any startPath ending in Debug; there errors still raise,
        ' while elsewhere execution continues past them.
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Writing Value back to Text makes the box show the committed value, which NumericUpDown
        ' keeps within its range.
        nudInterval.Text = nudInterval.Value.ToString
    End Sub

    Private Sub cbSettings_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSettings.SelectedIndexChanged
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Call SRLoadSetting(cbSettings.Text)
    End Sub

    Private Sub rbChanged_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbChanged.CheckedChanged, rbInterval.CheckedChanged
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' Each Enabled state is worked out again from the radio buttons rather than toggled, so it
        ' does not matter which of the two events fired.
        nudInterval.Enabled = rbInterval.Checked

        bAddTime.Enabled = rbSpec.Checked
        bRemoveTimes.Enabled = rbSpec.Checked
        lbTimes.Enabled = rbSpec.Checked

        If rbInterval.Checked Then nudInterval.Select()
    End Sub

    Private Function FindSettingNode(ByVal name As String) As System.Xml.XmlNode
        ' Scans only the root's direct children and returns the first whose name attribute equals
        ' the text exactly; it returns Nothing when none match. The Attributes check skips nodes
        ' such as comments, which carry no attributes.
        For Each node As System.Xml.XmlNode In xdSR.SelectNodes("/SR_DATA/*")
            If node.Attributes IsNot Nothing AndAlso node.Attributes("name") IsNot Nothing AndAlso node.Attributes("name").Value = name Then Return node
        Next

        Return Nothing
    End Function

    Private Sub SRCommands_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAdd.Click, bRemove.Click, bRename.Click, bRemoveTimes.Click, bAddTime.Click, bSave.Click, bSync.Click, bSelSource.Click, bSelTarget.Click, bOpenTarget.Click, lGoPro.Click
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        Dim input As String = String.Empty
        Dim btn As Control = DirectCast(sender, Control)

        ' Rename and remove need an existing setting, so with an empty combo they stop here with a
        ' message.
        If InStrings(btn.Name, "bRename", "bRemove") Then
            If cbSettings.Items.Count < 1 Then
                MsgBox(Nosa("no_data"), MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Branches on the control's Name, so a control renamed in the designer no longer reaches
        ' its case.
        Select Case btn.Name
            Case "lGoPro" : P_Upgrade.ShowDialog(Me)

            Case "bAddTime" : SR_AddTime.ShowDialog(Me)

            Case "bRemoveTimes"
                ' Walks backwards so that RemoveAt does not shift indexes still to be checked. For
                ' example, with items 0 to 3 and items 1 and 2 selected, it removes 2 and then 1,
                ' leaving 0 and 3.
                For i As Integer = lbTimes.Items.Count - 1 To 0 Step -1
                    If lbTimes.GetSelected(i) Then lbTimes.Items.RemoveAt(i)
                Next

                If lbTimes.Items.Count > 0 Then lbTimes.SelectedIndex = 0

            Case "bSelSource"
                P_ResourcesSelector.Tag = "SR"
                P_ResourcesSelector.ShowDialog(Me)

            Case "bSelTarget"
                Dim FBD As New FolderBrowserDialog
                FBD.Description = Nosa("sel_target")
                FBD.ShowDialog()

                ' An empty SelectedPath leaves the current target text unchanged.
                If FBD.SelectedPath.Length < 1 Then
                    Exit Sub
                Else
                    tbTarget.Text = FBD.SelectedPath
                End If

            Case "bOpenTarget"
                If FileIO.FileSystem.DirectoryExists(tbTarget.Text.Trim) Then
                    ExecFileFolder(tbTarget.Text.Trim)
                Else
                    MsgBox(Nosa("invalid_target"), MsgBoxStyle.Information)
                End If

            Case "bAdd"
                input = InputSettingName(Nosa("new_sync"), "N")
                If input.Length < 1 Then Exit Sub

                ' Items.Add returns the new index, so the new name is selected at once; this
                ' raises SelectedIndexChanged before the interface is reset.
                cbSettings.SelectedIndex = cbSettings.Items.Add(input)
                SRResetInterface()

            Case "bSave" ' Save the current settings
                If Not SRCheckSettings(False) Then Exit Sub

                ' Saving with rbDisabled checked needs an explicit Yes; No or Cancel stops the
                ' save.
                If rbDisabled.Checked Then
                    If MsgBox(Nosa("disable_auto"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If

                SRSaveSetting()

            Case "bRename"
                input = InputSettingName(cbSettings.Text, "N")
                If input.Length < 1 Then Exit Sub

                Dim renamed As System.Xml.XmlNode = FindSettingNode(cbSettings.Text)
                renamed.Attributes("name").Value = input

                ' Clearing Err first means Err.Number reflects only this Save. On failure the name
                ' in memory is set back, so the document matches the file and the combo.
                Err.Clear()
                xdSR.Save(srData)
                If Err.Number <> 0 Then
                    renamed.Attributes("name").Value = cbSettings.Text
                    Exit Sub
                End If

                ' The combo text changes only after the save has succeeded.
                cbSettings.Items(cbSettings.SelectedIndex) = input

            Case "bRemove"
                If MsgBox(Nosa("del_set"),
                          MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                    ' Removes the node, saves the document, then removes the combo item. Selecting
                    ' index 0 loads the first remaining setting, and an empty list resets the form
                    ' instead.
                    xdSR("SR_DATA").RemoveChild(FindSettingNode(cbSettings.Text))

                    xdSR.Save(srData)

                    cbSettings.Items.RemoveAt(cbSettings.SelectedIndex)

                    If cbSettings.Items.Count > 0 Then
                        cbSettings.SelectedIndex = 0
                    Else
                        SRResetInterface()
                    End If
                End If

            Case "bSync"
                If Not SRCheckSettings(True) Then Exit Sub

                ManuallySync()
        End Select
    End Sub

    Public Sub LoadLangText()
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        LoadControlsText(Me, tt)

        ' Labels share a right edge at the widest label plus 9. For example, widths 40, 55 and 70
        ' give maxw 79, so the 40-wide label starts at 39, and input controls start at 88.
        Dim maxw As Integer = lSetting.Width
        If lSource.Width > maxw Then maxw = lSource.Width
        If lTarget.Width > maxw Then maxw = lTarget.Width
        If lMode.Width > maxw Then maxw = lMode.Width
        If lStatus.Width > maxw Then maxw = lStatus.Width

        maxw += 9

        lSetting.Left = maxw - lSetting.Width
        lSource.Left = maxw - lSource.Width
        lTarget.Left = maxw - lTarget.Width
        lMode.Left = maxw - lMode.Width
        lStatus.Left = maxw - lStatus.Width

        cbSettings.Left = maxw + 9

        lbSource.Left = cbSettings.Left

        tbTarget.Left = cbSettings.Left

        rbChanged.Left = cbSettings.Left
        rbInterval.Left = cbSettings.Left

        rbSpec.Left = cbSettings.Left
        lbTimes.Left = cbSettings.Left
        lOverride.Left = cbSettings.Left
        pOverride.Left = cbSettings.Left
        pStatus.Left = cbSettings.Left

        ' The source button sits to the left of the source list with a 9-pixel gap.
        bSelSource.Left = lbSource.Left - 9 - bSelSource.Width
        nudInterval.Left = rbInterval.Left + rbInterval.Width + 9
        bAddTime.Left = rbSpec.Left + rbSpec.Width + 9
        bRemoveTimes.Left = bAddTime.Left + bAddTime.Width + 9

        ' pOverride is widened to end at rbCopy's right edge, so lGoPro starts 2 pixels after it.
        rbCopy.Left = rbOverride.Left + rbOverride.Width + 9
        pOverride.Width = rbCopy.Left + rbCopy.Width
        lGoPro.Left = pOverride.Left + pOverride.Width + 2

        rbDisabled.Left = rbEnabled.Left + rbEnabled.Width + 9


        ' Calls the frame's resize handler so the host layout is worked out again from the new
        ' positions.
        P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub

    Private Sub Me_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If Not P_Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If

        ' The text is loaded and the layout redone each time Shown fires, so positions are
        ' computed from the loaded text.
        LoadLangText()
    End Sub

#End Region

End Class

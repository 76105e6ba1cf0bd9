' Shows file activity log entries in a list, filtered by a preset or custom date range, and lets
' the user search them, copy a path, open the logs, or add a file or folder to the exclusion
' setting. AMLoadLogs is the central reload path: the filter radio, combo and date pickers, the
' Refresh command and the timer all lead to AMLoadLog with a from/to date pair. LoadLangText
' builds the combo items in a fixed order, and t_Tick rewrites items 0, 1, 4 and 5 by index, so
' the two must stay in step. Exclusions are kept as pipe-separated paths in
' My.Settings.am_exclude_res and are checked against the pipe-separated am_resources list before
' saving.
Imports System.IO
Imports System.Text.RegularExpressions
Imports BRIROVO.Utility

Public Partial Class AMW
#Region "Form and control events"
#Region "Form events"
    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' A close requested by the user is cancelled, so the form stays open; closes for any other
        ' reason go ahead.
        If e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub
#End Region 'Form events

#Region "Control events"
#Region "General"
    'General
    Private Sub AMLoadLogs()
        ' Unless startPath ends in "Debug", errors are ignored and execution continues at the next
        ' statement; the same guard opens most methods here.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim sMsg As String = Nosa("load_log")

		WaitPrompt(sMsg, P_Frame, P_Frame.lProgress)

        ' Items 0, 1, 4 and 5 carry a date suffix after their looked-up text, so they are matched
        ' by prefix with Like; items 2 and 3 have no suffix and are compared exactly. If no branch
        ' matches, nothing is loaded but AfterPrompt still runs.
        If rbExact.Checked Then
            If cbExact.Text Like Nosa("today2") & "*" Then
				AMLoadLog(Now(), Now())
            ElseIf cbExact.Text Like Nosa("yester") & "*" Then
				AMLoadLog(Now().AddDays(-1), Now().AddDays(-1))
            ElseIf cbExact.Text = Nosa("last7") Then
                ' AddDays(-6) through Now covers seven days, today included; last30 likewise uses
                ' -29.
                AMLoadLog(Now().AddDays(-6), Now())
            ElseIf cbExact.Text = Nosa("last30") Then
                AMLoadLog(Now().AddDays(-29), Now())
            ElseIf cbExact.Text Like Nosa("this_mon") & "*" Then
                AMLoadLog(New Date(Now.Year, Now.Month, 1), Now())
            ElseIf cbExact.Text Like Nosa("last_mon") & "*" Then
				' For current month m this yields day 1 through the last day of month m-1;
				' AddMonths also rolls January back to December of the prior year, and DaysInMonth
				' handles leap-year February.
				Dim dLM As Date = Now.AddMonths(-1)
                AMLoadLog(New Date(dLM.Year, dLM.Month, 1), New Date(dLM.Year, dLM.Month, Date.DaysInMonth(dLM.Year, dLM.Month)))
            End If
        Else
            AMLoadLog(dtpF.Value, dtpT.Value)
        End If

		AfterPrompt(P_Frame, P_Frame.lProgress)
    End Sub

    'Filter
    Private Sub rbExact_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbExact.CheckedChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Exact mode enables only the combo, custom mode only the two pickers, and focus moves to
        ' whichever side is active.
        cbExact.Enabled = rbExact.Checked
        dtpF.Enabled = Not rbExact.Checked
        dtpT.Enabled = Not rbExact.Checked

		If cbExact.Enabled Then
			cbExact.Select()
		Else
			dtpF.Select()
		End If

        AMLoadLogs()
    End Sub

    Private Sub FilterChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbExact.SelectedIndexChanged, dtpF.ValueChanged, dtpT.ValueChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' A change to an inactive input is ignored, so only the control that currently defines the
        ' range triggers a reload.
        Select Case CType(sender, Control).Name
            Case "cbExact"
                If rbExact.Checked Then AMLoadLogs()
            Case "dtpF", "dtpT"
                If rbSpecific.Checked Then AMLoadLogs()
        End Select
    End Sub

    'Timer
    Private Sub t_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The refresh runs only while the form's Text is "C".
        If Me.Text = "C" Then
            With cbExact
                If .Items.Count > 0 Then
                    ' Re-dating the labels keeps them current after midnight; the indexes match
                    ' the order LoadLangText adds the items in.
                    .Items.Item(0) = Nosa("today2") & Format(Now(), "MMMM dd")
                    .Items.Item(1) = Nosa("yester") & Format(Now.AddDays(-1), "MMMM dd")
                    .Items.Item(4) = Nosa("this_mon") & Format(Now(), "MMMM")
                    .Items.Item(5) = Nosa("last_mon") & Format(Now.AddMonths(-1), "MMMM")
                End If
            End With

            ' Select Case True runs the first case that is true. Reloading happens only when the
            ' shown range includes today: either the "today" preset, or a custom range holding
            ' today.
            Select Case True
				Case (rbExact.Checked AndAlso cbExact.SelectedIndex = 0)
					AMLoadLog(Now(), Now)
				' Formatting as yyyyMMdd drops the time of day and gives an integer whose order
				' matches date order, e.g. month 03 day 07 of year Y becomes Y*10000+307, so a
				' from value set later today still counts as today.
				Case (rbSpecific.Checked AndAlso CInt(Format(Now(), "yyyyMMdd")) >= CInt(Format(dtpF.Value, "yyyyMMdd")) AndAlso CInt(Format(Now(), "yyyyMMdd")) <= CInt(Format(dtpT.Value, "yyyyMMdd")))
					AMLoadLog(dtpF.Value, dtpT.Value)
			End Select
		End If
	End Sub

    'ListView
    Private Sub tlv_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles tlv.ColumnClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        SortColumn(sender, e)
    End Sub

    Public Sub Mini_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bOpt.Click, bExclude.Click, lGoPro.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bOpt"
                ' Clicks P_Frame.bOPT and then OPTW.bAM, in that order. bOpt is also wired to
                ' Commands, where it maps to no command and does nothing.
                P_Frame.ModuleButtons_Click(P_Frame.bOPT, New EventArgs)
                OPTW.OPTButtons_Click(OPTW.bAM, New EventArgs)
            Case "lGoPro"
                P_Upgrade.ShowDialog(Me)
            Case "bExclude"
                ' Drops the exclusion menu directly below the button.
                cmsExclude.Show(bExclude, 0, bExclude.Height)
        End Select
    End Sub

    Private Sub Commands(ByVal Sender As Object, ByVal e As EventArgs) Handles bRef.Click, bFind.Click, bPath.Click, bLogs.Click, bOpt.Click,
                                                                               tsmiExcludeSelectedRight.Click, tsmiExcludeParentRight.Click, tsmiReload.Click, tsmiFind.Click,
                                                                               tsmiPath.Click, tsmiLogs.Click, tsmiExcludeSelected.Click, tsmiExcludeParent.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
		Dim sType As String = String.Empty

		' Menu items are ToolStripItems, not Controls, so they are named-matched separately before
		' the cast to Control.
		If TypeOf Sender Is ToolStripItem Then
			Select Case CType(Sender, ToolStripItem).Name
				Case "tsmiExcludeSelected", "tsmiExcludeSelectedRight"
					sType = "ExcludeSel"
				Case "tsmiExcludeParent", "tsmiExcludeParentRight"
					sType = "ExcludeParent"
				Case "tsmiPath"
					sType = "GetPath"
				Case "tsmiFind"
					sType = "Find"
				Case "tsmiReload"
					sType = "Refresh"
				Case "tsmiLogs"
					sType = "Logs"
			End Select
		Else
			Select Case CType(Sender, Control).Name
				Case "bPath"
					sType = "GetPath"
				Case "bLogs"
					sType = "Logs"
				Case "bRef"
					sType = "Refresh"
				Case "bFind"
					sType = "Find"
			End Select
		End If

        ' Find needs rows to search; the exclude and path commands also need a selected row.
        If General.InStrings(sType, "ExcludeSel", "ExcludeParent", "GetPath", "Find") AndAlso tlv.Items.Count < 1 Then 
			MsgBox(Nosa("no_data"), MsgBoxStyle.Information) 
		ElseIf General.InStrings(sType, "ExcludeSel", "ExcludeParent", "GetPath") AndAlso tlv.SelectedItems.Count < 1 Then
			MsgBox(Nosa("sel_row_first1"), MsgBoxStyle.Information)
		Else
			Select Case sType
				Case "Find"
					Dim sF As String = InputBox(Nosa("find_input_res")).Trim.ToLower

					If sF.Length > 0 Then
						For Each lvitm As ListViewItem In tlv.SelectedItems
							lvitm.Selected = False
						Next

						For Each lvitm As ListViewItem In tlv.Items
							' Only the first row whose column 2 or 3 contains the text is
							' selected. The text is used inside a Like pattern, so characters such
							' as ?, # and [ act as wildcards.
							If lvitm.SubItems(2).Text.ToLower Like "*" & sF & "*" OrElse lvitm.SubItems(3).Text.ToLower Like "*" & sF & "*" Then
								lvitm.Selected = True
								Exit For
							End If
						Next

						If tlv.SelectedItems.Count > 0 Then tlv.TopItem = tlv.SelectedItems(0)
						tlv.Select()
					End If
				Case "Refresh"
					AMLoadLogs()
				Case "Logs"
                    TFile.ExecFileFolder(amLog)
                Case "ExcludeSel", "ExcludeParent"
					' Column 2 holds the resource path.
					Dim sR As String = tlv.SelectedItems(0).SubItems(2).Text

					If sType = "ExcludeSel" Then
						' For a row whose column 1 holds the renamed action text, the last segment
						' is replaced by the new name in column 3: C:\a\old.txt with new.txt
						' becomes C:\a\new.txt.
						If Nosa("renamed1") = tlv.SelectedItems(0).SubItems(1).Text Then _
							sR = sR.Substring(0, sR.LastIndexOf("\") + 1) & tlv.SelectedItems(0).SubItems(3).Text
					Else
						' Trims to the parent folder: C:\a\b.txt gives C:\a, while C:\b.txt gives
						' C:, which gets a backslash back so a drive root is always three
						' characters, as the checks below assume.
						sR = sR.Substring(0, sR.LastIndexOf("\"))
						If sR.Length = 2 Then sR &= "\"
					End If

					If Not FileIO.FileSystem.FileExists(sR) AndAlso Not FileIO.FileSystem.DirectoryExists(sR) Then
						MsgBox(Nosa("res_no_exist"), MsgBoxStyle.Information)
					ElseIf sType = "ExcludeParent" AndAlso sR.Length = 3 AndAlso My.Settings.am_exclude_res.Trim.Length > 0 Then
						Dim sEx As String = "|"
						Dim drives As System.IO.DriveInfo() = System.IO.DriveInfo.GetDrives()
						For Each drive As DriveInfo In drives
							If drive.IsReady Then
								If drive.DriveType <> DriveType.CDRom Then _
									sEx &= drive.Name & "|"
							End If
						Next
						Dim sTemp = "|" & My.Settings.am_exclude_res & "|" & sR & "|"
						Dim sNew As String() = sEx.Split("|")

						For Each s As String In sNew
							If s.Length > 0 Then
								If Not sTemp.ToLower.Contains("|" & s.ToLower & "|") Then GoTo AllClear
							End If
						Next

						MsgBox(Nosa("exclude_all"), MsgBoxStyle.Information)
					Else
AllClear:
						If My.Settings.am_resources <> "A" Then
							' Unless am_resources is "A", it lists monitored paths; sR cannot be
							' excluded if it is itself monitored or is a folder containing one.
							' The pattern c:\a\* keeps c:\ab from matching c:\a, and a root uses
							' c:\* since it already ends in a backslash.
							Dim colRes As New List(Of String)(My.Settings.am_resources.ToLower.Split("|"))

							If colRes.Contains(sR.ToLower) Then
								MsgBox(Nosa("remove_monitor") & vbCrLf & sR, MsgBoxStyle.Information)
								Exit Sub
							ElseIf FileIO.FileSystem.DirectoryExists(sR) Then
								For Each s As String In colRes
									If s Like sR.ToLower & IIf(sR.Length = 3, "*", "\*").ToString Then
										MsgBox(Nosa("exclude_parent") & vbCrLf & s, MsgBoxStyle.Information)
										Exit Sub
									End If
								Next
							End If
						End If

						Dim blnAsk As Boolean
						' Existing exclusions inside the new folder become redundant; the user is
						' asked once, and Cancel leaves the setting untouched.
						If FileIO.FileSystem.DirectoryExists(sR) AndAlso My.Settings.am_exclude_res.Trim.Length > 0 Then
							Dim colRes As New List(Of String)(My.Settings.am_exclude_res.ToLower.Split("|"))

							For Each s As String In colRes
								If s Like sR.ToLower & IIf(sR.Length = 3, "*", "\*").ToString Then
                                    If Not blnAsk Then
                                        Dim mbrAsk As MsgBoxResult = MsgBox(Nosa("exclude_sub"), MsgBoxStyle.OkCancel + MsgBoxStyle.Question)
										blnAsk = True
                                        If mbrAsk <> MsgBoxResult.Ok Then Exit Sub
									End If

									' Removing "s|" and then "|s" cuts one entry from any
									' position: x|c:\a\b|y becomes x|y, and x|c:\a\b becomes x via
									' the second replace. Escape keeps backslashes literal, and
									' IgnoreCase is needed because s is a lower-cased copy.
									If My.Settings.am_exclude_res.Contains("|") Then
										My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape(s & "|"), "", RegexOptions.IgnoreCase)
										My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape("|" & s), "", RegexOptions.IgnoreCase)
									Else
										My.Settings.am_exclude_res = Regex.Replace(My.Settings.am_exclude_res, Regex.Escape(s), "", RegexOptions.IgnoreCase)
									End If
								End If
							Next
						End If

						If My.Settings.am_exclude_res.Trim.Length < 1 Then
							My.Settings.am_exclude_res = sR
						Else
							My.Settings.am_exclude_res &= "|" & sR
						End If

						' Persists the setting at once, so the exclusion survives a restart.
						My.Settings.Save()
						MsgBox(Nosa("exclude_succ") & vbCrLf & sR, MsgBoxStyle.Information)
					End If
				Case "GetPath"
					Dim sR As String = tlv.SelectedItems(0).SubItems(2).Text

					' Same renamed-file substitution as for exclusion, so the copied path is the
					' file's current name.
					If Nosa("renamed1") = tlv.SelectedItems(0).SubItems(1).Text Then _
						sR = sR.Substring(0, sR.LastIndexOf(Path.DirectorySeparatorChar) + 1) & tlv.SelectedItems(0).SubItems(3).Text

					Clipboard.Clear()
					Clipboard.SetText(sR)
					MsgBox(Nosa("copied_path"), MsgBoxStyle.Information)
			End Select
		End If
    End Sub
#End Region 'General
#End Region 'Control events
#End Region 'Form and control events

#Region "Language"
    Public Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadControlsText(Me, tt)
        LoadMenusText(cms)
        LoadMenusText(cmsExclude)

        chAMTime.Text = Nosa("time1")
        chAMAction.Text = Nosa("action")
        chAMResource.Text = Nosa("res")
        chAMNewName.Text = Nosa("nn")

        ' Shrinking each button to width 10 before turning AutoSize on makes it refit the
        ' translated text; the width then gets 32 pixels of padding and a fixed height of 33
        ' before AutoSize is turned off again.
        bExclude.AutoSize = False
        bPath.AutoSize = False
        bLogs.AutoSize = False

        bExclude.Width = 10
        bPath.Width = 10
        bLogs.Width = 10

        bExclude.AutoSize = True
        bPath.AutoSize = True
        bLogs.AutoSize = True

        bExclude.Size = New Size(bExclude.Width + 32, 33)
        bExclude.AutoSize = False
        bPath.Size = New Size(bPath.Width + 32, 33)
        bPath.AutoSize = False
        bLogs.Size = New Size(bLogs.Width + 32, 33)
        bLogs.AutoSize = False

		' When licenseType is shorter than two characters, lGoPro sits between bExclude and bPath;
		' otherwise bPath follows bExclude directly.
		If licenseType.Length < 2 Then
			lGoPro.Left = bExclude.Left + bExclude.Width + 2
			bPath.Left = lGoPro.Left + lGoPro.Width + 9
		Else
			bPath.Left = bExclude.Left + bExclude.Width + 9
		End If

		bLogs.Left = bPath.Left + bPath.Width + 9

		' The item order here is the one AMLoadLogs and t_Tick rely on. Setting SelectedIndex can
		' raise SelectedIndexChanged, which FilterChanged turns into a reload in exact mode.
		cbExact.Items.Clear()
        cbExact.Items.Add(Nosa("today2") & Format(Now(), "MMMM dd"))
        cbExact.Items.Add(Nosa("yester") & Format(Now.AddDays(-1), "MMMM dd"))
        cbExact.Items.Add(Nosa("last7"))
        cbExact.Items.Add(Nosa("last30"))
        cbExact.Items.Add(Nosa("this_mon") & Format(Now(), "MMMM"))
        cbExact.Items.Add(Nosa("last_mon") & Format(Now.AddMonths(-1), "MMMM"))
        If cbExact.SelectedIndex < 0 Then cbExact.SelectedIndex = 0

        ' Asks P_Frame to redo its layout after the size changes above.
        P_Frame.Me_Resize(P_Frame, New EventArgs)
    End Sub
#End Region 'Language

	Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        LoadLangText() 'Initial text
		' am_refresh is in seconds; a value of 5 gives a 5000 ms tick.
		t.Interval = (My.Settings.am_refresh) * 1000
	End Sub
End Class

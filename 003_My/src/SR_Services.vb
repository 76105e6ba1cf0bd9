' Manages named backup settings kept as child elements of the SR_DATA XML document, and runs a
' manual copy of a setting's sources. The SRW form holds the working state. SRLoadSetting fills
' its controls from the node whose name attribute matches, SRSaveSetting writes them back and
' saves to srData, and SRCheckSettings validates them before use. ManuallySync copies each listed
' file or folder into the target, uses dated, numbered names from the two private helpers when
' needed, then stamps the setting's last attribute.
Imports System.Xml, System.IO, System.Runtime.InteropServices, System.Text.RegularExpressions
Imports BRIROVO.Utility
Module SR_Services
	''' <summary>
	''' Prompts until the name is acceptable and returns it trimmed. It returns an empty string when
	''' the box is left blank, or for action "R" when the name equals the current one. Double quotes
	''' are refused because names are spliced between quotes in the XPath queries below.
	''' </summary>
	Public Function InputSettingName(ByVal defaultName As String, ByVal action As String) As String
		' When startPath does not end in Debug, runtime errors are skipped silently; from a Debug
		' folder they surface.
		If Not startPath Like "*Debug" Then On Error Resume Next
		InputSettingName = String.Empty
		Do
			InputSettingName = InputBox(Nosa("input_set"), , defaultName).Trim
			If InputSettingName.Length < 1 Then
				Exit Do
			ElseIf InputSettingName.Contains(Chr(34)) Then
				MsgBox(Nosa("set_quote"), MsgBoxStyle.Information)
			ElseIf InputSettingName.ToLower = SRW.cbSettings.Text.ToLower AndAlso action = "R" Then
				InputSettingName = "" : Exit Do
			ElseIf SRW.cbSettings.FindStringExact(InputSettingName) > -1 Then
				MsgBox(Nosa("set_exist"), MsgBoxStyle.Information)
			Else : Exit Do : End If
		Loop
	End Function
	''' <summary>
	''' Returns True only if every check passes. The first failing check shows its message and the
	''' function returns False. With sync True, Spec mode may have an empty time list.
	''' </summary>
	Public Function SRCheckSettings(Optional ByVal sync As Boolean = False) As Boolean
		If Not startPath Like "*Debug" Then On Error Resume Next
		With SRW
			If .cbSettings.Items.Count < 1 Then
				MsgBox(Nosa("add_set"), MsgBoxStyle.Information)
			ElseIf .lbSource.Items.Count < 1 Then
				MsgBox(Nosa("spec_source"), MsgBoxStyle.Information)
			ElseIf .tbTarget.Text.Trim.Length < 1 Then
				MsgBox(Nosa("spec_target"), MsgBoxStyle.Information)
			ElseIf Not sync AndAlso .rbSpec.Checked AndAlso .lbTimes.Items.Count < 1 Then
				MsgBox(Nosa("spec_times"), MsgBoxStyle.Information)
			ElseIf Not FileIO.FileSystem.DirectoryExists(.tbTarget.Text.Trim) Then
				MsgBox(Nosa("not_folder"), MsgBoxStyle.Information)
			ElseIf New IWshRuntimeLibrary.FileSystemObjectClass().GetFolder(.tbTarget.Text.Trim).Drive.DriveType = IWshRuntimeLibrary.DriveTypeConst.CDRom Then
				MsgBox(Nosa("not_rom"), MsgBoxStyle.Information)
			Else
				Dim targetSubPath As String = String.Empty
				For Each ele As Object In .lbSource.Items
					targetSubPath = ele.ToString.ToLower
					' The trailing separator stops a source like C:\data from matching a target
					' like C:\database.
					If Not targetSubPath.Substring(targetSubPath.Length - 1) = Path.DirectorySeparatorChar Then targetSubPath += Path.DirectorySeparatorChar
					' Source C:\Data with target C:\data\backup compares c:\data\backup\ against
					' c:\data\*, which matches, so a target inside or equal to a source is
					' refused.
					If (.tbTarget.Text.Trim.ToLower & Path.DirectorySeparatorChar) Like targetSubPath & "*" Then
						MsgBox(Nosa("target_sub") & vbCrLf & targetSubPath, MsgBoxStyle.Information) : Exit Function
					End If
				Next
				Return True
			End If
		End With
	End Function
	Public Sub SRSaveSetting()
		With SRW
			Try
				' XPath attribute matching is case-sensitive. A found node is updated in place.
				Dim xnSR As XmlNode = xdSR.SelectSingleNode("/SR_DATA/*[@name = " & Chr(34) & .cbSettings.Text & Chr(34) & "]")
				If xnSR Is Nothing Then
					Dim shortName As String = String.Empty
					If xdSR.Item("SR_DATA").HasChildNodes() Then
						' New element tags continue the last child's number, e.g. last child S7
						' gives S8.
						shortName = "S" & (CInt(xdSR.Item("SR_DATA").LastChild.Name.Substring(1)) + 1)
					Else : shortName = "S1" : End If
					xnSR = xdSR.Item("SR_DATA").AppendChild(xdSR.CreateElement(shortName))
				End If
				Dim sourceString As String = String.Empty
				Dim xeSR As XmlElement = DirectCast(xnSR, XmlElement)
				xeSR.SetAttribute("name", .cbSettings.Text)
				For Each ele As Object In .lbSource.Items
					sourceString &= ele.ToString & "|"
				Next
				' Removes the trailing | separator; SRLoadSetting splits on the same character.
				sourceString = sourceString.Substring(0, sourceString.Length - 1)
				xeSR.SetAttribute("source", sourceString)
				xeSR.SetAttribute("target", .tbTarget.Text.Trim)
				xeSR.SetAttribute("mode", IIf(.rbChanged.Checked, "C", IIf(.rbInterval.Checked, "I", "S")).ToString)
				Select Case True
					Case .rbChanged.Checked : sourceString = "-"
					Case .rbInterval.Checked : sourceString = .nudInterval.Value.ToString
					Case .rbSpec.Checked
						sourceString = ""
						Dim tep As String = String.Empty
						For Each ele As Object In .lbTimes.Items
							' Turns each displayed entry back into storage form by removing the
							' daily suffix.
							tep = ele.ToString.Replace(" (" & Nosa("daily2") & ")", "")
							' Days 3 to 9 of the fixed month give seven consecutive weekday names,
							' indexed 0 to 6. An entry ending with day 5's name in brackets is
							' stored as the time followed by **2.
							For i As Integer = 3 To 9
								tep = tep.Replace(" (" & Format(New Date(2011, 4, i), "dddd") & ")", "**" & (i - 3).ToString)
							Next
							sourceString &= tep & "|"
						Next : sourceString = sourceString.Substring(0, sourceString.Length - 1)
				End Select
				xeSR.SetAttribute("times", sourceString)
				' Clears the last run time; ManuallySync later writes HH:mm here.
				xeSR.SetAttribute("last", "")
				xeSR.SetAttribute("status", IIf(.rbEnabled.Checked, "Enabled", "Disabled").ToString)
				xeSR.SetAttribute("override", IIf(.rbOverride.Checked, "Yes", "No").ToString)
				xdSR.Save(srData)
			Catch ex As Exception
				' Exit Sub skips the success message after a failure.
				MsgBox(Nosa("inter_err") & ex.Message & vbCrLf & Nosa("check_data") & srData, MsgBoxStyle.Exclamation) : Exit Sub
			End Try
			MsgBox(Nosa("saved_set"), MsgBoxStyle.Information)
		End With
	End Sub
	''' <summary>
	''' Restores default control values, including a 60 interval, so no state from a previous
	''' setting remains.
	''' </summary>
	Public Sub SRResetInterface()
		If Not startPath Like "*Debug" Then On Error Resume Next
		With SRW
			.lbSource.Items.Clear()
			.tbTarget.Text = ""
			.rbChanged.Checked = True
			.nudInterval.Value = 60
			.lbTimes.Items.Clear()
			.rbOverride.Checked = True
			.rbEnabled.Checked = True
		End With
	End Sub
	Public Sub SRLoadSetting(ByVal settingName As String)
		With SRW
			Try
				' Resets first, so an unknown name leaves a blank form.
				SRResetInterface()
				Dim xn As XmlNode = xdSR.SelectSingleNode("/SR_DATA/*[@name = " & Chr(34) & settingName & Chr(34) & "]")
				If xn IsNot Nothing Then
					' Chr(124) is the | separator used when saving.
					For Each ele As String In xn.Attributes("source").Value.Split(Chr(124))
						.lbSource.Items.Add(ele)
					Next
					.tbTarget.Text = xn.Attributes("target").Value
					Select Case xn.Attributes("mode").Value
						Case "C" : .rbChanged.Checked = True
						' In interval mode the times attribute holds just the number.
						Case "I" : .rbInterval.Checked = True : .nudInterval.Value = CInt(xn.Attributes("times").Value)
						Case "S"
							.rbSpec.Checked = True
							For Each e As String In xn.Attributes("times").Value.Split(Chr(124))
								If e.Contains("**") Then
									' Reverses the save format: index n selects the weekday name
									' of day 3+n. Entries without ** are shown as daily.
									.lbTimes.Items.Add(Split(e, "**")(0) & " (" & Format(New Date(2011, 4, 3 + CInt(Split(e, "**")(1))), "dddd") & ")")
								Else : .lbTimes.Items.Add(e & " (" & Nosa("daily2") & ")") : End If
							Next
					End Select
					' Any value other than Yes selects copy mode.
					If xn.Attributes("override").Value = "Yes" Then
						.rbOverride.Checked = True
					Else
						.rbCopy.Checked = True
					End If
					If xn.Attributes("status").Value = "Enabled" Then
						.rbEnabled.Checked = True
					Else
						.rbDisabled.Checked = True
					End If
				End If
			Catch ex As Exception
				MsgBox(Nosa("inter_err") & ex.Message & vbCrLf & Nosa("check_data") & srData, MsgBoxStyle.Exclamation)
			End Try
		End With
	End Sub
	''' <summary>
	''' Tries n from 1 to 1000 and returns the first free path of the form name-WEBackup.&lt;today
	''' yyyy.MM.dd&gt;.&lt;n&gt;.ext. For example, report.txt first gives
	''' report-WEBackup.&lt;date&gt;.1.txt. targetPath must end with a separator because it is
	''' concatenated directly.
	''' </summary>
	Private Function GetNewFileNameWithSN(ByVal targetPath As String, ByVal targetName As String) As String
		If Not startPath Like "*Debug" Then On Error Resume Next
		Dim newFileName As String = String.Empty
		For j As Integer = 1 To 1000
			newFileName = Path.GetFileNameWithoutExtension(targetName) & "-WEBackup." & Format(Now, "yyyy.MM.dd") & "." & (j.ToString) & Path.GetExtension(targetName)
			If Not FileIO.FileSystem.FileExists(targetPath & newFileName) Then Return (targetPath & newFileName)
		Next
	End Function
	''' <summary>
	''' Works like the file version but appends the suffix to the whole folder name and checks for
	''' existing folders.
	''' </summary>
	Private Function GetNewFolderNameWithSN(ByVal targetPath As String, ByVal targetName As String) As String
		If Not startPath Like "*Debug" Then On Error Resume Next
		Dim newFolderName As String = String.Empty
		For j As Integer = 1 To 1000
			newFolderName = targetName & "-WEBackup." & Format(Now, "yyyy.MM.dd") & "." & (j.ToString)
			If Not FileIO.FileSystem.DirectoryExists(targetPath & newFolderName) Then Return (targetPath & newFolderName)
		Next
	End Function
	Public Sub ManuallySync()
		' The wait prompt stays up during all copies and is closed before any final dialog.
		WaitPrompt(Nosa("synchronizing"), My.Forms.P_Frame, My.Forms.P_Frame.lProgress)
		With SRW
			Dim targetPath As String = .tbTarget.Text.Trim
			Dim newFileName As String = String.Empty
			' Adds a trailing backslash so file and folder names can be appended directly.
			If Not targetPath.Substring(targetPath.Length - 1) = "\" Then targetPath += "\"
			Dim sourcePath As String = String.Empty
			For Each ele As Object In .lbSource.Items
				' Each source has its own Try, so one failing source does not stop the rest, and
				' its error is reported with the source path.
				Try
					sourcePath = ele.ToString
					If FileIO.FileSystem.FileExists(sourcePath) Then
						'source path is file
						Dim sourceFile As New FileInfo(sourcePath)
						'source path and target path are located within the same folder
						'to avoid infinite loop and rename copied file
						If targetPath.ToLower = sourceFile.DirectoryName.ToLower OrElse targetPath.ToLower = sourceFile.DirectoryName.ToLower & "\" Then
							' A source file whose folder is the target always gets a renamed copy.
							FileIO.FileSystem.CopyFile(sourcePath, GetNewFileNameWithSN(targetPath, sourceFile.Name), True)
						ElseIf .rbOverride.Checked OrElse Not FileIO.FileSystem.FileExists(targetPath & sourceFile.Name) Then
							'override checked or target file doesn't exist, normally copy
							FileIO.FileSystem.CopyFile(sourcePath, targetPath & sourceFile.Name, True)
						Else
							'if target file exists and override is not checked, copy with renamed file name
							FileIO.FileSystem.CopyFile(sourcePath, GetNewFileNameWithSN(targetPath, sourceFile.Name), True)
						End If
					ElseIf FileIO.FileSystem.DirectoryExists(sourcePath) Then
						'source path is directory
						Dim sourceFolder As New DirectoryInfo(sourcePath)
						'source path and target path are located within the same folder
						'to avoid infinite loop and rename copied file
						If targetPath.ToLower = sourceFolder.Parent.FullName.ToLower OrElse targetPath.ToLower = sourceFolder.Parent.FullName.ToLower & "\" Then
							' Compares against the source folder's parent. Copying into that
							' parent under the same name would land on the source itself.
							FileIO.FileSystem.CopyDirectory(sourcePath, GetNewFolderNameWithSN(targetPath, sourceFolder.Name), True)
						ElseIf .rbOverride.Checked OrElse Not FileIO.FileSystem.DirectoryExists(targetPath & sourceFolder.Name) Then
							'override checked or target file doesn't exist, normally copy
							FileIO.FileSystem.CopyDirectory(sourcePath, targetPath & sourceFolder.Name, True)
						Else
							'if target directory exists and override is not checked, copy with renamed directory name
							FileIO.FileSystem.CopyDirectory(sourcePath, GetNewFolderNameWithSN(targetPath, sourceFolder.Name), True)
						End If
					End If
				Catch ex As Exception
					MsgBox(Nosa("inter_err") & ex.Message & vbCrLf & sourcePath, MsgBoxStyle.Exclamation)
				End Try
			Next
			AfterPrompt(My.Forms.P_Frame, My.Forms.P_Frame.lProgress)
			' The current setting must already exist in xdSR for this lookup to find a node.
			xdSR.SelectSingleNode("/SR_DATA/*[@name = " & Chr(34) & .cbSettings.Text & Chr(34) & "]").Attributes("last").Value = Format(Now, "HH:mm")
			xdSR.Save(srData)
			' Only a Yes answer opens the target folder.
			If MsgBox(Nosa("check_target"), MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then TFile.ExecFileFolder(targetPath)
		End With
	End Sub
End Module

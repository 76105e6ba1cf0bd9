''' <summary>
''' Lets the user choose three custom theme colors, previews the light and dark choices live on
''' P_Frame, and stores them in My.Settings. On load it localizes the text, restores any saved
''' colors, then aligns the labels and sizes the form around them. Clicking lOK forwards to bOK,
''' which saves and closes. Every handler resumes past errors unless startPath ends in "Debug".
''' </summary>
Public Class P_CustTheme
	Private Sub Buttons_MouseLeave(sender As Object, e As EventArgs) _
			Handles lCancel.MouseLeave, lOK.MouseLeave
		If Not startPath Like "*Debug" Then On Error Resume Next
		DirectCast(sender, Control).BackColor = Color.Empty
	End Sub

	Private Sub Buttons_MouseEnter(sender As Object, e As EventArgs) _
			Handles lCancel.MouseEnter, lOK.MouseEnter
		If Not startPath Like "*Debug" Then On Error Resume Next
		DirectCast(sender, Control).BackColor = theme.Item("banner")
	End Sub

	Private Sub lCancel_Click(sender As Object, e As EventArgs) Handles lCancel.Click
		If Not startPath Like "*Debug" Then On Error Resume Next
		Me.Close()
	End Sub

	Private Sub lOK_Click(sender As Object, e As EventArgs) Handles lOK.Click
		If Not startPath Like "*Debug" Then On Error Resume Next
		bOK.PerformClick()
	End Sub

	Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
		If Not startPath Like "*Debug" Then On Error Resume Next
		LoadLangText()
		LoadSettings()
		SetTheme()

		' w is the widest caption, so each caption's right edge lands at w + 9 and the swatches
		' start at w + 18. For widths 40, 55 and 50, w is 55 and lLight.Left is 24.
		Dim w As Integer = lLight.Width
		If lDark.Width > w Then w = lDark.Width
		If lTitle.Width > w Then w = lTitle.Width
		lLight.Left = w + 9 - lLight.Width
		lDark.Left = w + 9 - lDark.Width
		lTitle.Left = w + 9 - lTitle.Width
		lLightColor.Left = w + 18
		lDarkColor.Left = lLightColor.Left
		lTitleColor.Left = lLightColor.Left
		p.ClientSize = New Size(lLightColor.Left + lLightColor.Width + 9, lTitleColor.Top + lTitleColor.Height + 9)
		' Adds 9 px margins on each side of p, plus room below for the button row.
		ClientSize = New Size(p.Width + 18, p.Height + 27 + lCancel.Height)

		' Switching AutoSize on measures the text width, then switching it off keeps that width at
		' a fixed height of 27.
		lCancel.AutoSize = True : w = lCancel.Width : lCancel.AutoSize = False : lCancel.Size = New Size(w, 27)
		lOK.AutoSize = True : w = lOK.Width : lOK.AutoSize = False : lOK.Size = New Size(w, 27)
		' Right-aligns Cancel with a 9 px margin and puts OK 9 px to its left.
		lCancel.Left = ClientSize.Width - 9 - lCancel.Width
		lOK.Left = lCancel.Left - 9 - lOK.Width
	End Sub

	Private Sub LoadLangText()
		If Not startPath Like "*Debug" Then On Error Resume Next
		Text = Nosa(AccessibleDescription)
		LoadControlsText(Me, tt)
	End Sub

	Private Sub SetTheme()
		If Not startPath Like "*Debug" Then On Error Resume Next
		BackColor = theme.Item("main")
	End Sub

	Private Sub Theme_Click(sender As Object, e As EventArgs) Handles lLightColor.Click, lDarkColor.Click, lTitleColor.Click
		If Not startPath Like "*Debug" Then On Error Resume Next
		Dim cd As New ColorDialog
		Dim l As Label = DirectCast(sender, Label)
		If cd.ShowDialog = Windows.Forms.DialogResult.OK Then
			l.BackColor = cd.Color
			With P_Frame
				' Only the light and dark colors are previewed on P_Frame; picking a title color
				' changes just its swatch.
				Select Case l.Name
					Case "lLightColor"
						.pModule.BackColor = l.BackColor
						.pInfo.BackColor = l.BackColor
						For Each oControl As Control In .pModule.Controls
							If TypeOf oControl Is Button Then
								Dim o As Button = DirectCast(oControl, Button)
								o.BackColor = l.BackColor
							End If
						Next
						BackColor = l.BackColor

					Case "lDarkColor"
						.pBanner.BackColor = l.BackColor
						.pBottom.BackColor = l.BackColor
				End Select
			End With
		End If
		cd.Dispose()
	End Sub

	Private Sub LoadSettings()
		If Not startPath Like "*Debug" Then On Error Resume Next
		With My.Settings
			' The length check skips an empty or short setting; the saved value is three ARGB
			' integers separated by "|".
			If .cust_theme.Length > 5 Then
				Dim arr = .cust_theme.Split("|"c)
				lLightColor.BackColor = Color.FromArgb(CInt(arr(0)))
				lDarkColor.BackColor = Color.FromArgb(CInt(arr(1)))
				lTitleColor.BackColor = Color.FromArgb(CInt(arr(2)))
			End If
		End With
	End Sub

	Private Sub SaveSettings()
		If Not startPath Like "*Debug" Then On Error Resume Next
		' If the light or dark color is white, the method returns without saving or closing.
		If lLightColor.BackColor = Color.White OrElse lDarkColor.BackColor = Color.White Then
			MsgBox(Nosa("title_white"), MsgBoxStyle.Information)
			Exit Sub
		End If

		With My.Settings
			.cust_theme = lLightColor.BackColor.ToArgb.ToString + "|" +
				lDarkColor.BackColor.ToArgb.ToString + "|" +
				lTitleColor.BackColor.ToArgb.ToString
			.theme = "cust"
			.Save()
			' Since errors are resumed, Err.Number is the only sign that Save failed, and the form
			' then stays open.
			If Err.Number <> 0 Then
				MsgBox(Err.Description, MsgBoxStyle.Critical)
				Exit Sub
			End If
			MsgBox(Nosa("save_succ"), MsgBoxStyle.Information)
			Me.Close()
		End With
	End Sub

	Private Sub bOK_Click(sender As Object, e As EventArgs) Handles bOK.Click
		If Not startPath Like "*Debug" Then On Error Resume Next
		SaveSettings()
	End Sub
End Class

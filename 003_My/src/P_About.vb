' Lays out and fills the About window according to the current license. A license type longer than
' one character gets the Pro layout with the licensee name, and any other value gets the Free
' layout with a comparison link. The constructor sets the localized texts; Load then positions the
' labels, sizes the panel and form, and applies the theme colour. Logo clicks and the comparison
' link open a resource chosen by the language setting, with the plain entry as fallback.
Imports P_Services
Imports P_Declarer
Imports BRIROVO.Utility.General

Public Class P_About
	Private Sub LoadLicense()
		' When startPath does not end in "Debug", runtime errors are skipped so the dialog still
		' shows; under a Debug path they are raised. The other handlers follow the same rule.
		If Not startPath Like "*Debug" Then On Error Resume Next

		If licenseType.Length > 1 Then
			lEFN.Text = "WinExt® Pro"
			lSplitter.Visible = True
			lLicensed.Visible = True
			lCUName.Visible = True
			lLicenseType.Visible = True
			llCompare.Visible = False

			' Each label is placed 9 pixels below the one above it, so these lines must run in
			' this order.
			lMember.Top = lLicenseType.Top + lLicenseType.Height + 9
			lVer.Top = lMember.Top + lMember.Height + 9
			lCopyright.Top = lVer.Top + lVer.Height + 9

			p.Height = lCUName.Top + lCUName.Height + 9
			' The form's client area is kept 18 pixels wider and taller than the panel.
			ClientSize = New Size(p.Width + 18, p.Height + 18)

			' Personal license types prefer the user name and company types prefer the company
			' name; each falls back to the other when blank after trimming. Any other type leaves
			' lCUName as it was.
			If InStrings(licenseType, "SG", "PS", "HM") Then
				lCUName.Text = licUser
				If lCUName.Text.Trim.Length < 1 Then lCUName.Text = licCompany
			ElseIf InStrings(licenseType, "TM", "EP") Then
				lCUName.Text = licCompany
				If lCUName.Text.Trim.Length < 1 Then lCUName.Text = licUser
			End If

			lCUName.ForeColor = Color.FromArgb(0, 174, 29)
			lLicenseType.ForeColor = Color.FromArgb(0, 174, 29)
		Else
			lEFN.Text = "WinExt® Free"
			lSplitter.Visible = False
			lLicensed.Visible = False
			lCUName.Visible = False
			lLicenseType.Visible = False
			llCompare.Visible = True

			lMember.Top = lEFN.Top + lEFN.Height + 9
			lVer.Top = lMember.Top + lMember.Height + 9
			lCopyright.Top = lVer.Top + lVer.Height + 9
			llCompare.Top = lCopyright.Top + lCopyright.Height + 9
			llCompare.Width = p.ClientSize.Width + 1

			p.Height = llCompare.Top + llCompare.Height + 9
			ClientSize = New Size(p.Width + 18, p.Height + 18)
		End If

		DisplayLicense(Me)
	End Sub

	Private Sub Pictures_Click(sender As Object, e As EventArgs) Handles pbProdLogo.Click,
		pbCompLogo.Click

		If Not startPath Like "*Debug" Then On Error Resume Next

		' The logo is told apart by its control name, so renaming pbCompLogo would send its clicks
		' to the home-page branch.
		If DirectCast(sender, Control).Name = "pbCompLogo" Then
			Select Case My.Settings.lang
				Case "de" : OpenRes(My.Settings.u_company_de)
				Case "fr" : OpenRes(My.Settings.u_company_fr)
				Case "sc" : OpenRes(My.Settings.u_company_sc)
				Case "tc" : OpenRes(My.Settings.u_company_tc)
				Case Else : OpenRes(My.Settings.u_company)
			End Select
		Else
			Select Case My.Settings.lang
				Case "de" : OpenRes(My.Settings.u_home_de)
				Case "fr" : OpenRes(My.Settings.u_home_fr)
				Case "sc" : OpenRes(My.Settings.u_home_sc)
				Case "tc" : OpenRes(My.Settings.u_home_tc)
				Case Else : OpenRes(My.Settings.u_home)
			End Select
		End If
	End Sub

	Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
		If Not startPath Like "*Debug" Then On Error Resume Next

		LoadLicense()
		SetTheme()
	End Sub

	Private Sub LoadLangText()
		If Not startPath Like "*Debug" Then On Error Resume Next

		Me.Text = Nosa("about") & "WinExt®"
		lMember.Text = Nosa("twes")
		lVer.Text = Nosa("version") & "30.0 (" & Nosa("build") & "099)"
		lCopyright.Text = Nosa("copyright") & copyright & " ZaldaNor Software Limited. " & Nosa("rights")
		lLicensed.Text = Nosa("licensed_to")
		' The text key for the link is read from its AccessibleDescription.
		llCompare.Text = Nosa(llCompare.AccessibleDescription)

		tt.SetToolTip(pbCompLogo, Nosa("comp_home"))
		tt.SetToolTip(pbProdLogo, Nosa("prod_home"))
		' Right-aligns the company logo 3 pixels inside the panel's right edge.
		pbCompLogo.Left = p.Width - pbCompLogo.Width - 3
	End Sub

	Sub New()
		If Not startPath Like "*Debug" Then On Error Resume Next

		InitializeComponent()
		' The texts are set here, before Load, so LoadLicense lays out labels that already hold
		' their localized text.
		LoadLangText()
	End Sub

	Private Sub llCompare_LinkClicked(sender As Object,
									  e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) _
									  Handles llCompare.LinkClicked

		If Not startPath Like "*Debug" Then On Error Resume Next

		Select Case My.Settings.lang
			Case "de" : OpenRes(My.Settings.u_compare_de)
			Case "fr" : OpenRes(My.Settings.u_compare_fr)
			Case "sc" : OpenRes(My.Settings.u_compare_sc)
			Case "tc" : OpenRes(My.Settings.u_compare_tc)
			Case Else : OpenRes(My.Settings.u_compare)
		End Select
	End Sub

	Private Sub SetTheme()
		If Not startPath Like "*Debug" Then On Error Resume Next

		Me.BackColor = theme("main")
	End Sub
End Class

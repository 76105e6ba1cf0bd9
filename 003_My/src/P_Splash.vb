Public Class P_Splash

    Sub New()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The splash is the first form the app creates, before Me_Startup and the frame, so the
        ' language file and the theme are loaded here.
        xdL.Load(startPath & "\langs\" & My.Settings.lang & ".xml")
        xeL = xdL.Item("LANG_TEXT")
        SetThemes()

        InitializeComponent()
        lMember.Text = Nosa("twes")
        lVer.Text = Nosa("version") & "30.0 (" & Nosa("build") & "099)"
        lCopyright.Text = Nosa("copyright") & copyright & " ZaldaNor Software Limited. " & Nosa("rights")
    End Sub

End Class

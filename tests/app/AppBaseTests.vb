Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Xml
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

Public Class AppBaseTests
    <Fact>
    Public Sub FirstStartSavesLangAndTheFirstRunSettings()
        ' A first run: the user.config that Save writes is removed, then the app's Startup runs.
        Dim settings As Global.My.MySettings = Global.My.MySettings.Default
        settings.exclude = ""
        settings.Save()
        Dim config As FileInfo = New DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)) _
            .GetFiles("user.config", SearchOption.AllDirectories).OrderBy(Function(f) f.LastWriteTimeUtc).Last()
        config.Delete()
        settings.Reload()
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(Global.My.MyProject.Application, {New StartupEventArgs(New ReadOnlyCollection(Of String)({}))})

        ' Read as the service reads it.
        Dim saved As New XmlDocument
        saved.Load(config.FullName)
        Dim value = Function(name As String) saved.SelectSingleNode("/configuration/userSettings/My.MySettings/setting[@name='" & name & "']/value").InnerText
        Assert.Equal({"en", "C", "Blue", "A", "CDRM"}, {value("lang"), value("start_module"), value("theme"), value("am_resources"), value("am_actions")})
        Assert.Contains("|" & Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "|", value("exclude"))
    End Sub

    <Fact>
    Public Sub SplashLoadsTheLanguageAndTheTheme()
        P_Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Using splash As New P_Splash()
            Assert.Equal("Version 30.0 (Build 099)", splash.lVer.Text)
        End Using
        Assert.Equal("no_such_key", P_Services.Nosa("no_such_key"))
        Assert.Equal(Color.FromArgb(59, 79, 129), P_Declarer.theme("banner"))
    End Sub
End Class

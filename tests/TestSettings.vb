Imports System.Windows.Forms
Imports Xunit.Abstractions
Imports Xunit.Sdk

' The app's tests share the forms' default instances and My.Settings: run them one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: Xunit.TestFramework("AppTestFramework", "Tests")>

''' <summary>xunit's own framework, with the settings that every test needs made once, before any test runs.</summary>
Public Class AppTestFramework
    Inherits XunitTestFramework

    ' The app pumps messages (DoEvents). Mono installs a WinForms context on each thread that creates a control, and
    ' on xunit's threads that context would run xunit's queued work, such as the next test, inside the running one.
    Public Sub New(messageSink As IMessageSink)
        MyBase.New(messageSink)
        WindowsFormsSynchronizationContext.AutoInstall = False
        ' The settings the app has after its first start, made as My/MyApplication.vb makes them.
        P_Services.UpgradeSettings()
        If Global.My.Settings.exclude.Length < 1 Then Global.My.Settings.lang = "en" : P_Services.InitSettings()
    End Sub
End Class

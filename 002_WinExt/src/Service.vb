Imports System.ServiceProcess
Imports System.IO
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class Service
    Inherits System.ServiceProcess.ServiceBase

    Private _start As Thread
    Private _syncData As Thread
    Private _srNotChanged As Thread
    Private _srChanged As Thread

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The start work runs on its own thread so OnStart returns at once and the service control
    ''' manager does not wait on the settings search below.
    ''' </summary>
    Protected Overrides Sub OnStart(ByVal args() As String)
        On Error Resume Next
        _start = New Thread(AddressOf StartThread)
        _start.Start()
    End Sub

    Private Sub StartThread()
        On Error Resume Next
        ' The base folder ends in a separator on Windows, but not under mono-service.
        P_Declarer.startPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
        P_Declarer.dataPath = BRIROVO.Utility.TFile.ReadIni(P_Declarer.startPath & "path.ini", "Path", "data")
        AM_Declarer.logPath = P_Declarer.dataPath & IO.Path.DirectorySeparatorChar & "am"
        SR_Declarer.srConfigFile = P_Declarer.dataPath & "\sr.xml"
        ' Retries every 60 seconds until the settings folder exists and holds a matching file; the
        ' path is rebuilt from path.ini on each pass. Under Mono, Abort does not end a loop under
        ' On Error Resume Next: a stop ends the start here.
        Do
            If (Thread.CurrentThread.ThreadState And ThreadState.AbortRequested) <> 0 Then Exit Sub
            P_Declarer.cfgPath = BRIROVO.Utility.TFile.ReadIni(P_Declarer.startPath & "path.ini", "Path", "settings")
            P_Declarer.cfgPath &= "\ZaldaNor_Software_Limited\"
            If FileIO.FileSystem.DirectoryExists(P_Declarer.cfgPath) = False Then
                Thread.Sleep(60000)
                Continue Do
            End If
            For Each rootDir As DirectoryInfo In New DirectoryInfo(P_Declarer.cfgPath).GetDirectories
                If rootDir.Name.ToLower Like "winext.exe*" Then
                    For Each appDir As DirectoryInfo In rootDir.GetDirectories
                        If appDir.Name = "30.0.99.0" Then
                            For Each cfgFile As FileInfo In appDir.GetFiles
                                ' The first file found in the matching folder becomes the settings
                                ' file, and Exit Do leaves all the nested loops at once.
                                P_Declarer.cfgPath = cfgFile.FullName
                                Exit Do
                            Next
                        End If
                    Next
                End If
            Next
            Thread.Sleep(60000)
        Loop
        Dim xd As New Xml.XmlDocument()
        xd.Load(P_Declarer.cfgPath)
        Dim cLang As String = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""lang""]")("value").InnerText
        xd.Load(P_Declarer.startPath & "\langs\" & cLang & ".xml")
        P_Declarer.xeL = xd("LANG_TEXT")
        ' Written only after the language file is loaded, so Nosa can return the localized text.
        P_Service.WriteServiceLog("--" & P_Service.Nosa("started") & Format(P_Service.NewNow, "D") & " " & Format(P_Service.NewNow, "T") & " --")
        _syncData = New Thread(AddressOf P_Service.SyncData)
        _syncData.Start()
        _srNotChanged = New Thread(AddressOf SR_NotChanged.Start)
        _srNotChanged.Start()
        _srChanged = New Thread(AddressOf SR_Changed.Start)
        _srChanged.Start()
        ' SyncData reads the monitor's settings on its own thread; the watchers are made once it has.
        Do While AM_Declarer.resources = "" AndAlso _syncData.IsAlive
            Thread.Sleep(100)
        Loop
        AM_Monitor.Start()
    End Sub

    Protected Overrides Sub OnStop()
        On Error Resume Next
        ' The start thread is aborted first, so a start still waiting for the settings ends and
        ' starts no monitoring later. Watchers are disabled before the other threads are aborted
        ' and before the stop line is written. If start never reached a thread, On Error Resume
        ' Next skips that call.
        _start.Abort()
        AM_Monitor.StopMonitor()
        _syncData.Abort()
        _srNotChanged.Abort()
        _srChanged.Abort()
        P_Service.WriteServiceLog("--" & P_Service.Nosa("stopped") & Format(P_Service.NewNow, "D") & " " & Format(P_Service.NewNow, "T") & " --")
    End Sub

    'UserService 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ' 主进程入口点。
    <MTAThread()> _
    <System.Diagnostics.DebuggerNonUserCode()> _
    Shared Sub Main()
        Dim ServicesToRun() As System.ServiceProcess.ServiceBase

        ' 在一个进程中可以运行多个 NT 服务。
        ServicesToRun = New System.ServiceProcess.ServiceBase() {New Service}

        System.ServiceProcess.ServiceBase.Run(ServicesToRun)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'Service1
        '
        Me.ServiceName = "AMSSE Service"

    End Sub

End Class

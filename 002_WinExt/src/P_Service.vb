Imports System.IO
Imports System.Threading
Module P_Service
    ''' <summary>
    ''' Rereads the settings and language file every 30 seconds, so changed filters, actions and the
    ''' enable flag reach the event handlers without a restart.
    ''' </summary>
    Public Sub SyncData()
        On Error Resume Next
        ' Under Mono, Abort does not end a loop under On Error Resume Next: the loop checks for it.
        While (Thread.CurrentThread.ThreadState And ThreadState.AbortRequested) = 0
            Dim xd As New Xml.XmlDocument()
            xd.Load(P_Declarer.cfgPath)
            Dim cLang As String = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""lang""]")("value").InnerText
            AM_Declarer.resources = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_resources""]")("value").InnerText.Trim
            AM_Declarer.excludeRes = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_exclude_res""]")("value").InnerText.Trim.ToLower
            AM_Declarer.actions = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_actions""]")("value").InnerText
            AM_Declarer.types = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_types""]")("value").InnerText.Trim
            AM_Declarer.excludeExt = xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_exclude_ext""]")("value").InnerText.Trim
            AM_Declarer.enableMonitor = (xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_enable_monitor""]")("value").InnerText = "True")
            AM_Monitor.RemoveOldLogs(CInt(xd.SelectSingleNode("/configuration/userSettings/My.MySettings/*[@name=""am_keep_days""]")("value").InnerText))
            SR_Declarer.xdSR = New Xml.XmlDocument()
            SR_Declarer.xdSR.Load(SR_Declarer.srConfigFile)
            xd.Load(P_Declarer.startPath & "\langs\" & cLang & ".xml")
            P_Declarer.xeL = xd("LANG_TEXT")
            Thread.Sleep(30000)
        End While
    End Sub

    ''' <summary>
    ''' Looks up the child element named by the lowercased key and returns its text attribute. A
    ''' missing key returns the key itself.
    ''' </summary>
    Public Function Nosa(ByVal entry As String) As String
        On Error Resume Next
        If P_Declarer.xeL(entry.ToLower) IsNot Nothing Then
            Nosa = P_Declarer.xeL(entry.ToLower).GetAttribute("text")
        Else
            Nosa = entry
        End If
    End Function

    Public Sub WriteServiceLog(ByVal s As String)
        On Error Resume Next
        ' Opened, appended and closed on each call, so the file is never held open between writes.
        Dim sw As New StreamWriter(P_Declarer.dataPath & "\service.log", True, System.Text.Encoding.UTF8)
        sw.WriteLine(Format(NewNow, "D") & " " & Format(NewNow, "T") & " " & s)
        sw.Close()
    End Sub

    Public Function NewNow() As Date
        On Error Resume Next
        ' Rebuilds the current time without fractions of a second, for example 12:34:56.789
        ' becomes 12:34:56.
        Dim d As Date = CDate(Format(Now.Year, "0000") & "-" & Format(Now.Month, "00") & "-" & Format(Now.Day, "00"))
        Return New Date(d.Year, d.Month, d.Day, Now.Hour, Now.Minute, Now.Second)
    End Function
End Module

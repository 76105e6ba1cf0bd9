Imports System.IO
Module AM_Declarer
    ''' <summary>
    ''' The monitor's settings as the app's options save them: resources "A" (every drive) or
    ''' paths split by "|", excluded paths split by "|", the action letters C, D, R and M, types
    ''' "A" or a dot-separated list, excluded extensions, and the enable flag.
    ''' </summary>
    Public resources As String = "", excludeRes As String = "", actions As String = ""
    Public types As String = "A", excludeExt As String = ""
    Public enableMonitor As Boolean

    ''' <summary>
    ''' The root of the day logs (dataPath\am), one folder per month and one file per day.
    ''' </summary>
    Public logPath As String = ""

    Public watchers As FileSystemWatcher()
End Module

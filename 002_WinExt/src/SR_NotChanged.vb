Imports System.Threading
Module SR_NotChanged
    ''' <summary>
    ''' Every 20 seconds runs each enabled setting of mode I (every N minutes) or S (at daily or
    ''' weekly times) that is due.
    ''' </summary>
    Public Sub Start()
        While True
            ' SyncData swaps in a new document every 30 seconds; this pass keeps the one it took.
            Dim xd As Xml.XmlDocument = SR_Declarer.xdSR
            For Each xe As Xml.XmlElement In xd.SelectNodes("/SR_DATA/*[@status = ""Enabled""]")
                Try
                    If IsDue(xe, Now) Then SR_Sync.Run(xe)
                Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
                    WriteServiceLog(Nosa("sync") & " " & xe.GetAttribute("name") & vbTab & ex.Message)
                End Try
            Next
            Thread.Sleep(20000)
        End While
    End Sub

    ''' <summary>
    ''' Mode I is due when it never ran (last is empty, as every save in the app leaves it) or when
    ''' at least its minutes have passed since last; last holds no date, and at most 720 minutes
    ''' keeps the difference within a day. Mode S is due in a minute that one of its times names,
    ''' "HH:mm" daily or "HH:mm**d" on weekday d (0 = Sunday), unless it already ran in that minute.
    ''' </summary>
    Friend Function IsDue(ByVal xe As Xml.XmlElement, ByVal time As Date) As Boolean
        Dim now As String = Format(time, "HH:mm"), last As String = xe.GetAttribute("last")
        Select Case xe.GetAttribute("mode")
            Case "I"
                Return last = "" OrElse (CInt((TimeSpan.Parse(now) - TimeSpan.Parse(last)).TotalMinutes) + 1440) Mod 1440 >= CInt(xe.GetAttribute("times"))
            Case "S"
                Return last <> now AndAlso Array.Exists(xe.GetAttribute("times").Split("|"c), Function(t) t = now OrElse t = now & "**" & CInt(time.DayOfWeek))
        End Select
        Return False
    End Function
End Module

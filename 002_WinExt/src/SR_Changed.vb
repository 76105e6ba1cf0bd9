Imports System.IO
Imports System.Threading
Module SR_Changed
    ''' <summary>
    ''' Every 10 seconds takes a fingerprint of the sources of each enabled setting of mode C (once
    ''' changed) and runs the setting when it differs from the one seen before. A setting seen for
    ''' the first time, or with other sources, is only recorded.
    ''' </summary>
    Public Sub Start()
        Dim seen As New Dictionary(Of String, String)
        While True
            Dim xd As Xml.XmlDocument = SR_Declarer.xdSR
            For Each xe As Xml.XmlElement In xd.SelectNodes("/SR_DATA/*[@mode = ""C""][@status = ""Enabled""]")
                Try
                    Dim key As String = xe.GetAttribute("name") & vbTab & xe.GetAttribute("source")
                    Dim print As String = Fingerprint(xe.GetAttribute("source"))
                    If seen.ContainsKey(key) AndAlso seen(key) <> print Then SR_Sync.Run(xe)
                    seen(key) = print
                Catch ex As Exception When Not TypeOf ex Is ThreadAbortException
                    WriteServiceLog(Nosa("sync") & " " & xe.GetAttribute("name") & vbTab & ex.Message)
                End Try
            Next
            Thread.Sleep(10000)
        End While
    End Sub

    ''' <summary>
    ''' The path, size and last write time of every file of the sources, folders with all their
    ''' subfolders, hashed.
    ''' </summary>
    Private Function Fingerprint(ByVal sources As String) As String
        Dim sb As New Text.StringBuilder
        For Each src As String In sources.Split("|"c)
            For Each f As String In If(Directory.Exists(src), Directory.GetFiles(src, "*", SearchOption.AllDirectories), If(File.Exists(src), {src}, {}))
                Dim fi As New FileInfo(f)
                sb.Append(f).Append(vbTab).Append(fi.Length).Append(vbTab).Append(fi.LastWriteTimeUtc.Ticks).Append(vbLf)
            Next
        Next
        Return Convert.ToBase64String(Security.Cryptography.SHA1.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(sb.ToString)))
    End Function
End Module

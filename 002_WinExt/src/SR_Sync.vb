Imports System.IO
Module SR_Sync
    Private ReadOnly saving As New Object

    ''' <summary>
    ''' Copies each source of a setting, file or folder, into its target the way the app's Sync now
    ''' does: over what the target holds when override is Yes or the target lacks it, else under a
    ''' dated WEBackup name, which a source lying in the target itself always gets. A source that
    ''' fails is logged and the rest go on. Returns the number of sources copied.
    ''' </summary>
    Public Function CopySources(ByVal xe As Xml.XmlElement) As Integer
        Dim target As String = xe.GetAttribute("target").Trim
        If Not FileIO.FileSystem.DirectoryExists(target) Then
            WriteServiceLog(Nosa("sync") & " " & xe.GetAttribute("name") & vbTab & Nosa("not_folder") & vbTab & target)
            Return 0
        End If
        Dim copied As Integer = 0
        If Not target.EndsWith("\") Then target &= "\"
        For Each sourcePath As String In xe.GetAttribute("source").Split("|"c)
            Try
                Dim isFile As Boolean = FileIO.FileSystem.FileExists(sourcePath)
                If Not isFile AndAlso Not FileIO.FileSystem.DirectoryExists(sourcePath) Then Continue For
                Dim name As String = Path.GetFileName(sourcePath.TrimEnd("\"c, "/"c))
                Dim parent As String = Path.GetDirectoryName(sourcePath.TrimEnd("\"c, "/"c)).ToLower
                Dim dest As String = target & name
                If target.ToLower = parent OrElse target.ToLower = parent & "\" OrElse (xe.GetAttribute("override") <> "Yes" AndAlso
                    If(isFile, FileIO.FileSystem.FileExists(dest), FileIO.FileSystem.DirectoryExists(dest))) Then dest = NameWithSN(target, name, isFile)
                If isFile Then
                    FileIO.FileSystem.CopyFile(sourcePath, dest, True)
                Else
                    FileIO.FileSystem.CopyDirectory(sourcePath, dest, True)
                End If
                copied += 1
            Catch ex As Exception
                WriteServiceLog(Nosa("sync") & " " & xe.GetAttribute("name") & vbTab & sourcePath & vbTab & ex.Message)
            End Try
        Next
        Return copied
    End Function

    ''' <summary>
    ''' The first free name-WEBackup.yyyy.MM.dd.n[.ext] in the target, n from 1 to 1000; a file
    ''' keeps its extension at the end.
    ''' </summary>
    Private Function NameWithSN(ByVal targetPath As String, ByVal name As String, ByVal isFile As Boolean) As String
        For j As Integer = 1 To 1000
            Dim newPath As String = targetPath & If(isFile, Path.GetFileNameWithoutExtension(name), name) & "-WEBackup." & Format(Now, "yyyy.MM.dd") & "." & j & If(isFile, Path.GetExtension(name), "")
            If Not FileIO.FileSystem.FileExists(newPath) AndAlso Not FileIO.FileSystem.DirectoryExists(newPath) Then Return newPath
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Runs a setting, logs the run and sets its last time (HH:mm). last is set in a fresh load of
    ''' sr.xml, so that edits the app saved since SyncData's last reload stay, and in the settings
    ''' in memory, so that the next pass sees the run at once.
    ''' </summary>
    Public Sub Run(ByVal xe As Xml.XmlElement)
        Dim name As String = xe.GetAttribute("name")
        Dim copied As Integer = CopySources(xe)
        WriteServiceLog(Nosa("sync") & " " & name & vbTab & copied & "/" & xe.GetAttribute("source").Split("|"c).Length & vbTab & xe.GetAttribute("target"))
        Dim last As String = Format(Now, "HH:mm")
        xe.SetAttribute("last", last)
        SyncLock saving
            Dim xd As New Xml.XmlDocument
            xd.Load(SR_Declarer.srConfigFile)
            For Each doc As Xml.XmlDocument In {xd, SR_Declarer.xdSR}
                Dim saved As Xml.XmlElement = CType(doc.SelectSingleNode("/SR_DATA/*[@name = " & Chr(34) & name & Chr(34) & "]"), Xml.XmlElement)
                If saved IsNot Nothing Then saved.SetAttribute("last", last)
            Next
            xd.Save(SR_Declarer.srConfigFile)
        End SyncLock
    End Sub
End Module

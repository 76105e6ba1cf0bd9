Imports System
Imports System.IO
Imports System.Text
Imports System.Drawing
Imports System.Windows.Forms

Public Class TFile
    Public Enum SpecialFolder
        CommonStartMenu
        CommonDesktop
        Downloads
        Videos
        KnownFolderDownloads
        KnownFolderVideos
    End Enum

    Public Enum IconSize
        Small
        Large
    End Enum

    ''' <summary>
    ''' Reads key from [section] of an ini file; "" when the file, section or key is missing.
    ''' </summary>
    Public Shared Function ReadIni(ByVal iniFile As String, ByVal section As String, ByVal key As String) As String
        If Not File.Exists(iniFile) Then Return ""
        Dim inSection As Boolean = False
        For Each rawLine As String In File.ReadAllLines(iniFile)
            Dim line As String = rawLine.Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                Dim pos As Integer = line.IndexOf("="c)
                If String.Equals(line.Substring(0, pos).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    Return line.Substring(pos + 1).Trim()
                End If
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Opens a file, folder or URL with the shell. Mono's shell start opens nothing on Unix: there a
    ''' program is run itself, and what doesn't run goes to the desktop's opener, xdg-open.
    ''' </summary>
    Public Shared Sub ExecFileFolder(ByVal path As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            If Not path.Contains("://") Then path = path.Replace("\", "/")
            Try
                Process.Start(New ProcessStartInfo(path) With {.UseShellExecute = False})
            Catch ex As Exception
                Process.Start(New ProcessStartInfo("xdg-open", """" & path & """") With {.UseShellExecute = False})
            End Try
            Return
        End If
        Dim psi As New ProcessStartInfo(path)
        psi.UseShellExecute = True
        Process.Start(psi)
    End Sub

    ''' <summary>
    ''' Shows the file's or folder's properties: path, size, dates and attributes.
    ''' </summary>
    Public Shared Sub ShowProperty(ByVal hwnd As IntPtr, ByVal path As String)
        Dim info As FileSystemInfo
        Dim size As String
        If Directory.Exists(path) Then
            info = New DirectoryInfo(path)
            size = "-"
        Else
            info = New FileInfo(path)
            size = CType(info, FileInfo).Length.ToString("N0") & " bytes"
        End If
        Dim text As New StringBuilder()
        text.AppendLine("Path: " & info.FullName)
        text.AppendLine("Size: " & size)
        text.AppendLine("Created: " & info.CreationTime.ToString())
        text.AppendLine("Modified: " & info.LastWriteTime.ToString())
        text.AppendLine("Accessed: " & info.LastAccessTime.ToString())
        text.AppendLine("Attributes: " & info.Attributes.ToString())
        MessageBox.Show(Control.FromHandle(hwnd), text.ToString(), info.Name, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Path of a special folder; Downloads and Videos follow the XDG user dirs where they are set.
    ''' </summary>
    Public Shared Function GetSpecialFolder(ByVal f As SpecialFolder) As String
        Select Case f
            Case SpecialFolder.CommonStartMenu
                Return Environment.GetFolderPath(Environment.SpecialFolder.CommonStartMenu)
            Case SpecialFolder.CommonDesktop
                Return Environment.GetFolderPath(Environment.SpecialFolder.CommonDesktopDirectory)
            Case SpecialFolder.Downloads, SpecialFolder.KnownFolderDownloads
                Return GetUserDir("XDG_DOWNLOAD_DIR", "Downloads")
            Case Else
                Return GetUserDir("XDG_VIDEOS_DIR", "Videos")
        End Select
    End Function

    Private Shared Function GetUserDir(ByVal xdgName As String, ByVal defaultName As String) As String
        Dim home As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile)
        Dim dirsFile As String = Path.Combine(home, ".config/user-dirs.dirs")
        If File.Exists(dirsFile) Then
            For Each line As String In File.ReadAllLines(dirsFile)
                If line.StartsWith(xdgName & "=") Then
                    Return line.Substring(xdgName.Length + 1).Trim(""""c).Replace("$HOME", home)
                End If
            Next
        End If
        Return Path.Combine(home, defaultName)
    End Function

    ''' <summary>
    ''' Reads the target of a .lnk file into target. Returns False only for a broken shortcut
    ''' (the target is known and missing); True with target "" when the target can't be read.
    ''' </summary>
    Public Shared Function CheckShortcut(ByVal lnkPath As String, ByRef target As String) As Boolean
        target = ""
        Try
            target = ReadLinkTarget(File.ReadAllBytes(lnkPath), Path.GetDirectoryName(lnkPath))
        Catch ex As Exception
            target = ""
        End Try
        If target = "" Then Return True
        Return File.Exists(target) OrElse Directory.Exists(target)
    End Function

    ' MS-SHLLINK: header, optional IDList, optional LinkInfo (LocalBasePath), then string data
    ' (name, relative path, ...).
    Private Shared Function ReadLinkTarget(ByVal data() As Byte, ByVal lnkFolder As String) As String
        If data.Length < &H4C OrElse BitConverter.ToInt32(data, 0) <> &H4C Then Return ""
        Dim flags As Integer = BitConverter.ToInt32(data, &H14)
        Dim pos As Integer = &H4C
        If (flags And &H1) <> 0 Then pos += 2 + BitConverter.ToUInt16(data, pos)
        If (flags And &H2) <> 0 Then
            Dim infoFlags As Integer = BitConverter.ToInt32(data, pos + 8)
            Dim basePathOffset As Integer = BitConverter.ToInt32(data, pos + 16)
            If (infoFlags And &H1) <> 0 AndAlso basePathOffset > 0 Then
                Dim start As Integer = pos + basePathOffset
                Dim stop1 As Integer = Array.IndexOf(data, CByte(0), start)
                Return Encoding.Default.GetString(data, start, stop1 - start)
            End If
            pos += BitConverter.ToInt32(data, pos)
        End If
        Dim unicode As Boolean = (flags And &H80) <> 0
        For Each flag As Integer In New Integer() {&H4, &H8}
            If (flags And flag) <> 0 Then
                Dim count As Integer = BitConverter.ToUInt16(data, pos)
                Dim byteCount As Integer = If(unicode, count * 2, count)
                Dim value As String = If(unicode, Encoding.Unicode.GetString(data, pos + 2, byteCount), Encoding.Default.GetString(data, pos + 2, byteCount))
                If flag = &H8 Then Return Path.GetFullPath(Path.Combine(lnkFolder, value))
                pos += 2 + byteCount
            End If
        Next
        Return ""
    End Function

    ''' <summary>
    ''' The icon associated with a file; Nothing on failure.
    ''' </summary>
    Public Shared Function GetFileIcon(ByVal path As String, ByVal size As IconSize, ByVal linkOverlay As Boolean) As Icon
        Try
            Dim ic As Icon = Icon.ExtractAssociatedIcon(path)
            If size = IconSize.Small Then Return Icon.FromHandle(New Bitmap(ic.ToBitmap(), 16, 16).GetHicon())
            Return ic
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Function GetSmallIcon(ByVal path As String) As Icon
        Return GetFileIcon(path, IconSize.Small, False)
    End Function
End Class

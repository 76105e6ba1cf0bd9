' Stand-in for Shell.Application, the Windows shell's automation server, which is not on this
' machine. CreateObject("Shell.Application") finds Shell32.Shell by its ProgId. Namespace(10),
' the Recycle Bin, lists this user's freedesktop Trash: each entry of Trash/files, with its
' original place read from the matching Trash/info/<name>.trashinfo.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Shell32

    <ProgId("Shell.Application")>
    Public Class Shell
        ''' <summary>The Recycle Bin for 10 (ssfBITBUCKET); Nothing for any other folder.</summary>
        Public Function [Namespace](folder As Object) As Folder
            If Not Equals(folder, 10) Then Return Nothing
            ' Under Mono the local application data folder is the user's data folder ($XDG_DATA_HOME, else ~/.local/share).
            Return New Folder(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Trash"))
        End Function
    End Class

    Public Class Folder
        Private ReadOnly trash As String

        Friend Sub New(trash As String)
            Me.trash = trash
        End Sub

        Public ReadOnly Property Items As List(Of FolderItem)
            Get
                Dim files As String = Path.Combine(trash, "files")
                If Not Directory.Exists(files) Then Return New List(Of FolderItem)
                Return Directory.GetFileSystemEntries(files).Select(Function(p) New FolderItem(p, OriginalPath(p))).ToList()
            End Get
        End Property

        ''' <summary>The Path= line of the entry's .trashinfo, unescaped; its own path when there is none.</summary>
        Private Function OriginalPath(entry As String) As String
            Dim info As String = Path.Combine(trash, "info", Path.GetFileName(entry) & ".trashinfo")
            If File.Exists(info) Then
                For Each line As String In File.ReadAllLines(info)
                    If line.StartsWith("Path=") Then Return Uri.UnescapeDataString(line.Substring(5))
                Next
            End If
            Return entry
        End Function

        ''' <summary>Column 0 is the entry's original name, column 1 the folder it was deleted from.</summary>
        Public Function GetDetailsOf(item As FolderItem, column As Integer) As String
            Select Case column
                Case 0 : Return Path.GetFileName(item.OriginalPath)
                Case 1 : Return Path.GetDirectoryName(item.OriginalPath)
                Case Else : Return ""
            End Select
        End Function
    End Class

    Public Class FolderItem
        ''' <summary>Where the entry lies in the trash.</summary>
        Public ReadOnly Property Path As String
        Friend ReadOnly OriginalPath As String

        Friend Sub New(path As String, originalPath As String)
            Me.Path = path
            Me.OriginalPath = originalPath
        End Sub

        ''' <summary>The file's length; 0 for a folder, as the shell gives.</summary>
        Public ReadOnly Property Size As Long
            Get
                Return If(File.Exists(Path), New FileInfo(Path).Length, 0)
            End Get
        End Property
    End Class

End Namespace

' Stand-in for the Windows Script Host Object Model (COM, IWshRuntimeLibrary), which is not on
' this machine: FileSystemObject with GetFolder, GetFile and GetDrive, and the members of Folder,
' File and Drive that the app reads, all over System.IO.
Imports System.IO

Public Class FileSystemObject
    Public Function GetFolder(folderPath As String) As Folder
        If Not Directory.Exists(folderPath) Then Throw New DirectoryNotFoundException(folderPath)
        Return New Folder(New DirectoryInfo(folderPath))
    End Function

    Public Function GetFile(filePath As String) As File
        If Not IO.File.Exists(filePath) Then Throw New FileNotFoundException(filePath)
        Return New File(New FileInfo(filePath))
    End Function

    Public Function GetDrive(driveSpec As String) As Drive
        Return New Drive(driveSpec)
    End Function
End Class

Public Class FileSystemObjectClass
    Inherits FileSystemObject
End Class

''' <summary>What a folder and a file share: name, path, dates, parent folder and drive.</summary>
Public MustInherit Class FileSystemItem
    Protected ReadOnly info As FileSystemInfo

    Protected Sub New(info As FileSystemInfo)
        Me.info = info
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return info.Name
        End Get
    End Property

    Public ReadOnly Property Path As String
        Get
            Return info.FullName
        End Get
    End Property

    Public ReadOnly Property DateCreated As Date
        Get
            Return info.CreationTime
        End Get
    End Property

    Public ReadOnly Property DateLastModified As Date
        Get
            Return info.LastWriteTime
        End Get
    End Property

    Public ReadOnly Property DateLastAccessed As Date
        Get
            Return info.LastAccessTime
        End Get
    End Property

    Public ReadOnly Property ParentFolder As Folder
        Get
            Dim parent As DirectoryInfo = If(TypeOf info Is DirectoryInfo, CType(info, DirectoryInfo).Parent, CType(info, FileInfo).Directory)
            Return If(parent Is Nothing, Nothing, New Folder(parent))
        End Get
    End Property

    Public ReadOnly Property Drive As Drive
        Get
            Return New Drive(info.FullName)
        End Get
    End Property
End Class

Public Class IFolder
    Inherits FileSystemItem

    Friend Sub New(info As DirectoryInfo)
        MyBase.New(info)
    End Sub

    ''' <summary>Total bytes of the folder's tree. Throws when a part of it can't be read.</summary>
    Public ReadOnly Property Size As Long
        Get
            Return TreeSize(CType(info, DirectoryInfo))
        End Get
    End Property

    Private Shared Function TreeSize(dir As DirectoryInfo) As Long
        Dim total As Long = 0
        For Each f As FileInfo In dir.GetFiles()
            total += f.Length
        Next
        For Each d As DirectoryInfo In dir.GetDirectories()
            ' A linked folder is not followed, so a link back up the tree can't loop.
            If (d.Attributes And FileAttributes.ReparsePoint) = 0 Then total += TreeSize(d)
        Next
        Return total
    End Function

    Public ReadOnly Property SubFolders As List(Of Folder)
        Get
            Return CType(info, DirectoryInfo).GetDirectories().Select(Function(d) New Folder(d)).ToList()
        End Get
    End Property

    Public ReadOnly Property Files As List(Of File)
        Get
            Return CType(info, DirectoryInfo).GetFiles().Select(Function(f) New File(f)).ToList()
        End Get
    End Property

    Public ReadOnly Property Type As String
        Get
            Return "File folder"
        End Get
    End Property
End Class

Public Class Folder
    Inherits IFolder

    Friend Sub New(info As DirectoryInfo)
        MyBase.New(info)
    End Sub
End Class

Public Class IFile
    Inherits FileSystemItem

    Friend Sub New(info As FileInfo)
        MyBase.New(info)
    End Sub

    Public ReadOnly Property Size As Long
        Get
            Return CType(info, FileInfo).Length
        End Get
    End Property

    ''' <summary>The type name, as "TXT File"; "File" for a name without an extension.</summary>
    Public ReadOnly Property Type As String
        Get
            Dim ext As String = info.Extension.TrimStart("."c).ToUpperInvariant()
            Return If(ext.Length = 0, "File", ext & " File")
        End Get
    End Property
End Class

Public Class File
    Inherits IFile

    Friend Sub New(info As FileInfo)
        MyBase.New(info)
    End Sub
End Class

' Stand-in for the Drive object of the Windows Script Host Object Model (IWshRuntimeLibrary):
' the mount that holds a path, its type and, for a network mount, the share it comes from.
Imports System.IO

Public Enum DriveTypeConst
    UnknownType = 0
    Removable = 1
    Fixed = 2
    Remote = 3
    CDRom = 4
    RamDisk = 5
End Enum

Public Class IDrive
    Protected ReadOnly mount As DriveInfo

    ''' <summary>The mount whose root is the longest start of the path.</summary>
    Friend Sub New(somePath As String)
        Dim sep As Char = Path.DirectorySeparatorChar
        Dim full As String = Path.GetFullPath(somePath).TrimEnd(sep) & sep
        For Each d As DriveInfo In DriveInfo.GetDrives()
            If full.StartsWith(d.Name.TrimEnd(sep) & sep, StringComparison.OrdinalIgnoreCase) _
            AndAlso (mount Is Nothing OrElse d.Name.Length > mount.Name.Length) Then mount = d
        Next
    End Sub

    Public ReadOnly Property DriveType As DriveTypeConst
        Get
            ' System.IO.DriveType runs one ahead of DriveTypeConst, with NoRootDirectory as unknown.
            If mount Is Nothing Then Return DriveTypeConst.UnknownType
            Return CType(Math.Max(0, CInt(mount.DriveType) - 1), DriveTypeConst)
        End Get
    End Property

    ''' <summary>The share a network mount comes from (its source in /proc/mounts); "" otherwise.</summary>
    Public ReadOnly Property ShareName As String
        Get
            If DriveType <> DriveTypeConst.Remote OrElse Not IO.File.Exists("/proc/mounts") Then Return ""
            For Each line As String In IO.File.ReadAllLines("/proc/mounts")
                Dim fields() As String = line.Split(" "c)
                If fields.Length > 1 AndAlso fields(1).Replace("\040", " ").TrimEnd("/"c) = mount.Name.TrimEnd("/"c) Then Return fields(0)
            Next
            Return ""
        End Get
    End Property
End Class

Public Class Drive
    Inherits IDrive

    Friend Sub New(somePath As String)
        MyBase.New(somePath)
    End Sub
End Class

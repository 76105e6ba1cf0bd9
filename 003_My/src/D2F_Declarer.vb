Public Module D2F_Declarer

    ''' <summary>
    ''' The scanned files grouped by length (0 holds the empty files and folders).
    ''' </summary>
    Public scannedResult As New Dictionary(Of Long, List(Of String))
    ''' <summary>
    ''' The groups of identical files, keyed "length.index" as "0000002048.0001".
    ''' </summary>
    Public comparedResult As New Dictionary(Of String, List(Of String))
    ''' <summary>
    ''' The groups shown as the result, largest first.
    ''' </summary>
    Public finalResult As New SortedDictionary(Of String, List(Of String))(New DescComparer)
    ''' <summary>
    ''' The roots of the drives to scan, such as "C:\".
    ''' </summary>
    Public selectedDrives As New List(Of String)
    ''' <summary>
    ''' The extensions to look for or to skip, as ".jpg.png.".
    ''' </summary>
    Public specifiedExts As String = String.Empty, excludedExts As String = String.Empty
    Public scannedFolders As Long, scannedFiles As Long
    Public scannedSize As Long, dupSize As Long
    ''' <summary>
    ''' Set when D2F_Result is opened from the duplicates page.
    ''' </summary>
    Public loadFromMain As Boolean

End Module

''' <summary>
''' Sorts strings in descending order.
''' </summary>
Public Class DescComparer
    Implements IComparer(Of String)

    Public Function Compare(ByVal x As String, ByVal y As String) As Integer Implements IComparer(Of String).Compare
        Return String.CompareOrdinal(y, x)
    End Function
End Class

Imports System.IO
Module BO_Services
    ''' <summary>
    ''' Set while BOLoadSource fills the source list, so the checks it restores are not copied to
    ''' the target list.
    ''' </summary>
    Public loadingSource As Boolean

    Public Sub BOLoadSource(ByVal path As String)
    End Sub

    Public Sub BODeleteResources(ByVal t As String, ByVal permanently As Boolean)
    End Sub

    Public Sub BOCopyResources(ByVal t As String)
    End Sub

    Public Sub BOMoveResources(ByVal t As String)
    End Sub

    Public Sub BORenameResources(ByVal t As String)
    End Sub

    Public Sub BORenamePreview(ByVal pattern As String, ByVal start As Integer, ByVal caseCode As String, ByVal tlv As ListView)
    End Sub

    Public Function GetCaseCodeByIndex(ByVal index As Integer) As String
        Return "NO"
    End Function

    Public Function InputTemplateName(ByVal defaultName As String, ByVal action As String) As String
        Return String.Empty
    End Function

    Public Sub BOCheckPattern(ByRef tb As TextBox)
    End Sub

    Public Function BOOutputChecker() As Boolean
        Return False
    End Function

    Public Sub BOOutputResources()
    End Sub

    Public Sub BOChangeProperties()
    End Sub
End Module

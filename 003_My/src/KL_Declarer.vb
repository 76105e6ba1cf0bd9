' Shared state for the tile launcher: its XML document, file path, all loaded tiles and the
' selected one.
Imports System.Xml

Public Module KL_Declarer

#Region "Constant, variables etc..."

    Public Const KL_WIN_WIDTH As Integer = 929

    Public currentSB As KL_StartBlock

    Public klData As String = String.Empty, allSBs As New List(Of KL_StartBlock), xdKL As New XmlDocument

#End Region

End Module

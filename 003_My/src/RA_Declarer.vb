' Module-level shared state: an XML document and element, a string, list view items and flags.
Imports System.Xml

Module RA_Declarer

    Public xdRA As XmlDocument = New XmlDocument()
    Public xeRA As XmlElement
    Public raData As String = String.Empty
    ''' <summary>
    ''' Starts as an empty list, not Nothing, so items can be added without first creating it.
    ''' </summary>
    Public raAllItems As New List(Of ListViewItem)
    Public raCheckAll As Boolean = False
    Public raShown As Boolean
    Public raCurrAction As String = String.Empty

End Module

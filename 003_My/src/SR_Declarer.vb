' Shared state: the settings file path and its loaded XML document.
Imports System.Xml
Public Module SR_Declarer
	Public srData As String = String.Empty
	Public xdSR As New XmlDocument
End Module

Module SR_Declarer
    ''' <summary>
    ''' The sync settings the app saves (dataPath\sr.xml), reloaded into xdSR by SyncData.
    ''' </summary>
    Public srConfigFile As String = ""
    Public xdSR As New Xml.XmlDocument
End Module

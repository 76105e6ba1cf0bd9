Module P_Declarer
    ''' <summary>
    ''' The service's folder, ending in a separator; it holds path.ini and langs\.
    ''' </summary>
    Public startPath As String = ""

    ''' <summary>
    ''' The app's data folder (path.ini [Path] data), holding sr.xml, am\ and service.log.
    ''' </summary>
    Public dataPath As String = ""

    ''' <summary>
    ''' First the folder of the app's settings (path.ini [Path] settings), then the full path of
    ''' the app's user.config found under it.
    ''' </summary>
    Public cfgPath As String = ""

    ''' <summary>
    ''' The LANG_TEXT element of the language file, read by Nosa.
    ''' </summary>
    Public xeL As Xml.XmlElement
End Module

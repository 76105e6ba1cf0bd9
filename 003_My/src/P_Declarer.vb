Imports System.Xml

Public Module P_Declarer

    ''' <summary>
    ''' The folder of WinExt.exe, without a trailing "\".
    ''' </summary>
    Public startPath As String = Application.StartupPath

    ''' <summary>
    ''' The colours of the current theme under the keys banner, main and title; filled by SetThemes.
    ''' </summary>
    Public theme As New Dictionary(Of String, Color)

    ''' <summary>
    ''' The licence read by VerifyLicense or OfflineVerify; empty in the Free edition.
    ''' </summary>
    Public licenseType As String = String.Empty, licUser As String = String.Empty, licCompany As String = String.Empty
    Public licensedPCs As String = String.Empty, licExpire As String = String.Empty

    ''' <summary>
    ''' Set when the licence check at start has finished, whatever its result.
    ''' </summary>
    Public verifiedKey As Boolean

    ''' <summary>
    ''' The top-left corner of the area where the module pages are shown.
    ''' </summary>
    Public workAreaLoc As Point

    ''' <summary>
    ''' The language file and its LANG_TEXT element, read by Nosa.
    ''' </summary>
    Public xdL As New XmlDocument, xeL As XmlElement

    Public Const copyright As String = "2008-2024"

End Module

Imports BRIROVO.Db

''' <summary>
''' Holds two SQLite services, one for application settings and one for translated text, plus a
''' default language ID for calls that pass none.
''' </summary>
Public Class OV
    Private _ssApp As SQLiteService
    Private _ssLang As SQLiteService
    Private _langID As String

    Public Sub New(ByRef ssApp As SQLiteService, Optional ByRef ssLang As SQLiteService = Nothing, Optional langID As String = "")
        _ssApp = ssApp
        _ssLang = ssLang
        _langID = langID
    End Sub

    ''' <summary>
    ''' Looks up code in the given language, or in the default one when none is passed. It returns
    ''' "" for a Nothing or empty code and falls back to the code itself when no text is found.
    ''' Single quotes are doubled to keep the SQL literals intact. This reads through _ssLang, which
    ''' is Nothing unless it was passed to the constructor.
    ''' </summary>
    Public Function GetLangText(code As String, Optional langID As String = "") As String
        If code Is Nothing Then Return ""
        If code = "" Then Return ""
        Dim tmpText = _ssLang.Retrieve1V("SELECT text FROM langtext WHERE '" & IIf(langID.Length < 1, _langID, langID).ToString.Replace("'", "''") & "' = langid AND '" & code.Replace("'", "''") & "' = code")
        If tmpText = "" Then Return code
        Return tmpText
    End Function

    Public Function GetAppSetting(propertyName As String) As String
        Return _ssApp.Retrieve1V("SELECT value FROM appsettings WHERE '" & Replace(propertyName, "'", "''") & "' = property")
    End Function

    ''' <summary>
    ''' Counts rows for the property and updates the value if any exist; otherwise it inserts a new
    ''' row.
    ''' </summary>
    Public Sub SetAppSetting(propertyName As String, propertyValue As String)
        If _ssApp.Count("appsettings", "property = '" & Replace(propertyName, "'", "''") & "'") > 0 Then
            _ssApp.Modify("UPDATE appsettings SET value = '" & propertyValue.Replace("'", "''") & "' WHERE '" & Replace(propertyName, "'", "''") & "' = property")
        Else
            _ssApp.Modify("INSERT INTO appsettings(property, value) SELECT '" & Replace(propertyName, "'", "''") & "', '" & propertyValue.Replace("'", "''") & "'")
        End If
    End Sub
End Class

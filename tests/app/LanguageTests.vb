Imports System.Xml
Imports Xunit

Public Class LanguageTests
    <Fact>
    Public Sub EveryLanguageOfTheMenuHoldsEveryEnglishKey()
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c) & "\langs\"
        Dim en As New XmlDocument
        en.Load(dir & "en.xml")
        ' The tests after this one keep the language that was loaded.
        Dim loadedDocument As XmlDocument = P_Declarer.xdL, loadedText As XmlElement = P_Declarer.xeL
        P_Declarer.xdL = New XmlDocument
        Try
            For Each code As String In {"fr", "pl", "ru", "tr", "it", "fi", "de", "sl", "ar", "pt_br", "sc", "ko", "tc"}
                ' Loaded as the language menu loads it; Nosa reads xeL.
                P_Declarer.xdL.Load(dir & code & ".xml")
                P_Declarer.xeL = P_Declarer.xdL.Item("LANG_TEXT")
                Dim missing = en.DocumentElement.ChildNodes.OfType(Of XmlElement)().Where(Function(k) P_Declarer.xeL(k.Name) Is Nothing).Select(Function(k) k.Name).ToList()
                Assert.True(missing.Count = 0, code & ": " & String.Join(", ", missing))
            Next
        Finally
            P_Declarer.xdL = loadedDocument
            P_Declarer.xeL = loadedText
        End Try
    End Sub
End Class

' Stand-in for the Windows Registry Editor (regedit), which is not on this machine. It does what
' the app asks of it, on the registry that Microsoft.Win32.Registry gives: "/s file.reg" imports a
' .reg file and "/e file.reg key" exports a key with its subkeys, both in the editor's version 5
' format. Started with no arguments, in the place of the editor's window it prints the key that
' the editor's LastKey setting names.
Imports System.IO
Imports System.Text
Imports Microsoft.Win32

Module Regedit
    Const Header As String = "Windows Registry Editor Version 5.00"

    Function Main(args As String()) As Integer
        If args.Length = 2 AndAlso args(0).ToLower = "/s" Then
            Import(args(1))
            Return 0
        End If
        Dim keyPath As String
        If args.Length = 3 AndAlso args(0).ToLower = "/e" Then
            keyPath = args(2)
        ElseIf args.Length = 0 Then
            keyPath = CStr(Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Applets\Regedit", "LastKey", ""))
        Else
            Console.Error.WriteLine("usage: regedit /s file.reg | regedit /e file.reg key")
            Return 2
        End If
        Dim key As RegistryKey = OpenKey(keyPath, False)
        If key Is Nothing Then
            Console.Error.WriteLine("regedit: the key " & keyPath & " does not exist")
            Return 1
        End If
        Dim text As New StringBuilder(Header & vbCrLf)
        Export(key, text)
        If args.Length = 0 Then
            Console.Write(text.ToString)
        Else
            File.WriteAllText(args(1), text.ToString, Encoding.Unicode)
        End If
        Return 0
    End Function

    ''' <summary>The key at "HKEY_CURRENT_USER\..." or "HKCU\..."; Nothing when it is missing.</summary>
    Function OpenKey(keyPath As String, create As Boolean) As RegistryKey
        Dim i As Integer = keyPath.IndexOf("\"c)
        Dim root As RegistryKey
        Select Case If(i < 0, keyPath, keyPath.Substring(0, i)).ToUpper
            Case "HKEY_CURRENT_USER", "HKCU" : root = Registry.CurrentUser
            Case "HKEY_LOCAL_MACHINE", "HKLM" : root = Registry.LocalMachine
            Case "HKEY_CLASSES_ROOT", "HKCR" : root = Registry.ClassesRoot
            Case Else : Return Nothing
        End Select
        If i < 0 Then Return root
        If create Then Return root.CreateSubKey(keyPath.Substring(i + 1))
        Return root.OpenSubKey(keyPath.Substring(i + 1))
    End Function

    Sub Export(key As RegistryKey, text As StringBuilder)
        text.Append(vbCrLf & "[" & key.Name & "]" & vbCrLf)
        For Each name As String In key.GetValueNames
            text.Append(If(name = "", "@", Quote(name)) & "=" & Data(key, name) & vbCrLf)
        Next
        For Each subName As String In key.GetSubKeyNames
            Export(key.OpenSubKey(subName), text)
        Next
    End Sub

    ''' <summary>A value as the editor writes it: "text", dword:0000002a or hex(kind):2a,00,...</summary>
    Function Data(key As RegistryKey, name As String) As String
        Dim value As Object = key.GetValue(name, Nothing, RegistryValueOptions.DoNotExpandEnvironmentNames)
        Select Case key.GetValueKind(name)
            Case RegistryValueKind.String : Return Quote(CStr(value))
            Case RegistryValueKind.DWord : Return "dword:" & CInt(value).ToString("x8")
            Case RegistryValueKind.QWord : Return "hex(b):" & HexList(BitConverter.GetBytes(CLng(value)))
            Case RegistryValueKind.ExpandString : Return "hex(2):" & HexList(Encoding.Unicode.GetBytes(CStr(value) & vbNullChar))
            Case RegistryValueKind.MultiString
                Return "hex(7):" & HexList(Encoding.Unicode.GetBytes(String.Join(vbNullChar, CType(value, String())) & vbNullChar & vbNullChar))
            Case Else : Return "hex:" & HexList(CType(value, Byte()))
        End Select
    End Function

    Function HexList(bytes As Byte()) As String
        Return String.Join(",", Array.ConvertAll(bytes, Function(b) b.ToString("x2")))
    End Function

    Function Quote(s As String) As String
        Return """" & s.Replace("\", "\\").Replace("""", "\""") & """"
    End Function

    ''' <summary>Reads a quoted string that starts at s(start); start ends after its closing quote.</summary>
    Function Unquote(s As String, ByRef start As Integer) As String
        Dim text As New StringBuilder
        start += 1
        Do While s(start) <> """"c
            If s(start) = "\"c Then start += 1
            text.Append(s(start))
            start += 1
        Loop
        start += 1
        Return text.ToString
    End Function

    Sub Import(fileName As String)
        Dim lines As New List(Of String), key As RegistryKey = Nothing
        ' A line that ends in "\" goes on in the next one.
        For Each line As String In File.ReadAllLines(fileName)
            If lines.Count > 0 AndAlso lines(lines.Count - 1).EndsWith("\") Then
                lines(lines.Count - 1) = lines(lines.Count - 1).TrimEnd("\"c) & line.Trim
            Else
                lines.Add(line.Trim)
            End If
        Next
        For Each line As String In lines
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                key = OpenKey(line.Substring(1, line.Length - 2), True)
            ElseIf key IsNot Nothing AndAlso (line.StartsWith("""") OrElse line.StartsWith("@=")) Then
                Dim i As Integer = 0, name As String = ""
                If line.StartsWith("@") Then i = 1 Else name = Unquote(line, i)
                SetData(key, name, line.Substring(i + 1))
            End If
        Next
    End Sub

    Sub SetData(key As RegistryKey, name As String, data As String)
        Dim colon As Integer = data.IndexOf(":"c)
        If data.StartsWith("""") Then
            key.SetValue(name, Unquote(data, 0), RegistryValueKind.String)
        ElseIf data.StartsWith("dword:") Then
            key.SetValue(name, BitConverter.ToInt32(BitConverter.GetBytes(Convert.ToUInt32(data.Substring(6), 16)), 0), RegistryValueKind.DWord)
        ElseIf data.StartsWith("hex") Then
            Dim bytes As Byte() = Array.ConvertAll(data.Substring(colon + 1).Split(New Char() {","c}, StringSplitOptions.RemoveEmptyEntries), Function(h) Convert.ToByte(h.Trim, 16))
            Select Case data.Substring(0, colon)
                Case "hex(b)" : key.SetValue(name, BitConverter.ToInt64(bytes, 0), RegistryValueKind.QWord)
                Case "hex(2)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)), RegistryValueKind.ExpandString)
                Case "hex(7)" : key.SetValue(name, Encoding.Unicode.GetString(bytes).TrimEnd(ChrW(0)).Split(ChrW(0)), RegistryValueKind.MultiString)
                Case Else : key.SetValue(name, bytes, RegistryValueKind.Binary)
            End Select
        End If
    End Sub
End Module

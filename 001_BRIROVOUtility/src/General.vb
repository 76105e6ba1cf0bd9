Imports System
Imports System.Management
Imports System.Management.ManagementClass
Imports System.Management.ManagementObject
Imports System.Security.Cryptography
Imports System.Text
Imports System.Net
Imports System.Text.Encoding
Imports System.Windows.Forms

''' <summary>
''' Shared helpers with no state kept between calls: hardware fingerprinting, online and offline
''' license checks, and small string and key-name conversions.
''' </summary>
Public Class General
    ''' <summary>
    ''' Builds a pipe-delimited list of every non-blank MAC address that WMI reports for network
    ''' adapters. The result starts and ends with "|", so two adapters give "|AA-..|BB-..|". If none
    ''' are found or the query throws, it returns just "|".
    ''' </summary>
    Public Shared Function GetMACs() As String
        Dim ret As String = String.Empty
        Try
            Dim moSearcher As ManagementObjectSearcher = New ManagementObjectSearcher("root\CIMV2", "SELECT * FROM Win32_NetworkAdapter")
            For Each moObj_Loopvariable As ManagementObject In moSearcher.Get
                ' Adapters without a MAC report Nothing here, so this check must come before
                ' ToString.
                If Not moObj_Loopvariable("MACAddress") Is Nothing Then
                    If moObj_Loopvariable("MACAddress").ToString().Trim().Length > 0 Then
                        ret &= "|" & moObj_Loopvariable("MACAddress").ToString().Trim()
                    End If
                End If
            Next moObj_Loopvariable
        Catch ex As System.Exception

        End Try
        Return ret & "|"
    End Function

    ''' <summary>
    ''' Returns True as soon as target equals one of the supplied strings, and False when none match
    ''' or none are passed. For example, InStrings("b", "a", "b") is True.
    ''' </summary>
    Public Shared Function InStrings(ByVal target As String, ByVal ParamArray strings() As String) As Boolean
        For Each s As String In strings
            If target = s Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Sends key and product to the verification service and splits the reply on the two-character
    ''' separator "|!". The reply needs at least five fields: company, user, license type, upgrade
    ''' flag and max version. A blank key, a download error or a short reply returns False and
    ''' leaves every ByRef output untouched.
    ''' </summary>
    Public Shared Function VerifyKey(key As String, prod As String, ByRef compName As String, ByRef userName As String, _
                                     ByRef licenseType As String, ByRef canUpgrade As Boolean, ByRef maxVer As String) As Boolean
        Dim response() As String = Nothing
        Dim wc As New WebClient()
        wc.Encoding = Text.Encoding.UTF8
        If (key.Trim.Length >= 1) Then
            Try
                response = Split(wc.DownloadString("http://keys.example/verifykey.php?key=" & key & "&prod=" & prod), "|!")
                ' A short reply jumps out of the Try to the shared failure label, so the
                ' assignments below never index past the end of the array.
                If response.Length < 5 Then GoTo Flag_Fail
            Catch ex As System.Exception
                GoTo Flag_Fail
            End Try
            userName = response(1)
            compName = response(0)
            licenseType = response(2)
            ' The upgrade field is an integer, and any value from zero up allows upgrades: "0"
            ' gives True and "-1" gives False. A non-numeric field throws here, outside the Try,
            ' to the caller.
            canUpgrade = CInt(response(3)) > -1
            maxVer = response(4)
            Return True
        End If
Flag_Fail:
        Return False
    End Function

    ''' <summary>
    ''' This overload calls a second endpoint whose reply must carry six "|!"-separated fields:
    ''' company, user, license type, expiry, amount spent and email. It differs from the first only
    ''' in its parameter list, and like the first it leaves the outputs unchanged when it returns
    ''' False.
    ''' </summary>
    Public Shared Function VerifyKey(key As String, prod As String, ByRef compName As String, ByRef userName As String, ByRef email As String, ByRef licenseType As String, ByRef expireDate As String, ByRef spent As String) As Boolean
        Dim response() As String = Nothing
        Dim wc As New WebClient()
        wc.Encoding = Text.Encoding.UTF8
        If (key.Trim.Length >= 1) Then
            Try
                response = Split(wc.DownloadString("http://keys.example/verifykey2.php?key=" & key & "&prod=" & prod), "|!")
                If response.Length < 6 Then GoTo Flag_Fail
            Catch ex As System.Exception
                GoTo Flag_Fail
            End Try
            userName = response(1)
            compName = response(0)
            licenseType = response(2)
            expireDate = response(3)
            spent = response(4)
            email = response(5)
            Return True
        End If
Flag_Fail:
        Return False
    End Function

#Region "Verify Key 3 (Key valid for so many PC)"
    'Return "" if OK. Return Error Code if fail. 
    Public Shared Function VerifyLicense(key As String, prod As String, ByRef compName As String, ByRef userName As String, ByRef licType As String, ByRef pcNum As String, ByRef exDate As String) As String
        ' Returns "" on success, or one of four codes: ERR_KEY for fewer than seven reply fields,
        ' ERR_CONN if either download throws, ERR_TIME when expired, and ERR_PCS when the machine
        ' limit is reached. The reply fields are company, user, license type, PC count, expiry,
        ' email and a "|"-terminated list of registered PC IDs.
        Dim response() As String = Nothing
        Dim webTime As String = String.Empty
        Dim ret As String = String.Empty

        Dim wc As New WebClient()
        wc.Encoding = Text.Encoding.UTF8
        Dim emailAddr As String
        Dim pcids As String
        Try
            response = Split(wc.DownloadString("https://www.vendor.example/wdnverkey.php?key=" & key & "&prod=" & prod), "|!")
            If response.Length < 7 Then
                ret = "ERR_KEY"
                GoTo Flag_Fail
            End If
            ' The current date comes from the server, so the expiry test compares against the
            ' server's date, not the local clock.
            webTime = wc.DownloadString("https://www.vendor.example/getdate.php")

        Catch ex As System.Exception
            ret = "ERR_CONN"
            GoTo Flag_Fail
        End Try

        compName = response(0)
        userName = response(1)
        licType = response(2)
        pcNum = response(3)
        exDate = response(4)
        emailAddr = response(5)
        pcids = response(6).Trim
        ' Both dates are read as year, month and day from fixed offsets 0, 5 and 8, which fits
        ' 10-character yyyy-MM-dd style strings whose lengths sum to 20. With any other lengths
        ' the expiry check is skipped and the key is not rejected on time.
        If exDate.Length + webTime.Length = 20 Then
            Dim exPoint As New DateTime(exDate.Substring(0, 4), exDate.Substring(5, 2), exDate.Substring(8, 2))
            Dim TimePoint As New DateTime(webTime.Substring(0, 4), webTime.Substring(5, 2), webTime.Substring(8, 2))
            ' Only a negative day difference fails, so a key whose expiry equals the server date
            ' still passes, since the difference is 0.
            If DateDiff(DateInterval.Day, TimePoint, exPoint) < 0 Then
                ret = "ERR_TIME"
                GoTo Flag_Fail
            End If
        End If

        ' Machine binding applies only when the email field contains "@"; otherwise the PC list is
        ' ignored entirely.
        If emailAddr.Contains("@") Then        'Verify PC 
            Dim pcid As String = GetPCID()
            ' Each registered ID is stored followed by "|", so this substring test finds the
            ' current hash. A machine already in the list skips the limit check.
            If Not pcids.Contains(pcid & "|") Then
                Dim pcids1 As New List(Of String)
                ' Splitting on "|" leaves an empty element after the final separator. Blanks are
                ' dropped so the count equals the number of registered machines, e.g. "A|B|" gives
                ' 2.
                Dim pcids2 As String() = pcids.Split("|")
                For Each p As String In pcids2
                    If p.Trim.Length > 0 Then pcids1.Add(p)
                Next

                Dim HasMax As Integer
                ' Types SG, PS and HM have fixed caps of 1, 3 and 10. Any other type uses the PC
                ' count from the reply, converted implicitly from text, and a non-numeric value
                ' raises an exception to the caller.
                Select Case licType
                    Case "SG"
                        HasMax = 1
                    Case "PS"
                        HasMax = 3
                    Case "HM"
                        HasMax = 10
                    Case Else
                        HasMax = pcNum
                End Select

                ' With a cap of 3 and two registered IDs, this machine is added; with three
                ' already registered, the call fails with ERR_PCS.
                If pcids1.Count >= HasMax Then
                    ret = "ERR_PCS"
                    GoTo Flag_Fail
                Else
                    ' Registers this machine by sending the existing list with the new ID and "|"
                    ' appended. The reply is not inspected, and this download sits outside the
                    ' Try, so its exceptions reach the caller.
                    Dim txt As String = wc.DownloadString("https://www.vendor.example/wdnupdatepcids.php?key=" & key & "&prod=" & prod & "&pcs=" & pcids & pcid & "|")
                End If
            End If
        End If

Flag_Fail:
        ' On any failure the identity outputs are cleared, so callers never see partial data; on
        ' success they keep the reply values.
        If (ret.Length > 0) Then
            compName = ""
            licType = ""
            userName = ""
            pcNum = ""
            exDate = ""
        End If
        Return ret

    End Function


#End Region
#Region "Verify Key 2 (Key Valid forever)"
    ''' <summary>
    ''' Picks length characters from source using VB's Rnd, which Randomize reseeds from the timer.
    ''' The 1-based index CInt(Rnd * (n - 1) + 1) falls from 1 to n. Because CInt rounds, the first
    ''' and last characters are about half as likely as the others: for "ABC", values in [1, 1.5)
    ''' pick "A" and values in [1.5, 2.5] pick "B".
    ''' </summary>
    Public Shared Function GetRndString(ByVal source As String, ByVal length As Integer) As String
        If length <= 0 Then Return ""

        Dim tmp As String = String.Empty
        Dim i1 As Integer
        Dim i As Integer = 1
        i1 = source.Length - 1
        Randomize()
        Dim i2 As Integer = length
        While i <= i2
            tmp &= Mid(source, CInt(Rnd() * i1 + 1), 1)
            i += 1
        End While
        Return tmp


    End Function

    ''' <summary>
    ''' Offline counterpart in which the key itself is Base64 of UTF-8 text with "|!"-separated
    ''' fields: company, user, type, PC count and expiry. It returns "" or ERR_KEY/ERR_TIME and
    ''' clears the outputs on failure. Input that is not valid Base64 throws to the caller, since
    ''' there is no Try here.
    ''' </summary>
    Public Shared Function OfflineVerify(key As String, ByRef compName As String, ByRef userName As String, ByRef licenseType As String, ByRef pcNumber As String, ByRef expireDate As String) As String
        Dim ret As String = String.Empty
        If (key.Trim.Length < 1) Then
            ret = "ERR_KEY"
            GoTo Flag_Fail
        Else
            Dim response() As String
            response = Split(UTF8.GetString(System.Convert.FromBase64String(key)), "|!")
            If response.Length < 5 Then
                ret = "ERR_KEY"
                GoTo Flag_Fail
            End If
            compName = response(0)
            userName = response(1)
            licenseType = response(2)
            pcNumber = response(3)
            expireDate = response(4)
            If expireDate.Length = 10 Then
                Dim exPoint As New DateTime(expireDate.Substring(0, 4), expireDate.Substring(5, 2), expireDate.Substring(8, 2))
                ' Expiry is enforced only when it lies fewer than 10 calendar years from now, so
                ' dates further out act as non-expiring. The comparison uses the local clock.
                If Math.Abs(DateDiff(DateInterval.Year, Now(), exPoint)) < 10 Then
                    If DateDiff(DateInterval.Day, Now(), exPoint) < 0 Then
                        ret = "ERR_TIME"
                        GoTo Flag_Fail
                    End If
                End If
            End If
        End If
Flag_Fail:
        If (ret.Length > 0) Then
            compName = ""
            licenseType = ""
            userName = ""
            pcNumber = ""
            expireDate = ""
        End If
        Return ret
    End Function
#End Region
#Region "Get PC Identification"
    ''' <summary>
    ''' Returns the named property of the first instance of the WMI class whose value converts to
    ''' text. Instances where the property is Nothing throw in ToString and are skipped. If no
    ''' instance qualifies, the result is "".
    ''' </summary>
    Private Shared Function GetProperty(wmiClass As String, wmiProperty As String) As String
        Dim m_wmiClass As String = wmiClass
        Dim m_wmiProperty As String = wmiProperty
        Dim retVal As String = String.Empty
        Dim moc As ManagementObjectCollection = New ManagementClass(m_wmiClass).GetInstances
        For Each mo As ManagementObject In moc
            Try
                retVal = mo(m_wmiProperty).ToString()
                Exit For
            Catch ex As System.Exception

            End Try
        Next
        Return retVal
    End Function

    ''' <summary>
    ''' Uses the first non-empty value among UniqueId, ProcessorId, Name and Manufacturer, then
    ''' appends MaxClockSpeed. On Error Resume Next lets a WMI failure fall through to the next
    ''' statement.
    ''' </summary>
    Private Shared Function GetCPUID() As String
        On Error Resume Next
        Dim strRet As String

        strRet = GetProperty("Win32_Processor", "UniqueId")
        If strRet.Length < 1 Then
            strRet = GetProperty("Win32_Processor", "ProcessorId")
            If strRet.Length < 1 Then
                strRet = GetProperty("Win32_Processor", "Name")
                If strRet.Length < 1 Then strRet = GetProperty("Win32_Processor", "Manufacturer")
            End If
        End If
        strRet &= GetProperty("Win32_Processor", "MaxClockSpeed")

        Return strRet
    End Function

    ''' <summary>
    ''' Concatenates the BIOS identity properties; any property that is unavailable contributes "".
    ''' </summary>
    Private Shared Function GetBIOSID() As String

        On Error Resume Next
        Return GetProperty("Win32_BIOS", "Manufacturer") & _
            GetProperty("Win32_BIOS", "SMBIOSBIOSVersion") & _
            GetProperty("Win32_BIOS", "IdentificationCode") & _
            GetProperty("Win32_BIOS", "SerialNumber") & _
            GetProperty("Win32_BIOS", "ReleaseDate") & _
            GetProperty("Win32_BIOS", "Version")
    End Function

    Private Shared Function GetBaseBoardID() As String
        On Error Resume Next
        Return GetProperty("Win32_BaseBoard", "Model") & _
            GetProperty("Win32_BaseBoard", "Manufacturer") & _
            GetProperty("Win32_BaseBoard", "Name") & _
            GetProperty("Win32_BaseBoard", "SerialNumber")
    End Function

    ''' <summary>
    ''' Hashes the CPU, BIOS and baseboard strings as UTF-8 with MD5 and renders the hash as 32
    ''' uppercase hex characters, two per byte via X2. The same hardware yields the same ID, which
    ''' is the value VerifyLicense looks for in the server's list.
    ''' </summary>
    Public Shared Function GetPCID() As String

        Dim strPC As String = GetCPUID() & GetBIOSID() & GetBaseBoardID()
        Dim md5 As MD5CryptoServiceProvider = New MD5CryptoServiceProvider
        Dim sb As StringBuilder = New StringBuilder

        For Each bt As Byte In md5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(strPC))
            sb.Append(String.Format("{0:X2}", bt))
        Next
        strPC = sb.ToString
        ' Clear releases the hash provider's resources once the hex string is built.
        md5.Clear()
        Return strPC

    End Function

#End Region
    ''' <summary>
    ''' True when every character takes one UTF-8 byte, i.e. all are below U+0080. "abc" gives 3
    ''' bytes for 3 chars, so True; "é" gives 2 bytes for 1 char, so False.
    ''' </summary>
    Public Shared Function PureAscii(str As String) As Boolean
        On Error Resume Next
        Return System.Text.Encoding.UTF8.GetByteCount(str) = str.Length
    End Function

    ''' <summary>
    ''' Digit-row keys get an "L" prefix and numeric-keypad keys an "R" prefix, so D5 gives "L5" and
    ''' NumPad5 gives "R5"; minus and slash are split the same way. Other punctuation maps to its
    ''' unshifted character, and every other key falls back to its enum name, e.g. Keys.F1 gives
    ''' "F1".
    ''' </summary>
    Public Shared Function ConvertKeyCodeToString(k As System.Windows.Forms.Keys) As String
        On Error Resume Next
        Dim retStr As String = String.Empty
        Select Case k
            Case Keys.Oemtilde
                retStr = "~"
            Case Keys.D0
                retStr = "L0"
            Case Keys.D1
                retStr = "L1"
            Case Keys.D2
                retStr = "L2"
            Case Keys.D3
                retStr = "L3"
            Case Keys.D4
                retStr = "L4"
            Case Keys.D5
                retStr = "L5"
            Case Keys.D6
                retStr = "L6"
            Case Keys.D7
                retStr = "L7"
            Case Keys.D8
                retStr = "L8"
            Case Keys.D9
                retStr = "L9"
            Case Keys.OemMinus
                retStr = "L-"
            Case Keys.Oemplus
                retStr = "="
            Case Keys.OemOpenBrackets
                retStr = "["
            Case Keys.OemCloseBrackets
                retStr = "]"
            Case Keys.OemSemicolon
                retStr = ";"
            Case Keys.OemQuotes
                retStr = "'"
            Case Keys.OemPipe
                retStr = "\"
            Case Keys.Oemcomma
                retStr = ","
            Case Keys.OemPeriod
                retStr = "."
            Case Keys.OemQuestion
                retStr = "L/"
            Case Keys.Divide
                retStr = "R/"
            Case Keys.Multiply
                retStr = "*"
            Case Keys.Subtract
                retStr = "R-"
            Case Keys.Add
                retStr = "+"
            Case Keys.NumPad0
                retStr = "R0"
            Case Keys.NumPad1
                retStr = "R1"
            Case Keys.NumPad2
                retStr = "R2"
            Case Keys.NumPad3
                retStr = "R3"
            Case Keys.NumPad4
                retStr = "R4"
            Case Keys.NumPad5
                retStr = "R5"
            Case Keys.NumPad6
                retStr = "R6"
            Case Keys.NumPad7
                retStr = "R7"
            Case Keys.NumPad8
                retStr = "R8"
            Case Keys.NumPad9
                retStr = "R9"
            Case Else
                retStr = k.ToString
        End Select
        Return retStr
    End Function
End Class

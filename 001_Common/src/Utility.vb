Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Public Class Utility


    ' Constants specifying the type of information to return.
    Public Const LOCALE_IDEFAULTANSICODEPAGE As Integer = &H1004

    ''' <summary>
    ''' With this flag GetLocaleInfo writes a number instead of text, which is why lpLCData is
    ''' declared as a UInteger.
    ''' </summary>
    Public Const LOCALE_RETURN_NUMBER As Integer = &H20000000
    Public Const SORT_DEFAULT As Integer = &H0

    Public Declare Function GetLocaleInfo Lib "kernel32.dll" (ByVal locale As Integer, ByVal lcType As Integer, <Out()> ByRef lpLCData As UInteger, ByVal cchData As Integer) As Integer

    <DllImport("user32.dll", EntryPoint:="GetKeyboardLayout")>
    Public Shared Function GetKeyboardLayout(ByVal idThread As UInt32) As IntPtr
    End Function

    Public Shared Function whoIAm(mb As MethodBase) As String
        Return mb.DeclaringType.FullName + "." + mb.Name + " -"
    End Function

    ''' <summary>
    ''' The first character is always skipped. A code of any length other than 6 must have at least
    ''' 6 characters, or Substring throws.
    ''' </summary>
    Public Shared Function getCurrentMenu(ByVal codiceParametro As String) As String
        Dim currentMenu As String
        If (codiceParametro.Length = 6) Then
            currentMenu = codiceParametro.Substring(1, 2)
        Else
            currentMenu = codiceParametro.Substring(1, 5)
        End If
        Return currentMenu
    End Function

    ''' <summary>
    ''' Has no catch, so a malformed address throws to the caller.
    ''' </summary>
    Public Shared Function fromIpAddressToBytes(ipAddress As String) As Byte()
        Dim lista() As String = ipAddress.Split("."c)
        Return New Byte() {Byte.Parse(lista(0)), Byte.Parse(lista(1)), Byte.Parse(lista(2)), Byte.Parse(lista(3))}
    End Function


    Public Shared Function fromLongToIp(value As Long) As String
        Dim retIP As String = String.Empty
        Try
            retIP = Convert.ToString(value, 2).PadLeft(32, "0"c)

            retIP = Convert.ToByte(retIP.Substring(0, 8), 2).ToString + "." + Convert.ToByte(retIP.Substring(8, 8), 2).ToString + "." + Convert.ToByte(retIP.Substring(16, 8), 2).ToString + "." + Convert.ToByte(retIP.Substring(24, 8), 2).ToString
        Catch ex As Exception
            retIP = String.Empty
        End Try
        Return retIP
    End Function

    Public Shared Function fromIpToLong(value As String) As Long
        Dim retValue As String = String.Empty
        Dim val As Long = 0
        Try
            Dim ips() As String = value.Split("."c)
            For i = 0 To 3
                retValue += Convert.ToString(Byte.Parse(ips(i)), 2).PadLeft(8, "0"c)
            Next
            val = Convert.ToInt64(retValue, 2)
        Catch ex As Exception
            val = 0
        End Try
        Return val
    End Function

    ''' <summary>
    ''' Compares the last two characters as numbers, so "P0107" then "P0108" gives 7 + 1 = 8 and
    ''' True. A code shorter than two characters throws and returns False.
    ''' </summary>
    Public Shared Function compareFollowingParameters(ByVal firstCodiceParametro As String, ByVal secondCodiceParametro As String) As Boolean
        Dim ret As Boolean = False
        Dim codice1 As Integer = 0
        Dim codice2 As Integer = 0

        Try
            If (Not Integer.TryParse(firstCodiceParametro.Substring(firstCodiceParametro.Length - 2), codice1)) Then
                codice1 = -1
            End If
            If (Not Integer.TryParse(secondCodiceParametro.Substring(secondCodiceParametro.Length - 2), codice2)) Then
                codice2 = -1
            End If

            If ((codice1 + 1) = codice2) Then
                ret = True
            End If
        Catch ex As Exception
            ret = False
        End Try

        Return ret
    End Function
    Public Shared Function readTxtFile(ByVal fileName As String) As String
        Dim ret As String = String.Empty
        Try
            If (File.Exists(fileName)) Then
                ret = File.ReadAllText(fileName)
            End If
        Catch ex As Exception
            ret = String.Empty
        End Try

        Return ret
    End Function

    Public Shared Sub saveTxtFile(ByVal fileName As String, ByVal text As String)
        Try
            File.WriteAllText(fileName, text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Matches when fileName ends with a file's name, and the first match in GetFiles order wins. A
    ''' missing directory throws.
    ''' </summary>
    Public Shared Function GetFileByEndOfName(ByVal fileName As String, ByVal pathSearch As String) As String
        Dim di As New IO.DirectoryInfo(pathSearch)
        Dim fi1() As IO.FileInfo = di.GetFiles
        Dim ret As String = String.Empty

        If Not String.IsNullOrEmpty(fileName) Then
            For Each fileInfo As System.IO.FileInfo In fi1
                If (fileName.EndsWith(fileInfo.Name)) Then
                    ret = fileInfo.FullName
                    Exit For
                End If
            Next
        End If

        Return ret
    End Function

    Public Shared Function replaceDoubleSpaces(text As String) As String
        Dim retText As String = text
        Try
            ' Loops until nothing changes, so four spaces become two and then one.
            While retText.Replace(Space(2), Space(1)) <> retText
                retText = retText.Replace(Space(2), Space(1))
            End While
        Catch ex As Exception
            retText = text
        End Try
        Return retText
    End Function

    Public Shared Function getString(buffer As Byte()) As String
        Dim retText As String = ""
        For Each itm As Byte In buffer
            ' Chr maps bytes above 127 through the current ANSI code page.
            retText += Chr(itm)
        Next
        Return retText
    End Function

    ''' <summary>
    ''' Reads bits by position in a 16-character binary string: index 9 is bit 6 (&amp;H40, masked)
    ''' and index 13 is bit 2 (&amp;H4, read-only). Positions only hold for values 0 to &amp;HFFFF,
    ''' since longer or negative values give longer strings.
    ''' </summary>
    Public Shared Sub getParameterInfo(ByVal value As Int64, ByRef isParameterReadOnly As Boolean, ByRef isParameterMasked As Boolean)
        Dim binaryValue As Char() = Convert.ToString(value, 2).PadLeft(16, "0"c).ToCharArray
        Dim piMask As Char = binaryValue(9)
        Dim piReadonly As Char = binaryValue(13)
        isParameterMasked = piMask = "1"
        isParameterReadOnly = piReadonly = "1"
    End Sub


    ''' <summary>
    ''' Index 11 is bit 4 (&amp;H10) and index 12 is bit 3 (&amp;H8). For example &amp;H18 sets both
    ''' and gives DEVICE_USER_AND_ADVANCED, while neither bit keeps APPLICATION.
    ''' </summary>
    Public Shared Function getPasswordLevel(ByVal value As Int64) As Constants.PASSWORD_LEVEL
        Dim passwordLevel As Constants.PASSWORD_LEVEL = Constants.PASSWORD_LEVEL.APPLICATION
        Try
            Dim binaryValue As Char() = Convert.ToString(value, 2).PadLeft(16, "0"c).ToCharArray
            Dim piPassword1 As Char = binaryValue(11)
            Dim piPassword2 As Char = binaryValue(12)

            If (piPassword1 = "1" And piPassword2 = "1") Then
                passwordLevel = Constants.PASSWORD_LEVEL.DEVICE_USER_AND_ADVANCED
            ElseIf (piPassword1 = "1" And piPassword2 = "0") Then
                passwordLevel = Constants.PASSWORD_LEVEL.DEVICE_ADVANCED
            ElseIf (piPassword1 = "0" And piPassword2 = "1") Then
                passwordLevel = Constants.PASSWORD_LEVEL.DEVICE_USER
            End If
        Catch ex As Exception
            passwordLevel = Constants.PASSWORD_LEVEL.APPLICATION
        End Try

        Return passwordLevel
    End Function

    ''' <summary>
    ''' Bits 2, 1 and 0 are read as a one-hot code. No bit gives NO_PASSWORD, and two or more bits
    ''' fall through to APPLICATION.
    ''' </summary>
    Public Shared Function getMenuPasswordLevel(ByVal value As Int64) As Constants.PASSWORD_LEVEL
        Dim passwordLevel As Constants.PASSWORD_LEVEL = Constants.PASSWORD_LEVEL.APPLICATION
        Try
            Dim binaryValue As Char() = Convert.ToString(value, 2).PadLeft(16, "0"c).ToCharArray
            Dim piPassword1 As Char = binaryValue(13)
            Dim piPassword2 As Char = binaryValue(14)
            Dim piPassword3 As Char = binaryValue(15)

            If (piPassword1 = "1" And piPassword2 = "0" And piPassword3 = "0") Then
                passwordLevel = Constants.PASSWORD_LEVEL.DEVICE_ADVANCED
            ElseIf (piPassword1 = "0" And piPassword2 = "1" And piPassword3 = "0") Then
                passwordLevel = Constants.PASSWORD_LEVEL.DEVICE_USER
            ElseIf (piPassword1 = "0" And piPassword2 = "0" And piPassword3 = "1") Then
                passwordLevel = Constants.PASSWORD_LEVEL.APPLICATION
            ElseIf (piPassword1 = "0" And piPassword2 = "0" And piPassword3 = "0") Then
                passwordLevel = Constants.PASSWORD_LEVEL.NO_PASSWORD
            End If
        Catch ex As Exception
            passwordLevel = Constants.PASSWORD_LEVEL.APPLICATION
        End Try

        Return passwordLevel
    End Function

    ''' <summary>
    ''' Treats Nothing and an empty string as equal. Otherwise the comparison is case-sensitive and
    ''' ordinal.
    ''' </summary>
    Public Shared Function StringAreEqual(a As String, b As String) As Boolean
        If (String.IsNullOrEmpty(a) = True) Then
            Return String.IsNullOrEmpty(b)
        Else
            Return String.Equals(a, b)
        End If
    End Function

    Public Shared Function getMsFrom1970() As Double
        Return getMsFrom1970(DateTime.Now)
    End Function

    Public Shared Function getMsFrom1970(ByVal dt As DateTime) As Double
        ' Uses the local time as given, with no conversion to UTC.
        Dim ts As TimeSpan = dt - New DateTime(1970, 1, 1)
        Return ts.TotalMilliseconds
    End Function

    Public Shared Function LOWORD(ByVal val As IntPtr) As Integer
        Return CInt(CType(val, Long)) And &HFFFF
    End Function

    Public Shared Function MAKELCID(ByVal languageID As Integer, ByVal sortID As Integer) As Integer
        ' The sort id occupies bits 16 to 19 above the 16-bit language id.
        Return CInt((&HFFFF& And languageID) Or (&HF0000 And sortID << 16))
    End Function

    Public Shared Function MAKELANGID(ByVal primaryLang As Integer, ByVal subLang As Integer) As Int32
        ' The sub-language goes in the upper 6 bits, so MAKELANGID(&H9, &H1) gives &H409.
        Return CInt(CType(CType(subLang, UShort) << 10, UShort) Or CType(primaryLang, UShort))
    End Function

    ''' <summary>
    ''' Unknown ids fall back to 1252. The table must stay the inverse of GetLangIDFromCodePage.
    ''' </summary>
    Public Shared Function GetCodePageFromLangID(ByVal idLang As Byte) As UInteger
        Dim codePage As UInteger = 1252

        Select Case idLang
            Case 1
                codePage = 1252
            Case 2
                codePage = 1251
            Case 3
                codePage = 1250
            Case 4
                codePage = 1254
            Case 5
                codePage = 936
            Case 6
                codePage = 1253
            Case 7
                codePage = 874
            Case Else
                codePage = 1252
        End Select

        Return codePage
    End Function

    ''' <summary>
    ''' Unknown code pages return 0, which is not an id GetCodePageFromLangID maps.
    ''' </summary>
    Public Shared Function GetLangIDFromCodePage(ByVal codePage As UInteger) As Byte
        Dim idLang As Byte = 0

        Select Case codePage
            Case 1252
                idLang = 1
            Case 1251
                idLang = 2
            Case 1250
                idLang = 3
            Case 1254
                idLang = 4
            Case 936
                idLang = 5
            Case 1253
                idLang = 6
            Case 874
                idLang = 7
            Case Else
                idLang = 0
        End Select

        Return idLang
    End Function
End Class

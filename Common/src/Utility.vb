' Gathers Shared helpers used across the program: Win32 locale and keyboard calls with the bit
' packing their identifiers need, IPv4 text and number conversions, checks on parameter codes,
' small file and text routines, and decoding of flag bits packed into a parameter value. In the
' Modbus region, every numeric encoder ends in fromLongToBytes and every numeric decoder in
' convertToLong, while texts go through code page 1252. No state is kept and every member works
' only on its arguments, so calls can come in any order.
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Public Class Utility


    ' Constants specifying the type of information to return.
    Public Const LOCALE_IDEFAULTANSICODEPAGE As Integer = &H1004

    ''' <summary>
    ''' ORed into the lcType of GetLocaleInfo, this asks for the value as a number written to
    ''' lpLCData instead of a string, which is why lpLCData is a ByRef UInteger.
    ''' </summary>
    Public Const LOCALE_RETURN_NUMBER As Integer = &H20000000
    ''' <summary>
    ''' MAKELCID puts the sort id in bits 16 to 19, so 0 leaves the language id unchanged.
    ''' </summary>
    Public Const SORT_DEFAULT As Integer = &H0

    ''' <summary>
    ''' Because the buffer is a single ByRef UInteger, this declaration fits only numeric queries
    ''' made with LOCALE_RETURN_NUMBER; a return of 0 means the call failed.
    ''' </summary>
    Public Declare Function GetLocaleInfo Lib "kernel32.dll" (ByVal locale As Integer, ByVal lcType As Integer, <Out()> ByRef lpLCData As UInteger, ByVal cchData As Integer) As Integer

    ''' <summary>
    ''' For idThread 0 (the calling thread) this returns the input locale handle, whose low word
    ''' LOWORD extracts.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="GetKeyboardLayout")>
    Public Shared Function GetKeyboardLayout(ByVal idThread As UInt32) As IntPtr
    End Function

    ''' <summary>
    ''' Builds a log prefix of the form "&lt;declaring type full name&gt;.&lt;method name&gt; -"
    ''' from the MethodBase passed in.
    ''' </summary>
    Public Shared Function whoIAm(mb As MethodBase) As String
        Return mb.DeclaringType.FullName + "." + mb.Name + " -"
    End Function

    ''' <summary>
    ''' Skips the first character and takes 2 characters from a 6-character code, otherwise 5:
    ''' "A12345" gives "12" and "A1234567" gives "12345". A code shorter than 6 characters throws
    ''' ArgumentOutOfRangeException.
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
    ''' Each of the first four dot-separated parts must parse as 0 to 255 or Byte.Parse throws, with
    ''' no catch here. Parts after the fourth are ignored, and fewer than four parts throw
    ''' IndexOutOfRangeException.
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
    ''' Returns True when the last two characters of the second code, read as a number, are exactly
    ''' one more than those of the first: "P0109" then "P0110" gives 9 + 1 = 10, True. An unparsable
    ''' suffix counts as -1. Null or one-character codes throw inside the Try and give False.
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
    ''' <summary>
    ''' Returns the whole file text, or String.Empty when the file is missing or cannot be read, so
    ''' an empty file and a failure look the same to the caller.
    ''' </summary>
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

    ''' <summary>
    ''' Creates or overwrites the file. Errors reach the caller unchanged because the catch only
    ''' rethrows.
    ''' </summary>
    Public Shared Sub saveTxtFile(ByVal fileName As String, ByVal text As String)
        Try
            File.WriteAllText(fileName, text)
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Returns the full path of the first file GetFiles lists directly in pathSearch whose name is
    ''' a suffix of fileName, so a full path ending in "\log.txt" matches log.txt there. Subfolders
    ''' are not searched. GetFiles runs before the empty-name check, so a missing folder throws even
    ''' when fileName is empty.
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

    ''' <summary>
    ''' The replace repeats until nothing changes because one pass only halves runs of spaces: "a
    ''' b" becomes "a  b" and then "a b". A Nothing text throws inside the Try and is returned as
    ''' is.
    ''' </summary>
    Public Shared Function replaceDoubleSpaces(text As String) As String
        Dim retText As String = text
        Try
            While retText.Replace(Space(2), Space(1)) <> retText
                retText = retText.Replace(Space(2), Space(1))
            End While
        Catch ex As Exception
            retText = text
        End Try
        Return retText
    End Function

    ''' <summary>
    ''' Chr maps bytes 128 to 255 through the thread's ANSI code page, unlike the region below,
    ''' which always uses 1252.
    ''' </summary>
    Public Shared Function getString(buffer As Byte()) As String
        Dim retText As String = ""
        For Each itm As Byte In buffer
            retText += Chr(itm)
        Next
        Return retText
    End Function

    ''' <summary>
    ''' The binary text is padded to 16 digits, with index 0 the most significant, so index 9 is bit
    ''' 6 (&amp;H40) and index 13 is bit 2 (&amp;H4); 68 (&amp;H44) sets both flags. These indices
    ''' match those bits only while value fits in 16 bits.
    ''' </summary>
    Public Shared Sub getParameterInfo(ByVal value As Int64, ByRef isParameterReadOnly As Boolean, ByRef isParameterMasked As Boolean)
        Dim binaryValue As Char() = Convert.ToString(value, 2).PadLeft(16, "0"c).ToCharArray
        Dim piMask As Char = binaryValue(9)
        Dim piReadonly As Char = binaryValue(13)
        isParameterMasked = piMask = "1"
        isParameterReadOnly = piReadonly = "1"
    End Sub


    ''' <summary>
    ''' With the same 16-digit indexing, index 11 is bit 4 (&amp;H10) and index 12 is bit 3
    ''' (&amp;H8). Both set gives DEVICE_USER_AND_ADVANCED, &amp;H10 alone gives DEVICE_ADVANCED,
    ''' &amp;H8 alone gives DEVICE_USER, and neither keeps APPLICATION.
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
    ''' Indices 13, 14 and 15 are bits 2, 1 and 0. Value 4 gives DEVICE_ADVANCED, 2 gives
    ''' DEVICE_USER, 1 gives APPLICATION and 0 gives NO_PASSWORD. Two or more bits set, such as 6,
    ''' match no branch and keep APPLICATION.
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
    ''' Nothing and "" count as equal to each other. Otherwise the comparison is ordinal and
    ''' case-sensitive, so "a" and "A" differ.
    ''' </summary>
    Public Shared Function StringAreEqual(a As String, b As String) As Boolean
        If (String.IsNullOrEmpty(a) = True) Then
            Return String.IsNullOrEmpty(b)
        Else
            Return String.Equals(a, b)
        End If
    End Function

    ''' <summary>
    ''' DateTime.Now is local time and the epoch carries no kind, so the count follows the local
    ''' clock rather than UTC.
    ''' </summary>
    Public Shared Function getMsFrom1970() As Double
        Return getMsFrom1970(DateTime.Now)
    End Function

    ''' <summary>
    ''' The Double keeps fractional milliseconds, and a dt before 1970 gives a negative count.
    ''' </summary>
    Public Shared Function getMsFrom1970(ByVal dt As DateTime) As Double
        Dim ts As TimeSpan = dt - New DateTime(1970, 1, 1)
        Return ts.TotalMilliseconds
    End Function

    ''' <summary>
    ''' Keeps the low 16 bits of the handle: &amp;H04090409 gives &amp;H409 (1033).
    ''' </summary>
    Public Shared Function LOWORD(ByVal val As IntPtr) As Integer
        Return CInt(CType(val, Long)) And &HFFFF
    End Function

    ''' <summary>
    ''' The language id goes in bits 0 to 15 and the sort id in bits 16 to 19: a languageID of
    ''' &amp;H409 with SORT_DEFAULT gives &amp;H409, and with a sortID of 1 gives &amp;H10409.
    ''' </summary>
    Public Shared Function MAKELCID(ByVal languageID As Integer, ByVal sortID As Integer) As Integer
        Return CInt((&HFFFF& And languageID) Or (&HF0000 And sortID << 16))
    End Function

    ''' <summary>
    ''' The primary language goes in the low 10 bits and the sublanguage from bit 10 up: primaryLang
    ''' 9 with subLang 1 gives 1024 + 9 = 1033 (&amp;H409).
    ''' </summary>
    Public Shared Function MAKELANGID(ByVal primaryLang As Integer, ByVal subLang As Integer) As Int32
        Return CInt(CType(CType(subLang, UShort) << 10, UShort) Or CType(primaryLang, UShort))
    End Function

    ''' <summary>
    ''' Ids 1 to 7 map to distinct Windows ANSI code pages. Id 0 or any other id falls back to 1252,
    ''' the same as id 1.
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
    ''' Inverse of GetCodePageFromLangID for its seven code pages. An unlisted code page returns 0,
    ''' which maps back to 1252.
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
#Region "Modbus data conversions"
    ' Registers are big-endian: byte 0 is the high byte. Device texts are in code page 1252, one
    ' byte per character.

    ''' <summary>
    ''' One register (2 bytes) holding the low 16 bits of value, so a negative value gives its
    ''' two's complement.
    ''' </summary>
    Public Shared Function fromUIToBytes(ByVal value As Long) As Byte()
        Return fromLongToBytes(value, 2)
    End Function

    ''' <summary>
    ''' Identical to fromUIToBytes because keeping the low 16 bits gives the same bytes either way:
    ''' -2 and 65534 both give FF FE.
    ''' </summary>
    Public Shared Function fromSIToBytes(ByVal value As Long) As Byte()
        Return fromLongToBytes(value, 2)
    End Function

    ''' <summary>
    ''' Two registers (4 bytes) holding the low 32 bits of value, high register first.
    ''' </summary>
    Public Shared Function fromULToBytes(ByVal value As Long) As Byte()
        Return fromLongToBytes(value, 4)
    End Function

    ''' <summary>
    ''' Same as fromULToBytes, so -1 gives FF FF FF FF.
    ''' </summary>
    Public Shared Function fromSLToBytes(ByVal value As Long) As Byte()
        Return fromLongToBytes(value, 4)
    End Function

    ''' <summary>
    ''' Fills from the last byte backwards, taking the low 8 bits each time, so the most significant
    ''' kept byte lands at index 0: &amp;H12345 with length 2 gives {&amp;H23, &amp;H45}, and higher
    ''' bits are dropped. &gt;&gt;= on a Long is arithmetic, so a negative value keeps yielding
    ''' &amp;HFF bytes.
    ''' </summary>
    Private Shared Function fromLongToBytes(ByVal value As Long, ByVal length As Integer) As Byte()
        Dim ret(length - 1) As Byte
        For i As Integer = length - 1 To 0 Step -1
            ret(i) = CByte(value And &HFF)
            value >>= 8
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The text in code page 1252, cut or padded with zero bytes to length bytes.
    ''' </summary>
    Public Shared Function fromStringToBytes(ByVal text As String, ByVal length As Short) As Byte()
        ' A Nothing text is encoded as no characters, leaving the buffer all zero bytes. Longer
        ' texts are cut: "hello" with length 3 gives the bytes of "hel".
        Dim ret(length - 1) As Byte
        Dim bytes As Byte() = System.Text.Encoding.GetEncoding(1252).GetBytes(If(text, String.Empty))
        Array.Copy(bytes, ret, Math.Min(bytes.Length, ret.Length))
        Return ret
    End Function

    ''' <summary>
    ''' Swaps the two bytes of every register, so each register goes least significant byte first.
    ''' </summary>
    Public Shared Function getLSBArray(ByVal bytes As Byte()) As Byte()
        ' Works on a clone so the loop reads untouched input while writing. A last odd byte has no
        ' partner and stays put: {1,2,3} gives {2,1,3}.
        Dim ret As Byte() = CType(bytes.Clone(), Byte())
        For i As Integer = 0 To ret.Length - 2 Step 2
            ret(i) = bytes(i + 1)
            ret(i + 1) = bytes(i)
        Next
        Return ret
    End Function

    ''' <summary>
    ''' The parameter code for the device's parameter service: its characters in code page 1252,
    ''' padded with zero bytes to 8 bytes (4 registers) ahead of a value to write, or to 6 bytes
    ''' (3 registers) to ask for a value to read.
    ''' </summary>
    Public Shared Function getParameterCode(ByVal codiceParametro As String, ByVal forWrite As Boolean) As Byte()
        ' A code longer than the chosen size is cut, so a 7-character code sent for a read keeps
        ' only its first 6 characters.
        Return fromStringToBytes(codiceParametro, CShort(If(forWrite, 8, 6)))
    End Function

    ''' <summary>
    ''' Registers to read for a parameter from the parameter service: the 8-byte code, a length
    ''' byte and the value (2 bytes for UI/SI, 4 for UL/SL, lunghezza bytes for a text, lunghezza
    ''' registers otherwise), rounded up to whole registers.
    ''' </summary>
    Public Shared Function getParameterLength(ByVal formato As String, ByVal lunghezza As Long?) As Integer
        ' UL gives (9 + 4 + 1) \ 2 = 7 registers, and STR with lunghezza 5 gives (9 + 5 + 1) \ 2 =
        ' 7. Another format with lunghezza 3 counts 6 bytes, giving 8. The +1 before integer
        ' division rounds an odd byte count up, and a missing lunghezza counts as 0, giving 5.
        Dim valueBytes As Long
        Select Case formato
            Case "UI", "SI"
                valueBytes = 2
            Case "UL", "SL"
                valueBytes = 4
            Case "STR", "STROFF"
                valueBytes = lunghezza.GetValueOrDefault
            Case Else
                valueBytes = lunghezza.GetValueOrDefault * 2
        End Select
        Return CInt((9 + valueBytes + 1) \ 2)
    End Function

    ''' <summary>
    ''' Whole seconds from 1 January 1990 to d, local time as given, like getMsFrom1970.
    ''' </summary>
    Public Shared Function getSFrom1990(ByVal d As DateTime?) As Long
        ' d must have a value, since .Value on Nothing throws InvalidOperationException. Floor
        ' rounds down, so half a second before 1990 gives -1.
        Return CLng(Math.Floor((d.Value - New DateTime(1990, 1, 1)).TotalSeconds))
    End Function

    ''' <summary>
    ''' Reads length bytes at offset as seconds since 1 January 1990.
    ''' </summary>
    Public Shared Function fromS1990ToDate(ByVal buffer As Byte(), ByVal offset As Integer, ByVal length As Integer) As DateTime
        ' Inverse of getSFrom1990 for non-negative counts: the bytes 00 00 0E 10 give 3600
        ' seconds, which is 01:00 on 1 January 1990.
        Return New DateTime(1990, 1, 1).AddSeconds(convertToLong(offset, buffer, length))
    End Function

    ''' <summary>
    ''' The unsigned big-endian number in length bytes of buffer from offset.
    ''' </summary>
    Public Shared Function convertToLong(ByVal offset As Integer, ByVal buffer As Byte(), ByVal length As Integer) As Long
        Dim ret As Long = 0
        For i As Integer = offset To offset + length - 1
            ' Each step shifts the earlier bytes up 8 bits and ORs in the next one, so 01 02 gives
            ' 258. Length 0 gives 0. An eighth byte with its top bit set makes the result
            ' negative, and beyond 8 bytes the leading bytes shift out.
            ret = (ret << 8) Or buffer(i)
        Next
        Return ret
    End Function

    Public Shared Function convertToInteger(ByVal offset As Integer, ByVal buffer As Byte(), ByVal length As Integer) As Integer
        ' With VB's default overflow checks, CInt throws OverflowException when 4 bytes start at
        ' &H80 or above, rather than reading them as negative.
        Return CInt(convertToLong(offset, buffer, length))
    End Function

    ''' <summary>
    ''' The value in a parameter-service answer: length bytes from offset, big-endian.
    ''' </summary>
    Public Shared Function convertToLongModem(ByVal offset As Integer, ByVal buffer As Byte(), ByVal length As Byte) As Long
        ' Widens the Byte length and reads exactly as convertToLong does, so a length of 2 over 00
        ' 2A gives 42.
        Return convertToLong(offset, buffer, length)
    End Function

    ''' <summary>
    ''' The text in a parameter-service answer: length bytes from offset, code page 1252.
    ''' </summary>
    Public Shared Function convertToStringModem(ByVal offset As Integer, ByVal buffer As Byte(), ByVal length As Byte) As String
        ' Zero padding written by fromStringToBytes comes back as NUL characters, which are not
        ' trimmed here.
        Return System.Text.Encoding.GetEncoding(1252).GetString(buffer, offset, length)
    End Function

    ''' <summary>
    ''' Bits maskBegin to maskEnd of value (bit 0 the least significant), moved down to bit 0: the
    ''' mask "4,7" takes the second nibble, so &amp;H5A gives 5.
    ''' </summary>
    Public Shared Function applyMask(ByVal value As Long, ByVal maskBegin As Short, ByVal maskEnd As Short) As Long
        ' The field width maskEnd - maskBegin + 1 builds a mask of that many one bits (width 4
        ' gives 15). Bits the arithmetic shift brings in from a negative value fall outside the
        ' mask.
        Return (value >> maskBegin) And ((1L << (maskEnd - maskBegin + 1)) - 1)
    End Function

    ''' <summary>
    ''' Registers a logged measure takes: lunghezza, or with a mask "begin,end" only its bits as a
    ''' fraction of a 16-bit register, so the mask "0,7" gives 0.5.
    ''' </summary>
    Public Shared Function getComplexMeasureRegistersLength(ByVal lunghezza As Short?, ByVal mask As String) As Decimal
        If String.IsNullOrEmpty(mask) Then
            ' Without a mask the measure takes the full lunghezza registers, or 0 when lunghezza
            ' is Nothing.
            Return lunghezza.GetValueOrDefault
        End If
        Dim bits As String() = mask.Split(","c)
        ' Only the first two comma-separated parts are read: "4,7" covers 4 bits, giving 0.25. A
        ' mask without a comma throws IndexOutOfRangeException.
        Return (Short.Parse(bits(1)) - Short.Parse(bits(0)) + 1) / 16D
    End Function

    ''' <summary>
    ''' Hexadecimal dump of a frame held as text (one character per byte), for the log.
    ''' </summary>
    Public Shared Function DataStringToString(ByVal data As String) As String
        ' Encodes to code page 1252 first so each character becomes the byte it encodes to, then
        ' reuses DataBufferToString.
        Return If(data Is Nothing, String.Empty, DataBufferToString(System.Text.Encoding.GetEncoding(1252).GetBytes(data)))
    End Function

    Public Shared Function DataBufferToString(ByVal data As Byte()) As String
        ' BitConverter gives "01-0A-FF", and replacing the dashes gives "01 0A FF".
        Return If(data Is Nothing, String.Empty, BitConverter.ToString(data).Replace("-", " "))
    End Function
#End Region
End Class

Imports Common
Imports Xunit

''' <summary>
''' Checks the static helpers of Common.Utility with fixed inputs: parameter codes, IP addresses,
''' password bit fields, code pages and file saving. Each test passes literal values to one helper
''' and asserts either its result or the exception it throws, so the tests share no state and can
''' run in any order.
''' </summary>
Public Class UtilityTests

    <Fact>
    Public Sub CurrentMenuIsTakenFromTheParameterCode()
        ' Both valid codes have one more digit each, yet the results differ in length, so the cut
        ' depends on the code's length; a three-character code is too short and throws.
        Assert.Equal("01", Utility.getCurrentMenu("P01020"))
        Assert.Equal("01020", Utility.getCurrentMenu("P010203"))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() Utility.getCurrentMenu("P01"))
    End Sub

    <Fact>
    Public Sub FollowingParametersAreThoseWhoseLastTwoDigitsAreConsecutive()
        ' The second code must be exactly one above the first, so a gap of two or a step backwards
        ' gives False.
        Assert.True(Utility.compareFollowingParameters("P0107", "P0108"))
        Assert.False(Utility.compareFollowingParameters("P0107", "P0109"))
        Assert.False(Utility.compareFollowingParameters("P0108", "P0107"))
        ' Not numeric: both read as -1, so they never follow each other.
        Assert.False(Utility.compareFollowingParameters("PXX", "PYY"))
        ' Too short: Substring throws and the answer is False.
        Assert.False(Utility.compareFollowingParameters("7", "P08"))
    End Sub

    <Fact>
    Public Sub IpAddressesConvertToNumbersAndBytesAndBack()
        Assert.Equal(3232235777L, Utility.fromIpToLong("192.168.1.1"))
        Assert.Equal("192.168.1.1", Utility.fromLongToIp(3232235777L))
        Assert.Equal("0.0.0.0", Utility.fromLongToIp(0))
        Assert.Equal(New Byte() {10, 0, 0, 254}, Utility.fromIpAddressToBytes("10.0.0.254"))
    End Sub

    <Fact>
    Public Sub MalformedIpAddressesGiveZeroEmptyOrThrow()
        ' fromIpToLong returns 0 for a short or out-of-range address, while fromIpAddressToBytes
        ' throws on bad input.
        Assert.Equal(0L, Utility.fromIpToLong("192.168.1"))
        Assert.Equal(0L, Utility.fromIpToLong("192.168.1.300"))
        Assert.Throws(Of FormatException)(Sub() Utility.fromIpAddressToBytes("10.0.x.1"))
        Assert.Throws(Of IndexOutOfRangeException)(Sub() Utility.fromIpAddressToBytes("10.0.1"))
    End Sub

    <Theory>
    <InlineData(&H0, Common.Constants.PASSWORD_LEVEL.APPLICATION)>
    <InlineData(&H8, Common.Constants.PASSWORD_LEVEL.DEVICE_USER)>
    <InlineData(&H10, Common.Constants.PASSWORD_LEVEL.DEVICE_ADVANCED)>
    <InlineData(&H18, Common.Constants.PASSWORD_LEVEL.DEVICE_USER_AND_ADVANCED)>
    Public Sub PasswordLevelIsReadFromBitsFourAndThree(value As Long, expected As Common.Constants.PASSWORD_LEVEL)
        Assert.Equal(expected, Utility.getPasswordLevel(value))
    End Sub

    <Theory>
    <InlineData(&H0, Common.Constants.PASSWORD_LEVEL.NO_PASSWORD)>
    <InlineData(&H1, Common.Constants.PASSWORD_LEVEL.APPLICATION)>
    <InlineData(&H2, Common.Constants.PASSWORD_LEVEL.DEVICE_USER)>
    <InlineData(&H4, Common.Constants.PASSWORD_LEVEL.DEVICE_ADVANCED)>
    <InlineData(&H3, Common.Constants.PASSWORD_LEVEL.APPLICATION)>
    Public Sub MenuPasswordLevelIsAOneHotCodeOfBitsTwoToZero(value As Long, expected As Common.Constants.PASSWORD_LEVEL)
        ' 0x3 sets bits 0 and 1 and still gives APPLICATION, so here the lowest set bit decides.
        Assert.Equal(expected, Utility.getMenuPasswordLevel(value))
    End Sub

    <Fact>
    Public Sub CodePagesAndLanguageIdsAreInverse()
        For idLang As Byte = 1 To 7
            Assert.Equal(idLang, Utility.GetLangIDFromCodePage(Utility.GetCodePageFromLangID(idLang)))
        Next
        Assert.Equal(1251UI, Utility.GetCodePageFromLangID(2))
        ' An unknown language id falls back to 1252, and an unmapped code page maps back to id 0.
        Assert.Equal(1252UI, Utility.GetCodePageFromLangID(99))
        Assert.Equal(CByte(0), Utility.GetLangIDFromCodePage(65001))
    End Sub

    <Fact>
    Public Sub TextThatCannotBeSavedThrows()
        Dim fileName As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"), "chart01.html")
        ' The GUID folder is never created, so saveTxtFile lets DirectoryNotFoundException
        ' through.
        Assert.Throws(Of IO.DirectoryNotFoundException)(Sub() Utility.saveTxtFile(fileName, "<html></html>"))
    End Sub
End Class

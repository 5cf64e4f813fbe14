Imports System.IO
Imports Xunit

''' <summary>
''' A thermal protection file imported, saved and imported again (ViewModelProject's
''' Import/SaveThermProtections), and the buffer the device write builds from that file
''' (ChannelClass THERM_PROT_WRITE).
''' </summary>
Public Class ProtectionTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "QuavaToProt" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    Private Function WriteFile(name As String, ParamArray lines As String()) As String
        Dim fileName As String = Path.Combine(_folder, name)
        File.WriteAllLines(fileName, lines)
        Return fileName
    End Function

    Private Function ThreeSamples() As String
        Return WriteFile("Protections.pro",
                         "OLIO01        3    0050    0100    0150",
                         "R1                 Cold",
                         "000400  000800  016000",
                         "R2                 Warm",
                         "000003  000000  001000",
                         "R3                 Hot",
                         "000100  000200  000300",
                         "R4                 Max",
                         "040000  020000  010000",
                         ";")
    End Function

    <Fact>
    Public Sub ProtectionFileSavedIsImportedBackUnchanged()
        Dim imported As New Protection()
        imported.load(ThreeSamples())

        Dim saved As String = Path.Combine(_folder, "Saved.pro")
        Assert.True(imported.save(saved))
        Assert.Equal(";", File.ReadAllLines(saved).Last())

        Dim again As New Protection()
        again.load(saved)
        Assert.Equal("OLIO01", again.TableId)
        Assert.Equal(3, again.NumSamples)
        Assert.Equal({"R1", "R2", "R3", "R4"}, {again.RowId1, again.RowId2, again.RowId3, again.RowId4})
        Assert.Equal({"Cold", "Warm", "Hot", "Max"}, {again.RowLabel1, again.RowLabel2, again.RowLabel3, again.RowLabel4})
        Assert.Equal({400, 800, 16000}, again.Row1)
        Assert.Equal({3, 0, 1000}, again.Row2)
        Assert.Equal({40000, 20000, 10000}, again.Row4)
        ' Labels past the file's samples go on in steps of 50: 32 in all.
        Assert.Equal(32, again.XLabels.Length)
        Assert.Equal({50, 100, 150, 200, 250}, again.XLabels.Take(5).ToArray())
        Assert.Equal(imported.XLabels, again.XLabels)
    End Sub

    <Fact>
    Public Sub DeviceBufferHoldsEachRowAs40000OverTheValueAndBadFilesAreRefused()
        Dim prot As New Protection()
        prot.load(ThreeSamples())

        Dim buffer As Byte() = prot.Buffer
        Assert.Equal(512, buffer.Length)
        ' Row 1 from byte 1, the two bytes of each value at p and p + 2, four bytes a value:
        ' 400 -> 100, 800 -> 50, 16000 -> 2.5 rounded to even 2.
        Assert.Equal(New Byte() {0, 0, 0, 100, 0, 0, 0, 50, 0, 0, 0, 2}, buffer.Take(12).ToArray())
        ' Row 2 from byte 129: 3 -> 13333 (&H3415), 0 stays 0.
        Assert.Equal(New Byte() {&H34, 0, &H15, 0, 0, 0, 0}, buffer.Skip(129).Take(7).ToArray())
        ' Row 4 from byte 385: 40000 -> 1.
        Assert.Equal(1, buffer(387))

        ' More than 32 samples, or a row shorter than its count, does not load (the write is not built).
        Dim labels As String = String.Join(" ", Enumerable.Range(1, 33).Select(Function(i) (i * 50).ToString()))
        Dim tooMany As String = WriteFile("Many.pro", "OLIO01 33 " & labels, "R1 A", "1", "R2 B", "1", "R3 C", "1", "R4 D", "1", ";")
        Assert.ThrowsAny(Of Exception)(Sub() Call New Protection().load(tooMany))
        Dim shortRow As String = WriteFile("Short.pro", "OLIO01        3    0050    0100    0150", "R1 A", "000400  000800", "R2 B", "1 2 3", "R3 C", "1 2 3", "R4 D", "1 2 3", ";")
        Assert.ThrowsAny(Of Exception)(Sub() Call New Protection().load(shortRow))
    End Sub
End Class

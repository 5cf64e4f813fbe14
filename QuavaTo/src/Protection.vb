''' <summary>
''' Holds one table of four integer rows, each with an identifier and a label, plus a set of x-axis
''' labels, and moves it between a space-separated text file, fixed-width text and a 512-byte
''' buffer. load reads a header line and then, for each row, an id/label line followed by a values
''' line; save writes the same layout through the padded ToString properties and ends with a ";"
''' line. Buffer turns each row value into bytes through normalizeValue and
''' Common.Utility.fromUIToBytes. The string and buffer properties loop over XLabels and Row1 to
''' Row4 directly, so those arrays must be filled, by load or by the caller, before they are read.
''' </summary>
Public Class Protection
    Public Property TableId As String = String.Empty
    ''' <summary>
    ''' load sets this from the header, reads this many x labels and sizes each of the four row
    ''' arrays to it.
    ''' </summary>
    Public Property NumSamples As Integer = 100
    Public Property XLabels As Integer()
    Public Property RowId1 As String = String.Empty
    Public Property RowId2 As String = String.Empty
    Public Property RowId3 As String = String.Empty
    Public Property RowId4 As String = String.Empty
    Public Property RowLabel1 As String = String.Empty
    Public Property RowLabel2 As String = String.Empty
    Public Property RowLabel3 As String = String.Empty
    Public Property RowLabel4 As String = String.Empty
    Public Property Row1 As Integer()
    Public Property Row2 As Integer()
    Public Property Row3 As Integer()
    Public Property Row4 As Integer()

    Public ReadOnly Property XLabelsToString As String
        Get
            Dim ris As String = String.Empty
            For Each item In XLabels
                ' Each label is zero-padded to 4 digits and then space-padded to 8 columns, so 50
                ' becomes "0050    ". Longer labels are not cut.
                ris &= item.ToString.PadLeft(4, "0").PadRight(8, Space(1))
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property Row1ToString As String
        Get
            Dim len As Integer
            Dim ris As String = String.Empty
            For Each item In Row1
                ' Values are zero-padded to at least 6 digits and followed by two spaces, so 123
                ' becomes "000123  " and 1234567 becomes "1234567  ".
                len = Math.Max(6, item.ToString.Length)
                ris &= item.ToString.PadLeft(len, "0").PadRight(len + 2, Space(1))
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property Row2ToString As String
        Get
            Dim len As Integer
            Dim ris As String = String.Empty
            For Each item In Row2
                len = Math.Max(6, item.ToString.Length)
                ris &= item.ToString.PadLeft(len, "0").PadRight(len + 2, Space(1))
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property Row3ToString As String
        Get
            Dim len As Integer
            Dim ris As String = String.Empty
            For Each item In Row3
                len = Math.Max(6, item.ToString.Length)
                ris &= item.ToString.PadLeft(len, "0").PadRight(len + 2, Space(1))
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property Row4ToString As String
        Get
            Dim len As Integer
            Dim ris As String = String.Empty
            For Each item In Row4
                len = Math.Max(6, item.ToString.Length)
                ris &= item.ToString.PadLeft(len, "0").PadRight(len + 2, Space(1))
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property XLabelsListToString As String
        Get
            Dim ris As String = String.Empty
            For Each item In XLabels
                ' The comma is added only once ris already holds text, so {50,100} gives "50,100"
                ' and an empty array gives an empty string.
                ris += IIf(ris <> String.Empty, ",", "") + item.ToString
            Next
            Return ris
        End Get
    End Property
    Public ReadOnly Property Buffer() As Byte()
        Get
            ' The array has four 128-byte blocks, one per row, with data starting at offsets 1,
            ' 129, 257 and 385. Each value takes 4 bytes: tmp(0) at p and tmp(1) at p+2, while p-1
            ' and p+1 stay zero. With 32 values, the last pair lands at 125 and 127, which stays
            ' inside the block.
            Dim ris(511) As Byte
            Dim tmp() As Byte
            Dim p As Integer = 1
            Try
                For Each item In Row1
                    tmp = Common.Utility.fromUIToBytes(normalizeValue(item))
                    ris(p) = tmp(0)
                    ris(p + 2) = tmp(1)
                    p += 4
                Next
                ' The offset is reset to the start of the next block, whatever length Row1 had.
                p = 129
                For Each item In Row2
                    tmp = Common.Utility.fromUIToBytes(normalizeValue(item))
                    ris(p) = tmp(0)
                    ris(p + 2) = tmp(1)
                    p += 4
                Next
                p = 257
                For Each item In Row3
                    tmp = Common.Utility.fromUIToBytes(normalizeValue(item))
                    ris(p) = tmp(0)
                    ris(p + 2) = tmp(1)
                    p += 4
                Next
                p = 385
                For Each item In Row4
                    tmp = Common.Utility.fromUIToBytes(normalizeValue(item))
                    ris(p) = tmp(0)
                    ris(p + 2) = tmp(1)
                    p += 4
                Next
            Catch ex As Exception
                ' Any exception, including an index past 511, makes the property return Nothing
                ' instead of a partial buffer.
                ris = Nothing
            End Try
            Return ris
        End Get
    End Property
    Public Sub load(ByVal fileName As String)
        Dim sr As IO.StreamReader = Nothing
        Dim row() As String

        Try
            sr = New IO.StreamReader(fileName)
            ' After Common.Utility.replaceDoubleSpaces, the line is split on single spaces. Field
            ' 0 is the table id, field 1 the sample count, and fields 2 to 1+NumSamples the x
            ' labels.
            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            TableId = row(0)
            NumSamples = Integer.Parse(row(1))
            ' XLabels always ends up with 32 entries, whatever NumSamples is.
            ReDim XLabels(31)
            For i = 2 To 1 + NumSamples
                XLabels(i - 2) = Integer.Parse(row(i))
            Next
            ' Unread labels continue in steps of 50 from the last one read. For example, with 30
            ' samples ending at 1500, entries 30 and 31 become 1550 and 1600.
            For i = NumSamples To 31
                XLabels(i) = XLabels(i - 1) + 50
            Next

            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            RowId1 = row(0)
            ' Only the second field is kept as the label, so a label that contains a space is cut
            ' at that space.
            RowLabel1 = row(1)
            ReDim Row1(NumSamples - 1)
            ' The values line that follows supplies the row's first NumSamples fields, and any
            ' extra fields are ignored.
            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            For i = 0 To NumSamples - 1
                Row1(i) = Integer.Parse(row(i))
            Next

            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            RowId2 = row(0)
            RowLabel2 = row(1)
            ReDim Row2(NumSamples - 1)
            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            For i = 0 To NumSamples - 1
                Row2(i) = Integer.Parse(row(i))
            Next

            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            RowId3 = row(0)
            RowLabel3 = row(1)
            ReDim Row3(NumSamples - 1)
            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            For i = 0 To NumSamples - 1
                Row3(i) = Integer.Parse(row(i))
            Next

            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            RowId4 = row(0)
            RowLabel4 = row(1)
            ReDim Row4(NumSamples - 1)
            row = Common.Utility.replaceDoubleSpaces(sr.ReadLine).Split(Space(1))
            For i = 0 To NumSamples - 1
                Row4(i) = Integer.Parse(row(i))
            Next

        Catch ex As Exception
            ' Parse and I/O failures go to the caller. The Finally block closes the reader either
            ' way.
            Throw ex
        Finally
            If Not sr Is Nothing Then
                sr.Close()
                sr.Dispose()
            End If
            sr = Nothing
        End Try
    End Sub
    Public Function save(ByVal fileName As String) As Boolean
        ' The result is always True when the method returns, because a failure throws instead of
        ' returning False.
        Dim ris As Boolean = True
        Dim sw As IO.StreamWriter = Nothing
        Try
            sw = New IO.StreamWriter(fileName, False, System.Text.Encoding.UTF8)
            ' The header has the id padded to 14 columns, then the count padded to 5, then every
            ' XLabels entry at 8 columns each. After load, that means all 32 labels are written,
            ' including the generated ones.
            sw.WriteLine($"{TableId.PadRight(14, Space(1))}{NumSamples.ToString.PadRight(5, Space(1))}{XLabelsToString}")
            ' The id is padded to 19 columns, then the label follows, so load can split it back
            ' into exactly these two fields.
            sw.WriteLine($"{RowId1.PadRight(19, Space(1))}{RowLabel1}")
            sw.WriteLine(Row1ToString)
            sw.WriteLine($"{RowId2.PadRight(19, Space(1))}{RowLabel2}")
            sw.WriteLine(Row2ToString)
            sw.WriteLine($"{RowId3.PadRight(19, Space(1))}{RowLabel3}")
            sw.WriteLine(Row3ToString)
            sw.WriteLine($"{RowId4.PadRight(19, Space(1))}{RowLabel4}")
            sw.WriteLine(Row4ToString)
            ' load stops after the fourth values line and never reads this terminator.
            sw.WriteLine(";")
        Catch ex As Exception
            Throw ex
        Finally
            If Not sw Is Nothing Then
                sw.Close()
                sw.Dispose()
            End If
            sw = Nothing
        End Try
        Return ris
    End Function
    Private Function normalizeValue(ByVal n As Integer) As Long
        Dim ris As Long
        Try
            ' A zero value maps to 0 so that the division below is never done with n = 0.
            If n = 0 Then
                ris = n
                Exit Try
            End If
            ' The division is done in Double and then rounded with Math.Round's default
            ' round-half-to-even. For example, n = 800 gives 50, n = 3 gives 13333, and n = 16000
            ' gives 2.5, which rounds to 2.
            ris = Math.Round(40000 / n)
        Catch ex As Exception
            ris = 0
        End Try
        Return ris
    End Function
End Class

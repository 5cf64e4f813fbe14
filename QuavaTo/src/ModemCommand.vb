' Holds an eight-row, twenty-column text page and moves it between free text, a fixed byte layout
' and a text file, and builds the command sequence for a dial-up modem. InfoPage keeps one string
' per row. AllRows wraps incoming text into those rows, Buffer packs them into 320 bytes, and load
' and save exchange one row per file line. ModemCommand pairs each string to send with the reply
' expected for it, and getModemCommands puts the init commands before the dial command.
Imports System.IO

Public Class InfoPage
    Private _row1 As String = String.Empty
    Private _row2 As String = String.Empty
    Private _row3 As String = String.Empty
    Private _row4 As String = String.Empty
    Private _row5 As String = String.Empty
    Private _row6 As String = String.Empty
    Private _row7 As String = String.Empty
    Private _row8 As String = String.Empty

    ''' <summary>
    ''' The per-row setters take any string, including one longer than 20 characters or Nothing;
    ''' AllRows and load are the paths that keep rows within the 20-character grid.
    ''' </summary>
    Public Property Row1() As String
        Get
            Return _row1
        End Get
        Set(ByVal value As String)
            _row1 = value
        End Set
    End Property

    Public Property Row2() As String
        Get
            Return _row2
        End Get
        Set(ByVal value As String)
            _row2 = value
        End Set
    End Property

    Public Property Row3() As String
        Get
            Return _row3
        End Get
        Set(ByVal value As String)
            _row3 = value
        End Set
    End Property

    Public Property Row4() As String
        Get
            Return _row4
        End Get
        Set(ByVal value As String)
            _row4 = value
        End Set
    End Property

    Public Property Row5() As String
        Get
            Return _row5
        End Get
        Set(ByVal value As String)
            _row5 = value
        End Set
    End Property

    Public Property Row6() As String
        Get
            Return _row6
        End Get
        Set(ByVal value As String)
            _row6 = value
        End Set
    End Property

    Public Property Row7() As String
        Get
            Return _row7
        End Get
        Set(ByVal value As String)
            _row7 = value
        End Set
    End Property

    Public Property Row8() As String
        Get
            Return _row8
        End Get
        Set(ByVal value As String)
            _row8 = value
        End Set
    End Property
    ''' <summary>
    ''' Reading joins the rows with Environment.NewLine, so the result always has seven line breaks
    ''' even when rows are empty; only Row1 = "A" gives "A" followed by seven breaks.
    ''' </summary>
    Public Property AllRows() As String
        Get
            Return _row1 & Environment.NewLine &
                _row2 & Environment.NewLine &
                _row3 & Environment.NewLine &
                _row4 & Environment.NewLine &
                _row5 & Environment.NewLine &
                _row6 & Environment.NewLine &
                _row7 & Environment.NewLine &
                _row8
        End Get
        Set(ByVal value As String)
            ' Fields are cleared before parsing, so if the loop below throws, the page is left
            ' blank rather than holding a mix of old and new rows.
            _row1 = ""
            _row2 = ""
            _row3 = ""
            _row4 = ""
            _row5 = ""
            _row6 = ""
            _row7 = ""
            _row8 = ""
            Dim rows As String() = {Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
            Dim index As Integer = 0
            ' length counts characters in the current row; where a row ends it is set to -1
            ' because the increment at the bottom of the loop brings it back to 0.
            Dim length As Integer = 0

            ' Text that needs a ninth row makes index 8 and the next write throws out of the
            ' setter. A break after the eighth row does not throw, because index is used only when
            ' another character arrives.
            For i As Integer = 0 To value.Length - 1
                If value(i) <> ControlChars.Cr AndAlso value(i) <> ControlChars.Lf AndAlso length < 20 Then
                    rows(index) += value(i)

                ElseIf value(i) = ControlChars.Cr AndAlso length < 20 Then
                    ' A CR ends the row early, and a following LF is consumed so that CRLF counts
                    ' as one break.
                    If (i + 1) < value.Length AndAlso value(i + 1) = ControlChars.Lf Then
                        i += 1
                    End If
                    index += 1
                    length = -1
                ElseIf length = 20 Then
                    ' The row is full, so the 21st character starts the next row with length 1; 22
                    ' letters give a 20-letter Row1 and a 2-letter Row2. A CR arriving exactly at
                    ' the limit only closes the row, so no blank row is added.
                    If value(i) <> ControlChars.Cr Then
                        index += 1
                        rows(index) += value(i)
                        length = 0
                    Else
                        If (i + 1) < value.Length AndAlso value(i + 1) = ControlChars.Lf Then
                            i += 1
                        End If
                        index += 1
                        length = -1
                    End If
                End If
                length += 1
            Next
            ' Rows never reached are still Nothing; these lines turn them into empty strings so
            ' the getters do not return Nothing.
            _row1 = If(String.IsNullOrEmpty(rows(0)), "", rows(0))
            _row2 = If(String.IsNullOrEmpty(rows(1)), "", rows(1))
            _row3 = If(String.IsNullOrEmpty(rows(2)), "", rows(2))
            _row4 = If(String.IsNullOrEmpty(rows(3)), "", rows(3))
            _row5 = If(String.IsNullOrEmpty(rows(4)), "", rows(4))
            _row6 = If(String.IsNullOrEmpty(rows(5)), "", rows(5))
            _row7 = If(String.IsNullOrEmpty(rows(6)), "", rows(6))
            _row8 = If(String.IsNullOrEmpty(rows(7)), "", rows(7))
        End Set
    End Property

    ''' <summary>
    ''' Packs the page two bytes per character cell: each character's Asc code goes in an odd byte
    ''' and the even bytes stay 0. Because rows are space-padded to 20, Row2's first character lands
    ''' at byte 1 + 20 * 2 = 41 and Row8's last at byte 319.
    ''' </summary>
    Public ReadOnly Property Buffer() As Byte()
        Get
            Dim value(319) As Byte
            Dim index As Integer = 1
            Try
                Dim s1 As String = Row1.PadRight(20, CChar(Space(1)))
                For Each c As Char In s1
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s2 As String = Row2.PadRight(20, CChar(Space(1)))
                For Each c As Char In s2
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s3 As String = Row3.PadRight(20, CChar(Space(1)))
                For Each c As Char In s3
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s4 As String = Row4.PadRight(20, CChar(Space(1)))
                For Each c As Char In s4
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s5 As String = Row5.PadRight(20, CChar(Space(1)))
                For Each c As Char In s5
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s6 As String = Row6.PadRight(20, CChar(Space(1)))
                For Each c As Char In s6
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s7 As String = Row7.PadRight(20, CChar(Space(1)))
                For Each c As Char In s7
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

                Dim s8 As String = Row8.PadRight(20, CChar(Space(1)))
                For Each c As Char In s8
                    value(index) = CByte(Asc(c))
                    index += 2
                Next

            Catch ex As Exception
                ' A row longer than 20 pushes index past 319, a Nothing row fails on PadRight, and
                ' a code above 255 fails CByte; any of these makes the property return Nothing
                ' instead of a partial buffer.
                value = Nothing
            End Try

            Return value
        End Get
    End Property

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Fills rows from the first eight lines of the file, each cut to 20 characters and then
    ''' trimmed, so "   ABC" becomes "ABC". Rows beyond the end of a shorter file keep their
    ''' previous values. The reader is closed in every case, and errors go to the caller.
    ''' </summary>
    Public Sub load(fileName As String)
        Dim reader As StreamReader = Nothing
        Dim line As String

        Dim indexLine As Integer = 0
        Try
            reader = New StreamReader(fileName)
            Do
                If indexLine >= 8 Then
                    Exit Do
                End If

                line = reader.ReadLine()

                If Not line Is Nothing Then
                    Select Case indexLine
                        Case 0
                            _row1 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 1
                            _row2 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 2
                            _row3 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 3
                            _row4 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 4
                            _row5 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 5
                            _row6 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 6
                            _row7 = line.Substring(0, Math.Min(20, line.Length)).Trim
                        Case 7
                            _row8 = line.Substring(0, Math.Min(20, line.Length)).Trim
                    End Select
                End If

                indexLine += 1
            Loop While Not line Is Nothing
        Catch ex As Exception
            Throw ex
        Finally
            If reader IsNot Nothing Then
                reader.Close()
                reader.Dispose()
            End If
            reader = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites the file with the eight rows as UTF-8 lines, the layout load reads back. It
    ''' returns True when writing finishes; any I/O error is thrown to the caller.
    ''' </summary>
    Public Function save(fileName As String) As Boolean

        Dim res = True
        Dim writer As StreamWriter = Nothing
        Try
            writer = New StreamWriter(fileName, False, Text.Encoding.UTF8)
            writer.WriteLine(_row1)
            writer.WriteLine(_row2)
            writer.WriteLine(_row3)
            writer.WriteLine(_row4)
            writer.WriteLine(_row5)
            writer.WriteLine(_row6)
            writer.WriteLine(_row7)
            writer.WriteLine(_row8)
        Catch ex As Exception
            Throw ex
        Finally
            If writer IsNot Nothing Then
                writer.Close()
                writer.Dispose()
            End If
            writer = Nothing
        End Try

        Return res
    End Function
End Class


Public Class ModemCommand
    Public Property Command() As String
    Public Property Answer() As String = "OK"
    Public Property IsConnect() As Boolean = False

    Public Sub New(command As String)
        Me.Command = command
    End Sub

    Public Sub New(command As String, answer As String, isConnect As Boolean)
        Me.Command = command
        Me.Answer = answer
        Me.IsConnect = isConnect
    End Sub

    ''' <summary>
    ''' Each ;-separated piece of initString becomes a CR-terminated command expecting OK, kept in
    ''' order, and the ATDT tone-dial command expecting CONNECT is added last. "ATZ;ATE0" with "123"
    ''' gives ATZ, ATE0, then ATDT 123. A Nothing initString yields only the dial command, and an
    ''' empty one adds a command that is just CR. Any exception makes the method return Nothing.
    ''' </summary>
    Public Shared Function getModemCommands(initString As String, telephoneNumber As String) As List(Of ModemCommand)
        Dim modComm As List(Of ModemCommand)
        Try
            modComm = New List(Of ModemCommand)
            If Not initString Is Nothing Then
                Dim listInit = initString.Split(";"c)
                For Each comm As String In listInit
                    modComm.Add(New ModemCommand(String.Format("{0}{1}", comm, vbCr)))
                Next
            End If
            modComm.Add(New ModemCommand(String.Format("ATDT {0}{1}", telephoneNumber, vbCr), "CONNECT", True))
        Catch ex As Exception
            modComm = Nothing
        End Try
        Return modComm
    End Function
End Class

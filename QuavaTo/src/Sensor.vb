' Holds one sensor table of four integer rows, each with a text label, a deleted flag and an id,
' plus unit choices and axis settings, and raises PropertyChanged so WPF bindings can follow
' edits. Writes to single row cells are checked against MaxSensorOhm, which is computed from the
' ToIgnore2 and ToIgnore3 strings. Empty row labels are refused. Both refusals queue an error
' dialog through ShowMessage. Rows, LabelsBuffer and Buffer turn the rows and labels into byte
' arrays with fixed layouts. The row arrays start as Nothing and must be assigned before any cell
' access, string form or buffer is read.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Threading

Public Class Sensor
    Implements INotifyPropertyChanged

#Region "Variables"
    Public Enum PRESS_UM As Byte
        BAR = 0
        PSI = 1
    End Enum

    Public Enum TEMP_UM As Byte
        CELSIUS = 0
        FAHRENHEIT = 1
    End Enum

    ''' <summary>
    ''' Leaves Row1 through Row4 as Nothing, so the indexed getters throw and the buffer properties
    ''' return Nothing until the arrays are assigned.
    ''' </summary>
    Public Sub New()
    End Sub

#End Region

#Region "Properties"
    Public Property PressureUm As PRESS_UM = PRESS_UM.BAR
    ''' <summary>
    ''' Read-only in effect: the setter is empty, so only a change to PressureUm changes what this
    ''' returns. PressureUm raises no PropertyChanged, so bindings to this are not refreshed on
    ''' their own.
    ''' </summary>
    Public Property IsPressureBAR As Boolean
        Get
            Return Me.PressureUm = PRESS_UM.BAR
        End Get
        Set(value As Boolean)

        End Set
    End Property

    Public Property TemperatureUm As TEMP_UM = TEMP_UM.CELSIUS
    ''' <summary>
    ''' Same pattern as IsPressureBAR, derived from TemperatureUm with an empty setter.
    ''' </summary>
    Public Property IsTemperatureCelsius As Boolean
        Get
            Return Me.TemperatureUm = TEMP_UM.CELSIUS
        End Get
        Set(value As Boolean)

        End Set
    End Property

    Public Property TableId As String = String.Empty
    Public Property XLabel As String = String.Empty
    Public Property XMin As Integer = 0
    Public Property XMax As Integer = 100
    Public Property XLabelExt As String
    Public Property NumSamples As Integer = 100
    ''' <summary>
    ''' ToIgnore2 and ToIgnore3 are parsed as invariant-culture numbers by MaxSensorOhm, so they
    ''' must use '.' as the decimal separator.
    ''' </summary>
    Public Property ToIgnore1 As String
    Public Property ToIgnore2 As String
    Public Property ToIgnore3 As String
    Public Property TabLabel_EN As String
    Public Property TabLabel_IT As String
    Public Property TabLabel_FR As String
    Public Property TabLabel_PT As String
    Public Property TabLabel_ES As String

    'BDN 17789
    Public Property TabLabel_User_Culture As String
    'BDN 17789

    Public ReadOnly Property MaxSensorOhm As Integer
        Get
            ' Computes floor(ToIgnore2 * 0.9 - ToIgnore3); for example "1000" and "50.5" give 900
            ' - 50.5 = 849.5, which becomes 849. Nothing or unparsable text yields -1. With -1,
            ' every value of 0 or more counts as above the limit in the indexed row setters.
            Try
                Return Math.Floor((Double.Parse(ToIgnore2, Globalization.CultureInfo.InvariantCulture) * 0.9) - Double.Parse(ToIgnore3, Globalization.CultureInfo.InvariantCulture))
            Catch ex As Exception
                Return -1
            End Try
        End Get
    End Property

    ''' <summary>
    ''' The four row ids are plain strings with no change notification.
    ''' </summary>
    Public Property RowId1 As String = String.Empty 'BAU-143

    Public Property RowId2 As String = String.Empty 'BAU-143

    Public Property RowId3 As String = String.Empty 'BAU-143

    Public Property RowId4 As String = String.Empty 'BAU-143

    Private _Row1Deleted As Boolean = False
    ''' <summary>
    ''' Raises PropertyChanged on every assignment, even when the value is unchanged; Row2Deleted to
    ''' Row4Deleted follow the same pattern.
    ''' </summary>
    Public Property Row1Deleted As Boolean
        Get
            Return _Row1Deleted
        End Get
        Set(value As Boolean)
            _Row1Deleted = value
            RaisePropertyChanged("Row1Deleted")
        End Set
    End Property

    Private _Row2Deleted As Boolean = False
    Public Property Row2Deleted As Boolean
        Get
            Return _Row2Deleted
        End Get
        Set(value As Boolean)
            _Row2Deleted = value
            RaisePropertyChanged("Row2Deleted")
        End Set
    End Property

    Private _Row3Deleted As Boolean = False
    Public Property Row3Deleted As Boolean
        Get
            Return _Row3Deleted
        End Get
        Set(value As Boolean)
            _Row3Deleted = value
            RaisePropertyChanged("Row3Deleted")
        End Set
    End Property

    Private _Row4Deleted As Boolean = False
    Public Property Row4Deleted As Boolean
        Get
            Return _Row4Deleted
        End Get
        Set(value As Boolean)
            _Row4Deleted = value
            RaisePropertyChanged("Row4Deleted")
        End Set
    End Property

    Private _RowLabel1 As String = String.Empty
    Public Property RowLabel1 As String
        Get
            Return _RowLabel1
        End Get
        Set(value As String)
            ' An empty string keeps the previous label and shows resource "20050" with
            ' MaxSensorOhm as its argument. A Nothing value throws on .Length. PropertyChanged is
            ' raised in both cases, so a bound control re-reads the value and shows the label that
            ' was kept.
            If value.Length > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                _RowLabel1 = value
            Else
                _RowLabel1 = _RowLabel1
                ShowMessage(String.Format(Application.InteractionLayer.getResource("20050"), MaxSensorOhm.ToString))

            End If
            RaisePropertyChanged("RowLabel1")
        End Set
    End Property

    Private _RowLabel2 As String = String.Empty
    Public Property RowLabel2 As String
        Get
            Return _RowLabel2
        End Get
        Set(value As String)
            ' Same rule as RowLabel1.
            If value.Length > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                _RowLabel2 = value
            Else
                _RowLabel2 = _RowLabel2
                ShowMessage(String.Format(Application.InteractionLayer.getResource("20050"), MaxSensorOhm.ToString))

            End If
            RaisePropertyChanged("RowLabel2")
        End Set
    End Property

    Private _RowLabel3 As String = String.Empty
    Public Property RowLabel3 As String
        Get
            Return _RowLabel3
        End Get
        Set(value As String)
            ' Same rule as RowLabel1.
            If value.Length > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                _RowLabel3 = value
            Else
                _RowLabel3 = _RowLabel3
                ShowMessage(String.Format(Application.InteractionLayer.getResource("20050"), MaxSensorOhm.ToString))

            End If
            RaisePropertyChanged("RowLabel3")
        End Set
    End Property

    Private _RowLabel4 As String = String.Empty
    Public Property RowLabel4 As String
        Get
            Return _RowLabel4
        End Get
        Set(value As String)
            ' Same rule as RowLabel1.
            If value.Length > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                _RowLabel4 = value
            Else
                _RowLabel4 = _RowLabel4
                ShowMessage(String.Format(Application.InteractionLayer.getResource("20050"), MaxSensorOhm.ToString))

            End If
            RaisePropertyChanged("RowLabel4")
        End Set
    End Property


    ''' <summary>
    ''' None of the serializing properties below reads this.
    ''' </summary>
    Public Property XValues As Nullable(Of Double)()

    Public Property XaxisGraphLabel As String = String.Empty

    Public Property YaxisGraphLabel As String = String.Empty

#End Region

#Region "Xaxis"
    Private _Row1 As Integer()
    Public Property Row1 As Integer()
        Get
            Return _Row1
        End Get
        Set(value As Integer())
            ' Replaces the whole array reference; only the name "Row1" is raised, not the
            ' per-index names.
            _Row1 = value
            RaisePropertyChanged("Row1")
        End Set
    End Property

    ''' <summary>
    ''' The getter returns 0 for an index past the end, but a negative index or a Nothing array
    ''' still throws. The setter does no bounds check.
    ''' </summary>
    Public Property Row1(index As Integer) As Integer
        Get
            If (index <= _Row1.Length - 1) Then
                Return _Row1(index)
            End If
            Return 0
        End Get
        Set(value As Integer)
            ' A value above the limit either leaves a positive cell unchanged and shows resource
            ' "20049", or sets a zero or negative cell to the limit without a message. For
            ' example, with MaxSensorOhm 849, writing 900 turns a cell holding 0 into 849 but
            ' leaves a cell holding 300 at 300. Accepted values, including negatives, are stored
            ' and clear SensorValuesErrorMessage.
            If Me.MaxSensorOhm < value Then
                If Me._Row1(index) > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                    Me._Row1(index) = Me._Row1(index)
                    ShowMessage(String.Format(Application.InteractionLayer.getResource("20049"), MaxSensorOhm.ToString))

                Else
                    Me._Row1(index) = Me.MaxSensorOhm

                End If
            Else
                Me._Row1(index) = value

                SensorValuesErrorMessage = ""
            End If
            ' Both names are raised so bindings on the indexer path and bindings on the whole
            ' array both refresh.
            RaisePropertyChanged("Row1[" & index.ToString & "]")
            RaisePropertyChanged("Row1")
        End Set
    End Property

    Private _Row2 As Integer()
    Public Property Row2 As Integer()
        Get
            Return _Row2
        End Get
        Set(value As Integer())
            _Row2 = value
            RaisePropertyChanged("Row2")
        End Set
    End Property

    ''' <summary>
    ''' Same rules as the Row1 indexer, applied to _Row2.
    ''' </summary>
    Public Property Row2(index As Integer) As Integer
        Get
            If (index <= _Row2.Length - 1) Then
                Return _Row2(index)
            End If
            Return 0
        End Get
        Set(value As Integer)
            If Me.MaxSensorOhm < value Then
                If Me._Row2(index) > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                    Me._Row2(index) = Me._Row2(index)
                    ShowMessage(String.Format(Application.InteractionLayer.getResource("20049"), MaxSensorOhm.ToString))

                Else
                    Me._Row2(index) = Me.MaxSensorOhm

                End If
            Else
                Me._Row2(index) = value

                SensorValuesErrorMessage = ""
            End If
            RaisePropertyChanged("Row2[" & index.ToString & "]")
            RaisePropertyChanged("Row2")
        End Set
    End Property

    Private _Row3 As Integer()
    Public Property Row3 As Integer()
        Get
            Return _Row3
        End Get
        Set(value As Integer())
            _Row3 = value
            RaisePropertyChanged("Row3")
        End Set
    End Property

    ''' <summary>
    ''' Same rules as the Row1 indexer, applied to _Row3.
    ''' </summary>
    Public Property Row3(index As Integer) As Integer
        Get
            If (index <= _Row3.Length - 1) Then
                Return _Row3(index)
            End If
            Return 0
        End Get
        Set(value As Integer)
            If Me.MaxSensorOhm < value Then
                If Me._Row3(index) > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                    Me._Row3(index) = Me._Row3(index)
                    ShowMessage(String.Format(Application.InteractionLayer.getResource("20049"), MaxSensorOhm.ToString))

                Else
                    Me._Row3(index) = Me.MaxSensorOhm

                End If
            Else
                Me._Row3(index) = value

                SensorValuesErrorMessage = ""
            End If
            RaisePropertyChanged("Row3[" & index.ToString & "]")
            RaisePropertyChanged("Row3")
        End Set
    End Property

    Private _Row4 As Integer()
    Public Property Row4 As Integer()
        Get
            Return _Row4
        End Get
        Set(value As Integer())
            _Row4 = value
            RaisePropertyChanged("Row4")
        End Set
    End Property

    ''' <summary>
    ''' Same rules as the Row1 indexer, applied to _Row4.
    ''' </summary>
    Public Property Row4(index As Integer) As Integer
        Get
            If (index <= _Row4.Length - 1) Then
                Return _Row4(index)
            End If
            Return 0
        End Get
        Set(value As Integer)
            If Me.MaxSensorOhm < value Then
                If Me._Row4(index) > 0 Then 'BAU-145 Software Acceptance Testing 12_13-3
                    Me._Row4(index) = Me._Row4(index)
                    ShowMessage(String.Format(Application.InteractionLayer.getResource("20049"), MaxSensorOhm.ToString))

                Else
                    Me._Row4(index) = Me.MaxSensorOhm

                End If
            Else
                Me._Row4(index) = value

                SensorValuesErrorMessage = ""
            End If
            RaisePropertyChanged("Row4[" & index.ToString & "]")
            RaisePropertyChanged("Row4")
        End Set
    End Property

    ''' <summary>
    ''' Zero-pads each value to at least 4 characters and follows it with one space, so {7, 12345}
    ''' gives "0007 12345 ". A Nothing row throws.
    ''' </summary>
    Public ReadOnly Property Row1ToString As String
        Get
            Dim toReturn As String = String.Empty
            Dim maxChars As Integer
            For Each i As Integer In Me.Row1
                maxChars = Math.Max(4, i.ToString.Length)
                toReturn += i.ToString.PadLeft(maxChars, "0").PadRight(maxChars + 1, Space(1))
            Next
            Return toReturn
        End Get
    End Property

    ''' <summary>
    ''' Same format as Row1ToString.
    ''' </summary>
    Public ReadOnly Property Row2ToString As String
        Get
            Dim toReturn As String = String.Empty
            Dim maxChars As Integer
            For Each i As Integer In Me.Row2
                maxChars = Math.Max(4, i.ToString.Length)
                toReturn += i.ToString.PadLeft(maxChars, "0").PadRight(maxChars + 1, Space(1))
            Next
            Return toReturn
        End Get
    End Property

    ''' <summary>
    ''' Same format as Row1ToString.
    ''' </summary>
    Public ReadOnly Property Row3ToString As String
        Get
            Dim toReturn As String = String.Empty
            Dim maxChars As Integer
            For Each i As Integer In Me.Row3
                maxChars = Math.Max(4, i.ToString.Length)
                toReturn += i.ToString.PadLeft(maxChars, "0").PadRight(maxChars + 1, Space(1))
            Next
            Return toReturn
        End Get
    End Property

    ''' <summary>
    ''' Same format as Row1ToString.
    ''' </summary>
    Public ReadOnly Property Row4ToString As String
        Get
            Dim toReturn As String = String.Empty
            Dim maxChars As Integer
            For Each i As Integer In Me.Row4
                maxChars = Math.Max(4, i.ToString.Length)
                toReturn += i.ToString.PadLeft(maxChars, "0").PadRight(maxChars + 1, Space(1))
            Next
            Return toReturn
        End Get
    End Property

    ''' <summary>
    ''' Concatenates Row1 to Row4 in order, with two bytes per value and no gaps. Any exception,
    ''' such as an unassigned row, makes the whole result Nothing rather than a partial buffer.
    ''' </summary>
    Public ReadOnly Property Rows As Byte()
        Get

            Dim buffer As Byte() = Nothing

            Try

                ' Allocates two bytes per value: rows of 3, 3, 3 and 3 values give 24 bytes,
                ' indexes 0 to 23.
                ReDim buffer((((Me.Row1.Length) + (Me.Row2.Length) + (Me.Row3.Length) + (Me.Row4.Length)) * 2) - 1)

                Dim offset As Integer = 0

                For i As Integer = 0 To Me.Row1.Length - 1

                    ' Only the first two bytes returned by fromUIToBytes are copied; a shorter
                    ' result makes ConstrainedCopy throw, so the property returns Nothing.
                    Array.ConstrainedCopy(Common.Utility.fromUIToBytes((Me.Row1(i))), 0, buffer, offset, 2)

                    offset += 2

                Next

                For i As Integer = 0 To Me.Row2.Length - 1

                    Array.ConstrainedCopy(Common.Utility.fromUIToBytes((Me.Row2(i))), 0, buffer, offset, 2)

                    offset += 2

                Next

                For i As Integer = 0 To Me.Row3.Length - 1

                    Array.ConstrainedCopy(Common.Utility.fromUIToBytes((Me.Row3(i))), 0, buffer, offset, 2)

                    offset += 2

                Next

                For i As Integer = 0 To Me.Row4.Length - 1

                    Array.ConstrainedCopy(Common.Utility.fromUIToBytes((Me.Row4(i))), 0, buffer, offset, 2)

                    offset += 2

                Next

            Catch ex As Exception
                buffer = Nothing
            End Try

            Return buffer

        End Get
    End Property

    ''' <summary>
    ''' Builds a 128-byte array in four 32-byte blocks starting at offsets 1, 33, 65 and 97. Each
    ''' character goes to an odd offset, and the even bytes stay 0.
    ''' </summary>
    Public ReadOnly Property LabelsBuffer As Byte()
        Get
            Dim toReturn As Byte() = New Byte(127) {}
            Dim offset As Integer = 1
            Try
                Dim strRowLabel1 As String
                Dim strRowLabel2 As String
                Dim strRowLabel3 As String
                Dim strRowLabel4 As String

                ' PadLeft right-aligns the label in 10 characters, and the 6 extra spaces make a
                ' 16-character string that fills one 32-byte block.
                strRowLabel1 = Me.RowLabel1.PadLeft(10, Space(1)) + Space(6)
                For Each c As Char In strRowLabel1
                    ' Only offsets 1 to 19, the first 10 characters, receive character codes; the
                    ' 6 trailing spaces are written as 0. A label longer than 10 characters is not
                    ' cut by PadLeft. It pushes the later blocks forward, and because the cut-offs
                    ' are fixed offsets, fewer characters of the next label survive.
                    toReturn(offset) = If(offset < 21, Asc(c), 0)
                    offset += 2
                Next

                strRowLabel2 = Me.RowLabel2.PadLeft(10, Space(1)) + Space(6)
                For Each c As Char In strRowLabel2
                    ' The cut-off at 53 keeps offsets 33 to 51, the ten characters of the second
                    ' block.
                    toReturn(offset) = If(offset < 53, Asc(c), 0)
                    offset += 2
                Next

                strRowLabel3 = Me.RowLabel3.PadLeft(10, Space(1)) + Space(6)
                For Each c As Char In strRowLabel3
                    ' The cut-off at 85 keeps offsets 65 to 83.
                    toReturn(offset) = If(offset < 85, Asc(c), 0)
                    offset += 2
                Next

                strRowLabel4 = Me.RowLabel4.PadLeft(10, Space(1)) + Space(6)
                For Each c As Char In strRowLabel4
                    ' The cut-off at 117 keeps offsets 97 to 115. Running past index 127, or a
                    ' character whose Asc code does not fit a Byte, throws and makes the result
                    ' Nothing.
                    toReturn(offset) = If(offset < 117, Asc(c), 0)
                    offset += 2
                Next

            Catch ex As Exception
                toReturn = Nothing
            End Try
            Return toReturn
        End Get
    End Property

    ''' <summary>
    ''' Builds 512 bytes in four 128-byte blocks, one per row, starting at 1, 129, 257 and 385. Each
    ''' value uses 4 bytes: n(0) goes at the offset and n(1) two bytes later, so 32 values fill a
    ''' block exactly.
    ''' </summary>
    Public ReadOnly Property Buffer As Byte()
        Get
            Dim toReturn As Byte() = New Byte(511) {}
            Dim n() As Byte
            Dim offset As Integer = 1
            Try

                For Each ci As Integer In Me.Row1
                    n = Common.Utility.fromUIToBytes(ci)
                    ' For a Row1 value at index 0, the two bytes land at indexes 1 and 3, and
                    ' indexes 0 and 2 stay 0.
                    toReturn(offset) = n(0)
                    toReturn(offset + 2) = n(1)
                    offset += 4
                Next

                ' Each block starts at a fixed offset whatever the previous row's length, so a
                ' shorter row leaves its unused tail as zeros. A Row1 longer than 32 values runs
                ' into this block, and those bytes are then overwritten by Row2.
                offset = 129
                For Each ci As Integer In Me.Row2
                    n = Common.Utility.fromUIToBytes(ci)
                    toReturn(offset) = n(0)
                    toReturn(offset + 2) = n(1)
                    offset += 4
                Next

                offset = 257
                For Each ci As Integer In Me.Row3
                    n = Common.Utility.fromUIToBytes(ci)
                    toReturn(offset) = n(0)
                    toReturn(offset + 2) = n(1)
                    offset += 4
                Next

                ' A Row4 with more than 32 values writes past index 511 and throws, so the
                ' property returns Nothing.
                offset = 385
                For Each ci As Integer In Me.Row4
                    n = Common.Utility.fromUIToBytes(ci)
                    toReturn(offset) = n(0)
                    toReturn(offset + 2) = n(1)
                    offset += 4
                Next

            Catch ex As Exception
                toReturn = Nothing
            End Try
            Return toReturn
        End Get
    End Property

#End Region

    Private _sensorValuesErrorMessage As String = String.Empty
    ''' <summary>
    ''' Within this class it is only ever cleared, by any accepted write through the indexed row
    ''' setters.
    ''' </summary>
    Public Property SensorValuesErrorMessage As String
        Get
            Return _sensorValuesErrorMessage
        End Get
        Set(value As String)
            _sensorValuesErrorMessage = value
            RaisePropertyChanged("SensorValuesErrorMessage")
        End Set
    End Property

    ''' <summary>
    ''' BeginInvoke queues the dialog on the calling thread's dispatcher and returns at once, so the
    ''' property setters finish, including their PropertyChanged, before the dialog appears. The
    ''' dialog shows only when that thread processes its dispatcher queue.
    ''' </summary>
    Public Shared Sub ShowMessage(errorMsg As String)

        Dispatcher.CurrentDispatcher.BeginInvoke(New Action(Sub()
                                                                MessageBox.Show(errorMsg,
                                                                                Application.InteractionLayer.ApplicationTitle,
                                                                                MessageBoxButton.OK,
                                                                                MessageBoxImage.Error)
                                                            End Sub))

    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' The names are plain strings and must match the property or indexer path that a binding uses;
    ''' RaiseEvent does nothing when no handler is attached.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

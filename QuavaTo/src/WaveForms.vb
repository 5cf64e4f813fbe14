' Owns an observable list of WaveForm entries for a device, created empty in the constructor,
' together with a base address and a starting DataComplexMeasure that callers store and read back.
' UpdateLineSeriesFromValues converts raw byte samples into chart points.
Imports System.Collections.ObjectModel
Imports OxyPlot

Public Class WaveForms

    Private _device As Device = Nothing

    Private _waveformList As ObservableCollection(Of WaveForm) = Nothing
    Private _BaseAddress As Long
    Private _StartComplexMeasure As QueueItem.DataComplexMeasure

    Public Property BaseAddress As Long
        Get
            Return Me._BaseAddress
        End Get
        Set(value As Long)
            Me._BaseAddress = value
        End Set

    End Property

    Public Property StartComplexMeasure As QueueItem.DataComplexMeasure
        Get
            Return Me._StartComplexMeasure
        End Get
        Set(value As QueueItem.DataComplexMeasure)
            Me._StartComplexMeasure = value
        End Set
    End Property

    Public Property WaveFormList As ObservableCollection(Of WaveForm)
        Get
            Return Me._waveformList
        End Get
        Set(value As ObservableCollection(Of WaveForm))
            Me._waveformList = value

        End Set
    End Property

    Public Sub New(device As Device)
        Me._device = device
        Me._waveformList = New ObservableCollection(Of WaveForm)
        Return
    End Sub

    ''' <summary>
    ''' Each byte becomes one point whose Y is the byte value and whose X grows by 10 from 0, so {5,
    ''' 200, 17} gives (0,5), (10,200) and (20,17). An empty array gives an empty list, and a
    ''' Nothing array throws from the loop, which the Catch rethrows.
    ''' </summary>
    Public Function UpdateLineSeriesFromValues(pointValues As Byte()) As List(Of DataPoint)

        Dim dataPoints As List(Of DataPoint) = Nothing

        Dim tmpTime As Double = 0.0

        Try

            dataPoints = New List(Of DataPoint)

            For Each bVal As Byte In pointValues
                dataPoints.Add(New DataPoint(tmpTime, CDbl(bVal)))
                tmpTime += 10.0
            Next

        Catch ex As Exception
            Throw ex
        End Try

        Return dataPoints

    End Function

End Class

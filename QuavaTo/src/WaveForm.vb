' Represents one captured waveform, identified by an index and a capture time, and holds three
' channels of raw byte samples alongside their OxyPlot chart points. Only IndexOnda, DateOnda and
' IsEmpty raise PropertyChanged. The sample arrays and point lists are replaced silently, so a
' view bound to them sees new data only when it reads them again.
Imports System.ComponentModel
Imports OxyPlot

Public Class WaveForm
    Implements INotifyPropertyChanged

    Private _indexOnda As Integer

    Public Property IndexOnda As Integer
        Get
            Return Me._indexOnda
        End Get
        Set(value As Integer)
            Me._indexOnda = value
            RaisePropertyChanged("IndexOnda")
        End Set
    End Property


    Private _dateOnda As DateTime

    Public Property DateOnda As DateTime
        Get
            Return Me._dateOnda
        End Get
        Set(value As DateTime)
            Me._dateOnda = value
            RaisePropertyChanged("DateOnda")
        End Set
    End Property

    ''' <summary>
    ''' Computed on each read as the index, a dash, then the date in the culture's general long-time
    ''' pattern, such as "3 - " followed by the date. Neither setter above raises this name.
    ''' </summary>
    Public ReadOnly Property DescrizioneOnda As String
        Get
            Return String.Format("{0} - {1}", Me._indexOnda.ToString, Me._dateOnda.ToString("G"))
        End Get
    End Property

    ''' <summary>
    ''' Raw channel samples; WaveForms.UpdateLineSeriesFromValues turns an array like this into a
    ''' point list of the kind the DataPoints properties hold.
    ''' </summary>
    Private _ondaL1Points() As Byte

    Public Property OndaL1Points As Byte()
        Get
            Return Me._ondaL1Points
        End Get
        Set(value As Byte())
            Me._ondaL1Points = value
        End Set
    End Property

    Private _ondaL2Points As Byte()

    Public Property OndaL2Points As Byte()
        Get
            Return Me._ondaL2Points
        End Get
        Set(value As Byte())
            Me._ondaL2Points = value
        End Set
    End Property

    Private _ondaL3Points As Byte()

    Public Property OndaL3Points As Byte()
        Get
            Return Me._ondaL3Points
        End Get
        Set(value As Byte())
            Me._ondaL3Points = value
        End Set
    End Property

    Private _ondaL1DataPoints As List(Of DataPoint)

    Public Property OndaL1DataPoints As List(Of DataPoint)
        Get
            Return Me._ondaL1DataPoints
        End Get
        Set(value As List(Of DataPoint))
            Me._ondaL1DataPoints = value
        End Set
    End Property


    Private _ondaL2DataPoints As List(Of DataPoint)

    Public Property OndaL2DataPoints As List(Of DataPoint)
        Get
            Return Me._ondaL2DataPoints
        End Get
        Set(value As List(Of DataPoint))
            Me._ondaL2DataPoints = value
        End Set
    End Property


    Private _ondaL3DataPoints As List(Of DataPoint)

    Public Property OndaL3DataPoints As List(Of DataPoint)
        Get
            Return Me._ondaL3DataPoints
        End Get
        Set(value As List(Of DataPoint))
            Me._ondaL3DataPoints = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True, so a new instance counts as empty until a caller clears the flag.
    ''' </summary>
    Private _isEmpty As Boolean = True

    Public Property IsEmpty As Boolean
        Get
            Return Me._isEmpty
        End Get
        Set(value As Boolean)
            Me._isEmpty = value
            RaisePropertyChanged("IsEmpty")
        End Set
    End Property

    Public Event PropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Sets the field rather than the property, so no event fires, and DateOnda stays at the
    ''' default minimum value of DateTime.
    ''' </summary>
    Sub New(indexOnda As Integer)
        Me._indexOnda = indexOnda
    End Sub

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

' Backs a trend chart view with eight parallel slots, each pairing a unit-of-measure choice with a
' measure choice, a color and a visibility flag. Choosing a unit in a slot filters the full
' measure list into that slot's list and selects its first entry. Selecting a measure stamps its
' Tag settings with the slot number and color and adds it to TrendingMeasuresShown, the collection
' shared by all slots. One measure id cannot be plotted from two slots: a duplicate pick is later
' reset to the slot's id -1 entry through the dispatcher. Start and stop availability is computed
' from the device's last read result, its channel state, the shown collection and the running
' flag, so setters that change these raise change notifications for IsStartEnabled and
' IsStopEnabled.
Imports System.Globalization
Imports System.Windows.Media
Imports System.Windows.Threading
Imports Common

Imports OxyPlot
Imports OxyPlot.Axes
Imports System.ComponentModel
Imports Xceed.Wpf.Toolkit
Imports System.Collections.ObjectModel
Imports OfficeOpenXml

Imports System.Windows
Imports OxyPlot.Annotations

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

    Private Const NO_UM As String = "No UM"


    Private _plotModel As PlotModel

    ''' <summary>
    ''' Declared WithEvents so handler methods in the class can attach to the axis events through
    ''' Handles clauses.
    ''' </summary>
    Private WithEvents _dateAxis As DateTimeAxis
    Private WithEvents _yAxis As LinearAxis

    ''' <summary>
    ''' Read by both the IsStartEnabled and IsStopEnabled getters, so it decides which of the two
    ''' can be true.
    ''' </summary>
    Private _isGraphRunning As Boolean

    Private _isGraphSaveEnabled As Boolean


    ''' <summary>
    ''' One flag drives both buttons, because IsStopEnabled reads its negation.
    ''' </summary>
    Private _isStartEnabled As Boolean
    Private _isStopEnabled As Boolean

    Private _colorItems As ObservableCollection(Of ColorItem)

    Private _mDictScale As Dictionary(Of String, List(Of String))

    ''' <summary>
    ''' Per-slot selected measure. It stays Nothing until the slot's first accepted selection, and
    ''' the property getter substitutes a placeholder in that case.
    ''' </summary>
    Private _trendingMeasure1Selected As Measure
    Private _trendingMeasure2Selected As Measure
    Private _trendingMeasure3Selected As Measure
    Private _trendingMeasure4Selected As Measure
    Private _trendingMeasure5Selected As Measure
    Private _trendingMeasure6Selected As Measure
    Private _trendingMeasure7Selected As Measure
    Private _trendingMeasure8Selected As Measure

    Private _trendingMeasure1Value As String
    Private _trendingMeasure2Value As String
    Private _trendingMeasure3Value As String
    Private _trendingMeasure4Value As String
    Private _trendingMeasure5Value As String
    Private _trendingMeasure6Value As String
    Private _trendingMeasure7Value As String
    Private _trendingMeasure8Value As String

    ''' <summary>
    ''' Per-slot flag that is set true only while the slot holds a real measure, meaning an id other
    ''' than -1.
    ''' </summary>
    Private _lineSerieVisibility1 As Boolean
    Private _lineSerieVisibility2 As Boolean
    Private _lineSerieVisibility3 As Boolean
    Private _lineSerieVisibility4 As Boolean
    Private _lineSerieVisibility5 As Boolean
    Private _lineSerieVisibility6 As Boolean
    Private _lineSerieVisibility7 As Boolean
    Private _lineSerieVisibility8 As Boolean

    ''' <summary>
    ''' Per-slot color, written as a string into the measure's TrendGraphSettings.LineSerieColor
    ''' when the measure is selected.
    ''' </summary>
    Private _selectedColor1 As Color
    Private _selectedColor2 As Color
    Private _selectedColor3 As Color
    Private _selectedColor4 As Color
    Private _selectedColor5 As Color
    Private _selectedColor6 As Color
    Private _selectedColor7 As Color
    Private _selectedColor8 As Color

    ''' <summary>
    ''' Source list that GetMeasureListByUm filters to build each slot's own list.
    ''' </summary>
    Private _trendingMeasuresFullToShow As ObservableCollection(Of Measure)

    ''' <summary>
    ''' Per-slot measure lists, one for each combo box, rebuilt whenever the slot's unit changes.
    ''' </summary>
    Private _trendingMeasures1ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures2ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures3ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures4ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures5ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures6ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures7ToShow As ObservableCollection(Of Measure)
    Private _trendingMeasures8ToShow As ObservableCollection(Of Measure)

    ''' <summary>
    ''' Measures currently plotted, shared across all slots. Membership decides whether a measure's
    ''' Tag is reset and whether a new pick duplicates another slot.
    ''' </summary>
    Private _trendingMeasuresShown As ObservableCollection(Of Measure)

    Private _timer As DispatcherTimer

    Private _umToShow As List(Of String)
    ''' <summary>
    ''' Per-slot unit choice. The SELECT_UM value means no unit has been chosen, which keeps the
    ''' slot's measure combo disabled.
    ''' </summary>
    Private _um1Selected As String
    Private _um2Selected As String
    Private _um3Selected As String
    Private _um4Selected As String
    Private _um5Selected As String
    Private _um6Selected As String
    Private _um7Selected As String
    Private _um8Selected As String

    Private _deviceSelect As DelegateCommand
    Private _startPlot As DelegateCommand
    Private _stopPlot As DelegateCommand
    Private _saveGraph As DelegateCommand
    Private _resetYAxe As DelegateCommand
    Private _exportGraphDataToXls As DelegateCommand
    Private _saveChartsData As DelegateCommand
    Private _loadChartsData As DelegateCommand


    Public Property UmToShow As List(Of String)
        Get
            Return _umToShow
        End Get
        Set(value As List(Of String))
            _umToShow = value
            RaisePropertyChanged("UmToShow")
        End Set
    End Property

    Public Property Um1Selected As String
        Get
            Return _um1Selected
        End Get
        Set(value As String)
            ' The order of steps matters. Store the unit, rebuild the slot list when a real unit
            ' is chosen (its setter resets the Tags of measures not currently plotted), then
            ' select the list's first entry. Finally notify AllowMeasure1Selection, which has no
            ' setter of its own. If the list is empty, FirstOrDefault gives Nothing and the
            ' selection setter leaves the previous measure in place.
            _um1Selected = value
            RaisePropertyChanged("Um1Selected")
            ' When the value is SELECT_UM, the slot keeps its current list, and the next line
            ' still reselects that list's first entry.
            If value <> SELECT_UM Then TrendingMeasures1ToShow = GetMeasureListByUm(_um1Selected, _trendingMeasuresFullToShow)
            TrendingMeasure1Selected = TrendingMeasures1ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure1Selection")
        End Set
    End Property

    ''' <summary>
    ''' Slots 2 to 8 repeat slot 1's steps, each with its own fields and notifications.
    ''' </summary>
    Public Property Um2Selected As String
        Get
            Return _um2Selected
        End Get
        Set(value As String)
            _um2Selected = value
            RaisePropertyChanged("Um2Selected")
            If value <> SELECT_UM Then TrendingMeasures2ToShow = GetMeasureListByUm(_um2Selected, _trendingMeasuresFullToShow)
            TrendingMeasure2Selected = TrendingMeasures2ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure2Selection")
        End Set
    End Property

    Public Property Um3Selected As String
        Get
            Return _um3Selected
        End Get
        Set(value As String)
            _um3Selected = value
            RaisePropertyChanged("Um3Selected")
            If value <> SELECT_UM Then TrendingMeasures3ToShow = GetMeasureListByUm(_um3Selected, _trendingMeasuresFullToShow)
            TrendingMeasure3Selected = TrendingMeasures3ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure3Selection")
        End Set
    End Property

    Public Property Um4Selected As String
        Get
            Return _um4Selected
        End Get
        Set(value As String)
            _um4Selected = value
            RaisePropertyChanged("Um4Selected")
            If value <> SELECT_UM Then TrendingMeasures4ToShow = GetMeasureListByUm(_um4Selected, _trendingMeasuresFullToShow)
            TrendingMeasure4Selected = TrendingMeasures4ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure4Selection")
        End Set
    End Property

    Public Property Um5Selected As String
        Get
            Return _um5Selected
        End Get
        Set(value As String)
            _um5Selected = value
            RaisePropertyChanged("Um5Selected")
            If value <> SELECT_UM Then TrendingMeasures5ToShow = GetMeasureListByUm(_um5Selected, _trendingMeasuresFullToShow)
            TrendingMeasure5Selected = TrendingMeasures5ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure5Selection")
        End Set
    End Property

    Public Property Um6Selected As String
        Get
            Return _um6Selected
        End Get
        Set(value As String)
            _um6Selected = value
            RaisePropertyChanged("Um6Selected")
            If value <> SELECT_UM Then TrendingMeasures6ToShow = GetMeasureListByUm(_um6Selected, _trendingMeasuresFullToShow)
            TrendingMeasure6Selected = TrendingMeasures6ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure6Selection")
        End Set
    End Property

    Public Property Um7Selected As String
        Get
            Return _um7Selected
        End Get
        Set(value As String)
            _um7Selected = value
            RaisePropertyChanged("Um7Selected")
            If value <> SELECT_UM Then TrendingMeasures7ToShow = GetMeasureListByUm(_um7Selected, _trendingMeasuresFullToShow)
            TrendingMeasure7Selected = TrendingMeasures7ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure7Selection")
        End Set
    End Property

    Public Property Um8Selected As String
        Get
            Return _um8Selected
        End Get
        Set(value As String)
            _um8Selected = value
            RaisePropertyChanged("Um8Selected")
            If value <> SELECT_UM Then TrendingMeasures8ToShow = GetMeasureListByUm(_um8Selected, _trendingMeasuresFullToShow)
            TrendingMeasure8Selected = TrendingMeasures8ToShow.FirstOrDefault()
            RaisePropertyChanged("AllowMeasure8Selection")
        End Set
    End Property

    Public Property TrendingMeasures1ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures1ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            ' Measures not plotted right now get fresh TrendGraphSettings, so settings left from
            ' an earlier pick are dropped. Measures already plotted from another slot keep their
            ' Tag, so that slot's color and visibility survive. The value must not be Nothing, or
            ' the loop throws.
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures1ToShow = value

            ' Slot 1 selects the new list's first entry right away. The setters for slots 2 to 8
            ' leave that step to their Um setter.
            TrendingMeasure1Selected = value.FirstOrDefault()

            RaisePropertyChanged("TrendingMeasures1ToShow")
        End Set

    End Property

    Public Property TrendingMeasures2ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures2ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures2ToShow = value
            RaisePropertyChanged("TrendingMeasures2ToShow")
        End Set
    End Property

    Public Property TrendingMeasures3ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures3ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures3ToShow = value
            RaisePropertyChanged("TrendingMeasures3ToShow")
        End Set
    End Property

    Public Property TrendingMeasures4ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures4ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures4ToShow = value
            RaisePropertyChanged("TrendingMeasures4ToShow")
        End Set
    End Property

    Public Property TrendingMeasures5ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures5ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures5ToShow = value
            RaisePropertyChanged("TrendingMeasures5ToShow")
        End Set
    End Property

    Public Property TrendingMeasures6ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures6ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures6ToShow = value
            RaisePropertyChanged("TrendingMeasures6ToShow")
        End Set
    End Property

    Public Property TrendingMeasures7ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures7ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures7ToShow = value
            RaisePropertyChanged("TrendingMeasures7ToShow")
        End Set
    End Property

    Public Property TrendingMeasures8ToShow As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasures8ToShow
        End Get
        Set(value As ObservableCollection(Of Measure))
            For Each m As Measure In value
                If Not TrendingMeasuresShown.Contains(m) Then m.Tag = New TrendGraphSettings
            Next

            _trendingMeasures8ToShow = value
            RaisePropertyChanged("TrendingMeasures8ToShow")
        End Set
    End Property

    ''' <summary>
    ''' Replacing the whole collection notifies bindings. Adding or removing items relies on the
    ''' ObservableCollection's own change events.
    ''' </summary>
    Public Property TrendingMeasuresShown As ObservableCollection(Of Measure)
        Get
            Return _trendingMeasuresShown
        End Get
        Set(value As ObservableCollection(Of Measure))
            _trendingMeasuresShown = value
            RaisePropertyChanged("TrendingMeasuresShown")
        End Set
    End Property

    ''' <summary>
    ''' True only once a real unit is chosen. Because the property has no setter, Um1Selected raises
    ''' its change notification.
    ''' </summary>
    Public ReadOnly Property AllowMeasure1Selection As Boolean
        Get
            Return Um1Selected IsNot Nothing AndAlso Um1Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure2Selection As Boolean
        Get
            Return Um2Selected IsNot Nothing AndAlso Um2Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure3Selection As Boolean
        Get
            Return Um3Selected IsNot Nothing AndAlso Um3Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure4Selection As Boolean
        Get
            Return Um4Selected IsNot Nothing AndAlso Um4Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure5Selection As Boolean
        Get
            Return Um5Selected IsNot Nothing AndAlso Um5Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure6Selection As Boolean
        Get
            Return Um6Selected IsNot Nothing AndAlso Um6Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure7Selection As Boolean
        Get
            Return Um7Selected IsNot Nothing AndAlso Um7Selected <> SELECT_UM
        End Get
    End Property

    Public ReadOnly Property AllowMeasure8Selection As Boolean
        Get
            Return Um8Selected IsNot Nothing AndAlso Um8Selected <> SELECT_UM
        End Get
    End Property

    Public Property PlotModel As PlotModel
        Get
            Return _plotModel
        End Get
        Set(value As PlotModel)
            _plotModel = value
            RaisePropertyChanged("PlotModel")
        End Set
    End Property

    Public Property IsGraphRunning As Boolean
        Get
            Return _isGraphRunning
        End Get
        Set(value As Boolean)
            _isGraphRunning = value
            RaisePropertyChanged("IsGraphRunning")
        End Set
    End Property

    Public Property IsGraphSaveEnabled As String
        Get
            Return _isGraphSaveEnabled
        End Get
        Set(value As String)
            _isGraphSaveEnabled = value
            RaisePropertyChanged("IsGraphSaveEnabled")
        End Set
    End Property

    Public Property IsStartEnabled As Boolean
        Get
            ' And does not short-circuit, so every operand is evaluated even after an earlier one
            ' is false, and Device must be set. Example: flag True, last read successful, two
            ' measures shown, not running and channel open gives True. Once the graph is running,
            ' the same state gives False.
            Return _isStartEnabled And
                   CBool(New EsitoUltimaLetturaToBooleanConverter().Convert(Me.Device.EsitoUltimaLettura, GetType(Boolean), Nothing, CultureInfo.CurrentCulture)) And
                   TrendingMeasuresShown.Count > 0 And
                   Not _isGraphRunning And
                   _device.IsChannelOpen
        End Get
        Set(value As Boolean)
            ' IsStopEnabled is notified too because it reads the negated flag. AnnotationsInChart
            ' is notified so the annotation toggle refreshes with the buttons.
            _isStartEnabled = value
            RaisePropertyChanged("IsStartEnabled")
            RaisePropertyChanged("IsStopEnabled")
            RaisePropertyChanged("AnnotationsInChart")
        End Set
    End Property

    Public Property IsStopEnabled As Boolean
        Get
            ' IsStopEnabled is the mirror of IsStartEnabled: it needs the start flag cleared and
            ' the graph running, with the same device and shown-measure conditions.
            Return Not _isStartEnabled And
                   CBool(New EsitoUltimaLetturaToBooleanConverter().Convert(Me.Device.EsitoUltimaLettura, GetType(Boolean), Nothing, CultureInfo.CurrentCulture)) And
                   TrendingMeasuresShown.Count > 0 And
                   _isGraphRunning And
                   _device.IsChannelOpen
        End Get
        Set(value As Boolean)
            _isStopEnabled = value
            RaisePropertyChanged("IsStopEnabled")
        End Set
    End Property

    Public Property AnnotationsInChart As Boolean
        Get
            ' Derived from the chart itself rather than a field, so PlotModel must be assigned
            ' before this is read.
            Return PlotModel.Annotations IsNot Nothing AndAlso PlotModel.Annotations.Count > 0
        End Get
        Set(value As Boolean)
            If value Then
                ' Turning annotations on asks SetMinMaxAnnotationsOnSeries to add them, passing
                ' Nothing.
                SetMinMaxAnnotationsOnSeries(Nothing)
            Else
                ' Turning them off removes every annotation. InvalidatePlot(True) then redraws the
                ' chart with its data refreshed.
                PlotModel.Annotations.Clear()
                PlotModel.InvalidatePlot(True)
            End If
            RaisePropertyChanged("AnnotationsInChart")
        End Set
    End Property

    Public ReadOnly Property ColorItems As ObservableCollection(Of ColorItem)
        Get
            Return _colorItems
        End Get
    End Property

    Public Property SecTimeBaseActual As Integer
        Get
            Return _secTimeBaseActual
        End Get
        Set(value As Integer)
            ' Stored without a change notification, so bound views won't see updates made from
            ' code.
            _secTimeBaseActual = value
        End Set
    End Property



    Public Property SecTimeBase As Integer
        Get
            Return _secTimeBase
        End Get
        Set(value As Integer)
            _secTimeBase = value

            RaisePropertyChanged("SecTimeBase")
        End Set
    End Property

    Public Property TimeAcquisitionMin As Integer
        Get
            Return _timeAcquisitionMin
        End Get
        Set(value As Integer)
            _timeAcquisitionMin = value
            ' The total duration is recomputed from both parts whenever either part changes.
            ' Example: 2 minutes and 15 seconds gives 15 + 2*60 = 135 seconds.
            _timeDurationInSec = _timeAcquisitionSec + (_timeAcquisitionMin * 60)
            RaisePropertyChanged("TimeAcquisitionMin")
        End Set
    End Property

    Public Property TimeAcquisitionSec As Integer
        Get
            Return _timeAcquisitionSec
        End Get
        Set(value As Integer)
            _timeAcquisitionSec = value
            _timeDurationInSec = _timeAcquisitionSec + (_timeAcquisitionMin * 60)
            RaisePropertyChanged("TimeAcquisitionSec")
        End Set
    End Property

    Public Property UseAutoScale As Boolean
        Get
            Return _useAutoScale
        End Get
        Set(value As Boolean)
            _useAutoScale = value
            RaisePropertyChanged("UseAutoScale")
        End Set
    End Property

    Public Property TrendingMeasure1Selected As Measure
        Get

            ' With no selection, a new placeholder Measure with id -99 and an empty name is
            ' returned on every call, so bindings never receive Nothing.
            Return If(_trendingMeasure1Selected Is Nothing,
                      New Measure(_device.IdDispositivo, -99, ""),
                      _trendingMeasure1Selected)

        End Get
        Set(value As Measure)

            ' A Nothing value, such as FirstOrDefault on an empty list, is ignored, and the slot
            ' keeps its current selection.
            If (value Is Nothing) Then Return

            ' The slot's previous measure is removed first, so picking the same measure again in
            ' this slot is not taken as a duplicate of itself. The field is read directly so the
            ' -99 placeholder is never involved.
            If (TrendingMeasuresShown.Contains(_trendingMeasure1Selected)) Then
                TrendingMeasuresShown.Remove(_trendingMeasure1Selected)
            End If

            ' A match here means another slot already plots this id. The slot is cleared, and a
            ' reselect of the list's -1 entry is posted at ApplicationIdle so it runs after the
            ' current binding update completes. Example: slot 2 plots id 7 and the user picks 7 in
            ' slot 1, so slot 1 falls back to its -1 entry. The -1 entries are never added to the
            ' shown collection, so the deferred call cannot trip this check again.
            If TrendingMeasuresShown.FirstOrDefault(Function(x) x.IdMisura = value.IdMisura) IsNot Nothing Then
                _trendingMeasure1Selected = Nothing

                Application.Current.Dispatcher.BeginInvoke(
                    New Action(Sub() TrendingMeasure1Selected = TrendingMeasures1ToShow.FirstOrDefault(Function(m As Measure) m.IdMisura = -1)),
                    DispatcherPriority.ApplicationIdle)

                Return
            End If

            ' Id -1 is the slot's "no measure" entry. It is stored as the selection but not
            ' plotted. The casts expect Tag to hold TrendGraphSettings, which the list setter
            ' assigns. IdComboSelector records that slot 1 owns the series.
            If value.IdMisura <> -1 Then
                DirectCast(value.Tag, TrendGraphSettings).IdComboSelector = 1
                DirectCast(value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor1.ToString()
                DirectCast(value.Tag, TrendGraphSettings).IsLineVisible = value.IdMisura <> -1

                TrendingMeasuresShown.Add(value)
            End If

            _trendingMeasure1Selected = value

            ' The visibility flag turns false when the -1 entry is chosen, hiding this slot's
            ' series.
            LineSerieVisibility1 = value.IdMisura <> -1

            RaisePropertyChanged("TrendingMeasure1Selected")

            ' Start and stop availability depends on how many measures are shown, which may have
            ' just changed.
            RaisePropertyChanged("IsStartEnabled")
            RaisePropertyChanged("IsStopEnabled")

        End Set
    End Property


    ''' <summary>
    ''' Same selection rules as slot 1. Its measures are tagged with slot number 2 and
    ''' SelectedColor2, and LineSerieVisibility2 is driven.
    ''' </summary>
    Public Property TrendingMeasure2Selected As Measure
        Get
            Return If(_trendingMeasure2Selected Is Nothing,
                      New Measure(_device.IdDispositivo, -99, ""),
                      _trendingMeasure2Selected)
        End Get
        Set(value As Measure)
            If (value Is Nothing) Then Return
            If TrendingMeasuresShown.Contains(_trendingMeasure2Selected) Then
                TrendingMeasuresShown.Remove(_trendingMeasure2Selected)
            End If

            ' Duplicate ids are matched across every other slot. A clash defers a fallback to this
            ' list's -1 entry; if the list has no such entry, the deferred call passes Nothing and
            ' changes nothing.
            If TrendingMeasuresShown.FirstOrDefault(Function(x) x.IdMisura = value.IdMisura) IsNot Nothing Then
                _trendingMeasure2Selected = Nothing

                Application.Current.Dispatcher.BeginInvoke(
                    New Action(Sub() TrendingMeasure2Selected = TrendingMeasures2ToShow.FirstOrDefault(Function(m As Measure) m.IdMisura = -1)),
                    DispatcherPriority.ApplicationIdle)

                Return
            End If

            If value.IdMisura <> -1 Then
                DirectCast(value.Tag, TrendGraphSettings).IdComboSelector = 2
                DirectCast(value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor2.ToString()
                DirectCast(value.Tag, TrendGraphSettings).IsLineVisible = value.IdMisura <> -1

                TrendingMeasuresShown.Add(value)
            End If

            _trendingMeasure2Selected = value

            LineSerieVisibility2 = value.IdMisura <> -1

            RaisePropertyChanged("TrendingMeasure2Selected")
            RaisePropertyChanged("IsStartEnabled")
            RaisePropertyChanged("IsStopEnabled")

        End Set
    End Property
End Class

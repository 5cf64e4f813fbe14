' Holds the bindable state of the trend chart's measure slots: the measure picked in each slot,
' its displayed value text, its line colour and whether its line is visible. Picking a measure
' moves it into the shared TrendingMeasuresShown list and stamps its TrendGraphSettings tag with
' the slot number, colour and visibility. A measure already shown by another slot is refused by
' resetting the slot to its -1 entry through the dispatcher at idle priority.
' TrendingMeasuresShown is the shared state: each slot's previous pick leaves it before the new
' pick is checked. LineSerieVisibility1 looks up settings there by IdMisura and then matches the
' OxyPlot series whose Tag holds that id; when the graph is not running it also refreshes axes,
' min/max annotations and the plot.
Imports System.Windows
Imports System.Windows.Media
Imports Common
Imports OxyPlot
Imports OxyPlot.Annotations
Imports OxyPlot.Axes
Imports OxyPlot.Series

Partial Public Class ViewModelTrend
    Inherits BaseViewModel

    ''' <summary>
    ''' The getter returns the stored measure, or a fresh placeholder with IdMisura -99 and empty
    ''' text, so bindings never read Nothing. The placeholder is a new instance on every read, so it
    ''' never equals a list item by reference.
    ''' </summary>
    Public Property TrendingMeasure3Selected As Measure
        Get
            If _trendingMeasure3Selected IsNot Nothing Then
                Return _trendingMeasure3Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            ' Nothing is ignored entirely, so the slot keeps its current measure when a combo
            ' clears its selection.
            If Value IsNot Nothing Then
                ' The slot's previous measure leaves the shared list before the duplicate check,
                ' so re-picking it is allowed. For example, if slot 3 holds id 10 and id 10 is
                ' picked again, it is removed, not found below, then re-added with fresh settings.
                If TrendingMeasuresShown.Contains(_trendingMeasure3Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure3Selected)

                ' The id is found only when another slot shows it. For example, if slot 4 holds id
                ' 20 and id 20 is picked here, slot 3's old measure has already been removed and
                ' the slot is reset to -1.
                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure3Selected = Nothing

                    ' Running the reset at ApplicationIdle lets this setter return and
                    ' higher-priority dispatcher work finish before the property is set again,
                    ' instead of re-entering it now. No notification is raised until then. If the
                    ' list has no -1 entry, FirstOrDefault yields Nothing, which the setter
                    ' ignores, and the getter keeps returning the -99 placeholder.
                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure3Selected =
                                           TrendingMeasures3ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)
                Else
                    ' The -1 entry is never added to the shown list; choosing it only empties the
                    ' slot and hides its line.
                    If Value.IdMisura <> -1 Then
                        ' Every selectable measure other than -1 must carry a TrendGraphSettings
                        ' in Tag. Another type makes CType throw, and a missing tag fails on this
                        ' assignment.
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 3
                        ' The colour is captured as text when the measure is picked; a later
                        ' change to SelectedColor3 is not written into this tag by this setter.
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor3.ToString
                        ' Inside this branch the comparison is always True, so a newly picked line
                        ' starts visible.
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure3Selected = Value

                    ' The field is stored before the visibility is set. LineSerieVisibility1 reads
                    ' the selected measure to find its settings and series, so with this order the
                    ' visibility code acts on the new measure, not the old one.
                    LineSerieVisibility3 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure3Selected")
                    ' The start and stop states are re-raised after every accepted pick, including
                    ' a switch to -1.
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as slot 3, using combo selector 4, SelectedColor4 and TrendingMeasures4ToShow for
    ''' the deferred reset.
    ''' </summary>
    Public Property TrendingMeasure4Selected As Measure
        Get
            If _trendingMeasure4Selected IsNot Nothing Then
                Return _trendingMeasure4Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            If Value IsNot Nothing Then
                If TrendingMeasuresShown.Contains(_trendingMeasure4Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure4Selected)

                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure4Selected = Nothing

                    ' The deferred reset again targets this slot's own -1 entry, so a refused pick
                    ' never touches the other slots.
                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure4Selected =
                                           TrendingMeasures4ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)
                Else
                    If Value.IdMisura <> -1 Then
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 4
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor4.ToString
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure4Selected = Value

                    LineSerieVisibility4 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure4Selected")
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as slot 3, using combo selector 5, SelectedColor5 and TrendingMeasures5ToShow.
    ''' </summary>
    Public Property TrendingMeasure5Selected As Measure
        Get
            If _trendingMeasure5Selected IsNot Nothing Then
                Return _trendingMeasure5Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            If Value IsNot Nothing Then
                If TrendingMeasuresShown.Contains(_trendingMeasure5Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure5Selected)

                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure5Selected = Nothing

                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure5Selected =
                                           TrendingMeasures5ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)
                Else
                    If Value.IdMisura <> -1 Then
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 5
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor5.ToString
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure5Selected = Value

                    LineSerieVisibility5 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure5Selected")
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as slot 3, using combo selector 6, SelectedColor6 and TrendingMeasures6ToShow.
    ''' </summary>
    Public Property TrendingMeasure6Selected As Measure
        Get
            If _trendingMeasure6Selected IsNot Nothing Then
                Return _trendingMeasure6Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            If Value IsNot Nothing Then
                If TrendingMeasuresShown.Contains(_trendingMeasure6Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure6Selected)

                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure6Selected = Nothing

                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure6Selected =
                                           TrendingMeasures6ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)
                Else
                    If Value.IdMisura <> -1 Then
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 6
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor6.ToString
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure6Selected = Value

                    LineSerieVisibility6 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure6Selected")
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as slot 3, using combo selector 7, SelectedColor7 and TrendingMeasures7ToShow.
    ''' </summary>
    Public Property TrendingMeasure7Selected As Measure
        Get
            If _trendingMeasure7Selected IsNot Nothing Then
                Return _trendingMeasure7Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            If Value IsNot Nothing Then
                If TrendingMeasuresShown.Contains(_trendingMeasure7Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure7Selected)

                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure7Selected = Nothing

                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure7Selected =
                                           TrendingMeasures7ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)
                Else
                    If Value.IdMisura <> -1 Then
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 7
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor7.ToString
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure7Selected = Value

                    LineSerieVisibility7 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure7Selected")
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Same steps as slot 3, using combo selector 8, SelectedColor8 and TrendingMeasures8ToShow.
    ''' </summary>
    Public Property TrendingMeasure8Selected As Measure
        Get
            If _trendingMeasure8Selected IsNot Nothing Then
                Return _trendingMeasure8Selected
            End If
            Return New Measure(_device.IdDispositivo, -99, "")
        End Get
        Set
            If Value IsNot Nothing Then
                If TrendingMeasuresShown.Contains(_trendingMeasure8Selected) Then _
                    TrendingMeasuresShown.Remove(_trendingMeasure8Selected)

                If TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura = Value.IdMisura) IsNot Nothing Then
                    _trendingMeasure8Selected = Nothing

                    Application.Current.Dispatcher.BeginInvoke(
                        New Action(Sub()
                                       TrendingMeasure8Selected =
                                           TrendingMeasures8ToShow.FirstOrDefault(Function(m) m.IdMisura = -1)
                                   End Sub),
                        System.Windows.Threading.DispatcherPriority.ApplicationIdle)

                Else
                    If Value.IdMisura <> -1 Then
                        CType(Value.Tag, TrendGraphSettings).IdComboSelector = 8
                        CType(Value.Tag, TrendGraphSettings).LineSerieColor = SelectedColor8.ToString
                        CType(Value.Tag, TrendGraphSettings).IsLineVisible = Value.IdMisura <> -1
                        TrendingMeasuresShown.Add(Value)
                    End If

                    _trendingMeasure8Selected = Value

                    LineSerieVisibility8 = Value.IdMisura <> -1
                    RaisePropertyChanged("TrendingMeasure8Selected")
                    RaisePropertyChanged("IsStartEnabled")
                    RaisePropertyChanged("IsStopEnabled")
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' This is plain notifying text for slot 1 with no checks, so Nothing or empty strings are
    ''' stored and raised as given; slots 2 to 8 below behave the same way.
    ''' </summary>
    Public Property TrendingMeasure1Value As String
        Get
            Return _trendingMeasure1Value
        End Get
        Set(value As String)
            _trendingMeasure1Value = value
            RaisePropertyChanged("TrendingMeasure1Value")
        End Set
    End Property

    Public Property TrendingMeasure2Value As String
        Get
            Return _trendingMeasure2Value
        End Get
        Set(value As String)
            _trendingMeasure2Value = value
            RaisePropertyChanged("TrendingMeasure2Value")
        End Set
    End Property

    Public Property TrendingMeasure3Value As String
        Get
            Return _trendingMeasure3Value
        End Get
        Set(value As String)
            _trendingMeasure3Value = value
            RaisePropertyChanged("TrendingMeasure3Value")
        End Set
    End Property

    Public Property TrendingMeasure4Value As String
        Get
            Return _trendingMeasure4Value
        End Get
        Set(value As String)
            _trendingMeasure4Value = value
            RaisePropertyChanged("TrendingMeasure4Value")
        End Set
    End Property

    Public Property TrendingMeasure5Value As String
        Get
            Return _trendingMeasure5Value
        End Get
        Set(value As String)
            _trendingMeasure5Value = value
            RaisePropertyChanged("TrendingMeasure5Value")
        End Set
    End Property

    Public Property TrendingMeasure6Value As String
        Get
            Return _trendingMeasure6Value
        End Get
        Set(value As String)
            _trendingMeasure6Value = value
            RaisePropertyChanged("TrendingMeasure6Value")
        End Set
    End Property

    Public Property TrendingMeasure7Value As String
        Get
            Return _trendingMeasure7Value
        End Get
        Set(value As String)
            _trendingMeasure7Value = value
            RaisePropertyChanged("TrendingMeasure7Value")
        End Set
    End Property

    Public Property TrendingMeasure8Value As String
        Get
            Return _trendingMeasure8Value
        End Get
        Set(value As String)
            _trendingMeasure8Value = value
            RaisePropertyChanged("TrendingMeasure8Value")
        End Set
    End Property

    ''' <summary>
    ''' A value equal to New Color() is rejected: nothing is stored and no notification is raised,
    ''' so the previous colour stays in place.
    ''' </summary>
    Public Property SelectedColor1 As Color
        Get
            Return _selectedColor1
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor1 = value
                RaisePropertyChanged("SelectedColor1")
            End If
        End Set
    End Property

    ''' <summary>
    ''' The same rule applies here and to every colour slot through 8: the default Color never
    ''' replaces a chosen colour.
    ''' </summary>
    Public Property SelectedColor2 As Color
        Get
            Return _selectedColor2
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor2 = value
                RaisePropertyChanged("SelectedColor2")
            End If
        End Set
    End Property

    Public Property SelectedColor3 As Color
        Get
            Return _selectedColor3
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor3 = value
                RaisePropertyChanged("SelectedColor3")
            End If
        End Set
    End Property

    Public Property SelectedColor4 As Color
        Get
            Return _selectedColor4
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor4 = value
                RaisePropertyChanged("SelectedColor4")
            End If
        End Set
    End Property

    Public Property SelectedColor5 As Color
        Get
            Return _selectedColor5
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor5 = value
                RaisePropertyChanged("SelectedColor5")
            End If
        End Set
    End Property

    Public Property SelectedColor6 As Color
        Get
            Return _selectedColor6
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor6 = value
                RaisePropertyChanged("SelectedColor6")
            End If
        End Set
    End Property

    Public Property SelectedColor7 As Color
        Get
            Return _selectedColor7
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor7 = value
                RaisePropertyChanged("SelectedColor7")
            End If
        End Set
    End Property

    Public Property SelectedColor8 As Color
        Get
            Return _selectedColor8
        End Get
        Set(value As Color)
            If value <> New Color() Then
                _selectedColor8 = value
                RaisePropertyChanged("SelectedColor8")
            End If
        End Set
    End Property


    ''' <summary>
    ''' The line's visibility flag lives in the TrendGraphSettings tag of the selected measure's
    ''' entry in TrendingMeasuresShown; the matching plot series is updated from it.
    ''' </summary>
    Public Property LineSerieVisibility1 As Boolean
        Get
            ' When isValidMeasureSelected rejects slot 1's measure, the line reads as hidden.
            If Not isValidMeasureSelected(TrendingMeasure1Selected) Then Return False

            ' The flag is read from the tag, not from the plot series, so it reflects the setting
            ' even when no series carries this id.
            Return CType(TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura.Value = TrendingMeasure1Selected.IdMisura).Tag,
                         TrendGraphSettings).IsLineVisible
        End Get
        Set(value As Boolean)
            ' When the selection is rejected, nothing is updated, but the notification at the end
            ' still fires, so the binding re-reads False.
            If isValidMeasureSelected(TrendingMeasure1Selected) Then

                ' The tag is updated before the series search, so the getter returns the new value
                ' even when no series matches.
                CType(TrendingMeasuresShown.FirstOrDefault(Function(m) m.IdMisura.Value = TrendingMeasure1Selected.IdMisura).Tag,
                      TrendGraphSettings).IsLineVisible = value

                ' A series matches only when its Tag's string form parses as Long and the Tag,
                ' converted to Long, equals the selected id. Series with non-numeric tags are
                ' skipped.
                Dim lineSerie1 =
                        CType(PlotModel.Series.FirstOrDefault(
                        Function(s)
                            ' parsedTag only receives the TryParse result.
                            Dim parsedTag As Long = 0
                            Return Long.TryParse(CStr(s.Tag), parsedTag) AndAlso CType(s.Tag, Long) = TrendingMeasure1Selected.IdMisura
                        End Function), LineSeries)
                If lineSerie1 IsNot Nothing Then
                    lineSerie1.IsVisible = value

                    ' While the graph is running, or when the series has no point list, only
                    ' IsVisible changes here; axes, annotations and the redraw are skipped.
                    If Not _isGraphRunning AndAlso lineSerie1.Points IsNot Nothing Then
                        ' SetAllAxesVisibility is re-run for the series case after the visibility
                        ' flip, so it sees the new state.
                        SetAllAxesVisibility(ExecuteOperationFor.Series)

                        ' Showing the line adds min/max annotations for this series' id; hiding it
                        ' clears the annotations tied to that id.
                        If value Then
                            SetMinMaxAnnotationsOnSeries(DirectCast(lineSerie1.Tag, Long?))
                        Else
                            ClearAnnotationByIdMeasure(DirectCast(lineSerie1.Tag, Long?))
                        End If

                        ' Passing True asks OxyPlot to update its data before redrawing, so the
                        ' visibility, axis and annotation changes all appear together.
                        PlotModel.InvalidatePlot(True)
                    End If
                End If
            End If

            ' The notification is raised on every path, whether or not a series was found or the
            ' graph is running.
            RaisePropertyChanged("LineSerieVisibility1")
        End Set
    End Property

End Class

' Holds the bindable state of a view model that browses and edits device parameters grouped by
' menu, raising a change notification from most setters. Turning on the parameters menu finds the
' selected menu entry and loads its parameters from a per-menu cache, or queues a device read when
' connected and the menu is not cached. Selecting a parameter discards unsaved edits on the
' previous one, asks for a password according to the parameter's level, and then sets the editor
' panel, number format, step and edit permission for the new selection. The setters share
' _parameterSelected, _parametersAll, _device and _user, and the baseline values captured on
' selection are what later edit checks compare against.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports System.Net.Sockets
Imports System.IO.Ports
Imports HidLibrary
Imports log4net
Imports System.Reflection
Imports System.Windows
Imports QuavaTo.Converters
Imports ModbusProtocol
Imports Common

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Properties"

#Region "Left Menu Properties"
#End Region

#Region "Offline Measures"
#End Region

#Region "Parameters Properties"

#End Region

#Region "Devices"

#End Region

#Region "Protections"
#End Region

#Region "Trending Properties"
#End Region

#Region "User Properties"
#End Region

#Region "WaveForms"
#End Region

    Public Property IsMenuParametersSelected As Boolean
        Get
            Return _isMenuParametersSelected
        End Get
        Set
            ' Unsaved edits on the current parameter (Value or ValueStr differing from the
            ' baseline captured when it was selected) are discarded whenever this flag is set, by
            ' copying the baseline back into the matching entry of Parameters by parameter code.
            If (_parameterSelected IsNot Nothing) AndAlso ((_parameterSelected.Value <> _parameterSelected.PreviousValue) OrElse _parameterSelected.ValueStr <> _parameterSelected.PreviousValueStr) Then
                For Each par As Parameter In Parameters
                    If par.CodiceParametro = _parameterSelected.CodiceParametro Then
                        par.Value = _parameterSelected.PreviousValue
                        par.ValueStr = ParameterSelected.PreviousValueStr
                    End If
                Next
            End If
            _isMenuParametersSelected = value

            Try
                ' Menu resolution runs only when the flag becomes True and the menu tree exists;
                ' setting it to False just stores the flag after the revert above.
                If _isMenuParametersSelected AndAlso (_menusParameters IsNot Nothing) Then
                    ' A selected top-level menu without submenus ends the search at once.
                    ' Otherwise submenus are scanned, but Exit For there leaves only the inner
                    ' loop, so a later selected submenu or leaf menu can still overwrite
                    ' _menuSelected. If nothing is selected, _menuSelected keeps its earlier
                    ' value.
                    For Each menu As MenuParameter In _menusParameters
                        If (menu.SubMenus.Count = 0) AndAlso (menu.IsSelected) Then
                            _menuSelected = menu
                            Exit For
                        Else
                            For Each submenu As MenuParameter In menu.SubMenus
                                If submenu.IsSelected Then
                                    _menuSelected = submenu
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                    If (_menuSelected IsNot Nothing) Then

                        ' While disconnected the cache is read directly. A Hashtable returns
                        ' Nothing for a missing key, so Parameters becomes Nothing for a menu that
                        ' was never loaded. A Nothing cache throws and is caught below.
                        If Not _device.IsConnected Then
                            Parameters = _parametersAll.Item(_menuSelected.IdMenuParameter)
                        Else
                            ' While connected a cached menu is shown at once. Otherwise IsBusy is
                            ' set and a PARAMETER_READ item carrying the menu id is queued.
                            ' Parameters is not assigned here and IsBusy is not cleared here, so
                            ' the queue consumer must do both.
                            If (_parametersAll IsNot Nothing) AndAlso (_parametersAll.Count > 0) AndAlso (_parametersAll.ContainsKey(_menuSelected.IdMenuParameter)) Then
                                Parameters = _parametersAll.Item(_menuSelected.IdMenuParameter)
                            Else
                                IsBusy = True
                                Dim queueParameterRead As New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_READ)
                                queueParameterRead.ParameterMenuCode = _menuSelected.IdMenuParameter
                                _requestQueue.enqueue(queueParameterRead)
                            End If

                        End If
                    End If
                End If
            Catch ex As Exception
                ' The exception is logged with the method identity, message and stack trace and
                ' then swallowed, so the notification below is still raised.
                _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
            End Try
            RaisePropertyChanged("IsMenuParametersSelected")
        End Set
    End Property

    Public Property MeasuresOffline() As ObservableCollection(Of MeasureOffline)
        Get
            Return _measuresOffline
        End Get
        Set(ByVal value As ObservableCollection(Of MeasureOffline))
            _measuresOffline = value
            RaisePropertyChanged("MeasuresOffline")
        End Set
    End Property

    Public Property MeasureOfflineSelected() As MeasureOffline
        Get
            Return _measureOfflineSelected
        End Get
        Set(ByVal value As MeasureOffline)
            _measureOfflineSelected = value
            RaisePropertyChanged("MeasureOfflineSelected")
        End Set
    End Property

    ''' <summary>
    ''' Cache of parameter collections keyed by menu id (IdMenuParameter); each value is used as an
    ''' ObservableCollection of Parameter. Replacing it also notifies IsCommandReadyTobeSent so
    ''' bindings on that name re-evaluate.
    ''' </summary>
    Public Property ParametersAll As Hashtable
        Get
            Return _parametersAll
        End Get
        Set(ByVal value As Hashtable)
            _parametersAll = value
            RaisePropertyChanged("ParametersAll")
            RaisePropertyChanged("IsCommandReadyTobeSent")
        End Set
    End Property

    ''' <summary>
    ''' Read-only to callers; the list is filled elsewhere in the class through the field.
    ''' </summary>
    Public ReadOnly Property ParametersAllFromDevice As List(Of Parameter)
        Get
            Return _parametersAllFromDevice
        End Get
    End Property

    Public Property ComparingParametersResult As Dictionary(Of Parameter, Object)
        Get
            Return _comparingParametersResult
        End Get
        Set
            _comparingParametersResult = Value
            ' The same dictionary reference is handed to the interaction layer before notifying,
            ' so other windows reading it there see this result.
            Application.InteractionLayer.ComparingParametersResult = _comparingParametersResult
            RaisePropertyChanged("ComparingParametersResult")
        End Set
    End Property

    Public Property Parameters() As ObservableCollection(Of Parameter)
        Get
            Return _parameters
        End Get
        Set(ByVal value As ObservableCollection(Of Parameter))
            _parameters = value
            RaisePropertyChanged("Parameters")
        End Set
    End Property

    Public Property ParameterSelected() As Parameter
        Get
            Return _parameterSelected
        End Get
        Set(ByVal value As Parameter)

            ' The previous parameter is reverted only when switching to a different parameter
            ' code. Reselecting the same parameter or clearing the selection with Nothing keeps
            ' its pending edit.
            If (_parameterSelected IsNot Nothing) AndAlso value IsNot Nothing AndAlso (_parameterSelected.CodiceParametro <> value.CodiceParametro) AndAlso ((_parameterSelected.Value <> _parameterSelected.PreviousValue) OrElse _parameterSelected.ValueStr <> _parameterSelected.PreviousValueStr) Then
                For Each par As Parameter In Parameters
                    If par.CodiceParametro = _parameterSelected.CodiceParametro Then
                        par.Value = _parameterSelected.PreviousValue
                        par.ValueStr = ParameterSelected.PreviousValueStr
                    End If
                Next
            End If

            ' Every editor panel is collapsed first, so after the Select Case below at most one
            ' panel is visible. A selection of Nothing, or one abandoned at the password prompt,
            ' leaves all panels collapsed.
            ParameterSelectedEnumVisibility = Visibility.Collapsed
            ParameterSelectedNumVisibility = Visibility.Collapsed
            ParameterSelectedNumExtVisibility = Visibility.Collapsed
            ParameterSelectedIpVisibility = Visibility.Collapsed
            ParameterSelectedCkbVisibility = Visibility.Collapsed
            ParameterSelectedStrVisibility = Visibility.Collapsed
            ParameterSelectedCosVisibility = Visibility.Collapsed
            'Special routine to handle parameters Abilitazione password para
            _parameterSelected = Nothing
            ' The field was already cleared, so when a password prompt is refused, Exit Property
            ' leaves no parameter selected. It also skips the notification at the end of the
            ' setter.
            If value IsNot Nothing Then

                ' Authentication state before any prompt; it is compared at the end of the
                ' password block to detect a login made during this call.
                Dim isAuthenticated = _device.isPswAdvAuthenticated Or _device.IsPswUserAuthenticated Or _user.IsAuthenticated

                ' Password levels apply only when the device has password support and PswEnValue
                ' is 1. A supervisor-level parameter accepts either the user or the advanced
                ' device password. The state is read again after openWindow returns; if neither is
                ' set, the selection is abandoned.
                If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso ((Utility.getPasswordLevel(value.Psw) = Common.Constants.PASSWORD_LEVEL.SUPERVISOR_PASSWORD)) Then

                    If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated Then
                        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.SUPERVISOR_PASSWORD
                        Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                        If (Not _device.IsPswUserAuthenticated) And Not _device.isPswAdvAuthenticated Then
                            Exit Property
                        End If
                    End If

                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso ((Utility.getPasswordLevel(value.Psw) = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD)) Then

                    ' A user-level parameter needs the user device password specifically; advanced
                    ' authentication alone does not satisfy it.
                    If Not _device.IsPswUserAuthenticated Then
                        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER_PASSWORD
                        Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                        If Not _device.IsPswUserAuthenticated Then
                            Exit Property
                        End If
                    End If

                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso ((Utility.getPasswordLevel(value.Psw) = Common.Constants.PASSWORD_LEVEL.ADVANCED_PASSWORD)) Then

                    ' An advanced-level parameter needs the advanced device password; user
                    ' authentication alone does not satisfy it.
                    If Not _device.isPswAdvAuthenticated Then
                        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.ADVANCED_PASSWORD
                        Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                        If Not _device.isPswAdvAuthenticated Then
                            Exit Property
                        End If
                    End If

                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso ((Utility.getPasswordLevel(value.Psw) = Common.Constants.PASSWORD_LEVEL.PROTECTED_PAGE_PASSWORD)) Then

                    ' A protected-page parameter accepts any of the three authentications, but
                    ' after the prompt only the application user login lets the selection proceed.
                    ' LastRequestedView is cleared so the prompt does not open another view.
                    If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated And Not _user.IsAuthenticated Then
                        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.PROTECTED_PAGE_PASSWORD
                        Application.InteractionLayer.LastRequestedView = String.Empty
                        Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                        If Not _user.IsAuthenticated Then
                            Exit Property
                        End If
                    End If
                ElseIf Not _user.IsAuthenticated Then
                    ' Every remaining case (no password support, PswEnValue not 1, or a level
                    ' other than the four above) still requires the application user to be logged
                    ' in before any parameter can be selected.
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.PROTECTED_PAGE_PASSWORD
                    Application.InteractionLayer.LastRequestedView = String.Empty
                    Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
                    If Not _user.IsAuthenticated Then
                        Exit Property
                    End If
                End If

                ' Masks are lifted only on the transition from unauthenticated to authenticated
                ' inside this call, both in the visible list and in every cached menu.
                If Not isAuthenticated AndAlso (_device.isPswAdvAuthenticated Or _device.IsPswUserAuthenticated Or _user.IsAuthenticated) Then
                    If ((Me.Parameters IsNot Nothing) AndAlso (Me.Parameters.Count > 0)) Then
                        For Each p As Parameter In Me.Parameters
                            p.IsParameterMasked = False
                        Next
                    End If
                    If ((Me.ParametersAll IsNot Nothing) AndAlso (Me.ParametersAll.Count > 0)) Then
                        ' Each cache value is enumerated as a collection of Parameter, matching
                        ' how the menu setter assigns it to Parameters.
                        For Each key As String In Me.ParametersAll.Keys
                            For Each p As Parameter In Me.ParametersAll(key)
                                p.IsParameterMasked = False
                            Next
                        Next
                    End If

                    Dim itemsParameter As ObservableCollection(Of Parameter) = Nothing
                    Dim itemsAllParameters As Hashtable = Nothing

                    ' Setting each collection to Nothing and back makes its setter raise two
                    ' notifications, so bindings re-read the same instances and show the unmasked
                    ' items. ParametersAll also re-raises IsCommandReadyTobeSent.
                    itemsParameter = Me.Parameters
                    Me.Parameters = Nothing
                    Me.Parameters = itemsParameter

                    itemsAllParameters = Me.ParametersAll
                    Me.ParametersAll = Nothing
                    Me.ParametersAll = itemsAllParameters
                End If
            End If

            _parameterSelected = value
            If _parameterSelected IsNot Nothing Then

                ' Baseline captured at selection time; the menu and selection setters compare
                ' Value and ValueStr against it to detect and undo unsaved edits.
                _parameterSelected.PreviousValue = value.Value
                _parameterSelected.PreviousValueStr = value.ValueStr

                If _parameterSelected.Scala IsNot Nothing Then
                    ' The number of decimals is the digit count of Scala minus one. For example,
                    ' Scala 100 gives "100", length 3, so "F2", and Scala 1 gives "F0". Without
                    ' Scala the format is F0.
                    ParameterFormatString = $"F{_parameterSelected.Scala.ToString().Length - 1}"
                Else
                    ParameterFormatString = "F0"
                End If
                If _parameterSelected.Scala IsNot Nothing Then
                    Dim d As Double? = _parameterSelected.Scala
                    ' The step is the reciprocal of Scala. For example, Scala 100 gives 0.01,
                    ' which matches the two decimals above. With no Scala, ParameterIncrement
                    ' keeps the value from the previous selection.
                    ParameterIncrement = (1 / d)
                End If

                ' Default edit permission; the STR and STROFF cases below narrow it further.
                ParameterModifyEnabled = Not _parameterSelected.IsParameterReadOnly

                Select Case _parameterSelected.Tipo
                    Case "NUM"
                        ParameterSelectedNumVisibility = Visibility.Visible
                    Case "STR"
                        ParameterSelectedStrVisibility = Visibility.Visible
                        ' Strings are also locked when the device reports no language information
                        ' and its compatible language list is just "0" or lacks the language ID
                        ' derived from the current code page.
                        ParameterModifyEnabled = Not _parameterSelected.IsParameterReadOnly AndAlso Not (_device.CurrentLanguageCode = Constants.LANGUAGE_VALUES_LIST.NO_INFO_AVAILABLE_ON_DEVICE And ((_device.ListLanguageCodesCompatible.Count = 1 AndAlso _device.ListLanguageCodesCompatible.Item(0) = 0.ToString()) Or Not _device.ListLanguageCodesCompatible.Contains(Utility.GetLangIDFromCodePage(Application.InteractionLayer.LangCodePage).ToString())))
                    Case "STROFF"
                        ParameterSelectedStrVisibility = Visibility.Visible
                        ParameterModifyEnabled = Not _parameterSelected.IsParameterReadOnly AndAlso Not (_device.CurrentLanguageCode = Constants.LANGUAGE_VALUES_LIST.NO_INFO_AVAILABLE_ON_DEVICE And ((_device.ListLanguageCodesCompatible.Count = 1 AndAlso _device.ListLanguageCodesCompatible.Item(0) = 0.ToString()) Or Not _device.ListLanguageCodesCompatible.Contains(Utility.GetLangIDFromCodePage(Application.InteractionLayer.LangCodePage).ToString())))
                    Case "IP"
                        ParameterSelectedIpVisibility = Visibility.Visible
                    ' AUTL, OFFL, ONH, OFFH and OFFLONH all share the extended numeric panel.
                    Case "AUTL"
                        ParameterSelectedNumExtVisibility = Visibility.Visible
                    Case "OFFL"
                        ParameterSelectedNumExtVisibility = Visibility.Visible
                    Case "ONH"
                        ParameterSelectedNumExtVisibility = Visibility.Visible
                    Case "ENU"
                        ParameterSelectedEnumVisibility = Visibility.Visible

                        ' The enumerator list is rebuilt only for ENU parameters, from the
                        ' enumerator id, the user's culture and the parameter's min and max. For
                        ' other types it keeps the last list loaded.
                        ParameterEnumerator = Model.selectParametroEnumeratore(_parameterSelected.IdParametroEnumeratore, _user.Culture, _parameterSelected.ValoreMin, _parameterSelected.ValoreMax)

                    Case "CKB"
                        ParameterSelectedCkbVisibility = Visibility.Visible
                    Case "OFFH"
                        ParameterSelectedNumExtVisibility = Visibility.Visible
                    Case "OFFLONH"
                        ParameterSelectedNumExtVisibility = Visibility.Visible
                    Case "COS"
                        ParameterSelectedCosVisibility = Visibility.Visible
                    Case "OFFLCOS"
                        ParameterSelectedCosVisibility = Visibility.Visible
                End Select

                ' For OFFLCOS parameters the minimum is shown in its own slot. Hidden, unlike
                ' Collapsed, keeps the space in the WPF layout, so the editor does not shift
                ' between parameters.
                If _parameterSelected.ValoreMin IsNot Nothing AndAlso (Me._parameterSelected.ValoreMin IsNot Nothing) Then
                    If Me._parameterSelected.Tipo = "OFFLCOS" Then
                        ParameterMinValueOffCosVisibility = Visibility.Visible
                        ParameterMinValueVisibility = Visibility.Hidden
                    Else
                        ParameterMinValueVisibility = Visibility.Visible
                        ParameterMinValueOffCosVisibility = Visibility.Hidden
                    End If
                Else
                    ParameterMinValueVisibility = Visibility.Hidden
                    ParameterMinValueOffCosVisibility = Visibility.Hidden
                End If

                ' Maximum and default labels follow the same rule: visible when the value exists,
                ' Hidden otherwise.
                If _parameterSelected.ValoreMax IsNot Nothing AndAlso (Me._parameterSelected.ValoreMax IsNot Nothing) Then
                    ParameterMaxValueVisibility = Visibility.Visible
                Else
                    ParameterMaxValueVisibility = Visibility.Hidden
                End If

                If _parameterSelected.ValoreDefault IsNot Nothing Then
                    ParameterDefaultVisibility = Visibility.Visible
                Else
                    ParameterDefaultVisibility = Visibility.Hidden
                End If

            End If
            ' Reached only when the selection is accepted or cleared; the Exit Property paths
            ' above return before it.
            RaisePropertyChanged("ParameterSelected")
        End Set
    End Property

    ''' <summary>
    ''' Items offered by the enum editor; filled by the ENU branch of the selection setter.
    ''' </summary>
    Public Property ParameterEnumerator() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _parameterEnumerator
        End Get
        Set(ByVal value As ObservableCollection(Of ComboboxListValue))
            _parameterEnumerator = value
            RaisePropertyChanged("ParameterEnumerator")
        End Set
    End Property

    ''' <summary>
    ''' The panel visibility properties below are driven by the selection setter, which collapses
    ''' them all and then makes the panel matching the parameter type visible.
    ''' </summary>
    Public Property ParameterSelectedEnumVisibility() As Visibility
        Get
            Return _parameterSelectedEnumVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedEnumVisibility = value
            RaisePropertyChanged("ParameterSelectedEnumVisibility")
        End Set
    End Property

    Public Property ParameterSelectedNumVisibility() As Visibility
        Get
            Return _parameterSelectedNumVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedNumVisibility = value
            RaisePropertyChanged("ParameterSelectedNumVisibility")
        End Set
    End Property

    Public Property ParameterSelectedNumExtVisibility() As Visibility
        Get
            Return _parameterSelectedNumExtVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedNumExtVisibility = value
            RaisePropertyChanged("ParameterSelectedNumExtVisibility")
        End Set
    End Property


    Public Property ParameterSelectedIpVisibility() As Visibility
        Get
            Return _parameterSelectedIpVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedIpVisibility = value
            RaisePropertyChanged("ParameterSelectedIpVisibility")
        End Set
    End Property

    Public Property ParameterSelectedCkbVisibility() As Visibility
        Get
            Return _parameterSelectedCkbVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedCkbVisibility = value
            RaisePropertyChanged("ParameterSelectedCkbVisibility")
        End Set
    End Property

    Public Property ParameterSelectedStrVisibility() As Visibility
        Get
            Return _parameterSelectedStrVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedStrVisibility = value
            RaisePropertyChanged("ParameterSelectedStrVisibility")
        End Set
    End Property

    Public Property ParameterSelectedCosVisibility() As Visibility
        Get
            Return _parameterSelectedCosVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterSelectedCosVisibility = value
            RaisePropertyChanged("ParameterSelectedCosVisibility")
        End Set
    End Property

    ''' <summary>
    ''' Used instead of ParameterMinValueVisibility when the selected type is OFFLCOS; the selection
    ''' setter keeps exactly one of the two Visible.
    ''' </summary>
    Public Property ParameterMinValueOffCosVisibility() As Visibility
        Get
            Return _parameterMinValueOffCosVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterMinValueOffCosVisibility = value
            RaisePropertyChanged("ParameterMinValueOffCosVisibility")
        End Set
    End Property

    Public Property ParameterMinValueVisibility() As Visibility
        Get
            Return _parameterMinValueVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterMinValueVisibility = value
            RaisePropertyChanged("ParameterMinValueVisibility")
        End Set
    End Property

    Public Property ParameterMaxValueVisibility() As Visibility
        Get
            Return _parameterMaxValueVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterMaxValueVisibility = value
            RaisePropertyChanged("ParameterMaxValueVisibility")
        End Set
    End Property

    Public Property ParameterDefaultVisibility() As Visibility
        Get
            Return _parameterDefaultVisibility
        End Get
        Set(ByVal value As Visibility)
            _parameterDefaultVisibility = value
            RaisePropertyChanged("ParameterDefaultVisibility")
        End Set
    End Property

    ''' <summary>
    ''' .NET numeric format string such as "F2", derived from Scala on each selection.
    ''' </summary>
    Public Property ParameterFormatString() As String
        Get
            Return _parameterFormatString
        End Get
        Set(ByVal value As String)
            _parameterFormatString = value
            RaisePropertyChanged("ParameterFormatString")
        End Set
    End Property

    ''' <summary>
    ''' Step applied by the numeric editors, equal to 1 / Scala of the selected parameter.
    ''' </summary>
    Public Property ParameterIncrement() As Double
        Get
            Return _parameterIncrement
        End Get
        Set(ByVal value As Double)
            _parameterIncrement = value
            RaisePropertyChanged("ParameterIncrement")
        End Set
    End Property

    ''' <summary>
    ''' False for read-only parameters and, for string types, when the device language check fails.
    ''' </summary>
    Public Property ParameterModifyEnabled() As Boolean
        Get
            Return _parameterModifyEnabled
        End Get
        Set(ByVal value As Boolean)
            _parameterModifyEnabled = value
            RaisePropertyChanged("ParameterModifyEnabled")
        End Set
    End Property

    Public Property Sensors() As Sensors
        Get
            Return _sensors
        End Get
        Set(ByVal value As Sensors)
            _sensors = value
            RaisePropertyChanged("Sensors")
        End Set
    End Property

    Public Property SerialPort() As SerialPort
        Get
            Return _serialPort
        End Get
        Set(ByVal value As SerialPort)
            ' No change notification is raised, so bindings on SerialPort, Socket and HIDevice do
            ' not refresh when they are replaced.
            _serialPort = value
        End Set
    End Property

    Public Property Socket() As Socket
        Get
            Return _socket
        End Get
        Set(ByVal value As Socket)
            _socket = value
        End Set
    End Property

    Public Property HIDevice() As HidDevice
        Get
            Return _hidDevice
        End Get
        Set(ByVal value As HidDevice)
            _hidDevice = value
        End Set
    End Property

    ''' <summary>
    ''' Read-only; the channel object is assigned through its field elsewhere in the class.
    ''' </summary>
    Public ReadOnly Property ChannelClass() As ChannelClass
        Get
            Return _channelClass
        End Get
    End Property

#Region "Protections properties"
    Public Property ThermProtection() As Protection
        Get
            Return _thermProtection
        End Get
        Set(ByVal value As Protection)
            _thermProtection = value
            RaisePropertyChanged("ThermProtection")
        End Set
    End Property

#End Region

#Region "Trending properties"
    ''' <summary>
    ''' Trending messages keyed by an integer; replacing the dictionary notifies bindings, but
    ''' changes to its contents raise nothing.
    ''' </summary>
    Public Property TrendingMeasures() As Dictionary(Of Integer, Message)
        Get
            Return _trendingMeasures
        End Get
        Set(ByVal value As Dictionary(Of Integer, Message))
            _trendingMeasures = value
            RaisePropertyChanged("TrendingMeasures")
        End Set
    End Property

#End Region

#Region "User properties"
    ''' <summary>
    ''' The selection setter reads _user for login state and culture, so replacing it changes both
    ''' the password gating and the enumerator texts.
    ''' </summary>
    Public Property User() As User
        Get
            Return _user
        End Get
        Set(ByVal value As User)
            _user = value
            RaisePropertyChanged("User")
        End Set
    End Property

    Public Property ValidationErrorMessage() As String
        Get
            Return _validationErrorMessage
        End Get
        Set(ByVal value As String)
            _validationErrorMessage = value
            RaisePropertyChanged("ValidationErrorMessage")
        End Set
    End Property

#End Region

#Region "Software Mode"
    ''' <summary>
    ''' Computed on every read and never stored. It is visible only in the forced password-enable
    ''' mode, and any exception while reading the mode yields Collapsed. Having no setter, it
    ''' refreshes only when a notification for this name is raised.
    ''' </summary>
    Public ReadOnly Property RunSwModeVisibility As Visibility
        Get
            Dim vis As Visibility = Visibility.Collapsed
            Try
                Select Case Application.InteractionLayer.RunSwMode
                    Case Common.Constants.SW_MODE.DEFAULT_MODE
                        vis = Visibility.Collapsed
                    Case Common.Constants.SW_MODE.PASSWORD_ENABLE_FORCED
                        vis = Visibility.Visible
                    Case Else
                        vis = Visibility.Collapsed
                End Select
            Catch ex As Exception
                vis = Visibility.Collapsed
            End Try
            Return vis
        End Get
    End Property

#End Region

#Region "Waveforms"
    ''' <summary>
    ''' Waveform data shown by the view; replacing it notifies bindings.
    ''' </summary>
    Public Property Waveforms() As WaveForms
        Get
            Return _waveforms
        End Get
        Set
            _waveforms = Value
            RaisePropertyChanged("Waveforms")
        End Set
    End Property

#End Region

#End Region

End Class

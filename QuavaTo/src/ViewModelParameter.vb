' Drives a device parameter editing screen: its commands either queue requests on the shared
' request queue for the connected device or work offline on ParametersAll, a Hashtable mapping a
' menu key to an ObservableCollection(Of Parameter). Text files split on semicolons can be written
' from it, imported into it, or compared against values read from the device. A comparison takes
' two steps: ParametersCompare_Execute sets _comparingRequest and queues a read-all, and
' HandlePropertyChange runs loadAndCompareParameters once IsBusy returns to False. Single-value
' editing goes through ParameterSelected, and OK and Cancel close the editor panels and refresh
' the Parameters view.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports Common
Imports log4net
Imports Microsoft.Win32
Imports System.Windows.Data
Imports System.Windows.Media
Imports System.Windows
Imports System.Windows.Controls

Public Class ViewModelParameter
    Inherits BaseViewModel

    ''' <summary>
    ''' Marks that a read-all was queued for a comparison. HandlePropertyChange only reacts to
    ''' IsBusy while this is True. loadAndCompareParameters clears it as its first step, and a
    ''' cancelled or failed read clears it without comparing.
    ''' </summary>
    Private _comparingRequest As Boolean = False
    ''' <summary>
    ''' Parameter most recently confirmed through OkCommand_Execute. It is kept after
    ''' ParameterSelected is reset to Nothing, so other code can still reach the last confirmed
    ''' edit.
    ''' </summary>
    Private _lastParameterChangedSelected As Parameter = Nothing
    ''' <summary>
    ''' True when the last OK confirmed the same Parameter instance as the OK before it. The
    ''' comparison is by reference, not by code or value.
    ''' </summary>
    Private _isSameLastParameterChanged As Boolean = False


#Region "Commands"
    ''' <summary>
    ''' Each command is built in the constructor from an Execute and CanExecute pair below. Every
    ''' CanExecute returns True, so enablement never changes, and each Execute makes its own checks
    ''' on the device, the selection and the connection.
    ''' </summary>
    Private _deviceSelect As DelegateCommand
    Private _parametersSend As DelegateCommand
    Private _parametersSendAll As DelegateCommand
    Private _parametersSave As DelegateCommand
    Private _parametersImport As DelegateCommand
    Private _parametersCompare As DelegateCommand
    Private _parametersResetToDefault As DelegateCommand
    Private _parametersSavePrint As DelegateCommand
    Private _setMin As DelegateCommand
    Private _setMax As DelegateCommand
    Private _setPreviousValue As DelegateCommand
    Private _setDefault As DelegateCommand
    Private _cancelCommand As DelegateCommand
    Private _okCommand As DelegateCommand
    Private _capacitiveInductiveCommand As DelegateCommand
    Private _parametersSetToMax As DelegateCommand
    Private _parametersSetToMaxSingle As DelegateCommand

    Public ReadOnly Property DeviceSelect As DelegateCommand
        Get
            Return _deviceSelect
        End Get
    End Property

    Public ReadOnly Property ParametersSave As DelegateCommand
        Get
            Return _parametersSave
        End Get
    End Property

    Public ReadOnly Property ParametersImport As DelegateCommand
        Get
            Return _parametersImport
        End Get
    End Property

    Public ReadOnly Property ParametersCompare As DelegateCommand
        Get
            Return _parametersCompare
        End Get
    End Property

    Public ReadOnly Property ParametersResetToDefault As DelegateCommand
        Get
            Return _parametersResetToDefault
        End Get
    End Property

    Public ReadOnly Property ParametersSavePrint As DelegateCommand
        Get
            Return _parametersSavePrint
        End Get
    End Property

    Public ReadOnly Property ParametersSend As DelegateCommand
        Get
            Return _parametersSend
        End Get
    End Property

    Public ReadOnly Property ParametersSendAll As DelegateCommand
        Get
            Return _parametersSendAll
        End Get
    End Property

    Public ReadOnly Property SetMin As DelegateCommand
        Get
            Return _setMin
        End Get
    End Property

    Public ReadOnly Property SetMax As DelegateCommand
        Get
            Return _setMax
        End Get
    End Property

    Public ReadOnly Property SetPreviousValue As DelegateCommand
        Get
            Return _setPreviousValue
        End Get
    End Property

    Public ReadOnly Property SetDefault As DelegateCommand
        Get
            Return _setDefault
        End Get
    End Property

    Public ReadOnly Property CancelCommand As DelegateCommand
        Get
            Return _cancelCommand
        End Get
    End Property

    Public ReadOnly Property OkCommand As DelegateCommand
        Get
            Return _okCommand
        End Get
    End Property

    Public ReadOnly Property CapacitiveInductiveCommand As DelegateCommand
        Get
            Return _capacitiveInductiveCommand
        End Get
    End Property

    Public ReadOnly Property ParametersSetToMax As DelegateCommand
        Get
            Return _parametersSetToMax
        End Get
    End Property

    Public ReadOnly Property ParametersSetToMaxSingle As DelegateCommand
        Get
            Return _parametersSetToMaxSingle
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Read-only view of the last confirmed parameter; OkCommand_Execute is the only code here that
    ''' updates it.
    ''' </summary>
    Public ReadOnly Property LastParameterChangedSelected As Parameter
        Get
            Return _lastParameterChangedSelected
        End Get
    End Property

    ''' <summary>
    ''' Besides OkCommand_Execute, which overwrites it on every confirmation, other code may reset
    ''' this flag through the setter.
    ''' </summary>
    Public Property IsSameLastParameterChanged As Boolean
        Get
            Return _isSameLastParameterChanged
        End Get
        Set(ByVal value As Boolean)
            _isSameLastParameterChanged = value
        End Set
    End Property

    ''' <summary>
    ''' Takes the device list from the interaction layer and starts with an empty ParametersAll.
    ''' When any channel object exists or a connection has been requested, the device's menus are
    ''' loaded for the user's culture. For devices with password support, a password read is also
    ''' queued, with the completion flag cleared first so code waiting on it sees the read as
    ''' pending. Any exception is only logged, so commands not yet built when it happens leave their
    ''' properties returning Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New("ViewModelParameter", Application.InteractionLayer.getResource("1073"))

        Try
            _devices = Application.InteractionLayer.Devices
            _parametersAll = New Hashtable()

            ' Or evaluates every operand, but each one is a plain null test, and the AndAlso
            ' inside the parentheses keeps IsConnectionRequested from being read on a null
            ' ChannelClass. _device is dereferenced inside this branch, so it must be set whenever
            ' the condition holds.
            If _serialPort IsNot Nothing Or _socket IsNot Nothing Or _hidDevice IsNot Nothing Or (ChannelClass IsNot Nothing AndAlso ChannelClass.IsConnectionRequested) Then
                MenusParameters = Model.selectMenuParametro(_device.IdDispositivo, Me.User.Culture)

                If _device.IsPswAvailable Then
                    _device.IsPswReadingFromDeviceComplete = False
                    Dim reqGetPswFromDev As QueueItem = New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS)
                    _requestQueue.enqueue(reqGetPswFromDev)
                End If
            End If

            'Commands
            _deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute, AddressOf DeviceSelect_CanExecute)

            _parametersSave = New DelegateCommand(AddressOf ParametersSave_Execute, AddressOf ParametersSave_CanExecute)
            _parametersImport = New DelegateCommand(AddressOf ParametersImport_Execute, AddressOf ParametersImport_CanExecute)
            _parametersCompare = New DelegateCommand(AddressOf ParametersCompare_Execute, AddressOf ParametersCompare_CanExecute)
            _parametersResetToDefault = New DelegateCommand(AddressOf ParametersResetToDefault_Execute, AddressOf ParametersResetToDefault_CanExecute)
            _parametersSavePrint = New DelegateCommand(AddressOf ParametersSavePrint_Execute, AddressOf ParametersSavePrint_CanExecute)

            _parametersSend = New DelegateCommand(AddressOf ParametersSend_Execute, AddressOf ParametersSend_CanExecute)
            _parametersSendAll = New DelegateCommand(AddressOf ParametersSendAll_Execute, AddressOf ParametersSendAll_CanExecute)
            _setMin = New DelegateCommand(AddressOf SetMin_Execute, AddressOf SetMin_CanExecute)
            _setMax = New DelegateCommand(AddressOf SetMax_Execute, AddressOf SetMax_CanExecute)
            _setPreviousValue = New DelegateCommand(AddressOf SetPreviousValue_Execute, AddressOf SetPreviousValue_CanExecute)
            _setDefault = New DelegateCommand(AddressOf SetDefault_Execute, AddressOf SetDefault_CanExecute)
            _cancelCommand = New DelegateCommand(AddressOf CancelCommand_Execute, AddressOf CancelCommand_CanExecute)
            _okCommand = New DelegateCommand(AddressOf OkCommand_Execute, AddressOf OkCommand_CanExecute)
            _capacitiveInductiveCommand = New DelegateCommand(AddressOf CapacitiveInductiveCommand_Execute, AddressOf CapacitiveInductiveCommand_CanExecute)
            _parametersSetToMax = New DelegateCommand(AddressOf ParametersSetToMax_Execute, AddressOf ParametersSetToMax_CanExecute)
            _parametersSetToMaxSingle = New DelegateCommand(AddressOf ParametersSetToMaxSingle_Execute, AddressOf ParametersSetToMaxSingle_CanExecute)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function DeviceSelect_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Toggles the connection. When the last read is ongoing or succeeded it acts as a disconnect:
    ''' if any loaded parameter has IsChanged the user must confirm losing the edits, then
    ''' ParametersAll and Parameters are cleared before disconnect(False). Otherwise it connects:
    ''' the user may keep the loaded menus and parameters or have them reloaded empty. Then connect
    ''' is called and one first request is queued, either a password read or a keep-alive, with
    ''' IsPswReadingFromDeviceComplete set to match.
    ''' </summary>
    Public Sub DeviceSelect_Execute()
        Dim isChangedParFound As Boolean = False
        Dim request As QueueItem
        Try
            If _device IsNot Nothing Then
                ' ONGOING counts as connected too, so pressing the command while a read is running
                ' also disconnects.
                If (Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.ONGOING Or Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.SUCCEEDED) Then
                    'check if there are change parameters
                    For Each menuPath As String In ParametersAll.Keys
                        ' Scans every menu for an unsent edit. The flag only has to turn True
                        ' once, and answering No below keeps everything as it is.
                        For Each parameterIt As Parameter In ParametersAll.Item(menuPath)
                            If (parameterIt.IsChanged) Then
                                isChangedParFound = True
                                Exit For
                            End If
                            If isChangedParFound Then
                                Exit For
                            End If
                        Next
                    Next

                    If isChangedParFound Then
                        If MessageBox.Show(Application.InteractionLayer.getResource("20106"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.No Then
                            Return
                        End If
                    End If

                    ' Clearing before disconnect(False) means the next connection starts with no
                    ' loaded parameters and no pending edits.
                    ParametersAll = New Hashtable()
                    Parameters = Nothing
                    'Disconnect connected device
                    disconnect(False)
                Else
                    ' The prompt only appears when menus and parameters are already loaded. Yes
                    ' keeps them for the new connection; No, or having nothing loaded, reloads the
                    ' device's menu tree and empties ParametersAll and Parameters.
                    If (MenusParameters IsNot Nothing) AndAlso (ParametersAll IsNot Nothing) AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20105"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                        'user decide to not reload parser
                    Else
                        MenusParameters = Nothing
                        MenusParameters = Model.selectMenuParametro(_device.IdDispositivo, Me.User.Culture)
                        ParametersAll = New Hashtable()
                        Parameters = Nothing
                    End If

                    connect(QuavaTo.ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

                    ' Without password support the reading is marked complete at once and a
                    ' keep-alive is queued instead, so exactly one request starts the exchange in
                    ' either branch.
                    If _device.IsPswAvailable Then
                        _device.IsPswReadingFromDeviceComplete = False
                        request = New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS)
                        _requestQueue.enqueue(request)
                    Else
                        _device.IsPswReadingFromDeviceComplete = True

                        request = New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
                        _requestQueue.enqueue(request)

                    End If
                End If

            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSend_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Writes the parameters of the current menu only. After the user confirms a message that
    ''' includes the menu description, the cached device read-back is cleared, IsBusy is raised,
    ''' string parameters may be removed, and one request is queued. That request is an
    ''' authorisation read when the device names an authorisation measure, otherwise a write with or
    ''' without password checking. A Nothing _menuSelected throws when the message is built, and the
    ''' exception is only logged.
    ''' </summary>
    Public Sub ParametersSend_Execute() 'classic send
        Dim request As QueueItem
        Dim parameterIt As Parameter = Nothing
        Try
            If _device IsNot Nothing Then
                Dim messageBoxStyle As Style = New Style
                messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 14.0))
                messageBoxStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 400.0))
                If Xceed.Wpf.Toolkit.MessageBox.Show(_menuSelected.Description + ".  " + Application.InteractionLayer.getResource("207"), Application.InteractionLayer.getResource("451"), MessageBoxButton.YesNo, MessageBoxImage.Question, messageBoxStyle) = MessageBoxResult.Yes Then

                    'to avoid possible opredlick problem on current menu selection
                    _parametersAllFromDevice = Nothing

                    IsBusy = True

                    ' Without modify rights, STR and STROFF entries are removed from Parameters
                    ' itself, so they also vanish from the shown list, not only from the request.
                    ' The loop runs from the end so RemoveAt never shifts an index still to be
                    ' visited: in a list of 5 with STR at indices 1 and 3, removing index 3 first
                    ' leaves index 1 where it was.
                    If Not _parameterModifyEnabled Then
                        'Remove from parameters list the string parameters to be sent
                        For imd As Integer = Parameters.Count - 1 To 0 Step -1
                            parameterIt = Parameters(imd)
                            If parameterIt.Tipo = "STR" Or parameterIt.Tipo = "STROFF" Then
                                Parameters.RemoveAt(imd)
                            End If
                        Next
                    End If

                    'If CX01 device check if there is the need to send the parameter write authorization command
                    If _device.IdMMParAuth <> 0 Then
                        ' When the device names an authorisation measure, that measure is read
                        ' first with the parameters attached, and no write is queued directly. If
                        ' the measure is not found, a log line is written, nothing is queued and
                        ' IsBusy is cleared.
                        Dim currentMeasureAuth As Measure = Model.selectMisuraByModelloMisura(_device.IdDispositivo, _device.IdMMParAuth, _user.Culture)

                        If currentMeasureAuth Is Nothing Then
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), "Error: no measure found with ModelMeasureID: ", _device.IdMMParAuth, " for checking parameter write authorization"))
                            IsBusy = False
                        Else

                            ' IsSingleMenuParameterSent True marks a single-menu send, and the
                            ' fields filled below match it: Parameters and ParameterMenuCode are
                            ' set instead of ParametersAll.
                            request = New QueueItem(QueueItem.ITEM_TYPE.READ_PAR_AUTH)
                            request.IsSingleMenuParameterSent = True
                            request.Measure = currentMeasureAuth

                            request.Parameters = Parameters
                            request.ParameterMenuCode = _menuSelected.IdMenuParameter
                            _requestQueue.enqueue(request)
                        End If
                    Else
                        ' The password-checking write is used only when the device supports
                        ' passwords and PswEnValue is exactly 1; any other value sends a plain
                        ' write. The request carries the live Parameters collection together with
                        ' the menu code.
                        If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 Then
                            request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE_CHECK_PASSWORDS)
                        Else : request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE)
                        End If

                        request.Parameters = Parameters
                        request.ParameterMenuCode = _menuSelected.IdMenuParameter
                        _requestQueue.enqueue(request)
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSendAll_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Same flow as ParametersSend_Execute, but over every menu in ParametersAll. The confirmation
    ''' shows no menu description, string removal walks every menu list, and the request carries the
    ''' whole Hashtable instead of one list and a menu code.
    ''' </summary>
    Public Sub ParametersSendAll_Execute() 'send ALL = substutution to send by lots
        Dim request As QueueItem
        Dim parameterIt As Parameter = Nothing
        Dim paramsListIt As ObservableCollection(Of Parameter) = Nothing
        Try
            If _device IsNot Nothing Then

                Dim messageBoxStyle As Style = New Style
                messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 14.0))
                messageBoxStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 400.0))

                If Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.getResource("1018"), MessageBoxButton.YesNo, MessageBoxImage.Question, messageBoxStyle) = MessageBoxResult.Yes Then
                    'to avoid possible opredlick problem on current menu selection
                    _parametersAllFromDevice = Nothing

                    IsBusy = True

                    ' Removal changes the collections held inside ParametersAll, so STR and STROFF
                    ' entries are gone from every menu afterwards. Removing list items leaves the
                    ' Hashtable's keys unchanged, so enumerating Keys while doing it stays valid.
                    ' The backwards index loop keeps positions valid as in the single-menu send.
                    If Not _parameterModifyEnabled Then
                        'Remove from parameters list the string parameters to be sent
                        For Each menuPath As String In ParametersAll.Keys
                            paramsListIt = ParametersAll.Item(menuPath)
                            For imd As Integer = paramsListIt.Count - 1 To 0 Step -1
                                parameterIt = paramsListIt(imd)
                                If parameterIt.Tipo = "STR" Or parameterIt.Tipo = "STROFF" Then
                                    paramsListIt.RemoveAt(imd)
                                End If
                            Next
                        Next
                    End If

                    'If CX01 device check if there is the need to send the parameter write authorization command
                    If _device.IdMMParAuth <> 0 Then
                        ' With an authorisation measure configured, the measure is read first and
                        ' IsSingleMenuParameterSent False marks the whole-table send. A missing
                        ' measure logs an error and clears IsBusy with nothing queued.
                        Dim currentMeasureAuth As Measure = Model.selectMisuraByModelloMisura(_device.IdDispositivo, _device.IdMMParAuth, _user.Culture)

                        If currentMeasureAuth Is Nothing Then
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), "Error: no measure found with ModelMeasureID: ", _device.IdMMParAuth, " for checking parameter write authorization"))
                            IsBusy = False
                        Else
                            request = New QueueItem(QueueItem.ITEM_TYPE.READ_PAR_AUTH)
                            request.IsSingleMenuParameterSent = False
                            request.Measure = currentMeasureAuth

                            request.ParametersAll = ParametersAll
                            _requestQueue.enqueue(request)
                        End If
                    Else

                        ' As in the single send, password support together with PswEnValue equal
                        ' to 1 selects the password-checking write of all parameters.
                        If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 Then
                            request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL_CHECK_PASSWORDS)
                        Else : request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_WRITE_ALL)
                        End If

                        request.ParametersAll = ParametersAll
                        _requestQueue.enqueue(request)
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSave_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' When connected, nothing is written here: a read-all is queued with ACTION_TYPE.DOWNLOAD_TXT
    ''' and IsBusy is raised, and whoever consumes the request handles the file. When not connected,
    ''' the loaded values are written at once to a file the user picks.
    ''' </summary>
    Public Sub ParametersSave_Execute()
        Dim request As QueueItem
        Try
            If _device IsNot Nothing Then
                If _device.IsConnected Then
                    IsBusy = True
                    request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_READ_ALL)
                    request.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT
                    _requestQueue.enqueue(request)
                Else
                    Dim saveFileDial As SaveFileDialog = New SaveFileDialog()
                    With saveFileDial
                        ' The default name is a yyyyMMddHHmmss stamp, the model code, then
                        ' _revision and _serial only when each is not -1, then _setting.txt. For
                        ' model code M1, revision 3 and serial -1 it becomes
                        ' <stamp>_M1_3_setting.txt.
                        .FileName = String.Format("{0}_{1}{2}{3}_setting.txt", String.Format("{0:yyyyMMddHHmmss}", System.DateTime.Now), _device.CodiceModello, If(_device.NumeroRevisione <> -1, String.Format("_{0}", _device.NumeroRevisione), ""), If(_device.NumeroSeriale <> -1, String.Format("_{0}", _device.NumeroSeriale), ""))
                        .DefaultExt = ".txt"
                        .Filter = "Text documents (*.txt)|*.txt"
                    End With

                    If saveFileDial.ShowDialog.GetValueOrDefault Then
                        ' All menus are flattened into one list and sorted by CodiceParametro with
                        ' the default string comparer. As a result, the file lists parameters by
                        ' code whatever order the Hashtable enumerates its keys in.
                        Dim parameterListAll As ObservableCollection(Of Parameter) = New ObservableCollection(Of Parameter)
                        For Each menuPath As String In ParametersAll.Keys
                            For Each parameterIt As Parameter In ParametersAll.Item(menuPath)
                                parameterListAll.Add(parameterIt)
                            Next
                        Next

                        Downloader.downloadParametersTxt((From par As Parameter In parameterListAll Order By par.CodiceParametro Select par).ToList(), _device.CodiceModello, _device.IdModello, saveFileDial.FileName)
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersImport_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Imports a parameter file into ParametersAll without talking to the device. The steps run in
    ''' order: authenticate at the highest level the device defines, confirm discarding unsent
    ''' edits, check the device, then either load defaults or read and check the file header, load
    ''' the file and select the first menu. Every early return comes before ParametersAll is
    ''' replaced, and the header reader is closed on each exit path, including the catch.
    ''' </summary>
    Public Sub ParametersImport_Execute()
        Dim openFileDial As OpenFileDialog
        Dim filename As String = String.Empty
        Dim fileReader As StreamReader = Nothing
        Dim fileLine As String = String.Empty
        Dim splittedLine() As String
        Dim devModello As Long
        Dim fileModello As String = Nothing
        Dim modifiedParFound As Boolean = False
        Dim swRevisionType = DEVICE_SW_REVISION_VS_FILE_SW_REVISION.SAME_DEVICE_AND_FILE_SW_REV
        Try
            If _device IsNot Nothing Then
                ' Authentication picks a single level. A non-empty advanced password not yet
                ' entered asks for service level; otherwise a non-empty user password asks for
                ' user level; otherwise an unauthenticated operator is asked to log in. The flag
                ' is read again right after openWindow returns, and the import stops if it is
                ' still False.
                If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswAdv IsNot Nothing AndAlso Not _device.PswAdv = String.Empty AndAlso Not _device.isPswAdvAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_3_SERVICE
                    Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                    If Not _device.isPswAdvAuthenticated Then
                        Return
                    End If

                ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswUser IsNot Nothing AndAlso Not _device.PswUser = String.Empty AndAlso Not _device.IsPswUserAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_2_USER
                    Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                    If Not _device.IsPswUserAuthenticated Then
                        Return
                    End If

                ElseIf Not _user.IsAuthenticated Then
                    Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_1_OPERATOR
                    Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                    If Not _user.IsAuthenticated Then
                        Return
                    End If
                End If

                'check if there are change parameters
                For Each menuPath As String In ParametersAll.Keys
                    ' Any unsent edit triggers a question whose default button is No; answering No
                    ' stops the import so the edits survive.
                    For Each parameterIt As Parameter In ParametersAll.Item(menuPath)
                        If (parameterIt.IsChanged) Then
                            modifiedParFound = True
                            Exit For
                        End If
                    Next
                    If modifiedParFound Then
                        Exit For
                    End If
                Next

                If modifiedParFound Then
                    Dim messageBoxStyle As Style = New Style
                    messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 14.0))
                    messageBoxStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 400.0))

                    If Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20046"), Application.InteractionLayer.getResource("453"), MessageBoxButton.YesNo, MessageBoxImage.Question, MessageBoxResult.No, messageBoxStyle) = MessageBoxResult.No Then
                        Return
                    End If
                End If

                ' Called before IsDeviceRecognized is read on the next line, which depends on its
                ' outcome.
                CheckDeviceConnectedAndRecognized(True, True, False)

                ' For a device that is not recognized, Yes loads the model's default values
                ' instead of a file; No, or a recognized device, goes on to the file dialog. In
                ' the defaults branch MenusParameters is reloaded by device id, whereas the file
                ' branch below reloads it by model id.
                If Not Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20083"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                    MenusParameters = Nothing
                    MenusParameters = Model.selectMenuParametro(_device.IdDispositivo, Me.User.Culture)
                    ParametersAll = New Hashtable()
                    Parameters = Nothing
                    loadParameterToDefault(_device.IdModello)
                Else

                    openFileDial = New OpenFileDialog()
                    openFileDial.InitialDirectory = UserDefaultSaveFolder
                    openFileDial.DefaultExt = ".txt"
                    openFileDial.Filter = "Text documents (*.txt)|*.txt"

                    ' The chosen folder is remembered in UserDefaultSaveFolder for the next
                    ' dialog, whatever the file turns out to contain.
                    If openFileDial.ShowDialog().GetValueOrDefault Then
                        UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(openFileDial.FileName)
                        filename = openFileDial.FileName

                        If System.IO.File.Exists(filename) Then
                            fileReader = New System.IO.StreamReader(filename)
                            ' The header is the first line split on ';': field 0 is the model code
                            ' and field 1 a model id parsed as Long. Fewer than 6 fields rejects
                            ' the file. A non-numeric field 1 makes Long.Parse throw, which ends
                            ' in the catch with the reader closed. An empty first line skips
                            ' parsing and leaves fileModello Nothing and devModello 0.
                            fileLine = fileReader.ReadLine()
                            If Not (fileLine = String.Empty) Then
                                splittedLine = fileLine.Split(";")
                                If splittedLine.Length < 6 Then
                                    If fileReader IsNot Nothing Then fileReader.Close()
                                    MessageBox.Show(Application.InteractionLayer.getResource("20004"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                                    Return
                                ElseIf Not (splittedLine(1) = String.Empty) Then
                                    devModello = Long.Parse(splittedLine(1))
                                End If
                                If Not (splittedLine(0) = String.Empty) Then
                                    fileModello = splittedLine(0)
                                End If
                            End If
                            ' The model code must match exactly when the device id is positive. VB
                            ' compares Nothing as an empty string, so a file with an empty header
                            ' stops here for any device that has a model code. With IdDispositivo
                            ' at 0 or below, both header checks are skipped.
                            If Not (_device Is Nothing) AndAlso Not (_device.IdDispositivo <= 0) AndAlso _device.CodiceModello <> fileModello Then
                                If fileReader IsNot Nothing Then fileReader.Close()
                                MessageBox.Show(Application.InteractionLayer.getResource("763"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                                Return
                            End If

                            ' A different model id is allowed after confirmation and recorded. A
                            ' device id of 12 against a file id of 10 gives DEVICE_SW_REV_GREATER;
                            ' 10 against 12 gives DEVICE_SW_REV_LOWER, and that case adds a second
                            ' paragraph to the question. The type later decides which unmatched
                            ' codes are reported.
                            If Not (_device Is Nothing) AndAlso Not (_device.IdDispositivo <= 0) AndAlso _device.IdModello <> devModello Then
                                swRevisionType = If(_device.IdModello > devModello, DEVICE_SW_REVISION_VS_FILE_SW_REVISION.DEVICE_SW_REV_GREATER, DEVICE_SW_REVISION_VS_FILE_SW_REVISION.DEVICE_SW_REV_LOWER)
                                If (MessageBox.Show(If(_device.IdModello > devModello, Application.InteractionLayer.getResource("764"), Application.InteractionLayer.getResource("764") & Environment.NewLine & Environment.NewLine & Application.InteractionLayer.getResource("20052")), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.No) Then
                                    If fileReader IsNot Nothing Then fileReader.Close()
                                    Return
                                End If
                            End If

                            ' The header reader is closed before loading, since
                            ' GetParameterFileType and loadParameterWriteAllFile each open the
                            ' same file again with their own readers.
                            If fileReader IsNot Nothing Then fileReader.Close()

                            ' Menus are loaded by model id to match the parameter definitions that
                            ' loadParameterWriteAllFile loads for the same id.
                            MenusParameters = Model.selectMenuParametroByIdModello(_device.IdModello, Me.User.Culture)
                            loadParameterWriteAllFile(_device.IdModello, filename, swRevisionType)        'Modifica 20160120 - Aggiunto la gestione all'importazione dei parametri off losa e non solo online

                            ' Reached only when the load did not throw. Selecting the first menu
                            ' needs at least one menu, else the exception ends in the catch.
                            ' Setting MenusParameters to Nothing and back to the same collection
                            ' changes the property twice, so bindings refresh even though the
                            ' instance is the same.
                            Dim menuParameterClone As ObservableCollection(Of MenuParameter) = New ObservableCollection(Of MenuParameter)
                            MenusParameters.Item(0).IsSelected = True
                            menuParameterClone = MenusParameters
                            MenusParameters = Nothing
                            MenusParameters = menuParameterClone
                            IsMenuParametersSelected = True
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
            If fileReader IsNot Nothing Then fileReader.Close()
        End Try
    End Sub

    Public Function ParametersCompare_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts a comparison in two steps. The flag is set before IsBusy becomes True, so
    ''' HandlePropertyChange, which acts when IsBusy turns False again, knows the finished read-all
    ''' belongs to a comparison. The cached device values are cleared so the comparison only sees
    ''' values from this read. Without a connected device only a message is shown.
    ''' </summary>
    Public Sub ParametersCompare_Execute()
        Try
            If _device IsNot Nothing AndAlso _device.IsConnected Then
                _comparingRequest = True
                _parametersAllFromDevice = Nothing
                Dim request As QueueItem = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_READ_ALL)
                _requestQueue.enqueue(request)
                IsBusy = True
            Else
                MessageBox.Show(Application.InteractionLayer.getResource("20002"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSavePrint_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The printable export always needs a live device: it queues a read-all tagged
    ''' ACTION_TYPE.DOWNLOAD_TXT_PRINTABLE for the request's consumer to turn into a file. Unlike
    ''' ParametersSave_Execute, it has no offline path.
    ''' </summary>
    Public Sub ParametersSavePrint_Execute()
        Dim request As QueueItem
        Try
            If _device IsNot Nothing AndAlso _device.IsConnected Then
                request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_READ_ALL)
                request.ActionType = QueueItem.ACTION_TYPE.DOWNLOAD_TXT_PRINTABLE
                _requestQueue.enqueue(request)
                IsBusy = True
            Else
                MessageBox.Show(Application.InteractionLayer.getResource("20036"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersResetToDefault_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Online, the device itself is told to return to defaults: the reset command is looked up, its
    ''' password level is checked, the user confirms, and a PARAMETER_SETUP_TO_DEFAULT request
    ''' carrying the command is queued with IsBusy raised. Offline, only the loaded copy is reset:
    ''' after the same authentication as the import, menus and parameters are rebuilt from the
    ''' model's default values and the first menu is selected. The offline path requires parameters
    ''' already loaded; otherwise only a warning is shown.
    ''' </summary>
    Public Sub ParametersResetToDefault_Execute()
        Dim request As QueueItem
        Dim resetCommand As Command = Nothing
        Try
            If _device IsNot Nothing Then
                If _device.IsChannelOpen Then

                    resetCommand = Model.selectComandoByIdComando(_device.IdDispositivo, ID_COMANDO_SETUP_TO_DEFAULT.SETUP_DEFAULT_329, _user.Culture)

                    ' The command needs a Modbus address and a value before it can be sent. A
                    ' lookup that returns Nothing throws on this line, and the exception is only
                    ' logged.
                    If String.IsNullOrEmpty(resetCommand.IndirizzoModbus) OrElse resetCommand.Valore Is Nothing Then
                        _log.Error(String.Format("{0} Error while retrieving command to send a reset to default, Command {1} not found for connected device", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ID_COMANDO_SETUP_TO_DEFAULT.SETUP_DEFAULT_329.ToString))
                        MessageBox.Show(Application.InteractionLayer.getResource("20044"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
                        Return
                    End If

                    'Check enough autority
                    If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(resetCommand.Psw) = Common.Constants.PASSWORD_LEVEL.LEV_4_ADV Then
                        ' The required level comes from the command's Psw. At advanced level, an
                        ' entered user password or advanced password is enough. A prompt appears
                        ' only when neither is entered, and afterwards either one lets the reset
                        ' continue.
                        If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated Then
                            'user not authenticated, ask for authentication
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_4_ADV
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated Then
                                Return
                            End If
                        End If
                    ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(resetCommand.Psw) = Common.Constants.PASSWORD_LEVEL.LEV_2_USER Then
                        ' User level requires the user password specifically; an entered advanced
                        ' password does not satisfy it here.
                        If Not _device.IsPswUserAuthenticated Then
                            'user not authenticated, ask for authentication
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_2_USER
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _device.IsPswUserAuthenticated Then
                                Return
                            End If
                        End If
                    ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(resetCommand.Psw) = Common.Constants.PASSWORD_LEVEL.LEV_3_SERVICE Then
                        ' Service level accepts only isPswAdvAuthenticated, the same flag the
                        ' import tests after its service-level prompt.
                        If Not _device.isPswAdvAuthenticated Then
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_3_SERVICE
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _device.isPswAdvAuthenticated Then
                                Return
                            End If
                        End If
                    ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso Common.Utility.getPasswordLevel(resetCommand.Psw) = Common.Constants.PASSWORD_LEVEL.LEV_1_OPERATOR Then
                        ' Operator level is already met by any of the three authentications. After
                        ' the prompt only the operator login is checked. Unlike the other prompts
                        ' here, LastRequestedView is emptied before the window opens.
                        If Not _device.IsPswUserAuthenticated And Not _device.isPswAdvAuthenticated And Not _user.IsAuthenticated Then
                            'user not authenticated, ask for authentication
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_1_OPERATOR
                            Application.InteractionLayer.LastRequestedView = String.Empty
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _user.IsAuthenticated Then
                                Return
                            End If
                        End If
                    ElseIf Not _user.IsAuthenticated Then
                        ' Reached when passwords are not enabled, or the command's level is none
                        ' of the four above; an operator login is still required.
                        Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_1_OPERATOR
                        Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                        If Not _user.IsAuthenticated Then
                            Return
                        End If
                    End If

                    ' IsBusy is raised only after confirmation, so answering No leaves the view
                    ' idle with nothing queued.
                    If MessageBox.Show(Application.InteractionLayer.getResource("20042"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                        IsBusy = True

                        request = New QueueItem(QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT)
                        request.Command = resetCommand
                        _requestQueue.enqueue(request)
                    End If
                Else
                    ' The offline reset acts only on a loaded, non-empty ParametersAll. Its
                    ' authentication chain is the same as the one in ParametersImport_Execute.
                    If ParametersAll IsNot Nothing AndAlso ParametersAll.Count > 0 Then
                        If _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswAdv IsNot Nothing AndAlso Not _device.PswAdv = String.Empty AndAlso Not _device.isPswAdvAuthenticated Then
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_3_SERVICE
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _device.isPswAdvAuthenticated Then
                                Return
                            End If
                        ElseIf _device.IsPswAvailable AndAlso _device.PswEnValue = 1 AndAlso _device.PswUser IsNot Nothing AndAlso Not _device.PswUser = String.Empty AndAlso Not _device.IsPswUserAuthenticated Then
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_2_USER
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _device.IsPswUserAuthenticated Then
                                Return
                            End If
                        ElseIf Not _user.IsAuthenticated Then
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.LEV_1_OPERATOR
                            Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewUserPassword))

                            If Not _user.IsAuthenticated Then
                                Return
                            End If
                        End If

                        ' Menus are reloaded by model id and loadParameterToDefault replaces
                        ' ParametersAll with fresh definitions, so any unsent edit is lost. The
                        ' first menu is then selected, and MenusParameters is reassigned through
                        ' Nothing to refresh bindings.
                        MenusParameters = Model.selectMenuParametroByIdModello(_device.IdModello, Me.User.Culture)

                        loadParameterToDefault(_device.IdModello)

                        Dim menuParameterClone As ObservableCollection(Of MenuParameter) = New ObservableCollection(Of MenuParameter)
                        MenusParameters.Item(0).IsSelected = True
                        menuParameterClone = MenusParameters
                        MenusParameters = Nothing
                        MenusParameters = menuParameterClone
                        IsMenuParametersSelected = True
                    Else
                        MessageBox.Show(Application.InteractionLayer.getResource("20034"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function SetMin_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Moves the editor to the lower bound. ValoreMin is held unscaled while Value is scaled, so it
    ''' is divided by Scala: a minimum of 100 with Scala 10 shows 10. Both ParameterSelected and
    ''' Parameters are announced so the editor and the list update. No range check or rounding
    ''' happens here; that is done in OkCommand_Execute.
    ''' </summary>
    Public Sub SetMin_Execute()
        Try
            If (_parameterSelected IsNot Nothing) Then
                If (_parameterSelected.ValoreMin IsNot Nothing) Then
                    ParameterSelected.Value = ParameterSelected.ValoreMin / ParameterSelected.Scala
                    RaisePropertyChanged("ParameterSelected")
                    RaisePropertyChanged("Parameters")
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function SetMax_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Mirror of SetMin_Execute for the upper bound: a maximum of 5000 with Scala 100 gives 50.
    ''' Nothing happens when ValoreMax is Nothing.
    ''' </summary>
    Public Sub SetMax_Execute()
        Try
            If (_parameterSelected IsNot Nothing) Then
                If (_parameterSelected.ValoreMax IsNot Nothing) Then
                    ParameterSelected.Value = ParameterSelected.ValoreMax / ParameterSelected.Scala
                    RaisePropertyChanged("ParameterSelected")
                    RaisePropertyChanged("Parameters")
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function SetPreviousValue_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Restores both the numeric and the string previous value whatever the type, so either editor
    ''' shows the value from before editing. Unlike the Min, Max and Default commands, only
    ''' ParameterSelected is announced.
    ''' </summary>
    Public Sub SetPreviousValue_Execute()
        Try
            If (_parameterSelected IsNot Nothing) Then
                ParameterSelected.Value = _parameterSelected.PreviousValue
                ParameterSelected.ValueStr = _parameterSelected.PreviousValueStr
                RaisePropertyChanged("ParameterSelected")
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function SetDefault_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' A numeric default is scaled like the bounds, so "250" with Scala 10 gives 25. A non-numeric
    ''' default goes to ValueStr instead. An empty or missing default does nothing.
    ''' </summary>
    Public Sub SetDefault_Execute()
        Try
            If Not (_parameterSelected Is Nothing) AndAlso Not (String.IsNullOrEmpty(_parameterSelected.ValoreDefault)) Then
                If IsNumeric(_parameterSelected.ValoreDefault) Then
                    ParameterSelected.Value = CDbl(ParameterSelected.ValoreDefault) / ParameterSelected.Scala
                Else
                    ParameterSelected.ValueStr = ParameterSelected.ValoreDefault
                End If
                RaisePropertyChanged("ParameterSelected")
                RaisePropertyChanged("Parameters")
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try

    End Sub

    Public Function CancelCommand_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Discards the pending edit: the previous numeric and string values are written back, the
    ''' selection is cleared and every editor panel is collapsed, then the default view of
    ''' Parameters is refreshed so the rows redraw. Values are restored before ParameterSelected is
    ''' set to Nothing, because after that point nothing here refers to the edited parameter.
    ''' </summary>
    Public Sub CancelCommand_Execute()
        Try
            If _parameterSelected IsNot Nothing Then
                ParameterSelected.Value = _parameterSelected.PreviousValue
                ParameterSelected.ValueStr = _parameterSelected.PreviousValueStr
                RaisePropertyChanged("ParameterSelected")
                ParameterSelected = Nothing
                ParameterSelectedNumVisibility = Visibility.Collapsed
                ParameterSelectedNumExtVisibility = Visibility.Collapsed
                ParameterSelectedStrVisibility = Visibility.Collapsed
                ParameterSelectedIpVisibility = Visibility.Collapsed
                ParameterSelectedEnumVisibility = Visibility.Collapsed
                ParameterSelectedCosVisibility = Visibility.Collapsed
                ParameterSelectedCkbVisibility = Visibility.Collapsed
                CollectionViewSource.GetDefaultView(Parameters).Refresh()
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function OkCommand_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Validates and confirms the edit. Numeric-style types need a value within bounds; otherwise
    ''' the value is cleared and the editor stays open, and an accepted value is rounded. IP values
    ''' must form a valid address. All other types are accepted as they are. On success the
    ''' parameter is marked IsChanged, the editor panels collapse, last-confirmed tracking is
    ''' updated and the selection is cleared; the edit stays local until a send.
    ''' </summary>
    Public Sub OkCommand_Execute()
        Dim _IP As System.Net.IPAddress = Nothing
        Try
            If (_parameterSelected IsNot Nothing) Then
                Select Case _parameterSelected.Tipo
                    Case "NUM", "AUTL", "OFFL", "ONH", "OFFH", "OFFLONH", "OFFLCOS"
                        ' An empty value returns without clearing or closing anything, leaving the
                        ' editor open.
                        If (_parameterSelected.Value Is Nothing) Then Return
                        ' Bounds are compared as doubles in the same scaled units as Value. An
                        ' out-of-range entry is wiped rather than clamped, so the user has to
                        ' enter it again.
                        If (_parameterSelected.ValoreMin IsNot Nothing AndAlso _parameterSelected.Value < _parameterSelected.ValoreMinDouble) OrElse (_parameterSelected.ValoreMax IsNot Nothing AndAlso _parameterSelected.Value > _parameterSelected.ValoreMaxDouble) Then
                            ParameterSelected.Value = Nothing
                            RaisePropertyChanged("ParameterSelected")
                            Return
                        Else
                            ' The number of decimals is the digit count of Scala minus one: Scala
                            ' 100 gives 2 and Scala 1 gives 0. Decimal Math.Round rounds halves to
                            ' even, so 12.345 becomes 12.34 and 12.355 becomes 12.36.
                            _parameterSelected.Value = CDbl(Math.Round(Decimal.Parse(_parameterSelected.Value), _parameterSelected.Scala.ToString.Length - 1))
                        End If
                    Case "IP"
                        ' Value holds the address as a number. It is turned into text and must
                        ' parse as an IP address; otherwise the method returns with the editor
                        ' still open.
                        If Not (System.Net.IPAddress.TryParse(Utility.fromLongToIp(_parameterSelected.Value), _IP)) Then
                            Return
                        End If

                    ' String, enumeration, checkbox and COS types get no check and fall through to
                    ' confirmation, as does any type not listed.
                    Case "STR", "STROFF"


                    Case "ENU", "CKB", "COS" ' Nessun controllo
                    Case Else

                End Select

                _parameterSelected.IsChanged = True
                ParameterSelectedNumVisibility = Visibility.Collapsed
                ParameterSelectedNumExtVisibility = Visibility.Collapsed
                ParameterSelectedStrVisibility = Visibility.Collapsed
                ParameterSelectedIpVisibility = Visibility.Collapsed
                ParameterSelectedEnumVisibility = Visibility.Collapsed
                ParameterSelectedCosVisibility = Visibility.Collapsed
                ParameterSelectedCkbVisibility = Visibility.Collapsed

                ' Compared by reference before the field is overwritten, so the flag tells whether
                ' two successive confirmations hit the same parameter object.
                _isSameLastParameterChanged = (_lastParameterChangedSelected Is ParameterSelected)
                _lastParameterChangedSelected = ParameterSelected
                ParameterSelected = Nothing
                CollectionViewSource.GetDefaultView(Parameters).Refresh()
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function CapacitiveInductiveCommand_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Only raises a change for ParameterSelected, so bindings re-read the selected parameter; no
    ''' value is changed here.
    ''' </summary>
    Public Sub CapacitiveInductiveCommand_Execute()
        Try
            RaisePropertyChanged("ParameterSelected")
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSetToMax_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Online only: every menu is rebuilt with each parameter's maximum through the model-id
    ''' overload of loadCurrentMenuToMax. Offline, only a warning is shown.
    ''' </summary>
    Public Sub ParametersSetToMax_Execute()
        Try
            If _device IsNot Nothing Then
                If _device.IsChannelOpen Then
                    loadCurrentMenuToMax(_device.IdModello)
                Else
                    MessageBox.Show("Nessun dispositivo connesso, connettere prima un dispositivo", Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ParametersSetToMaxSingle_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Applies maximum values to the selected menu only, through the MenuParameter overload. It
    ''' needs an open channel, at least one menu and a selected menu; _menusParameters must not be
    ''' Nothing, because its Count is read once the channel is open.
    ''' </summary>
    Public Sub ParametersSetToMaxSingle_Execute()
        Try
            If _device IsNot Nothing Then
                If _device.IsChannelOpen AndAlso (_menusParameters.Count > 0 AndAlso _menuSelected IsNot Nothing) Then
                    loadCurrentMenuToMax(_menuSelected)
                Else
                    MessageBox.Show("Nessun dispositivo connesso e/o nessun menu selezionato", Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Fills ParametersAll from a parameter file. Fresh definitions for the model are loaded, each
    ''' file line is matched to one by code, values are validated, parameters missing from the file
    ''' get their defaults, the list is grouped by menu key, and any problems found are shown in one
    ''' message. Two lists track mismatches: device codes below FIRST_MENU_MODEM not found in the
    ''' file, and file codes not matched to a definition. On any exception it logs, warns and
    ''' rethrows, so the caller skips its menu selection.
    ''' </summary>
    Private Sub loadParameterWriteAllFile(ByVal idModello As Long, ByVal filename As String, swRevisionType As DEVICE_SW_REVISION_VS_FILE_SW_REVISION)
        Dim parameterList As ObservableCollection(Of Parameter) = Nothing
        Dim deviceParameterListCheck As List(Of String) = Nothing
        Dim fileParameterListCheck As List(Of String) = Nothing
        Dim filterPar As ObservableCollection(Of Parameter) = Nothing
        Dim temp As Hashtable = Nothing
        Dim param As Parameter = Nothing
        Dim fileReader As StreamReader = Nothing
        Dim fileLine As String = String.Empty
        Dim splittedLine() As String
        Dim codPar As String = String.Empty
        Dim fileType As PARAMETER_FILE_TYPE
        Dim errorListStringBuilder As StringBuilder = New StringBuilder()
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))

            parameterList = Model.selectParametroByIdModello(idModello, String.Empty, _user.Culture)
            ' Characters 1 and 2 of a code give its menu number, so a code such as P05.01 counts
            ' as menu 05, and only menus below FIRST_MENU_MODEM are expected from the file. A code
            ' whose two characters are not a number makes CInt throw and ends the whole import.
            deviceParameterListCheck = (From p As Parameter In parameterList Where CInt(p.CodiceParametro.Substring(1, 2)) < Constants.FIRST_MENU_MODEM Select p.CodiceParametro).ToList

            fileParameterListCheck = New List(Of String)
            fileType = GetParameterFileType(filename)

            'Read parameter from file
            fileReader = New System.IO.StreamReader(filename)
            ' A new reader is opened because GetParameterFileType already read and closed the
            ' file. The first line, whose fields 0 and 1 gave the model, is processed as data like
            ' every other line. Reading stops at end of file or at the first empty line, so lines
            ' after a blank one are ignored.
            fileLine = fileReader.ReadLine()
            Do While Not (fileLine Is Nothing) AndAlso Not (fileLine = String.Empty)
                splittedLine = fileLine.Split(";")
                ' Field 3 is the code, field 4 the numeric value and field 5 the string value; a
                ' line with too few fields throws. Every code is added to the file list first and
                ' removed once it is matched or skipped, so whatever remains afterwards had no
                ' match.
                fileParameterListCheck.Add(splittedLine(3))

                For Each parameterIt As Parameter In parameterList
                    ' The menu test is on the file line, not on the definition: a code at or above
                    ' FIRST_MENU_MODEM is removed from both lists on the first pass and the scan
                    ' ends. With an empty definition list the inner loop never runs, and the code
                    ' stays in the file list.
                    If Integer.Parse(splittedLine(3).Substring(1, 2)) < Constants.FIRST_MENU_MODEM Then
                        If (parameterIt.CodiceParametro = splittedLine(3)) Then
                            If Not (splittedLine(4) = String.Empty) Then
                                'value is in numeric form
                                Select Case fileType
                                    ' Old files hold values that are already scaled and are used
                                    ' as they are. New files hold raw values, which are divided by
                                    ' Scala unless Scala is Nothing or 1: a raw 2500 with Scala
                                    ' 100 becomes 25. In both cases GetValidParameterValue
                                    ' replaces an out-of-range value with the default and records
                                    ' it for the message.
                                    Case PARAMETER_FILE_TYPE.OLD_FILE_WITH_VALUE_SCALED
                                        parameterIt.Value = GetValidParameterValue(Double.Parse(splittedLine(4)), parameterIt, errorListStringBuilder)
                                    Case PARAMETER_FILE_TYPE.NEW_FILE_WITH_VALUE_NOTSCALED
                                        If parameterIt.Scala IsNot Nothing AndAlso parameterIt.Scala IsNot Nothing AndAlso Not parameterIt.Scala = 1 Then
                                            parameterIt.Value = GetValidParameterValue(Double.Parse(splittedLine(4)) / parameterIt.Scala, parameterIt, errorListStringBuilder) 'check if scala is not 0 and insertig value as scaled value
                                        Else : parameterIt.Value = GetValidParameterValue(Double.Parse(splittedLine(4)), parameterIt, errorListStringBuilder) 'device file have old version of file, thus insert value as scaled value
                                        End If
                                End Select

                            End If

                            ' String formats take field 5 as text, whether or not field 4 also
                            ' held a number.
                            If parameterIt.Formato = "STR" Or parameterIt.Formato = "STROFF" Then
                                parameterIt.ValueStr = splittedLine(5)
                            End If

                            deviceParameterListCheck.Remove(splittedLine(3))
                            fileParameterListCheck.Remove(splittedLine(3))

                            _log.Debug(String.Format("Imported {0}", fileLine))
                            Exit For
                        End If
                    Else
                        deviceParameterListCheck.Remove(splittedLine(3))
                        fileParameterListCheck.Remove(splittedLine(3))

                        _log.Debug(String.Format("'{0}' excluded. Only Pxx < {1} are imported", fileLine, Constants.FIRST_MENU_MODEM))
                        Exit For
                    End If
                Next
                fileLine = fileReader.ReadLine()
            Loop
            fileReader.Close()

            'deafult value for missing parameter
            If deviceParameterListCheck.Count > 0 Then
                ' Definitions the file never mentioned get their default. A numeric default is
                ' divided by Scala, or by 1 when Scala is Nothing, so "50" with Scala 10 gives 5.
                ' String formats take the default text, or an empty string when there is none.
                Dim defParam As Parameter = Nothing
                'Add parameter to set to default
                For Each defParCode As String In deviceParameterListCheck
                    defParam = parameterList.FirstOrDefault(Function(it As Parameter) it.CodiceParametro = defParCode)
                    If defParam IsNot Nothing Then
                        If Not String.IsNullOrEmpty(defParam.ValoreDefault) AndAlso IsNumeric(defParam.ValoreDefault) Then
                            defParam.Value = CDbl(defParam.ValoreDefault) / If(defParam.Scala IsNot Nothing, defParam.Scala, 1)
                        End If

                        If defParam.Formato = "STR" Or defParam.Formato = "STROFF" Then
                            defParam.ValueStr = If(String.IsNullOrEmpty(defParam.ValoreDefault), "", defParam.ValoreDefault)
                        End If
                    End If
                Next
            End If

            'Split parameters by menu path 
            temp = New Hashtable
            ' Groups definitions by menu key, which is the code without its first character and
            ' its last three, so P05.01 and P05.02 both go under 05. The list must be ordered so
            ' that equal keys are contiguous: a key that reappears after a different one would be
            ' added twice, and Hashtable.Add throws. The last group is added after the loop, and
            ' an empty list ends with an entry whose key is empty and whose value is Nothing.
            For Each param In parameterList
                If Not (codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))) Then
                    If Not (codPar = String.Empty) And Not (filterPar Is Nothing) Then
                        temp.Add(codPar, filterPar)
                    End If
                    codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))
                    filterPar = New ObservableCollection(Of Parameter)
                End If

                If Not (filterPar Is Nothing) Then
                    filterPar.Add(param)
                End If
            Next
            temp.Add(codPar, filterPar)
            ParametersAll = temp

            ' Revision messages are appended after any range errors. The combined text is shown
            ' once in a monospaced font so the padded columns from GetValidParameterValue line up.
            GetDifferentRevisionImportErrors(swRevisionType, deviceParameterListCheck, fileParameterListCheck, errorListStringBuilder)
            If errorListStringBuilder.Length > 0 Then
                Dim messageBoxStyle As Style = New Style
                messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 15.0))
                messageBoxStyle.Setters.Add(New Setter(Control.FontFamilyProperty, New FontFamily("Consolas")))
                messageBoxStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 600.0))

                Xceed.Wpf.Toolkit.MessageBox.Show(errorListStringBuilder.ToString(), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error, messageBoxStyle)

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
            ' The catch closes the reader and warns the user, then rethrows to
            ' ParametersImport_Execute, whose own catch logs the same failure again.
            If fileReader IsNot Nothing Then fileReader.Close()
            MessageBox.Show(Application.InteractionLayer.getResource("20004"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Replaces ParametersAll with fresh definitions for the model carrying their default values,
    ''' grouped by menu key as in the file import and with the same ordering requirement. Errors are
    ''' only logged; a failure before the final assignment leaves ParametersAll as it was.
    ''' </summary>
    Private Sub loadParameterToDefault(ByVal idModello As Long)
        Dim parameterList As ObservableCollection(Of Parameter) = Nothing
        Dim filterPar As ObservableCollection(Of Parameter) = Nothing
        Dim temp As Hashtable = Nothing
        Dim param As Parameter = Nothing
        Dim codPar As String = String.Empty
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))

            parameterList = Model.selectParametroByIdModello(idModello, String.Empty, _user.Culture)
            For Each par As Parameter In parameterList
                If Not String.IsNullOrEmpty(par.ValoreDefault) AndAlso IsNumeric(par.ValoreDefault) Then
                    ' If(par.Scala, 1) uses 1 when Scala is Nothing: a default of "50" gives 5
                    ' with Scala 10 and 50 with no Scala. A non-numeric default leaves Value
                    ' untouched.
                    par.Value = (CDbl(par.ValoreDefault) / If(par.Scala, 1))       'set default value scaled if we able to convert it to Double
                End If
                If par.Formato = "STR" Or par.Formato = "STROFF" Then
                    par.ValueStr = If(String.IsNullOrEmpty(par.ValoreDefault), "", par.ValoreDefault)   'set default value
                End If
            Next

            'Split parameters by menu path 
            temp = New Hashtable
            For Each param In parameterList
                If Not (codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))) Then
                    If Not (codPar = String.Empty) And Not (filterPar Is Nothing) Then
                        temp.Add(codPar, filterPar)
                    End If
                    codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))
                    filterPar = New ObservableCollection(Of Parameter)
                End If
                If Not (filterPar Is Nothing) Then
                    filterPar.Add(param)
                End If
            Next
            temp.Add(codPar, filterPar)
            ParametersAll = temp

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Second step of the comparison, run once the read-all has finished. The flag is cleared first
    ''' so a later IsBusy change cannot start it again. After a confirmation and a file choice, the
    ''' header is checked as in the import, the file is read into parameters built from the
    ''' definitions of the file's model id, and the result is matched by code against
    ''' ParametersAllFromDevice. Differences go into ComparingParametersResult and open the compare
    ''' window; when there are none, a success message is shown.
    ''' </summary>
    Private Sub loadAndCompareParameters()
        Dim openFileDial As FileDialog
        Dim filename As String = String.Empty
        Dim fileReader As StreamReader = Nothing
        Dim fileLine As String = String.Empty
        Dim splittedLine() As String
        Dim devModello As Long
        Dim fileModello As String = Nothing
        Dim codPar As String = String.Empty
        Dim parameterListFromDevice As ObservableCollection(Of Parameter) = Nothing
        Dim parameterListFromFile As List(Of Parameter) = Nothing
        Dim fileType As PARAMETER_FILE_TYPE

        Try
            _comparingRequest = False
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))

            If MessageBox.Show(Application.InteractionLayer.getResource("20003").Replace("<br />", Environment.NewLine), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.No Then
                Return
            End If

            openFileDial = New OpenFileDialog()
            openFileDial.InitialDirectory = UserDefaultSaveFolder
            openFileDial.DefaultExt = ".txt"
            openFileDial.Filter = "Text documents (*.txt)|*.txt"

            If openFileDial.ShowDialog().GetValueOrDefault Then
                UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(openFileDial.FileName)
                filename = openFileDial.FileName

                If System.IO.File.Exists(filename) Then
                    fileReader = New System.IO.StreamReader(filename)
                    fileLine = fileReader.ReadLine()
                    ' Header rules match the import: at least 6 fields, the model code in field 0
                    ' and the model id in field 1. An empty first line leaves the model id at 0,
                    ' and definitions are then looked up for id 0.
                    If Not (fileLine = String.Empty) Then
                        splittedLine = fileLine.Split(";")
                        If splittedLine.Length < 6 Then
                            Dim messageBoxStyle As Style = New Style
                            messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 18.0))
                            messageBoxStyle.Setters.Add(New Setter(Control.ForegroundProperty, Brushes.Red))
                            messageBoxStyle.Setters.Add(New Setter(Control.FontWeightProperty, FontWeights.Bold))

                            Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20004"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error, messageBoxStyle)
                            Return
                        ElseIf Not (splittedLine(1) = String.Empty) Then
                            devModello = Long.Parse(splittedLine(1))
                        End If
                        If Not (splittedLine(0) = String.Empty) Then
                            fileModello = splittedLine(0)
                        End If
                    End If

                    ' A differing model code ends the comparison, while a differing model id only
                    ' asks for confirmation. Returning from these checks leaves the reader for the
                    ' Finally block to close.
                    If Not (_device Is Nothing) AndAlso Not (_device.IdDispositivo <= 0) AndAlso _device.CodiceModello <> fileModello Then
                        Dim messageBoxStyle As Style = New Style
                        messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 18.0))
                        messageBoxStyle.Setters.Add(New Setter(Control.ForegroundProperty, Brushes.Gold))
                        messageBoxStyle.Setters.Add(New Setter(Control.FontWeightProperty, FontWeights.Bold))

                        Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20005"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation, messageBoxStyle)

                        Return
                    End If

                    If Not (_device Is Nothing) AndAlso Not (_device.IdDispositivo <= 0) AndAlso _device.IdModello <> devModello Then
                        Dim messageBoxStyle As Style = New Style
                        messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 18.0))
                        messageBoxStyle.Setters.Add(New Setter(Control.ForegroundProperty, Brushes.Red))
                        messageBoxStyle.Setters.Add(New Setter(Control.FontWeightProperty, FontWeights.ExtraBold))

                        If (Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20006"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question, messageBoxStyle) = MessageBoxResult.No) Then
                            Return
                        End If
                    End If

                    If fileReader IsNot Nothing Then fileReader.Close()
                End If

                ' Definitions are selected by the file's model id rather than the device's, so the
                ' file's codes are matched against the definitions of its own revision.
                fileType = GetParameterFileType(filename)

                parameterListFromDevice = Model.selectParametroByIdModello(devModello, String.Empty, _user.Culture)
                parameterListFromFile = New List(Of Parameter)

                'Read parameter from file
                fileReader = New System.IO.StreamReader(filename)   'reset current file pointer to the first row 
                ' The header reader was closed above; this reader restarts at the first line,
                ' which is then processed as data like the rest.
                fileLine = fileReader.ReadLine()

                Dim parameterFoundInfile As Boolean
                Do While Not (fileLine Is Nothing) AndAlso Not (fileLine = String.Empty)
                    splittedLine = fileLine.Split(";")
                    parameterFoundInfile = False
                    For Each parameterIt In parameterListFromDevice
                        If Integer.Parse(splittedLine(3).Substring(1, 2)) < Constants.FIRST_MENU_MODEM Then
                            If (parameterIt.CodiceParametro = splittedLine(3)) Then
                                ' Values are converted by file type as in the import, but with no
                                ' range check or default substitution, so the comparison sees
                                ' exactly what the file holds.
                                If Not (splittedLine(4) = String.Empty) Then
                                    'value is in numeric form
                                    Select Case fileType
                                        Case PARAMETER_FILE_TYPE.OLD_FILE_WITH_VALUE_SCALED
                                            parameterIt.Value = Double.Parse(splittedLine(4))
                                        Case PARAMETER_FILE_TYPE.NEW_FILE_WITH_VALUE_NOTSCALED
                                            If parameterIt.Scala IsNot Nothing AndAlso parameterIt.Scala IsNot Nothing AndAlso Not parameterIt.Scala = 1 Then
                                                parameterIt.Value = Double.Parse(splittedLine(4)) / parameterIt.Scala 'check if scala is not 0 and insertig value as scaled value
                                            Else : parameterIt.Value = Double.Parse(splittedLine(4)) 'device file have old version of file, thus insert value as scaled value
                                            End If
                                    End Select
                                End If

                                If parameterIt.Formato = "STR" Or parameterIt.Formato = "STROFF" Then
                                    parameterIt.ValueStr = splittedLine(5)
                                End If

                                parameterListFromFile.Add(parameterIt)
                                parameterFoundInfile = True
                                Exit For
                            End If
                        Else
                            _log.Info(String.Format("{0} - '{1}' excluded. Only Pxx < {2} are imported", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), fileLine, Constants.FIRST_MENU_MODEM))
                            Exit For
                        End If
                    Next

                    ' A line the scan did not mark as found, including one ended by the early exit
                    ' for codes at or above FIRST_MENU_MODEM, becomes a stand-alone Parameter. It
                    ' is built from field 2 as a Long, the code, the string value, and the numeric
                    ' value or 0 when field 4 is not a number. It borrows the device and node of
                    ' the first definition, so an empty definition list throws here and the
                    ' comparison ends in the log.
                    If Not parameterFoundInfile Then
                        Dim comparingPar = New Parameter(If(parameterListFromDevice(0).IdDispositivo Is Nothing, Nothing, parameterListFromDevice(0).IdDispositivo),
                                                         If(parameterListFromDevice(0).IndirizzoNodo Is Nothing, Nothing, parameterListFromDevice(0).IndirizzoNodo),
                                                         Nothing, "", "", "", Nothing, "", "", Nothing, "", Nothing, CLng(splittedLine(2)), splittedLine(3), "", Nothing, "", Nothing, Nothing, Nothing, Nothing, "", "", "", Nothing, "", Nothing, splittedLine(5), If(Double.TryParse(splittedLine(4), Nothing) = True, CDbl(splittedLine(4)), 0R), 1, 0)

                        parameterListFromFile.Add(comparingPar)
                    End If

                    fileLine = fileReader.ReadLine()
                Loop
                If parameterListFromFile.Count > 0 Then
                    _log.Info(String.Format("{0} - Imported {1} valid parameters for compare", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), parameterListFromFile.Count))

                    ' Both sides are sorted by code, but matching is done by lookup, so the sort
                    ' only affects the order in which results are added.
                    parameterListFromFile = (From par In parameterListFromFile Order By par.CodiceParametro Select par).ToList()

                    Dim orderedDeviceParameterList As List(Of Parameter) = New List(Of Parameter)

                    ' Without device values, no lookup can succeed and every file parameter ends
                    ' up marked DEVICE.
                    If ParametersAllFromDevice IsNot Nothing AndAlso ParametersAllFromDevice.Count > 0 Then
                        orderedDeviceParameterList = (From par In ParametersAllFromDevice Order By par.CodiceParametro Select par).ToList()
                    End If

                    Dim errorListStringBuilder As StringBuilder = New StringBuilder()
                    ' Keys are Parameter objects. A device parameter that differs maps to its file
                    ' parameter; a file parameter with no device counterpart maps to the text
                    ' DEVICE; a device parameter absent from the file maps to FILE. ContainsKey
                    ' guards Dictionary.Add, which throws on a repeated key.
                    ComparingParametersResult = New Dictionary(Of Parameter, Object)
                    For Each parameterFile As Parameter In parameterListFromFile
                        Dim curDesiredPar = orderedDeviceParameterList.FirstOrDefault(Function(p) p.CodiceParametro = parameterFile.CodiceParametro)
                        ' Two parameters count as equal only when both the numeric Value and the
                        ' string value match. Each matched device parameter is removed from the
                        ' working list, so after the loop only device parameters never found in
                        ' the file remain.
                        If (curDesiredPar IsNot Nothing) Then
                            'parameter found in currentParameterList (parameter list from file) in desiredParameterList (parameter list from device
                            'check if value is the same, in case it differ add it to result list
                            If Not (curDesiredPar.Value.Equals(parameterFile.Value) AndAlso Utility.StringAreEqual(curDesiredPar.ValueStr, parameterFile.ValueStr)) Then
                                'vabbella ma sta qua ci vuole altrimenti semmai un giorno ci saranno parametri che hanno lo stesso codice scorso schermo
                                If Not ComparingParametersResult.ContainsKey(curDesiredPar) Then
                                    ComparingParametersResult.Add(curDesiredPar, parameterFile)
                                End If
                            End If
                            'remove the parameter from the desired list in order that at the end of the foreach loop the only parameter remaining are the parameter not present in the current parameter list (from the file)
                            orderedDeviceParameterList.Remove(curDesiredPar)
                        Else
                            'parameter not found in desiredParameterList (parameter list from device) in the currentParameterList (parameter list from file) 
                            'the parameter will be add to retsul list if not already present. 
                            'This parameter is equal only if the parameter has no value 
                            If Not ComparingParametersResult.ContainsKey(parameterFile) Then
                                ComparingParametersResult.Add(parameterFile, "DEVICE")
                            End If
                        End If
                    Next

                    'filter leftovers parameter in desired list
                    For Each parameterDevice As Parameter In orderedDeviceParameterList
                        If Not ComparingParametersResult.ContainsKey(parameterDevice) Then
                            ComparingParametersResult.Add(parameterDevice, "FILE")
                        End If
                    Next

                    ' An empty result means the file and the device agree on every code read.
                    ' Otherwise LastRequestedView records this view before the compare window
                    ' opens.
                    If ComparingParametersResult.Count = 0 Then
                        Dim messageBoxStyle As Style = New Style
                        messageBoxStyle.Setters.Add(New Setter(Control.FontSizeProperty, 18.0))
                        messageBoxStyle.Setters.Add(New Setter(Control.ForegroundProperty, Brushes.Green))
                        messageBoxStyle.Setters.Add(New Setter(Control.FontWeightProperty, FontWeights.Bold))

                        Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20007"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Asterisk, messageBoxStyle)
                    Else
                        Application.InteractionLayer.LastRequestedView = "ViewParameter"
                        Application.InteractionLayer.openWindow(GetType(QuavaTo.ViewCompare))
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            ' Closes whichever reader is current on every path, including the early returns after
            ' the header checks.
            If (fileReader IsNot Nothing) Then
                fileReader.Close()
                fileReader.Dispose()
            End If
            fileReader = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Decides from the first line alone how numeric values in the file are to be read. Field 7
    ''' must be the token FS, in any case, followed by a space and an integer of at least 1 for the
    ''' file to count as new with unscaled values. "FS 1" gives NEW_FILE_WITH_VALUE_NOTSCALED, while
    ''' "FS 0" or a missing field 7 gives the old scaled type, and an empty file counts as old too.
    ''' Any exception, such as FS with no second token, is logged and replaced by a generic
    ''' exception for the caller.
    ''' </summary>
    Private Function GetParameterFileType(ByVal filename As String) As PARAMETER_FILE_TYPE
        Dim fileReader As StreamReader = Nothing
        Dim curLine As String = String.Empty
        Dim splittedLine() As String = Nothing
        Dim fSvalue As Double = 0.0
        Dim paramFileType = PARAMETER_FILE_TYPE.OLD_FILE_WITH_VALUE_SCALED
        Try
            fileReader = New System.IO.StreamReader(filename)

            curLine = fileReader.ReadLine()

            If Not curLine Is Nothing AndAlso Not curLine = String.Empty Then
                splittedLine = curLine.Split(";")
                If splittedLine.Count > 7 AndAlso splittedLine(7).Split(" ")(0).ToUpper().Equals("FS") Then
                    If Integer.TryParse(splittedLine(7).Split(" ")(1), NumberStyles.Integer, NumberFormatInfo.InvariantInfo, fSvalue) AndAlso fSvalue >= 1 Then
                        paramFileType = PARAMETER_FILE_TYPE.NEW_FILE_WITH_VALUE_NOTSCALED
                    End If
                Else
                    ' Only a missing or wrong marker is logged; a marker whose number is below 1
                    ' keeps the old type without a log entry.
                    _log.Error(String.Format("{0} Marker not found or invalid {1}, file will be treated like an old file", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), If(splittedLine.Count > 6, splittedLine(6), "")))
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
            Throw New Exception("Error during checking Parameter file Type")
        Finally
            If fileReader IsNot Nothing Then
                fileReader.Close()
                fileReader.Dispose()
            End If
            fileReader = Nothing
        End Try
        Return paramFileType
    End Function

    ''' <summary>
    ''' Returns the value when it lies within the inclusive bounds; otherwise it returns the
    ''' parameter's default and appends a report line. A comparison result of Nothing counts as out
    ''' of range, because GetValueOrDefault gives False. The heading is added only while the builder
    ''' is still empty, so it appears once above all rows. On an exception, the result as set so far
    ''' is returned: the input value, or the default if the failure came after it was chosen.
    ''' </summary>
    Private Function GetValidParameterValue(ByVal value As Double, ByVal param As Parameter, ByRef importErrorList As StringBuilder) As Double
        Dim result As Double = value
        Try
            Dim inBound As Boolean? = (value <= param.ValoreMaxDouble) And (value >= param.ValoreMinDouble)
            If Not inBound.GetValueOrDefault() Then
                result = CDbl(param.ValoreDefaultDouble)
                _log.Error(String.Format("Parameter code: {0} has not valid value {1}, param will be fitted with the default value: {2}", param.CodiceParametro, value, result))
                If importErrorList.Length = 0 Then
                    importErrorList.AppendLine(Application.InteractionLayer.getResource("20045") & Environment.NewLine)
                End If

                ' Row layout: the code padded to 15 characters, the description cut or padded to
                ' 30, a space, then the rejected value. With a monospaced font the rows form
                ' columns, and the value always starts at column 47.
                importErrorList.AppendLine($"{param.CodiceParametro.PadRight(15)}{If(param.Descrizione.Length > 30, param.Descrizione.Substring(0, 30), param.Descrizione.PadRight(30))} {value.ToString()}")
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Adds the code-mismatch part of the import report. File codes with no definition are always
    ''' listed, under one heading when the device revision is lower and another otherwise, equal
    ''' revisions included. Device codes missing from the file are listed only when the device
    ''' revision is greater; otherwise they go unreported, although loadParameterWriteAllFile has
    ''' already given them defaults. A newline separates this part from any range errors already
    ''' present.
    ''' </summary>
    Private Sub GetDifferentRevisionImportErrors(ByVal swRevisionType As DEVICE_SW_REVISION_VS_FILE_SW_REVISION, ByVal deviceListCheck As List(Of String), ByVal fileListCheck As List(Of String), ByRef importErrorList As StringBuilder)
        Try

            If importErrorList.Length > 0 Then
                importErrorList.Append(Environment.NewLine)
            End If

            If fileListCheck.Count > 0 Then
                If swRevisionType = DEVICE_SW_REVISION_VS_FILE_SW_REVISION.DEVICE_SW_REV_LOWER Then
                    importErrorList.AppendLine($"{Application.InteractionLayer.getResource("20053")}{Environment.NewLine}{Environment.NewLine}{String.Join(", ", fileListCheck)}")
                Else
                    importErrorList.AppendLine($"{Application.InteractionLayer.getResource("20054")}{Environment.NewLine}{Environment.NewLine}{String.Join(", ", fileListCheck)}")
                End If
            End If

            If deviceListCheck.Count > 0 AndAlso swRevisionType = DEVICE_SW_REVISION_VS_FILE_SW_REVISION.DEVICE_SW_REV_GREATER Then
                importErrorList.AppendLine($"{Application.InteractionLayer.getResource("20055")}{Environment.NewLine}{Environment.NewLine}{String.Join(", ", deviceListCheck)}")
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Returns whichever bound lies nearer the target; on a tie the strict comparison picks the
    ''' maximum. With bounds 0 and 10, a target of 4 gives 0, 5 gives 10 and 12 gives 10.
    ''' </summary>
    Private Function GetClosestNumber(ByVal minValue As Double, ByVal maxValue As Double, targetValue As Double) As Double
        Return New List(Of Double) From {minValue, maxValue}.Aggregate(Function(x, y) If(Math.Abs(x - targetValue) < Math.Abs(y - targetValue), x, y))
    End Function

    ''' <summary>
    ''' Rebuilds the whole ParametersAll from fresh definitions carrying their maximum values,
    ''' grouped by menu key as in the default load, then selects the first menu, so unsent edits in
    ''' every menu are lost. ValoreMax is a string, so VB converts it for the division: "1000" with
    ''' Scala 10 gives 100, and string formats take the maximum text. MenusParameters must hold a
    ''' menu; if it does not, the exception is only logged, after ParametersAll has already been
    ''' replaced.
    ''' </summary>
    Private Sub loadCurrentMenuToMax(ByVal idModello As Long)
        Dim parameterList As ObservableCollection(Of Parameter) = Nothing
        Dim filterPar As ObservableCollection(Of Parameter) = Nothing
        Dim temp As Hashtable = Nothing
        Dim param As Parameter = Nothing
        Dim codPar As String = String.Empty
        Dim menuParameterClone As ObservableCollection(Of MenuParameter)
        Try
            _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))

            parameterList = Model.selectParametroByIdModello(idModello, String.Empty, _user.Culture)
            For Each par As Parameter In parameterList
                If Not String.IsNullOrEmpty(par.ValoreMax) AndAlso IsNumeric(par.ValoreMax) Then
                    par.Value = par.ValoreMax / If(par.Scala, 1)
                End If
                If par.Formato = "STR" Or par.Formato = "STROFF" Then
                    par.ValueStr = If(String.IsNullOrEmpty(par.ValoreMax), "", par.ValoreMax)
                End If
            Next

            'Split parameters by menu path 
            temp = New Hashtable
            For Each param In parameterList
                If Not (codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))) Then
                    If Not (codPar = String.Empty) And Not (filterPar Is Nothing) Then
                        temp.Add(codPar, filterPar)
                    End If
                    codPar = param.CodiceParametro.Substring(1, (param.CodiceParametro.Length - 4))
                    filterPar = New ObservableCollection(Of Parameter)
                End If
                If Not (filterPar Is Nothing) Then
                    filterPar.Add(param)
                End If
            Next
            temp.Add(codPar, filterPar)
            ParametersAll = temp

            MenusParameters.Item(0).IsSelected = True
            menuParameterClone = MenusParameters
            MenusParameters = Nothing
            MenusParameters = menuParameterClone
            IsMenuParametersSelected = True
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Works on the menu in _menuSelected, which must be a key of _parametersAll. Fresh definitions
    ''' receive their maxima, and those sharing the menu key of the menu's first parameter have
    ''' Value and ValueStr copied onto that menu's existing objects, so other menus and other fields
    ''' keep their state. A definition with no counterpart in the menu makes FirstOrDefault return
    ''' Nothing and the copy throws, which is only logged. Parameters is reassigned through Nothing
    ''' so bindings see the change.
    ''' </summary>
    Private Sub loadCurrentMenuToMax(ByVal _currentMenu As MenuParameter)
        Dim filterPar As ObservableCollection(Of Parameter) = Nothing
        Dim codPar As String = String.Empty
        Dim paramCodDevTmp As Parameter = Nothing
        Try
            If (_parametersAll IsNot Nothing AndAlso _parametersAll.Count > 0 AndAlso _parametersAll.ContainsKey(_menuSelected.IdMenuParameter)) Then
                _log.Info(String.Format("{0}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())))
                filterPar = Model.selectParametroByIdModello(_device.IdModello, String.Empty, _user.Culture)
                For Each par As Parameter In filterPar
                    If Not String.IsNullOrEmpty(par.ValoreMax) AndAlso IsNumeric(par.ValoreMax) Then
                        par.Value = par.ValoreMax / If(par.Scala, 1)
                    End If
                    If par.Formato = "STR" Or par.Formato = "STROFF" Then
                        par.ValueStr = If(String.IsNullOrEmpty(par.ValoreMax), "", par.ValoreMax)
                    End If
                Next

                Parameters = _parametersAll.Item(_menuSelected.IdMenuParameter)
                paramCodDevTmp = Parameters.FirstOrDefault
                ' The menu key is the first parameter's code without its first character and last
                ' three; an empty menu gives Nothing here, and the method stops in the catch.
                codPar = paramCodDevTmp.CodiceParametro.Substring(1, paramCodDevTmp.CodiceParametro.Length - 4)
                If Not String.IsNullOrEmpty(codPar) Then
                    For Each param As Parameter In filterPar
                        If (codPar = param.CodiceParametro.Substring(1, param.CodiceParametro.Length - 4)) Then
                            Parameters.FirstOrDefault(Function(p) p.CodiceParametro = param.CodiceParametro).Value = param.Value
                            Parameters.FirstOrDefault(Function(p) p.CodiceParametro = param.CodiceParametro).ValueStr = param.ValueStr
                        End If
                    Next
                End If
                filterPar = Parameters
                Parameters = Nothing
                Parameters = filterPar
            Else
                MessageBox.Show("Nessun menu caricato e/o nessun menu selezionato", Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

#Region "Handler"
    ''' <summary>
    ''' Runs the second step of a comparison. It ignores every property except IsBusy and does
    ''' nothing unless _comparingRequest is set. When IsBusy turns False and the read was neither
    ''' cancelled nor failed, loadAndCompareParameters runs on the UI dispatcher, directly if
    ''' already there or queued with BeginInvoke otherwise, because it opens dialogs and windows. A
    ''' cancelled or failed read only clears the flag.
    ''' </summary>
    Private Sub HandlePropertyChange(ByVal sender As Object, ByVal e As PropertyChangedEventArgs) Handles MyBase.PropertyChanged
        Try
            If e.PropertyName = "IsBusy" AndAlso _comparingRequest Then
                If _device IsNot Nothing AndAlso Not IsBusy Then
                    If Not (_isOperationCancelledByUser) AndAlso Not _device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.FAILED Then
                        Dim _myDispatcher As System.Windows.Threading.Dispatcher = System.Windows.Application.Current.Dispatcher

                        If _myDispatcher.CheckAccess() Then
                            loadAndCompareParameters()
                        Else
                            _myDispatcher.BeginInvoke(New Action(Sub()
                                                                     loadAndCompareParameters()
                                                                 End Sub))
                        End If
                    Else
                        _comparingRequest = False
                    End If
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' How numeric values in a parameter file relate to Scala: the old type already holds scaled
    ''' values, while the new type holds raw values that are divided by Scala on import.
    ''' GetParameterFileType picks one from the FS marker.
    ''' </summary>
    Public Enum PARAMETER_FILE_TYPE As Byte
        OLD_FILE_WITH_VALUE_SCALED
        NEW_FILE_WITH_VALUE_NOTSCALED
    End Enum

    ''' <summary>
    ''' Result of comparing the device's model id with the id in a file header during import;
    ''' GREATER means the device id is the larger one. It decides which unmatched codes
    ''' GetDifferentRevisionImportErrors reports.
    ''' </summary>
    Public Enum DEVICE_SW_REVISION_VS_FILE_SW_REVISION As Byte
        SAME_DEVICE_AND_FILE_SW_REV
        DEVICE_SW_REV_GREATER
        DEVICE_SW_REV_LOWER
    End Enum

End Class

Imports System.Collections.ObjectModel
Imports System.IO
Imports System.Reflection
Imports System.Windows
Imports Common
Imports Common.Constants
Imports Common.Utility
Imports Ionic.Zip
Imports log4net
Imports Microsoft.Win32
Imports OxyPlot
Imports OxyPlot.Series
Imports System.Windows.Threading


''' <summary>
''' View model for the project page. It loads and saves the logo, sensor tables, thermal protections
''' and info page from the device's project folder, queues device reads and writes, and starts the
''' external tools.
''' </summary>
<System.Runtime.InteropServices.Guid("C4186C44-9F7F-40C2-A7E2-0AFCA7CDADAB")> _
Public Class ViewModelProject
    Inherits BaseViewModel


    ''' <summary>
    ''' These placeholders must match the text inside chartSensor.html and chartProtection.html
    ''' exactly. XLABELS is used only by the protection template. TICKSIZE and the axis labels are
    ''' used only by the sensor template.
    ''' </summary>
    Private Const DATASETS_TAG As String = "{@@DATASETS@@}"
    Private Const XLABELS_TAG As String = "{@@XLABELS@@}"
    Private Const TICKSIZE As String = "{@@TICKSIZE@@}"
    Private Const XAXISLABEL As String = "{@@XAXISLABEL@@}"
    Private Const YAXISLABEL As String = "{@@YAXISLABEL@@}"

    ''' <summary>
    ''' Member names are matched as strings against menu values, and the integer values are used as
    ''' keys in _projectFilesDevice, so do not rename or reorder members.
    ''' </summary>
    Public Enum PROJECT_ITEM As Byte
        LOGO
        ANALOG_SENSORS
        THERM_PROTECTIONS
        INFO_PAGE
        FW_UPDATE
        PLC
        AVRGOV
        PID
        W_LANG_EDITING
        DISPLAY
    End Enum

    ''' <summary>
    ''' Filled from Model.loadMenuProject for this device in the constructor. Element 0 becomes the
    ''' default selection, so an empty list makes that indexing throw; the Catch then logs it, and
    ''' BrowserVisibility is never set.
    ''' </summary>
    Private _menuItems As ObservableCollection(Of ComboboxListValue)
    ''' <summary>
    ''' Wraps Model.loadProjectItems for this device. ReadAll and WriteAll take the first request
    ''' type, the chained next item and the file names from it. doWriteItemToDevice uses its
    ''' getFileName as the last fallback when no other path is known.
    ''' </summary>
    Private _projectItems As ProjectItems

    ''' <summary>
    ''' Set only through MenuItemSelected. ReadItem_Execute, doWriteItemToDevice and
    ''' UpdateOperationsAfterCommand branch on its Value string. The first two read .Value without a
    ''' Nothing check, so calling them before any selection throws inside their Try and is only
    ''' logged.
    ''' </summary>
    Private _menuItemSelected As ComboboxListValue
    ''' <summary>
    ''' Each panel flag starts Collapsed. The MenuItemSelected setter collapses all nine again
    ''' before it makes at most one of them Visible.
    ''' </summary>
    Private _menuItemLogoVisibility As Visibility = Visibility.Collapsed
    Private _menuItemAnalogSensorsVisibility As Visibility = Visibility.Collapsed
    Private _menuItemThermProtectionsVisibility As Visibility = Visibility.Collapsed
    Private _menuItemInfoPageVisibility As Visibility = Visibility.Collapsed
    Private _menuItemPLCVisibility As Visibility = Visibility.Collapsed
    Private _menuItemAVRGOVVisibility As Visibility = Visibility.Collapsed
    Private _menuItemPIDVisibility As Visibility = Visibility.Collapsed
    Private _menuItemDISPLAYVisibility As Visibility = Visibility.Collapsed
    Private _menuItemTextEditingVisibility As Visibility = Visibility.Collapsed

    ''' <summary>
    ''' The tab flags start Collapsed. The constructor makes a tab Visible only when the device's
    ''' configured table length for it is above zero. Nothing in this class collapses a tab again
    ''' later.
    ''' </summary>
    Private _tabItemPressVisibility As Visibility = Visibility.Collapsed
    Private _tabItemTempVisibility As Visibility = Visibility.Collapsed
    Private _tabItemFuelVisibility As Visibility = Visibility.Collapsed
    Private _tabItemAuxsVisibility As Visibility = Visibility.Collapsed
    Private _tabItemAux2Visibility As Visibility = Visibility.Collapsed

    ''' <summary>
    ''' Tab indexes run 0 to 4 for Press, Temp, Fuel, Aux and Aux2. The field starts at 0 without
    ''' going through the setter. If the device configures no table at all, the setter never runs
    ''' and every sensor button group stays Collapsed.
    ''' </summary>
    Private _selectedTabIndex As Integer = 0

    ''' <summary>
    ''' All four read/write buttons start enabled. MenuItemSelected re-enables them on every
    ''' selection, then the PLC, AVRGOV, PID, DISPLAY and language cases turn them off again.
    ''' </summary>
    Private _buttonReadItemIsEnabled As Boolean = True
    Private _buttonWriteItemIsEnabled As Boolean = True
    Private _buttonReadAllIsEnabled As Boolean = True
    Private _buttonWriteAllIsEnabled As Boolean = True

    ''' <summary>
    ''' These five flags are changed only by SetSensorButtonVisibilityBasedOnIndexTab, which keeps
    ''' at most one of them Visible.
    ''' </summary>
    Private _buttonVisibilityPress As Visibility = Visibility.Collapsed
    Private _buttonVisibilityTemp As Visibility = Visibility.Collapsed
    Private _buttonVisibilityFuel As Visibility = Visibility.Collapsed
    Private _buttonVisibilityAUX As Visibility = Visibility.Collapsed
    Private _buttonVisibilityAUX2 As Visibility = Visibility.Collapsed


    ''' <summary>
    ''' Set in the constructor to Repository\Projects\Templates\&lt;model code&gt; under the
    ''' application base directory, just before copyAllTemplateFiles runs. copyTemplateFile later
    ''' reads the same folder to reset single files.
    ''' </summary>
    Private _templateFolder As String
    ''' <summary>
    ''' Passed to each new DeviceLanguages. It is created in the constructor and also by the
    ''' language menu case and by doLoadLanguageXLSFile.
    ''' </summary>
    Private _fontFolder As String
    ' Twice the 128x80 logo that manageLogoRead writes, so a logo read into a project without
    ' Logo.bmp has a size before loadLogo or ImportLogo sets one.
    Private _imageLogoWidth As Integer = 256
    Private _imageLogoHeight As Integer = 160

    ''' <summary>
    ''' These hold the full paths chosen in the matching Import command during this session. An
    ''' empty string means no pick, and doWriteItemToDevice then falls back to the project file.
    ''' Each Import clears its own field before opening its dialog.
    ''' </summary>
    Private _currentFilenameLOGO As String = String.Empty
    Private _currentFilenameSENS As String = String.Empty
    Private _currentFilenameTHERM As String = String.Empty
    Private _currentFilenameINFOP As String = String.Empty

    ''' <summary>
    ''' Starts enabled and is set to True again each time the language item is selected. No code in
    ''' this class sets it to False.
    ''' </summary>
    Private _isButtonEditLangEnabled As Boolean = True
    ''' <summary>
    ''' Starts enabled and is recomputed from the channel type each time the DISPLAY item is
    ''' selected.
    ''' </summary>
    Private _isButtonDISPLAYEnabled As Boolean = True

    ''' <summary>
    ''' Maps an integer PROJECT_ITEM value to the file name stored for this device.
    ''' </summary>
    Private _projectFilesDevice As Dictionary(Of Integer, String)

#Region " Properties "

    ''' <summary>
    ''' The setter replaces the whole collection and notifies the view. The constructor writes the
    ''' field directly, so no notification is raised at that point.
    ''' </summary>
    Public Property MenuItems() As ObservableCollection(Of ComboboxListValue)
        Get
            Return _menuItems
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _menuItems = value
            RaisePropertyChanged("MenuItems")
        End Set
    End Property

    ''' <summary>
    ''' Assigning this is not a plain store: it reloads the chosen item's file from the project
    ''' folder and rebuilds its charts. Assigning the same item again therefore reloads it. ReadAll
    ''' and WriteAll use this to switch the page to LOGO.
    ''' </summary>
    Public Property MenuItemSelected() As ComboboxListValue
        Get
            Return _menuItemSelected
        End Get
        Set(value As ComboboxListValue)
            ' The field is stored before any load runs. Each load toggles IsBusy, and the IsBusy
            ' change handler can run UpdateOperationsAfterCommand, which reads _menuItemSelected.
            _menuItemSelected = value

            ' Every panel is hidden and every read/write button is enabled first, so that only the
            ' case below decides what is shown.
            MenuItemLogoVisibility = Visibility.Collapsed
            MenuItemAnalogSensorsVisibility = Visibility.Collapsed
            MenuItemThermProtectionsVisibility = Visibility.Collapsed
            MenuItemInfoPageVisibility = Visibility.Collapsed
            MenuItemPLCVisibility = Visibility.Collapsed
            MenuItemAVRGOVVisibility = Visibility.Collapsed
            MenuItemPIDVisibility = Visibility.Collapsed
            MenuItemDISPLAYVisibility = Visibility.Collapsed
            MenuItemTextEditingVisibility = Visibility.Collapsed
            ButtonReadItemIsEnabled = True
            ButtonWriteItemIsEnabled = True
            ButtonReadAllIsEnabled = True
            ButtonWriteAllIsEnabled = True


            ' Matching is done on the enum member name, so every menu value must equal a
            ' PROJECT_ITEM name exactly. FW_UPDATE has no case here, so selecting it leaves every
            ' panel hidden. The value must not be Nothing because .Value is read without a check.
            Select Case _menuItemSelected.Value
                ' loadLogo first shows void.bmp and then the configured logo file, if it exists.
                ' When the file is missing, the blank image stays and the display size keeps its
                ' previous value.
                Case PROJECT_ITEM.LOGO.ToString
                    loadLogo()
                    MenuItemLogoVisibility = Visibility.Visible
                ' The sensor file is loaded before the five charts are built from it, so the
                ' charts show the freshly loaded tables. When the load fails, Sensors is Nothing
                ' and each chart build throws and is logged.
                Case PROJECT_ITEM.ANALOG_SENSORS.ToString
                    loadSensors()
                    doShowChartPress()
                    doShowChartTemp()
                    doShowChartFuel()
                    doShowChartAuxs()
                    doShowChartAux2()
                    MenuItemAnalogSensorsVisibility = Visibility.Visible
                ' The protection chart is built only after loadThermProtections has replaced
                ' ThermProtection. After a failed load, buildChartProtection meets Nothing, logs
                ' the error and writes an empty chart file.
                Case PROJECT_ITEM.THERM_PROTECTIONS.ToString
                    loadThermProtections()
                    doShowChartThermProtection()
                    MenuItemThermProtectionsVisibility = Visibility.Visible
                ' Only the info page text is loaded here. This item has no chart to rebuild.
                Case PROJECT_ITEM.INFO_PAGE.ToString
                    loadInfoPageFile()
                    MenuItemInfoPageVisibility = Visibility.Visible
                Case PROJECT_ITEM.PLC.ToString
                    ' ReadItem and doWriteItemToDevice queue nothing for this item or for the
                    ' other external-tool items, so all four read/write buttons are disabled.
                    MenuItemPLCVisibility = Visibility.Visible
                    ButtonReadItemIsEnabled = False
                    ButtonWriteItemIsEnabled = False
                    ButtonReadAllIsEnabled = False
                    ButtonWriteAllIsEnabled = False
                Case PROJECT_ITEM.AVRGOV.ToString
                    MenuItemAVRGOVVisibility = Visibility.Visible
                    ButtonReadItemIsEnabled = False
                    ButtonWriteItemIsEnabled = False
                    ButtonReadAllIsEnabled = False
                    ButtonWriteAllIsEnabled = False
                Case PROJECT_ITEM.PID.ToString
                    MenuItemPIDVisibility = Visibility.Visible
                    ButtonReadItemIsEnabled = False
                    ButtonWriteItemIsEnabled = False
                    ButtonReadAllIsEnabled = False
                    ButtonWriteAllIsEnabled = False
                Case PROJECT_ITEM.DISPLAY.ToString
                    MenuItemDISPLAYVisibility = Visibility.Visible
                    ButtonReadItemIsEnabled = False
                    ButtonWriteItemIsEnabled = False
                    ButtonReadAllIsEnabled = False
                    ButtonWriteAllIsEnabled = False
                    ' The DISPLAY tool button is enabled only on a CX01 channel.
                    Me.IsButtonDISPLAYEnabled = _channel.Type = Channel.CHANNEL_TYPE.CX01
                ' The language item loads no file when selected. The Excel file is loaded only by
                ' the EditLang command.
                Case PROJECT_ITEM.W_LANG_EDITING.ToString
                    If Me.DeviceLanguages Is Nothing Then
                        ' The language set is created only once. Its save button stays disabled
                        ' until a translation file has been loaded.
                        Me.DeviceLanguages = New DeviceLanguages(_fontFolder)
                        Me.DeviceLanguages.IsButtonSaveLangEnabled = False
                    End If
                    MenuItemTextEditingVisibility = Visibility.Visible
                    ButtonReadItemIsEnabled = False
                    ButtonWriteItemIsEnabled = False
                    ButtonReadAllIsEnabled = False
                    ButtonWriteAllIsEnabled = False
                    Me.IsButtonEditLangEnabled = True
            End Select


            ' The change is raised last, after every panel and button flag has been settled and
            ' the chosen item has been loaded.
            RaisePropertyChanged("MenuItemSelected")
        End Set
    End Property

    ''' <summary>
    ''' The visibility properties below follow one pattern: store the value, then raise
    ''' PropertyChanged with the property's own name. The view depends on those name strings
    ''' matching exactly.
    ''' </summary>
    Public Property MenuItemLogoVisibility() As Visibility
        Get
            Return _menuItemLogoVisibility
        End Get
        Set(value As Visibility)
            _menuItemLogoVisibility = value
            RaisePropertyChanged("MenuItemLogoVisibility")
        End Set
    End Property

    Public Property MenuItemAnalogSensorsVisibility() As Visibility
        Get
            Return _menuItemAnalogSensorsVisibility
        End Get
        Set(value As Visibility)
            _menuItemAnalogSensorsVisibility = value
            RaisePropertyChanged("MenuItemAnalogSensorsVisibility")
        End Set
    End Property

    Public Property MenuItemThermProtectionsVisibility() As Visibility
        Get
            Return _menuItemThermProtectionsVisibility
        End Get
        Set(value As Visibility)
            _menuItemThermProtectionsVisibility = value
            RaisePropertyChanged("MenuItemThermProtectionsVisibility")
        End Set
    End Property

    Public Property MenuItemInfoPageVisibility() As Visibility
        Get
            Return _menuItemInfoPageVisibility
        End Get
        Set(value As Visibility)
            _menuItemInfoPageVisibility = value
            RaisePropertyChanged("MenuItemInfoPageVisibility")
        End Set
    End Property

    Public Property MenuItemPLCVisibility() As Visibility
        Get
            Return _menuItemPLCVisibility
        End Get
        Set(value As Visibility)
            _menuItemPLCVisibility = value
            RaisePropertyChanged("MenuItemPLCVisibility")
        End Set
    End Property

    Public Property MenuItemAVRGOVVisibility() As Visibility
        Get
            Return _menuItemAVRGOVVisibility
        End Get
        Set(value As Visibility)
            _menuItemAVRGOVVisibility = value
            RaisePropertyChanged("MenuItemAVRGOVVisibility")
        End Set
    End Property

    Public Property MenuItemPIDVisibility() As Visibility
        Get
            Return _menuItemPIDVisibility
        End Get
        Set(value As Visibility)
            _menuItemPIDVisibility = value
            RaisePropertyChanged("MenuItemPIDVisibility")
        End Set
    End Property
    Public Property MenuItemDISPLAYVisibility() As Visibility
        Get
            Return _menuItemDISPLAYVisibility
        End Get
        Set(value As Visibility)
            _menuItemDISPLAYVisibility = value
            RaisePropertyChanged("MenuItemDISPLAYVisibility")
        End Set
    End Property

    Public Property MenuItemTextEditingVisibility() As Visibility
        Get
            Return _menuItemTextEditingVisibility
        End Get
        Set(value As Visibility)
            _menuItemTextEditingVisibility = value
            RaisePropertyChanged("MenuItemTextEditingVisibility")
        End Set
    End Property

    ''' <summary>
    ''' The five tab visibility properties are set only by the constructor, and only to Visible.
    ''' </summary>
    Public Property TabItemPressVisibility() As Visibility
        Get
            Return _tabItemPressVisibility
        End Get
        Set(value As Visibility)
            _tabItemPressVisibility = value
            RaisePropertyChanged("TabItemPressVisibility")
        End Set
    End Property

    Public Property TabItemTempVisibility() As Visibility
        Get
            Return _tabItemTempVisibility
        End Get
        Set(value As Visibility)
            _tabItemTempVisibility = value
            RaisePropertyChanged("TabItemTempVisibility")
        End Set
    End Property

    Public Property TabItemFuelVisibility() As Visibility
        Get
            Return _tabItemFuelVisibility
        End Get
        Set(value As Visibility)
            _tabItemFuelVisibility = value
            RaisePropertyChanged("TabItemFuelVisibility")
        End Set
    End Property

    Public Property TabItemAuxsVisibility() As Visibility
        Get
            Return _tabItemAuxsVisibility
        End Get
        Set(value As Visibility)
            _tabItemAuxsVisibility = value
            RaisePropertyChanged("TabItemAuxsVisibility")
        End Set
    End Property

    Public Property TabItemAux2Visibility() As Visibility
        Get
            Return _tabItemAux2Visibility
        End Get
        Set(value As Visibility)
            _tabItemAux2Visibility = value
            RaisePropertyChanged("TabItemAux2Visibility")
        End Set
    End Property
    ''' <summary>
    ''' The setter refreshes the sensor button groups on every assignment, even when the value does
    ''' not change. The constructor's chain of tab checks therefore updates the buttons once per
    ''' configured table.
    ''' </summary>
    Public Property SelectedTabIndex() As Integer
        Get
            Return _selectedTabIndex
        End Get
        Set(value As Integer)
            _selectedTabIndex = value

            SetSensorButtonVisibilityBasedOnIndexTab(_selectedTabIndex)

            RaisePropertyChanged("SelectedTabIndex")
        End Set
    End Property

    ''' <summary>
    ''' Read by the view's Read button. MenuItemSelected sets all four button flags on every
    ''' selection.
    ''' </summary>
    Public Property ButtonReadItemIsEnabled() As Boolean
        Get
            Return _buttonReadItemIsEnabled
        End Get
        Set(value As Boolean)
            _buttonReadItemIsEnabled = value
            RaisePropertyChanged("ButtonReadItemIsEnabled")
        End Set
    End Property

    Public Property ButtonWriteItemIsEnabled() As Boolean
        Get
            Return _buttonWriteItemIsEnabled
        End Get
        Set(value As Boolean)
            _buttonWriteItemIsEnabled = value
            RaisePropertyChanged("ButtonWriteItemIsEnabled")
        End Set
    End Property

    Public Property ButtonReadAllIsEnabled() As Boolean
        Get
            Return _buttonReadAllIsEnabled
        End Get
        Set(value As Boolean)
            _buttonReadAllIsEnabled = value
            RaisePropertyChanged("ButtonReadAllIsEnabled")
        End Set
    End Property

    Public Property ButtonWriteAllIsEnabled() As Boolean
        Get
            Return _buttonWriteAllIsEnabled
        End Get
        Set(value As Boolean)
            _buttonWriteAllIsEnabled = value
            RaisePropertyChanged("ButtonWriteAllIsEnabled")
        End Set
    End Property

    ''' <summary>
    ''' This is the on-screen width: twice the bitmap width, set by loadLogo and ImportLogo. A logo
    ''' file that does not exist leaves the last value in place.
    ''' </summary>
    Public Property ImageLogoWidth() As Integer
        Get
            Return _imageLogoWidth
        End Get
        Set(value As Integer)
            _imageLogoWidth = value
            RaisePropertyChanged("ImageLogoWidth")
        End Set
    End Property

    ''' <summary>
    ''' The on-screen height, twice the bitmap height, kept in step with ImageLogoWidth.
    ''' </summary>
    Public Property ImageLogoHeight() As Integer
        Get
            Return _imageLogoHeight
        End Get
        Set(value As Integer)
            _imageLogoHeight = value
            RaisePropertyChanged("ImageLogoHeight")
        End Set
    End Property

    ''' <summary>
    ''' The getter reads Device.FwUpdateParametri each time the view evaluates it. The same string
    ''' is passed as the PLC tool's command line in RunPLC_Execute.
    ''' </summary>
    Public ReadOnly Property ButtonPLCDescription() As String
        Get
            ' Empty or whitespace-only update parameters select resource 1279; any other value
            ' selects 1278.
            If String.IsNullOrEmpty(Me.Device.FwUpdateParametri) _
                Or String.IsNullOrWhiteSpace(Me.Device.FwUpdateParametri) Then
                Return Application.InteractionLayer.getResource("1279")
            Else
                Return Application.InteractionLayer.getResource("1278")
            End If
        End Get
    End Property

    ''' <summary>
    ''' The getter returns a localized resource string and holds no state of its own. The same
    ''' applies to the PID and DISPLAY descriptions below.
    ''' </summary>
    Public ReadOnly Property ButtonAVRGOVDescription() As String
        Get
            Return Application.InteractionLayer.getResource("20089")
        End Get
    End Property

    Public ReadOnly Property ButtonPIDDescription() As String
        Get
            Return Application.InteractionLayer.getResource("20090")
        End Get
    End Property
    Public ReadOnly Property ButtonDISPLAYDescription() As String
        Get
            Return Application.InteractionLayer.getResource("20108")
        End Get
    End Property


    ''' <summary>
    ''' The Press button group is shown only when SelectedTabIndex is 0. The other four groups below
    ''' follow the same tab-index mapping.
    ''' </summary>
    Public Property ButtonVisibilityPress() As Visibility
        Get
            Return _buttonVisibilityPress
        End Get
        Set(value As Visibility)
            _buttonVisibilityPress = value
            RaisePropertyChanged("ButtonVisibilityPress")
        End Set
    End Property

    Public Property ButtonVisibilityTemp() As Visibility
        Get
            Return _buttonVisibilityTemp
        End Get
        Set(value As Visibility)
            _buttonVisibilityTemp = value
            RaisePropertyChanged("ButtonVisibilityTemp")
        End Set
    End Property

    Public Property ButtonVisibilityFuel() As Visibility
        Get
            Return _buttonVisibilityFuel
        End Get
        Set(value As Visibility)
            _buttonVisibilityFuel = value
            RaisePropertyChanged("ButtonVisibilityFuel")
        End Set
    End Property

    Public Property ButtonVisibilityAUX() As Visibility
        Get
            Return _buttonVisibilityAUX
        End Get
        Set(value As Visibility)
            _buttonVisibilityAUX = value
            RaisePropertyChanged("ButtonVisibilityAUX")
        End Set
    End Property

    Public Property ButtonVisibilityAUX2() As Visibility
        Get
            Return _buttonVisibilityAUX2
        End Get
        Set(value As Visibility)
            _buttonVisibilityAUX2 = value
            RaisePropertyChanged("ButtonVisibilityAUX2")
        End Set
    End Property

    ''' <summary>
    ''' Bound to the language edit button. The language menu case sets it to True.
    ''' </summary>
    Public Property IsButtonEditLangEnabled() As Boolean
        Get
            Return _isButtonEditLangEnabled
        End Get
        Set(value As Boolean)
            _isButtonEditLangEnabled = value
            RaisePropertyChanged("IsButtonEditLangEnabled")
        End Set
    End Property

    ''' <summary>
    ''' Set to False on any channel other than CX01 each time DISPLAY is selected. It starts True
    ''' until then.
    ''' </summary>
    Public Property IsButtonDISPLAYEnabled() As Boolean
        Get
            Return _isButtonDISPLAYEnabled
        End Get
        Set(value As Boolean)
            _isButtonDISPLAYEnabled = value
            RaisePropertyChanged("IsButtonDISPLAYEnabled")
        End Set
    End Property

#End Region

#Region " Commands "

    ''' <summary>
    ''' All command fields are created in the constructor, inside its single Try. If an earlier step
    ''' throws, they stay Nothing and the command properties below return Nothing.
    ''' </summary>
    Private _readItem As DelegateCommand
    Private _readAll As DelegateCommand
    Private _openFolder As DelegateCommand
    Private _savePrjFolder As DelegateCommand
    Private _importPrjFolder As DelegateCommand
    Private _writeItem As DelegateCommand
    Private _writeAll As DelegateCommand
    Private _importInfoPage As DelegateCommand
    Private _saveInfoPage As DelegateCommand
    Private _importLogo As DelegateCommand
    Private _openLogo As DelegateCommand
    Private _importAnalogSensors As DelegateCommand
    Private _saveAnalogSensors As DelegateCommand
    Private _importThermProtections As DelegateCommand
    Private _saveThermProtections As DelegateCommand
    Private _showChartPress As DelegateCommand
    Private _showChartFuel As DelegateCommand
    Private _showChartTemp As DelegateCommand
    Private _showChartAuxs As DelegateCommand
    Private _showChartAux2 As DelegateCommand
    Private _showChartProtections As DelegateCommand
    Private _runPLC As DelegateCommand
    Private _runAVRGOV As DelegateCommand
    Private _runPID As DelegateCommand
    Private _runDISPLAY As DelegateCommand
    Private _editLang As DelegateCommand
    Private _saveLang As DelegateCommand
    Private _convertPressOnUmSelected As DelegateCommand
    Private _convertTempOnUmSelected As DelegateCommand
    Private _deleteRow As DelegateCommand
    Private _interpolateRow As DelegateCommand


    ''' <summary>
    ''' Each command property returns the instance built in the constructor. None of these
    ''' properties raises a change notification.
    ''' </summary>
    Public ReadOnly Property ReadItem() As DelegateCommand
        Get
            Return _readItem
        End Get
    End Property

    Public ReadOnly Property ReadAll() As DelegateCommand
        Get
            Return _readAll
        End Get
    End Property

    Public ReadOnly Property OpenFolder() As DelegateCommand
        Get
            Return _openFolder
        End Get
    End Property

    Public ReadOnly Property SavePrjFolder() As DelegateCommand
        Get
            Return _savePrjFolder
        End Get
    End Property

    Public ReadOnly Property ImportPrjFolder() As DelegateCommand
        Get
            Return _importPrjFolder
        End Get
    End Property

    Public ReadOnly Property WriteItem() As DelegateCommand
        Get
            Return _writeItem
        End Get
    End Property

    Public ReadOnly Property WriteAll() As DelegateCommand
        Get
            Return _writeAll
        End Get
    End Property

    Public ReadOnly Property ImportInfoPage() As DelegateCommand
        Get
            Return _importInfoPage
        End Get
    End Property

    Public ReadOnly Property SaveInfoPage() As DelegateCommand
        Get
            Return _saveInfoPage
        End Get
    End Property

    Public ReadOnly Property ImportLogo() As DelegateCommand
        Get
            Return _importLogo
        End Get
    End Property

    Public ReadOnly Property OpenLogo() As DelegateCommand
        Get
            Return _openLogo
        End Get
    End Property

    Public ReadOnly Property ImportAnalogSensors() As DelegateCommand
        Get
            Return _importAnalogSensors
        End Get
    End Property

    Public ReadOnly Property SaveAnalogSensors() As DelegateCommand
        Get
            Return _saveAnalogSensors
        End Get
    End Property

    Public ReadOnly Property ImportThermProtections() As DelegateCommand
        Get
            Return _importThermProtections
        End Get
    End Property

    Public ReadOnly Property SaveThermProtections() As DelegateCommand
        Get
            Return _saveThermProtections
        End Get
    End Property

    Public ReadOnly Property ShowChartPress() As DelegateCommand
        Get
            Return _showChartPress
        End Get
    End Property

    Public ReadOnly Property ShowChartFuel() As DelegateCommand
        Get
            Return _showChartFuel
        End Get
    End Property

    Public ReadOnly Property ShowChartTemp() As DelegateCommand
        Get
            Return _showChartTemp
        End Get
    End Property

    Public ReadOnly Property ShowChartAuxs() As DelegateCommand
        Get
            Return _showChartAuxs
        End Get
    End Property

    Public ReadOnly Property ShowChartAux2() As DelegateCommand
        Get
            Return _showChartAux2
        End Get
    End Property

    Public ReadOnly Property ShowChartProtections() As DelegateCommand
        Get
            Return _showChartProtections
        End Get
    End Property

    Public ReadOnly Property RunPLC() As DelegateCommand
        Get
            Return _runPLC
        End Get
    End Property

    Public ReadOnly Property RunAVRGOV() As DelegateCommand
        Get
            Return _runAVRGOV
        End Get
    End Property

    Public ReadOnly Property RunPID() As DelegateCommand
        Get
            Return _runPID
        End Get
    End Property

    Public ReadOnly Property RunDISPLAY() As DelegateCommand
        Get
            Return _runDISPLAY
        End Get
    End Property


    ''' <summary>
    ''' EditLang loads a translation workbook and opens the language selector. SaveLang writes the
    ''' translations back out.
    ''' </summary>
    Public ReadOnly Property EditLang() As DelegateCommand
        Get
            Return _editLang
        End Get
    End Property

    Public ReadOnly Property SaveLang() As DelegateCommand
        Get
            Return _saveLang
        End Get
    End Property


    ''' <summary>
    ''' These two commands toggle the unit of the pressure or temperature table and redraw its
    ''' chart.
    ''' </summary>
    Public ReadOnly Property ConvertPressOnUmSelected() As DelegateCommand
        Get
            Return _convertPressOnUmSelected
        End Get
    End Property

    Public ReadOnly Property ConvertTempOnUmSelected() As DelegateCommand
        Get
            Return _convertTempOnUmSelected
        End Get
    End Property

    ''' <summary>
    ''' DeleteRow and InterpolateRow act on the table chosen by SelectedTabIndex and pass the
    ''' command parameter through untyped.
    ''' </summary>
    Public ReadOnly Property DeleteRow() As DelegateCommand
        Get
            Return _deleteRow
        End Get
    End Property

    Public ReadOnly Property InterpolateRow() As DelegateCommand
        Get
            Return _interpolateRow
        End Get
    End Property
#End Region


#Region " Constructor "

    ''' <summary>
    ''' The constructor checks the device and connects when the device is recognized, loads the menu
    ''' and project items, and creates the commands. It then prepares the project folder from the
    ''' model's templates, shows the configured tabs and selects the first menu item.
    ''' </summary>
    Public Sub New()

        ' The base class receives the view model name and a localized title.
        MyBase.New("ViewModelProject", Application.InteractionLayer.getResource("1074"))

        ' The whole setup is inside a single Try. If any step throws, every later step is skipped,
        ' including the command creation and the browser visibility.
        Try
            'check if device is recognized
            CheckDeviceConnectedAndRecognized(False, True, False)

            ' The connection and the password read happen only for a recognized device. An
            ' unrecognized device still gets its menu, commands and project folder.
            If Me.Device.IsDeviceRecognized Then
                ' Opens the channel with the default CX01 connection setting. The password check
                ' below depends on this call leaving the channel open.
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

                ' Device passwords are queued for reading only when the channel opened and the
                ' device reports that passwords are available.
                If Application.InteractionLayer.Device.IsChannelOpen AndAlso _device.IsPswAvailable Then
                    ' A READ_DEVICE_PASSWORDS request goes onto the shared request queue. It is
                    ' processed outside this constructor, so the passwords are not yet available
                    ' when the constructor returns.
                    Dim item = New QueueItem(QueueItem.ITEM_TYPE.READ_DEVICE_PASSWORDS)
                    _requestQueue.enqueue(item)
                End If

            End If

            ' The order matters: _projectFilesDevice, _templateFolder, _fontFolder and
            ' _projectMainFolder must all be set before MenuItemSelected is assigned below, because
            ' loadLogo and the language case read them.
            _menuItems = Model.loadMenuProject(Me.Device.IdDispositivo)

            ' The loaded list is wrapped once here. ReadAll and WriteAll share this single
            ' instance and attach it to the first queued request.
            _projectItems = New ProjectItems(Model.loadProjectItems(Me.Device.IdDispositivo))

            ' Every CanExecute in this class returns True, so the commands are always enabled.
            ' Availability is controlled instead through the IsEnabled flags bound in the view.
            _readItem = New DelegateCommand(AddressOf ReadItem_Execute, AddressOf ReadItem_CanExecute)
            _readAll = New DelegateCommand(AddressOf ReadAll_Execute, AddressOf ReadAll_CanExecute)
            _openFolder = New DelegateCommand(AddressOf OpenFolder_Execute, AddressOf OpenFolder_CanExecute)
            _savePrjFolder = New DelegateCommand(AddressOf SavePrjFolder_Execute, AddressOf SavePrjFolder_CanExecute)
            _importPrjFolder = New DelegateCommand(AddressOf ImportPrjFolder_Execute, AddressOf ImportPrjFolder_CanExecute)
            _writeItem = New DelegateCommand(AddressOf WriteItem_Execute, AddressOf WriteItem_CanExecute)
            _writeAll = New DelegateCommand(AddressOf WriteAll_Execute, AddressOf WriteAll_CanExecute)
            _importInfoPage = New DelegateCommand(AddressOf ImportInfoPage_Execute, AddressOf ImportInfoPage_CanExecute)
            _saveInfoPage = New DelegateCommand(AddressOf SaveInfoPage_Execute, AddressOf SaveInfoPage_CanExecute)
            _importLogo = New DelegateCommand(AddressOf ImportLogo_Execute, AddressOf ImportLogo_CanExecute)
            _openLogo = New DelegateCommand(AddressOf OpenLogo_Execute, AddressOf OpenLogo_CanExecute)
            _importAnalogSensors = New DelegateCommand(AddressOf ImportAnalogSensors_Execute, AddressOf ImportAnalogSensors_CanExecute)
            _saveAnalogSensors = New DelegateCommand(AddressOf SaveAnalogSensors_Execute, AddressOf SaveAnalogSensors_CanExecute)
            _importThermProtections = New DelegateCommand(AddressOf ImportThermProtections_Execute, AddressOf ImportThermProtections_CanExecute)
            _saveThermProtections = New DelegateCommand(AddressOf SaveThermProtections_Execute, AddressOf SaveThermProtections_CanExecute)
            _showChartPress = New DelegateCommand(AddressOf ShowChartPress_Execute, AddressOf ShowChartPress_CanExecute)
            _showChartTemp = New DelegateCommand(AddressOf ShowChartTemp_Execute, AddressOf ShowChartTemp_CanExecute)
            _showChartFuel = New DelegateCommand(AddressOf ShowChartFuel_Execute, AddressOf ShowChartFuel_CanExecute)
            _showChartAuxs = New DelegateCommand(AddressOf ShowChartAuxs_Execute, AddressOf ShowChartAuxs_CanExecute)
            _showChartAux2 = New DelegateCommand(AddressOf ShowChartAux2_Execute, AddressOf ShowChartAux2_CanExecute)
            _showChartProtections = New DelegateCommand(AddressOf ShowChartProtections_Execute, AddressOf ShowChartProtections_CanExecute)
            _runPLC = New DelegateCommand(AddressOf RunPLC_Execute, AddressOf RunPLC_CanExecute)
            _runAVRGOV = New DelegateCommand(AddressOf RunAVRGOV_Execute, AddressOf RunAVRGOV_CanExecute)
            _runPID = New DelegateCommand(AddressOf RunPID_Execute, AddressOf RunPID_CanExecute)
            _runDISPLAY = New DelegateCommand(AddressOf RunDISPLAY_Execute, AddressOf RunDISPLAY_CanExecute)
            _editLang = New DelegateCommand(AddressOf EditLang_Execute, AddressOf EditLang_CanExecute)
            _saveLang = New DelegateCommand(AddressOf SaveLang_Execute, AddressOf SaveLang_CanExecute)
            _convertPressOnUmSelected = New DelegateCommand(AddressOf ConvertPressOnUmSelected_Execute, AddressOf ConvertPressOnUmSelected_CanExecute)
            _convertTempOnUmSelected = New DelegateCommand(AddressOf ConvertTempOnUmSelected_Execute, AddressOf ConvertTempOnUmSelected_CanExecute)
            _deleteRow = New DelegateCommand(AddressOf DeleteRow_Execute, AddressOf DeleteRow_CanExecute)
            _interpolateRow = New DelegateCommand(AddressOf InterpolateRow_Execute, AddressOf InterpolateRow_CanExecute)

            ' The template folder is specific to the device model code. Two devices of the same
            ' model therefore copy from the same templates.
            _templateFolder = String.Format("{0}Repository\Projects\Templates\{1}", AppDomain.CurrentDomain.BaseDirectory, _device.CodiceModello)
            'check if project folder exists
            copyAllTemplateFiles()

            ' The fonts and main folders are fixed subfolders of Repository\Projects under the
            ' application base directory. void.bmp and the external tools are looked up in the
            ' main folder.
            _fontFolder = String.Format("{0}Repository\Projects\Fonts", AppDomain.CurrentDomain.BaseDirectory)
            _projectMainFolder = String.Format("{0}Repository\Projects", AppDomain.CurrentDomain.BaseDirectory)

            ' The saved file name for each project item is loaded here. Loads and imports later
            ' read this dictionary and keep it in step with the database.
            _projectFilesDevice = Model.loadProjectFilesByDevice(_device.IdDispositivo)

            ' These checks run from the last tab to the first and each one overwrites
            ' SelectedTabIndex, so the lowest-indexed tab that has a table ends up selected. For
            ' example, if only the Temp and Aux tables are configured, the index is set to 3 and
            ' then to 1, and 1 is kept.
            If _device.Aux2SensorTableLenCfg > 0 Then
                SelectedTabIndex = 4
                TabItemAux2Visibility = Visibility.Visible
            End If
            If _device.AuxSensorTableLenCfg > 0 Then
                SelectedTabIndex = 3
                TabItemAuxsVisibility = Visibility.Visible
            End If
            If _device.FuelSensorTableLenCfg > 0 Then
                SelectedTabIndex = 2
                TabItemFuelVisibility = Visibility.Visible
            End If
            If _device.TempSensorTableLenCfg > 0 Then
                SelectedTabIndex = 1
                TabItemTempVisibility = Visibility.Visible
            End If
            If _device.PressSensorTableLenCfg > 0 Then
                SelectedTabIndex = 0
                TabItemPressVisibility = Visibility.Visible
            End If

            'default selection
            MenuItemSelected = _menuItems(0)

            'show browser
            BrowserVisibility = Visibility.Visible

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region " Private functions "

    ''' <summary>
    ''' Resolves the logo file name, defaulting to Logo.bmp, and shows a blank image first. It then
    ''' loads the project copy, if present, and sizes the display at twice the bitmap dimensions.
    ''' </summary>
    Private Sub loadLogo()
        Dim filePath As String
        Dim imageLogo As System.Drawing.Image

        Dim fileName As String = String.Empty

        Try
            ' IsBusy goes True here and back to False in Finally. That change can trigger
            ' HandlePropertyChange, even though no device operation took place.
            IsBusy = True

            'get default template
            fileName = "Logo.bmp"

            'get specific file configured by user
            If _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.LOGO) Then
                ' Only a file name is stored, and it is always resolved against _projectFolder.
                fileName = _projectFilesDevice(ViewModelProject.PROJECT_ITEM.LOGO)
            End If

            'set void file
            ImageLogoSource = loadSourceImage(Path.Combine(_projectMainFolder, "void.bmp"))

            filePath = Path.Combine(_projectFolder, fileName)

            If File.Exists(filePath) Then
                ImageLogoSource = loadSourceImage(filePath)
                ' Image.FromFile keeps the file locked until the image is disposed. Only the pixel
                ' size is needed from it, so it is disposed at once. This leaves the file free for
                ' an external editor opened by OpenLogo.
                imageLogo = System.Drawing.Image.FromFile(filePath)
                ' The logo is shown at twice its pixel size. For example, a 128x64 bitmap is
                ' displayed as 256x128.
                ImageLogoWidth = imageLogo.Width * 2
                ImageLogoHeight = imageLogo.Height * 2
                imageLogo.Dispose()
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try

    End Sub

    ''' <summary>
    ''' Builds a new InfoPage from the configured file in the project folder, defaulting to
    ''' Infopage.ipg. The page is published only when the load does not throw.
    ''' </summary>
    Private Sub loadInfoPageFile()
        Dim infoPagefilePath As String
        Dim loadedInfoPage As InfoPage

        Dim fileName As String = String.Empty

        Try
            IsBusy = True
            'get default template
            fileName = "Infopage.ipg"

            'get specific file configured by user
            If _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.INFO_PAGE) Then
                fileName = _projectFilesDevice(ViewModelProject.PROJECT_ITEM.INFO_PAGE)
            End If

            infoPagefilePath = Path.Combine(_projectFolder, fileName)

            ' A new instance is loaded and only then assigned. A failed load therefore never
            ' leaves a half-read page bound to the view.
            loadedInfoPage = New InfoPage()
            loadedInfoPage.load(infoPagefilePath)

            Me.InfoPage = loadedInfoPage

        Catch ex As Exception
            ' On failure the page is cleared, so content from a previous load does not remain.
            Me.InfoPage = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current info page to the given path. The confirmation is shown only when
    ''' showMessage is True. Exceptions are logged and are not passed back to the caller.
    ''' </summary>
    Private Sub saveInfoPageFile(infoPagefilePath As String, Optional showMessage As Boolean = True)

        Try
            IsBusy = True

            ' The confirmation is shown only when save reports success. The sensor and protection
            ' saves do not check a result.
            If _infoPage Is Nothing = False AndAlso _infoPage.save(infoPagefilePath) Then

                If showMessage Then
                    MessageBox.Show(Application.InteractionLayer.getResource("1010"),
                                               Application.InteractionLayer.ApplicationTitle,
                                               MessageBoxButton.OK,
                                               MessageBoxImage.Information)
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the configured sensor file from the project folder, defaulting to Sensors.sns. The
    ''' file is read with the current user's culture, the same way ImportAnalogSensors reads it.
    ''' </summary>
    Private Sub loadSensors()
        Dim sensorfilePath As String
        Dim loadedSensors As Sensors = Nothing
        Dim fileName As String = String.Empty

        Try
            IsBusy = True

            'get default template
            fileName = "Sensors.sns"

            'get specific file configured by user
            If _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS) Then
                fileName = _projectFilesDevice(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS)
            End If

            sensorfilePath = Path.Combine(_projectFolder, fileName)

            ' The Sensors object is built around the current device before load runs, so the
            ' device is passed in as well as the file.
            loadedSensors = New Sensors(_device)
            loadedSensors.load(sensorfilePath, _user.Culture)

            Me.Sensors = loadedSensors

        Catch ex As Exception
            ' On failure the sensors are cleared, so tables and charts from a previous load do not
            ' remain.
            Me.Sensors = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves the sensor tables to the given path. Unlike saveInfoPageFile, save returns nothing
    ''' checked here, so the confirmation follows any save that does not throw.
    ''' </summary>
    Private Sub saveAnalogSensorsFile(sensorfilePath As String, Optional showMessage As Boolean = True)

        Try
            IsBusy = True

            ' When no sensors are loaded, the method does nothing and shows no message.
            If _sensors Is Nothing = False Then
                _sensors.save(sensorfilePath)

                If showMessage Then
                    MessageBox.Show(Application.InteractionLayer.getResource("1019"),
                                               Application.InteractionLayer.ApplicationTitle,
                                               MessageBoxButton.OK,
                                               MessageBoxImage.Information)
                End If

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Loads the configured protection file from the project folder, defaulting to Protections.pro.
    ''' ThermProtection is replaced only after a load that does not throw.
    ''' </summary>
    Private Sub loadThermProtections()
        Dim protectionfilePath As String
        Dim loadedProtection As Protection = Nothing
        Dim fileName As String = String.Empty

        Try
            IsBusy = True
            'get default template
            fileName = "Protections.pro"

            'get specific file configured by user
            If _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS) Then
                fileName = _projectFilesDevice(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS)
            End If

            protectionfilePath = Path.Combine(_projectFolder, fileName)

            ' Unlike Sensors, Protection is built without the device, and its load receives no
            ' culture.
            loadedProtection = New Protection
            loadedProtection.load(protectionfilePath)
            ThermProtection = loadedProtection
        Catch ex As Exception

            ThermProtection = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub

    ''' <summary>
    ''' Saves the protections to the given path. The confirmation is shown when showMessage is True
    ''' and no exception occurred. A Nothing ThermProtection saves nothing.
    ''' </summary>
    Private Sub saveThermProtectionsFile(protectionfilePath As String, Optional showMessage As Boolean = True)

        Try
            IsBusy = True

            If _thermProtection Is Nothing = False Then
                _thermProtection.save(protectionfilePath)

                If showMessage Then
                    MessageBox.Show(Application.InteractionLayer.getResource("1020") _
                               , Application.InteractionLayer.ApplicationTitle _
                               , MessageBoxButton.OK _
                               , MessageBoxImage.Information)
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            IsBusy = False
        End Try
    End Sub


    ''' <summary>
    ''' Loads a translation workbook into the shared DeviceLanguages and opens the language selector
    ''' on success. The workbook comes either from the project folder's default file or from a file
    ''' the user picks.
    ''' </summary>
    Private Sub doLoadLanguageXLSFile()
        Try
            Dim defaultExcelFilePath As String = Path.Combine(_projectFolder, "Languages_Default.xlsx")

            ' The language set is created on first use and then reused for later loads.
            If Me.DeviceLanguages Is Nothing Then
                Me.DeviceLanguages = New DeviceLanguages(_fontFolder)
            End If

            ' Answering No loads Languages_Default.xlsx from the project folder. Answering Yes
            ' opens a file dialog, and cancelling that dialog stops the load.
            If MessageBox.Show(Application.InteractionLayer.getResource("20098"),
                               Application.InteractionLayer.ApplicationTitle,
                               MessageBoxButton.YesNo,
                               MessageBoxImage.Question) = MessageBoxResult.Yes Then


                ' The open dialog starts in UserDefaultSaveFolder. Picking a file here does not
                ' update that folder, whereas the save dialogs do.
                Dim openDialog As FileDialog = New OpenFileDialog
                openDialog.InitialDirectory = UserDefaultSaveFolder
                openDialog.FileName = "Languages_Default.xlsx"
                openDialog.DefaultExt = ".xlsx" ' Default file extension
                openDialog.Filter = "Excel files (*.xlsx,*.xls)|*.xlsx;*.xls"
                Dim result As Boolean? = openDialog.ShowDialog()

                ' ShowDialog returns a Nullable Boolean. Comparing Nothing to True does not take
                ' the If branch, so a dialog closed without a result is treated like Cancel.
                If result = True Then
                    defaultExcelFilePath = openDialog.FileName
                Else
                    Return
                End If
            End If


            _log.Info(String.Format("Loading Excel with languages translation {0}", defaultExcelFilePath))
            _log.Info(String.Format("Fonts folder: {0}", _fontFolder))


            ' loadLanguagesFromFile reports success as a Boolean. On False, the selector window
            ' stays closed and an error box is shown.
            If Me.DeviceLanguages.loadLanguagesFromFile(defaultExcelFilePath) Then
                _log.Info(String.Format("Excel with languages translation correctly loaded"))

                ' The loaded set is published on InteractionLayer before the selector window
                ' opens.
                Application.InteractionLayer.DeviceLanguages = Me.DeviceLanguages

                'show language control
                Application.InteractionLayer.openWindow(GetType(ViewLanguageSelector))
            Else
                ' A failed load leaves DeviceLanguages in place but does not publish it on
                ' InteractionLayer.
                MessageBox.Show(Application.InteractionLayer.getResource("20099"),
                                     Application.InteractionLayer.ApplicationTitle,
                                     MessageBoxButton.OK,
                                     MessageBoxImage.Error)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' This follows the same probe-and-ask sequence as SaveInfoPage_Execute. The translations are
    ''' written to Excel and TRD files, and the flash loader is started only when askForSave is set.
    ''' </summary>
    Private Sub doSaveLanguageFile()
        ' askForSave means save to files and then flash the device. saveToDevice, despite its
        ' name, leads only to the file save.
        Dim askForSave As Boolean = False
        Dim saveToDevice As Boolean = False

        Dim EditedTrdFilePath As String = String.Empty
        Dim EditedEditedExcelFilePath As String = String.Empty

        Dim saveDialog As Microsoft.Win32.FileDialog = Nothing


        Try
            _log.Info(String.Format("Checking device status before saving languages translation..."))

            ' On a CX01 channel, the connection is closed first so it can be reopened in
            ' overlapped USB mode.
            If _device IsNot Nothing Then
                If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    disconnect(False)
                End If
            End If

            ' The overlapped mode is set whenever the channel is CX01, even when no device object
            ' exists.
            If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.OVERLAPPED
            End If

            ' The channel is reopened only when a device exists and its channel is closed at this
            ' point.
            If _device IsNot Nothing Then
                If Not _device.IsChannelOpen Then
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                End If
            End If

            IsBusy = True

            'try to read device model
            Dim item As New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
            item.ChosenIdModel = Me.Device.IdModello
            _requestQueue.enqueue(item)

            ' Error messages from the model read are suppressed only while the probe runs. The
            ' flag is reset once the wait ends.
            Me.NotShowErrorMessageOnModelRead = True

            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_START

            'wait for a valid value
            Do Until _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_COMPLETE
                DoEvents()
            Loop

            Me.NotShowErrorMessageOnModelRead = False

            ' Worked cases: recognized and Yes gives askForSave. Recognized and No gives
            ' saveToDevice. Unrecognized and Yes to the next prompt gives saveToDevice.
            ' Unrecognized and No sets neither flag, so no dialog appears and nothing is saved.
            If Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20074"),
                       Application.InteractionLayer.ApplicationTitle,
                       MessageBoxButton.YesNo,
                       MessageBoxImage.Question) = MessageBoxResult.Yes Then
                askForSave = True
            ElseIf Me.Device.IsDeviceRecognized Then
                saveToDevice = True
            End If


            If Not Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("207"),
                    Application.InteractionLayer.ApplicationTitle,
                    MessageBoxButton.YesNo,
                    MessageBoxImage.Question) = MessageBoxResult.Yes Then
                saveToDevice = True
            End If


            ' The save dialog appears whenever either flag is set. Cancelling it writes no files
            ' and leaves EditedTrdFilePath empty.
            If saveToDevice OrElse askForSave Then
                saveDialog = New SaveFileDialog
                saveDialog.InitialDirectory = UserDefaultSaveFolder
                saveDialog.FileName = "Languages_Edited.xlsx"
                saveDialog.DefaultExt = ".xlsx" ' Default file extension
                saveDialog.Filter = "Excel files (*.xlsx,*.xls)|*.xlsx;*.xls"
                Dim result As Boolean? = saveDialog.ShowDialog()

                'Process save file dialog box results
                If result = True Then
                    ' The chosen folder becomes the new default for later open and save dialogs.
                    UserDefaultSaveFolder = Path.GetDirectoryName(saveDialog.FileName)

                    'save excel file selected
                    EditedEditedExcelFilePath = saveDialog.FileName

                    'trd file path from excel path selected
                    EditedTrdFilePath = Path.Combine(UserDefaultSaveFolder, Path.GetFileNameWithoutExtension(EditedEditedExcelFilePath) + ".trd")

                    _log.Info(String.Format("Save languages translation to EXCEL: {0}", EditedEditedExcelFilePath))

                    'save translations on selected excel file
                    Me.DeviceLanguages.saveLanguagesToExcel(EditedEditedExcelFilePath)

                    _log.Info(String.Format("Save languages translation to TRD file: {0}", EditedTrdFilePath))

                    'save translations on TRD file
                    Me.DeviceLanguages.saveLanguagesToTrd(EditedTrdFilePath)
                End If
            End If


            ' The flash loader runs only when the user chose to write to the device and the save
            ' dialog produced a TRD path. With a cancelled dialog, the path is empty and nothing
            ' is flashed.
            If askForSave AndAlso EditedTrdFilePath.Length > 0 Then
                _log.Info(String.Format("Launch flash loader to write new translations file"))
                RunFlashLoaderToWriteLanguages(EditedTrdFilePath)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Starts the flash loader on the given TRD file without waiting for it. The shared Exited
    ''' handler reconnects once the loader closes.
    ''' </summary>
    Private Sub RunFlashLoaderToWriteLanguages(fileNameTrd As String)
        Try
            ' EnableRaisingEvents must be True, otherwise Exited is never raised and no reconnect
            ' follows.
            Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
            AddHandler ExtProcess.Exited, AddressOf ExtProcess_Exited

            Dim startInfo = New ProcessStartInfo()
            startInfo.FileName = Constants.FlashLoaderPath
            ' The path is quoted so that a path containing spaces arrives as a single argument.
            startInfo.Arguments = """" & fileNameTrd & """"
            ' With UseShellExecute False, FileName must name an executable directly. Shell
            ' associations are not used.
            startInfo.UseShellExecute = False

            ExtProcess.StartInfo = startInfo

            _log.Info(String.Format("{0} Run FlashLoader to write languages {1} {2}", whoIAm(MethodInfo.GetCurrentMethod), Constants.FlashLoaderPath, """" & fileNameTrd & """"))

            ' Start returns as soon as the process is launched. This method then returns while the
            ' loader is still running.
            ExtProcess.Start()
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

#Region " Public functions "

#Region " Commands "

    ''' <summary>
    ''' Always returns True. The ReadItem button is enabled or disabled through
    ''' ButtonReadItemIsEnabled instead.
    ''' </summary>
    Public Function ReadItem_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asks for confirmation, then queues one device read for the selected item. Logo, sensors,
    ''' protections and info page are the only items that queue anything.
    ''' </summary>
    Public Sub ReadItem_Execute()
        Dim requestItem As QueueItem = Nothing

        Try
            'check if device is recognized
            CheckDeviceConnectedAndRecognized(False, True, False)

            If _device IsNot Nothing AndAlso Me.Device.IsDeviceRecognized Then

                ' Answering No queues nothing and leaves IsBusy unchanged.
                If (MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes) Then

                    ' IsBusy is not reset in this method. Its later drop to False is what
                    ' HandlePropertyChange waits for to rebuild the charts.
                    IsBusy = True

                    Select Case _menuItemSelected.Value

                        Case PROJECT_ITEM.LOGO.ToString
                            ' The blank image replaces the old logo before the read is queued. The
                            ' 500 ms pause runs on the calling thread before the LOGO_READ request
                            ' is created.
                            ImageLogoSource = loadSourceImage(Path.Combine(_projectMainFolder, "void.bmp"))
                            System.Threading.Thread.Sleep(500)
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.LOGO_READ)

                        Case PROJECT_ITEM.ANALOG_SENSORS.ToString
                            ' This one-shot flag makes UpdateOperationsAfterCommand rebuild the
                            ' charts once the read finishes. It is cleared there before the charts
                            ' are redrawn.
                            _reloadChartRequested = True
                            ' The chart file names are cleared, so the old charts disappear while
                            ' the device is being read.
                            ClearSensorsData()
                            ' The project Sensors.sns is reset from its template before the device
                            ' read fills it.
                            copyTemplateFile("Sensors.sns")
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.SENS_READ)
                            ' The browser is hidden during a sensor or protection read. This
                            ' method does not show it again.
                            BrowserVisibility = Visibility.Collapsed

                        Case PROJECT_ITEM.THERM_PROTECTIONS.ToString
                            _reloadChartRequested = True
                            ClearThermData()
                            copyTemplateFile("Protections.pro")
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.THERM_PROT_READ)
                            BrowserVisibility = Visibility.Collapsed

                        Case PROJECT_ITEM.INFO_PAGE.ToString
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.INFO_TEXT_READ)

                        ' FW_UPDATE has an empty branch, so requestItem stays Nothing and nothing
                        ' is queued. The same holds for every item that has no case here.
                        Case PROJECT_ITEM.FW_UPDATE.ToString

                    End Select

                    If Not requestItem Is Nothing Then
                        _requestQueue.enqueue(requestItem)
                    End If
                End If
            Else
                ' This branch also runs when _device is Nothing. Then
                ' _device.LastDeviceRecognitionError throws, and only the log records the failure.
                MessageBoxTop(Application.InteractionLayer.getResource("20028") + Environment.NewLine + _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function ReadAll_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asks for confirmation, switches the page to LOGO, resets the sensor and protection files
    ''' from their templates, and queues the first read of a chain that _projectItems defines.
    ''' </summary>
    Public Sub ReadAll_Execute()
        Dim requestItem As QueueItem = Nothing

        Try
            'check if device is recognized
            CheckDeviceConnectedAndRecognized(False, True, False)

            If _device IsNot Nothing AndAlso Me.Device.IsDeviceRecognized Then

                If (MessageBox.Show(Application.InteractionLayer.getResource("207"),
                                    Application.InteractionLayer.ApplicationTitle,
                                    MessageBoxButton.YesNo,
                                    MessageBoxImage.Question) = MessageBoxResult.Yes) Then

                    'set first project
                    MenuItemSelected = New ComboboxListValue(PROJECT_ITEM.LOGO.ToString(), PROJECT_ITEM.LOGO.ToString())
                    System.Threading.Thread.Sleep(500)

                    IsBusy = True

                    'copy template files to project folder
                    copyTemplateFile("Sensors.sns")
                    copyTemplateFile("Protections.pro")

                    ' Only the first request is queued. NextItem and ProjectItems are attached so
                    ' that the queue can carry on with the remaining items in order.
                    requestItem = New QueueItem(_projectItems.getFirstRead)
                    requestItem.NextItem = _projectItems.getNextItem(requestItem.Type)
                    requestItem.ProjectItems = _projectItems
                    requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)

                    If Not requestItem Is Nothing Then
                        _requestQueue.enqueue(requestItem)
                    End If
                End If
            Else
                MessageBoxTop(Application.InteractionLayer.getResource("20028") + Environment.NewLine + _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function OpenFolder_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Opens the project folder in the system file browser. When there is no device, nothing
    ''' happens.
    ''' </summary>
    Public Sub OpenFolder_Execute()
        Try
            If _device IsNot Nothing Then
                ' Process.Start with a folder path uses the shell, so the folder opens in the file
                ' browser.
                Process.Start(_projectFolder)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


    Public Function SavePrjFolder_CanExecute() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Zips every file directly inside the project folder into a user-chosen archive. A styled
    ''' message reports whether anything was saved.
    ''' </summary>
    Public Sub SavePrjFolder_Execute()

        Dim addFile As Boolean = False

        Try
            ' The style is passed to the Xceed toolkit message box below and sets its font size
            ' and minimum width.
            Dim messageStyle As New Style()
            messageStyle.Setters.Add(New Setter(System.Windows.Controls.Control.FontSizeProperty, 14.0))
            messageStyle.Setters.Add(New Setter(FrameworkElement.MinWidthProperty, 400.0))

            Dim saveDialog = New SaveFileDialog
            saveDialog.InitialDirectory = UserDefaultSaveFolder
            ' The default name is a year-to-minute timestamp, then _PrjFld_, the device id and the
            ' device description.
            saveDialog.FileName = String.Format("{0}_PrjFld_{1}_{2}.zip", String.Format("{0:yyyyMMddHHmm}", DateTime.Now), _device.IdDispositivo.ToString, _device.DescrizioneUnentify)
            saveDialog.DefaultExt = ".zip"
            saveDialog.Filter = "Zip files (*.zip)|*.zip"
            ' Cancelling the dialog skips everything, and no message is shown.
            Dim result = saveDialog.ShowDialog()

            If result = True Then
                UserDefaultSaveFolder = IO.Path.GetDirectoryName(saveDialog.FileName)

                ' The Using block disposes the ZipFile even when AddFile or Save throws, and the
                ' Catch then logs the error.
                Using zip As ZipFile = New ZipFile()
                    ' Only files directly inside _projectFolder are added, with no subfolders, and
                    ' each is stored at the root of the zip. If the folder is empty, no zip is
                    ' written and a different message is shown.
                    For Each prjFile As String In Directory.GetFiles(_projectFolder)
                        Dim fi As FileInfo = New FileInfo(prjFile)
                        _log.Info(String.Format("Adding file {0}, to zip {1}", fi.FullName, saveDialog.FileName))
                        ' The empty directory argument places each file at the archive root. Files
                        ' from one folder cannot share a name, so no entry names collide.
                        zip.AddFile(fi.FullName, "")
                        addFile = True
                    Next

                    If addFile Then
                        zip.Save(saveDialog.FileName)
                        Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20112"),
                                        Application.InteractionLayer.getResource("20110"),
                                        MessageBoxButton.OK,
                                        MessageBoxImage.Information,
                                        messageStyle)
                    Else
                        Xceed.Wpf.Toolkit.MessageBox.Show(Application.InteractionLayer.getResource("20113"),
                                        Application.InteractionLayer.getResource("20110"),
                                        MessageBoxButton.OK,
                                        MessageBoxImage.Information,
                                        messageStyle)
                    End If

                End Using

            End If


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


    Public Function ImportPrjFolder_CanExecute() As Boolean
        Return True
    End Function


    ''' <summary>
    ''' Lets the user pick a project zip and loads its file list into a new FileSelector. On
    ''' success, the FileSelectorControl window opens for choosing which files to use.
    ''' </summary>
    Public Sub ImportPrjFolder_Execute()
        Dim filePath As String = String.Empty
        Dim openDialog As FileDialog = Nothing

        Try

            ' A new, empty selector replaces the shared one on InteractionLayer before the dialog
            ' opens, so cancelling still leaves the empty selector in place.
            FileSelectorList = New FileSelector
            Application.InteractionLayer.FilesSelectorList = FileSelectorList

            openDialog = New OpenFileDialog
            openDialog.InitialDirectory = UserDefaultSaveFolder
            openDialog.FileName = ""
            openDialog.DefaultExt = ".zip" ' Default file extension
            openDialog.Filter = "Zip files (*.zip)|*.zip"

            Dim result As Boolean? = openDialog.ShowDialog()

            If result = True Then
                filePath = openDialog.FileName
            Else
                ' A cancelled dialog returns here and leaves the new, empty selector published.
                Return
            End If


            _log.Info(String.Format("Loading files from zip {0}", filePath))

            ' loadFilesFromZip returns False on failure. The selector is published again only on
            ' success, before its window opens.
            If FileSelectorList.loadFilesFromZip(filePath) Then
                _log.Info(String.Format("Files from zip correctly loaded"))

                Application.InteractionLayer.FilesSelectorList = FileSelectorList

                Application.InteractionLayer.openWindow(GetType(FileSelectorControl))


            Else
                MessageBox.Show(Application.InteractionLayer.getResource("20115"),
                                     Application.InteractionLayer.ApplicationTitle,
                                     MessageBoxButton.OK,
                                     MessageBoxImage.Error)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function WriteItem_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Writes the selected item with confirmation and no explicit path. The file is chosen by the
    ''' session import or the project default.
    ''' </summary>
    Public Sub WriteItem_Execute()
        doWriteItemToDevice()
    End Sub

    Public Function WriteAll_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Asks for confirmation, switches to LOGO and queues the first write of the _projectItems
    ''' chain. The queue then continues with the remaining items.
    ''' </summary>
    Public Sub WriteAll_Execute()
        Dim requestItem As QueueItem = Nothing

        Try
            'check if device is recognized
            CheckDeviceConnectedAndRecognized(False, True, False)

            If _device IsNot Nothing AndAlso Me.Device.IsDeviceRecognized Then

                If (MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes) Then

                    'set first project
                    MenuItemSelected = New ComboboxListValue(PROJECT_ITEM.LOGO.ToString(), PROJECT_ITEM.LOGO.ToString())

                    IsBusy = True

                    ' The first write type and its successor come from _projectItems, so the order
                    ' of the writes is defined there.
                    requestItem = New QueueItem(_projectItems.getFirstWrite)
                    requestItem.NextItem = _projectItems.getNextItem(requestItem.Type)
                    requestItem.ProjectItems = _projectItems
                    requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)

                    If Not requestItem Is Nothing Then
                        _requestQueue.enqueue(requestItem)
                    End If
                End If
            Else
                MessageBoxTop(Application.InteractionLayer.getResource("20028") + Environment.NewLine + _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function ImportInfoPage_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Loads an info page picked by the user and remembers its full path for the next device write.
    ''' A failed load clears the page and also leaves the path set to the chosen file.
    ''' </summary>
    Public Sub ImportInfoPage_Execute()
        Dim loadedInfoPage As InfoPage
        Dim openDialog As FileDialog = Nothing

        Try
            ' This is cleared before the dialog opens, so a cancelled import makes later writes
            ' use the project file.
            _currentFilenameINFOP = String.Empty

            openDialog = New OpenFileDialog
            openDialog.InitialDirectory = UserDefaultSaveFolder
            openDialog.FileName = "Infopage.ipg"
            openDialog.DefaultExt = ".ipg" ' Default file extension
            openDialog.Filter = "Infopage files (*.ipg)|*.ipg"

            Dim result As Boolean? = openDialog.ShowDialog()

            If result = True Then
                'set filename selected by user
                _currentFilenameINFOP = openDialog.FileName

                loadedInfoPage = New InfoPage()
                loadedInfoPage.load(openDialog.FileName)

                'Executed event to notify the view model
                Me.InfoPage = loadedInfoPage
            End If
        Catch ex As Exception
            Me.InfoPage = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function SaveInfoPage_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The CX01 channel is closed and reopened in overlapped mode, the device model is probed, and
    ''' then the user chooses between saving only to a file or saving to a file and writing to the
    ''' device.
    ''' </summary>
    Public Sub SaveInfoPage_Execute()
        Dim askForSave As Boolean = False
        Dim saveToDevice As Boolean = False

        Dim saveDialog As FileDialog
        Dim filenameInfoPage As String = String.Empty

        Try
            If _device IsNot Nothing Then
                If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    ' The CX01 channel is closed before the mode change. A mode set on an open
                    ' channel would not apply until it reopens.
                    disconnect(False)
                End If
            End If

            If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.OVERLAPPED
            End If

            If _device IsNot Nothing Then
                If Not _device.IsChannelOpen Then
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                End If
            End If

            ' IsBusy is set True here and is not reset in this method.
            IsBusy = True

            'try to read device model
            Dim item As New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
            item.ChosenIdModel = Me.Device.IdModello
            _requestQueue.enqueue(item)

            Me.NotShowErrorMessageOnModelRead = True

            ' The status is set to START only after the MODEL_READ request is queued. This means a
            ' COMPLETE value left over from an earlier check cannot end the wait below straight
            ' away.
            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_START

            'wait for a valid value
            Do Until _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_COMPLETE
                ' DoEvents keeps the UI responsive. Other commands can therefore run while this
                ' method waits.
                DoEvents()
            Loop

            Me.NotShowErrorMessageOnModelRead = False

            ' If the device is recognized and the user answers Yes, askForSave is set: the file is
            ' saved and then written to the device. If the user answers No, saveToDevice is set,
            ' which leads only to a file save with its confirmation message. The device is written
            ' only when askForSave is set.
            If Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20074"),
                       Application.InteractionLayer.ApplicationTitle,
                       MessageBoxButton.YesNo,
                       MessageBoxImage.Question) = MessageBoxResult.Yes Then
                askForSave = True
            ElseIf Me.Device.IsDeviceRecognized Then
                saveToDevice = True
            End If


            If Not Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("207"),
                    Application.InteractionLayer.ApplicationTitle,
                    MessageBoxButton.YesNo,
                    MessageBoxImage.Question) = MessageBoxResult.Yes Then
                saveToDevice = True
            End If


            If saveToDevice OrElse askForSave Then
                saveDialog = New SaveFileDialog
                saveDialog.InitialDirectory = UserDefaultSaveFolder
                saveDialog.FileName = "Infopage.ipg"
                saveDialog.DefaultExt = ".ipg" ' Default file extension
                saveDialog.Filter = "Infopage files (*.ipg)|*.ipg"

                ' A cancelled dialog saves nothing and leaves filenameInfoPage empty. The database
                ' record and the dictionary are also left unchanged.
                Dim result As Boolean? = saveDialog.ShowDialog()

                'Process save file dialog box results
                If result = True Then

                    ' The folder of the saved file becomes the default for later dialogs.
                    UserDefaultSaveFolder = Path.GetDirectoryName(saveDialog.FileName)

                    ' When the file will also be written to the device, its confirmation is
                    ' skipped here because a single message is shown after the device write below.
                    If askForSave = True Then
                        ' With askForSave, the per-file message is suppressed. The 1010 message is
                        ' instead shown once after the device write.
                        saveInfoPageFile(saveDialog.FileName, False)
                    Else
                        saveInfoPageFile(saveDialog.FileName, True)
                    End If

                    'get saved filename
                    filenameInfoPage = saveDialog.FileName

                    ' Only the file name is recorded for the device. Later loads look for that
                    ' name inside _projectFolder.
                    Model.saveProjectFilesByDeviceAndPrjItem(_device.IdDispositivo, ViewModelProject.PROJECT_ITEM.INFO_PAGE, Path.GetFileName(filenameInfoPage))

                    ' The dictionary is kept in step with the database. The next load then uses
                    ' the new name without reloading from the model.
                    If Not _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.INFO_PAGE) Then
                        _projectFilesDevice.Add(ViewModelProject.PROJECT_ITEM.INFO_PAGE, Path.GetFileName(filenameInfoPage))
                    Else
                        _projectFilesDevice(ViewModelProject.PROJECT_ITEM.INFO_PAGE) = Path.GetFileName(filenameInfoPage)
                    End If

                End If

            End If

            'save on device
            If askForSave Then

                'reconnect
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                System.Threading.Thread.Sleep(1000)

                ' If the save dialog was cancelled, filenameInfoPage is still empty, so
                ' doWriteItemToDevice falls back to the imported file or the project file.
                doWriteItemToDevice(False, filenameInfoPage)

                ' The message appears once the write has been queued, not after the device has
                ' finished writing.
                MessageBox.Show(Application.InteractionLayer.getResource("1010") _
                           , Application.InteractionLayer.ApplicationTitle _
                           , MessageBoxButton.OK _
                           , MessageBoxImage.Information)

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function ImportLogo_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Lets the user pick a BMP logo, shows it at double size, and records its file name for this
    ''' device. The full path is kept for the next logo write.
    ''' </summary>
    Public Sub ImportLogo_Execute()
        Dim filePath As String
        Dim openDialog As FileDialog = Nothing
        Dim imageLogo As System.Drawing.Image

        Try
            _currentFilenameLOGO = String.Empty

            openDialog = New OpenFileDialog
            openDialog.InitialDirectory = UserDefaultSaveFolder
            openDialog.FileName = "Logo.bmp"
            openDialog.DefaultExt = ".bmp" ' Default file extension
            openDialog.Filter = "BMP files (*.bmp)|*.bmp"

            Dim result As Boolean? = openDialog.ShowDialog()

            If result = True Then
                'set void file
                ImageLogoSource = loadSourceImage(Path.Combine(_projectMainFolder, "void.bmp"))

                filePath = openDialog.FileName
                _currentFilenameLOGO = filePath

                ' The dialog normally returns an existing file. The check keeps the size and the
                ' record unchanged if the file has vanished.
                If File.Exists(filePath) Then
                    ImageLogoSource = loadSourceImage(filePath)
                    ' The bitmap is opened only to read its size and is disposed straight away,
                    ' which releases the lock that Image.FromFile holds.
                    imageLogo = System.Drawing.Image.FromFile(filePath)
                    ImageLogoWidth = imageLogo.Width * 2
                    ImageLogoHeight = imageLogo.Height * 2
                    imageLogo.Dispose()

                    ' Only the file name is recorded. The picked file is not copied, and loadLogo
                    ' later looks for that name inside _projectFolder.
                    Model.saveProjectFilesByDeviceAndPrjItem(_device.IdDispositivo, ViewModelProject.PROJECT_ITEM.LOGO, Path.GetFileName(filePath))

                    If Not _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.LOGO) Then
                        _projectFilesDevice.Add(ViewModelProject.PROJECT_ITEM.LOGO, Path.GetFileName(filePath))
                    Else
                        _projectFilesDevice(ViewModelProject.PROJECT_ITEM.LOGO) = Path.GetFileName(filePath)
                    End If

                End If
            End If

        Catch ex As Exception
            ' An exception clears the recorded path, so a later write falls back to the project
            ' file.
            _currentFilenameLOGO = String.Empty
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function OpenLogo_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Opens the project's Logo.bmp in an executable the user picks. The logo is reloaded when that
    ''' program exits.
    ''' </summary>
    Public Sub OpenLogo_Execute()
        Dim filePath As String

        Try
            ' This always opens Logo.bmp in the project folder, regardless of the file name
            ' configured for the logo.
            filePath = Path.Combine(_projectFolder, "Logo.bmp")

            ' When Logo.bmp does not exist, nothing happens and no message is shown.
            If File.Exists(filePath) Then
                'set void file
                ImageLogoSource = loadSourceImage(Path.Combine(_projectMainFolder, "void.bmp"))
                MessageBox.Show(Application.InteractionLayer.getResource("1012"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)

                Dim dlg As New OpenFileDialog
                ' Only executables can be picked. Browsing starts at the root of the system drive.
                dlg.Filter = "(.exe)|*.exe"
                dlg.InitialDirectory = System.IO.Path.GetPathRoot(Environment.SystemDirectory)

                ' Display OpenFileDialog by calling ShowDialog method
                Dim result2 = dlg.ShowDialog()

                If result2 = True Then

                    ' The path is quoted, so a project folder containing spaces reaches the editor
                    ' as one argument.
                    Dim parameters = """" & filePath & """"

                    Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
                    ' When the chosen editor exits, the logo is reloaded on the UI thread.
                    AddHandler ExtProcess.Exited, AddressOf ExtLogoProcess_Exited

                    Dim startInfo = New ProcessStartInfo()
                    startInfo.FileName = dlg.FileName
                    startInfo.Arguments = parameters
                    startInfo.UseShellExecute = False

                    ExtProcess.StartInfo = startInfo
                    ' The editor is not waited for. On exit, loadLogo reloads the configured logo
                    ' name, which may differ from Logo.bmp.
                    ExtProcess.Start()

                End If

            End If


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function ImportAnalogSensors_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Loads a sensor file picked by the user, keeps its path for the next sensor write, and
    ''' rebuilds all five charts from it.
    ''' </summary>
    Public Sub ImportAnalogSensors_Execute()
        Dim loadedSensors As Sensors = Nothing
        Dim openDialog As FileDialog

        Try
            _currentFilenameSENS = String.Empty

            openDialog = New OpenFileDialog
            openDialog.InitialDirectory = UserDefaultSaveFolder
            openDialog.FileName = "Sensors.sns"
            openDialog.DefaultExt = ".sns" ' Default file extension
            openDialog.Filter = "Sensor files (*.sns)|*.sns"

            Dim result As Boolean? = openDialog.ShowDialog()

            If result = True Then
                'set filename selected by user
                _currentFilenameSENS = openDialog.FileName

                loadedSensors = New Sensors(_device)
                loadedSensors.load(openDialog.FileName, _user.Culture)

                'Executed event to notify the view model
                Me.Sensors = loadedSensors

                'show all graphs
                doShowChartPress()
                doShowChartTemp()
                doShowChartFuel()
                doShowChartAuxs()
                doShowChartAux2()
            End If
        Catch ex As Exception
            Me.Sensors = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function SaveAnalogSensors_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' This uses CheckDeviceConnectedAndRecognized in place of the manual model probe used by the
    ''' info page and protection saves. The decision and save steps that follow are the same.
    ''' </summary>
    Public Sub SaveAnalogSensors_Execute()
        Dim askForSave As Boolean = False
        Dim saveToDevice As Boolean = False

        Dim saveDialog As FileDialog
        Dim filenameSensors As String = String.Empty

        Try
            ' The first argument here is True, while the other callers in this class pass False.
            CheckDeviceConnectedAndRecognized(True, True, False)

            If Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20074"),
                       Application.InteractionLayer.ApplicationTitle,
                       MessageBoxButton.YesNo,
                       MessageBoxImage.Question) = MessageBoxResult.Yes Then
                askForSave = True
            ElseIf Me.Device.IsDeviceRecognized Then
                saveToDevice = True
            End If


            If Not Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("207"),
                    Application.InteractionLayer.ApplicationTitle,
                    MessageBoxButton.YesNo,
                    MessageBoxImage.Question) = MessageBoxResult.Yes Then
                saveToDevice = True
            End If


            ' The dialog appears whenever a flag is set. Cancelling it skips the save and the
            ' record but not the device write below.
            If saveToDevice OrElse askForSave Then
                saveDialog = New SaveFileDialog
                saveDialog.InitialDirectory = UserDefaultSaveFolder
                saveDialog.FileName = "Sensors.sns"
                saveDialog.DefaultExt = ".sns" ' Default file extension
                saveDialog.Filter = "Sensor files (*.sns)|*.sns"

                Dim result As Boolean? = saveDialog.ShowDialog()

                'Process save file dialog box results
                If result = True Then

                    UserDefaultSaveFolder = Path.GetDirectoryName(saveDialog.FileName)

                    If askForSave = True Then
                        saveAnalogSensorsFile(saveDialog.FileName, False)
                    Else
                        saveAnalogSensorsFile(saveDialog.FileName, True)
                    End If

                    'get saved filename
                    filenameSensors = saveDialog.FileName

                    ' Only the file name is stored. Later loads resolve it inside _projectFolder,
                    ' so a file saved elsewhere is not found there unless it also exists in the
                    ' project folder.
                    Model.saveProjectFilesByDeviceAndPrjItem(_device.IdDispositivo, ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS, Path.GetFileName(filenameSensors))

                    If Not _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS) Then
                        _projectFilesDevice.Add(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS, Path.GetFileName(filenameSensors))
                    Else
                        _projectFilesDevice(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS) = Path.GetFileName(filenameSensors)
                    End If

                End If

            End If

            'save on device
            If askForSave Then

                'reconnect
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                System.Threading.Thread.Sleep(1000)

                ' The path of the file just saved goes to the write. When the dialog was
                ' cancelled, the path is empty and the usual fallbacks apply.
                doWriteItemToDevice(False, filenameSensors)

                ' The closing message appears once the write has been queued.
                MessageBox.Show(Application.InteractionLayer.getResource("1019") _
                           , Application.InteractionLayer.ApplicationTitle _
                           , MessageBoxButton.OK _
                           , MessageBoxImage.Information)

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function ImportThermProtections_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Loads a protection file picked by the user, keeps its path for the next protection write,
    ''' and rebuilds the protection chart.
    ''' </summary>
    Public Sub ImportThermProtections_Execute()
        Dim loadedProtection As Protection = Nothing
        Dim openDialog As FileDialog

        Try
            _currentFilenameTHERM = String.Empty

            openDialog = New OpenFileDialog
            openDialog.InitialDirectory = UserDefaultSaveFolder
            openDialog.FileName = "Protections.pro"
            openDialog.DefaultExt = ".pro" ' Default file extension
            openDialog.Filter = "Protection files (*.pro)|*.pro"

            Dim result As Boolean? = openDialog.ShowDialog()

            If result = True Then
                'set filename selected by user
                _currentFilenameTHERM = openDialog.FileName

                loadedProtection = New Protection
                loadedProtection.load(openDialog.FileName)

                'Executed event to notify the view model
                ThermProtection = loadedProtection

                'show the graph
                doShowChartThermProtection()

            End If
        Catch ex As Exception
            ThermProtection = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function SaveThermProtections_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' This follows the same sequence as SaveInfoPage_Execute, with Protections.pro and the
    ''' THERM_PROTECTIONS item.
    ''' </summary>
    Public Sub SaveThermProtections_Execute()

        Dim askForSave As Boolean = False
        Dim saveToDevice As Boolean = False

        Dim saveDialog As FileDialog
        Dim filenameProtection As String = String.Empty

        Try
            If _device IsNot Nothing Then
                If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                    disconnect(False)
                End If
            End If

            If _channel.Type = Channel.CHANNEL_TYPE.CX01 Then
                _channel.UsbConnectionType = Channel.USB_CONNECTION_TYPE.OVERLAPPED
            End If

            If _device IsNot Nothing Then
                If Not _device.IsChannelOpen Then
                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                End If
            End If

            IsBusy = True

            'try to read device model
            Dim itemModel As New QueueItem(QueueItem.ITEM_TYPE.MODEL_READ)
            itemModel.ChosenIdModel = Me.Device.IdModello
            _requestQueue.enqueue(itemModel)

            Me.NotShowErrorMessageOnModelRead = True

            ' START is set after enqueueing the probe. A COMPLETE left from an earlier check
            ' therefore cannot end the wait at once.
            _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_START

            'wait for a valid value
            Do Until _CheckDeviceStatus = CHECK_DEVICE_STATUS.CHECK_DEVICE_COMPLETE
                DoEvents()
            Loop


            Me.NotShowErrorMessageOnModelRead = False

            If Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("20074"),
                                    Application.InteractionLayer.ApplicationTitle,
                                    MessageBoxButton.YesNo,
                                    MessageBoxImage.Question) = MessageBoxResult.Yes Then
                askForSave = True
            ElseIf Me.Device.IsDeviceRecognized Then
                saveToDevice = True
            End If


            If Not Me.Device.IsDeviceRecognized AndAlso MessageBox.Show(Application.InteractionLayer.getResource("207"),
                    Application.InteractionLayer.ApplicationTitle,
                    MessageBoxButton.YesNo,
                    MessageBoxImage.Question) = MessageBoxResult.Yes Then
                saveToDevice = True
            End If


            If saveToDevice OrElse askForSave Then
                saveDialog = New SaveFileDialog
                saveDialog.InitialDirectory = UserDefaultSaveFolder
                saveDialog.FileName = "Protections.pro"
                saveDialog.DefaultExt = ".pro" ' Default file extension
                saveDialog.Filter = "Protection files (*.pro)|*.pro"

                Dim result As Boolean? = saveDialog.ShowDialog()

                'Process save file dialog box results
                If result = True Then

                    UserDefaultSaveFolder = Path.GetDirectoryName(saveDialog.FileName)

                    ' With askForSave, the save's own message is suppressed, and 1020 is shown
                    ' once after the device write.
                    If askForSave = True Then
                        'save the edited protections
                        saveThermProtectionsFile(saveDialog.FileName, False)
                    Else
                        'save the edited protections
                        saveThermProtectionsFile(saveDialog.FileName, True)
                    End If

                    'get saved filename
                    filenameProtection = saveDialog.FileName

                    ' The stored name is what loadThermProtections resolves in the project folder
                    ' on the next load.
                    Model.saveProjectFilesByDeviceAndPrjItem(_device.IdDispositivo, ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS, Path.GetFileName(filenameProtection))

                    If Not _projectFilesDevice.ContainsKey(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS) Then
                        _projectFilesDevice.Add(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS, Path.GetFileName(filenameProtection))
                    Else
                        _projectFilesDevice(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS) = Path.GetFileName(filenameProtection)
                    End If
                End If

            End If

            'save on device
            If askForSave Then

                'reconnect
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                System.Threading.Thread.Sleep(1000)

                ' The write uses the saved path, or the fallbacks when the save dialog was
                ' cancelled.
                doWriteItemToDevice(False, filenameProtection)

                MessageBox.Show(Application.InteractionLayer.getResource("1020") _
                               , Application.InteractionLayer.ApplicationTitle _
                               , MessageBoxButton.OK _
                               , MessageBoxImage.Information)
            End If


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    Public Function ShowChartPress_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Each show command rewrites its chart file from the data currently loaded and rebinds the
    ''' view. Edits made in the tables appear only after this runs.
    ''' </summary>
    Public Sub ShowChartPress_Execute()
        doShowChartPress()
    End Sub

    Public Function ShowChartTemp_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ShowChartTemp_Execute()
        doShowChartTemp()
    End Sub

    Public Function ShowChartFuel_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ShowChartFuel_Execute()
        doShowChartFuel()
    End Sub
    Public Function ShowChartAuxs_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ShowChartAuxs_Execute()
        doShowChartAuxs()
    End Sub

    Public Function ShowChartAux2_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ShowChartAux2_Execute()
        doShowChartAux2()
    End Sub

    Public Function ShowChartProtections_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ShowChartProtections_Execute()
        doShowChartThermProtection()
    End Sub


    Public Function RunPLC_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts the PLC tool with the device's update parameters and returns to the home window. The
    ''' shared Exited handler reconnects once the tool closes.
    ''' </summary>
    Public Sub RunPLC_Execute()
        Try
            Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
            AddHandler ExtProcess.Exited, AddressOf ExtProcess_Exited

            Dim startInfo = New ProcessStartInfo()
            startInfo.FileName = Constants.PLCPath
            ' The device's FwUpdateParametri are passed unchanged as the PLC tool's command line.
            startInfo.Arguments = _device.FwUpdateParametri
            startInfo.UseShellExecute = False

            ExtProcess.StartInfo = startInfo

            _log.Info(String.Format("{0} Run PLC {1} {2}", whoIAm(MethodInfo.GetCurrentMethod), Constants.PLCPath, _device.FwUpdateParametri))

            ' Start does not wait, so the home window opens while the tool is still running.
            ExtProcess.Start()

            ' After any external tool is started, the view returns to the home window.
            Application.InteractionLayer.openWindow(GetType(ViewHome))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function RunAVRGOV_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts GOV_AVR.exe from the main projects folder with no arguments. The shared handler
    ''' reconnects when it exits.
    ''' </summary>
    Public Sub RunAVRGOV_Execute()
        Dim startInfo As ProcessStartInfo

        Try
            Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
            AddHandler ExtProcess.Exited, AddressOf ExtProcess_Exited

            startInfo = New ProcessStartInfo()
            startInfo.FileName = Path.Combine(_projectMainFolder, "GOV_AVR.exe")
            startInfo.UseShellExecute = False

            ExtProcess.StartInfo = startInfo

            _log.Info(String.Format("{0} Run AVRGOV {1}", whoIAm(MethodInfo.GetCurrentMethod), startInfo.FileName))

            ExtProcess.Start()

            Application.InteractionLayer.openWindow(GetType(ViewHome))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function RunPID_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts RGK900.exe from the main projects folder with no arguments. The shared handler
    ''' reconnects when it exits.
    ''' </summary>
    Public Sub RunPID_Execute()
        Dim startInfo As ProcessStartInfo

        Try
            Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
            AddHandler ExtProcess.Exited, AddressOf ExtProcess_Exited

            startInfo = New ProcessStartInfo()
            startInfo.FileName = Path.Combine(_projectMainFolder, "RGK900.exe")
            startInfo.UseShellExecute = False

            ExtProcess.StartInfo = startInfo

            _log.Info(String.Format("{0} Run PID {1}", whoIAm(MethodInfo.GetCurrentMethod), startInfo.FileName))

            ExtProcess.Start()

            Application.InteractionLayer.openWindow(GetType(ViewHome))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function RunDISPLAY_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Starts Display_service.exe from the main projects folder, with that folder as its working
    ''' directory.
    ''' </summary>
    Public Sub RunDISPLAY_Execute()
        Dim startInfo As ProcessStartInfo

        Try
            Dim ExtProcess = New Process With {.EnableRaisingEvents = True}
            AddHandler ExtProcess.Exited, AddressOf ExtProcess_Exited

            startInfo = New ProcessStartInfo()
            startInfo.FileName = Path.Combine(_projectMainFolder, "Display_service.exe")
            startInfo.UseShellExecute = False
            ' Only the DISPLAY tool gets _projectMainFolder as its working directory. The other
            ' tools inherit the working directory of this process.
            startInfo.WorkingDirectory = _projectMainFolder

            ExtProcess.StartInfo = startInfo

            _log.Info(String.Format("{0} Run DISPLAY {1}", whoIAm(MethodInfo.GetCurrentMethod), startInfo.FileName))

            ExtProcess.Start()

            Application.InteractionLayer.openWindow(GetType(ViewHome))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' The reconnect always uses the default CX01 connection setting, whatever channel was in use
    ''' before the tool started.
    ''' </summary>
    Private Sub ExtProcess_Exited(sender As Object, e As EventArgs)
        ' This handler is shared by the PLC, AVRGOV, PID, DISPLAY and flash loader processes.
        ' Every exit leads to a reconnect with the default CX01 setting.
        Dim uiDispatcher As Dispatcher = System.Windows.Application.Current.Dispatcher

        ' The Exited event does not arrive on the UI thread, so the reconnect is marshalled to the
        ' dispatcher. In both branches the 5-second pause runs on the UI thread, and the window
        ' does not respond while it lasts.
        If uiDispatcher.CheckAccess Then
            System.Threading.Thread.Sleep(5000)
            connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
        Else
            ' BeginInvoke queues the work and returns, so the process-exit thread does not wait
            ' for the pause or the reconnect.
            uiDispatcher.BeginInvoke(DirectCast(Sub()
                                                    System.Threading.Thread.Sleep(5000)
                                                    connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
                                                End Sub, Action))
        End If
    End Sub

    ''' <summary>
    ''' Reloads the logo after the external editor closes. The reload runs on the UI thread, because
    ''' loadLogo updates bound properties.
    ''' </summary>
    Private Sub ExtLogoProcess_Exited(sender As Object, e As EventArgs)
        Dim uiDispatcher As Dispatcher = System.Windows.Application.Current.Dispatcher

        If uiDispatcher.CheckAccess Then
            loadLogo()
        Else
            uiDispatcher.BeginInvoke(DirectCast(Sub()
                                                    loadLogo()
                                                End Sub, Action))
        End If
    End Sub
    Public Function ConvertPressOnUmSelected_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Toggles the pressure unit between BAR and PSI, converts the table and redraws the pressure
    ''' chart.
    ''' </summary>
    Public Sub ConvertPressOnUmSelected_Execute()
        doConvertUmPressAndUpdateGraph()
    End Sub

    Public Function ConvertTempOnUmSelected_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Toggles the temperature unit between Celsius and Fahrenheit, converts the table and redraws
    ''' the temperature chart.
    ''' </summary>
    Public Sub ConvertTempOnUmSelected_Execute()
        doConvertUmTempAndUpdateGraph()
    End Sub

    Public Function DeleteRow_CanExecute()
        Return True
    End Function

    ''' <summary>
    ''' The parameter is passed unchanged to Sensors.DeleteRow. When Sensors is Nothing, the call
    ''' throws and is only logged.
    ''' </summary>
    Public Sub DeleteRow_Execute(parameter)
        Try
            ' Indexes 0 to 4 map to Press, Temp, Fuel, AUX and AUX2. This is the same order as the
            ' tab indexes set in the constructor and in SetSensorButtonVisibilityBasedOnIndexTab,
            ' so all three places must change together. Any other index does nothing.
            Select Case SelectedTabIndex
                Case 0
                    Me.Sensors.DeleteRow(Me.Sensors.Press, parameter)
                Case 1
                    Me.Sensors.DeleteRow(Me.Sensors.Temp, parameter)
                Case 2
                    Me.Sensors.DeleteRow(Me.Sensors.Fuel, parameter)
                Case 3
                    Me.Sensors.DeleteRow(Me.Sensors.AUX, parameter)
                Case 4
                    Me.Sensors.DeleteRow(Me.Sensors.AUX2, parameter)
            End Select
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function InterpolateRow_CanExecute()
        Return True
    End Function

    ''' <summary>
    ''' The parameter is passed unchanged to Sensors.InterpolateRow for the table of the current
    ''' tab. Indexes outside 0 to 4 do nothing.
    ''' </summary>
    Public Sub InterpolateRow_Execute(parameter)
        Try
            Select Case SelectedTabIndex
                Case 0
                    Me.Sensors.InterpolateRow(Me.Sensors.Press, parameter)
                Case 1
                    Me.Sensors.InterpolateRow(Me.Sensors.Temp, parameter)
                Case 2
                    Me.Sensors.InterpolateRow(Me.Sensors.Fuel, parameter)
                Case 3
                    Me.Sensors.InterpolateRow(Me.Sensors.AUX, parameter)
                Case 4
                    Me.Sensors.InterpolateRow(Me.Sensors.AUX2, parameter)
            End Select
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function EditLang_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' doLoadLanguageXLSFile catches its own errors, so this outer Try only sees errors raised
    ''' before that method's Try.
    ''' </summary>
    Public Sub EditLang_Execute()
        Try

            'load excel file
            doLoadLanguageXLSFile()

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function SaveLang_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' doSaveLanguageFile catches and logs its own errors. This wrapper adds a second log point
    ''' only.
    ''' </summary>
    Public Sub SaveLang_Execute()
        Try

            'save file
            doSaveLanguageFile()

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Logs the project and template folders, creates the project folder when the template folder
    ''' exists, and copies in any template files that are not already there.
    ''' </summary>
    Private Sub copyAllTemplateFiles()
        Try
            _log.Info(String.Format("Device {0}, Model {1}, project folder: {2}", _device.IdDispositivo.ToString, _device.CodiceModello, _projectFolder))
            _log.Info(String.Format("Device {0}, Model {1}, template folder: {2}", _device.IdDispositivo.ToString, _device.CodiceModello, _templateFolder))

            If Directory.Exists(_templateFolder) Then

                'check if project folder exists
                If Not Directory.Exists(_projectFolder) Then

                    'this is a new project
                    Directory.CreateDirectory(_projectFolder)

                Else
                    _log.Info(String.Format("Device {0}, Model {1}, project folder already exists!", _device.IdDispositivo.ToString, _device.CodiceModello))
                End If

            Else
                _log.Info(String.Format("Device {0}, Model {1}, template folder does not exist!", _device.IdDispositivo.ToString, _device.CodiceModello))
            End If

            Dim fi As FileInfo
            Dim filePath As String

            ' Only files missing from the project folder are copied, so files the user has already
            ' edited are kept. If the template folder does not exist, GetFiles throws, which is
            ' logged, and the project folder is not created either.
            For Each templateFile As String In Directory.GetFiles(_templateFolder)
                fi = New FileInfo(templateFile)
                filePath = Path.Combine(_projectFolder, fi.Name)

                If Not File.Exists(filePath) Then
                    ' File.Exists was checked just above, so the overwrite flag has an effect only
                    ' if the file appears in between.
                    File.Copy(templateFile, filePath, True)
                End If

                ' This line is logged for every template file, including files that were skipped
                ' because they already existed.
                _log.Info(String.Format("Device {0}, Model {1}, initializing project: copy from {2} to {3}", _device.IdDispositivo.ToString, _device.CodiceModello, templateFile, filePath))
            Next

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites one project file with its template copy, matched by exact file name. When no
    ''' template has that name, nothing is copied and the project file is left as it is.
    ''' </summary>
    Private Sub copyTemplateFile(fileName As String)
        Try
            _log.Info(String.Format("Device {0}, Model {1}, project folder: {2}", _device.IdDispositivo.ToString, _device.CodiceModello, _projectFolder))
            _log.Info(String.Format("Device {0}, Model {1}, template folder: {2}", _device.IdDispositivo.ToString, _device.CodiceModello, _templateFolder))

            Dim fi As FileInfo
            Dim filePath As String


            For Each templateFile As String In Directory.GetFiles(_templateFolder)
                fi = New FileInfo(templateFile)

                ' The match compares only the file name. The first matching template wins, and the
                ' loop stops there.
                If fi.Name = fileName Then
                    filePath = Path.Combine(_projectFolder, fi.Name)
                    ' Unlike copyAllTemplateFiles, this always overwrites the project copy.
                    ' ReadItem and ReadAll rely on this to reset a file before it is filled from
                    ' the device.
                    File.Copy(templateFile, filePath, True)

                    _log.Info(String.Format("Device {0}, Model {1}, initializing project: copy from {2} to {3}", _device.IdDispositivo.ToString, _device.CodiceModello, templateFile, filePath))
                    Exit For
                End If
            Next

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Builds the sensor chart page: four data series from Row1 to Row4 against XValues are turned
    ''' into a datasets string, and the tick size and axis labels are filled into chartSensor.html.
    ''' </summary>
    Private Function buildChartSensor(sensorData As Sensor) As String
        Dim series1 As String = String.Empty
        Dim series2 As String = String.Empty
        Dim series3 As String = String.Empty
        Dim series4 As String = String.Empty
        Dim datasets As String = String.Empty
        Dim chartContent As String = String.Empty

        Try
            ' A Nothing sensor leaves the result as an empty string, so the chart file is written
            ' empty.
            If sensorData IsNot Nothing Then

                'series1
                Dim index As Integer

                ' Worked example: XValues {0, 1.5} and Row1 {10, 20} give [0,10],[1.5,20]. Under a
                ' comma-decimal culture, 1,5 is written as 1.5.
                For index = 0 To sensorData.Row1.Length - 1
                    ' The X values have commas replaced with dots, so a decimal comma from the
                    ' current culture is written with a decimal point. XValues must have at least
                    ' as many entries as each row, because the same index is used for both.
                    series1 += IIf(series1 <> String.Empty, ",", "") + String.Format("[{0},{1}]", sensorData.XValues(index).ToString.Replace(",", "."), sensorData.Row1(index).ToString)
                Next

                ' Each series becomes an entry like 'Lbl': { 'data': [[0,10],[1.5,20]], 'label':
                ' 'Lbl', ... }. Entries are joined with commas and colored black, red, green and
                ' yellow in that order.
                datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", sensorData.RowLabel1, "': { 'data': [", series1, "], 'label': '", sensorData.RowLabel1, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(0,0,0)'}")

                'series2
                For index = 0 To sensorData.Row2.Length - 1
                    series2 += IIf(series2 <> String.Empty, ",", "") + String.Format("[{0},{1}]", sensorData.XValues(index).ToString.Replace(",", "."), sensorData.Row2(index).ToString)
                Next

                datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", sensorData.RowLabel2, "': { 'data': [", series2, "], 'label': '", sensorData.RowLabel2, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(255,0,0)'}")


                'series3
                For index = 0 To sensorData.Row3.Length - 1
                    series3 += IIf(series3 <> String.Empty, ",", "") + String.Format("[{0},{1}]", sensorData.XValues(index).ToString.Replace(",", "."), sensorData.Row3(index).ToString)
                Next

                datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", sensorData.RowLabel3, "': { 'data': [", series3, "], 'label': '", sensorData.RowLabel3, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(0,255,0)'}")

                'series4
                For index = 0 To sensorData.Row4.Length - 1
                    series4 += IIf(series4 <> String.Empty, ",", "") + String.Format("[{0},{1}]", sensorData.XValues(index).ToString.Replace(",", "."), sensorData.Row4(index).ToString)
                Next

                datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", sensorData.RowLabel4, "': { 'data': [", series4, "], 'label': '", sensorData.RowLabel4, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(255,255,0)'}")

                ' The template is read fresh on every build, so edits to chartSensor.html apply to
                ' the next chart.
                chartContent = Utility.readTxtFile(String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor.html"))
                chartContent = chartContent.Replace(DATASETS_TAG, datasets)
                ' The tick size is (XMax - XMin) / NumSamples, rounded to 2 decimals. For example,
                ' XMin 0, XMax 10 and NumSamples 6 give 1.67.
                chartContent = chartContent.Replace(TICKSIZE, Math.Round((sensorData.XMax - sensorData.XMin) / sensorData.NumSamples, 2).ToString.Replace(",", "."))
                chartContent = chartContent.Replace(XAXISLABEL, sensorData.XaxisGraphLabel)
                chartContent = chartContent.Replace(YAXISLABEL, sensorData.YaxisGraphLabel)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return chartContent
    End Function

    ''' <summary>
    ''' Builds the protection chart page: four series from Row1 to Row4 against XLabels are filled
    ''' into chartProtection.html, together with the X label list.
    ''' </summary>
    Private Function buildChartProtection(protectionData As Protection) As String
        Dim series1 As String = String.Empty
        Dim series2 As String = String.Empty
        Dim series3 As String = String.Empty
        Dim series4 As String = String.Empty
        Dim datasets As String = String.Empty
        Dim chartContent As String = String.Empty

        ' There is no check for Nothing here. A Nothing protection throws on Row1, which is
        ' logged, and an empty string is returned.
        Try

            'series1
            Dim index As Integer

            ' XLabels supplies the X value for each point and must have at least as many entries
            ' as each row.
            For index = 0 To protectionData.Row1.Count - 1
                ' Worked example: XLabels {10, 20} and Row1 {5, 7} give [10,5],[20,7]. Only the X
                ' side has commas replaced with dots.
                series1 += IIf(series1 <> String.Empty, ",", "") + String.Format("[{0},{1}]", protectionData.XLabels(index).ToString.Replace(",", "."), protectionData.Row1(index).ToString)
            Next

            datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", protectionData.RowLabel1, "': { 'data': [", series1, "], 'label': '", protectionData.RowLabel1, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(0,0,0)'}")

            'series2
            For index = 0 To protectionData.Row2.Count - 1
                series2 += IIf(series2 <> String.Empty, ",", "") + String.Format("[{0},{1}]", protectionData.XLabels(index).ToString.Replace(",", "."), protectionData.Row2(index).ToString)
            Next

            datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", protectionData.RowLabel2, "': { 'data': [", series2, "], 'label': '", protectionData.RowLabel2, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(255,0,0)'}")

            'series3
            For index = 0 To protectionData.Row3.Count - 1
                series3 += IIf(series3 <> String.Empty, ",", "") + String.Format("[{0},{1}]", protectionData.XLabels(index).ToString.Replace(",", "."), protectionData.Row3(index).ToString)
            Next

            datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", protectionData.RowLabel3, "': { 'data': [", series3, "], 'label': '", protectionData.RowLabel3, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(0,255,0)'}")


            'series4
            For index = 0 To protectionData.Row4.Count - 1
                series4 += IIf(series4 <> String.Empty, ",", "") + String.Format("[{0},{1}]", protectionData.XLabels(index).ToString.Replace(",", "."), protectionData.Row4(index).ToString)
            Next

            datasets = String.Concat(datasets, IIf(datasets <> String.Empty, ",", ""), "'", protectionData.RowLabel4, "': { 'data': [", series4, "], 'label': '", protectionData.RowLabel4, "', 'xaxis': 1, 'yaxis': 1, 'color': 'rgb(255,255,0)'}")

            chartContent = Utility.readTxtFile(String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartProtection.html"))
            chartContent = chartContent.Replace(DATASETS_TAG, datasets)
            ' XLabelsListToString supplies the text for the XLABELS placeholder. Its format is
            ' defined by Protection.
            chartContent = chartContent.Replace(XLABELS_TAG, protectionData.XLabelsListToString)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return chartContent
    End Function

    ''' <summary>
    ''' Rebuilds the pressure chart file and points the view at it. Any exception leaves
    ''' SensorPressHtmlString as it was before the call.
    ''' </summary>
    Private Sub doShowChartPress()
        Dim filePath As String
        Dim chartContent As String
        Try
            ' Each chart has its own fixed file under the application's js folder: 01 Press, 02
            ' Temp, 03 Fuel, 04 Aux, 05 Aux2, plus chartProtection01 for protections. Every
            ' rebuild overwrites that file.
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor01.html")
            ' If Sensors is Nothing, for example after a failed load, this throws and is logged,
            ' and the HTML property keeps its previous value.
            chartContent = buildChartSensor(Me.Sensors.Press)

            ' The property is cleared and then set back to the same file name, so it changes twice
            ' and the bound view is notified even though the name never varies.
            SensorPressHtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            SensorPressHtmlString = "chartSensor01.html"
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds chartSensor02.html from the Temp table and rebinds SensorTempHtmlString.
    ''' </summary>
    Private Sub doShowChartTemp()
        Dim filePath As String
        Dim chartContent As String
        Try
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor02.html")
            chartContent = buildChartSensor(Me.Sensors.Temp)

            SensorTempHtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            SensorTempHtmlString = "chartSensor02.html"

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds chartSensor03.html from the Fuel table and rebinds SensorFuelHtmlString.
    ''' </summary>
    Private Sub doShowChartFuel()
        Dim filePath As String
        Dim chartContent As String
        Try
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor03.html")
            chartContent = buildChartSensor(Me.Sensors.Fuel)

            SensorFuelHtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            SensorFuelHtmlString = "chartSensor03.html"
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds chartSensor04.html from the AUX table and rebinds SensorAuxsHtmlString.
    ''' </summary>
    Private Sub doShowChartAuxs()
        Dim filePath As String
        Dim chartContent As String
        Try
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor04.html")
            chartContent = buildChartSensor(Me.Sensors.AUX)

            SensorAuxsHtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            SensorAuxsHtmlString = "chartSensor04.html"
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds chartSensor05.html from the AUX2 table and rebinds SensorAux2HtmlString.
    ''' </summary>
    Private Sub doShowChartAux2()
        Dim filePath As String
        Dim chartContent As String

        Try
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartSensor05.html")
            chartContent = buildChartSensor(Me.Sensors.AUX2)

            SensorAux2HtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            SensorAux2HtmlString = "chartSensor05.html"

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds chartProtection01.html from ThermProtection. A Nothing protection writes an empty
    ''' file instead of throwing, because buildChartProtection catches the error.
    ''' </summary>
    Private Sub doShowChartThermProtection()

        Dim filePath As String
        Dim chartContent As String

        Try
            filePath = String.Format("{0}js\{1}", AppDomain.CurrentDomain.BaseDirectory, "chartProtection01.html")

            chartContent = Me.buildChartProtection(ThermProtection)

            ' Setting Nothing first makes the later assignment of the same name a real change, so
            ' the view reloads the file.
            ThermProtectionHtmlString = Nothing

            Utility.saveTxtFile(filePath, chartContent)

            ThermProtectionHtmlString = "chartProtection01.html"

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Queues a device write for the selected item. With askConfirm False, the write happens
    ''' without asking. A non-empty specifiedFilePath takes priority over every other file choice.
    ''' </summary>
    Private Sub doWriteItemToDevice(Optional askConfirm As Boolean = True, Optional specifiedFilePath As String = "")
        Dim requestItem As QueueItem = Nothing
        Dim writeItems As Boolean = False

        Try

            'check if device is recognized
            CheckDeviceConnectedAndRecognized(False, True, False)

            If _device IsNot Nothing AndAlso Me.Device.IsDeviceRecognized Then

                ' With askConfirm True and the answer No, writeItems stays False and the next test
                ' fails, so nothing is queued.
                If (askConfirm AndAlso MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes) Then
                    writeItems = True
                End If

                'if called with askConfirm false, then there is no need to ask and the write loop can be started immediately
                If (askConfirm = False OrElse writeItems = True) Then

                    IsBusy = True

                    Select Case _menuItemSelected.Value

                        Case PROJECT_ITEM.LOGO.ToString
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.LOGO_WRITE)

                            ' The file to write is chosen in this order: the path passed in, then
                            ' the file picked by Import in this session, then the project file
                            ' given by _projectItems. Each Import clears its field before its
                            ' dialog opens, so a cancelled import also drops the previous pick.
                            If (specifiedFilePath.Length > 0) Then
                                requestItem.FileName = specifiedFilePath
                            ElseIf (_currentFilenameLOGO.Length > 0) Then
                                requestItem.FileName = _currentFilenameLOGO
                            Else
                                requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)
                            End If

                        Case PROJECT_ITEM.ANALOG_SENSORS.ToString
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.SENS_WRITE)

                            If (specifiedFilePath.Length > 0) Then
                                requestItem.FileName = specifiedFilePath
                            ElseIf (_currentFilenameSENS.Length > 0) Then
                                requestItem.FileName = _currentFilenameSENS
                            Else
                                requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)
                            End If

                            ' The browser is hidden for sensor and protection writes only.
                            BrowserVisibility = Visibility.Collapsed

                        Case PROJECT_ITEM.THERM_PROTECTIONS.ToString
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.THERM_PROT_WRITE)
                            BrowserVisibility = Visibility.Collapsed

                            If (specifiedFilePath.Length > 0) Then
                                requestItem.FileName = specifiedFilePath
                            ElseIf (_currentFilenameTHERM.Length > 0) Then
                                requestItem.FileName = _currentFilenameTHERM
                            Else
                                requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)
                            End If

                        Case PROJECT_ITEM.INFO_PAGE.ToString
                            requestItem = New QueueItem(QueueItem.ITEM_TYPE.INFO_TEXT_WRITE)

                            If (specifiedFilePath.Length > 0) Then
                                requestItem.FileName = specifiedFilePath
                            ElseIf (_currentFilenameINFOP.Length > 0) Then
                                requestItem.FileName = _currentFilenameINFOP
                            Else
                                requestItem.FileName = _projectItems.getFileName(_projectFolder, requestItem.Type)
                            End If

                        ' FW_UPDATE, like any item without a case, queues nothing.
                        Case PROJECT_ITEM.FW_UPDATE.ToString

                    End Select


                    If Not requestItem Is Nothing Then
                        _requestQueue.enqueue(requestItem)
                    End If
                End If
            Else
                MessageBoxTop(Application.InteractionLayer.getResource("20028") + Environment.NewLine + _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Warning)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Switches the pressure unit, converts the table values, reassigns Sensors and redraws the
    ''' pressure chart. Without a pressure table, nothing happens.
    ''' </summary>
    Private Sub doConvertUmPressAndUpdateGraph()
        Dim currentSensors As Sensors = Nothing

        Try
            currentSensors = Me.Sensors

            ' When Sensors itself is Nothing, reading .Press throws and the Catch logs it.
            If Not currentSensors.Press Is Nothing Then
                ' The unit is switched before the conversion call runs, and the same instance is
                ' then assigned back through the Sensors setter.
                If currentSensors.Press.IsPressureBAR Then
                    currentSensors.Press.PressureUm = Sensor.PRESS_UM.PSI
                Else
                    currentSensors.Press.PressureUm = Sensor.PRESS_UM.BAR
                End If

                currentSensors.ConvertPressSensorBARtoPSI_or_PSItoBAR()

                Me.Sensors = currentSensors

                doShowChartPress()
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Switches the temperature unit, converts the values through ConvertPressSensorCtoF_or_FtoC,
    ''' reassigns Sensors and redraws the temperature chart.
    ''' </summary>
    Private Sub doConvertUmTempAndUpdateGraph()
        Dim currentSensors As Sensors = Nothing

        Try
            currentSensors = Me.Sensors
            If Not currentSensors.Temp Is Nothing Then


                ' Each call toggles between Celsius and Fahrenheit.
                If currentSensors.Temp.IsTemperatureCelsius Then
                    currentSensors.Temp.TemperatureUm = Sensor.TEMP_UM.FAHRENHEIT
                Else
                    currentSensors.Temp.TemperatureUm = Sensor.TEMP_UM.CELSIUS
                End If

                currentSensors.ConvertPressSensorCtoF_or_FtoC()

                Me.Sensors = currentSensors

                doShowChartTemp()
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Clears all five chart bindings before a sensor read, so stale charts are not shown.
    ''' UpdateOperationsAfterCommand sets them again after the read.
    ''' </summary>
    Private Sub ClearSensorsData()
        Try
            SensorPressHtmlString = Nothing
            SensorTempHtmlString = Nothing
            SensorFuelHtmlString = Nothing
            SensorAuxsHtmlString = Nothing
            SensorAux2HtmlString = Nothing
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Clears the protection chart binding before a protection read. UpdateOperationsAfterCommand
    ''' rebuilds it afterwards.
    ''' </summary>
    Private Sub ClearThermData()
        Try
            ThermProtectionHtmlString = Nothing
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the charts of the selected item once, after a read that set _reloadChartRequested.
    ''' </summary>
    Private Sub UpdateOperationsAfterCommand()
        ' With no selection yet, nothing is rebuilt.
        If Not _menuItemSelected Is Nothing Then
            Select Case _menuItemSelected.Value
                Case PROJECT_ITEM.ANALOG_SENSORS.ToString()
                    ' The flag is cleared before the redraw. Redraws that toggle properties
                    ' therefore cannot trigger a second rebuild.
                    If _reloadChartRequested Then
                        _reloadChartRequested = False
                        doShowChartPress()
                        doShowChartTemp()
                        doShowChartFuel()
                        doShowChartAuxs()
                        doShowChartAux2()
                    End If
                Case PROJECT_ITEM.THERM_PROTECTIONS.ToString()
                    If _reloadChartRequested Then
                        _reloadChartRequested = False
                        doShowChartThermProtection()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Exactly one sensor button group is visible, the one that matches the tab. An index outside 0
    ''' to 4 hides them all.
    ''' </summary>
    Private Sub SetSensorButtonVisibilityBasedOnIndexTab(indexTab As Integer)

        ' All five groups are collapsed first, so only the case below decides which single group
        ' is shown.
        ButtonVisibilityPress = Visibility.Collapsed
        ButtonVisibilityTemp = Visibility.Collapsed
        ButtonVisibilityFuel = Visibility.Collapsed
        ButtonVisibilityAUX = Visibility.Collapsed
        ButtonVisibilityAUX2 = Visibility.Collapsed

        Select Case indexTab
            Case 0
                ButtonVisibilityPress = Visibility.Visible
            Case 1
                ButtonVisibilityTemp = Visibility.Visible
            Case 2
                ButtonVisibilityFuel = Visibility.Visible
            Case 3
                ButtonVisibilityAUX = Visibility.Visible
            Case 4
                ButtonVisibilityAUX2 = Visibility.Visible
        End Select
    End Sub

#End Region

#Region " Events "

    ''' <summary>
    ''' Handles this view model's own PropertyChanged. It runs for every property, so the test below
    ''' must stay cheap and must throw nothing.
    ''' </summary>
    Private Sub HandlePropertyChange(sender As Object, ByVal e As System.ComponentModel.PropertyChangedEventArgs) Handles Me.PropertyChanged
        Try
            ' This fires for every property change but acts only when IsBusy drops to False.
            ' Charts are rebuilt only when the operation was not cancelled by the user and the
            ' last read result is anything other than COMMUNICATION_STATUS.OK.
            If e.PropertyName = "IsBusy" AndAlso _device IsNot Nothing AndAlso IsBusy = False AndAlso _isOperationCancelledByUser = False AndAlso _device.EsitoUltimaLettura <> COMMUNICATION_STATUS.OK Then
                ' The dispatcher check decides whether UpdateOperationsAfterCommand runs now or is
                ' queued. When IsBusy changes off the UI thread, the chart rebuild is marshalled
                ' to the UI thread.
                Dim uiDispatcher As Dispatcher = System.Windows.Application.Current.Dispatcher

                If uiDispatcher.CheckAccess Then
                    UpdateOperationsAfterCommand()
                Else
                    uiDispatcher.BeginInvoke(DirectCast(Sub()
                                                            UpdateOperationsAfterCommand()
                                                        End Sub, Action))
                End If
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodInfo.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

#End Region

End Class

Imports QuavaTo.DataSetDriverTableAdapters
Imports Ionic.Zip
Imports System.ComponentModel
Imports System.Net
Imports System.Windows
Imports System.IO
Imports Common
Imports System.Reflection
Imports Common.Constants
Imports Common.Utility
Imports System.Data.SQLite
Imports System.Xml.Serialization

''' <summary>
''' View model of the driver window. It gets a driver package either by download (DownloadOk) or
''' from a zip picked by the user (ImportOk). A BackgroundWorker then extracts the package, copies
''' its files to the image folder and replaces the local tables with the package tables in 17
''' numbered steps.
''' </summary>
Public Class ViewModelDriver
    Inherits BaseViewModel

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on DoWork, ProgressChanged and
    ''' RunWorkerCompleted bind to the instance created in the constructor. The download path and
    ''' the import path both start this same instance, so only one import can run at a time for this
    ''' view model.
    ''' </summary>
    Private WithEvents _backgroundWorker As BackgroundWorker = Nothing
    ''' <summary>
    ''' Stays Nothing until the first download. DownloadOk_Execute creates a new instance for every
    ''' download, and the Handles clauses of the two WebClient handlers move to that instance.
    ''' </summary>
    Private WithEvents _webClient As WebClient = Nothing

    ''' <summary>
    ''' Ranges from 0 to 100. It is set both by the download progress handler and by the worker's
    ''' progress reports.
    ''' </summary>
    Private _progressPercentage As Integer = 0
    ''' <summary>
    ''' Bound progress value. The setter notifies on every assignment without comparing with the old
    ''' value, so every ReportProgress call and every download progress event reaches the view, even
    ''' when the number is unchanged.
    ''' </summary>
    Public Property ProgressPercentage() As Integer
        Get
            Return _progressPercentage
        End Get
        Set(value As Integer)
            _progressPercentage = value
            ' The string passed must equal the property name exactly, or bindings on
            ' ProgressPercentage are not refreshed. The same holds for every property below that
            ' raises a notification.
            RaisePropertyChanged("ProgressPercentage")
        End Set
    End Property

    ''' <summary>
    ''' Starts empty. Each command and each phase of the import overwrites it with a resource text,
    ''' and the numbered import steps add an n/17 suffix to it.
    ''' </summary>
    Private _statusDescription As String = String.Empty
    Public Property StatusDescription() As String
        Get
            Return _statusDescription
        End Get
        Set(value As String)
            _statusDescription = value
            RaisePropertyChanged("StatusDescription")
        End Set
    End Property


    ''' <summary>
    ''' Starts True. Every assignment in this class changes the three button flags together, so
    ''' within this class they never differ. The commands set them to False on entry, and they
    ''' return to True in RunWorkerCompleted or in the Finally of ImportOk_Execute.
    ''' </summary>
    Private _buttonDownloadEnabled As Boolean = True
    Public Property ButtonDownloadEnabled() As Boolean
        Get
            Return _buttonDownloadEnabled
        End Get
        Set(value As Boolean)
            _buttonDownloadEnabled = value
            RaisePropertyChanged("ButtonDownloadEnabled")
        End Set
    End Property

    ''' <summary>
    ''' Switched in step with ButtonDownloadEnabled and ButtonCancelEnabled, as described there.
    ''' </summary>
    Private _buttonImportEnabled As Boolean = True
    Public Property ButtonImportEnabled() As Boolean
        Get
            Return _buttonImportEnabled
        End Get
        Set(value As Boolean)
            _buttonImportEnabled = value
            RaisePropertyChanged("ButtonImportEnabled")
        End Set
    End Property

    ''' <summary>
    ''' Also disabled while a download or import is being prepared. DownloadCancel_Execute itself
    ''' never checks this flag, so only the bound button enforces it.
    ''' </summary>
    Private _buttonCancelEnabled As Boolean = True
    Public Property ButtonCancelEnabled() As Boolean
        Get
            Return _buttonCancelEnabled
        End Get
        Set(value As Boolean)
            _buttonCancelEnabled = value
            RaisePropertyChanged("ButtonCancelEnabled")
        End Set
    End Property

    ''' <summary>
    ''' Read-only and never announced through RaisePropertyChanged, so the view shows the value it
    ''' read when the binding was first evaluated. A configuration file created later is not noticed
    ''' until the binding reads the property again.
    ''' </summary>
    Public ReadOnly Property ButtonDownloadVisibility() As Visibility
        Get
            ' The download button is shown only when the program's own configuration file (which
            ' holds urlDriver) exists in the application folder. Otherwise only the import from a
            ' local file is offered.
            If Not File.Exists(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile) Then
                Return Visibility.Collapsed
            Else
                Return Visibility.Visible
            End If

        End Get
    End Property

    ''' <summary>
    ''' Assigned once in the constructor. The read-only properties expose the commands to the view,
    ''' and no code replaces them afterwards.
    ''' </summary>
    Private _downloadOk As DelegateCommand
    Public ReadOnly Property DownloadOk() As DelegateCommand
        Get
            Return _downloadOk
        End Get
    End Property

    Private _importOk As DelegateCommand
    Public ReadOnly Property ImportOk() As DelegateCommand
        Get
            Return _importOk
        End Get
    End Property

    Private _downloadCancel As DelegateCommand
    Public ReadOnly Property DownloadCancel() As DelegateCommand
        Get
            Return _downloadCancel
        End Get
    End Property

    ''' <summary>
    ''' Folder that receives driver.zip and its extracted contents. Both commands empty it before a
    ''' new package arrives, and DoWork later lists every top-level file left in it for the copy to
    ''' Images.
    ''' </summary>
    Private _downloadDirectoryInfo As DirectoryInfo
    ''' <summary>
    ''' Full path of driver.zip inside the Download folder. The download writes it directly,
    ''' ImportOk_Execute copies the chosen file to it, and DoWork opens it. All three therefore meet
    ''' at this one path.
    ''' </summary>
    Private _zipFileName As String
    ''' <summary>
    ''' Target folder of the image copy in DoWork. DoWork creates it when it is missing, and files
    ''' already there are kept unless a package file has the same name.
    ''' </summary>
    Private _imageFolder As String

    ''' <summary>
    ''' Written by DoWork on the worker thread and read in RunWorkerCompleted after the worker has
    ''' finished, so it holds the outcome of the latest import.
    ''' </summary>
    Private _success As Boolean

    ''' <summary>
    ''' Builds the worker, the three commands and the fixed paths. An exception here is logged and
    ''' not rethrown, and any field not yet assigned at that point stays Nothing for the lifetime of
    ''' the view model.
    ''' </summary>
    Public Sub New()
        MyBase.New("ViewModelDriver", Application.InteractionLayer.getResource("1067"))

        Try

            ' One worker instance serves every import started from this view model.
            ' WorkerSupportsCancellation keeps its default of False, and nothing in this class
            ' calls CancelAsync, so a running import always runs to its end.
            _backgroundWorker = New BackgroundWorker()
            ' This must be True, or every ReportProgress call in DoWork throws
            ' InvalidOperationException.
            _backgroundWorker.WorkerReportsProgress = True


            ' Each command pairs an Execute method with a CanExecute method. All three CanExecute
            ' methods return True, so the view's enabled state comes only from the three button
            ' flags.
            _downloadOk = New DelegateCommand(AddressOf DownloadOk_Execute, AddressOf DownloadOk_CanExecute)
            _importOk = New DelegateCommand(AddressOf ImportOk_Execute, AddressOf ImportOk_CanExecute)
            _downloadCancel = New DelegateCommand(AddressOf DownloadCancel_Execute, AddressOf DownloadCancel_CanExecute)

            ' Fixed locations under the application folder. The package is always kept as
            ' Repository\Download\driver.zip and extracted next to it, and the images go to
            ' Repository\Images.
            _zipFileName = String.Format("{0}Repository\Download\{1}", AppDomain.CurrentDomain.BaseDirectory, "driver.zip")
            _imageFolder = String.Format("{0}Repository\Images", AppDomain.CurrentDomain.BaseDirectory)
            ' Only the DirectoryInfo object is built here. The folder itself is created by the
            ' commands, just before they list or clear it.
            _downloadDirectoryInfo = New DirectoryInfo(String.Format("{0}Repository\Download", AppDomain.CurrentDomain.BaseDirectory))

        Catch ex As Exception
            ' Every handler in this class logs in this format: the method name from whoIAm, the
            ' exception message, a line break and the stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Always True. Availability is governed instead by the ButtonDownloadEnabled,
    ''' ButtonImportEnabled and ButtonCancelEnabled properties.
    ''' </summary>
    Public Function DownloadOk_CanExecute() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Prepares the Download folder and starts an asynchronous download into driver.zip. The import
    ''' is not started here but from _webClient_DownloadFileCompleted, so the order is: clear the
    ''' folder, download, then extract, copy images and replace the tables on the worker thread.
    ''' </summary>
    Public Sub DownloadOk_Execute()
        Try

            _log.Info(String.Format("{0} Start download driver...", Utility.whoIAm(MethodBase.GetCurrentMethod())))

            ' Reset so that a True left over from an earlier run cannot be reported if this import
            ' fails.
            _success = False
            ' Set on the calling thread before the folder is touched. DoWork replaces this text as
            ' soon as the worker starts extracting.
            StatusDescription = Application.InteractionLayer.getResource("1022")
            ' During the download, _webClient_DownloadProgressChanged fills this value. The import
            ' then restarts it at 0 for each step.
            ProgressPercentage = 0

            ' All three buttons stay disabled until RunWorkerCompleted enables them again after
            ' both the download and the import.
            ButtonImportEnabled = False
            ButtonDownloadEnabled = False
            ButtonCancelEnabled = False

            ' GetFiles throws on a missing folder, so the folder is created first.
            If Not Directory.Exists(_downloadDirectoryInfo.FullName) Then
                Directory.CreateDirectory(_downloadDirectoryInfo.FullName)
            End If

            ' The folder is emptied first because the import later copies every file found here,
            ' except device.db and driver.zip, into Images. Leftovers from an earlier package
            ' would be copied too. Attributes are reset because File.Delete fails on read-only
            ' files.
            For Each fi As FileInfo In _downloadDirectoryInfo.GetFiles()
                ' GetFiles returns a snapshot array, and this check covers a file that disappears
                ' between the listing and the delete. Only files lying directly in the folder are
                ' listed, so subfolders created by an earlier extraction are left in place.
                If File.Exists(fi.FullName) Then
                    File.SetAttributes(fi.FullName, FileAttributes.Normal)
                    File.Delete(fi.FullName)
                End If
            Next

            ' Assigning a new WebClient to the WithEvents field moves the Handles bindings of the
            ' completion and progress handlers to the new instance.
            _webClient = New WebClient()

            ' DownloadFileAsync returns at once. The import is started later from
            ' _webClient_DownloadFileCompleted.
            _webClient.DownloadFileAsync(New Uri(Constants.UrlDriver), _zipFileName)

        Catch ex As Exception
            ' An exception raised before DownloadFileAsync returns, for example while clearing the
            ' folder or building the Uri from Constants.UrlDriver, is logged here and shown to no
            ' one. In that case no download runs, so RunWorkerCompleted is not reached for this
            ' attempt.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Always True, like the other two CanExecute methods. The button flags govern availability.
    ''' </summary>
    Public Function ImportOk_CanExecute() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Lets the user pick a zip, copies it to driver.zip and starts the worker. The Download folder
    ''' is cleared before the dialog opens, so it is emptied even when the user then cancels the
    ''' dialog.
    ''' </summary>
    Public Sub ImportOk_Execute()

        Dim openFileDialog As Microsoft.Win32.OpenFileDialog
        Dim fileName As String = String.Empty

        Try

            ' Cleared for the same reason as in DownloadOk_Execute, before anything else can fail.
            _success = False
            ' Unlike the download path, StatusDescription is not reset here. DoWork sets it once
            ' the worker starts extracting.
            ProgressPercentage = 0

            ButtonDownloadEnabled = False
            ButtonImportEnabled = False
            ButtonCancelEnabled = False

            If Not Directory.Exists(_downloadDirectoryInfo.FullName) Then
                Directory.CreateDirectory(_downloadDirectoryInfo.FullName)
            End If

            For Each fi As FileInfo In _downloadDirectoryInfo.GetFiles()
                If File.Exists(fi.FullName) Then
                    ' Here a file that cannot be deleted is skipped silently and the command goes
                    ' on. In DownloadOk_Execute the same failure ends the command.
                    Try
                        File.SetAttributes(fi.FullName, FileAttributes.Normal)
                        File.Delete(fi.FullName)
                    Catch
                    End Try
                End If
            Next

            ' This is the WPF dialog from Microsoft.Win32. Its ShowDialog returns a nullable
            ' Boolean rather than a DialogResult.
            openFileDialog = New Microsoft.Win32.OpenFileDialog()

            ' UserDefaultSaveFolder is read here as the starting folder and is written back below
            ' only after a successful pick.
            openFileDialog.InitialDirectory = UserDefaultSaveFolder
            openFileDialog.DefaultExt = ".zip"
            ' The filter shows only .zip files. DefaultExt is appended when the user types a name
            ' without an extension.
            openFileDialog.Filter = "Driver file (*.zip)|*.zip"

            ' ShowDialog returns a nullable Boolean, and GetValueOrDefault treats Nothing like
            ' Cancel. In that case nothing is copied or imported.
            If (openFileDialog.ShowDialog().GetValueOrDefault()) Then

                ' The chosen folder becomes the starting folder of the next dialog.
                UserDefaultSaveFolder = Path.GetDirectoryName(openFileDialog.FileName)

                fileName = openFileDialog.FileName

                ' The chosen path is checked again just before copying. A file that has vanished
                ' since the pick leads to no copy and no import, and the Finally still re-enables
                ' the buttons.
                If File.Exists(fileName) Then

                    ' File.Copy without the overwrite flag throws if the target exists, so any old
                    ' driver.zip is removed first.
                    If File.Exists(_zipFileName) Then
                        ' The folder-clearing loop above normally removes driver.zip already. This
                        ' delete covers the case where that earlier delete failed and was skipped.
                        File.Delete(_zipFileName)
                    End If

                    ' The chosen file is copied to the fixed driver.zip path, so DoWork reads the
                    ' same location whether the package was downloaded or picked.
                    File.Copy(fileName, _zipFileName)

                    ' RunWorkerAsync throws InvalidOperationException while the worker is busy.
                    ' The Finally below runs as soon as this call returns, so the buttons are
                    ' enabled again while the import is still running.
                    _backgroundWorker.RunWorkerAsync()

                End If

            End If

        Catch ex As Exception
            ' Failures in the dialog, the copy or RunWorkerAsync are only logged. The user gets no
            ' message for them, because RunWorkerCompleted runs only after a worker has started.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Also reached when the user cancels the dialog, which leaves the window ready for
            ' another attempt.
            ButtonDownloadEnabled = True
            ButtonImportEnabled = True
            ButtonCancelEnabled = True
        End Try

    End Sub
    Public Function DownloadCancel_CanExecute() As Boolean

        Return True

    End Function

    ''' <summary>
    ''' Only closes the window. A download or import already under way is not stopped by this
    ''' command.
    ''' </summary>
    Public Sub DownloadCancel_Execute()
        Try
            ' This is the same call that ends RunWorkerCompleted, so cancelling and finishing both
            ' close the driver window.
            Call Application.InteractionLayer.closeWindows(GetType(ViewDriver))
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


    ''' <summary>
    ''' Runs on a worker thread. Steps 1 to 16 each replace one local table with the matching table
    ''' read by a DRVEXPR adapter, inside a transaction of its own. Step 17 fills missing
    ''' translations from English. All adapters are declared here so that Finally can dispose
    ''' whichever were created.
    ''' </summary>
    Private Sub _backgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _backgroundWorker.DoWork

        ' Each of the sixteen table steps uses three variables: a DRVEXPR adapter that reads the
        ' source table, the data table it returns, and a local adapter that writes. They start as
        ' Nothing so that Finally can tell which steps were reached.
        Dim DRVEXPR_Comando_TableAdapter As DRVEXPR_Comando_TableAdapter = Nothing
        Dim DRVEXPR_ComandoDataTable As DataSetDriver.DRVEXPR_ComandoDataTable = Nothing
        Dim ComandoTableAdapter As DataSetTableAdapters.Comando_TableAdapter = Nothing

        Dim DRVEXPR_Dizionario2_TableAdapter As DRVEXPR_Dizionario2_TableAdapter = Nothing
        Dim DRVEXPR_Dizionario2DataTable As DataSetDriver.DRVEXPR_Dizionario2DataTable = Nothing
        Dim Dizionario2TableAdapter As DataSetTableAdapters.Dizionario2_TableAdapter = Nothing

        Dim DRVEXPR_Elenco_TableAdapter As DRVEXPR_Elenco_TableAdapter = Nothing
        Dim DRVEXPR_ElencoDataTable As DataSetDriver.DRVEXPR_ElencoDataTable = Nothing
        Dim ElencoTableAdapter As DataSetTableAdapters.Elenco_TableAdapter = Nothing

        Dim DRVEXPR_MenuMisura_TableAdapter As DRVEXPR_MenuMisura_TableAdapter = Nothing
        Dim DRVEXPR_MenuMisuraDataTable As DataSetDriver.DRVEXPR_MenuMisuraDataTable = Nothing
        Dim MenuMisuraTableAdapter As DataSetTableAdapters.MenuMisura_TableAdapter = Nothing

        Dim DRVEXPR_MenuParametro_TableAdapter As DRVEXPR_MenuParametro_TableAdapter = Nothing
        Dim DRVEXPR_MenuParametroDataTable As DataSetDriver.DRVEXPR_MenuParametroDataTable = Nothing
        Dim MenuParametroTableAdapter As DataSetTableAdapters.MenuParametro_TableAdapter = Nothing

        Dim DRVEXPR_MenuParametroCkb_TableAdapter As DRVEXPR_MenuParametroCkb_TableAdapter = Nothing
        Dim DRVEXPR_MenuParametroCkbDataTable As DataSetDriver.DRVEXPR_MenuParametroCkbDataTable = Nothing
        Dim MenuParametroCkbTableAdapter As DataSetTableAdapters.MenuParametroCkb_TableAdapter = Nothing

        Dim DRVEXPR_MenuParametroSottomenu_TableAdapter As DRVEXPR_MenuParametroSottomenu_TableAdapter = Nothing
        Dim DRVEXPR_MenuParametroSottomenuDataTable As DataSetDriver.DRVEXPR_MenuParametroSottomenuDataTable = Nothing
        Dim MenuParametroSottomenuTableAdapter As DataSetTableAdapters.MenuParametroSottomenu_TableAdapter = Nothing

        Dim DRVEXPR_Misura_TableAdapter As DRVEXPR_Misura_TableAdapter = Nothing
        Dim DRVEXPR_MisuraDataTable As DataSetDriver.DRVEXPR_MisuraDataTable = Nothing
        Dim MisuraTableAdapter As DataSetTableAdapters.Misura_TableAdapter = Nothing

        Dim DRVEXPR_MisuraEnumeratore_TableAdapter As DRVEXPR_MisuraEnumeratore_TableAdapter = Nothing
        Dim DRVEXPR_MisuraEnumeratoreDataTable As DataSetDriver.DRVEXPR_MisuraEnumeratoreDataTable = Nothing
        Dim MisuraEnumeratoreTableAdapter As DataSetTableAdapters.MisuraEnumeratore_TableAdapter = Nothing

        Dim DRVEXPR_Modello_TableAdapter As DRVEXPR_Modello_TableAdapter = Nothing
        Dim DRVEXPR_ModelloDataTable As DataSetDriver.DRVEXPR_ModelloDataTable = Nothing
        Dim ModelloTableAdapter As DataSetTableAdapters.Modello_TableAdapter = Nothing

        Dim DRVEXPR_ModelloMisuraOffline_TableAdapter As DRVEXPR_ModelloMisuraOffline_TableAdapter = Nothing
        Dim DRVEXPR_ModelloMisuraOfflineDataTable As DataSetDriver.DRVEXPR_ModelloMisuraOfflineDataTable = Nothing
        Dim ModelloMisuraOfflineTableAdapter As DataSetTableAdapters.ModelloMisuraOffline_TableAdapter = Nothing

        Dim DRVEXPR_Parametro_TableAdapter As DRVEXPR_Parametro_TableAdapter = Nothing
        Dim DRVEXPR_ParametroDataTable As DataSetDriver.DRVEXPR_ParametroDataTable = Nothing
        Dim ParametroTableAdapter As DataSetTableAdapters.Parametro_TableAdapter = Nothing

        Dim DRVEXPR_ParametroEnumeratore_TableAdapter As DRVEXPR_ParametroEnumeratore_TableAdapter = Nothing
        Dim DRVEXPR_ParametroEnumeratoreDataTable As DataSetDriver.DRVEXPR_ParametroEnumeratoreDataTable = Nothing
        Dim ParametroEnumeratoreTableAdapter As DataSetTableAdapters.ParametroEnumeratore_TableAdapter = Nothing

        Dim DRVEXPR_TabellaConfigurazione_TableAdapter As DRVEXPR_TabellaConfigurazione_TableAdapter = Nothing
        Dim DRVEXPR_TabellaConfigurazioneDataTable As DataSetDriver.DRVEXPR_TabellaConfigurazioneDataTable = Nothing
        Dim TabellaConfigurazioneTableAdapter As DataSetTableAdapters.TabellaConfigurazione_TableAdapter = Nothing

        ' Used only by step 17 to read the Cultura rows after step 3 has rewritten Elenco. This
        ' adapter is separate from the one step 3 writes with.
        Dim ElencoDataTable As DataSet.ElencoDataTable = Nothing
        Dim ElencoTableAdapterLingua As DataSetTableAdapters.Elenco_TableAdapter = Nothing

        Dim DRVEXPR_PaginaIndicatore_TableAdapter As DRVEXPR_PaginaIndicatore_TableAdapter = Nothing
        Dim DRVEXPR_PaginaIndicatoreDataTable As DataSetDriver.DRVEXPR_PaginaIndicatoreDataTable = Nothing
        Dim PaginaIndicatoreTableAdapter As DataSetTableAdapters.PaginaIndicatore_TableAdapter = Nothing

        Dim DRVEXPR_EnumeratoreImmagine_TableAdapter As DRVEXPR_EnumeratoreImmagine_TableAdapter = Nothing
        Dim DRVEXPR_EnumeratoreImmagineDataTable As DataSetDriver.DRVEXPR_EnumeratoreImmagineDataTable = Nothing
        Dim EnumeratoreImmagineTableAdapter As DataSetTableAdapters.EnumeratoreImmagine_TableAdapter = Nothing

        ' Total number of steps shown in the status text as "n/17". It has to match the number of
        ' numbered steps below.
        Dim totalSteps As String = "17"
        ' Row-level holders shared by several steps. A step resets each holder it uses at the
        ' start of every row, because a holder is filled only when its column is not null.
        Dim idFamiglia As Nullable(Of Long) = Nothing
        Dim codiceModello As String = Nothing
        Dim idModello As Nullable(Of Long) = Nothing

        ' Separate holders for the Psw column of the Comando step and of the Parametro step. Each
        ' is reset per row in its own step.
        Dim pswComando As Nullable(Of Long) = Nothing
        Dim pswParametro As Nullable(Of Long) = Nothing

        Dim idMisuraMin As Nullable(Of Long) = Nothing
        Dim idMisuraMax As Nullable(Of Long) = Nothing
        Dim idMisuraAvg As Nullable(Of Long) = Nothing
        Dim idMisuraEnumeratore As Nullable(Of Long) = Nothing
        ' Filled in step 8 from the Precisione column, see there.
        Dim enumerazione As Nullable(Of Short) = Nothing

        ' Used only by step 10. It is assigned in both branches for every Modello row, either
        ' Nothing or the column value.
        Dim indirizzoMemoriaConfigurazione As String = Nothing
        Dim idTabellaconfigurazione As Long = 0

        ' Step 10 holders, reset to Nothing at the start of every Modello row.
        Dim cCPosPayload As Nullable(Of Long) = Nothing
        Dim fCPosPayload As Nullable(Of Long) = Nothing
        Dim customerCode As Nullable(Of Long) = Nothing
        Dim codiceFamiglia As Nullable(Of Long) = Nothing

        ' Step 12 holders, reset at the start of every Parametro row together with the shared
        ' scoping holders.
        Dim idParametroEnumeratore As Nullable(Of Long) = Nothing
        Dim indirizzo As String = Nothing
        Dim valoreMax As Nullable(Of Long) = Nothing
        Dim scala As Nullable(Of Long) = Nothing

        ' Step 8 holders, reset at the start of every Misura row.
        Dim fsIndicatore As Nullable(Of Long) = Nothing
        Dim tipoArmonica As String = Nothing
        Dim faseArmonica As Nullable(Of Short) = Nothing

        ' Counts the rows handled so far in the current step and serves as the numerator of the
        ' percentage. Every step sets it back to 0 before its first row.
        Dim indice As Integer = 0
        ' Used only by step 17 for the language back-fill. Both are disposed in Finally, the
        ' connection after being closed.
        Dim SQLiteCommand As SQLiteCommand = Nothing
        Dim SQLiteConnection As SQLiteConnection = Nothing

        ' Template for step 17. {0} is the table and {1} the language column, double-quoted as an
        ' SQL identifier. For language "de" and table Misura it becomes UPDATE Misura SET "de"=en
        ' WHERE "de" IS NULL. Only missing texts are replaced by the English one, and existing
        ' translations are kept.
        Dim sql As String = "UPDATE {0} SET ""{1}""=en WHERE ""{1}"" IS NULL"

        ' Holders used only by step 14. Each one is set from its column on every PaginaIndicatore
        ' row before the insert.
        Dim idDispositivo__ As Nullable(Of Long)
        Dim fr__, pl__, es__, ru__, vi__, cs__, de__, zh__, tr__, ro__, pt__, hu__, el__, ind__, th__, nomeFamiglia__ As String
        Dim idMisura__, x__, y__, mostraUDM__, mostraDescrizione__, mostraHiLow__ As Nullable(Of Integer)
        Dim customDescrizione__ As String
        Dim customMax__, customMin__ As Nullable(Of Integer)
        Dim comando__, parametro__, customUM__, coloreBackground__, urlImmagine__, larghezza__, altezza__, coloreForeground__ As String
        Dim dimensioneFont__, spessoreBordo__, customValoreNominale__, idLog__, idCampoCalcolato__, idGrafico__, graficoIntervallo__ As Nullable(Of Integer)
        Dim tipoArmoniche__, url__ As String
        Dim latitudine__, longitudine__ As Nullable(Of Double)
        Dim zoom__, idFont__, graficoUM__ As Nullable(Of Integer)
        Dim passo__ As Nullable(Of Double)

        Try

            _log.Info(String.Format("{0} Start import data...", Utility.whoIAm(MethodBase.GetCurrentMethod())))

            ' Status for the extraction phase. Like every StatusDescription assignment in DoWork,
            ' it is made on the worker thread.
            StatusDescription = Application.InteractionLayer.getResource("1023")

            'unzio il file zip scelto (driver.zip) nella cartella Downloads 

            Using zip As ZipFile = New ZipFile(_zipFileName)

                ' The base path ends with a separator so that the prefix test cannot match a
                ' sibling folder. Without it, a path under Repository\Download2 would also start
                ' with Repository\Download.
                Dim extractBasePath As String = Path.GetFullPath(_downloadDirectoryInfo.FullName)
                ' Path.GetFullPath also normalises the folder path, so the prefix test below
                ' compares it with entry paths in the same canonical form.
                If Not extractBasePath.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                    extractBasePath &= Path.DirectorySeparatorChar
                End If

                For Each entry As ZipEntry In zip.Entries
                    ' Each entry name is resolved against the extraction folder. Names with ..
                    ' segments or rooted paths that resolve outside it are logged and skipped. The
                    ' test ignores case, as Windows paths do.
                    Dim entryTargetPath As String = Path.GetFullPath(Path.Combine(extractBasePath, entry.FileName))
                    If entryTargetPath.StartsWith(extractBasePath, StringComparison.OrdinalIgnoreCase) Then
                        ' Extract keeps the entry's relative folder. The copy loop below reads
                        ' only files lying directly in the Download folder, so files inside
                        ' subfolders of the zip are not copied to Images.
                        entry.Extract(_downloadDirectoryInfo.FullName, ExtractExistingFileAction.OverwriteSilently)
                    Else
                        ' A skipped entry neither stops the extraction of the remaining entries
                        ' nor marks the import as failed.
                        _log.Error(String.Format("{0} Zip entry outside extraction folder skipped: {1}", Utility.whoIAm(MethodBase.GetCurrentMethod()), entry.FileName))
                    End If
                Next

                zip.Dispose()
            End Using

            ' Reached only after extraction has finished without throwing.
            StatusDescription = Application.InteractionLayer.getResource("1024")

            ' Checked on every import. An existing Images folder is reused, and images from
            ' earlier packages stay unless a new file has the same name.
            If Not Directory.Exists(_imageFolder) Then
                ' File.Copy does not create the target folder, so Images is created first.
                Directory.CreateDirectory(_imageFolder)
            End If

            'copio i file presenti nella cartella Download nella cartella Repository/Images

            For Each fi As FileInfo In _downloadDirectoryInfo.GetFiles()

                ' Every top-level file except the package database and the zip itself is copied to
                ' Images. Anything else left in the Download folder is treated as an image.
                If fi.Name <> "device.db" AndAlso
                    fi.Name <> "driver.zip" Then

                    Try

                        ' Only the file name is kept, so each image lands directly in Images under
                        ' its name from the package.
                        Dim destFileName As String = Path.Combine(_imageFolder, fi.Name)

                        ' Clearing the read-only attribute lets the overwriting copy replace an
                        ' existing image. A failure on one file is logged, and the remaining files
                        ' are still copied.
                        If File.Exists(destFileName) Then
                            File.SetAttributes(destFileName, FileAttributes.Normal)
                        End If

                        ' The third argument allows overwriting, so a package file replaces a
                        ' local image with the same name.
                        File.Copy(fi.FullName, destFileName, True)

                    Catch ex As Exception
                        _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                    End Try

                End If

            Next

            'estraggo le tabelle risorse dal DB sorgente (device.db)

            StatusDescription = Application.InteractionLayer.getResource("1025")

            'aggiorno la risorse COMANDO

            '1° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "1", totalSteps)
            ' Every numbered step starts with the same three lines: the status text with n/17,
            ' this counter reset and a progress report of 0.
            indice = 0
            ' Progress restarts at 0 for every step. The bar shows progress within the current
            ' table, while the step number appears in StatusDescription as n/17.
            _backgroundWorker.ReportProgress(0)

            ' A fresh pair of adapters is created for each step. Their variables are not reused by
            ' later steps, so Finally disposes every pair separately.
            ComandoTableAdapter = New DataSetTableAdapters.Comando_TableAdapter()
            DRVEXPR_Comando_TableAdapter = New DRVEXPR_Comando_TableAdapter()

            ' GetData returns the whole source table in memory before any local change is made, so
            ' the local table is not touched if reading the package fails.
            DRVEXPR_ComandoDataTable = DRVEXPR_Comando_TableAdapter.GetData()

            ' An empty or missing package table skips the whole step, including the delete, so the
            ' local table keeps its current rows instead of being emptied.
            If DRVEXPR_ComandoDataTable IsNot Nothing AndAlso DRVEXPR_ComandoDataTable.Count > 0 Then

                ' The connection is opened explicitly so that it stays open across
                ' BeginTransaction, DeleteAll and every Insert1. A transaction belongs to one open
                ' connection and cannot span a close and reopen.
                ComandoTableAdapter.Connection.Open()

                ' Each of the sixteen table steps has its own transaction. A failure in step N
                ' leaves steps 1 to N-1 already committed with package data, while step N and the
                ' later steps keep their old content.
                Using transaction As SQLiteTransaction = ComandoTableAdapter.Connection.BeginTransaction()

                    ' Typed table adapters keep their query commands in a non-public
                    ' CommandCollection property, so it is read through reflection. Every command
                    ' in it is given the transaction so that DeleteAll and Insert1 run inside it.
                    ' This relies on the adapter type exposing that property as an SQLiteCommand
                    ' array. If it does not, GetProperty or TryCast yields Nothing and this step
                    ' throws, which ends the import.
                    Dim commands As SQLiteCommand() = TryCast(ComandoTableAdapter.GetType().GetProperty("CommandCollection",
                          BindingFlags.Instance Or BindingFlags.NonPublic Or
                          BindingFlags.GetProperty).GetValue(
                          ComandoTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ' The local rows are removed before any insert, inside the same transaction.
                    ' If an insert later throws, the Using block disposes the uncommitted
                    ' transaction. That rolls the delete back, so the table keeps its previous
                    ' rows.
                    ComandoTableAdapter.DeleteAll()

                    ' The rows come from the in-memory table read above, so the source is not
                    ' queried again while the local table is written.
                    For Each row As DataSetDriver.DRVEXPR_ComandoRow In DRVEXPR_ComandoDataTable.Rows

                        indice += 1

                        ' These are reset for every row so that a value from the previous row is
                        ' never passed on when this row's column is null.
                        idFamiglia = Nothing
                        codiceModello = Nothing
                        idModello = Nothing
                        pswComando = Nothing

                        With row
                            ' Typed row properties throw when the column holds DBNull, so each
                            ' nullable column is tested with its Is...Null method before it is
                            ' read.
                            If Not .IsIdFamigliaNull Then idFamiglia = .IdFamiglia
                            If Not .IsCodiceModelloNull Then codiceModello = .CodiceModello
                            If Not .IsIdModelloNull Then idModello = .IdModello
                            ' A null Psw stays null here, whereas the menu measure step writes 0
                            ' in its place.
                            If Not .IsPswNull Then pswComando = .Psw

                            ' Insert1 takes its arguments by position, so their order must match
                            ' the parameter order of the query. Columns passed straight from the
                            ' row without an Is...Null test must be non-null in the package. A
                            ' null one throws, rolls the step back and fails the import.
                            ComandoTableAdapter.Insert1(.IdModelloComando,
                                                     idFamiglia,
                                                    codiceModello,
                                                    idModello,
                                                     .IdComando,
                                                     .IdIndirizzoComando,
                                                     .IndirizzoModbus,
                                                     .Valore,
                                                     .IdDizionario,
                                                     .Classe,
                                                     .it,
                                                     .en,
                                                     .fr,
                                                     .pl,
                                                     .es,
                                                     .ru,
                                                     .vi,
                                                     .cs,
                                                     .de,
                                                     .zh,
                                                     .tr,
                                                     .ro,
                                                     .pt,
                                                     .hu,
                                                     .el,
                                                     .ind,
                                                     .th,
                                                     pswComando
                                                     )
                        End With

                        ' In VB the / operator divides in floating point, and ReportProgress takes
                        ' an Integer, so the value is rounded to the nearest integer with ties
                        ' going to even. With 8 rows, row 1 gives 12.5 and reports 12, row 3 gives
                        ' 37.5 and reports 38, and row 8 reports 100.
                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ComandoDataTable.Count)
                    Next

                    ' Commit makes the delete and all inserts of this step permanent together.
                    ' Nothing of this step is kept if any row throws before this point.
                    transaction.Commit()

                End Using

                ' If the step throws, this Close is skipped, and the exception goes straight to
                ' the outer Catch.
                ComandoTableAdapter.Connection.Close()

            End If

            '2° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "2", totalSteps)
            ' The same pattern as step 1 follows: read the source table, then open, begin a
            ' transaction, attach it to the commands, delete, insert every row, commit and close.
            indice = 0
            _backgroundWorker.ReportProgress(0)

            Dizionario2TableAdapter = New DataSetTableAdapters.Dizionario2_TableAdapter()
            DRVEXPR_Dizionario2_TableAdapter = New DRVEXPR_Dizionario2_TableAdapter()

            DRVEXPR_Dizionario2DataTable = DRVEXPR_Dizionario2_TableAdapter.GetData()

            If DRVEXPR_Dizionario2DataTable IsNot Nothing AndAlso DRVEXPR_Dizionario2DataTable.Count > 0 Then

                Dizionario2TableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = Dizionario2TableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(Dizionario2TableAdapter.GetType().GetProperty("CommandCollection",
                                        BindingFlags.Instance Or BindingFlags.NonPublic Or
                                        BindingFlags.GetProperty).GetValue(
                                        Dizionario2TableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    Dizionario2TableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_Dizionario2Row In DRVEXPR_Dizionario2DataTable.Rows
                        indice += 1
                        With row

                            ' No nullable column is tested in this step, so every column passed
                            ' must be non-null in the package row.
                            Dizionario2TableAdapter.Insert1(.IdDizionario,
                                                            .Classe,
                                                            .it,
                                                            .en,
                                                            .fr,
                                                            .pl,
                                                            .es,
                                                            .ru,
                                                            .vi,
                                                            .cs,
                                                            .de,
                                                            .zh,
                                                            .tr,
                                                            .ro,
                                                            .pt,
                                                            .hu,
                                                            .el,
                                                            .ind,
                                                            .th
                                                            )
                        End With

                        ' With 3 rows, this reports 33, 67 and 100, since 33.33 rounds down and
                        ' 66.67 rounds up.
                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_Dizionario2DataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                Dizionario2TableAdapter.Connection.Close()

            End If

            '3° ---------------------------------------------------
            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "3", totalSteps)
            ' Step 3 differs from the others in two places: the delete that keeps Cultura rows,
            ' and a filter on Cultura rows inside the loop.
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ElencoTableAdapter = New DataSetTableAdapters.Elenco_TableAdapter()
            DRVEXPR_Elenco_TableAdapter = New DRVEXPR_Elenco_TableAdapter()

            DRVEXPR_ElencoDataTable = DRVEXPR_Elenco_TableAdapter.GetData()

            If DRVEXPR_ElencoDataTable IsNot Nothing AndAlso DRVEXPR_ElencoDataTable.Count > 0 Then

                ElencoTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = ElencoTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(ElencoTableAdapter.GetType().GetProperty("CommandCollection",
                                        BindingFlags.Instance Or BindingFlags.NonPublic Or
                                        BindingFlags.GetProperty).GetValue(
                                        ElencoTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ' Unlike the other steps, rows of class Cultura survive this delete, so the
                    ' local language list is kept. Together with the check below, package Cultura
                    ' rows for en and it are never inserted, and the local en and it entries stay
                    ' as they were.
                    ElencoTableAdapter.DeleteAllButCultura()

                    For Each row As DataSetDriver.DRVEXPR_ElencoRow In DRVEXPR_ElencoDataTable.Rows
                        indice += 1

                        'aggiorno il DB di destinazione

                        With row
                            ' Rows of any class other than Cultura are inserted as they come from
                            ' the package.
                            If .Classe <> "Cultura" Then

                                ElencoTableAdapter.Insert1(.IdElenco,
                                                     .Classe,
                                                     .it,
                                                     .en,
                                                     .fr,
                                                     .pl,
                                                     .es,
                                                     .ru,
                                                     .vi,
                                                     .cs,
                                                     .de,
                                                     .zh,
                                                     .tr,
                                                     .ro,
                                                     .pt,
                                                     .hu,
                                                     .el,
                                                     .ind,
                                                     .th,
                                                     .Posizione
                                                     )
                            Else
                                ' ToLower makes this check case-insensitive, so "EN" or "It" are
                                ' skipped as well. Other Cultura codes from the package are
                                ' inserted next to the local ones that survived the delete.
                                If .IdElenco.ToLower <> "en" And .IdElenco.ToLower <> "it" Then

                                    ' With package Cultura rows en, it and de, only de reaches
                                    ' this insert. Rows of every other class were inserted in the
                                    ' branch above.
                                    ElencoTableAdapter.Insert1(.IdElenco,
                                                     .Classe,
                                                     .it,
                                                     .en,
                                                     .fr,
                                                     .pl,
                                                     .es,
                                                     .ru,
                                                     .vi,
                                                     .cs,
                                                     .de,
                                                     .zh,
                                                     .tr,
                                                     .ro,
                                                     .pt,
                                                     .hu,
                                                     .el,
                                                     .ind,
                                                     .th,
                                                     .Posizione
                                                     )

                                End If


                            End If

                        End With

                        ' Reported after every row, including the Cultura rows filtered out above,
                        ' so the bar still reaches 100 when the last row is skipped.
                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ElencoDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                ElencoTableAdapter.Connection.Close()

            End If

            '4° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "4", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MenuMisuraTableAdapter = New DataSetTableAdapters.MenuMisura_TableAdapter()
            DRVEXPR_MenuMisura_TableAdapter = New DRVEXPR_MenuMisura_TableAdapter()

            DRVEXPR_MenuMisuraDataTable = DRVEXPR_MenuMisura_TableAdapter.GetData()

            If DRVEXPR_MenuMisuraDataTable IsNot Nothing AndAlso DRVEXPR_MenuMisuraDataTable.Count > 0 Then

                MenuMisuraTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MenuMisuraTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MenuMisuraTableAdapter.GetType().GetProperty("CommandCollection",
                                        BindingFlags.Instance Or BindingFlags.NonPublic Or
                                        BindingFlags.GetProperty).GetValue(
                                        MenuMisuraTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MenuMisuraTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MenuMisuraRow In DRVEXPR_MenuMisuraDataTable.Rows
                        indice += 1
                        With row
                            ' A null Psw is written as 0, not as null.
                            MenuMisuraTableAdapter.Insert1(.IdMenuMisura, .it, .en, .fr, .pl, .es, .ru, .vi, .cs, .de, .zh, .tr, .ro, .pt, .hu, .el, .ind, .th, If(.IsPswNull, 0, .Psw))
                        End With

                        ' With 200 rows, row 1 gives 0.5 and reports 0, row 2 reports 1, and row 3
                        ' gives 1.5 and reports 2, because halves round to even.
                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MenuMisuraDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                MenuMisuraTableAdapter.Connection.Close()

            End If

            '5° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "5", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MenuParametroTableAdapter = New DataSetTableAdapters.MenuParametro_TableAdapter()
            DRVEXPR_MenuParametro_TableAdapter = New DRVEXPR_MenuParametro_TableAdapter()

            DRVEXPR_MenuParametroDataTable = DRVEXPR_MenuParametro_TableAdapter.GetData()

            If DRVEXPR_MenuParametroDataTable IsNot Nothing AndAlso DRVEXPR_MenuParametroDataTable.Count > 0 Then

                MenuParametroTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MenuParametroTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MenuParametroTableAdapter.GetType().GetProperty("CommandCollection",
                                        BindingFlags.Instance Or BindingFlags.NonPublic Or
                                        BindingFlags.GetProperty).GetValue(
                                        MenuParametroTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MenuParametroTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MenuParametroRow In DRVEXPR_MenuParametroDataTable.Rows
                        indice += 1

                        ' Only the three scoping holders are reset here. All other columns of this
                        ' step go straight from the row into Insert1.
                        idFamiglia = Nothing
                        codiceModello = Nothing
                        idModello = Nothing

                        With row

                            If Not .IsIdFamigliaNull Then idFamiglia = .IdFamiglia
                            If Not .IsCodiceModelloNull Then codiceModello = .CodiceModello
                            If Not .IsIdModelloNull Then idModello = .IdModello

                            Try
                                MenuParametroTableAdapter.Insert1(.Id, idFamiglia, codiceModello, idModello, .Codice, .it, .en, .fr, .pl, .es, .ru, .vi, .cs, .de, .zh, .tr, .ro, .pt, .hu, .el, .ind, .th, .Gruppo)
                            Catch ex As Exception
                                ' A null idFamiglia or idModello is written as empty text, so the
                                ' log line keeps every label even for rows with missing scope.
                                _log.Error(String.Format("{0} {1}{2}{3}-Errore INSERT MENU_PARAMETRO Id:{4} idFamiglia:{5} codiceModello:{6} idModello:{7} Codice:{8} TradIT:{9}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace, .Id, If(idFamiglia.HasValue, idFamiglia.ToString, ""), codiceModello, If(idModello.HasValue, idModello.ToString, ""), .Codice, .it))
                                ' The row details are logged here because the outer handler logs
                                ' only the message and stack trace. Rethrowing ends the loop,
                                ' disposal rolls back the uncommitted transaction, and the whole
                                ' import is reported as failed.
                                Throw ex
                            End Try

                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MenuParametroDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                MenuParametroTableAdapter.Connection.Close()

            End If

            '6° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "6", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MenuParametroCkbTableAdapter = New DataSetTableAdapters.MenuParametroCkb_TableAdapter()
            DRVEXPR_MenuParametroCkb_TableAdapter = New DRVEXPR_MenuParametroCkb_TableAdapter()

            DRVEXPR_MenuParametroCkbDataTable = DRVEXPR_MenuParametroCkb_TableAdapter.GetData()

            If DRVEXPR_MenuParametroCkbDataTable IsNot Nothing AndAlso DRVEXPR_MenuParametroCkbDataTable.Count > 0 Then

                MenuParametroCkbTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MenuParametroCkbTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MenuParametroCkbTableAdapter.GetType().GetProperty("CommandCollection",
                                        BindingFlags.Instance Or BindingFlags.NonPublic Or
                                        BindingFlags.GetProperty).GetValue(
                                        MenuParametroCkbTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MenuParametroCkbTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MenuParametroCkbRow In DRVEXPR_MenuParametroCkbDataTable.Rows
                        indice += 1

                        With row

                            ' No Is...Null test in this step. Every column, bit included, is
                            ' passed straight from the row.
                            MenuParametroCkbTableAdapter.Insert1(.IdMenuParametroCkb, .bit, .it, .en, .fr, .pl, .es, .ru, .vi, .cs, .de, .zh, .tr, .ro, .pt, .hu, .el, .ind, .th)

                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MenuParametroCkbDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                MenuParametroCkbTableAdapter.Connection.Close()

            End If


            '7° ---------------------------------------------------


            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "7", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MenuParametroSottomenuTableAdapter = New DataSetTableAdapters.MenuParametroSottomenu_TableAdapter()
            DRVEXPR_MenuParametroSottomenu_TableAdapter = New DRVEXPR_MenuParametroSottomenu_TableAdapter()

            DRVEXPR_MenuParametroSottomenuDataTable = DRVEXPR_MenuParametroSottomenu_TableAdapter.GetData()

            If DRVEXPR_MenuParametroSottomenuDataTable IsNot Nothing AndAlso DRVEXPR_MenuParametroSottomenuDataTable.Count > 0 Then

                MenuParametroSottomenuTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MenuParametroSottomenuTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MenuParametroSottomenuTableAdapter.GetType().GetProperty("CommandCollection",
                                       BindingFlags.Instance Or BindingFlags.NonPublic Or
                                       BindingFlags.GetProperty).GetValue(
                                       MenuParametroSottomenuTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MenuParametroSottomenuTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MenuParametroSottomenuRow In DRVEXPR_MenuParametroSottomenuDataTable.Rows

                        indice += 1

                        idFamiglia = Nothing
                        codiceModello = Nothing
                        idModello = Nothing

                        With row

                            If Not .IsIdFamigliaNull Then idFamiglia = .IdFamiglia
                            If Not .IsCodiceModelloNull Then codiceModello = .CodiceModello
                            If Not .IsIdModelloNull Then idModello = .IdModello

                            Try
                                ' Codice and SottoCodice come straight from the row, so a null in
                                ' either throws before Insert1 runs and is logged by the Catch
                                ' below.
                                MenuParametroSottomenuTableAdapter.Insert1(.Id, idFamiglia, codiceModello, idModello, .Codice, .SottoCodice, .it,
                                                                    .en, .fr, .pl, .es, .ru, .vi, .cs, .de, .zh, .tr, .ro, .pt, .hu, .el, .ind, .th)
                            Catch ex As Exception
                                _log.Error(String.Format("{0} {1}{2}{3}-Errore INSERT MENU_PARAMETRO_SOTTOMENU Id:{4} idFamiglia:{5} codiceModello:{6} idModello:{7} Codice:{8} SottoCodice:{9} TradIT:{10}",
                                                         Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace, .Id, If(idFamiglia.HasValue, idFamiglia.ToString, ""), codiceModello, If(idModello.HasValue, idModello.ToString, ""), .Codice, .SottoCodice, .it))
                                ' As in step 5, the failing Id, Codice and SottoCodice are logged
                                ' before rethrowing. The step is rolled back and the import fails.
                                Throw ex
                            End Try

                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MenuParametroSottomenuDataTable.Count)

                    Next

                    transaction.Commit()

                End Using

                MenuParametroSottomenuTableAdapter.Connection.Close()

            End If

            '8° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "8", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MisuraTableAdapter = New DataSetTableAdapters.Misura_TableAdapter()
            DRVEXPR_Misura_TableAdapter = New DRVEXPR_Misura_TableAdapter()

            DRVEXPR_MisuraDataTable = DRVEXPR_Misura_TableAdapter.GetData()

            If DRVEXPR_MisuraDataTable IsNot Nothing AndAlso DRVEXPR_MisuraDataTable.Count > 0 Then

                MisuraTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MisuraTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MisuraTableAdapter.GetType().GetProperty("CommandCollection",
                                       BindingFlags.Instance Or BindingFlags.NonPublic Or
                                       BindingFlags.GetProperty).GetValue(
                                       MisuraTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MisuraTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MisuraRow In DRVEXPR_MisuraDataTable.Rows

                        indice += 1

                        ' Eleven holders are reset for every row here, the most of any step except
                        ' 14. Each one matches an Is...Null test below.
                        idFamiglia = Nothing
                        codiceModello = Nothing
                        idModello = Nothing
                        fsIndicatore = Nothing
                        tipoArmonica = Nothing
                        faseArmonica = Nothing
                        idMisuraMin = Nothing
                        idMisuraMax = Nothing
                        idMisuraAvg = Nothing
                        idMisuraEnumeratore = Nothing
                        enumerazione = Nothing

                        With row

                            If Not .IsIdFamigliaNull Then idFamiglia = .IdFamiglia
                            If Not .IsCodiceModelloNull Then codiceModello = .CodiceModello
                            If Not .IsIdModelloNull Then idModello = .IdModello
                            If Not .IsFSIndicatoreNull Then fsIndicatore = .FSIndicatore
                            If Not .IsTipoArmonicaNull Then tipoArmonica = .TipoArmonica
                            If Not .IsFaseArmonicaNull Then faseArmonica = .FaseArmonica
                            If Not .IsIdMisuraMinNull Then idMisuraMin = .IdMisuraMin
                            If Not .IsIdMisuraMaxNull Then idMisuraMax = .IdMisuraMax
                            If Not .IsIdMisuraAvgNull Then idMisuraAvg = .IdMisuraAvg
                            If Not .IsIdMisuraEnumeratoreNull Then idMisuraEnumeratore = .IdMisuraEnumeratore
                            ' The Precisione column is passed in the position taken by
                            ' enumerazione.
                            If Not .IsPrecisioneNull Then enumerazione = .Precisione

                            ' The argument list holds the main text set and then a second set with
                            ' the Breve suffix. Each set starts with its own dictionary id and
                            ' class. Both sets are read without null tests.
                            MisuraTableAdapter.Insert1(.IdModelloMisura,
                                                    idFamiglia,
                                                    codiceModello,
                                                    idModello,
                                                    .IdMenuMisura,
                                                    .IndicatoreDefault,
                                                    fsIndicatore,
                                                    .IdMisura,
                                                    .UM,
                                                    .Log,
                                                    .Tipo,
                                                    .Indicatori,
                                                    .Scalabile,
                                                    tipoArmonica,
                                                    .IndiceArmonica,
                                                    faseArmonica,
                                                    .IdIndirizzo,
                                                    idMisuraMin,
                                                    idMisuraMax,
                                                    idMisuraAvg,
                                                    .IndirizzoModbus,
                                                    .Lunghezza,
                                                    .Formato,
                                                    .Accesso,
                                                    .Scala,
                                                    idMisuraEnumeratore,
                                                    enumerazione,
                                                    .Mask,
                                                    .IdDizionario,
                                                    .Classe,
                                                    .it,
                                                    .en,
                                                    .fr,
                                                    .pl,
                                                    .es,
                                                    .ru,
                                                    .vi,
                                                    .cs,
                                                    .de,
                                                    .zh,
                                                    .tr,
                                                    .ro,
                                                    .pt,
                                                    .hu,
                                                    .el,
                                                    .ind,
                                                    .th,
                                                    .IDDizionarioBreve,
                                                    .ClasseBreve,
                                                    .itBreve,
                                                    .enBreve,
                                                    .frBreve,
                                                    .plBreve,
                                                    .esBreve,
                                                    .ruBreve,
                                                    .viBreve,
                                                    .csBreve,
                                                    .deBreve,
                                                    .zhBreve,
                                                    .trBreve,
                                                    .roBreve,
                                                    .ptBreve,
                                                    .huBreve,
                                                    .elBreve,
                                                    .indBreve,
                                                    .thBreve
                                                    )
                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MisuraDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                MisuraTableAdapter.Connection.Close()

            End If

            '9° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "9", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            MisuraEnumeratoreTableAdapter = New DataSetTableAdapters.MisuraEnumeratore_TableAdapter()
            DRVEXPR_MisuraEnumeratore_TableAdapter = New DRVEXPR_MisuraEnumeratore_TableAdapter()

            DRVEXPR_MisuraEnumeratoreDataTable = DRVEXPR_MisuraEnumeratore_TableAdapter.GetData()

            If DRVEXPR_MisuraEnumeratoreDataTable IsNot Nothing AndAlso DRVEXPR_MisuraEnumeratoreDataTable.Count > 0 Then

                MisuraEnumeratoreTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = MisuraEnumeratoreTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(MisuraEnumeratoreTableAdapter.GetType().GetProperty("CommandCollection",
                                       BindingFlags.Instance Or BindingFlags.NonPublic Or
                                       BindingFlags.GetProperty).GetValue(
                                       MisuraEnumeratoreTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    MisuraEnumeratoreTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_MisuraEnumeratoreRow In DRVEXPR_MisuraEnumeratoreDataTable.Rows

                        indice += 1

                        With row

                            ' This has the same shape as the ParametroEnumeratore insert in step
                            ' 13: identifier, value, dictionary id, class and the language texts,
                            ' all read directly.
                            MisuraEnumeratoreTableAdapter.Insert1(
                                                                .IdMisuraEnumeratore,
                                                                .Valore,
                                                                .IdDizionario,
                                                                .Classe,
                                                                .it,
                                                                .en,
                                                                .fr,
                                                                .pl,
                                                                .es,
                                                                .ru,
                                                                .vi,
                                                                .cs,
                                                                .de,
                                                                .zh,
                                                                .tr,
                                                                .ro,
                                                                .pt,
                                                                .hu,
                                                                .el,
                                                                .ind,
                                                                .th
                                                                )
                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_MisuraEnumeratoreDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                MisuraEnumeratoreTableAdapter.Connection.Close()

            End If

            '10° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "10", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ModelloTableAdapter = New DataSetTableAdapters.Modello_TableAdapter()
            DRVEXPR_Modello_TableAdapter = New DRVEXPR_Modello_TableAdapter()

            DRVEXPR_ModelloDataTable = DRVEXPR_Modello_TableAdapter.GetData()

            If DRVEXPR_ModelloDataTable IsNot Nothing AndAlso DRVEXPR_ModelloDataTable.Count > 0 Then

                ModelloTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = ModelloTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(ModelloTableAdapter.GetType().GetProperty("CommandCollection",
                                       BindingFlags.Instance Or BindingFlags.NonPublic Or
                                       BindingFlags.GetProperty).GetValue(
                                       ModelloTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ModelloTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_ModelloRow In DRVEXPR_ModelloDataTable.Rows
                        indice += 1

                        ' Only these four holders need a reset. The two configuration values below
                        ' are assigned in both branches of their If blocks, so they never keep the
                        ' value of the previous row.
                        cCPosPayload = Nothing
                        fCPosPayload = Nothing
                        customerCode = Nothing
                        codiceFamiglia = Nothing

                        With row
                            ' IdTabellaConfigurazione is held in a non-nullable Long, so a null
                            ' value is written as 0 rather than as null.
                            If .IsIdTabellaConfigurazioneNull Then
                                idTabellaconfigurazione = 0
                            Else
                                idTabellaconfigurazione = .IdTabellaConfigurazione
                            End If
                            If .IsIndirizzoMemoriaConfigurazioneNull Then
                                ' Set explicitly to Nothing, so an address from the previous
                                ' Modello row is not reused for this one.
                                indirizzoMemoriaConfigurazione = Nothing
                            Else
                                indirizzoMemoriaConfigurazione = .IndirizzoMemoriaConfigurazione
                            End If
                            If Not .IsCCPosPayloadNull Then cCPosPayload = .CCPosPayload
                            If Not .IsFCPosPayloadNull Then fCPosPayload = .FCPosPayload
                            If Not .IsCustomerCodeNull Then customerCode = .CustomerCode
                            If Not .IsCodiceFamigliaNull Then codiceFamiglia = .CodiceFamiglia

                            ' A null IdModelloMisuraParAuth is written as an empty string. The
                            ' other nullable columns go through variables that stay Nothing.
                            ModelloTableAdapter.Insert1(
                                                    .IdModello,
                                                    .CodiceModello,
                                                    .RevisioneDa,
                                                    .RevisioneA,
                                                    .IdFamiglia,
                                                    .PuntatoreEventi,
                                                    .ContatoriEventi,
                                                    .ComandoReboot,
                                                    .ValoreReboot,
                                                    .DownloadEventi,
                                                    .IndirizzoModbusParametro,
                                                    .Codice,
                                                     .FunzioneLettura,
                                                     .EventiMax,
                                                     .EventiLength,
                                                    .IRPort,
                                                     .IdComandoResetEventi,
                                                     .IndirizzoAbilitazioneAreaMemoriaModem,
                                                     .ValoreAbilitazioneAreaMemoriaModem,
                                                     .IndirizzoSelezioneAreaMemoriaModem,
                                                     .ValoreSelezioneAreaMemoriaModem,
                                                    .it,
                                                    .en,
                                                    .fr,
                                                    .pl,
                                                    .es,
                                                    .ru,
                                                    .vi,
                                                    .cs,
                                                    .de,
                                                    .zh,
                                                    .tr,
                                                    .ro,
                                                    .pt,
                                                    .hu,
                                                    .el,
                                                    .ind,
                                                     .th,
                                                    .FwUpdateParametri,
                                                    idTabellaconfigurazione,
                                                    indirizzoMemoriaConfigurazione,
                                                    .PswEn,
                                                    .PswUser,
                                                    .PswAdv,
                                                    cCPosPayload,
                                                    fCPosPayload,
                                                    customerCode,
                                                    codiceFamiglia,
                                                    .NomeFamiglia,
                                                    If(.IsIdModelloMisuraParAuthNull, String.Empty, .IdModelloMisuraParAuth),
                                                    .FPosPayLoad,
                                                    .Font
                                                     )
                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ModelloDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                ModelloTableAdapter.Connection.Close()

            End If

            '11° ---------------------------------------------------
            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "11", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ModelloMisuraOfflineTableAdapter = New DataSetTableAdapters.ModelloMisuraOffline_TableAdapter()
            DRVEXPR_ModelloMisuraOffline_TableAdapter = New DRVEXPR_ModelloMisuraOffline_TableAdapter()

            DRVEXPR_ModelloMisuraOfflineDataTable = DRVEXPR_ModelloMisuraOffline_TableAdapter.GetData()

            If DRVEXPR_ModelloMisuraOfflineDataTable IsNot Nothing AndAlso DRVEXPR_ModelloMisuraOfflineDataTable.Count > 0 Then

                ModelloMisuraOfflineTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = ModelloMisuraOfflineTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(ModelloMisuraOfflineTableAdapter.GetType().GetProperty("CommandCollection",
                                      BindingFlags.Instance Or BindingFlags.NonPublic Or
                                      BindingFlags.GetProperty).GetValue(
                                      ModelloMisuraOfflineTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ModelloMisuraOfflineTableAdapter.DeleteAll()

                    ' With 10 source rows of which 4 have Tipo misura, the local table receives 10
                    ' + 3 × 4 = 22 rows.
                    For Each row As DataSetDriver.DRVEXPR_ModelloMisuraOfflineRow In DRVEXPR_ModelloMisuraOfflineDataTable.Rows

                        ' The counter advances once per source row, not per inserted row, so
                        ' progress follows the size of the package table.
                        indice += 1

                        With row
                            ' The source row itself is always copied once with its own Tipo.
                            ModelloMisuraOfflineTableAdapter.Insert1(.IdModello,
                                                                     .IdMisura,
                                                                     .IndiceMisura,
                                                                     .Tipo)

                            ' A row of type misura also yields three more rows with the same
                            ' model, measure and index for the avg, min and max variants. For
                            ' example, 10 such source rows end up as 40 local rows, while rows of
                            ' other types are copied once.
                            If .Tipo = MisuraOffline.misura Then
                                ModelloMisuraOfflineTableAdapter.Insert1(.IdModello,
                                                                     .IdMisura,
                                                                     .IndiceMisura,
                                                                     MisuraOffline.misuravg)

                                ModelloMisuraOfflineTableAdapter.Insert1(.IdModello,
                                                                     .IdMisura,
                                                                     .IndiceMisura,
                                                                     MisuraOffline.misuramin)

                                ModelloMisuraOfflineTableAdapter.Insert1(.IdModello,
                                                                     .IdMisura,
                                                                     .IndiceMisura,
                                                                     MisuraOffline.misuramax)
                            End If

                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ModelloMisuraOfflineDataTable.Count)
                    Next

                    transaction.Commit()

                End Using

                ModelloMisuraOfflineTableAdapter.Connection.Close()

            End If

            '12° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "12", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ParametroTableAdapter = New DataSetTableAdapters.Parametro_TableAdapter()
            DRVEXPR_Parametro_TableAdapter = New DRVEXPR_Parametro_TableAdapter()

            DRVEXPR_ParametroDataTable = DRVEXPR_Parametro_TableAdapter.GetData()

            If DRVEXPR_ParametroDataTable IsNot Nothing AndAlso DRVEXPR_ParametroDataTable.Count > 0 Then

                ParametroTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = ParametroTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(ParametroTableAdapter.GetType().GetProperty("CommandCollection",
                                      BindingFlags.Instance Or BindingFlags.NonPublic Or
                                      BindingFlags.GetProperty).GetValue(
                                      ParametroTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ParametroTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_ParametroRow In DRVEXPR_ParametroDataTable.Rows

                        indice += 1

                        idFamiglia = Nothing
                        codiceModello = Nothing
                        idModello = Nothing
                        idParametroEnumeratore = Nothing
                        indirizzo = Nothing
                        valoreMax = Nothing
                        scala = Nothing
                        pswParametro = Nothing

                        With row
                            If Not .IsIdFamigliaNull Then idFamiglia = .IdFamiglia
                            If Not .IsCodiceModelloNull Then codiceModello = .CodiceModello
                            If Not .IsIdModelloNull Then idModello = .IdModello
                            If Not .IsIdParametroEnumeratoreNull Then idParametroEnumeratore = .IdParametroEnumeratore
                            If Not .IsIndirizzoNull Then indirizzo = .Indirizzo
                            If Not .IsValoreMaxNull Then valoreMax = .ValoreMax
                            If Not .IsScalaNull Then scala = .Scala
                            ' A null Psw stays null for parameters.
                            If Not .IsPswNull Then pswParametro = .Psw

                            ' The holders sit at fixed positions among the direct columns.
                            ' idParametroEnumeratore and scala come before ValoreMin, valoreMax
                            ' comes after it, and indirizzo follows LivelloAccesso. These
                            ' positions must match the parameters of Insert1.
                            ParametroTableAdapter.Insert1(
                                                        .IdModelloParametro,
                                                        idFamiglia,
                                                        codiceModello,
                                                        idModello,
                                                        .IdMenuParametro,
                                                        .IdMenuParametroCkb,
                                                        .IdParametro,
                                                        .UM,
                                                        .Tipo,
                                                        .IdIndirizzoParametro,
                                                        .CodiceParametro,
                                                        .IndirizzoModbus,
                                                        .Lunghezza,
                                                        .Formato,
                                                        idParametroEnumeratore,
                                                        scala,
                                                        .ValoreMin,
                                                        valoreMax,
                                                        .ValoreDefault,
                                                        .LivelloAccesso,
                                                        indirizzo,
                                                        .FunzioneScrittura,
                                                        .Mask,
                                                        .IdDizionario,
                                                        .Classe,
                                                        .it,
                                                        .en,
                                                        .fr,
                                                        .pl,
                                                        .es,
                                                        .ru,
                                                        .vi,
                                                        .cs,
                                                        .de,
                                                        .zh,
                                                        .tr,
                                                        .ro,
                                                        .pt,
                                                        .hu,
                                                        .el,
                                                        .ind,
                                                        .th,
                                                        pswParametro
                                                        )
                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ParametroDataTable.Count)

                    Next

                    transaction.Commit()

                End Using

                ParametroTableAdapter.Connection.Close()

            End If

            '13° ---------------------------------------------------
            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "13", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ParametroEnumeratoreTableAdapter = New DataSetTableAdapters.ParametroEnumeratore_TableAdapter()
            DRVEXPR_ParametroEnumeratore_TableAdapter = New DRVEXPR_ParametroEnumeratore_TableAdapter()

            DRVEXPR_ParametroEnumeratoreDataTable = DRVEXPR_ParametroEnumeratore_TableAdapter.GetData()

            If DRVEXPR_ParametroEnumeratoreDataTable IsNot Nothing AndAlso DRVEXPR_ParametroEnumeratoreDataTable.Count > 0 Then

                ParametroEnumeratoreTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = ParametroEnumeratoreTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(ParametroEnumeratoreTableAdapter.GetType().GetProperty("CommandCollection",
                                       BindingFlags.Instance Or BindingFlags.NonPublic Or
                                       BindingFlags.GetProperty).GetValue(
                                       ParametroEnumeratoreTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    ParametroEnumeratoreTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_ParametroEnumeratoreRow In DRVEXPR_ParametroEnumeratoreDataTable.Rows

                        indice += 1

                        With row

                            ParametroEnumeratoreTableAdapter.Insert1(
                                                                .IdParametroEnumeratore,
                                                                .Valore,
                                                                .IdDizionario,
                                                                .Classe,
                                                                .it,
                                                                .en,
                                                                .fr,
                                                                .pl,
                                                                .es,
                                                                .ru,
                                                                .vi,
                                                                .cs,
                                                                .de,
                                                                .zh,
                                                                .tr,
                                                                .ro,
                                                                .pt,
                                                                .hu,
                                                                .el,
                                                                .ind,
                                                                .th
                                                                )


                            ' Progress is reported inside the With block here rather than after
                            ' it. The value is the same, because indice was already incremented
                            ' for this row.
                            _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_ParametroEnumeratoreDataTable.Count)

                        End With
                    Next


                    transaction.Commit()

                End Using

                ParametroEnumeratoreTableAdapter.Connection.Close()

            End If

            '14° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "14", totalSteps)

            ' These are cleared before the step. The loop below also resets each of them for every
            ' row, so no value carries over between rows.
            idDispositivo__ = Nothing
            fr__ = Nothing
            pl__ = Nothing
            es__ = Nothing
            ru__ = Nothing
            vi__ = Nothing
            cs__ = Nothing
            de__ = Nothing
            zh__ = Nothing
            tr__ = Nothing
            ro__ = Nothing
            pt__ = Nothing
            hu__ = Nothing
            el__ = Nothing
            ind__ = Nothing
            th__ = Nothing
            nomeFamiglia__ = Nothing

            idMisura__ = Nothing
            x__ = Nothing
            y__ = Nothing
            mostraUDM__ = Nothing
            mostraDescrizione__ = Nothing
            mostraHiLow__ = Nothing
            customMax__ = Nothing
            customMin__ = Nothing
            dimensioneFont__ = Nothing
            spessoreBordo__ = Nothing
            customValoreNominale__ = Nothing
            idLog__ = Nothing
            idCampoCalcolato__ = Nothing
            idGrafico__ = Nothing
            graficoIntervallo__ = Nothing
            latitudine__ = Nothing
            longitudine__ = Nothing
            zoom__ = Nothing
            idFont__ = Nothing
            graficoUM__ = Nothing
            passo__ = Nothing

            indice = 0
            _backgroundWorker.ReportProgress(0)

            PaginaIndicatoreTableAdapter = New DataSetTableAdapters.PaginaIndicatore_TableAdapter()
            DRVEXPR_PaginaIndicatore_TableAdapter = New DRVEXPR_PaginaIndicatore_TableAdapter()

            DRVEXPR_PaginaIndicatoreDataTable = DRVEXPR_PaginaIndicatore_TableAdapter.GetData()

            If DRVEXPR_PaginaIndicatoreDataTable IsNot Nothing AndAlso DRVEXPR_PaginaIndicatoreDataTable.Count > 0 Then

                PaginaIndicatoreTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = PaginaIndicatoreTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(PaginaIndicatoreTableAdapter.GetType().GetProperty("CommandCollection",
                                      BindingFlags.Instance Or BindingFlags.NonPublic Or
                                      BindingFlags.GetProperty).GetValue(
                                      PaginaIndicatoreTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    PaginaIndicatoreTableAdapter.DeleteAll()

                    ' In this step, only Id, IdScenario, it, en, DescrizionePagina,
                    ' TipoIndicatore, IdPagina, _Z_order, Dimensione, Trasparenza and IsDelta are
                    ' read without a null test. Each of them must be non-null in the package.
                    For Each row As DataSetDriver.DRVEXPR_PaginaIndicatoreRow In DRVEXPR_PaginaIndicatoreDataTable.Rows

                        indice += 1

                        With row

                            ' Strings and nullable numbers alike are taken only when the column is
                            ' not null, because the typed getters throw on DBNull.
                            nomeFamiglia__ = If(.IsNomeFamigliaNull, Nothing, .NomeFamiglia)
                            ' codiceModello and idModello are shared with the earlier steps and
                            ' are overwritten for every row here.
                            codiceModello = If(.IsCodiceModelloNull, Nothing, .CodiceModello)

                            ' Cleared and then set only when the column is not null. This has the
                            ' same effect as the If(...) form used for the strings.
                            idModello = Nothing
                            If Not .IsIdModelloNull Then
                                idModello = .IdModello
                            End If

                            fr__ = If(.IsfrNull, Nothing, .fr)
                            pl__ = If(.IsplNull, Nothing, .pl)
                            es__ = If(.IsesNull, Nothing, .es)
                            ru__ = If(.IsruNull, Nothing, .ru)
                            vi__ = If(.IsviNull, Nothing, .vi)
                            cs__ = If(.IscsNull, Nothing, .cs)
                            de__ = If(.IsdeNull, Nothing, .de)
                            zh__ = If(.IszhNull, Nothing, .zh)
                            tr__ = If(.IstrNull, Nothing, .tr)
                            ro__ = If(.IsroNull, Nothing, .ro)
                            pt__ = If(.IsptNull, Nothing, .pt)
                            hu__ = If(.IshuNull, Nothing, .hu)
                            el__ = If(.IselNull, Nothing, .el)
                            ind__ = If(.IsindNull, Nothing, .ind)
                            th__ = If(.IsthNull, Nothing, .th)

                            idMisura__ = Nothing
                            If Not .IsIdMisuraNull Then
                                idMisura__ = .IdMisura
                            End If

                            idDispositivo__ = Nothing
                            If Not .IsIdDispositivoNull Then
                                idDispositivo__ = .IdDispositivo
                            End If

                            x__ = Nothing
                            If Not .IsXNull Then
                                x__ = .X
                            End If

                            y__ = Nothing
                            If Not .IsYNull Then
                                y__ = .Y
                            End If

                            mostraUDM__ = Nothing
                            If Not .IsMostraUDMNull Then
                                mostraUDM__ = .MostraUDM
                            End If

                            mostraDescrizione__ = Nothing
                            If Not .IsMostraDescrizioneNull Then
                                mostraDescrizione__ = .MostraDescrizione
                            End If

                            mostraHiLow__ = Nothing
                            If Not .IsMostraHiLowNull Then
                                mostraHiLow__ = .MostraHiLow
                            End If

                            ' This holder and the string holders after it are not among those
                            ' cleared before the step. Each of them is still assigned on every row
                            ' here.
                            customDescrizione__ = If(.IsCustomDescrizioneNull, Nothing, .CustomDescrizione)

                            customMax__ = Nothing
                            If Not .IsCustomMaxNull Then
                                customMax__ = .CustomMax
                            End If

                            customMin__ = Nothing
                            If Not .IsCustomMinNull Then
                                customMin__ = .CustomMin
                            End If

                            comando__ = If(.IsComandoNull, Nothing, .Comando)
                            parametro__ = If(.IsParametroNull, Nothing, .Parametro)
                            customUM__ = If(.IsCustomUMNull, Nothing, .CustomUM)
                            coloreBackground__ = If(.IsColoreBackgroundNull, Nothing, .ColoreBackground)
                            urlImmagine__ = If(.IsUrlImmagineNull, Nothing, .UrlImmagine)

                            larghezza__ = Nothing
                            If Not .IsLarghezzaNull Then
                                larghezza__ = .Larghezza
                            End If

                            altezza__ = Nothing
                            If Not .IsAltezzaNull Then
                                altezza__ = .Altezza
                            End If

                            coloreForeground__ = If(.IsColoreForegroundNull, Nothing, .ColoreForeground)

                            dimensioneFont__ = Nothing
                            If Not .IsDimensioneFontNull Then
                                dimensioneFont__ = .DimensioneFont
                            End If

                            spessoreBordo__ = Nothing
                            If Not .IsSpessoreBordoNull Then
                                spessoreBordo__ = .SpessoreBordo
                            End If

                            customValoreNominale__ = Nothing
                            If Not .IsCustomValoreNominaleNull Then
                                customValoreNominale__ = .CustomValoreNominale
                            End If

                            idLog__ = Nothing
                            If Not .IsIdLogNull Then
                                idLog__ = .IdLog
                            End If

                            idCampoCalcolato__ = Nothing
                            If Not .IsIdCampoCalcolatoNull Then
                                idCampoCalcolato__ = .IdCampoCalcolato
                            End If

                            idGrafico__ = Nothing
                            If Not .IsIdGraficoNull Then
                                idGrafico__ = .IdGrafico
                            End If

                            graficoIntervallo__ = Nothing
                            If Not .IsGraficoIntervalloNull Then
                                graficoIntervallo__ = .GraficoIntervallo
                            End If

                            tipoArmoniche__ = If(.IsTipoArmonicheNull, Nothing, .TipoArmoniche)
                            url__ = If(.IsUrlNull, Nothing, .Url)


                            latitudine__ = Nothing
                            If Not .IsLatitudineNull Then
                                latitudine__ = .Latitudine
                            End If

                            longitudine__ = Nothing
                            If Not .IsLongitudineNull Then
                                longitudine__ = .Longitudine
                            End If

                            zoom__ = Nothing
                            If Not .IsZoomNull Then
                                zoom__ = .Zoom
                            End If

                            idFont__ = Nothing
                            If Not .IsIdFontNull Then
                                idFont__ = .IdFont
                            End If

                            graficoUM__ = Nothing
                            If Not .IsGraficoUMNull Then
                                graficoUM__ = .GraficoUM
                            End If

                            passo__ = Nothing
                            If Not .IsPassoNull Then
                                passo__ = .Passo
                            End If

                            ' This adapter is called through Insert rather than Insert1. The
                            ' columns not copied into a variable above are read straight from the
                            ' row.
                            PaginaIndicatoreTableAdapter.Insert(.Id,
                                                                .IdScenario,
                                                                nomeFamiglia__,
                                                                codiceModello,
                                                                idModello,
                                                                .it,
                                                                .en,
                                                                fr__,
                                                                pl__,
                                                                es__,
                                                                ru__,
                                                                vi__,
                                                                cs__,
                                                                de__,
                                                                zh__,
                                                                tr__,
                                                                ro__,
                                                                pt__,
                                                                hu__,
                                                                el__,
                                                                ind__,
                                                                th__,
                                                                .DescrizionePagina,
                                                                .TipoIndicatore,
                                                                .IdPagina,
                                                                idMisura__,
                                                                idDispositivo__,
                                                                x__,
                                                                y__,
                                                                mostraUDM__,
                                                                mostraDescrizione__,
                                                                mostraHiLow__,
                                                                customDescrizione__,
                                                                customMax__,
                                                                customMin__,
                                                                comando__,
                                                                parametro__,
                                                                customUM__,
                                                                coloreBackground__,
                                                                urlImmagine__,
                                                                larghezza__,
                                                                altezza__,
                                                                coloreForeground__,
                                                                dimensioneFont__,
                                                                spessoreBordo__,
                                                                customValoreNominale__,
                                                                ._Z_order,
                                                                idLog__,
                                                                idCampoCalcolato__,
                                                                idGrafico__,
                                                                graficoIntervallo__,
                                                                tipoArmoniche__,
                                                                .Dimensione,
                                                                .Trasparenza,
                                                                url__,
                                                                latitudine__,
                                                                longitudine__,
                                                                zoom__,
                                                                .IsDelta,
                                                                idFont__,
                                                                graficoUM__,
                                                                passo__
                                                                )


                        End With

                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_PaginaIndicatoreDataTable.Count)

                    Next

                    transaction.Commit()

                End Using

                PaginaIndicatoreTableAdapter.Connection.Close()

            End If

            '15° ---------------------------------------------------
            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "15", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            ' Like PaginaIndicatore, EnumeratoreImmagine is written through Insert rather than
            ' Insert1.
            EnumeratoreImmagineTableAdapter = New DataSetTableAdapters.EnumeratoreImmagine_TableAdapter()
            DRVEXPR_EnumeratoreImmagine_TableAdapter = New DRVEXPR_EnumeratoreImmagine_TableAdapter()

            DRVEXPR_EnumeratoreImmagineDataTable = DRVEXPR_EnumeratoreImmagine_TableAdapter.GetData()

            If DRVEXPR_EnumeratoreImmagineDataTable IsNot Nothing AndAlso DRVEXPR_EnumeratoreImmagineDataTable.Count > 0 Then

                EnumeratoreImmagineTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = EnumeratoreImmagineTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(EnumeratoreImmagineTableAdapter.GetType().GetProperty("CommandCollection",
                                      BindingFlags.Instance Or BindingFlags.NonPublic Or
                                      BindingFlags.GetProperty).GetValue(
                                      EnumeratoreImmagineTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    EnumeratoreImmagineTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_EnumeratoreImmagineRow In DRVEXPR_EnumeratoreImmagineDataTable.Rows
                        indice += 1

                        With row

                            ' A null DescrizioneCustom is passed as Nothing, and the other three
                            ' columns are read directly.
                            EnumeratoreImmagineTableAdapter.Insert(.IdIndicatore, .Value, .ImageUrl, If(.IsDescrizioneCustomNull, Nothing, .DescrizioneCustom))

                        End With


                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_EnumeratoreImmagineDataTable.Count)

                    Next

                    transaction.Commit()

                End Using

                EnumeratoreImmagineTableAdapter.Connection.Close()

            End If

            '16° ---------------------------------------------------
            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "16", totalSteps)
            indice = 0
            _backgroundWorker.ReportProgress(0)

            TabellaConfigurazioneTableAdapter = New DataSetTableAdapters.TabellaConfigurazione_TableAdapter()
            DRVEXPR_TabellaConfigurazione_TableAdapter = New DRVEXPR_TabellaConfigurazione_TableAdapter()

            DRVEXPR_TabellaConfigurazioneDataTable = DRVEXPR_TabellaConfigurazione_TableAdapter.GetData()

            If DRVEXPR_TabellaConfigurazioneDataTable IsNot Nothing AndAlso DRVEXPR_TabellaConfigurazioneDataTable.Count > 0 Then

                TabellaConfigurazioneTableAdapter.Connection.Open()

                Using transaction As SQLiteTransaction = TabellaConfigurazioneTableAdapter.Connection.BeginTransaction()

                    Dim commands As SQLiteCommand() = TryCast(TabellaConfigurazioneTableAdapter.GetType().GetProperty("CommandCollection",
                                      BindingFlags.Instance Or BindingFlags.NonPublic Or
                                      BindingFlags.GetProperty).GetValue(
                                      TabellaConfigurazioneTableAdapter, Nothing), SQLiteCommand())

                    For Each command As SQLiteCommand In commands
                        command.Transaction = transaction
                    Next

                    TabellaConfigurazioneTableAdapter.DeleteAll()

                    For Each row As DataSetDriver.DRVEXPR_TabellaConfigurazioneRow In DRVEXPR_TabellaConfigurazioneDataTable.Rows
                        indice += 1

                        With row

                            ' All four columns come straight from the row. A null in any of them
                            ' throws, rolls this step back and fails the import.
                            TabellaConfigurazioneTableAdapter.Insert1(
                                                               .IdTabellaConfigurazione,
                                                              .IdConfigurazione,
                                                              .IndirizzoModbus,
                                                              .Len)
                        End With


                        _backgroundWorker.ReportProgress(100 * indice / DRVEXPR_TabellaConfigurazioneDataTable.Count)

                    Next

                    transaction.Commit()

                End Using

                TabellaConfigurazioneTableAdapter.Connection.Close()

            End If

            '17° ---------------------------------------------------

            StatusDescription = String.Format("{0} {1}/{2}", Application.InteractionLayer.getResource("1025"), "17", totalSteps)

            ' Separate adapter for the language lookup. Finally disposes it through
            ' ElencoTableAdapterLingua.
            ElencoTableAdapterLingua = New DataSetTableAdapters.Elenco_TableAdapter()

            ' The language list is read after step 3 has replaced Elenco. It therefore holds both
            ' the Cultura rows kept locally and those inserted from the package.
            ElencoDataTable = ElencoTableAdapterLingua.GetDataByClasse("Cultura")
            ' With no Cultura rows, step 17 does nothing and opens no connection.
            If ElencoDataTable IsNot Nothing AndAlso ElencoDataTable.Count > 0 Then

                ' A plain connection on the application connection string is used because these
                ' UPDATE statements are built here rather than through an adapter.
                SQLiteConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
                SQLiteConnection.Open()

                ' All languages and all tables share this one transaction, which is committed only
                ' after the last language.
                Using transaction As SQLiteTransaction = SQLiteConnection.BeginTransaction()
                    ' For example, Cultura rows it, en and de give one back-fill pass for de only.
                    ' Inside the loop, it and en are skipped, but each still gets its own
                    ' savepoint.
                    For Each ElencoRow As DataSet.ElencoRow In ElencoDataTable
                        Try
                            ' A savepoint per language lets a failing language be undone alone.
                            SQLiteCommand = New SQLiteCommand("SAVEPOINT language", SQLiteConnection, transaction)
                            ' Every pass issues a new SAVEPOINT under the same name. In SQLite,
                            ' ROLLBACK TO goes back to the most recent savepoint with that name,
                            ' which here is the one of the current language.
                            SQLiteCommand.ExecuteNonQuery()

                            ' Languages it, en, fr, pl, es, ru and vi are never back-filled here.
                            ' Only the other Cultura codes get their null columns copied from en.
                            ' This comparison is case-sensitive, unlike the one in step 3.
                            If ElencoRow.IdElenco <> "it" AndAlso
                                ElencoRow.IdElenco <> "en" AndAlso
                                ElencoRow.IdElenco <> "fr" AndAlso
                                ElencoRow.IdElenco <> "pl" AndAlso
                                ElencoRow.IdElenco <> "es" AndAlso
                                ElencoRow.IdElenco <> "ru" AndAlso
                                ElencoRow.IdElenco <> "vi" Then

                                ' Doubling any double quote keeps the language code inside the
                                ' quoted identifier of the template. A code such as ab"c is
                                ' written as "ab""c" in the statement.
                                Dim nomeColonna As String = ElencoRow.IdElenco.Replace("""", """""")

                                'com.2
                                _backgroundWorker.ReportProgress(0)
                                ' A command is created for each language and reused for every
                                ' table by changing CommandText. Progress restarts at 0 for each
                                ' language and reaches 100 after the last table, so the bar runs
                                ' through once per language.
                                SQLiteCommand = New SQLiteCommand(String.Format(sql, "Comando", nomeColonna), SQLiteConnection, transaction)
                                SQLiteCommand.ExecuteNonQuery()
                                ' After each table the bar jumps to a fixed percentage rather than
                                ' a row count: 10 after Comando, 20 after Dizionario2, and so on
                                ' up to 100.
                                _backgroundWorker.ReportProgress(10)

                                'com.3
                                SQLiteCommand.CommandText = String.Format(sql, "Dizionario2", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(20)

                                'com.4
                                SQLiteCommand.CommandText = String.Format(sql, "Elenco", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(30)

                                'com.5
                                SQLiteCommand.CommandText = String.Format(sql, "MenuMisura", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(40)

                                'com.6
                                SQLiteCommand.CommandText = String.Format(sql, "MenuParametro", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(50)

                                'com.6
                                SQLiteCommand.CommandText = String.Format(sql, "MenuParametroCkb", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(55)

                                'com.7
                                SQLiteCommand.CommandText = String.Format(sql, "MenuParametroSottomenu", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(60)

                                'com.8
                                SQLiteCommand.CommandText = String.Format(sql, "Misura", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(70)

                                'com.11
                                SQLiteCommand.CommandText = String.Format(sql, "MisuraEnumeratore", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(80)


                                'com.9
                                SQLiteCommand.CommandText = String.Format(sql, "Modello", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(85)

                                'com.10
                                SQLiteCommand.CommandText = String.Format(sql, "Parametro", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(90)

                                'com.11
                                SQLiteCommand.CommandText = String.Format(sql, "ParametroEnumeratore", nomeColonna)
                                ' ParametroEnumeratore and PaginaIndicatore are updated back to
                                ' back with no report between them. The 100 after them ends the
                                ' pass for this language.
                                SQLiteCommand.ExecuteNonQuery()
                                SQLiteCommand.CommandText = String.Format(sql, "PaginaIndicatore", nomeColonna)
                                SQLiteCommand.ExecuteNonQuery()
                                _backgroundWorker.ReportProgress(100)

                            End If

                        Catch ex As Exception
                            ' Undoes only the updates made for the current language. The outer
                            ' transaction stays open, and the loop goes on with the next language.
                            SQLiteCommand = New SQLiteCommand("ROLLBACK TO language", SQLiteConnection, transaction)
                            SQLiteCommand.ExecuteNonQuery()
                            ' A language that fails is logged and does not mark the import as
                            ' failed, because _success is still set to True after the loop.
                            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
                        End Try

                    Next
                    ' Commits the back-fill of every language whose updates were not rolled back.
                    transaction.Commit()
                End Using
            End If

            Try
                ' Records the day of the import as text in day/month/year form with two-digit day
                ' and month. A failure to save it is only logged and does not mark the import as
                ' failed.
                Call Application.InteractionLayer.saveSetting(SettingKey.DriverDownload, Nothing, DateTime.Today.ToString("dd/MM/yyyy"))
            Catch ex As Exception
                _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
            End Try

            ' Reached only when every step above has run without an unhandled exception.
            ' RunWorkerCompleted reads this flag to choose between the success and the failure
            ' message.
            _success = True


        Catch ex As Exception
            ' Any exception not handled inside a step ends the import here. Steps already
            ' committed stay in the database.
            _success = False
            ' The failure reaches the user only through the message chosen in RunWorkerCompleted
            ' from _success.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally

            ' Runs on success and failure alike. Each object is disposed only if the step that
            ' creates it was reached, because the variables of later steps are still Nothing when
            ' an earlier step fails.
            If DRVEXPR_ComandoDataTable IsNot Nothing Then
                ' The objects are released step by step in the order of the import: data table,
                ' source adapter, then local adapter.
                DRVEXPR_ComandoDataTable.Dispose()
            End If
            DRVEXPR_ComandoDataTable = Nothing

            If DRVEXPR_Comando_TableAdapter IsNot Nothing Then
                DRVEXPR_Comando_TableAdapter.Dispose()
            End If
            DRVEXPR_Comando_TableAdapter = Nothing

            If ComandoTableAdapter IsNot Nothing Then
                ComandoTableAdapter.Dispose()
            End If
            ComandoTableAdapter = Nothing

            If DRVEXPR_Dizionario2DataTable IsNot Nothing Then
                DRVEXPR_Dizionario2DataTable.Dispose()
            End If
            DRVEXPR_Dizionario2DataTable = Nothing

            If DRVEXPR_Dizionario2_TableAdapter IsNot Nothing Then
                DRVEXPR_Dizionario2_TableAdapter.Dispose()
            End If
            DRVEXPR_Dizionario2_TableAdapter = Nothing

            If Dizionario2TableAdapter IsNot Nothing Then
                Dizionario2TableAdapter.Dispose()
            End If
            Dizionario2TableAdapter = Nothing

            If DRVEXPR_ElencoDataTable IsNot Nothing Then
                DRVEXPR_ElencoDataTable.Dispose()
            End If
            DRVEXPR_ElencoDataTable = Nothing


            If DRVEXPR_Elenco_TableAdapter IsNot Nothing Then
                DRVEXPR_Elenco_TableAdapter.Dispose()
            End If
            DRVEXPR_Elenco_TableAdapter = Nothing

            If ElencoTableAdapter IsNot Nothing Then
                ElencoTableAdapter.Dispose()
            End If
            ElencoTableAdapter = Nothing

            If DRVEXPR_MenuMisuraDataTable IsNot Nothing Then
                DRVEXPR_MenuMisuraDataTable.Dispose()
            End If
            DRVEXPR_MenuMisuraDataTable = Nothing

            If DRVEXPR_MenuMisura_TableAdapter IsNot Nothing Then
                DRVEXPR_MenuMisura_TableAdapter.Dispose()
            End If
            DRVEXPR_MenuMisura_TableAdapter = Nothing

            If MenuMisuraTableAdapter IsNot Nothing Then
                MenuMisuraTableAdapter.Dispose()
            End If
            MenuMisuraTableAdapter = Nothing

            If DRVEXPR_MenuParametroDataTable IsNot Nothing Then
                DRVEXPR_MenuParametroDataTable.Dispose()
            End If
            DRVEXPR_MenuParametroDataTable = Nothing

            If DRVEXPR_MenuParametro_TableAdapter IsNot Nothing Then
                DRVEXPR_MenuParametro_TableAdapter.Dispose()
            End If
            DRVEXPR_MenuParametro_TableAdapter = Nothing

            If MenuParametroTableAdapter IsNot Nothing Then
                MenuParametroTableAdapter.Dispose()
            End If
            MenuParametroTableAdapter = Nothing


            If DRVEXPR_MenuParametroCkbDataTable IsNot Nothing Then
                DRVEXPR_MenuParametroCkbDataTable.Dispose()
            End If
            DRVEXPR_MenuParametroCkbDataTable = Nothing

            If DRVEXPR_MenuParametroCkb_TableAdapter IsNot Nothing Then
                DRVEXPR_MenuParametroCkb_TableAdapter.Dispose()
            End If
            DRVEXPR_MenuParametroCkb_TableAdapter = Nothing

            If MenuParametroCkbTableAdapter IsNot Nothing Then
                MenuParametroCkbTableAdapter.Dispose()
            End If
            MenuParametroCkbTableAdapter = Nothing

            If DRVEXPR_MenuParametroSottomenuDataTable IsNot Nothing Then
                DRVEXPR_MenuParametroSottomenuDataTable.Dispose()
            End If
            DRVEXPR_MenuParametroSottomenuDataTable = Nothing

            If DRVEXPR_MenuParametroSottomenu_TableAdapter IsNot Nothing Then
                DRVEXPR_MenuParametroSottomenu_TableAdapter.Dispose()
            End If
            DRVEXPR_MenuParametroSottomenu_TableAdapter = Nothing

            If MenuParametroSottomenuTableAdapter IsNot Nothing Then
                MenuParametroSottomenuTableAdapter.Dispose()
            End If
            MenuParametroSottomenuTableAdapter = Nothing

            If DRVEXPR_MisuraDataTable IsNot Nothing Then
                DRVEXPR_MisuraDataTable.Dispose()
            End If
            DRVEXPR_MisuraDataTable = Nothing

            If DRVEXPR_Misura_TableAdapter IsNot Nothing Then
                DRVEXPR_Misura_TableAdapter.Dispose()
            End If
            DRVEXPR_Misura_TableAdapter = Nothing

            If MisuraTableAdapter IsNot Nothing Then
                MisuraTableAdapter.Dispose()
            End If
            MisuraTableAdapter = Nothing

            If DRVEXPR_MisuraEnumeratoreDataTable IsNot Nothing Then
                DRVEXPR_MisuraEnumeratoreDataTable.Dispose()
            End If
            DRVEXPR_MisuraEnumeratoreDataTable = Nothing

            If DRVEXPR_MisuraEnumeratore_TableAdapter IsNot Nothing Then
                DRVEXPR_MisuraEnumeratore_TableAdapter.Dispose()
            End If
            DRVEXPR_MisuraEnumeratore_TableAdapter = Nothing

            If MisuraEnumeratoreTableAdapter IsNot Nothing Then
                MisuraEnumeratoreTableAdapter.Dispose()
            End If
            MisuraEnumeratoreTableAdapter = Nothing

            If DRVEXPR_ModelloDataTable IsNot Nothing Then
                DRVEXPR_ModelloDataTable.Dispose()
            End If
            DRVEXPR_ModelloDataTable = Nothing

            If DRVEXPR_Modello_TableAdapter IsNot Nothing Then
                DRVEXPR_Modello_TableAdapter.Dispose()
            End If
            DRVEXPR_Modello_TableAdapter = Nothing

            If ModelloTableAdapter IsNot Nothing Then
                ModelloTableAdapter.Dispose()
            End If
            ModelloTableAdapter = Nothing

            If DRVEXPR_ModelloMisuraOfflineDataTable IsNot Nothing Then
                DRVEXPR_ModelloMisuraOfflineDataTable.Dispose()
            End If
            DRVEXPR_ModelloMisuraOfflineDataTable = Nothing

            If DRVEXPR_ModelloMisuraOffline_TableAdapter IsNot Nothing Then
                DRVEXPR_ModelloMisuraOffline_TableAdapter.Dispose()
            End If
            DRVEXPR_ModelloMisuraOffline_TableAdapter = Nothing

            If ModelloMisuraOfflineTableAdapter IsNot Nothing Then
                ModelloMisuraOfflineTableAdapter.Dispose()
            End If
            ModelloMisuraOfflineTableAdapter = Nothing

            If DRVEXPR_ParametroDataTable IsNot Nothing Then
                DRVEXPR_ParametroDataTable.Dispose()
            End If
            DRVEXPR_ParametroDataTable = Nothing

            If DRVEXPR_Parametro_TableAdapter IsNot Nothing Then
                DRVEXPR_Parametro_TableAdapter.Dispose()
            End If
            DRVEXPR_Parametro_TableAdapter = Nothing

            If ParametroTableAdapter IsNot Nothing Then
                ParametroTableAdapter.Dispose()
            End If
            ParametroTableAdapter = Nothing

            If DRVEXPR_ParametroEnumeratoreDataTable IsNot Nothing Then
                DRVEXPR_ParametroEnumeratoreDataTable.Dispose()
            End If
            DRVEXPR_ParametroEnumeratoreDataTable = Nothing

            If DRVEXPR_ParametroEnumeratore_TableAdapter IsNot Nothing Then
                DRVEXPR_ParametroEnumeratore_TableAdapter.Dispose()
            End If
            DRVEXPR_ParametroEnumeratore_TableAdapter = Nothing

            If ParametroEnumeratoreTableAdapter IsNot Nothing Then
                ParametroEnumeratoreTableAdapter.Dispose()
            End If
            ParametroEnumeratoreTableAdapter = Nothing

            If DRVEXPR_PaginaIndicatoreDataTable IsNot Nothing Then
                DRVEXPR_PaginaIndicatoreDataTable.Dispose()
            End If
            DRVEXPR_PaginaIndicatoreDataTable = Nothing

            If DRVEXPR_PaginaIndicatore_TableAdapter IsNot Nothing Then
                DRVEXPR_PaginaIndicatore_TableAdapter.Dispose()
            End If
            DRVEXPR_PaginaIndicatore_TableAdapter = Nothing

            If PaginaIndicatoreTableAdapter IsNot Nothing Then
                PaginaIndicatoreTableAdapter.Dispose()
            End If
            PaginaIndicatoreTableAdapter = Nothing

            If DRVEXPR_EnumeratoreImmagineDataTable IsNot Nothing Then
                DRVEXPR_EnumeratoreImmagineDataTable.Dispose()
            End If
            DRVEXPR_EnumeratoreImmagineDataTable = Nothing

            If DRVEXPR_EnumeratoreImmagine_TableAdapter IsNot Nothing Then
                DRVEXPR_EnumeratoreImmagine_TableAdapter.Dispose()
            End If
            DRVEXPR_EnumeratoreImmagine_TableAdapter = Nothing

            If EnumeratoreImmagineTableAdapter IsNot Nothing Then
                EnumeratoreImmagineTableAdapter.Dispose()
            End If
            EnumeratoreImmagineTableAdapter = Nothing


            If DRVEXPR_TabellaConfigurazioneDataTable IsNot Nothing Then
                DRVEXPR_TabellaConfigurazioneDataTable.Dispose()
            End If
            DRVEXPR_TabellaConfigurazioneDataTable = Nothing

            If DRVEXPR_TabellaConfigurazione_TableAdapter IsNot Nothing Then
                DRVEXPR_TabellaConfigurazione_TableAdapter.Dispose()
            End If
            DRVEXPR_TabellaConfigurazione_TableAdapter = Nothing

            If TabellaConfigurazioneTableAdapter IsNot Nothing Then
                TabellaConfigurazioneTableAdapter.Dispose()
            End If
            TabellaConfigurazioneTableAdapter = Nothing

            ' The Cultura table and its adapter belong to step 17 and exist only if that step was
            ' reached.
            If ElencoDataTable IsNot Nothing Then
                ElencoDataTable.Dispose()
            End If
            ElencoDataTable = Nothing

            If ElencoTableAdapterLingua IsNot Nothing Then
                ElencoTableAdapterLingua.Dispose()
            End If
            ElencoTableAdapterLingua = Nothing

            ' SQLiteCommand holds whichever command step 17 created last, so that is the one
            ' disposed here.
            If SQLiteCommand IsNot Nothing Then
                SQLiteCommand.Dispose()
            End If
            SQLiteCommand = Nothing

            If SQLiteConnection IsNot Nothing Then
                ' The connection exists only if step 17 found Cultura rows. It is closed before it
                ' is disposed.
                SQLiteConnection.Close()
                SQLiteConnection.Dispose()
            End If

            SQLiteConnection = Nothing

            ' Forcing a collection and waiting for finalizers makes the finalizers of any SQLite
            ' objects not disposed above run now rather than at some later point.
            GC.Collect()
            GC.WaitForPendingFinalizers()

        End Try


    End Sub

    ''' <summary>
    ''' ProgressChanged is raised on the context that started the worker, so this sets the bound
    ''' property on the UI thread when the worker was started from there. StatusDescription, by
    ''' contrast, is set directly from DoWork.
    ''' </summary>
    Private Sub _backgroundWorker_ProgressChanged(ByVal sender As System.Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles _backgroundWorker.ProgressChanged
        Try

            ' Values passed to ReportProgress by DoWork arrive here. The download handler sets the
            ' same property directly.
            ProgressPercentage = e.ProgressPercentage

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' DoWork catches its own exceptions, so the outcome is taken from _success rather than from
    ''' e.Error. The window is closed in both cases.
    ''' </summary>
    Private Sub _backgroundWorker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _backgroundWorker.RunWorkerCompleted
        Try

            _log.Info(String.Format("{0} Import finished...", Utility.whoIAm(MethodBase.GetCurrentMethod())))

            ' Both branches show a modal message box before the buttons are re-enabled and the
            ' window is closed, so those actions wait until the user dismisses it.
            If _success Then
                StatusDescription = Application.InteractionLayer.getResource("1026")
                MessageBox.Show(Application.InteractionLayer.getResource("1026"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
            Else
                StatusDescription = Application.InteractionLayer.getResource("1088")
                MessageBox.Show(Application.InteractionLayer.getResource("1088"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
            End If

            ButtonDownloadEnabled = True
            ButtonImportEnabled = True
            ButtonCancelEnabled = True

            'chiudo tutto
            Call Application.InteractionLayer.closeWindows(GetType(ViewDriver))

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Raised once per DownloadFileAsync call, after success, failure or cancellation alike, and on
    ''' the context that started the download.
    ''' </summary>
    Private Sub _webClient_DownloadFileCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles _webClient.DownloadFileCompleted
        Try

            _log.Info(String.Format("{0} Download finished...", Utility.whoIAm(MethodBase.GetCurrentMethod())))

            ' Starts the import as soon as the download ends. e.Error and e.Cancelled are not read
            ' here, and DoWork opens whatever is at the driver.zip path.
            _backgroundWorker.RunWorkerAsync()

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Raised repeatedly while the file arrives. When the server sends no length,
    ''' TotalBytesToReceive is -1 and the formula gives a negative number: 1,536 bytes received
    ''' gives -153,600.
    ''' </summary>
    Private Sub _webClient_DownloadProgressChanged(ByVal sender As System.Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles _webClient.DownloadProgressChanged
        Try

            ' Example: 1,536 of 6,144 bytes received gives 25. Math.Floor returns a Double, which
            ' is converted to the Integer property.
            ProgressPercentage = Math.Floor(e.BytesReceived / e.TotalBytesToReceive * 100)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

End Class

' Imports a new UI language from an Excel workbook into the application's SQLite database.
' ImportOk_Execute asks for confirmation, lets the user pick a .xlsx file, disables both buttons
' and starts a BackgroundWorker. Its DoWork adds a column named after the culture to each
' translated table, fills it from English, then writes the translated dictionary and list entries
' from the sheet. ProgressChanged mirrors progress into a bound property. RunWorkerCompleted
' reports the outcome held in _success, re-enables the buttons and closes the window.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows

Imports log4net

Imports Common
Imports OfficeOpenXml
Imports System.Data.SQLite

Public Class ViewModelCulture
  Inherits BaseViewModel


  ''' <summary>
  ''' Declared WithEvents so the Handles clauses below attach to whatever instance the field holds;
  ''' reassigning it moves the DoWork, ProgressChanged and RunWorkerCompleted handlers to the new
  ''' worker.
  ''' </summary>
  Private WithEvents _backgroundWorker As BackgroundWorker = Nothing

#Region " Costruttori e variabili locali "

  ''' <summary>
  ''' Passes the view model name and the title resource to the base class; a failure while building
  ''' the worker or the commands is only logged, which can leave ImportOk or ImportCancel as
  ''' Nothing.
  ''' </summary>
  Public Sub New()
    MyBase.New("ViewModelCulture", Application.InteractionLayer.getResource("1064"))

    Try
      _backgroundWorker = New BackgroundWorker()
      _backgroundWorker.WorkerReportsProgress = True

      _importOk = New DelegateCommand(AddressOf ImportOk_Execute, AddressOf ImportOk_CanExecute)
      _importCancel = New DelegateCommand(AddressOf ImportCancel_Execute, AddressOf ImportCancel_CanExecute)

      ' Built from the application base directory, so the path does not depend on the current
      ' working directory.
      _downloadDirectoryInfo = New DirectoryInfo(String.Format("{0}Repository\Download", AppDomain.CurrentDomain.BaseDirectory))
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

#End Region

#Region " Properties "
  Private _progressPercentage As Integer = 0
  ''' <summary>
  ''' Each setter in this region stores the value and raises PropertyChanged with the property's own
  ''' name, which bound controls need to refresh; renaming a property without changing its string
  ''' stops that binding from updating.
  ''' </summary>
  Public Property ProgressPercentage As Integer
    Get
      Return _progressPercentage
    End Get
    Set(value As Integer)
      _progressPercentage = value
      RaisePropertyChanged("ProgressPercentage")
    End Set
  End Property

  Private _statusDescription As String = String.Empty
  Public Property StatusDescription As String
    Get
      Return _statusDescription
    End Get
    Set(value As String)
      _statusDescription = value
      RaisePropertyChanged("StatusDescription")
    End Set
  End Property

  Private _buttonImportEnabled As Boolean = True
  ''' <summary>
  ''' Both button flags start True; ImportOk_Execute clears them while a file is chosen and
  ''' imported, and they are set back by RunWorkerCompleted or by a cancelled dialog.
  ''' </summary>
  Public Property ButtonImportEnabled As Boolean
    Get
      Return _buttonImportEnabled
    End Get
    Set(value As Boolean)
      _buttonImportEnabled = value
      RaisePropertyChanged("ButtonImportEnabled")
    End Set
  End Property

  Private _buttonCancelEnabled As Boolean = True
  Public Property ButtonCancelEnabled As Boolean
    Get
      Return _buttonCancelEnabled
    End Get
    Set(value As Boolean)
      _buttonCancelEnabled = value
      RaisePropertyChanged("ButtonCancelEnabled")
    End Set
  End Property

#End Region

#Region " Import "

  Private _importOk As DelegateCommand
  Public ReadOnly Property ImportOk As DelegateCommand
    Get
      Return _importOk
    End Get
  End Property

  Private _importCancel As DelegateCommand
  Public ReadOnly Property ImportCancel As DelegateCommand
    Get
      Return _importCancel
    End Get
  End Property

#Region " OK "
  ''' <summary>
  ''' Always True, so the command itself never blocks a second import; the code here switches
  ''' ButtonImportEnabled instead.
  ''' </summary>
  Public Function ImportOk_CanExecute() As Boolean
    Return True
  End Function

  Private _downloadDirectoryInfo As DirectoryInfo

  Public Sub ImportOk_Execute()
    Try
      ' Nothing happens unless the user answers Yes to the confirmation message.
      If MessageBox.Show(Application.InteractionLayer.getResource("809"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
        ProgressPercentage = 0
        ButtonImportEnabled = False
        ButtonCancelEnabled = False

        ' Only a single .xlsx file can be picked; the dialog opens in the last folder used, and
        ' the picked file's folder is stored back in UserDefaultSaveFolder for next time.
        Dim openFileDialog As New Microsoft.Win32.OpenFileDialog
        openFileDialog.InitialDirectory = UserDefaultSaveFolder
        openFileDialog.DefaultExt = ".xlsx"
        openFileDialog.Filter = "Excel files (*.xlsx)|*.xlsx"
        openFileDialog.Multiselect = False

        ' ShowDialog returns a nullable Boolean; both False and Nothing take the Else branch.
        If openFileDialog.ShowDialog() Then
          UserDefaultSaveFolder = Path.GetDirectoryName(openFileDialog.FileName)
          _fileName = openFileDialog.FileName

          ' A fresh worker for every run: because the field is WithEvents, the handlers follow the
          ' new instance, and a worker that has already completed is never started again.
          _backgroundWorker = New BackgroundWorker()
          _backgroundWorker.WorkerReportsProgress = True

          _backgroundWorker.RunWorkerAsync()
        Else
          ' A cancelled dialog starts no worker, so its RunWorkerCompleted cannot enable them again.
          ButtonImportEnabled = True
          ButtonCancelEnabled = True
        End If
      End If
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

  ''' <summary>
  ''' Runs on a worker thread and reports its outcome only through _success, since every exception
  ''' is caught here. Expected sheet layout: B1 holds the culture code and C1 its description. From
  ''' row 3 down, columns A to C carry dictionary entries, and columns D to F carry list entries.
  ''' </summary>
  Private Sub _backgroundWorker_DoWork(sender As Object, e As DoWorkEventArgs) Handles _backgroundWorker.DoWork
    Dim worksheet As ExcelWorksheet = Nothing

    Dim culture As String = Nothing
    Dim cultureDescription As String = Nothing

    Dim taElenco As DataSetTableAdapters.Elenco_TableAdapter = Nothing
    Dim dtElenco As DataSet.ElencoDataTable = Nothing

    Dim sqlCommand As SQLiteCommand = Nothing
    Dim sqlConnection As SQLiteConnection = Nothing

    ' Both templates take a table name and the culture code as column name, e.g. culture "de" on
    ' Elenco gives ALTER TABLE Elenco ADD COLUMN de text and UPDATE Elenco SET de=en WHERE de IS
    ' NULL.
    Dim sql As String = "ALTER TABLE {0} ADD COLUMN {1} text"
    Dim col2 As String = "UPDATE {0} SET {1}=en WHERE {1} IS NULL"

    Dim result As Boolean = True

    Try
      ' Cleared first so a run that stops early, such as on a missing file or an invalid code, is
      ' reported as a failure.
      _success = False

      If File.Exists(_fileName) Then
        StatusDescription = Application.InteractionLayer.getResource("807")
        _backgroundWorker.ReportProgress(0)

        ' Only the worksheet at index 1 is read.
        worksheet = New ExcelPackage(New FileInfo(_fileName)).Workbook.Worksheets(1)

        If worksheet IsNot Nothing Then
          culture = worksheet.Cells(1, 2).Text
          cultureDescription = worksheet.Cells(1, 3).Text

          ' The code must be non-empty and made only of letters, digits or underscores, because it
          ' is pasted into SQL as a column name: "de" or "en_GB" pass, "en-GB" does not and the
          ' run ends with _success still False.
          If culture <> String.Empty AndAlso System.Text.RegularExpressions.Regex.IsMatch(culture, "^\w+$") Then
            _backgroundWorker.ReportProgress(5)

            ' ********************************************
            '   PREPARAZIONE CULTURA
            ' ********************************************
            sqlConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            sqlConnection.Open()

            ' Comando acts as a probe. If adding its column throws, for instance because the
            ' column already exists, result turns False and the whole preparation block is
            ' skipped. Re-importing a known culture therefore only rewrites the translations.
            Try
              ' 0 - Comando
              sqlCommand = New SQLiteCommand(String.Format(sql, "Comando", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              result = True
            Catch ex As Exception
              result = False
            End Try

            ' Reached only when Comando gained its new column; the other tables get theirs in
            ' turn, and any failure from here on goes to the outer catch and fails the import.
            If result Then
              ' 1 - Dizionario
              sqlCommand = New SQLiteCommand(String.Format(sql, "Dizionario2", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 2 - Elenco
              sqlCommand = New SQLiteCommand(String.Format(sql, "Elenco", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 3 - MenuMisura
              sqlCommand = New SQLiteCommand(String.Format(sql, "MenuMisura", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 4 - MenuParametro
              sqlCommand = New SQLiteCommand(String.Format(sql, "MenuParametro", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 5 - MenuParametroCkb
              sqlCommand = New SQLiteCommand(String.Format(sql, "MenuParametroCkb", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 6 - MenuParametroSottomenu
              sqlCommand = New SQLiteCommand(String.Format(sql, "MenuParametroSottomenu", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 7 - Misura
              sqlCommand = New SQLiteCommand(String.Format(sql, "Misura", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()
              ' Misura carries a second, short-form column named after the culture plus "Breve",
              ' e.g. deBreve.
              sqlCommand = New SQLiteCommand(String.Format(sql, "Misura", culture & "Breve"), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 8 - MisuraEnumeratore
              sqlCommand = New SQLiteCommand(String.Format(sql, "MisuraEnumeratore", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 9 - Modello
              sqlCommand = New SQLiteCommand(String.Format(sql, "Modello", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 10 - Parametro
              sqlCommand = New SQLiteCommand(String.Format(sql, "Parametro", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 11 - ParametroEnumeratore
              sqlCommand = New SQLiteCommand(String.Format(sql, "ParametroEnumeratore", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()
              ' 11b - PaginaIndicatore (page names, Model.selectPaginaIndicatoriMenu)
              sqlCommand = New SQLiteCommand(String.Format(sql, "PaginaIndicatore", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()

              ' 12 - Cultura
              taElenco = New DataSetTableAdapters.Elenco_TableAdapter
              ' Deleting before inserting keeps a single Cultura row per code if this block runs
              ' again; the description fills every text column of the new row.
              taElenco.Delete1(culture, "Cultura")
              taElenco.Insert1(culture, "Cultura", cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, cultureDescription, 0)
              _backgroundWorker.ReportProgress(100)

              ' From here each new column is filled with the English text wherever it is still
              ' empty, so entries the workbook does not translate show English instead of nothing.
              sqlCommand = New SQLiteCommand(String.Format(col2, "Comando", culture), sqlConnection)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(10)

              sqlCommand.CommandText = String.Format(col2, "Dizionario2", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(15)

              sqlCommand.CommandText = String.Format(col2, "Elenco", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(20)

              sqlCommand.CommandText = String.Format(col2, "MenuMisura", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(25)

              sqlCommand.CommandText = String.Format(col2, "MenuParametro", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(30)

              sqlCommand.CommandText = String.Format(col2, "MenuParametroCkb", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(35)

              sqlCommand.CommandText = String.Format(col2, "MenuParametroSottomenu", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(40)

              sqlCommand.CommandText = String.Format(col2, "Misura", culture)
              sqlCommand.ExecuteNonQuery()

              ' The short-form column falls back to enBreve rather than en.
              sqlCommand.CommandText = String.Format("UPDATE {0} SET {1}=enBreve WHERE {1} IS NULL", "Misura", culture & "Breve")
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(50)

              sqlCommand.CommandText = String.Format(col2, "MisuraEnumeratore", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(60)

              sqlCommand.CommandText = String.Format(col2, "Modello", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(70)

              sqlCommand.CommandText = String.Format(col2, "Parametro", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(80)

              sqlCommand.CommandText = String.Format(col2, "ParametroEnumeratore", culture)
              sqlCommand.ExecuteNonQuery()
              sqlCommand.CommandText = String.Format(col2, "PaginaIndicatore", culture)
              sqlCommand.ExecuteNonQuery()
              _backgroundWorker.ReportProgress(90)
            End If
            ' Progress drops back to 0 before the row passes start.
            _backgroundWorker.ReportProgress(0)

            ' ********************************************
            '   IMPORTAZIONE FILE DIZIONARIO (XLSX)
            ' ********************************************
            Dim i As Integer = 3
            ' One command serves every row; clearing the parameters before each row keeps the
            ' previous row's values out of it.
            sqlCommand = New SQLiteCommand
            ' Rows are read from 3 until the first row whose column A is empty, so a blank id ends
            ' the pass even if rows below are filled. Columns B and C of every read row must hold
            ' a value; ToString on an empty cell's Value throws and fails the whole import.
            While worksheet.Cells(i, 1).Value IsNot Nothing AndAlso worksheet.Cells(i, 1).Value.ToString <> String.Empty
              sql = String.Format("UPDATE Dizionario2 SET {0}=@valore WHERE IdDizionario=@idDizionario AND Classe=@classe", culture)
              sqlCommand.Connection = sqlConnection
              sqlCommand.CommandText = sql
              sqlCommand.Parameters.Clear()
              sqlCommand.Parameters.AddWithValue("@valore", worksheet.Cells(i, 3).Value.ToString)
              sqlCommand.Parameters.AddWithValue("@idDizionario", worksheet.Cells(i, 1).Value.ToString)
              sqlCommand.Parameters.AddWithValue("@classe", worksheet.Cells(i, 2).Value.ToString)
              sqlCommand.ExecuteNonQuery()

              i += 1
              ' Progress wraps instead of growing: after row 99, i is 100 and 0 is reported; after
              ' row 150 it is 51.
              _backgroundWorker.ReportProgress(i Mod 100)
            End While
            _backgroundWorker.ReportProgress(0)

            ' ********************************************
            '   IMPORTAZIONE FILE ELENCO (XLSX)
            ' ********************************************
            i = 3
            sqlCommand = New SQLiteCommand
            ' Second pass over the same sheet from row 3: column D is the list id, E its class and
            ' F the text written to Elenco's culture column; it stops at the first empty D cell.
            While worksheet.Cells(i, 4).Value IsNot Nothing AndAlso worksheet.Cells(i, 4).Value.ToString <> String.Empty
              sql = String.Format("UPDATE Elenco SET {0}=@valore WHERE IdElenco=@idElenco AND Classe=@classe", culture)
              sqlCommand.Connection = sqlConnection
              sqlCommand.CommandText = sql
              sqlCommand.Parameters.Clear()
              sqlCommand.Parameters.AddWithValue("@valore", worksheet.Cells(i, 6).Value.ToString)
              sqlCommand.Parameters.AddWithValue("@idElenco", worksheet.Cells(i, 4).Value.ToString)
              sqlCommand.Parameters.AddWithValue("@classe", worksheet.Cells(i, 5).Value.ToString)
              sqlCommand.ExecuteNonQuery()

              i += 1
              _backgroundWorker.ReportProgress(i Mod 100)
            End While

            ' When the imported culture is the current user's, the in-memory resource table is
            ' reloaded so the new texts are used straight away.
            If culture = User.Culture Then
              Application.InteractionLayer.Resources = Model.selectDizionario2(User.Culture)
            End If

            _backgroundWorker.ReportProgress(100)
            ' Set only after both passes finish; anything that throws earlier leaves it False.
            _success = True
          End If
        End If
      End If
    Catch ex As Exception
      _success = False
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    Finally
      ' Cleanup runs on success and failure alike, so the connection is closed and disposed even
      ' when an ALTER or UPDATE threw.
      If dtElenco IsNot Nothing Then dtElenco.Dispose()
      dtElenco = Nothing

      If taElenco IsNot Nothing Then taElenco.Dispose()
      taElenco = Nothing

      If sqlCommand IsNot Nothing Then sqlCommand.Dispose()
      sqlCommand = Nothing

      If sqlConnection IsNot Nothing Then
        sqlConnection.Close()
        sqlConnection.Dispose()
      End If
      sqlConnection = Nothing
    End Try
  End Sub

  Private _fileName As String = Nothing
  Private _success As Boolean = False

  ''' <summary>
  ''' BackgroundWorker raises this on the thread that started it, here the one that ran the command,
  ''' so the bound property is updated from that side.
  ''' </summary>
  Private Sub _backgroundWorker_ProgressChanged(sender As Object, e As ProgressChangedEventArgs) Handles _backgroundWorker.ProgressChanged
    Try
      ProgressPercentage = e.ProgressPercentage
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

  Private Sub _backgroundWorker_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles _backgroundWorker.RunWorkerCompleted
    Try
      ' The outcome comes only from _success set in DoWork, not from e.Error; the same resource
      ' text goes to the status line and to a message box.
      If _success Then
        StatusDescription = Application.InteractionLayer.getResource("356")
        MessageBox.Show(Application.InteractionLayer.getResource("356"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Information)
      Else
        StatusDescription = Application.InteractionLayer.getResource("357")
        MessageBox.Show(Application.InteractionLayer.getResource("357"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
      End If

      ButtonImportEnabled = True
      ButtonCancelEnabled = True

      ' The window closes after either outcome, once the modal message box has been dismissed.
      Application.InteractionLayer.closeWindows(GetType(ViewCulture))
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

#End Region

#Region " CANCEL "

  Public Function ImportCancel_CanExecute() As Boolean
    Return True
  End Function

  ''' <summary>
  ''' Closes the culture window through the interaction layer; nothing here cancels a worker that is
  ''' still running.
  ''' </summary>
  Public Sub ImportCancel_Execute()
    Try
      Application.InteractionLayer.closeWindows(GetType(ViewCulture))
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

#End Region

#End Region

End Class

Imports System.Data.SQLite
Imports System.IO
Imports System.Reflection
Imports log4net

''' <summary>
''' The program's start. Startup creates the main database when its file is missing, then the
''' shared InteractionLayer with the texts, settings, enumerators and colours of the user's culture,
''' sets the title, run mode and last device, starts the channel thread and opens ViewHome. Exit
''' stops the channel thread. The default ShutdownMode stays: main windows are swapped by opening
''' the new one and then closing the others.
''' </summary>
Class Application

    Private Shared ReadOnly _log As ILog = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' The state that every window and view model shares.
    ''' </summary>
    Public Shared Property InteractionLayer As InteractionLayer

    Private Sub Application_Startup(sender As Object, e As StartupEventArgs) Handles Me.Startup
        Dim culture As String
        Try
            ' ViewModelUser starts a new instance with /Restart and then shuts itself down when the
            ' culture changes: the new one waits until the old one has closed its channel.
            If e.Args.Contains("/Restart") Then
                Dim current As Process = Process.GetCurrentProcess()
                For Each previous As Process In Process.GetProcessesByName(current.ProcessName)
                    If previous.Id <> current.Id Then previous.WaitForExit(10000)
                Next
            End If

            createDatabase()

            InteractionLayer = New InteractionLayer
            culture = Model.selectUtenteCultura()
            With InteractionLayer
                .Resources = Model.selectDizionario2(culture)
                .Settings = Model.selectImpostazioni()
                .MeasureEnumerator = Model.selectMisuraEnumeratore(culture)
                .ParameterEnumerator = Model.selectParametroEnumeratore(culture)
                .ParameterCkbEnumerator = Model.selectMenuParametroCkb(culture)
                .Colors = Model.selectColors()
                .setUser(culture)
                ' The default ANSI code page of the keyboard layout's language.
                .LangCodePage = CUInt(InputLanguageManager.Current.CurrentInputLanguage.TextInfo.ANSICodePage)
                .setApplicationTitle()
                .setSwMode()
                .setLastDeviceAndChannel()
                .startChannelClass()
                .openWindow(GetType(ViewHome))
            End With
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
            Shutdown()
        End Try
    End Sub

    Private Sub Application_Exit(sender As Object, e As ExitEventArgs) Handles Me.Exit
        If InteractionLayer IsNot Nothing Then
            InteractionLayer.stopChannelClass()
        End If
    End Sub

    ''' <summary>
    ''' The main database lives in |DataDirectory|, the program folder: when its file is missing it
    ''' is made from Database\QuavaTo.sql, which ships beside the program.
    ''' </summary>
    Private Shared Sub createDatabase()
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuavaTo.db")) Then Return
        _log.Info("Creating the main database from Database\QuavaTo.sql")
        Using connection As New SQLiteConnection(My.Settings.QuavaToConnectionString)
            connection.Open()
            Using transaction As SQLiteTransaction = connection.BeginTransaction()
                Using command As New SQLiteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", "QuavaTo.sql")), connection, transaction)
                    command.ExecuteNonQuery()
                End Using
                transaction.Commit()
            End Using
        End Using
    End Sub

End Class

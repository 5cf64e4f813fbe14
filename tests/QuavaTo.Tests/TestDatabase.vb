Imports System.Configuration
Imports System.Data.SQLite
Imports System.IO

' Mono's test host can crash natively when test classes load types on several threads at once,
' so the tests run one at a time.
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes the program's databases in a new temporary folder: points |DataDirectory| at it and runs
''' the scripts that ship with the program, through the connection strings the program reads.
''' Database\QuavaTo.sql gives the main database; CreateDriver runs Database\Driver.sql into the
''' driver database (Repository\Download\device.db), whose rows a test inserts itself.
''' |DataDirectory| is one per process, so tests that use this must not run in parallel with each
''' other: keep them in one xunit collection.
''' </summary>
Public NotInheritable Class TestDatabase
    Implements IDisposable

    Public Const MAIN_CONNECTION As String = "QuavaTo.My.MySettings.QuavaToConnectionString"
    Public Const DRIVER_CONNECTION As String = "QuavaTo.My.MySettings.QuavaToDriverConnectionString"

    Public ReadOnly Property Folder As String

    Public Sub New()
        Folder = Path.Combine(Path.GetTempPath(), "QuavaTo.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        AppDomain.CurrentDomain.SetData("DataDirectory", Folder)
        RunScript("QuavaTo.sql", MAIN_CONNECTION)
    End Sub

    Public Shared Function ConnectionString(name As String) As String
        Return ConfigurationManager.ConnectionStrings(name).ConnectionString
    End Function

    Public Sub CreateDriver()
        Directory.CreateDirectory(Path.Combine(Folder, "Repository", "Download"))
        RunScript("Driver.sql", DRIVER_CONNECTION)
    End Sub

    Private Shared Sub RunScript(script As String, connectionName As String)
        Dim sql As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database", script))
        Using connection As New SQLiteConnection(ConnectionString(connectionName))
            connection.Open()
            Using transaction As SQLiteTransaction = connection.BeginTransaction()
                Using command As New SQLiteCommand(sql, connection, transaction)
                    command.ExecuteNonQuery()
                End Using
                transaction.Commit()
            End Using
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SQLiteConnection.ClearAllPools()
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Try
            Directory.Delete(Folder, True)
        Catch ex As IOException
        End Try
    End Sub

End Class

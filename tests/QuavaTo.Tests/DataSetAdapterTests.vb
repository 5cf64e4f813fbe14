Imports System.Data.SQLite
Imports QuavaTo.DataSetDriverTableAdapters
Imports QuavaTo.DataSetTableAdapters
Imports Xunit

''' <summary>
''' The table adapters that the program calls itself, where no Model function that loads under
''' Mono does the job: the device list (Model.selectAllDispositivo builds Device, which cannot
''' load), and the culture and driver imports, which ViewModelCulture and ViewModelDriver run
''' through the adapters. The other data jobs are tested through Model in ModelTests.
''' </summary>
<Collection("Database")>
Public Class DataSetAdapterTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase()

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub

    Private Shared Function Execute(connectionName As String, sql As String) As Object
        Using connection As New SQLiteConnection(TestDatabase.ConnectionString(connectionName))
            connection.Open()
            Using command As New SQLiteCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Friend Shared Function Sql(text As String) As Object
        Return Execute(TestDatabase.MAIN_CONNECTION, text)
    End Function

    ''' <summary>Two models with their own configuration tables, one device on each, one channel.</summary>
    Friend Shared Sub AddDevices()
        Sql("INSERT INTO Canale (IdCanale, Stato, Descrizione, ProtocolloModbus) VALUES (1, 1, 'Line', 3);" &
             "INSERT INTO Modello (IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, DownloadEventi, it, en, NomeFamiglia, IdTabellaConfigurazione) VALUES " &
             "(10, 'A', 0, 99, 1, 0, 'Modello A', 'Model A', 'F1', 100), (20, 'B', 0, 99, 1, 0, 'Modello B', 'Model B', 'F1', 200);" &
             "INSERT INTO Dispositivo (IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale) VALUES " &
             "(10, 1, 1, 'Boiler', 1, 0, 0, 0, 1, 111), (20, 1, 1, 'Pump', 2, 0, 0, 0, 1, 222);")
    End Sub

    <Fact>
    Public Sub DevicesAreSavedAndReadByTheQueriesOfTheDeviceList()
        ' The queries saveDispositivo runs: Insert2 and GetMaxIDDispositivo for a new device,
        ' Update2 and UpdateIdModelloReale for an edit. The device list
        ' (selectAllDispositivo, selectDispositivoByIdDispositivo) reads GetData or
        ' GetDataByIdDispositivo, copies each row with getDevice, whose unchecked columns must not be
        ' null, and takes each configuration address and length from Model.selectCfg.
        AddDevices()
        ' The driver import writes the configuration rows.
        Assert.Equal(1, New TabellaConfigurazione_TableAdapter().Insert1(200, "LOGO", "3000", 16))
        Dim ta As New Dispositivo_CRUD_TableAdapter()
        Assert.Equal(1, ta.Insert2(20, 1, 1, "Fan", 3, 500, 400, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 0, 0, 2, 333))
        Dim newId As Integer = CInt(ta.GetMaxIDDispositivo())
        Assert.Equal(3, newId)
        Assert.Equal(1, ta.Update2(20, 1, 1, "Fan 2", 3, 500, 400, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 0, 0, 2, 333, newId))
        Assert.Equal(1, ta.UpdateIdModelloReale(Nothing, newId))
        ' Update1 changes the one device it is given.
        Assert.Equal(1, ta.Update1(20, 1, 1, "Fan 2", 3, 500, 400, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 1, 0, 0, 2, 333, newId))

        Dim devices As DataSet.Dispositivo_CRUDDataTable = ta.GetData()
        Assert.Equal({"Fan 2", "Pump", "Boiler"}, devices.Select(Function(r) r.Descrizione).ToArray())
        Dim fan As DataSet.Dispositivo_CRUDRow = ta.GetDataByIdDispositivo(3).Single()
        Assert.Equal({"Modello B", "", "Line", "B"}, {fan.DescrizioneModello, fan.DescrizioneModelloReale, fan.DescrizioneCanale, fan.CodiceModello})
        Assert.Equal({1L, 0L, 0L, 2L, 333L, 500L}, {fan.Log, fan.FormeOnda, fan.DatalogIntegrato, fan.NumeroRevisione, fan.NumeroSeriale, fan.V_Max})
        Assert.Empty(ta.GetDataByIdDispositivo(99))

        Assert.Equal({"3000", "16"}, Model.selectCfg(3, "LOGO"))
        Assert.Equal({Nothing, "0"}, Model.selectCfg(3, "TEXT"))
    End Sub

    <Fact>
    Public Sub TextsAndListsWrittenByTheImportsAreReadByTheStart()
        ' The driver import replaces the texts (Dizionario2 DeleteAll, Insert1) and every list but the cultures
        ' (Elenco DeleteAllButCultura, Insert1); the culture import adds a culture (Elenco Delete1, Insert1) and
        ' may be run again. The start and the windows read them through Model.
        Dim texts As New Dizionario2_TableAdapter()
        Dim t As String = "old"
        texts.Insert1("1", "Risorsa", t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t)
        Assert.Equal(1, texts.DeleteAll())
        For Each id As String In {"1001", "1025"}
            t = "text " & id
            Assert.Equal(1, texts.Insert1(id, "Risorsa", t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t))
        Next
        Assert.Equal({"1001", "1025"}, Model.selectDizionario2("en").Keys.OrderBy(Function(k) k).ToArray())

        Dim lists As New Elenco_TableAdapter()
        lists.DeleteAllButCultura()
        Assert.Empty(Model.selectElenco("en", "Parita"))
        Dim d As String = "Deutsch"
        For i As Integer = 1 To 2
            lists.Delete1("de", "Cultura")
            Assert.Equal(1, lists.Insert1("de", "Cultura", d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, 0))
        Next
        Assert.Equal({"de", "it", "en"}, Model.selectElenco("en", "Cultura").Select(Function(c) c.Value).ToArray())
        Assert.Equal({"de", "en", "it"}, lists.GetDataByClasse("Cultura").Select(Function(r) r.IdElenco).OrderBy(Function(id) id).ToArray())
    End Sub

    <Fact>
    Public Sub DriverDatabaseIsReadAndOfflineMeasuresReplaced()
        ' Every DRVEXPR adapter reads a device.db made from Driver.sql; the offline measures
        ' step empties ModelloMisuraOffline and inserts the rows read.
        _db.CreateDriver()
        Execute(TestDatabase.DRIVER_CONNECTION,
                "INSERT INTO DRVEXPR_ModelloMisuraOffline (IdModello, IdMisura, IndiceMisura, Tipo) VALUES (10, 5, 0, 0), (10, 6, 1, 1);" &
                "INSERT INTO DRVEXPR_EnumeratoreImagine (IdIndicatore, Value, ImageUrl, DescrizioneCustom) VALUES (1, 0, 'off.png', NULL), (1, 1, 'on.png', 'On');")
        Assert.Equal(0, New DRVEXPR_Comando_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_Dizionario2_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_Elenco_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_MenuMisura_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_MenuParametro_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_MenuParametroCkb_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_MenuParametroSottomenu_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_Misura_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_MisuraEnumeratore_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_Modello_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_PaginaIndicatore_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_Parametro_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_ParametroEnumeratore_TableAdapter().GetData().Count)
        Assert.Equal(0, New DRVEXPR_TabellaConfigurazione_TableAdapter().GetData().Count)
        Dim images As DataSetDriver.DRVEXPR_EnumeratoreImmagineDataTable = New DRVEXPR_EnumeratoreImmagine_TableAdapter().GetData()
        Assert.Equal({"off.png", "on.png"}, images.Select(Function(r) r.ImageUrl).ToArray())
        Assert.True(images(0).IsDescrizioneCustomNull)

        Sql("INSERT INTO ModelloMisuraOffline VALUES (99, 1, 0, 0)")
        Dim local As New ModelloMisuraOffline_TableAdapter()
        Assert.Equal(1, local.DeleteAll())
        For Each row As DataSetDriver.DRVEXPR_ModelloMisuraOfflineRow In New DRVEXPR_ModelloMisuraOffline_TableAdapter().GetData()
            Assert.Equal(1, local.Insert1(row.IdModello, row.IdMisura, row.IndiceMisura, row.Tipo))
        Next
        Assert.Equal("10,5,0,0;10,6,1,1", Sql("SELECT group_concat(IdModello || ',' || IdMisura || ',' || IndiceMisura || ',' || Tipo, ';') FROM ModelloMisuraOffline"))
    End Sub

    <Fact>
    Public Sub CompletedImportAdaptersReadAndEmptyTheirTables()
        ' The driver import's Misura, Parametro, PaginaIndicatore and TabellaConfigurazione steps
        ' start with DeleteAll.
        Sql("INSERT INTO Misura (IdModelloMisura, IdMisura, Log, Scalabile, IndiceArmonica, IdIndirizzo, Lunghezza, Scala, IdDizionario, Classe, it, en, IDDizionarioBreve, ClasseBreve, itBreve, enBreve) VALUES " &
             "(1, 5, 0, 0, 0, 1, 2, 1, 'V', 'M', 'V', 'V', 'V', 'M', 'V', 'V'), (2, 6, 1, 1, 0, 2, 2, 1, 'A', 'M', 'A', 'A', 'A', 'M', 'A', 'A');" &
             "INSERT INTO PaginaIndicatore (Id, IdScenario, TipoIndicatore, Zorder, Larghezza) VALUES (1, 1, 'Gauge', 0, '120'), (2, 1, 'Led', 1, NULL);" &
             "INSERT INTO TabellaConfigurazione (IdTabellaConfigurazione, IdConfigurazione) VALUES (100, 'LOGO');")
        Dim pages As New PaginaIndicatore_TableAdapter()
        Dim read As DataSet.PaginaIndicatoreDataTable = pages.GetData()
        Assert.Equal({"Gauge", "Led"}, read.Select(Function(r) r.TipoIndicatore).ToArray())
        Assert.Equal("120", read(0).Larghezza)
        Dim measures As New Misura_TableAdapter()
        Assert.Equal({False, True}, measures.GetData().Select(Function(r) r.Log).ToArray())

        Assert.Equal(2, pages.DeleteAll())
        Assert.Equal(2, measures.DeleteAll())
        Assert.Equal(0, New Parametro_TableAdapter().DeleteAll())
        Assert.Equal(1, New TabellaConfigurazione_TableAdapter().DeleteAll())
        Assert.Equal(0, pages.GetData().Count)
    End Sub

End Class

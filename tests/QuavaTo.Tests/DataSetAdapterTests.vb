Imports System.Data.SQLite
Imports QuavaTo.DataSetDriverTableAdapters
Imports QuavaTo.DataSetTableAdapters
Imports Xunit

''' <summary>
''' The typed DataSets and table adapters on databases made from the shipped scripts. The Model
''' functions that call these adapters wait for the view models, so the jobs are followed through
''' the adapter calls those functions make.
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

    Private Shared Function Sql(text As String) As Object
        Return Execute(TestDatabase.MAIN_CONNECTION, text)
    End Function

    ''' <summary>Two models with their own configuration tables, one device on each, one channel.</summary>
    Private Shared Sub AddDevices()
        Sql("INSERT INTO Canale (IdCanale, Stato, Descrizione, ProtocolloModbus) VALUES (1, 1, 'Line', 3);" &
             "INSERT INTO Modello (IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, DownloadEventi, it, en, NomeFamiglia, IdTabellaConfigurazione) VALUES " &
             "(10, 'A', 0, 99, 1, 0, 'Modello A', 'Model A', 'F1', 100), (20, 'B', 0, 99, 1, 0, 'Modello B', 'Model B', 'F1', 200);" &
             "INSERT INTO Dispositivo (IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale) VALUES " &
             "(10, 1, 1, 'Boiler', 1, 0, 0, 0, 1, 111), (20, 1, 1, 'Pump', 2, 0, 0, 0, 1, 222);")
    End Sub

    <Fact>
    Public Sub FreshDatabaseIsReadByTheStartAndEmptyTablesGiveEmptyTables()
        Dim settings As DataSet.ImpostazioniDataTable = New Impostazioni_TableAdaper().GetData()
        Assert.Equal(6, settings.Count)
        Assert.True(settings.FindByIdImpostazione(1).IsValoreIntNull)
        Assert.Equal(0L, settings.FindByIdImpostazione(4).ValoreInt)

        Dim cultures As DataSet.ElencoDataTable = New Elenco_TableAdapter().GetDataByClasse("Cultura")
        Assert.Equal({"en", "it"}, cultures.Select(Function(r) r.IdElenco).OrderBy(Function(id) id).ToArray())

        Dim channels As DataSet.Canale_CRUDDataTable = New Canale_CRUD_TableAdapter().GetData()
        Assert.NotNull(channels)
        Assert.Equal(0, channels.Count)
        Assert.Equal(0, New Utente_CRUD_TableAdapter().GetDataByFirst().Count)
        Assert.Equal(0, New TabellaConfigurazione_TableAdapter().GetDataByIdDispositivo(1).Count)
    End Sub

    <Fact>
    Public Sub ChannelsAreSavedListedEditedAndDeleted()
        ' J7, J8: saveCanale updates first and inserts when no row has the id.
        Dim ta As New Canale_CRUD_TableAdapter()
        Assert.Equal(0, ta.Update1(0, "Plant", "10.0.0.5", 502, Nothing, Nothing, Nothing, Nothing, Nothing, 3, Nothing, Nothing, 1, "", 7))
        Assert.Equal(1, ta.Insert1(0, "Plant", "10.0.0.5", 502, Nothing, Nothing, Nothing, Nothing, Nothing, 3, Nothing, Nothing, 1, ""))
        Assert.Equal(1, ta.Insert1(1, "Bench", Nothing, Nothing, "COM3", 9600, 8, 0, 1, 1, Nothing, Nothing, Nothing, Nothing))

        Dim channels As DataSet.Canale_CRUDDataTable = ta.GetData()
        Assert.Equal(2, channels.Count)
        Dim tcp As DataSet.Canale_CRUDRow = channels(0)
        Assert.Equal("Plant", tcp.Descrizione)
        Assert.Equal("10.0.0.5", tcp.IndirizzoIP)
        Assert.Equal(502L, tcp.Porta)
        Assert.True(tcp.IsSerialeNull)
        Assert.Equal("Disabilitato", tcp.StatoDescrizione)
        Assert.Equal("Modbus TCP", tcp.ProtocolloModbusDescrizione)
        Assert.Equal("Sì", tcp.KeepAliveDescrizione)
        Dim serial As DataSet.Canale_CRUDRow = channels(1)
        Assert.True(serial.IsPortaNull)
        Assert.True(serial.IsKeepAliveDescrizioneNull)
        Assert.Equal({"COM3", "9600", "8", "Nessuna", "1", "Modbus RTU"},
                     {serial.Seriale, serial.VelocitaDescrizione, serial.FormatoDescrizione, serial.ParitaDescrizione, serial.StopBitDescrizione, serial.ProtocolloModbusDescrizione})

        Assert.Equal(1, ta.Update1(1, "Bench", Nothing, Nothing, "COM4", 19200, 8, 2, 2, 2, Nothing, Nothing, Nothing, Nothing, serial.IdCanale))
        Dim edited As DataSet.Canale_CRUDRow = ta.GetDataByIdCanale(serial.IdCanale)(0)
        Assert.Equal({"COM4", "19200", "Pari", "2", "Modbus ASCII"},
                     {edited.Seriale, edited.VelocitaDescrizione, edited.ParitaDescrizione, edited.StopBitDescrizione, edited.ProtocolloModbusDescrizione})
        Assert.Equal(0, ta.GetDataByIdCanale(99).Count)

        Assert.Equal(1, ta.Delete1(tcp.IdCanale))
        Assert.Equal({serial.IdCanale}, ta.GetData().Select(Function(r) r.IdCanale).ToArray())
    End Sub

    <Fact>
    Public Sub TheUserIsInsertedOnceThenUpdated()
        ' J50: saveUtente inserts only when Update1 changes no row.
        Dim ta As New Utente_CRUD_TableAdapter()
        Assert.Equal(0, ta.Update1("anna", "pw", "anna@example.org", "it"))
        Assert.Equal(1, ta.Insert1("anna", "pw", "anna@example.org", "it"))
        Assert.Equal(1, ta.Update1("anna", "pw2", "anna@example.org", "en"))

        Dim users As DataSet.Utente_CRUDDataTable = ta.GetDataByFirst()
        Assert.Equal(1, users.Count)
        Assert.Equal({"anna", "pw2", "en"}, {users(0).Username, users(0).Password, users(0).Cultura})
    End Sub

    <Fact>
    Public Sub SettingsAreOnlyUpdated()
        ' J1: saveImpostazione writes the values of an existing setting and never adds one.
        Dim ta As New Impostazioni_TableAdaper()
        Assert.Equal(1, ta.Update1(42, Nothing, 1))
        Assert.Equal(1, ta.Update1(Nothing, "C:\Projects", 2))
        Assert.Equal(0, ta.Update1(1, Nothing, 99))

        Dim settings As DataSet.ImpostazioniDataTable = ta.GetData()
        Assert.Equal(6, settings.Count)
        Assert.Equal(42L, settings.FindByIdImpostazione(1).ValoreInt)
        Assert.True(settings.FindByIdImpostazione(2).IsValoreIntNull)
        Assert.Equal("C:\Projects", settings.FindByIdImpostazione(2).ValoreString)
    End Sub

    <Fact>
    Public Sub ChartsAndTheirMeasuresAreSavedListedAndDeleted()
        ' J39, J40
        AddDevices()
        Sql("INSERT INTO Misura (IdModelloMisura, IdMisura, Log, Scalabile, IndiceArmonica, IdIndirizzo, Lunghezza, Scala, IdDizionario, Classe, it, en, UM, IDDizionarioBreve, ClasseBreve, itBreve, enBreve) VALUES " &
             "(1, 5, 0, 0, 0, 1, 2, 1, 'V', 'Misura', 'Tensione', 'Voltage', 'V', 'V', 'Misura', 'V', 'V'), (2, 6, 0, 0, 0, 2, 2, 1, 'A', 'Misura', 'Corrente', 'Current', 'A', 'A', 'Misura', 'A', 'A');")
        Dim charts As New Grafico_CRUD_TableAdapter()
        Assert.Equal(1, charts.Insert1(1, "Trend"))
        Assert.Equal(1, charts.Insert1(1, "Energy"))
        Dim all As DataSet.Grafico_CRUDDataTable = charts.GetData()
        Assert.Equal({"Energy", "Trend"}, all.Select(Function(r) r.Descrizione).ToArray())
        Assert.Equal("Boiler", all(0).DescrizioneDispositivo)
        Dim idChart As Long = all(1).IdGrafico
        Assert.Equal(1, charts.Update1(2, "Trend 2", idChart))
        Assert.Equal("Pump", charts.GetDataByIdGrafico(idChart)(0).DescrizioneDispositivo)
        Assert.Equal(1, charts.GetDataByIdDispositivo(1).Count)

        Dim measures As New GraficoMisura_CRUD_TableAdapter()
        Assert.Equal(1, measures.Insert1(idChart, 5, 0, 400, 1, "FF0000"))
        Assert.Equal(1, measures.Insert1(idChart, 6, Nothing, Nothing, 2, "00FF00"))
        Dim rows As DataSet.GraficoMisura_CRUDDataTable = measures.GetData()
        Assert.Equal({"Voltage", "Current"}, rows.Select(Function(r) r.MisuraDescrizione).ToArray())
        Assert.Equal(400L, rows(0).Max)
        Assert.True(rows(1).IsMinNull)
        Assert.Equal(1, measures.Delete2(idChart, 5))
        Assert.Equal(1, measures.Delete1(idChart))
        Assert.Equal(0, measures.GetData().Count)

        Assert.Equal(1, charts.Delete1(idChart))
        Assert.Equal(1, charts.GetData().Count)
    End Sub

    <Fact>
    Public Sub TextsAndListsAreReplacedByTheImports()
        ' J1 reads the Risorsa texts; J52 and the driver import (J53) replace texts and cultures.
        Dim texts As New Dizionario2_TableAdapter()
        texts.DeleteAll()
        For Each id As String In {"1001", "1025"}
            Dim t As String = "text " & id
            Assert.Equal(1, texts.Insert1(id, "Risorsa", t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t, t))
        Next
        Assert.Equal(1, texts.Update1("testo", "text", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "1025", "Risorsa"))
        Dim rows As DataSet.Dizionario2DataTable = texts.GetData()
        Assert.Equal(2, rows.Count)
        Assert.Equal("testo", rows.FindByIdDizionarioClasse("1025", "Risorsa").it)

        Dim lists As New Elenco_TableAdapter()
        For i As Integer = 1 To 2
            ' A repeated culture import deletes its Cultura row before inserting it again.
            lists.Delete1("de", "Cultura")
            Dim d As String = "Deutsch"
            Assert.Equal(1, lists.Insert1("de", "Cultura", d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, d, 0))
        Next
        Assert.Equal({"de", "en", "it"}, lists.GetDataByClasse("Cultura").Select(Function(r) r.IdElenco).OrderBy(Function(id) id).ToArray())
    End Sub

    <Fact>
    Public Sub ConfigurationRowsAreFoundThroughTheDeviceModel()
        AddDevices()
        Dim ta As New TabellaConfigurazione_TableAdapter()
        Assert.Equal(1, ta.Insert1(100, "N_AUX", "4000", 3))
        Assert.Equal(1, ta.Insert1(100, "LOGO", "3000", 16))
        Assert.Equal(1, ta.Insert1(200, "LOGO", "5000", Nothing))

        Dim boiler As DataSet.TabellaConfigurazioneDataTable = ta.GetDataByIdDispositivo(1)
        Assert.Equal({"LOGO", "N_AUX"}, boiler.Select(Function(r) r.IdConfigurazione).ToArray())
        Dim logo As DataSet.TabellaConfigurazioneRow = ta.GetDataByIdDispositivoAndIdConfigurazione(1, "LOGO")(0)
        Assert.Equal("3000", logo.IndirizzoModbus)
        Assert.Equal(16L, logo.Len)
        Assert.True(ta.GetDataByIdDispositivoAndIdConfigurazione(2, "LOGO")(0).IsLenNull)
        Assert.Equal(0, ta.GetDataByIdDispositivoAndIdConfigurazione(2, "N_AUX").Count)

        Assert.Equal(3, ta.DeleteAll())
        Assert.Equal(0, ta.GetDataByIdDispositivo(1).Count)
    End Sub

    <Fact>
    Public Sub DriverDatabaseIsReadAndOfflineMeasuresReplaced()
        ' J53: every DRVEXPR adapter reads a device.db made from Driver.sql; the offline measures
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
        ' The driver import's Misura, Parametro and PaginaIndicatore steps start with DeleteAll.
        Sql("INSERT INTO Misura (IdModelloMisura, IdMisura, Log, Scalabile, IndiceArmonica, IdIndirizzo, Lunghezza, Scala, IdDizionario, Classe, it, en, IDDizionarioBreve, ClasseBreve, itBreve, enBreve) VALUES " &
             "(1, 5, 0, 0, 0, 1, 2, 1, 'V', 'M', 'V', 'V', 'V', 'M', 'V', 'V'), (2, 6, 1, 1, 0, 2, 2, 1, 'A', 'M', 'A', 'A', 'A', 'M', 'A', 'A');" &
             "INSERT INTO PaginaIndicatore (Id, IdScenario, TipoIndicatore, Zorder, Larghezza) VALUES (1, 1, 'Gauge', 0, '120'), (2, 1, 'Led', 1, NULL);")
        Dim pages As New PaginaIndicatore_TableAdapter()
        Dim read As DataSet.PaginaIndicatoreDataTable = pages.GetData()
        Assert.Equal({"Gauge", "Led"}, read.Select(Function(r) r.TipoIndicatore).ToArray())
        Assert.Equal("120", read(0).Larghezza)
        Dim measures As New Misura_TableAdapter()
        Assert.Equal({False, True}, measures.GetData().Select(Function(r) r.Log).ToArray())

        Assert.Equal(2, pages.DeleteAll())
        Assert.Equal(2, measures.DeleteAll())
        Assert.Equal(0, New Parametro_TableAdapter().DeleteAll())
        Assert.Equal(0, pages.GetData().Count)
    End Sub

    <Fact>
    Public Sub SavingTheSameProjectFileKeyTwiceFailsOnTheKeyAndIsThenUpdated()
        ' saveProjectFilesByDeviceAndPrjItem inserts, and on a SQLiteException updates instead.
        Dim ta As New DispositivoFileProgettiTableAdapter()
        Assert.Equal(1, ta.InsertQuery(1, 2, "logo.bmp"))
        Assert.Equal(1, ta.InsertQuery(1, 3, "text.txt"))
        Assert.Throws(Of SQLiteException)(Function() ta.InsertQuery(1, 2, "logo2.bmp"))
        Assert.Equal(1, ta.UpdateQuery("logo2.bmp", 1, 2))

        Assert.Equal("logo2.bmp", ta.GetDataByIdDispositivoIdItemPrj(1, 2)(0).NomeFile)
        Assert.Equal(2, ta.GetDataByIdDispositivo(1).Count)
        Assert.Equal(2, ta.DeleteByIdDispositivo(1))
        Assert.Equal(0, ta.GetDataByIdDispositivo(1).Count)
    End Sub

End Class

Imports System.Collections.ObjectModel
Imports QuavaTo.DataSetTableAdapters
Imports Xunit

''' <summary>
''' The data jobs through the Model functions that the view models call, on databases made from
''' Database\QuavaTo.sql. saveCanale and saveUtente take a view model, which cannot load under
''' Mono: their rows are written through the adapter queries those functions run.
''' </summary>
<Collection("Database")>
Public Class ModelTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase()

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub

    Private Shared Sub Sql(text As String)
        DataSetAdapterTests.Sql(text)
    End Sub

    ''' <summary>Measures 5, 6 and 7 defined for model 10 on its model, family and model code.</summary>
    Private Shared Sub AddMeasures()
        DataSetAdapterTests.AddDevices()
        Sql("INSERT INTO Misura (IdModelloMisura, IdModello, IdFamiglia, CodiceModello, IdMisura, UM, Log, Scalabile, IndiceArmonica, IdIndirizzo, Lunghezza, Scala, IdDizionario, Classe, it, en, IDDizionarioBreve, ClasseBreve, itBreve, enBreve) VALUES " &
            "(1, 10, NULL, NULL, 5, 'V', 1, 0, 0, 1, 2, 1, 'V', 'Misura', 'Tensione', 'Voltage', 'V', 'Misura', 'V', 'V')," &
            "(2, NULL, 1, NULL, 6, 'A', 1, 0, 0, 2, 2, 1, 'A', 'Misura', 'Corrente', 'Current', 'A', 'Misura', 'I', 'I')," &
            "(3, NULL, NULL, 'A', 7, 'kW', 1, 0, 0, 3, 2, 1, 'P', 'Misura', 'Potenza', 'Power', 'P', 'Misura', 'P', 'P');")
    End Sub

    <Fact>
    Public Sub FreshDatabaseIsReadWithoutError()
        ' The start and the first windows read the seed rows alone.
        Dim settings As Dictionary(Of Integer, Setting) = Model.selectImpostazioni()
        Assert.Equal(6, settings.Count)
        Assert.False(settings(1).ValoreInt.HasValue)
        Assert.Equal(String.Empty, settings(3).ValoreString)
        Assert.Equal({"it", "en"}, Model.selectElenco("en", "Cultura").Select(Function(c) c.Value).ToArray())
        Assert.Empty(Model.selectAllCanale())
        Assert.Empty(Model.selectAllGrafico())
        Assert.Null(Model.selectUtente())
        Assert.Equal("en", Model.selectUtenteCultura())

        ' An empty settings table gives no dictionary at all.
        Sql("DELETE FROM Impostazioni")
        Assert.Null(Model.selectImpostazioni())
    End Sub

    ''' <summary>
    ''' A new channel as saveCanale inserts it (Insert1); a serial or modem channel gets 9600 8N1.
    ''' </summary>
    Private Shared Sub AddChannel(description As String, ip As String, port As Long?, serial As String, phone As String, protocol As Long)
        Dim line As Long? = If(serial Is Nothing, New Long?(), 1)
        Using ta As New Canale_CRUD_TableAdapter()
            ta.Insert1(1, description, ip, port, serial, line * 9600, line * 8, line * 0, line, protocol, phone, Nothing, 1, "")
        End Using
    End Sub

    <Fact>
    Public Sub ChannelsOfEveryTypeAreSavedListedFoundAndDeleted()
        ' A channel of each type; the type follows from the columns that are set.
        AddChannel("Adapter CX02", Constants.CX02IpAddress, Constants.CX02Port, Nothing, Nothing, 1)
        AddChannel("Plant", Constants.CX02IpAddress, Constants.CX02Port + 1, Nothing, Nothing, 3)
        AddChannel("Server", Nothing, 5020, Nothing, Nothing, 3)
        AddChannel("Remote", Nothing, Nothing, "COM2", "0123456", 2)
        AddChannel("Bench", Nothing, Nothing, "COM3", Nothing, 1)
        AddChannel("Adapter CX01", Nothing, Nothing, Nothing, Nothing, 1)

        Dim channels As ObservableCollection(Of Channel) = Model.selectAllCanale()
        Assert.Equal({Channel.CHANNEL_TYPE.CX02, Channel.CHANNEL_TYPE.ETHERNET_CLIENT, Channel.CHANNEL_TYPE.ETHERNET_SERVER,
                      Channel.CHANNEL_TYPE.MODEM, Channel.CHANNEL_TYPE.SERIAL, Channel.CHANNEL_TYPE.CX01},
                     channels.Select(Function(c) c.Type).ToArray())
        Dim bench As Channel = channels(4)
        Assert.Equal({"COM3", "9600", "8", "Nessuna", "1", "Modbus RTU"},
                     {bench.Seriale, bench.VelocitaDescrizione, bench.FormatoDescrizione, bench.ParitaDescrizione, bench.StopBitDescrizione, bench.ProtocolloModbusDescrizione})

        ' An edit of the channel, as saveCanale updates it (Update1 on its id).
        Using ta As New Canale_CRUD_TableAdapter()
            Assert.Equal(1, ta.Update1(1, "Bench", Nothing, Nothing, "COM4", 9600, 8, 0, 1, 2, Nothing, Nothing, 1, "", bench.IdCanale))
        End Using
        Dim edited As Channel = Model.selectCanaleByIdCanale(bench.IdCanale)
        Assert.Equal({"Bench", "COM4", "Modbus ASCII"}, {edited.Descrizione, edited.Seriale, edited.ProtocolloModbusDescrizione})
        Assert.Null(Model.selectCanaleByIdCanale(99))

        Model.deleteCanale(CInt(channels(0).IdCanale))
        Assert.Equal(channels.Skip(1).Select(Function(c) c.IdCanale).ToArray(), Model.selectAllCanale().Select(Function(c) c.IdCanale).ToArray())
    End Sub

    <Fact>
    Public Sub DeletingADeviceDeletesItsProjectFilesAndSelectsTheLastDeviceLeft()
        ' ViewDevices deletes the project files, then the device, then selects the device
        ' with the highest id left; none is left after the last one.
        DataSetAdapterTests.AddDevices()
        Model.saveProjectFilesByDeviceAndPrjItem(1, ViewModelProject.PROJECT_ITEM.LOGO, "boiler.bmp")
        Model.saveProjectFilesByDeviceAndPrjItem(2, ViewModelProject.PROJECT_ITEM.LOGO, "pump.bmp")

        Model.deleteProjectFilesBYDevice(2)
        Assert.Equal(1, Model.deleteDispositivo(2))
        Assert.Empty(Model.loadProjectFilesByDevice(2))
        Assert.Single(Model.loadProjectFilesByDevice(1))
        Assert.Null(Model.deleteDispositivo(1))
    End Sub

    <Fact>
    Public Sub TheUserIsSavedOnceAndReadBack()
        ' The queries saveUtente runs: Insert1 for the first save, Update1 for the next.
        Dim ta As New Utente_CRUD_TableAdapter()
        Assert.Equal(0, ta.Update1("anna", "secret", "anna@example.org", "en"))
        Assert.Equal(1, ta.Insert1("anna", "secret", "anna@example.org", "en"))
        Assert.Equal(1, ta.Update1("anna", "secret", "anna@example.org", "it"))
        Dim user As User = Model.selectUtente()
        Assert.Equal({"anna", "secret", "anna@example.org", "it"}, {user.Username, user.Password, user.Email, user.Culture})
        Assert.Equal("it", Model.selectUtenteCultura())
    End Sub

    <Fact>
    Public Sub ListsComeInTheirOrderAndCulture()
        ' The channel, user and log windows fill their choices from Elenco, ordered by Posizione.
        Assert.Equal({"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"},
                     Model.selectElenco("en", "VelocitaSeriale").Select(Function(c) c.Value).ToArray())
        Assert.Equal({"Nessuna", "Dispari", "Pari"}, Model.selectElenco("it", "Parita").Select(Function(c) c.Description).ToArray())
        Assert.Empty(Model.selectElenco("en", Nothing))
        Assert.Null(Model.selectElenco("xx", "Parita"))

        Assert.Equal("On input", Model.selectElencoDescrizione("en", "LogStartType", "2"))
        Assert.Equal(String.Empty, Model.selectElencoDescrizione("en", "LogStartType", "9"))
        Assert.Null(Model.selectElencoDescrizione("xx", "LogStartType", "2"))
    End Sub

    <Fact>
    Public Sub SavedChartsAreEditedListedAndDeleted()
        ' The chart window saves the chart, then replaces its measures; the chart list
        ' deletes a chart and its measures.
        AddMeasures()
        Dim idTrend As Long = Model.saveGrafico(New Chart(0, 1, "Trend", Nothing))
        Dim idEnergy As Long = Model.saveGrafico(New Chart(0, 1, "Energy", Nothing))
        Assert.True(idEnergy > idTrend)
        Assert.Equal(idTrend, Model.saveGrafico(New Chart(idTrend, 2, "Trend 2", Nothing)))

        Model.insertGraficoMisura(idTrend, New ObservableCollection(Of ChartMeasure) From {
                                      New ChartMeasure(0, 2, 5, 0, 400, 1, "FF0000", Nothing, Nothing),
                                      New ChartMeasure(0, 2, 6, 0, 50, 2, "00FF00", Nothing, Nothing)})
        Model.deleteGraficoMisura(idTrend)
        Model.insertGraficoMisura(idTrend, New ObservableCollection(Of ChartMeasure) From {
                                      New ChartMeasure(0, 2, 6, 0, 60, 2, "00FF00", Nothing, Nothing)})
        Dim measure As ChartMeasure = Assert.Single(Model.selectGraficoMisuraByIdGrafico(idTrend, 2, "it"))
        Assert.Equal({idTrend, 2, 6, 60, 2}, {measure.IdGrafico, measure.IdDispositivo, measure.IdMisura, measure.Max, measure.Zorder})
        Assert.Equal({"Corrente", "A", "00FF00"}, {measure.Descrizione, measure.UM, measure.Colore})

        Assert.Equal({"Energy Boiler", "Trend 2 Pump"}, Model.selectAllGrafico().Select(Function(c) c.Descrizione & " " & c.DescrizioneDispositivo).ToArray())
        Model.deleteGrafico(CInt(idTrend))
        Model.deleteGraficoMisura(idTrend)
        Assert.Equal({idEnergy}, Model.selectAllGrafico().Select(Function(c) c.IdGrafico).ToArray())
        Assert.Empty(Model.selectGraficoMisuraByIdGrafico(idTrend, 2, "it"))
    End Sub

    <Fact>
    Public Sub TheLogChartIsMadeOnceThenKeptInStepWithTheLoggedMeasures()
        ' ShowChart makes the device's chart when it has none; later it removes the measures
        ' no longer logged and adds the new ones. The chart board reads them by device.
        AddMeasures()
        Assert.Null(Model.selectGraficoByIdDispositivo(1))
        Dim id As Long = Model.saveGrafico(New Chart(0, 1, "Log Boiler", "Boiler"))
        Model.insertGraficoMisura(id, New ObservableCollection(Of ChartMeasure) From {
                                      New ChartMeasure(id, 1, 5, 0, 500, 0, "FF0000", "Voltage", "V"),
                                      New ChartMeasure(id, 1, 6, 0, 500, 1, "00FF00", "Current", "A")})

        Dim chart As Chart = Model.selectGraficoByIdDispositivo(1)
        Assert.Equal({id.ToString(), "Log Boiler"}, {chart.IdGrafico.ToString(), chart.Descrizione})
        Model.deleteGraficoMisura(id, 6)
        Model.insertGraficoMisura(id, New ChartMeasure(id, 1, 7, 0, 300, 2, "0000FF", "Power", "kW"))
        Assert.Equal({"Voltage", "Power"}, Model.selectGraficoMisuraByIdDispositivo(1, "en").OrderBy(Function(m) m.Zorder).Select(Function(m) m.Descrizione).ToArray())
        Assert.Empty(Model.selectGraficoMisuraByIdDispositivo(2, "en"))
    End Sub

    <Fact>
    Public Sub OfflineMeasuresAreFoundByTypeOnEveryLevelOfTheModel()
        ' The built-in logger's measures and the waveform's are read by type; a maximum gets " (MAX)".
        AddMeasures()
        Sql("INSERT INTO ModelloMisuraOffline (IdModello, IdMisura, IndiceMisura, Tipo) VALUES (10, 5, 0, 4), (10, 6, 1, 4), (10, 7, 0, 5), (10, 5, 3, 2)")

        Dim waveform As ObservableCollection(Of MeasureOffline) = Model.selectMisureOfflineByTipo(1, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA, "en")
        Assert.Equal({"Voltage 0 V", "Current 1 A"}, waveform.OrderBy(Function(m) m.IndiceMisura).Select(Function(m) $"{m.Descrizione} {m.IndiceMisura} {m.UM}").ToArray())
        Dim builtIn As MeasureOffline = Assert.Single(Model.selectMisureOfflineByTipo(1, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.DATALOG_INTEGRATO, "it"))
        Assert.Equal("Potenza", builtIn.Descrizione)
        Assert.Equal(5S, builtIn.Tipo)
        Assert.Equal("Voltage (MAX)", Assert.Single(Model.selectMisureOfflineByTipo(1, Enumerators.MeasureType.MAX, "en")).Descrizione)
        Assert.Empty(Model.selectMisureOfflineByTipo(2, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA, "en"))
        Assert.Null(Model.selectMisureOfflineByTipo(1, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA, "en]"))

        ' Device.FormeOnda and DatalogIntegrato follow these.
        Assert.True(Model.existModelloMisuraOfflineByTipo(10, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA))
        Assert.False(Model.existModelloMisuraOfflineByTipo(20, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA))
    End Sub

    <Fact>
    Public Sub MeasuresOfAMenuAreReadAlsoWithoutADefaultIndicator()
        AddMeasures()
        Sql("UPDATE Misura SET IdMenuMisura = 3; UPDATE Misura SET IndicatoreDefault = '2,BAR,N' WHERE IdMisura = 5")

        Dim measures As ObservableCollection(Of Measure) = Model.selectMisuraMenu(1, 3, "en")
        Assert.Equal({"5 BAR", "6 ", "7 "}, measures.OrderBy(Function(m) m.IdMisura).Select(Function(m) $"{m.IdMisura} {m.IndicatoreTipo}").ToArray())
    End Sub

    <Fact>
    Public Sub LoggedMeasuresTakeThePaletteColoursInTurn()
        ' ShowChart colours each logged measure by its index.
        Dim colors As List(Of String) = Model.selectColors()
        Assert.Equal({colors(0), colors(1), colors(colors.Count - 1), colors(0)},
                     {0, 1, colors.Count - 1, colors.Count}.Select(Function(i) Model.getColor(colors, i)).ToArray())
    End Sub

    <Fact>
    Public Sub CommandsAreReadWithTheDeviceNodeProtocolAndAddress()
        ' The command window lists the device's commands; the event and parameter windows find one by id.
        DataSetAdapterTests.AddDevices()
        Sql("UPDATE Dispositivo SET IndirizzoNodo=5 WHERE IdDispositivo=1;" &
            "INSERT INTO Comando (IdModelloComando, IdModello, IdComando, IdIndirizzoComando, IndirizzoModbus, Valore, IdDizionario, Classe, it, en, Psw) VALUES " &
            "(1, 10, 329, 1, '1A0F', 7, 'C', 'Comando', 'Azzera', 'Reset', 32)")
        For Each c As Command In {Assert.Single(Model.selectComando(1, "en")), Model.selectComandoByIdComando(1, 329, "en")}
            Assert.Equal("1 5 3 1A0F 7 Reset 32", $"{c.IdDispositivo} {c.IndirizzoNodo} {c.ProtocolloModbus} {c.IndirizzoModbus} {c.Valore} {c.Descrizione} {c.Psw}")
        Next
    End Sub

    <Fact>
    Public Sub MeasuresOfAPageAndOfAModelMeasureAreReadIntoTheirFields()
        ' The page poll reads its measures' node, address, length and read function; the parameter
        ' write reads the authorisation measure.
        AddMeasures()
        Sql("UPDATE Modello SET FunzioneLettura=3; UPDATE Dispositivo SET IndirizzoNodo=5 WHERE IdDispositivo=1;" &
            "UPDATE Misura SET IndirizzoModbus='1A00', Formato='U16', Accesso='R', Precisione=2 WHERE IdModelloMisura=1;" &
            "INSERT INTO PaginaIndicatore (Id, IdScenario, IdModello, TipoIndicatore, IdPagina, IdMisura, Zorder) VALUES (1, 1, 10, 'Gauge', 4, 5, 0)")
        For Each m As Measure In {Assert.Single(Model.SelectMisurePagina(1, 4, "en")), Model.selectMisuraByModelloMisura(1, 1, "en")}
            Assert.Equal("5 3 1 5 1A00 2 U16 R 1 0 3 2 Voltage V",
                         $"{m.IndirizzoNodo} {m.ProtocolloModbus} {m.IdIndirizzo} {m.IdMisura} {m.IndirizzoModbus} {m.Lunghezza} {m.Formato} {m.Accesso} {m.Scala} {m.Scalabile} {m.FunzioneLettura} {m.Precisione} {m.Descrizione} {m.UM}")
        Next
    End Sub

    <Fact>
    Public Sub ProjectItemsComeFromTheModelAndProjectFilesAreSavedOncePerItem()
        ' The project window's items and the file saved for each; a second save of the
        ' same item fails on the key and updates the name.
        DataSetAdapterTests.AddDevices()
        Sql("INSERT INTO TabellaConfigurazione (IdTabellaConfigurazione, IdConfigurazione, Len, IndirizzoModbus) VALUES " &
            "(100, 'TEXT', 40, '5000'), (100, 'N_OLIO', 0, '4100'), (100, 'N_AUX', 3, '4000'), (100, 'PLC', 1, '6000'), (100, 'PID', 1, '6100'), (100, 'LOGO', 16, '3000'), (200, 'LOGO', 16, '3000')")
        Assert.Equal({"LOGO", "ANALOG_SENSORS", "PLC", "INFO_PAGE"}, Model.loadProjectItems(1).ToArray())
        Assert.Equal({"LOGO"}, Model.loadProjectItems(2).ToArray())
        Assert.Empty(Model.loadProjectItems(3))

        Model.saveProjectFilesByDeviceAndPrjItem(1, ViewModelProject.PROJECT_ITEM.LOGO, "logo.bmp")
        Model.saveProjectFilesByDeviceAndPrjItem(1, ViewModelProject.PROJECT_ITEM.INFO_PAGE, "info.txt")
        Model.saveProjectFilesByDeviceAndPrjItem(1, ViewModelProject.PROJECT_ITEM.LOGO, "logo2.bmp")
        Model.saveProjectFilesByDeviceAndPrjItem(2, ViewModelProject.PROJECT_ITEM.LOGO, "pump.bmp")
        Dim files As Dictionary(Of Integer, String) = Model.loadProjectFilesByDevice(1)
        Assert.Equal(2, files.Count)
        Assert.Equal("logo2.bmp", files(ViewModelProject.PROJECT_ITEM.LOGO))
        Assert.Equal("info.txt", files(ViewModelProject.PROJECT_ITEM.INFO_PAGE))
    End Sub

End Class

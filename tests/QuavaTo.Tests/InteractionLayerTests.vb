Imports Xunit

''' <summary>
''' The shared InteractionLayer as the start fills it. Application (a WPF Application) cannot
''' load under Mono, so Start does what Application_Startup does with the parts that load: the
''' user's culture, its Risorsa texts, the settings and the measure enumerators from Model, the
''' session's User, then the title and the run mode.
''' </summary>
<Collection("Database")>
Public Class InteractionLayerTests
    Implements IDisposable

    Private ReadOnly _db As New TestDatabase()

    Public Sub Dispose() Implements IDisposable.Dispose
        _db.Dispose()
    End Sub

    Private Shared Function Start() As InteractionLayer
        Dim layer As New InteractionLayer
        Dim culture As String = Model.selectUtenteCultura()
        layer.Resources = Model.selectDizionario2(culture)
        layer.Settings = Model.selectImpostazioni()
        layer.MeasureEnumerator = Model.selectMisuraEnumeratore(culture)
        layer.setUser(culture)
        layer.setApplicationTitle()
        layer.setSwMode()
        Return layer
    End Function

    ''' <summary>A text in Italian and in English; the other languages take the English one.</summary>
    Private Shared Function Text(table As String, key As String, it As String, en As String) As String
        Return $"INSERT INTO {table} VALUES ({key}, '{it}', '{en}'" & String.Concat(Enumerable.Repeat($", '{en}'", 15)) & ");"
    End Function

    <Fact>
    Public Sub TheStartGivesTheTextsEnumeratorsTitleAndModeOfTheSettingsAndTheUsersCulture()
        DataSetAdapterTests.Sql("INSERT INTO Utente VALUES ('anna', 'secret', 'anna@example.org', 'it');" &
                                Text("Dizionario2", "'1001', 'Risorsa'", "Dispositivi", "Devices") &
                                Text("Dizionario2", "'1002', 'Misura'", "Tensione", "Voltage") &
                                Text("MisuraEnumeratore", "12, 0, 'OFF', 'Stato'", "Spento", "Off") &
                                Text("MisuraEnumeratore", "12, 1, 'ON', 'Stato'", "Acceso", "On") &
                                "UPDATE Impostazioni SET ValoreString = 'Impianto' WHERE IdImpostazione = 3;" &
                                "UPDATE Impostazioni SET ValoreInt = 1 WHERE IdImpostazione = 4;")
        Dim layer As InteractionLayer = Start()

        Assert.Equal("Dispositivi", layer.getResource("1001"))
        Assert.Equal(String.Empty, layer.getResource("1002"))
        Assert.Equal("Acceso", layer.getEnumeratorDescription(12, 1))
        Assert.Equal(String.Empty, layer.getEnumeratorDescription(12, 2))
        Assert.Equal("Impianto", layer.ApplicationTitle)
        Assert.Equal(Common.Constants.SW_MODE.PASSWORD_ENABLE_FORCED, layer.RunSwMode)
    End Sub

    <Fact>
    Public Sub WithoutATitleTheAssemblyNameIsShownAndWithoutAModeTheViewerRuns()
        ' The seed title is empty; then the title and mode settings are missing altogether.
        Dim layer As InteractionLayer = Start()
        Assert.Equal("QuavaTo", layer.ApplicationTitle)
        Assert.Equal(Common.Constants.SW_MODE.DEFAULT_MODE, layer.RunSwMode)

        DataSetAdapterTests.Sql("DELETE FROM Impostazioni WHERE IdImpostazione IN (3, 4)")
        layer.Settings = Model.selectImpostazioni()
        layer.ApplicationTitle = "Impianto"
        layer.setApplicationTitle()
        layer.setSwMode()
        Assert.Equal("QuavaTo", layer.ApplicationTitle)
        Assert.Equal(Common.Constants.SW_MODE.VIEWER_ENABLED, layer.RunSwMode)
        Assert.Null(layer.getSetting(4))
    End Sub

    <Fact>
    Public Sub TheSessionGetsTheSavedUserOrANewOneInTheStartsCulture()
        ' With no saved account every window works on one new User, whose password the
        ' password window sets for the user window's save.
        Dim layer As InteractionLayer = Start()
        Assert.Equal({String.Empty, String.Empty, "en"}, {layer.User.Username, layer.User.Password, layer.User.Culture})
        layer.setUser("it")
        Assert.Equal("it", layer.User.Culture)

        DataSetAdapterTests.Sql("INSERT INTO Utente VALUES ('anna', 'secret', 'anna@example.org', 'de')")
        Dim user As User = Start().User
        Assert.Equal({"anna", "secret", "de"}, {user.Username, user.Password, user.Culture})
    End Sub

    <Fact>
    Public Sub SavedSettingsAreKeptAndReadAgainAtTheNextStart()
        ' saveSetting changes the setting in memory and writes it through Model.saveImpostazione;
        ' an id that is not among the settings is not written.
        Dim layer As InteractionLayer = Start()
        layer.saveSetting(1, 7, Nothing)
        layer.saveSetting(2, Nothing, "C:\Projects")
        layer.saveSetting(99, 1, "none")
        Assert.Equal(7L, layer.getSetting(1).ValoreInt)
        Assert.Null(layer.getSetting(99))

        Dim nextStart As InteractionLayer = Start()
        Assert.Equal(7L, nextStart.getSetting(1).ValoreInt)
        Assert.Equal("C:\Projects", nextStart.getSetting(2).ValoreString)
        Assert.False(nextStart.getSetting(2).ValoreInt.HasValue)
        Assert.Equal(6, nextStart.Settings.Count)
    End Sub

End Class

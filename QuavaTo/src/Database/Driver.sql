-- Driver database device.db (My.Settings.QuavaToDriverConnectionString) as a driver.zip package
-- carries it: the 16 DRVEXPR_ tables that the driver import copies into the main database. Tables
-- only; the rows come with the package. Types and keys are those of the main tables.

CREATE TABLE DRVEXPR_Elenco (
    IdElenco TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT NOT NULL, pl TEXT NOT NULL, es TEXT NOT NULL,
    ru TEXT NOT NULL, vi TEXT NOT NULL, cs TEXT NOT NULL, de TEXT NOT NULL,
    zh TEXT NOT NULL, tr TEXT NOT NULL, ro TEXT NOT NULL, pt TEXT NOT NULL, hu TEXT NOT NULL,
    el TEXT NOT NULL, ind TEXT NOT NULL, th TEXT NOT NULL,
    Posizione INTEGER NOT NULL,
    PRIMARY KEY (IdElenco, Classe)
);

-- The adapter reads this table under this name (one m).
CREATE TABLE DRVEXPR_EnumeratoreImagine (
    IdIndicatore INTEGER NOT NULL,
    Value INTEGER NOT NULL,
    ImageUrl TEXT NOT NULL,
    DescrizioneCustom TEXT,
    PRIMARY KEY (IdIndicatore, Value)
);

CREATE TABLE DRVEXPR_MenuMisura (
    IdMenuMisura INTEGER NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    Psw INTEGER,
    PRIMARY KEY (IdMenuMisura)
);

CREATE TABLE DRVEXPR_MenuParametroCkb (
    IdMenuParametroCkb INTEGER NOT NULL,
    bit INTEGER NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdMenuParametroCkb, bit)
);

CREATE TABLE DRVEXPR_MenuParametroSottomenu (
    Id TEXT NOT NULL,
    IdFamiglia INTEGER,
    CodiceModello TEXT,
    IdModello INTEGER,
    Codice TEXT,
    SottoCodice TEXT,
    it TEXT, en TEXT, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (Id)
);

CREATE TABLE DRVEXPR_MenuParametro (
    Id TEXT NOT NULL,
    IdFamiglia INTEGER,
    CodiceModello TEXT,
    IdModello INTEGER,
    Codice TEXT,
    it TEXT, en TEXT, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    Gruppo INTEGER,
    PRIMARY KEY (Id)
);

CREATE TABLE DRVEXPR_MisuraEnumeratore (
    IdMisuraEnumeratore INTEGER NOT NULL,
    Valore INTEGER NOT NULL,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdMisuraEnumeratore, Valore)
);

CREATE TABLE DRVEXPR_Misura (
    IdModelloMisura INTEGER NOT NULL,
    IdFamiglia INTEGER,
    CodiceModello TEXT,
    IdModello INTEGER,
    IdMenuMisura INTEGER,
    IndicatoreDefault TEXT,
    FSIndicatore INTEGER,
    IdMisura INTEGER NOT NULL,
    UM TEXT,
    Log INTEGER NOT NULL,
    Tipo TEXT,
    Indicatori TEXT,
    Scalabile INTEGER NOT NULL,
    TipoArmonica TEXT,
    IndiceArmonica INTEGER NOT NULL,
    FaseArmonica INTEGER,
    IdIndirizzo INTEGER NOT NULL,
    IdMisuraMin INTEGER,
    IdMisuraMax INTEGER,
    IdMisuraAvg INTEGER,
    IndirizzoModbus TEXT,
    Lunghezza INTEGER NOT NULL,
    Formato TEXT,
    Accesso TEXT,
    Scala INTEGER NOT NULL,
    IdMisuraEnumeratore INTEGER,
    Precisione INTEGER,
    Mask TEXT,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    IDDizionarioBreve TEXT NOT NULL,
    ClasseBreve TEXT NOT NULL,
    itBreve TEXT NOT NULL, enBreve TEXT NOT NULL, frBreve TEXT, plBreve TEXT, esBreve TEXT,
    ruBreve TEXT, viBreve TEXT, csBreve TEXT, deBreve TEXT,
    zhBreve TEXT, trBreve TEXT, roBreve TEXT, ptBreve TEXT, huBreve TEXT, elBreve TEXT,
    indBreve TEXT, thBreve TEXT,
    PRIMARY KEY (IdModelloMisura)
);

CREATE TABLE DRVEXPR_ModelloMisuraOffline (
    IdModello INTEGER NOT NULL,
    IdMisura INTEGER NOT NULL,
    IndiceMisura INTEGER NOT NULL,
    Tipo INTEGER NOT NULL
);

-- The main columns plus IdDizionario, IdModelloMisuraSerialNumber and IdModelloParametroNodo/Ip/Porta,
-- which the import drops.
CREATE TABLE DRVEXPR_Modello (
    IdModello INTEGER NOT NULL,
    CodiceModello TEXT NOT NULL,
    RevisioneDa INTEGER NOT NULL,
    RevisioneA INTEGER NOT NULL,
    IdFamiglia INTEGER NOT NULL,
    NomeFamiglia TEXT NOT NULL,
    IdDizionario TEXT,
    PuntatoreEventi TEXT,
    ContatoriEventi TEXT,
    ComandoReboot TEXT,
    ValoreReboot INTEGER,
    DownloadEventi INTEGER NOT NULL,
    IndirizzoModbusParametro TEXT,
    Codice TEXT,
    FunzioneLettura INTEGER,
    EventiMax TEXT,
    EventiLength TEXT,
    IRPort INTEGER,
    IdComandoResetEventi INTEGER,
    IndirizzoAbilitazioneAreaMemoriaModem TEXT,
    ValoreAbilitazioneAreaMemoriaModem INTEGER,
    IndirizzoSelezioneAreaMemoriaModem TEXT,
    ValoreSelezioneAreaMemoriaModem INTEGER,
    FwUpdateParametri TEXT,
    IdTabellaConfigurazione INTEGER,
    IndirizzoMemoriaConfigurazione TEXT,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PswEn TEXT,
    PswUser TEXT,
    PswAdv TEXT,
    CCPosPayload INTEGER,
    FCPosPayload INTEGER,
    CustomerCode INTEGER,
    CodiceFamiglia INTEGER,
    IdModelloMisuraSerialNumber INTEGER,
    IdModelloParametroNodo INTEGER,
    IdModelloParametroIp INTEGER,
    IdModelloParametroPorta INTEGER,
    IdModelloMisuraParAuth TEXT,
    FPosPayLoad INTEGER,
    Font TEXT,
    PRIMARY KEY (IdModello)
);

-- [Z-order] stands where the main table has Zorder; Larghezza and Altezza are integers here.
CREATE TABLE DRVEXPR_PaginaIndicatore (
    Id INTEGER NOT NULL,
    IdScenario INTEGER NOT NULL,
    NomeFamiglia TEXT,
    CodiceModello TEXT,
    IdModello INTEGER,
    it TEXT, en TEXT, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    DescrizionePagina TEXT,
    TipoIndicatore TEXT NOT NULL,
    IdPagina INTEGER,
    IdMisura INTEGER,
    IdDispositivo INTEGER,
    X INTEGER,
    Y INTEGER,
    MostraUDM INTEGER,
    MostraDescrizione INTEGER,
    MostraHiLow INTEGER,
    CustomDescrizione TEXT,
    CustomMax INTEGER,
    CustomMin INTEGER,
    Comando TEXT,
    Parametro TEXT,
    CustomUM TEXT,
    ColoreBackground TEXT,
    UrlImmagine TEXT,
    Larghezza INTEGER,
    Altezza INTEGER,
    ColoreForeground TEXT,
    DimensioneFont INTEGER,
    SpessoreBordo INTEGER,
    CustomValoreNominale INTEGER,
    [Z-order] INTEGER NOT NULL,
    IdLog INTEGER,
    IdCampoCalcolato INTEGER,
    IdGrafico INTEGER,
    GraficoIntervallo INTEGER,
    TipoArmoniche TEXT,
    Dimensione INTEGER,
    Trasparenza REAL,
    Url TEXT,
    Latitudine REAL,
    Longitudine REAL,
    Zoom INTEGER,
    IsDelta INTEGER,
    IdFont INTEGER,
    GraficoUM INTEGER,
    Passo REAL,
    PRIMARY KEY (Id, IdScenario)
);

CREATE TABLE DRVEXPR_Parametro (
    IdModelloParametro INTEGER NOT NULL,
    IdFamiglia INTEGER,
    CodiceModello TEXT,
    IdModello INTEGER,
    IdMenuParametro INTEGER,
    IdMenuParametroCkb INTEGER,
    IdParametro INTEGER NOT NULL,
    UM TEXT,
    Tipo TEXT NOT NULL,
    IdIndirizzoParametro INTEGER NOT NULL,
    CodiceParametro TEXT NOT NULL,
    IndirizzoModbus TEXT NOT NULL,
    Lunghezza INTEGER NOT NULL,
    Formato TEXT NOT NULL,
    IdParametroEnumeratore INTEGER,
    Scala INTEGER,
    ValoreMin INTEGER NOT NULL,
    ValoreMax INTEGER,
    ValoreDefault TEXT NOT NULL,
    LivelloAccesso TEXT NOT NULL,
    Indirizzo TEXT,
    FunzioneScrittura INTEGER,
    Mask TEXT,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    Psw INTEGER,
    PRIMARY KEY (IdModelloParametro)
);

CREATE TABLE DRVEXPR_ParametroEnumeratore (
    IdParametroEnumeratore INTEGER NOT NULL,
    Valore INTEGER NOT NULL,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdParametroEnumeratore, Valore)
);

CREATE TABLE DRVEXPR_TabellaConfigurazione (
    IdTabellaConfigurazione INTEGER NOT NULL,
    IdConfigurazione TEXT NOT NULL,
    IndirizzoModbus TEXT,
    Len INTEGER,
    PRIMARY KEY (IdTabellaConfigurazione, IdConfigurazione)
);

CREATE TABLE DRVEXPR_Comando (
    IdModelloComando INTEGER NOT NULL,
    IdFamiglia INTEGER,
    CodiceModello TEXT,
    IdModello INTEGER,
    IdComando INTEGER NOT NULL,
    IdIndirizzoComando INTEGER NOT NULL,
    IndirizzoModbus TEXT NOT NULL,
    Valore INTEGER NOT NULL,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    Psw INTEGER,
    PRIMARY KEY (IdModelloComando)
);

CREATE TABLE DRVEXPR_Dizionario2 (
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT NOT NULL, pl TEXT NOT NULL, es TEXT NOT NULL,
    ru TEXT NOT NULL, vi TEXT NOT NULL, cs TEXT NOT NULL, de TEXT NOT NULL,
    zh TEXT NOT NULL, tr TEXT NOT NULL, ro TEXT NOT NULL, pt TEXT NOT NULL, hu TEXT NOT NULL,
    el TEXT NOT NULL, ind TEXT NOT NULL, th TEXT NOT NULL,
    PRIMARY KEY (IdDizionario, Classe)
);

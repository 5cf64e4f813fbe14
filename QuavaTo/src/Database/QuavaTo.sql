-- QuavaTo main database (My.Settings.QuavaToConnectionString): the 23 tables the program reads
-- and writes, then the rows it reads and never inserts. Run once on an empty database.
-- Types follow the readers: a column read with GetString is TEXT and one read with GetInt*/GetByte
-- is INTEGER, so SQLite's type affinity stores each value the way it is read back. The language
-- columns (it, en, fr, ... th) are named like the culture codes, which the queries use as column
-- names; importing a new language adds one more.

CREATE TABLE Impostazioni (
    IdImpostazione INTEGER NOT NULL,
    Descrizione TEXT NOT NULL,
    ValoreInt INTEGER,
    ValoreString TEXT,
    PRIMARY KEY (IdImpostazione)
);

CREATE TABLE Utente (
    Username TEXT NOT NULL,
    Password TEXT NOT NULL,
    Email TEXT NOT NULL,
    Cultura TEXT NOT NULL,
    PRIMARY KEY (Username)
);

CREATE TABLE Canale (
    IdCanale INTEGER PRIMARY KEY,
    Stato INTEGER NOT NULL,
    Descrizione TEXT NOT NULL,
    IndirizzoIP TEXT,
    Porta INTEGER,
    Seriale TEXT,
    Velocita INTEGER,
    Formato INTEGER,
    Parita INTEGER,
    StopBit INTEGER,
    ProtocolloModbus INTEGER NOT NULL,
    NumeroTelefono TEXT,
    UltimoIndirizzoIpIn TEXT,
    KeepAlive INTEGER,
    StringaInitModem TEXT
);

-- The new id is read back with MAX(IdDispositivo), so ids are never reused.
CREATE TABLE Dispositivo (
    IdDispositivo INTEGER PRIMARY KEY AUTOINCREMENT,
    IdModello INTEGER NOT NULL,
    IdCanale INTEGER NOT NULL,
    Stato INTEGER NOT NULL,
    Descrizione TEXT NOT NULL,
    IndirizzoNodo INTEGER NOT NULL,
    V_Max INTEGER,
    V_NV INTEGER,
    A_Max INTEGER,
    A_NV INTEGER,
    W_Max INTEGER,
    W_NV INTEGER,
    KVA_Max INTEGER,
    KVA_NV INTEGER,
    KVAR_Max INTEGER,
    KVAR_NV INTEGER,
    IdModelloReale INTEGER,
    ContatoriEventi INTEGER,
    Allarme INTEGER,
    NumeroEventi INTEGER,
    NumeroEventiDaScaricare INTEGER,
    Log INTEGER NOT NULL,
    FormeOnda INTEGER NOT NULL,
    DatalogIntegrato INTEGER NOT NULL,
    NumeroRevisione INTEGER NOT NULL,
    NumeroSeriale INTEGER NOT NULL
);

-- Saving inserts first and updates only when the insert fails on this key.
CREATE TABLE DispositivoFileProgetti (
    IdDispositivo INTEGER NOT NULL,
    IdItemProgetto INTEGER NOT NULL,
    NomeFile TEXT,
    PRIMARY KEY (IdDispositivo, IdItemProgetto)
);

-- The new id is read back with MAX(IdGrafico).
CREATE TABLE Grafico (
    IdGrafico INTEGER PRIMARY KEY AUTOINCREMENT,
    IdDispositivo INTEGER NOT NULL,
    Descrizione TEXT NOT NULL
);

CREATE TABLE GraficoMisura (
    IdGrafico INTEGER NOT NULL,
    IdMisura INTEGER NOT NULL,
    [Min] INTEGER,
    [Max] INTEGER,
    Zorder INTEGER,
    Colore TEXT,
    PRIMARY KEY (IdGrafico, IdMisura)
);

CREATE TABLE Modello (
    IdModello INTEGER NOT NULL,
    CodiceModello TEXT NOT NULL,
    RevisioneDa INTEGER NOT NULL,
    RevisioneA INTEGER NOT NULL,
    IdFamiglia INTEGER NOT NULL,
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
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    FwUpdateParametri TEXT,
    IdTabellaConfigurazione INTEGER,
    IndirizzoMemoriaConfigurazione TEXT,
    PswEn TEXT,
    PswUser TEXT,
    PswAdv TEXT,
    CCPosPayload INTEGER,
    FCPosPayload INTEGER,
    CustomerCode INTEGER,
    CodiceFamiglia INTEGER,
    NomeFamiglia TEXT NOT NULL,
    IdModelloMisuraParAuth TEXT,
    FPosPayLoad INTEGER,
    Font TEXT,
    PRIMARY KEY (IdModello)
);

CREATE TABLE TabellaConfigurazione (
    IdTabellaConfigurazione INTEGER NOT NULL,
    IdConfigurazione TEXT NOT NULL,
    Len INTEGER,
    IndirizzoModbus TEXT,
    PRIMARY KEY (IdTabellaConfigurazione, IdConfigurazione)
);

CREATE TABLE Comando (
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

CREATE TABLE Dizionario2 (
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT NOT NULL, pl TEXT NOT NULL, es TEXT NOT NULL,
    ru TEXT NOT NULL, vi TEXT NOT NULL, cs TEXT NOT NULL, de TEXT NOT NULL,
    zh TEXT NOT NULL, tr TEXT NOT NULL, ro TEXT NOT NULL, pt TEXT NOT NULL, hu TEXT NOT NULL,
    el TEXT NOT NULL, ind TEXT NOT NULL, th TEXT NOT NULL,
    PRIMARY KEY (IdDizionario, Classe)
);

CREATE TABLE Elenco (
    IdElenco TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT NOT NULL, pl TEXT NOT NULL, es TEXT NOT NULL,
    ru TEXT NOT NULL, vi TEXT NOT NULL, cs TEXT NOT NULL, de TEXT NOT NULL,
    zh TEXT NOT NULL, tr TEXT NOT NULL, ro TEXT NOT NULL, pt TEXT NOT NULL, hu TEXT NOT NULL,
    el TEXT NOT NULL, ind TEXT NOT NULL, th TEXT NOT NULL,
    Posizione INTEGER NOT NULL,
    PRIMARY KEY (IdElenco, Classe)
);

CREATE TABLE MenuMisura (
    IdMenuMisura INTEGER NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    Psw INTEGER,
    PRIMARY KEY (IdMenuMisura)
);

CREATE TABLE MenuParametro (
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

CREATE TABLE MenuParametroCkb (
    IdMenuParametroCkb INTEGER NOT NULL,
    bit INTEGER NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdMenuParametroCkb, bit)
);

CREATE TABLE MenuParametroSottomenu (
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

CREATE TABLE Misura (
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

CREATE TABLE MisuraEnumeratore (
    IdMisuraEnumeratore INTEGER NOT NULL,
    Valore INTEGER NOT NULL,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdMisuraEnumeratore, Valore)
);

-- No key: the driver import may write the same (IdModello, IdMisura, IndiceMisura, Tipo) twice.
CREATE TABLE ModelloMisuraOffline (
    IdModello INTEGER NOT NULL,
    IdMisura INTEGER NOT NULL,
    IndiceMisura INTEGER NOT NULL,
    Tipo INTEGER NOT NULL
);

CREATE TABLE Parametro (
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

CREATE TABLE ParametroEnumeratore (
    IdParametroEnumeratore INTEGER NOT NULL,
    Valore INTEGER NOT NULL,
    IdDizionario TEXT NOT NULL,
    Classe TEXT NOT NULL,
    it TEXT NOT NULL, en TEXT NOT NULL, fr TEXT, pl TEXT, es TEXT, ru TEXT, vi TEXT, cs TEXT, de TEXT,
    zh TEXT, tr TEXT, ro TEXT, pt TEXT, hu TEXT, el TEXT, ind TEXT, th TEXT,
    PRIMARY KEY (IdParametroEnumeratore, Valore)
);

-- Larghezza and Altezza are text here (read with GetString); the driver copy has them as integers.
CREATE TABLE PaginaIndicatore (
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
    Larghezza TEXT,
    Altezza TEXT,
    ColoreForeground TEXT,
    DimensioneFont INTEGER,
    SpessoreBordo INTEGER,
    CustomValoreNominale INTEGER,
    Zorder INTEGER NOT NULL,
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

CREATE TABLE EnumeratoreImmagine (
    IdIndicatore INTEGER NOT NULL,
    Value INTEGER NOT NULL,
    ImageUrl TEXT NOT NULL,
    DescrizioneCustom TEXT,
    PRIMARY KEY (IdIndicatore, Value)
);

-- Seed rows: data the program reads and never inserts.

-- Settings (Model.selectImpostazioni / saveImpostazione, which only updates): 1 last device id,
-- 2 projects folder (empty: Repository\Projects\Projects under the program folder), 3 title
-- (empty: the assembly name), 4 run mode (Common.Constants.SW_MODE.DEFAULT_MODE), 5 text added to
-- the parameter export, 6 SettingKey.DriverDownload, the day of the last driver import.
INSERT INTO Impostazioni (IdImpostazione, Descrizione, ValoreInt, ValoreString) VALUES
    (1, 'Last device', NULL, NULL),
    (2, 'Projects folder', NULL, NULL),
    (3, 'Application title', NULL, NULL),
    (4, 'Run mode', 0, NULL),
    (5, 'Parameter export text', NULL, NULL),
    (6, 'Driver download', NULL, NULL);

-- Lists (Model.selectElenco / selectElencoDescrizione). IdElenco is the value the caller stores or
-- reads from the device; the languages without a text of their own take the English one, as the
-- driver import does for a language it lacks. A culture's name stands in every language.
INSERT INTO Elenco (IdElenco, Classe, Posizione, it, en, fr, pl, es, ru, vi, cs, de, zh, tr, ro, pt, hu, el, ind, th)
SELECT column1, column2, column3, column4, column5, column5, column5, column5, column5, column5, column5, column5,
       column5, column5, column5, column5, column5, column5, column5, column5
FROM (VALUES
    ('it', 'Cultura', 1, 'Italiano', 'Italiano'),
    ('en', 'Cultura', 2, 'English', 'English'),
    -- Channel keep-alive
    ('0', 'Boolean', 1, 'No', 'No'),
    ('1', 'Boolean', 2, 'Sì', 'Yes'),
    -- Serial port: data bits, System.IO.Ports.Parity, System.IO.Ports.StopBits, baud rate
    ('7', 'DataSeriale', 1, '7', '7'),
    ('8', 'DataSeriale', 2, '8', '8'),
    ('0', 'Parita', 1, 'Nessuna', 'None'),
    ('1', 'Parita', 2, 'Dispari', 'Odd'),
    ('2', 'Parita', 3, 'Pari', 'Even'),
    ('1', 'StopSeriale', 1, '1', '1'),
    ('2', 'StopSeriale', 2, '2', '2'),
    ('1200', 'VelocitaSeriale', 1, '1200', '1200'),
    ('2400', 'VelocitaSeriale', 2, '2400', '2400'),
    ('4800', 'VelocitaSeriale', 3, '4800', '4800'),
    ('9600', 'VelocitaSeriale', 4, '9600', '9600'),
    ('19200', 'VelocitaSeriale', 5, '19200', '19200'),
    ('38400', 'VelocitaSeriale', 6, '38400', '38400'),
    ('57600', 'VelocitaSeriale', 7, '57600', '57600'),
    ('115200', 'VelocitaSeriale', 8, '115200', '115200'),
    -- Modbus framing of a channel (1 RTU, 2 ASCII, 3 TCP), as far as ChannelClass receives it on
    -- each kind of channel: network (ModbusProtocol), serial (COM), modem (ASCII only) and the
    -- CX01/CX02 adapters (RTU)
    ('1', 'ModbusProtocol', 1, 'Modbus RTU', 'Modbus RTU'),
    ('2', 'ModbusProtocol', 2, 'Modbus ASCII', 'Modbus ASCII'),
    ('3', 'ModbusProtocol', 3, 'Modbus TCP', 'Modbus TCP'),
    ('1', 'ModbusProtocolCOM', 1, 'Modbus RTU', 'Modbus RTU'),
    ('2', 'ModbusProtocolCOM', 2, 'Modbus ASCII', 'Modbus ASCII'),
    ('2', 'ModbusProtocolModem', 1, 'Modbus ASCII', 'Modbus ASCII'),
    ('1', 'ModbusProtocolCX01', 1, 'Modbus RTU', 'Modbus RTU'),
    -- Data logger: what it does when its memory is full, how it starts (values other than 0 and
    -- 1 ask for an input number), and the daylight saving / clock sync switches
    ('0', 'LogType', 1, 'Stop a memoria piena', 'Stop when full'),
    ('1', 'LogType', 2, 'Circolare', 'Loop'),
    ('0', 'LogStartType', 1, 'Manuale', 'Manual'),
    ('1', 'LogStartType', 2, 'Immediato', 'Immediate'),
    ('2', 'LogStartType', 3, 'Da ingresso', 'On input'),
    ('0', 'Stato', 1, 'Disabilitato', 'Disabled'),
    ('1', 'Stato', 2, 'Abilitato', 'Enabled'));

Imports System.ComponentModel
Imports Common
Imports QuavaTo.SharedConstants
Imports System.Windows

''' <summary>
''' Classe che serve per mappare in una entità gli elementi che definiscono un dispositivo
''' </summary>
Public Class Device
    Implements INotifyPropertyChanged

#Region "DPT_Property"
    Private _idModello As Long
    Private _idDispositivo As Long

    Public Property IdDispositivo As Long
        Get
            Return Me._idDispositivo
        End Get
        Set(value As Long)
            Me._idDispositivo = value
            RaisePropertyChanged("IdDispositivo")
        End Set
    End Property


    Public Property IdModello As Long
        Get
            Return _idModello
        End Get
        Set(value As Long)
            Me._idModello = value
            ' If a lookup throws, the flags not yet reached keep their earlier values. IdModello
            ' is still stored and its change still raised.
            Try
                ' The field is assigned before this point because the lookups read it. The results
                ' of the model lookups decide which of the Log, FormeOnda and DatalogIntegrato
                ' panels are shown.
                If Model.existModelloMisuraOffline(_idModello) Then
                    Me.LogVisibility = Visibility.Visible
                Else
                    Me.LogVisibility = Visibility.Collapsed
                End If

                If Model.existModelloMisuraOfflineByTipo(_idModello, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.FORME_D_ONDA) Then
                    Me.FormeOndaVisibility = Visibility.Visible
                Else
                    Me.FormeOndaVisibility = Visibility.Collapsed
                End If

                If Model.existModelloMisuraOfflineByTipo(_idModello, Constants.MODELLO_MISURA_TIPO_CARICAMENTO_OFFLINE.DATALOG_INTEGRATO) Then
                    Me.DatalogIntegratoVisibility = Visibility.Visible
                    ' DatalogIntegrato is kept in step with its panel: 1 when the panel is
                    ' visible, 0 when it is collapsed.
                    Me.DatalogIntegrato = 1
                Else
                    Me.DatalogIntegratoVisibility = Visibility.Collapsed
                    Me.DatalogIntegrato = 0
                End If
            Catch ex As Exception
            End Try
            RaisePropertyChanged("IdModello")
        End Set
    End Property

    Private _codiceModello As String
    ''' <summary>
    ''' Codice modello del dispositivo
    ''' </summary>
    Public Property CodiceModello As String
        Get
            Return Me._codiceModello
        End Get
        Set(value As String)
            Me._codiceModello = value
            RaisePropertyChanged("CodiceModello")
        End Set
    End Property

    Private _stato As Long
    ''' <summary>
    ''' Descrive se il dispositivo è attivo o meno
    ''' </summary>
    Public Property Stato() As Long
        Get
            Return Me._stato
        End Get
        Set(ByVal value As Long)
            Me._stato = value
            RaisePropertyChanged("Stato")
        End Set
    End Property

    Private _descrizione As String
    ''' <summary>
    ''' Descrizione 
    ''' </summary>
    Public Property Descrizione As String
        Get
            Return Me._descrizione
        End Get
        Set(value As String)
            Me._descrizione = value
            RaisePropertyChanged("Descrizione")
        End Set
    End Property

    Private _idCanale As Long
    ''' <summary>
    ''' Canale attualmente associato al dispositivo
    ''' </summary>
    Public Property IdCanale As Long
        Get
            Return Me._idCanale
        End Get
        Set(value As Long)
            Me._idCanale = value
            Try
                ' For CX01 and CX02 channels the node is fixed to that channel type's constant and
                ' the Nodo field is hidden. Other types show the field but keep the current Nodo.
                ' If no channel is found or the lookup throws, Nodo and its visibility stay as
                ' they were.
                Dim chnl = Model.selectCanaleByIdCanale(_idCanale)
                If chnl IsNot Nothing Then
                    Select Case chnl.Type
                        Case Channel.CHANNEL_TYPE.CX01
                            Me.Nodo = Constants.CX01Node
                            NodoVisibility = Visibility.Collapsed
                        Case Channel.CHANNEL_TYPE.CX02
                            Me.Nodo = Constants.CX02Node
                            NodoVisibility = Visibility.Collapsed
                        Case Else : NodoVisibility = Visibility.Visible
                    End Select
                End If
            Catch ex As Exception
            End Try
            RaisePropertyChanged("IdCanale")
        End Set
    End Property

    ''' <summary>
    ''' Stays Nothing until it is set directly or forced by a CX01/CX02 channel in IdCanale.
    ''' </summary>
    Private _nodo As Long? = Nothing
    ''' <summary>
    ''' Nodo attivo
    ''' </summary>
    Public Property Nodo As Long?
        Get
            Return Me._nodo
        End Get
        Set(value As Long?)
            _nodo = value
            RaisePropertyChanged("Nodo")
        End Set
    End Property

    Private _formeOnda As Long = 0
    ''' <summary>
    ''' Indica se il dispositivo supporta le forme d'onda
    ''' </summary>
    Public Property FormeOnda As Long
        Get
            Return Me._formeOnda
        End Get
        Set(value As Long)
            Me._formeOnda = value
            RaisePropertyChanged("FormeOnda")
        End Set
    End Property

    ''' <summary>
    ''' getMaxValue returns these *_Max limits by unit of measure. A Nothing limit there makes it
    ''' fall back to 100.
    ''' </summary>
    Private _v_Max As Long? = Constants.DefaultV_Max
    ''' <summary>
    ''' Massimo valore di tensione della prova su tabella
    ''' </summary>
    Public Property V_Max As Long?
        Get
            Return _v_Max
        End Get
        Set(value As Long?)
            _v_Max = value
            RaisePropertyChanged("V_Max")
        End Set
    End Property

    Private _v_NV As Long? = Constants.DefaultV_NV
    ''' <summary>
    ''' Numero livelli di tensione della prova su tabella
    ''' </summary>
    Public Property V_NV As Long?
        Get
            Return _v_NV
        End Get
        Set(value As Long?)
            _v_NV = value
            RaisePropertyChanged("V_NV")
        End Set
    End Property

    Private _a_Max As Long? = Constants.DefaultA_Max
    ''' <summary>
    ''' Massimo valore di corrente della prova su tabella
    ''' </summary>
    Public Property A_Max As Long?
        Get
            Return _a_Max
        End Get
        Set(value As Long?)
            _a_Max = value
            RaisePropertyChanged("A_Max")
        End Set
    End Property

    Private _a_NV As Long? = Constants.DefaultA_NV
    ''' <summary>
    ''' Numero livelli di corrente della prova su tabella
    ''' </summary>
    Public Property A_NV As Long?
        Get
            Return _a_NV
        End Get
        Set(value As Long?)
            _a_NV = value
            RaisePropertyChanged("A_NV")
        End Set
    End Property

    Private _w_Max As Long? = Constants.DefaultW_Max
    ''' <summary>
    ''' Massimo valore di potenza attiva della prova su tabella
    ''' </summary>
    Public Property W_Max As Long?
        Get
            Return _w_Max
        End Get
        Set(value As Long?)
            _w_Max = value
            RaisePropertyChanged("W_Max")
        End Set
    End Property

    Private _w_NV As Long? = Constants.DefaultW_NV
    ''' <summary>
    ''' Numero livelli di potenza attiva della prova su tabella
    ''' </summary>
    Public Property W_NV As Long?
        Get
            Return _w_NV
        End Get
        Set(value As Long?)
            _w_NV = value
            RaisePropertyChanged("W_NV")
        End Set
    End Property

    Private _kVA_Max As Long? = Constants.DefaultkVA_Max
    ''' <summary>
    ''' Massimo valore di Potenza apparente della prova su tabella
    ''' </summary>
    Public Property KVA_Max As Long?
        Get
            Return _kVA_Max
        End Get
        Set(value As Long?)
            _kVA_Max = value
            RaisePropertyChanged("KVA_Max")
        End Set
    End Property

    Private _kVA_NV As Long? = Constants.DefaultkVA_NV
    ''' <summary>
    ''' Numero livelli di potenza apparente della prova su tabella
    ''' </summary>
    Public Property KVA_NV As Long?
        Get
            Return _kVA_NV
        End Get
        Set(value As Long?)
            _kVA_NV = value
            RaisePropertyChanged("KVA_NV")
        End Set
    End Property

    Private _kVAR_Max As Long? = Constants.DefaultkVAr_Max
    ''' <summary>
    ''' Massimo valore della potenza reattiva
    ''' </summary>
    Public Property KVAR_Max As Long?
        Get
            Return _kVAR_Max
        End Get
        Set(value As Long?)
            _kVAR_Max = value
            RaisePropertyChanged("KVAR_Max")
        End Set
    End Property

    Private _kVAR_NV As Long? = Constants.DefaultkVAr_NV
    ''' <summary>
    ''' Numero livelli di potenza reattiva della prova su tabella
    ''' </summary>
    Public Property KVAR_NV As Long?
        Get
            Return _kVAR_NV
        End Get
        Set(value As Long?)
            _kVAR_NV = value
            RaisePropertyChanged("KVAR_NV")
        End Set
    End Property

    ''' <summary>
    ''' Compared with IdModello in IsModelCorrect. While it is Nothing, the model counts as correct.
    ''' </summary>
    Private _IdModelloReale As Long? = Nothing
    ''' <summary>
    ''' Id del modello letto dalla memoria
    ''' </summary>
    Public Property IdModelloReale As Long?
        Get
            Return _IdModelloReale
        End Get
        Set(value As Long?)
            _IdModelloReale = value
        End Set
    End Property

    Private _LastDeviceRecognitionError As String = String.Empty
    ''' <summary>
    ''' Ultimo errore occorso durante la fase di riconoscimento del dispositivo
    ''' </summary>
    Public Property LastDeviceRecognitionError() As String
        Get
            Return _LastDeviceRecognitionError
        End Get
        Set(ByVal value As String)
            _LastDeviceRecognitionError = value
        End Set
    End Property

    Private _ContatoriEventi As Long? = Nothing
    ''' <summary>
    ''' Indica il numero di contatore eventi di cui disponibile il dispositivo 
    ''' </summary>
    Public Property ContatoriEventi As Long?
        Get
            Return _ContatoriEventi
        End Get
        Set(value As Long?)
            _ContatoriEventi = value
        End Set
    End Property

    Private _Allarme As Long? = Nothing
    ''' <summary>
    ''' Indica lo stato dell'allarme sul dispositivo 
    ''' </summary>
    Public Property Allarme As Long?
        Get
            Return _Allarme
        End Get
        Set(value As Long?)
            _Allarme = value
        End Set
    End Property

    Private _NumeroEventi As Long? = Nothing
    ''' <summary>
    ''' Indica il numero di eventi di cui disponibile il dispositivo
    ''' </summary>
    Public Property NumeroEventi As Long?
        Get
            Return _NumeroEventi
        End Get
        Set(value As Long?)
            _NumeroEventi = value
        End Set
    End Property

    Private _NumeroEventiDaScaricare As Long? = Nothing
    ''' <summary>
    ''' Indica il numero di eventi ancora da scaricare sul dispositivo
    ''' </summary>
    Public Property NumeroEventiDaScaricare As Long?
        Get
            Return _NumeroEventiDaScaricare
        End Get
        Set(value As Long?)
            _NumeroEventiDaScaricare = value
        End Set
    End Property

    Private _esitoUltimaLettura As Common.Constants.COMMUNICATION_STATUS = 0
    ''' <summary>
    ''' Descrive l'esito della comunicazione con il dispositivo
    ''' </summary>
    Public Property EsitoUltimaLettura As Common.Constants.COMMUNICATION_STATUS
        Get
            Return _esitoUltimaLettura
        End Get
        Set(ByVal value As Common.Constants.COMMUNICATION_STATUS)
            _esitoUltimaLettura = value
            RaisePropertyChanged("EsitoUltimaLettura")
            ' EsitoUltimaLetturaImage is derived from this value, so its change is raised too;
            ' without it a bound image would keep the old picture.
            RaisePropertyChanged("EsitoUltimaLetturaImage")
        End Set
    End Property

    Private _FunzioneLettura As Short? = Nothing
    Public Property FunzioneLettura() As Short?
        Get
            Return _FunzioneLettura
        End Get
        Set(value As Short?)
            _FunzioneLettura = value
        End Set
    End Property

    Private _PuntatoriEventi As String
    ''' <summary>
    ''' Indica la poszione in memoria dei contatori eventi.
    ''' Tanti indirizzi modbus quanti sono i contatori eventi
    ''' </summary>
    Public Property PuntatoriEventi() As String
        Get
            Return _PuntatoriEventi
        End Get
        Set(value As String)
            _PuntatoriEventi = value
        End Set
    End Property

    Private _ModelloContatoriEventi As String
    ''' <summary>
    ''' Indica lo schema puntatore ad eventi presente sul dispositivo
    ''' </summary>
    Public Property ModelloContatoriEventi() As String
        Get
            Return _ModelloContatoriEventi
        End Get
        Set(value As String)
            _ModelloContatoriEventi = value
        End Set
    End Property

    Private _ComandoReboot As String
    ''' <summary>
    ''' Attributo utilizzato per contenere le informazioni necessarie a costruire il comando di reboot del device
    ''' Contiene 3 attributi separati da ";".
    ''' 1. Primo campo indica la funzione da utilizzare allo scopo di eseguire il comando
    ''' 2. Secondo campo indica l'indirizzo Modbus del comando
    ''' 3. Terzo attributo indica come dovrà essere costruito il comando
    ''' </summary>
    Public Property ComandoReboot() As String
        Get
            Return _ComandoReboot
        End Get
        Set(value As String)
            _ComandoReboot = value
        End Set
    End Property

    Private _ValoreReboot As Long?
    ''' <summary>
    ''' Valore usato per il comando Reboot
    ''' </summary>
    Public Property ValoreReboot() As Long?
        Get
            Return _ValoreReboot
        End Get
        Set(value As Long?)
            _ValoreReboot = value
        End Set
    End Property

    Private _EventiLen As String
    ''' <summary>
    ''' Indica al lunghezza di ogni evento memorizzato
    ''' </summary>
    Public Property EventiLen() As String
        Get
            Return _EventiLen
        End Get
        Set(value As String)
            _EventiLen = value
        End Set
    End Property

    Private _EventiMax As String
    ''' <summary>
    ''' Indica il massimo numero di eventi allocabili sul dispositivo
    ''' </summary>
    Public Property EventiMax() As String
        Get
            Return _EventiMax
        End Get
        Set(value As String)
            _EventiMax = value
        End Set
    End Property

    Private _IdComandoResetEventi As Long?
    ''' <summary>
    ''' Indica l'id comando associato al reset Eventi
    ''' </summary>
    Public Property IdComandoResetEventi() As Long?
        Get
            Return _IdComandoResetEventi
        End Get
        Set(value As Long?)
            _IdComandoResetEventi = value
        End Set
    End Property

    Private _Codice As String
    ''' <summary>
    ''' Codice modello del dispositivo (da TABLE MODELLI)
    ''' </summary>
    Public Property Codice() As String
        Get
            Return _Codice
        End Get
        Set(value As String)
            _Codice = value
        End Set
    End Property

    Private _Log As Long = 0
    ''' <summary>
    ''' Indica se il dispositivo attualmente connesso supporta il log degli eventi
    ''' </summary>
    Public Property Log() As Long
        Get
            Return _Log
        End Get
        Set(value As Long)
            _Log = value
        End Set
    End Property

    Private _DatalogIntegrato As Long = 0
    ''' <summary>
    ''' Indica se il dispositivo attualmente connesso supporta il datalog integrato
    ''' </summary>
    Public Property DatalogIntegrato() As Long
        Get
            Return _DatalogIntegrato
        End Get
        Set(value As Long)
            _DatalogIntegrato = value
        End Set
    End Property

    Private _FwUpdateParametri As String = String.Empty
    ''' <summary>
    ''' Parametri per l'aggiornamento firmware
    ''' </summary>
    Public Property FwUpdateParametri() As String
        Get
            Return _FwUpdateParametri
        End Get
        Set(value As String)
            _FwUpdateParametri = value
        End Set
    End Property

    Private _LogoModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del logo
    ''' </summary>
    Public Property LogoModbusAddressCfg() As String
        Get
            Return _LogoModbusAddressCfg
        End Get
        Set(value As String)
            _LogoModbusAddressCfg = value
        End Set
    End Property

    Private _PressSensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del sensore di pressione
    ''' </summary>
    Public Property PressSensorNameModbusAddressCfg() As String
        Get
            Return _PressSensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _PressSensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _TempSensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del sensore di temperatura
    ''' </summary>
    Public Property TempSensorNameModbusAddressCfg() As String
        Get
            Return _TempSensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _TempSensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _OilSensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del sensore di olio
    ''' </summary>
    Public Property OilSensorNameModbusAddressCfg() As String
        Get
            Return _OilSensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _OilSensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _FuelSensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del carburante
    ''' </summary>
    Public Property FuelSensorNameModbusAddressCfg() As String
        Get
            Return _FuelSensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _FuelSensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _AuxSensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del canale AUX
    ''' </summary>
    Public Property AuxSensorNameModbusAddressCfg() As String
        Get
            Return _AuxSensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _AuxSensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _Aux2SensorNameModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo del nome del canale Aux2
    ''' </summary>
    Public Property Aux2SensorNameModbusAddressCfg() As String
        Get
            Return _Aux2SensorNameModbusAddressCfg
        End Get
        Set(value As String)
            _Aux2SensorNameModbusAddressCfg = value
        End Set
    End Property

    Private _PressSensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella del sensore di pressione
    ''' </summary>
    Public Property PressSensorTableModbusAddressCfg() As String
        Get
            Return _PressSensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _PressSensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _TempSensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella del sensore di temperatura 
    ''' </summary>
    Public Property TempSensorTableModbusAddressCfg() As String
        Get
            Return _TempSensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _TempSensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _OilSensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella del sensore di olio
    ''' </summary>
    Public Property OilSensorTableModbusAddressCfg() As String
        Get
            Return _OilSensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _OilSensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _FuelSensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella del Carburante
    ''' </summary>
    Public Property FuelSensorTableModbusAddressCfg() As String
        Get
            Return _FuelSensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _FuelSensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _AuxSensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella AUX
    ''' </summary>
    Public Property AuxSensorTableModbusAddressCfg() As String
        Get
            Return _AuxSensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _AuxSensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _Aux2SensorTableModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo della tabella Aux2
    ''' </summary>
    Public Property Aux2SensorTableModbusAddressCfg() As String
        Get
            Return _Aux2SensorTableModbusAddressCfg
        End Get
        Set(value As String)
            _Aux2SensorTableModbusAddressCfg = value
        End Set
    End Property

    Private _TextModbusAddressCfg As String
    ''' <summary>
    ''' Indirizzo destinazione testo
    ''' </summary>
    Public Property TextModbusAddressCfg() As String
        Get
            Return _TextModbusAddressCfg
        End Get
        Set(value As String)
            _TextModbusAddressCfg = value
        End Set
    End Property

    Private _LogoLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del logo
    ''' </summary>
    Public Property LogoLenCfg As Long?
        Get
            Return _LogoLenCfg
        End Get
        Set(value As Long?)
            _LogoLenCfg = value
        End Set
    End Property

    Private _PressSensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del sensore di pressione
    ''' </summary>
    Public Property PressSensorNameLenCfg As Long?
        Get
            Return _PressSensorNameLenCfg
        End Get
        Set(value As Long?)
            _PressSensorNameLenCfg = value
        End Set
    End Property

    Private _TempSensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del sensore di temperatura
    ''' </summary>
    Public Property TempSensorNameLenCfg As Long?
        Get
            Return _TempSensorNameLenCfg
        End Get
        Set(value As Long?)
            _TempSensorNameLenCfg = value
        End Set
    End Property

    Private _OilSensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del sensore di olio
    ''' </summary>
    Public Property OilSensorNameLenCfg As Long?
        Get
            Return _OilSensorNameLenCfg
        End Get
        Set(value As Long?)
            _OilSensorNameLenCfg = value
        End Set
    End Property

    Private _FuelSensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del carburante
    ''' </summary>
    Public Property FuelSensorNameLenCfg As Long?
        Get
            Return _FuelSensorNameLenCfg
        End Get
        Set(value As Long?)
            _FuelSensorNameLenCfg = value
        End Set
    End Property

    Private _AuxSensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del canale AUX (accessorio)
    ''' </summary>
    Public Property AuxSensorNameLenCfg As Long?
        Get
            Return _AuxSensorNameLenCfg
        End Get
        Set(value As Long?)
            _AuxSensorNameLenCfg = value
        End Set
    End Property

    Private _Aux2SensorNameLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza del nome del canale Aux2 (accessorio)
    ''' </summary>
    Public Property Aux2SensorNameLenCfg As Long?
        Get
            Return _Aux2SensorNameLenCfg
        End Get
        Set(value As Long?)
            _Aux2SensorNameLenCfg = value
        End Set
    End Property

    Private _PressSensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella del sensore di pressione
    ''' </summary>
    Public Property PressSensorTableLenCfg As Long?
        Get
            Return _PressSensorTableLenCfg
        End Get
        Set(value As Long?)
            _PressSensorTableLenCfg = value
        End Set
    End Property

    Private _TempSensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella del sensore di temperatura
    ''' </summary>
    Public Property TempSensorTableLenCfg As Long?
        Get
            Return _TempSensorTableLenCfg
        End Get
        Set(value As Long?)
            _TempSensorTableLenCfg = value
        End Set
    End Property

    Private _OilSensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella del sensore di olio
    ''' </summary>
    Public Property OilSensorTableLenCfg As Long?
        Get
            Return _OilSensorTableLenCfg
        End Get
        Set(value As Long?)
            _OilSensorTableLenCfg = value
        End Set
    End Property

    Private _FuelSensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella del Carburante
    ''' </summary>
    Public Property FuelSensorTableLenCfg As Long?
        Get
            Return _FuelSensorTableLenCfg
        End Get
        Set(value As Long?)
            _FuelSensorTableLenCfg = value
        End Set
    End Property

    Private _AuxSensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella AUX
    ''' </summary>
    Public Property AuxSensorTableLenCfg As Long?
        Get
            Return _AuxSensorTableLenCfg
        End Get
        Set(value As Long?)
            _AuxSensorTableLenCfg = value
        End Set
    End Property

    Private _Aux2SensorTableLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza della tabella Aux2
    ''' </summary>
    Public Property Aux2SensorTableLenCfg As Long?
        Get
            Return _Aux2SensorTableLenCfg
        End Get
        Set(value As Long?)
            _Aux2SensorTableLenCfg = value
        End Set
    End Property

    Private _TextLenCfg As Long? = Nothing
    ''' <summary>
    ''' Lunghezza testo 
    ''' </summary>
    Public Property TextLenCfg As Long?
        Get
            Return _TextLenCfg
        End Get
        Set(value As Long?)
            _TextLenCfg = value
        End Set
    End Property

    Private _ModbusAddressMemoryConfig As String = String.Empty
    ''' <summary>
    ''' contiene tutti gli indirizzi modbus che descrivono la configurazione del display 
    ''' </summary>
    Public Property ModbusAddressMemoryConfig As String
        Get
            Return Me._ModbusAddressMemoryConfig
        End Get
        Set(value As String)
            Me._ModbusAddressMemoryConfig = value
        End Set
    End Property

    Private _PswEn As String
    ''' <summary>
    ''' Enabling password modbus address 
    ''' </summary>
    Public Property PswEn() As String
        Get
            Return _PswEn
        End Get
        Set(value As String)
            _PswEn = value
        End Set
    End Property

    Private _PswUser As String
    ''' <summary>
    ''' User password modbus address 
    ''' </summary>
    Public Property PswUser() As String
        Get
            Return _PswUser
        End Get
        Set(value As String)
            _PswUser = value
        End Set
    End Property

    Private _PswAdv As String
    ''' <summary>
    ''' Advanced password modbus address 
    ''' </summary>
    Public Property PswAdv() As String
        Get
            Return _PswAdv
        End Get
        Set(value As String)
            _PswAdv = value
        End Set
    End Property

    ''' <summary>
    ''' Indica se le password modbus address sono populate
    ''' </summary>
    Public ReadOnly Property IsPswAvailable As Boolean
        Get
            ' True only when all three password addresses are set and non-empty.
            If PswEn Is Nothing Or PswEn = String.Empty Or PswUser Is Nothing Or PswUser = String.Empty Or PswAdv Is Nothing Or PswAdv = String.Empty Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Private _CCPosPayload As Long? = Nothing
    ''' <summary>
    ''' rappresenta la posizione del checksum all'interno del pay load della risposta. 
    ''' Questo valore deve essere valorizzato solo successivo al riconoscimento del dispositivo
    ''' </summary>
    Public Property CCPosPayload As Long?
        Get
            Return _CCPosPayload
        End Get
        Set(value As Long?)
            _CCPosPayload = value
        End Set
    End Property

    Private _FCPosPayload As Long? = Nothing
    ''' <summary>
    '''  rappresenta la posizione del codice funzione all'interno del pay load della risposta
    '''  Questo valore deve essere valorizzato solo successivo al riconoscimento del dispositivo 
    ''' </summary>
    Public Property FCPosPayload As Long?
        Get
            Return _FCPosPayload
        End Get
        Set(value As Long?)
            _FCPosPayload = value
        End Set
    End Property

    Private _CustomerCode As Long? = Nothing
    ''' <summary>
    ''' Valore perse FC07
    ''' </summary>
    Public Property CustomerCode As Long?
        Get
            Return _CustomerCode
        End Get
        Set(value As Long?)
            _CustomerCode = value
        End Set
    End Property

    ''' <summary>
    ''' Together with CustomerCode, this forms the hex suffix of CodiceImmagineModello. Both or
    ''' neither must be set for an image name to be built.
    ''' </summary>
    Private _CodiceFamiglia As Long? = Nothing
    ''' <summary>
    ''' Valore perse FC06.
    ''' </summary>
    Public Property CodiceFamiglia As Long?
        Get
            Return _CodiceFamiglia
        End Get
        Set(value As Long?)
            _CodiceFamiglia = value
        End Set
    End Property

    Private _PswEnValue As Integer = -1
    ''' <summary>
    ''' valore della password enabling
    ''' </summary>
    Public Property PswEnValue As Integer
        Get
            Return _PswEnValue
        End Get
        Set(value As Integer)
            _PswEnValue = value
        End Set
    End Property

    Private _PswUserValue As String
    ''' <summary>
    ''' valore della password user
    ''' </summary>
    Public Property PswUserValue As String
        Get
            Return _PswUserValue
        End Get
        Set(value As String)
            _PswUserValue = value
        End Set
    End Property

    Private _PswAdvValue As String
    ''' <summary>
    ''' valore della password advanced
    ''' </summary>
    Public Property PswAdvValue As String
        Get
            Return _PswAdvValue
        End Get
        Set(value As String)
            _PswAdvValue = value
        End Set
    End Property

    Private _IsPswUserAuthenticated As Boolean = False
    ''' <summary>
    ''' indica se passowrd user è stata autenticata
    ''' </summary>
    Public Property IsPswUserAuthenticated As Boolean
        Get
            Return _IsPswUserAuthenticated
        End Get
        Set(value As Boolean)
            _IsPswUserAuthenticated = value
        End Set
    End Property

    Private _isPswAdvAuthenticated As Boolean = False
    ''' <summary>
    ''' indica se passowrd Advanced è stata autenticata
    ''' </summary>
    Public Property isPswAdvAuthenticated As Boolean
        Get
            Return _isPswAdvAuthenticated
        End Get
        Set(value As Boolean)
            _isPswAdvAuthenticated = value
        End Set
    End Property

    Private _isPswReadingFromDeviceComplete As Boolean = False
    ''' <summary>
    ''' Indica che la lettura delle password dal dispositivo è completata
    ''' </summary>
    Public Property IsPswReadingFromDeviceComplete() As Boolean
        Get
            Return _isPswReadingFromDeviceComplete
        End Get
        Set(value As Boolean)
            _isPswReadingFromDeviceComplete = value
            RaisePropertyChanged("IsPswReadingFromDeviceComplete")
            ' IsCommandReadyTobeSent is computed from this flag and IsChannelOpen, so its change
            ' is raised whenever either input changes.
            RaisePropertyChanged("IsCommandReadyTobeSent")
        End Set
    End Property

    Private _isCommandReadyTobeSent As Boolean = False
    ''' <summary>
    ''' Indica che PER IL DEVICE CORRENTE è possibile inviare i comandi di Prova Circuito e Kill Eventi
    ''' </summary>
    Public Property IsCommandReadyTobeSent() As Boolean
        Get
            ' True only when the channel is open and the passwords have been read from the device.
            Return IsChannelOpen And IsPswReadingFromDeviceComplete
        End Get
        Set(value As Boolean)
            _isCommandReadyTobeSent = value
            RaisePropertyChanged("IsCommandReadyTobeSent")
        End Set
    End Property

    Private _nodoVisibility As Visibility = Visibility.Visible
    ''' <summary>
    ''' Indica se il tag Nodo del Dispositivo deve essere visibile o di collassato
    ''' </summary>
    Public Property NodoVisibility() As Visibility
        Get
            Return _nodoVisibility
        End Get
        Set(value As Visibility)
            _nodoVisibility = value
            RaisePropertyChanged("NodoVisibility")
        End Set
    End Property

    Private _logVisibility As Visibility = Visibility.Collapsed
    ''' <summary>
    ''' Indica se il tag Log del Dispositivo deve essere visibile o di collassato
    ''' </summary>
    Public Property LogVisibility() As Visibility
        Get
            Return _logVisibility
        End Get
        Set(value As Visibility)
            _logVisibility = value
            RaisePropertyChanged("LogVisibility")
        End Set
    End Property

    Private _formeOndaVisibility As Visibility = Visibility.Collapsed
    ''' <summary>
    ''' Indica se il tag FormeOnda del Dispositivo deve essere visibile o di collassato
    ''' </summary>
    Public Property FormeOndaVisibility() As Visibility
        Get
            Return _formeOndaVisibility
        End Get
        Set(value As Visibility)
            _formeOndaVisibility = value
            RaisePropertyChanged("FormeOndaVisibility")
        End Set
    End Property

    Private _datalogIntegratoVisibility As Visibility = Visibility.Collapsed
    ''' <summary>
    ''' Indica se il tag DatalogIntegrato del Dispositivo deve essere visibile o di collassato
    ''' </summary>
    Public Property DatalogIntegratoVisibility() As Visibility
        Get
            Return _datalogIntegratoVisibility
        End Get
        Set(value As Visibility)
            _datalogIntegratoVisibility = value
            RaisePropertyChanged("DatalogIntegratoVisibility")
        End Set
    End Property

    Private _DescrizioneModello As String = Nothing
    ''' <summary>
    ''' Associato dal Service
    ''' </summary>
    Public Property DescrizioneModello As String
        Get
            Return _DescrizioneModello
        End Get
        Set(value As String)
            _DescrizioneModello = value
        End Set
    End Property

    Private _DescrizioneModelloReale As String = Nothing
    ''' <summary>
    ''' infromazioni sul modello "vero"
    ''' </summary>
    Public Property DescrizioneModelloReale As String
        Get
            Return _DescrizioneModelloReale
        End Get
        Set(value As String)
            _DescrizioneModelloReale = value
        End Set
    End Property

    Private _DescrizioneCanale As String = Nothing
    ''' <summary>
    ''' Associato dal Service
    ''' </summary>
    Public Property DescrizioneCanale() As String
        Get
            Return _DescrizioneCanale
        End Get
        Set(value As String)
            _DescrizioneCanale = value
        End Set
    End Property

    ''' <summary>
    ''' Percorso dell'immagine associata all'esito dell'ultima lettura
    ''' </summary>
    Public ReadOnly Property EsitoUltimaLetturaImage() As String
        Get
            ' CByte throws an OverflowException for a status outside 0..255. Status 2 gives
            ' "Images\2.png" under the application base directory.
            Return String.Format("{0}Images\{1}.png", AppDomain.CurrentDomain.BaseDirectory, CByte(EsitoUltimaLettura))
        End Get
    End Property

    ''' <summary>
    ''' Indica il percorso dell'immagine associata dal modello 
    ''' </summary>
    Public ReadOnly Property Image As String
        Get
            ' The model picture is used only when IsModelCorrect holds and an image code can be
            ' built; otherwise void.gif is returned. BaseDirectory is concatenated without a
            ' separator, so the path relies on the trailing backslash it carries.
            If IsModelCorrect AndAlso Not String.IsNullOrEmpty(Me.CodiceImmagineModello) Then
                Return String.Format("{0}Repository\Images\{1}.gif", AppDomain.CurrentDomain.BaseDirectory, Me.CodiceImmagineModello)
            Else
                Return String.Format("{0}Repository\Images\void.gif", AppDomain.CurrentDomain.BaseDirectory)
            End If
        End Get
    End Property

    ''' <summary>
    ''' True se esiste al configurazione modbus address per la paging.
    ''' </summary>
    Public ReadOnly Property IsModbusAddressMemoryConfig As Boolean
        Get
            ' VB treats Nothing as equal to String.Empty in this comparison, so a Nothing
            ' configuration also gives False.
            If Me.ModbusAddressMemoryConfig <> String.Empty Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public ReadOnly Property IsConnected As Boolean
        Get
            If EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.COMMUNICATION_STATUS_OK Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Private _isChannelOpen As Boolean = False
    ''' <summary>
    ''' Indica se il canale associato al dispositivo corrente è aperto
    ''' </summary>
    Public Property IsChannelOpen As Boolean
        Get
            Return _isChannelOpen
        End Get
        Set(value As Boolean)
            Me._isChannelOpen = value
            RaisePropertyChanged("IsChannelOpen")
            ' Same reason as for IsPswReadingFromDeviceComplete. A new input to
            ' IsCommandReadyTobeSent needs the same extra notification.
            RaisePropertyChanged("IsCommandReadyTobeSent")
        End Set
    End Property

    ''' <summary>
    ''' Indica se è possibile effettuare un aggiornamento firmware sul device selezionato
    ''' </summary>
    Public ReadOnly Property IsButtonFwUpdateEnabled As Boolean
        Get
            ' Whitespace-only parameters also disable the update.
            If String.IsNullOrEmpty(_FwUpdateParametri) Or String.IsNullOrWhiteSpace(_FwUpdateParametri) Then
                Return False
            End If

            Return True
        End Get
    End Property

    ''' <summary>
    ''' Indica se è possibile effettuare un Set Clock sul dispositivo selezionato
    ''' </summary>
    Public ReadOnly Property IsSetClockEnabled As Boolean
        Get
            Try
                ' Every read queries the model and replaces MeasureSetClock as a side effect. A
                ' binding that reads this property therefore also refreshes MeasureSetClock.
                MeasureSetClock = Model.selectMisura(Me.IdDispositivo, 3339L, Application.InteractionLayer.User.Culture)
                ' Enabled only for a measure with a non-zero IdMisura and an IndirizzoModbus. A
                ' Nothing in either counts as not available instead of throwing.
                If Not MeasureSetClock Is Nothing AndAlso If(MeasureSetClock.IdMisura IsNot Nothing, MeasureSetClock.IdMisura <> 0, False) AndAlso If(MeasureSetClock.IndirizzoModbus IsNot Nothing, True, False) Then
                    Return True
                Else
                    MeasureSetClock = Nothing
                    Return False
                End If
            Catch ex As Exception
                ' If the query throws, MeasureSetClock keeps the value it had before this read.
                ' The False branch above, by contrast, clears it.
                Return False
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Misura associata al ClockSet
    ''' </summary>
    Public Property MeasureSetClock As Measure = Nothing

    ''' <summary>
    ''' Misura associata al Numero Seriale
    ''' </summary>
    Public Property MeasureSerialNumber As Measure = Nothing

    ''' <summary>
    ''' Ritorna la Descrizione Universalmene Valida senza spazi
    ''' </summary>
    ''' <returns>Descrizione senza spazi e accenti</returns>
    Public ReadOnly Property DescrizioneUnentify As String
        Get
            If Me.Descrizione Is Nothing Then
                Return String.Empty
            Else
                ' Spaces become underscores and the listed lowercase accented letters are
                ' replaced, so "Quadro è nuovo" gives "Quadro_e_nuovo". Uppercase accented letters
                ' and all other characters pass through unchanged.
                Return Me.Descrizione.Replace(" ", "_").Replace("à", "a").Replace("è", "e").Replace("é", "e").Replace("ì", "a").Replace("ò", "o").Replace("ù", "u")
            End If
        End Get
    End Property

    ''' <summary>
    ''' Indica se il Modello associato al dispositivo è corretto.
    ''' </summary>
    Public ReadOnly Property IsModelCorrect As Boolean
        Get
            ' Reports False only when a code is set, IdModello is positive, the model read from
            ' the device is known and the two ids differ, for example IdModello 5 against
            ' IdModelloReale 7. Before the device model has been read it returns True.
            If Not Me.Codice Is Nothing AndAlso Not String.IsNullOrEmpty(Me.Codice) AndAlso Me.IdModello > 0 Then
                If IdModelloReale IsNot Nothing Then
                    Return (Me.IdModello = IdModelloReale)
                End If
            End If
            Return True
        End Get
    End Property

    Public ReadOnly Property CodiceImmagineModello As String
        Get
            If Not String.IsNullOrEmpty(_Codice) AndAlso Me.CodiceFamiglia.HasValue AndAlso Me.CustomerCode.HasValue Then
                ' Appends family and customer code as uppercase hex, each padded to two digits.
                ' Codice "ABC" with family 10 and customer 3 gives "ABC0A03". PadLeft only pads,
                ' so a value above 255 yields more than two digits.
                Return _Codice & Hex(CodiceFamiglia).ToString.PadLeft(2, "0"c) & Hex(CustomerCode).ToString.PadLeft(2, "0"c)
            ElseIf Not String.IsNullOrEmpty(_Codice) AndAlso Not Me.CodiceFamiglia.HasValue AndAlso Not Me.CustomerCode.HasValue Then
                ' With neither code read, the suffix "xxxx" takes the place of the four hex
                ' digits. When only one of the two is set, the result is empty and Image falls
                ' back to void.gif.
                Return _Codice & "xxxx"
            Else
                Return String.Empty
            End If
        End Get
    End Property

    ''' <summary>
    ''' Trend e altri parametri associati alla tipologia di trend del dispositivo
    ''' </summary>
    Public Property TrendMeasureSettingsList As List(Of TrendMeasureSettings) = Nothing

    Private _numeroRevisione As Long = -1
    ''' <summary>
    ''' Indica il numero della revisione
    ''' </summary>
    Public Property NumeroRevisione() As Long
        Get
            Return Me._numeroRevisione
        End Get
        Set(value As Long)
            Me._numeroRevisione = value
            RaisePropertyChanged("NumeroRevisione")
        End Set
    End Property

    Private _numeroSeriale As Long = -1
    ''' <summary>
    ''' Indica il numero seriale
    ''' </summary>
    Public Property NumeroSeriale() As Long
        Get
            Return _numeroSeriale
        End Get
        Set(value As Long)
            _numeroSeriale = value
            RaisePropertyChanged("NumeroSeriale")
        End Set
    End Property

    Private _isDeviceRecognized As Boolean = True
    ''' <summary>
    ''' Indica se il dispositivo è stato riconosciuto
    ''' </summary>
    Public Property IsDeviceRecognized() As Boolean
        Get
            Return _isDeviceRecognized
        End Get
        Set(value As Boolean)
            _isDeviceRecognized = value
            RaisePropertyChanged("IsDeviceRecognized")
        End Set
    End Property

    Private _isResetDeviceModel As Boolean = False
    Public Property IsResetDeviceModel() As Boolean
        Get
            Return Me._isResetDeviceModel
        End Get
        Set(value As Boolean)
            Me._isResetDeviceModel = value
        End Set
    End Property

    Public Property CanWriteParams As Boolean = False

    Private _idModelloMisuraParAuth As String
    ''' <summary>
    ''' Testo contenente Id Misura e valori Parole Chiave da modificare
    ''' </summary>
    Public Property IdModelloMisuraParAuth() As String
        Get
            Return _idModelloMisuraParAuth
        End Get
        Set(value As String)
            _idModelloMisuraParAuth = value
            ' Both derived values are reset before parsing, so an id and values from a previous
            ' text never survive. Text without ";" leaves id 0 and an empty list, so a lone "12"
            ' yields id 0.
            _idMMParAuth = 0
            _listParAuthValues = New List(Of String)

            If Not String.IsNullOrEmpty(_idModelloMisuraParAuth) AndAlso _idModelloMisuraParAuth.Contains(";") Then
                ' The first field becomes the id through implicit conversion to Integer. A
                ' non-numeric first field therefore throws out of the setter after the raw text
                ' has already been stored. The remaining fields are kept without trimming: "12;
                ' a;b" gives id 12 and the values " a" and "b".
                _idMMParAuth = _idModelloMisuraParAuth.Split(";"c)(0).Trim()
                _listParAuthValues = _idModelloMisuraParAuth.Split(";"c).ToList()
                _listParAuthValues.RemoveAt(0)
            End If
        End Set
    End Property

    Private _idMMParAuth As Integer = 0
    Public ReadOnly Property IdMMParAuth As Integer
        Get
            Return _idMMParAuth
        End Get
    End Property

    ''' <summary>
    ''' Set only through IdModelloMisuraParAuth, so it is Nothing until that property has been
    ''' assigned once.
    ''' </summary>
    Private _listParAuthValues As List(Of String) = Nothing
    Public ReadOnly Property ListParAuthValues As List(Of String)
        Get
            Return _listParAuthValues
        End Get
    End Property

    Private _listLanguageCodesCompatible As List(Of String) = Nothing
    Public ReadOnly Property ListLanguageCodesCompatible As List(Of String)
        Get
            Return _listLanguageCodesCompatible
        End Get
    End Property

    Private _currentLanguageCode As Byte = 0
    ''' <summary>
    ''' Contiene il Language Code corrente
    ''' </summary>
    Public Property CurrentLanguageCode As Byte
        Get
            Return _currentLanguageCode
        End Get
        Set(value As Byte)
            _currentLanguageCode = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Costruttore che inizializza la classe con i valori di default
    ''' </summary>
    Public Sub New()
        ' Most assignments repeat the field initializers. _MeasureSetClock, _MeasureSerialNumber,
        ' _TrendMeasureSettingsList and _CanWriteParams are the backing fields VB generates for
        ' the auto-properties. Visibility flags, limits and the fields starting at -1 keep their
        ' initializers.
        MyBase.New()
        Me._IdModelloReale = Nothing
        Me._ContatoriEventi = Nothing
        Me._Allarme = Nothing
        Me._NumeroEventi = Nothing
        Me._NumeroEventiDaScaricare = Nothing
        Me._FunzioneLettura = Nothing
        Me._PuntatoriEventi = Nothing
        Me._ModelloContatoriEventi = Nothing
        Me._ComandoReboot = Nothing
        Me._ValoreReboot = Nothing
        Me._EventiLen = Nothing
        Me._EventiMax = Nothing
        Me._IdComandoResetEventi = Nothing
        Me._Codice = Nothing
        Me._Log = 0
        Me._DatalogIntegrato = 0
        Me._FwUpdateParametri = String.Empty
        Me._LogoModbusAddressCfg = Nothing
        Me._PressSensorNameModbusAddressCfg = Nothing
        Me._TempSensorNameModbusAddressCfg = Nothing
        Me._OilSensorNameModbusAddressCfg = Nothing
        Me._FuelSensorNameModbusAddressCfg = Nothing
        Me._AuxSensorNameModbusAddressCfg = Nothing
        Me._Aux2SensorNameModbusAddressCfg = Nothing
        Me._PressSensorTableModbusAddressCfg = Nothing
        Me._TempSensorTableModbusAddressCfg = Nothing
        Me._OilSensorTableModbusAddressCfg = Nothing
        Me._FuelSensorTableModbusAddressCfg = Nothing
        Me._AuxSensorTableModbusAddressCfg = Nothing
        Me._Aux2SensorTableModbusAddressCfg = Nothing
        Me._TextModbusAddressCfg = Nothing
        Me._LogoLenCfg = Nothing
        Me._PressSensorNameLenCfg = Nothing
        Me._TempSensorNameLenCfg = Nothing
        Me._OilSensorNameLenCfg = Nothing
        Me._FuelSensorNameLenCfg = Nothing
        Me._AuxSensorNameLenCfg = Nothing
        Me._Aux2SensorNameLenCfg = Nothing
        Me._PressSensorTableLenCfg = Nothing
        Me._TempSensorTableLenCfg = Nothing
        Me._OilSensorTableLenCfg = Nothing
        Me._FuelSensorTableLenCfg = Nothing
        Me._AuxSensorTableLenCfg = Nothing
        Me._Aux2SensorTableLenCfg = Nothing
        Me._TextLenCfg = Nothing
        Me._ModbusAddressMemoryConfig = String.Empty
        Me._PswEn = Nothing
        Me._PswUser = Nothing
        Me._PswAdv = Nothing
        Me._CCPosPayload = Nothing
        Me._FCPosPayload = Nothing
        Me._CustomerCode = Nothing
        Me._CodiceFamiglia = Nothing
        Me._PswEnValue = -1
        Me._PswUserValue = Nothing
        Me._PswAdvValue = Nothing
        Me._IsPswUserAuthenticated = False
        Me._isPswAdvAuthenticated = False
        Me._DescrizioneModello = Nothing
        Me._DescrizioneModelloReale = Nothing
        Me._DescrizioneCanale = Nothing
        Me._MeasureSetClock = Nothing
        Me._MeasureSerialNumber = Nothing
        Me._TrendMeasureSettingsList = Nothing
        Me._CanWriteParams = False
        ' Unlike its initializer, this gives an empty list, so ListLanguageCodesCompatible is not
        ' Nothing on a new Device.
        Me._listLanguageCodesCompatible = New List(Of String)
    End Sub

    Public Overrides Function ToString() As String
        ' Gives "Device [12] Quadro A". Without a description the text ends with the bracket and a
        ' space.
        Return String.Format("Device [{0}] {1}", Me.IdDispositivo.ToString(), IIf(Not Me.Descrizione Is Nothing, Me.Descrizione, String.Empty))
    End Function

    Public Overrides Function Equals(obj As Object) As Boolean
        If obj Is Nothing Then
            Return False
        ElseIf obj.GetType().Equals(GetType(Device)) Then
            Return CType(obj, Device).IdDispositivo = Me.IdDispositivo
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Ritorna il massimo valore associato all'unità di misura
    ''' </summary>
    Public Function getMaxValue(ByVal um As String) As Long
        ' 100 is returned when the unit matches no token, and also when um is Nothing or the
        ' chosen limit is Nothing. In those two cases the call or the conversion to Long throws,
        ' and the catch resets the result to 100.
        Dim ris As Long = 100

        Try
            ' Order matters because "VAR" contains "VA", and "VA" contains both "V" and "A", so
            ' the longer tokens must be tested first. For example, "kVAR" gives KVAR_Max, "kVA"
            ' gives KVA_Max and "kW" gives W_Max. Contains is case-sensitive, so a lowercase unit
            ' such as "kvar" matches no branch and keeps 100.
            If um.Contains("VAR") Then
                ris = Me.KVAR_Max
            ElseIf um.Contains("VA") Then
                ris = Me.KVA_Max
            ElseIf um.Contains("W") Then
                ris = Me.W_Max
            ElseIf um.Contains("A") Then
                ris = Me.A_Max
            ElseIf um.Contains("V") Then
                ris = Me.V_Max
            End If

        Catch ex As Exception
            ris = 100
        End Try

        Return ris
    End Function

    Public Sub SetLanguageCodesList(listLangCodes As String)
        ' Builds a new list, so references obtained earlier keep the old codes. "it, en ,fr" gives
        ' "it", "en" and "fr". An empty string gives one empty code, and Nothing throws.
        Me._listLanguageCodesCompatible = New List(Of String)(listLangCodes.Split(","c).Select(Function(p) p.Trim()))
    End Sub

#Region "Notify"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Bindings match the name as text, so renaming a property requires changing every string
    ''' passed here for it.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

#End Region

    Public Function Copy() As Device
        ' Initializers run in the order written. Nodo is assigned after IdCanale, so it overwrites
        ' any node the IdCanale setter forced from the channel type. Only these six fields are
        ' carried over. IdModello is not, so the copy keeps the default panel visibilities, limits
        ' and password state. Assigning IdCanale also repeats the channel lookup.
        Return New Device With {.IdCanale = IdCanale, .IdDispositivo = IdDispositivo, .CodiceModello = CodiceModello, .Descrizione = Descrizione, .Nodo = Nodo, .NumeroRevisione = NumeroRevisione}
    End Function

    Public Function isObjectDifferent(dtemp As Device) As Boolean
        ' Compares exactly the six fields Copy carries, so a Copy taken earlier can be checked
        ' against the current object to see whether anything was edited. dtemp must not be
        ' Nothing. VB string comparison treats Nothing and an empty string as equal, so a change
        ' between the two is not reported for CodiceModello or Descrizione.
        Return Me.IdCanale <> dtemp.IdCanale OrElse Me.IdDispositivo <> dtemp.IdDispositivo OrElse Me.CodiceModello <> dtemp.CodiceModello OrElse _
            Me.Descrizione <> dtemp.Descrizione OrElse Not Nullable.Equals(Me.Nodo, dtemp.Nodo) OrElse Me.NumeroRevisione <> dtemp.NumeroRevisione
    End Function
End Class

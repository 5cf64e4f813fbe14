' Loads device records and device commands from a SQLite database and writes device records back.
' The command lookup runs one hand-built SQL query on its own connection. The device readers go
' through Dispositivo_CRUD_TableAdapter: each row becomes a Device via getDevice, and then
' fourteen address/length pairs are filled from selectCfg. Every method catches any exception,
' logs it with the method name through _log and returns Nothing, or leaves the save incomplete.
' Connections, commands, adapters and tables are released in Finally. Saving tries an update first
' and falls back to an insert when no row was changed.
Imports System.Collections.ObjectModel
Imports System.Data.SQLite
Imports System.IO.Ports
Imports Common
Imports QuavaTo.DataSetTableAdapters

Partial Public Class Model


#Region "CRUDs"
#Region "Comandi"
#Region "Read"
    ''' <summary>
    ''' Resolves one command for one device and returns it as a Command. The device's channel, model
    ''' and family are joined to the Comando table, and the command's fields come from the first
    ''' matching level. Returns Nothing when no row matches and also when anything fails, so callers
    ''' cannot tell "not found" from an error. The culture string picks which description column is
    ''' read.
    ''' </summary>
    Public Shared Function selectComandoByIdComando(ByVal idDispositivo As Long,
                                                    ByVal idComando As Long,
                                                    ByVal culture As String) As Command
        Dim cnn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing
        Dim idDevice As Nullable(Of Long) = Nothing
        Dim innerIdDevice As Nullable(Of Long) = Nothing
        Dim indirizzoModbus As String = Nothing
        ' These initial values matter only if no row is read, and in that case res stays Nothing
        ' and they are never used.
        Dim valore As Nullable(Of Long) = 0
        Dim descrizioneInizialeComando As String = Nothing
        Dim innerIdComando As Long = 0
        Dim res As Command = Nothing
        Try
            ' A new connection is opened on each call from the application settings and is closed
            ' and disposed in Finally, so no connection is shared between calls.
            cnn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cnn.Open()
            cmd = New SQLiteCommand(cnn)
            ' The SQL is plain text with values formatted in. The two ids are Long values rendered
            ' with ToString. The culture is wrapped in square brackets with any ] doubled, so it
            ' is read as a single quoted column name. For example, culture it-IT becomes [it-IT],
            ' and that column is returned as Descrizione.
            cmd.CommandType = CommandType.Text
            ' Each CASE takes the first non-NULL value in the order CC1, CC2, CC3. CC1 holds
            ' Comando rows tied to the device's IdModello, CC2 rows tied to its CodiceModello, and
            ' CC3 rows tied to its IdFamiglia. For example, if a command has a row for the
            ' device's model and another for its family, the CC1 values win. Psw falls back to 0
            ' in SQL rather than NULL.
            cmd.CommandText = String.Format("SELECT	D.IdDispositivo," _
                                            & "D.IndirizzoNodo," _
                                            & "CA.ProtocolloModbus," _
                                            & "		CASE" _
                                            & "			WHEN CC1.IdComando IS NOT NULL THEN CC1.IdComando" _
                                            & "			WHEN CC2.IdComando IS NOT NULL THEN CC2.IdComando" _
                                            & "			WHEN CC3.IdComando IS NOT NULL THEN CC3.IdComando" _
                                            & "			ELSE NULL" _
                                            & "		END AS IdComando," _
                                            & "		CASE" _
                                            & "			WHEN CC1.IndirizzoModbus IS NOT NULL THEN CC1.IndirizzoModbus" _
                                            & "			WHEN CC2.IndirizzoModbus IS NOT NULL THEN CC2.IndirizzoModbus" _
                                            & "			WHEN CC3.IndirizzoModbus IS NOT NULL THEN CC3.IndirizzoModbus" _
                                            & "			ELSE NULL" _
                                            & "		END AS IndirizzoModbus," _
                                            & "		CASE" _
                                            & "			WHEN CC1.Valore IS NOT NULL THEN CC1.Valore" _
                                            & "			WHEN CC2.Valore IS NOT NULL THEN CC2.Valore" _
                                            & "			WHEN CC3.Valore IS NOT NULL THEN CC3.Valore" _
                                            & "			ELSE NULL" _
                                            & "		END AS Valore," _
                                            & "		CASE" _
                                            & "			WHEN CC1.{0} IS NOT NULL THEN CC1.{0}" _
                                            & "			WHEN CC2.{0} IS NOT NULL THEN CC2.{0}" _
                                            & "			WHEN CC3.{0} IS NOT NULL THEN CC3.{0}" _
                                            & "			ELSE NULL" _
                                            & "		END AS Descrizione, " & vbCrLf _
                                            & "		CASE" _
                                            & "			WHEN CC1.IdModelloComando IS NOT NULL THEN CC1.IdModelloComando" _
                                            & "			WHEN CC2.IdModelloComando IS NOT NULL THEN CC2.IdModelloComando" _
                                            & "			WHEN CC3.IdModelloComando IS NOT NULL THEN CC3.IdModelloComando" _
                                            & "			ELSE NULL" _
                                            & "		END AS IdModelloComando, " & vbCrLf _
                                            & "		CASE" _
                                            & "			WHEN CC1.Psw IS NOT NULL THEN CC1.Psw" _
                                            & "			WHEN CC2.Psw IS NOT NULL THEN CC2.Psw" _
                                            & "			WHEN CC3.Psw IS NOT NULL THEN CC3.Psw" _
                                            & "			ELSE 0" _
                                            & "		END AS Psw " & vbCrLf _
                                            & "FROM Comando AS C" _
                                            & "		INNER JOIN Dispositivo AS D ON C.IdComando=C.IdComando" _
                                            & "		INNER JOIN Canale AS CA ON D.IdCanale=CA.IdCanale" _
                                            & "		INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello" _
                                            & "		LEFT JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS CC1 ON MD.IdModello=CC1.IdModello AND C.IdComando=CC1.IdComando" _
                                            & "		LEFT JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS CC2 ON MD.CodiceModello=CC2.CodiceModello AND C.IdComando=CC2.IdComando" _
                                            & "		LEFT JOIN (SELECT * FROM Comando WHERE CodiceModello IS NULL AND IdModello IS NULL) AS CC3 ON MD.IdFamiglia=CC3.IdFamiglia AND C.IdComando=CC3.IdComando " & vbCrLf _
                                            & "WHERE D.IdDispositivo={1} AND C.IdComando={2} " _
                                            & "ORDER BY IdModelloComando", "[" & culture.Replace("]", "]]") & "]", idDispositivo.ToString, idComando.ToString)
            ' Result columns by position are 0 IdDispositivo, 1 IndirizzoNodo, 2 ProtocolloModbus,
            ' 3 IdComando, 4 IndirizzoModbus, 5 Valore, 6 Descrizione, 7 IdModelloComando and 8
            ' Psw. The reads below depend on this order.
            reader = cmd.ExecuteReader()
            If reader IsNot Nothing Then
                ' When several rows match, only the first one is used because of Exit Do. Rows are
                ' sorted by IdModelloComando ascending, and SQLite puts NULL before any other
                ' value in that order.
                Do While reader.Read()
                    With reader
                        ' Each nullable column is checked before it is read, so a NULL becomes
                        ' Nothing for the Nullable and string fields and 0 for the two Long
                        ' fields.
                        If Not .IsDBNull(1) Then
                            idDevice = .GetInt64(1) 'INDIRIZZO NODO DISPOSITIVO COLLEGATO AL CANALE. SERVE PER DEVICES COLLEGATI DOPO UN CONVERTITORE
                        Else
                            idDevice = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            innerIdDevice = .GetInt64(2) 'PROTOCOLLO MODBUS DEL CANALE
                        Else
                            innerIdDevice = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            ' This overwrites the ByVal parameter with the resolved id. The
                            ' caller's variable is not affected, and the WHERE clause has already
                            ' used the original value.
                            idComando = .GetInt64(3) 'ID COMANDO (CAMPO N_COMANDO NELLA TABELLA RESPONSE DEL DATALOGGER)
                        Else
                            idComando = 0
                        End If
                        If Not .IsDBNull(4) Then
                            indirizzoModbus = .GetString(4) 'INDIRIZZO MODBUS DEL COMANDO
                        Else
                            indirizzoModbus = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            valore = .GetInt64(5) 'VALORE DEL COMANDO
                        Else
                            valore = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            descrizioneInizialeComando = .GetString(6) 'DESCRIZIONE DEL COMANDO
                        Else
                            descrizioneInizialeComando = Nothing
                        End If
                        ' Column 7 is not read here; it only drives the ORDER BY. Column 8 is Psw,
                        ' which the query already defaults to 0, so the IsDBNull branch acts only
                        ' as a second guard.
                        If Not .IsDBNull(8) Then
                            innerIdComando = .GetInt64(8) 'PSW COMANDO. COMANDI DA INVIARE SEZIONE_PRESENTAZIONE_LOGGER E NUMERO_TELEFONICO_CHIAMANTE in TABELLA CONFIGURAZIONI
                        Else
                            innerIdComando = 0
                        End If

                        ' The device id passed in is used instead of column 0; the two are equal
                        ' because of the WHERE filter.
                        res = New Command(idDispositivo, idDevice, innerIdDevice, indirizzoModbus, valore, descrizioneInizialeComando, innerIdComando)
                        Exit Do
                    End With
                Loop
            End If
        Catch ex As Exception
            ' Any failure goes here: opening the connection, running the SQL, or a Get call that
            ' does not match the stored type. The Command is discarded and the error is logged
            ' with the method name, message and stack trace.
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Cleanup runs in the order reader, command, connection. Each step is null-checked
            ' because the exception may come before that object was created.
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing

            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            cnn = Nothing
        End Try
        Return res
    End Function
#End Region
#End Region


#Region "Combobox"
    ''' <summary>
    ''' Builds the list of serial ports for a combobox, with each port name used as both key and
    ''' text. If selectedCOM is not among the ports found now, it is put first so a saved choice
    ''' still shows. For example, with ports COM1 and COM3 and selectedCOM COM5, the result is COM5,
    ''' COM1, COM3.
    ''' </summary>
    Public Shared Function selectCOM(ByVal selectedCOM As String) As ObservableCollection(Of ComboboxListValue)
        Dim list As ObservableCollection(Of ComboboxListValue) = Nothing
        Dim b As Boolean = False
        Try
            list = New ObservableCollection(Of ComboboxListValue)
            ' SerialPort.GetPortNames gives the port names currently known to the system. The list
            ' is rebuilt on every call, and an empty system yields an empty list before the check
            ' below.
            For Each scannedCOM As String In SerialPort.GetPortNames
                list.Add(New ComboboxListValue(scannedCOM, scannedCOM))
                ' Only records whether the saved port is present; the loop still adds every
                ' scanned port.
                If scannedCOM = selectedCOM Then
                    b = True
                End If
            Next
            ' VB string comparison treats Nothing as equal to String.Empty, so a Nothing or empty
            ' selectedCOM adds nothing. A missing port is inserted at index 0 instead of appended.
            If selectedCOM <> String.Empty And Not b Then
                list.Insert(0, New ComboboxListValue(selectedCOM, selectedCOM))
            End If
        Catch ex As Exception
            ' On failure the whole list is dropped, so callers must handle Nothing as well as an
            ' empty collection.
            list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return list
    End Function
#End Region

#Region "Device"
    ''' <summary>
    ''' Returns every device from the adapter's default query. Each Device is built by getDevice and
    ''' then given fourteen configuration pairs from selectCfg. Returns an empty collection when
    ''' there are no rows and Nothing when anything throws.
    ''' </summary>
    Public Shared Function selectAllDispositivo() As ObservableCollection(Of Device)
        Dim resList As ObservableCollection(Of Device) = Nothing
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Dispositivo_CRUDDataTable = Nothing
        Dim device As Device = Nothing
        Try
            resList = New ObservableCollection(Of Device)()
            adapter = New Dispositivo_CRUD_TableAdapter()
            ' GetData fills a new typed table. All rows are read before any Device is built.
            dt = adapter.GetData()
            ' A Nothing or empty table skips the loop, so the caller gets the empty collection
            ' created above rather than Nothing.
            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each rowDev As DataSet.Dispositivo_CRUDRow In dt.Rows
                    ' getDevice maps one Dispositivo_CRUD row to a Device. The configuration
                    ' lookups below run only if it returns an object.
                    device = getDevice(rowDev)
                    If device IsNot Nothing Then
                        With device
                            ' selectCfg is used as returning a two-item array: index 0 is the
                            ' Modbus address string and index 1 is a length as text. Long.Parse
                            ' throws if the length is missing or not numeric, and that sends the
                            ' whole method to Catch, so one bad entry on one device loses the
                            ' entire list.
                            Dim cfg As String() = selectCfg(.IdDispositivo, "LOGO")
                            .LogoModbusAddressCfg = cfg(0)
                            .LogoLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_PRESS")
                            .PressSensorNameModbusAddressCfg = cfg(0)
                            .PressSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_TEMP")
                            .TempSensorNameModbusAddressCfg = cfg(0)
                            .TempSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_OLIO")
                            .OilSensorNameModbusAddressCfg = cfg(0)
                            .OilSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_CARB")
                            .FuelSensorNameModbusAddressCfg = cfg(0)
                            .FuelSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX")
                            .AuxSensorNameModbusAddressCfg = cfg(0)
                            .AuxSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX2")
                            .Aux2SensorNameModbusAddressCfg = cfg(0)
                            .Aux2SensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_PRESS")
                            .PressSensorTableModbusAddressCfg = cfg(0)
                            .PressSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_TEMP")
                            .TempSensorTableModbusAddressCfg = cfg(0)
                            .TempSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_OLIO")
                            .OilSensorTableModbusAddressCfg = cfg(0)
                            .OilSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_CARB")
                            .FuelSensorTableModbusAddressCfg = cfg(0)
                            .FuelSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX")
                            .AuxSensorTableModbusAddressCfg = cfg(0)
                            .AuxSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX2")
                            .Aux2SensorTableModbusAddressCfg = cfg(0)
                            .Aux2SensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "TEXT")
                            .TextModbusAddressCfg = cfg(0)
                            .TextLenCfg = Long.Parse(cfg(1))
                        End With
                    End If
                    ' The add sits outside the If, so a row that getDevice turns into Nothing
                    ' still adds a Nothing entry and keeps the list the same length as the table.
                    resList.Add(device)
                Next
            End If
        Catch ex As Exception
            ' Even devices already built are discarded. A partial list is never returned.
            resList = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            ' The typed table and adapter are disposed whether or not loading succeeded. The
            ' Device objects built from them stay in resList.
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try
        Return resList
    End Function

    ''' <summary>
    ''' Same as selectAllDispositivo, but the rows come from the adapter's GetDataByConEventi query.
    ''' Each device gets the same fourteen selectCfg pairs, and the empty and failure results follow
    ''' the same rules.
    ''' </summary>
    Public Shared Function selectAllDispositivoWithEvents() As ObservableCollection(Of Device)
        Dim resList As ObservableCollection(Of Device) = Nothing
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Dispositivo_CRUDDataTable = Nothing
        Dim device As Device = Nothing
        Try
            resList = New ObservableCollection(Of Device)()
            adapter = New Dispositivo_CRUD_TableAdapter()
            ' The only difference from selectAllDispositivo; everything below repeats its mapping
            ' step by step.
            dt = adapter.GetDataByConEventi()
            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each rowDev As DataSet.Dispositivo_CRUDRow In dt.Rows
                    device = getDevice(rowDev)
                    If device IsNot Nothing Then
                        With device
                            ' Same selectCfg contract as in selectAllDispositivo: a non-numeric
                            ' length throws and discards the whole list.
                            Dim cfg As String() = selectCfg(.IdDispositivo, "LOGO")
                            .LogoModbusAddressCfg = cfg(0)
                            .LogoLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_PRESS")
                            .PressSensorNameModbusAddressCfg = cfg(0)
                            .PressSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_TEMP")
                            .TempSensorNameModbusAddressCfg = cfg(0)
                            .TempSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_OLIO")
                            .OilSensorNameModbusAddressCfg = cfg(0)
                            .OilSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_CARB")
                            .FuelSensorNameModbusAddressCfg = cfg(0)
                            .FuelSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX")
                            .AuxSensorNameModbusAddressCfg = cfg(0)
                            .AuxSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX2")
                            .Aux2SensorNameModbusAddressCfg = cfg(0)
                            .Aux2SensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_PRESS")
                            .PressSensorTableModbusAddressCfg = cfg(0)
                            .PressSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_TEMP")
                            .TempSensorTableModbusAddressCfg = cfg(0)
                            .TempSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_OLIO")
                            .OilSensorTableModbusAddressCfg = cfg(0)
                            .OilSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_CARB")
                            .FuelSensorTableModbusAddressCfg = cfg(0)
                            .FuelSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX")
                            .AuxSensorTableModbusAddressCfg = cfg(0)
                            .AuxSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX2")
                            .Aux2SensorTableModbusAddressCfg = cfg(0)
                            .Aux2SensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "TEXT")
                            .TextModbusAddressCfg = cfg(0)
                            .TextLenCfg = Long.Parse(cfg(1))
                        End With
                    End If
                    ' Nothing entries from getDevice are kept here as well.
                    resList.Add(device)
                Next
            End If
        Catch ex As Exception
            resList = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try
        Return resList
    End Function

    ''' <summary>
    ''' Like selectAllDispositivo, but devType chooses which adapter query fills the table. Any enum
    ''' value not handled below leaves the table as Nothing, so the result is an empty collection
    ''' and not an error.
    ''' </summary>
    Public Shared Function selectAllDispositivoWith(ByVal devType As DEVICE_TYPE_READ) As ObservableCollection(Of Device)
        Dim resList As ObservableCollection(Of Device) = Nothing
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Dispositivo_CRUDDataTable = Nothing
        Dim device As Device = Nothing
        Try
            resList = New ObservableCollection(Of Device)()
            adapter = New Dispositivo_CRUD_TableAdapter()
            ' The three branches map WITH_LOG, WITH_BUILTIN_MEM and WITH_LOG_AND_BUILTIN_MEM to
            ' their own GetDataBy query. There is no Else branch.
            If devType = DEVICE_TYPE_READ.WITH_LOG Then
                dt = adapter.GetDataByConLog()
            ElseIf devType = DEVICE_TYPE_READ.WITH_BUILTIN_MEM Then
                dt = adapter.GetDataByConMemInt()
            ElseIf devType = DEVICE_TYPE_READ.WITH_LOG_AND_BUILTIN_MEM Then
                dt = adapter.GetDataByConLogEMemInt()
            End If
            ' Also covers an unhandled devType: dt is still Nothing, the loop is skipped and the
            ' empty collection is returned.
            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each rowDev As DataSet.Dispositivo_CRUDRow In dt.Rows
                    device = getDevice(rowDev)
                    If device IsNot Nothing Then
                        With device
                            ' Same fourteen selectCfg pairs as in the other list readers, with the
                            ' same all-or-nothing failure.
                            Dim cfg As String() = selectCfg(.IdDispositivo, "LOGO")
                            .LogoModbusAddressCfg = cfg(0)
                            .LogoLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_PRESS")
                            .PressSensorNameModbusAddressCfg = cfg(0)
                            .PressSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_TEMP")
                            .TempSensorNameModbusAddressCfg = cfg(0)
                            .TempSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_OLIO")
                            .OilSensorNameModbusAddressCfg = cfg(0)
                            .OilSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_CARB")
                            .FuelSensorNameModbusAddressCfg = cfg(0)
                            .FuelSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX")
                            .AuxSensorNameModbusAddressCfg = cfg(0)
                            .AuxSensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "N_AUX2")
                            .Aux2SensorNameModbusAddressCfg = cfg(0)
                            .Aux2SensorNameLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_PRESS")
                            .PressSensorTableModbusAddressCfg = cfg(0)
                            .PressSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_TEMP")
                            .TempSensorTableModbusAddressCfg = cfg(0)
                            .TempSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_OLIO")
                            .OilSensorTableModbusAddressCfg = cfg(0)
                            .OilSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_CARB")
                            .FuelSensorTableModbusAddressCfg = cfg(0)
                            .FuelSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX")
                            .AuxSensorTableModbusAddressCfg = cfg(0)
                            .AuxSensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "T_AUX2")
                            .Aux2SensorTableModbusAddressCfg = cfg(0)
                            .Aux2SensorTableLenCfg = Long.Parse(cfg(1))
                            cfg = selectCfg(.IdDispositivo, "TEXT")
                            .TextModbusAddressCfg = cfg(0)
                            .TextLenCfg = Long.Parse(cfg(1))
                        End With
                    End If
                    ' Nothing entries from getDevice are kept here as well.
                    resList.Add(device)
                Next
            End If
        Catch ex As Exception
            ' The list is dropped on any exception, including a failed Long.Parse on one device's
            ' configuration.
            resList = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try
        Return resList
    End Function


    ''' <summary>
    ''' Returns one device by id, or Nothing when no row matches or anything fails. Only the first
    ''' row of the result is used, and it is given the same fourteen selectCfg pairs as the list
    ''' readers.
    ''' </summary>
    Public Shared Function selectDispositivoByIdDispositivo(ByVal idDispositivo As Long) As Device
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Dispositivo_CRUDDataTable = Nothing
        Dim device As Device = Nothing
        Try
            adapter = New Dispositivo_CRUD_TableAdapter()
            dt = adapter.GetDataByIdDispositivo(idDispositivo)
            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                ' The new Device is replaced straight away by getDevice's result, which may be
                ' Nothing.
                device = New Device()
                device = getDevice(dt(0))
            End If
            ' Also reached when no row was found. In that case device is still Nothing, the
            ' configuration step is skipped and Nothing is returned.
            If device IsNot Nothing Then
                With device
                    ' A non-numeric length from selectCfg throws here, and Catch then sets the
                    ' device to Nothing.
                    Dim cfg As String() = selectCfg(.IdDispositivo, "LOGO")
                    .LogoModbusAddressCfg = cfg(0)
                    .LogoLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_PRESS")
                    .PressSensorNameModbusAddressCfg = cfg(0)
                    .PressSensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_TEMP")
                    .TempSensorNameModbusAddressCfg = cfg(0)
                    .TempSensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_OLIO")
                    .OilSensorNameModbusAddressCfg = cfg(0)
                    .OilSensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_CARB")
                    .FuelSensorNameModbusAddressCfg = cfg(0)
                    .FuelSensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_AUX")
                    .AuxSensorNameModbusAddressCfg = cfg(0)
                    .AuxSensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "N_AUX2")
                    .Aux2SensorNameModbusAddressCfg = cfg(0)
                    .Aux2SensorNameLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_PRESS")
                    .PressSensorTableModbusAddressCfg = cfg(0)
                    .PressSensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_TEMP")
                    .TempSensorTableModbusAddressCfg = cfg(0)
                    .TempSensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_OLIO")
                    .OilSensorTableModbusAddressCfg = cfg(0)
                    .OilSensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_CARB")
                    .FuelSensorTableModbusAddressCfg = cfg(0)
                    .FuelSensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_AUX")
                    .AuxSensorTableModbusAddressCfg = cfg(0)
                    .AuxSensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "T_AUX2")
                    .Aux2SensorTableModbusAddressCfg = cfg(0)
                    .Aux2SensorTableLenCfg = Long.Parse(cfg(1))
                    cfg = selectCfg(.IdDispositivo, "TEXT")
                    .TextModbusAddressCfg = cfg(0)
                    .TextLenCfg = Long.Parse(cfg(1))
                End With
            End If
        Catch ex As Exception
            ' An error while reading configuration also discards the device that was already
            ' mapped.
            device = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing

            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try
        Return device
    End Function

#End Region

#Region "Create/Update"
    ''' <summary>
    ''' Saves a device in two steps: an update by IdDispositivo first, then an insert if the update
    ''' changed no rows. Returns the new id after an insert. Returns Nothing after a successful
    ''' update and also after a failure, so Nothing does not mean the save failed.
    ''' </summary>
    Public Shared Function saveDispositivo(ByVal device As ViewModelDevice) As Nullable(Of Integer)
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Dim result As Nullable(Of Integer) = Nothing
        Try
            adapter = New Dispositivo_CRUD_TableAdapter()
            With device

                ' Update2 returns the number of rows changed. Zero means no row has this
                ' IdDispositivo, so the device is treated as new. Nodo.Value throws if Nodo has no
                ' value, and that goes to Catch before any write.
                If adapter.Update2(.Device.IdModello, .Device.IdCanale, .Device.Stato, .Device.Descrizione, .Device.Nodo.Value,
                                   .Device.V_Max, .Device.V_NV, .Device.A_Max, .Device.A_NV, .Device.W_Max, .Device.W_NV,
                                   .Device.KVA_Max, .Device.KVA_NV, .Device.KVAR_Max, .Device.KVAR_NV, .Device.Log, .Device.FormeOnda, .Device.DatalogIntegrato,
                                   .Device.NumeroRevisione, .Device.NumeroSeriale,
                                   .Device.IdDispositivo) = 0 Then

                    ' The insert passes the same fields as the update except IdDispositivo, which
                    ' the database assigns.
                    adapter.Insert2(.Device.IdModello, .Device.IdCanale, .Device.Stato, .Device.Descrizione, .Device.Nodo.Value, .Device.V_Max, .Device.V_NV, .Device.A_Max, .Device.A_NV, .Device.W_Max, .Device.W_NV, _
                                    .Device.KVA_Max, .Device.KVA_NV, .Device.KVAR_Max, .Device.KVAR_NV, .Device.Log, .Device.FormeOnda, .Device.DatalogIntegrato, .Device.NumeroRevisione, .Device.NumeroSeriale)
                    ' The new id is read back as the highest IdDispositivo after the insert, using
                    ' a separate adapter call. CInt turns it into the Integer the method returns.
                    result = CInt(adapter.GetMaxIDDispositivo())
                Else
                    ' After an update of an existing row, IdModelloReale is written with Nothing.
                    ' saveDispositivoUpdateIdModelloReale sets it to a chosen value through the
                    ' same adapter call.
                    adapter.UpdateIdModelloReale(Nothing, .Device.IdDispositivo)
                End If
            End With
        Catch ex As Exception
            ' The error is only logged. result keeps its value at that point, which is Nothing
            ' unless the failure came after the new id was read.
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            ' The adapter is disposed on both paths, and after the update it is not used again.
            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Writes only the IdModelloReale field of one device through the adapter. idModelloReale may
    ''' be Nothing, the value saveDispositivo passes after an update. Errors are logged and
    ''' swallowed, so the caller gets no sign that the write failed.
    ''' </summary>
    Public Shared Sub saveDispositivoUpdateIdModelloReale(idDispositivo As Long, idModelloReale As Nullable(Of Long))
        Dim adapter As Dispositivo_CRUD_TableAdapter = Nothing
        Try
            adapter = New Dispositivo_CRUD_TableAdapter()
            ' The value comes before the id, the same argument order saveDispositivo uses for this
            ' call.
            adapter.UpdateIdModelloReale(idModelloReale, idDispositivo)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        Finally

            ' The adapter is disposed whether or not the update succeeded.
            If adapter IsNot Nothing Then
                adapter.Dispose()
            End If
            adapter = Nothing
        End Try

    End Sub
#End Region
#End Region

End Class

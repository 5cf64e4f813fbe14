' Builds the queue of Modbus requests a channel sends to one device over a USB HID link, with one
' loader per kind of job: alarm reads, commands with an optional reboot, event checks and
' downloads, event clearing, keep-alives, info text reads and writes, and offline-log reads. Most
' loaders record the job in _lastMessageType, move _lastTxDate one day back, put Message objects
' into the shared _messages list, and set _interval and _numAttempts for the code that sends them.
' If a loader throws, it sets _messages to Nothing and logs the error, so the caller gets no list
' instead of a partial one. checkSlaveIdIsOk works differently: it writes a function 17 request
' straight to the HID device and reads the reply itself.
Imports System.Collections.Concurrent
Imports HidLibrary
Imports Common
Imports ModbusProtocol
Imports ModbusProtocol.Constants
Imports QuavaTo.SharedClass


Partial Public Class ChannelClass

    ''' <summary>
    ''' Returns True only when the device is open and one read yields a payload whose length equals
    ''' the Modbus frame length announced inside it. Any exception or mismatch returns False.
    ''' </summary>
    Private Function checkSlaveIdIsOk() As Boolean
        Dim res As Boolean = False
        Dim m As ProtocolModbus = Nothing
        Dim modbusLen As Byte
        Dim forSend As Byte() = Nothing
        Dim resp As Byte() = Nothing
        ' Collects the reply payload; nBytesInBuffer counts the bytes copied into it so far.
        Dim buffer As Byte() = Array.CreateInstance(GetType(Byte), 1024)
        Dim nData As Integer = 0
        Dim nBytesInBuffer As Integer = 0
        Dim listForSend As List(Of Byte()) = Nothing

        Try
            If _hidDevice IsNot Nothing AndAlso _hidDevice.IsOpen Then
                'primo invio di messaggio slaveId a 17 byte fisso
                m = New ProtocolModbus(_channel.ProtocolloModbus)
                m.create17(_device.Nodo)
                forSend = m.BufferRTU

                ' build_Send_Message splits the RTU frame into HID reports under a fresh message
                ' index. A failed write is only logged: the loop goes on and the read below is
                ' still tried.
                listForSend = UtilityCX01.build_Send_Message(getNextMessageIndex(), forSend)
                For Each y As Byte() In listForSend
                    If Not _hidDevice.Write(y, Constants.SerialPortWriteTimeout) Then
                        _log.Error(Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] ERROR SENDING SLAVEID TO CHECK DEVICE")
                    End If
                Next

                ' Only one read is made. A reply that spans several reports is therefore never
                ' assembled, and the length check below fails for it.
                Dim data As HidDeviceData = _hidDevice.Read(Constants.SerialPortReadTimeout)

                resp = Array.CreateInstance(GetType(Byte), 1024)
                resp = data.Data
                ' An empty report ends the attempt with res still False.
                If resp IsNot Nothing AndAlso resp.Length = 0 Then
                    _log.Error(Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] ERROR: EMPTY DATA READ FROM USB")
                    Exit Try
                End If
                ' In a report, byte 1 holds the payload count and the payload starts at byte 4.
                ' Capping the count at 60 keeps the copy inside a 64-byte report (4 + 60 = 64).
                ' Example: resp(1) = 9 copies resp(4) through resp(12) into buffer(0..8).
                nData = CInt(IIf(resp(1) > 60, 60, resp(1)))
                Array.Copy(resp, 4, buffer, nBytesInBuffer, nData)
                nBytesInBuffer = nBytesInBuffer + nData
                ' Only a full 64-byte report updates _cx01ReadDataCorrectly, which becomes True
                ' when GetNumBytesReadFromCX01 reports more than zero bytes. Shorter reports leave
                ' the flag as it was.
                If resp IsNot Nothing AndAlso resp.Count = 64 Then
                    _cx01ReadDataCorrectly = UtilityCX01.GetNumBytesReadFromCX01(resp) > 0
                End If
                ' buffer(2) is the Modbus byte count. Adding 5 covers address, function, count
                ' byte and the two CRC bytes. Example: a count of 10 expects a 15-byte frame, so
                ' replies needing more than 60 bytes can never match here.
                modbusLen = buffer(2) + 5
                If nBytesInBuffer = modbusLen Then
                    'ho ricevuto la risposta allo SLAVEID
                    ReDim Preserve buffer(nBytesInBuffer - 1)
                    m = New ProtocolModbus(buffer, _channel.ProtocolloModbus, String.Empty)
                    _log.Info(Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "[" & _channel.IdCanale.ToString & "] " & m.ToString)
                    res = True
                    Exit Try
                Else
                    ' A partial or over-long payload counts as no answer, and res stays False.
                    _log.Info(Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod) & "No answer to SLAVE ID, CX01 Timing setting will not be sent")
                End If

            End If
        Catch ex As Exception
            res = False
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
        Return res
    End Function

    ''' <summary>
    ''' Message building is left to loadMenu. This loader does not touch _lastTxDate, repeats every
    ''' Constants.AlarmsInterval, and allows three attempts.
    ''' </summary>
    Private Sub loadAlarmsRead(queueItem As QueueItem)

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.ALARMS_READ

            loadMenu(queueItem)
            _interval = Constants.AlarmsInterval
            _numAttempts = 3

        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Adds a single-register write (function 06) to _messages. When RebootRequest is set, four
    ''' more messages follow in this order: a 5 s pause, a function 16 reboot write, a 6 s pause,
    ''' and a USB reset. The sender must keep this order.
    ''' </summary>
    Private Sub loadCommand(queueItem As QueueItem)
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            ' Setting the last transmit time 86,400,000 ms (one day) before now makes any
            ' elapsed-time comparison against it see the last transmission as long past.
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            ' PARAMETER_SETUP_TO_DEFAULT keeps its own type. Every other item type passed here is
            ' recorded as COMMAND.
            _lastMessageType = If(queueItem.Type = QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT, QueueItem.ITEM_TYPE.PARAMETER_SETUP_TO_DEFAULT, QueueItem.ITEM_TYPE.COMMAND)

            'primo comando scrivo il nuovo valore
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            ' The node comes from the command, not from _device. The register address is a hex
            ' string, and Convert.ToInt32 with base 16 also accepts a "0x" prefix, e.g. "0x2205"
            ' becomes 8709.
            p.create06(queueItem.Command.IndirizzoNodo, Convert.ToInt32(queueItem.Command.IndirizzoModbus, 16), queueItem.Command.Valore, 1)
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            ' Add appends to the existing list, so _messages must not be Nothing, and the write
            ' runs after anything already queued.
            _messages.Add(m)

            If queueItem.Command.RebootRequest Then
                'secondo comando: attendo prima di inviare il reboot
                m = New Message()
                m.Pause = 5000
                _messages.Add(m)

                'terzo comando: spedisco il comando di reboot
                m = New Message()
                p = New ProtocolModbus(_channel.ProtocolloModbus)
                ' The reboot address is hex. A missing ValoreReboot throws and drops the whole
                ' command, including the write above.
                p.create16_long(_device.Nodo, Convert.ToInt32(_device.ComandoReboot, 16), 1, _device.ValoreReboot.Value)
                m.RequestP = p
                m.IdDevice = _device.IdDispositivo
                ' The sender is told not to wait for a reply to the reboot write.
                m.WaitAnswer = False
                _messages.Add(m)

                'quarto comando: aspetto 6 secondi per aggiornare il dispositivo
                m = New Message()
                m.Pause = 6000
                _messages.Add(m)

                ' ultimo comando svuoto la coda usb dopo il reboot
                m = New Message
                m.SpecialType = Message.SPECIAL_TYPE.RESET_USB
                _messages.Add(m)

                ' Marks that the connection close that follows the reboot is expected.
                _connectionClosedReason = CONNECTION_CLOSED_REASON.CLOSED_AFTER_DEVICE_REBOOT

            End If

            ' No repeat interval; three attempts.
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Queues a read of one register at ModelloContatoriEventi (hex). FunzioneLettura = 3 selects
    ''' function 03; any other value selects function 04. The job repeats every
    ''' Constants.EventsInterval with three attempts.
    ''' </summary>
    Private Sub loadEventCheck()
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            _lastMessageType = QueueItem.ITEM_TYPE.EVENT_CHECK
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)

            'vedo se la dimensione del buffer degli eventi è cambiata,
            'se si aggiorno la configurazione dispositivo salvando le modifiche sul db
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32(_device.ModelloContatoriEventi, 16), 1)
            Else
                p.create04(_device.Nodo, Convert.ToInt32(_device.ModelloContatoriEventi, 16), 1)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            _messages.Add(m)
            _interval = Constants.EventsInterval
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' EventiLen lists the register counts of the read windows as comma-separated hex values. For
    ''' each event i from 1 to NumEventsToDownload, the loader writes i to ModelloContatoriEventi
    ''' and then reads every window from PuntatoriEventi. Example: "10,8" with 2 events gives write
    ''' 1, read 16 regs (MeasureId 2, Tag 2), read 8 regs (MeasureId 2, Tag 1), write 2, read 16
    ''' (MeasureId 1, Tag 2), read 8 (MeasureId 1, Tag 1). With zero events nothing is queued.
    ''' </summary>
    Private Sub loadEventRead(queueItem As QueueItem)
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing
        Dim eventsLenToDownload As List(Of String) = Nothing
        Dim numEventsToInsert As Integer = 0
        Dim tagOrder As Integer = 0

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            'scarico le bocche di accesso in eeprom...
            '-------------------------------------------
            'scarico le coppie di indirizzi puntatore e dimensione memoria. (in eeprom)
            eventsLenToDownload = New List(Of String)

            ' A value without a comma is taken as a single window.
            If _device.EventiLen.Contains(",") Then
                eventsLenToDownload = _device.EventiLen.Split(",").ToList
            Else
                eventsLenToDownload.Add(_device.EventiLen)
            End If

            numEventsToInsert = eventsLenToDownload.Count
            ' NumMeasures is set to the number of windows per event, not to the number of events.
            queueItem.NumMeasures = numEventsToInsert

            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            _lastMessageType = QueueItem.ITEM_TYPE.EVENT_READ

            For i As Integer = 1 To queueItem.NumEventsToDownload
                'assegno l'ordine di inserimento sul db nel tag
                tagOrder = numEventsToInsert

                '...poi scrivo il numero dell'evento da scaricare
                m = New Message()
                p = New ProtocolModbus(_channel.ProtocolloModbus)
                ' The write sets the device's event selector to i before its windows are read, so
                ' the windows read below belong to event i.
                p.create06(_device.Nodo, Convert.ToInt32(_device.ModelloContatoriEventi, 16), i, 1)
                m.RequestP = p
                m.IdDevice = _device.IdDispositivo
                m.Format = "UI"
                _messages.Add(m)

                'posso scaricare tutte le bocche di N eventi.
                For k As Integer = 0 To eventsLenToDownload.Count - 1
                    m = New Message()
                    p = New ProtocolModbus(_channel.ProtocolloModbus)

                    'leggo il contenuto dell'evento ( la bocca di lettura )
                    If _device.FunzioneLettura = 3 Then
                        p.create03(_device.Nodo, Convert.ToInt32(_device.PuntatoriEventi, 16), Convert.ToInt32(eventsLenToDownload(k), 16))
                    Else
                        p.create04(_device.Nodo, Convert.ToInt32(_device.PuntatoriEventi, 16), Convert.ToInt32(eventsLenToDownload(k), 16))
                    End If
                    m.RequestP = p
                    m.Format = "STR"
                    ' MeasureId counts down: event 1 gets NumEventsToDownload and the last event
                    ' gets 1.
                    m.MeasureId = queueItem.NumEventsToDownload + 1 - i
                    m.Tag = tagOrder
                    _messages.Add(m)

                    tagOrder -= 1
                Next

            Next

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Queues one function 06 write built from the command's node, hex address and value. There is
    ''' no reboot handling, no repeat interval, and three attempts.
    ''' </summary>
    Private Sub loadEventsClear(queueItem As QueueItem)
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            _lastMessageType = QueueItem.ITEM_TYPE.EVENTS_CLEAR
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            p.create06(queueItem.Command.IndirizzoNodo, Convert.ToInt32(queueItem.Command.IndirizzoModbus, 16), queueItem.Command.Valore, 1)
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            _messages.Add(m)
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Starts a fresh list holding one function 17 request. With isRecursive the message is tagged
    ''' "RECURSIVE" and repeats every Constants.KeepAliveInterval; otherwise _interval is 0. Only
    ''' one attempt is allowed.
    ''' </summary>
    Private Sub loadKeepAlive(Optional ByVal isRecursive As Boolean = False)
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.KEEP_ALIVE
            ' Unlike the loaders that append, this one drops any messages already queued.
            _messages = New List(Of Message)
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000

            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            p.create17(_device.Nodo)
            m.RequestP = p
            m.IdDevice = _device.Nodo
            _messages.Add(m)
            _interval = 0
            If isRecursive Then
                ' The tag is set after Add, but the list holds the same object, so the queued
                ' message carries it.
                m.Tag = "RECURSIVE"
                _interval = Constants.KeepAliveInterval
            End If

            _numAttempts = 1
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Puts a function 17 request at the front of the existing queue, but only if the last recorded
    ''' job was not KEEP_ALIVE. It does not change _lastMessageType, _interval or _numAttempts. If
    ''' _messages is Nothing, Insert throws, and the catch leaves the list as Nothing.
    ''' </summary>
    Private Sub loadKeepAliveToCheckModel()
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000

            If _lastMessageType <> QueueItem.ITEM_TYPE.KEEP_ALIVE Then

                m = New Message()
                p = New ProtocolModbus(_channel.ProtocolloModbus)
                p.create17(_device.Nodo)
                m.RequestP = p
                m.IdDevice = _device.Nodo

                'invio il KEEP_ALIVE perchè l'ultimo messaggio inviato è diverso dal KEEP_ALIVE
                _messages.Insert(0, m)
            End If

        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Returns True while currentAttempt is below 3. Example: 2 logs a retry and returns True; 3
    ''' returns False. The caller keeps the attempt count.
    ''' </summary>
    Private Function IsRetryAttemptsToCheckModelNeeded(ByVal currentAttempt As Integer) As Boolean
        Try
            If currentAttempt < 3 Then
                _log.Info(String.Format("{0} Attempt number {1} to check again model. Retry", _
                                        Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), currentAttempt))
                Return True
            End If
            Return False
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
            Return False
        End Try
    End Function

    Private Sub loadInfoTextRead()

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.INFO_TEXT_READ
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            ' The list from loadReadEeprom replaces _messages instead of being appended. The start
            ' address is parsed as hex, and TextLenCfg gives the length.
            _messages = loadReadEeprom(Convert.ToInt32(_device.TextModbusAddressCfg, 16), _device.TextLenCfg, 0, 1)
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Loads an InfoPage from the queue item's file and replaces _messages with the writes that
    ''' loadWriteEeprom builds from the page buffer at the text address. If the file fails to load,
    ''' the catch leaves _messages as Nothing.
    ''' </summary>
    Private Sub loadInfoTextWrite(queueItem As QueueItem)

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))

            _lastMessageType = QueueItem.ITEM_TYPE.INFO_TEXT_WRITE
            _lastTxDate = Common.Utility.getMsFrom1970() - 86400000
            Dim page As InfoPage = New InfoPage()
            page.load(queueItem.FileName)
            _messages = loadWriteEeprom(Convert.ToInt32(_device.TextModbusAddressCfg, 16), page.Buffer, 0, 1)
            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Queues seven fixed reads, all with Format "BUFFER": 32 registers at 0x2162, 32 at 0x21A2, 1
    ''' each at 0x2206, 0x2200, 0x21F0 and 0x2205, and 3 at 0x2202. The function (03 or 04) follows
    ''' FunzioneLettura. The log-offline read messages are added after them. _lastTxDate is left
    ''' unchanged.
    ''' </summary>
    Private Sub loadLogOfflineReadConfiguration()
        Dim m As Message = Nothing
        Dim p As ProtocolModbus = Nothing

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_READ_CONFIGURATION

            'leggo tutto l'eeprom di configurazione (32 registri a partire da 0x2162)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                ' The hex literal is parsed at run time: "0x2162" becomes 8546.
                p.create03(_device.Nodo, Convert.ToInt32("0x2162", 16), 32)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x2162", 16), 32)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto intervallo memorizzazione e numero di registri a virgola mobile (32 registri a partire da 0x21A2)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x21A2", 16), 32)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x21A2", 16), 32)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto il gruppo di variabili (1 registro a partire da 0x2206)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x2206", 16), 1)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x2206", 16), 1)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto i watchdog (1 registro a partire da 0x2200)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x2200", 16), 1)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x2200", 16), 1)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto l'avvio (1 registro a partire da 0x21F0)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x21F0", 16), 1)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x21F0", 16), 1)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto eStatus (1 registro a partire da 0x2205)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x2205", 16), 1)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x2205", 16), 1)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            'leggo tutto pTimeToSend (3 registri a partire da 0x2202)
            m = New Message()
            p = New ProtocolModbus(_channel.ProtocolloModbus)
            If _device.FunzioneLettura = 3 Then
                p.create03(_device.Nodo, Convert.ToInt32("0x2202", 16), 3)
            Else
                p.create04(_device.Nodo, Convert.ToInt32("0x2202", 16), 3)
            End If
            m.RequestP = p
            m.IdDevice = _device.IdDispositivo
            m.Format = "BUFFER"
            _messages.Add(m)

            ' Asks for the log window covering the last 60 seconds. Now is read twice, so the
            ' window can be slightly longer than 60 s.
            loadMessageReadLogOffline(DateTime.Now.AddSeconds(-60), DateTime.Now)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    ''' <summary>
    ''' Queues the log-offline reads for the date range carried by the queue item, with no repeat
    ''' interval and three attempts.
    ''' </summary>
    Private Sub loadLogOfflineSettingReading(queueItem As QueueItem)

        Try
            _log.Info(String.Format("{0}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod)))
            _lastMessageType = QueueItem.ITEM_TYPE.LOG_OFFLINE_SETTING_READING

            loadMessageReadLogOffline(queueItem.DateFrom, queueItem.DateTo)

            _interval = 0
            _numAttempts = 3
        Catch ex As Exception
            _messages = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", _
                                     Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), _
                                     ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

End Class

Imports System.Collections.ObjectModel
Imports System.Data.SQLite
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports ModbusProtocol
Imports QuavaTo
Imports Xunit

''' <summary>
''' The device jobs' communication path: a view model queues a QueueItem, a ChannelClass loader
''' builds its messages, sendMessage and receiveMessage exchange each frame with the device, and
''' the answer goes back on the answer queue to BaseViewModel's handlers. Under Mono the loaders
''' (they read Device), openConnection and closeConnection (Application) and the handlers
''' (BaseViewModel) cannot run, so the exchange is driven here as sendMessages drives it, over a
''' socket to a device stand-in listening on the loopback address, handed to ChannelClass as
''' BaseViewModel.connect hands over the one openConnection made. The class sits in the Database
''' collection for the project-items test, which points |DataDirectory| at its own database.
''' </summary>
<Collection("Database")>
Public Class ChannelTests
    Implements IDisposable

    Private Const NODE As Byte = 1

    Private ReadOnly _listener As New TcpListener(IPAddress.Loopback, 0)
    ' ChannelClass's end of the link and the device stand-in's end.
    Private ReadOnly _link As New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
    Private ReadOnly _device As Socket

    Public Sub New()
        _listener.Start()
        _link.ReceiveTimeout = QuavaTo.Constants.SocketReceiveTimeout
        _link.Connect(CType(_listener.LocalEndpoint, IPEndPoint))
        _device = _listener.AcceptSocket()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _link.Close()
        _device.Close()
        _listener.Stop()
    End Sub

    ''' <summary>A TCP client channel (Canale row with an address and a port) of the given framing.</summary>
    Private Function OpenChannel(protocolloModbus As Long) As ChannelClass
        Dim channel As New Channel() With {.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT, .IndirizzoIp = "127.0.0.1",
                                           .Porta = CType(_listener.LocalEndpoint, IPEndPoint).Port, .ProtocolloModbus = protocolloModbus}
        Return New ChannelClass() With {.Channel = channel, .Socket = _link}
    End Function

    Private Shared Function Send(channel As ChannelClass, message As Message) As String
        Return GetType(ChannelClass).GetMethod("sendMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(channel, {message}).ToString()
    End Function

    Private Shared Function Receive(channel As ChannelClass, message As Message) As Boolean
        Return CBool(GetType(ChannelClass).GetMethod("receiveMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(channel, {message}))
    End Function

    Private Function DeviceReceived() As Byte()
        Dim buffer(1023) As Byte
        Return buffer.Take(_device.Receive(buffer)).ToArray()
    End Function

    ''' <summary>Modbus TCP answer to a register read: MBAP header, unit, function 3, byte count, data.</summary>
    Private Shared Function TcpReadAnswer(transaction As Integer, ParamArray data As Byte()) As Byte()
        Return New Byte() {CByte(transaction >> 8), CByte(transaction And &HFF), 0, 0, 0, CByte(data.Length + 3), NODE, 3, CByte(data.Length)}.Concat(data).ToArray()
    End Function

    Private Shared Function ReadRequest(protocol As ModbusProtocol.Constants.MODBUS_PROTOCOL, address As Integer, registers As Integer) As Message
        Dim message As New Message() With {.RequestP = New ProtocolModbus(protocol)}
        message.RequestP.create03(NODE, address, registers)
        Return message
    End Function

    <Fact>
    Public Sub AMeasureReadGoesOutOnTheLinkAndItsAnswerBecomesTheScaledMaskedRoundedValue()
        ' Page, alarm, trend and serial-number reads carry the measure's Scala,
        ' Mask and Precisione; buildPage, manageAlarmsRead, manageTrendLoadMeasures and
        ' manageModelRead show Value. Each poll keeps the last value in PreviousValue.
        Dim channel As ChannelClass = OpenChannel(3)
        Dim read As Message = ReadRequest(ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP, &H1000, 2)
        read.ScaleFactor = 1000
        read.MaskBegin = 0
        read.MaskEnd = 15
        read.Precision = 1
        read.Value = 7

        Assert.Equal("SENT", Send(channel, read))
        Assert.Equal(read.RequestP.BufferTCP, DeviceReceived())
        ' 0x0001E2F5: the mask keeps the low register, 0xE2F5 = 58101, which is 58.101 scaled.
        _device.Send(TcpReadAnswer(read.RequestP.TransactionIdentifier, 0, 1, &HE2, &HF5))

        Assert.True(Receive(channel, read))
        Assert.Equal(58.1, read.Value.Value)
        Assert.Equal(7.0, read.PreviousValue.Value)
        Assert.Equal(ModbusProtocol.Constants.MODBUS_FUNCTION.READ_HOLDING_REGISTERS, read.AnswerP.ModbusFunction)
    End Sub

    <Fact>
    Public Sub ACorruptedAnswerGivesNoValueAndTheMessageSentAgainIsAnswered()
        ' RTU framing on the socket, as through a serial-to-Ethernet bridge. A frame that fails its
        ' CRC is no answer: the link stays open and sendMessages' next attempt is answered.
        Dim channel As ChannelClass = OpenChannel(1)
        Dim read As Message = ReadRequest(ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU, &H2000, 1)
        Dim answer As Byte() = {NODE, 3, 2, 0, 42, &H39, &H9B}
        Dim corrupted As Byte() = answer.ToArray()
        corrupted(4) = 43

        Send(channel, read)
        DeviceReceived()
        _device.Send(corrupted)
        Assert.False(Receive(channel, read))
        Assert.Null(read.AnswerP)
        Assert.Null(read.Value)

        Assert.Equal("SENT", Send(channel, read))
        Assert.Equal(read.RequestP.BufferRTU, DeviceReceived())
        _device.Send(answer)
        Assert.True(Receive(channel, read))
        Assert.Equal(42.0, read.Value.Value)
    End Sub

    <Fact>
    Public Sub ALateAnswerToAnEarlierRequestIsSkippedForTheAnswerToThisOne()
        Dim channel As ChannelClass = OpenChannel(3)
        Dim read As Message = ReadRequest(ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP, &H2000, 1)
        Send(channel, read)
        DeviceReceived()
        Dim transaction As Integer = read.RequestP.TransactionIdentifier

        _device.Send(TcpReadAnswer(transaction - 1, 0, 5))
        SpinWait.SpinUntil(Function() _link.Available > 0, 5000)
        ' The device's own answer follows once the late one has been read off the link.
        Dim ownAnswer As Task = Task.Run(Sub()
                                             SpinWait.SpinUntil(Function() _link.Available = 0, 5000)
                                             _device.Send(TcpReadAnswer(transaction, 0, 9))
                                         End Sub)

        Assert.True(Receive(channel, read))
        ownAnswer.Wait()
        Assert.Equal(9.0, read.Value.Value)
    End Sub

    <Fact>
    Public Sub AnAnsweredLogStepIsDoneAndNotSentAgain()
        ' loadMessageReadLogOffline tags the two 0x21F7 reads LOG; sendMessages sends a
        ' message until it is answered and done, then goes on to the next one, so the read ends
        ' and its answer reaches manageLogOfflineReadConfiguration.
        Dim channel As ChannelClass = OpenChannel(3)
        Dim read As Message = ReadRequest(ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP, &H21F7, 1)
        read.SpecialType = Message.SPECIAL_TYPE.LOG

        Assert.Equal("SENT", Send(channel, read))
        Assert.Equal(read.RequestP.BufferTCP, DeviceReceived())
        _device.Send(TcpReadAnswer(read.RequestP.TransactionIdentifier, 0, 1))

        Assert.True(Receive(channel, read))
        Assert.True(CBool(GetType(ChannelClass).GetMethod("isAnsweredMessageDone", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(channel, {read})))
    End Sub

    <Fact>
    Public Sub AnswersReachTheHandlerOneByOneInTheOrderTheChannelQueuedThem()
        ' ChannelClass.run queues READING, a progress item per message, IDLE and the answer; the
        ' view model's handler dequeues one item per event, on the channel's thread.
        Dim answers As New ObservableQueue()
        Dim handled As New List(Of QueueItem.ITEM_TYPE)
        Dim handlerThread As Integer
        AddHandler answers.QueueItemEnqueued, Sub()
                                                  handled.Add(answers.dequeue().Type)
                                                  handlerThread = Thread.CurrentThread.ManagedThreadId
                                              End Sub
        Dim queued As QueueItem.ITEM_TYPE() = {QueueItem.ITEM_TYPE.READ_STATUS, QueueItem.ITEM_TYPE.MESSAGE_RECEIVED,
                                               QueueItem.ITEM_TYPE.READ_STATUS, QueueItem.ITEM_TYPE.PARAMETER_READ}
        For Each type As QueueItem.ITEM_TYPE In queued
            answers.enqueue(New QueueItem(type))
        Next

        Assert.Equal(queued.ToList(), handled)
        Assert.Equal(Thread.CurrentThread.ManagedThreadId, handlerThread)
        Assert.Null(answers.dequeue())
    End Sub

    <Fact>
    Public Sub ReadAllAndWriteAllWalkTheDevicesProjectItemsInTheirOrder()
        ' ViewModelProject queues getFirstRead or getFirstWrite with NextItem, and each
        ' handler (manageLogoRead, manageSensRead, manageThermProtRead, manageLogoWrite, ...)
        ' queues NextItem with getNextItem(NextItem) and, for writes, getFileName.
        Dim items As ProjectItems
        Using db As New TestDatabase()
            Using connection As New SQLiteConnection(TestDatabase.ConnectionString(TestDatabase.MAIN_CONNECTION))
                connection.Open()
                Using command As New SQLiteCommand(
                    "INSERT INTO Canale (IdCanale, Stato, Descrizione, ProtocolloModbus) VALUES (1, 1, 'Line', 3);" &
                    "INSERT INTO Modello (IdModello, CodiceModello, RevisioneDa, RevisioneA, IdFamiglia, DownloadEventi, it, en, NomeFamiglia, IdTabellaConfigurazione) VALUES (10, 'A', 0, 99, 1, 0, 'Modello A', 'Model A', 'F1', 100);" &
                    "INSERT INTO Dispositivo (IdDispositivo, IdModello, IdCanale, Stato, Descrizione, IndirizzoNodo, Log, FormeOnda, DatalogIntegrato, NumeroRevisione, NumeroSeriale) VALUES (5, 10, 1, 1, 'Genset', 1, 0, 0, 0, 1, 111);" &
                    "INSERT INTO TabellaConfigurazione (IdTabellaConfigurazione, IdConfigurazione, Len) VALUES (100, 'TEXT', 160), (100, 'LOGO', 1280), (100, 'N_AUX', 0), (100, 'N_OLIO', 32);", connection)
                    command.ExecuteNonQuery()
                End Using
            End Using
            items = New ProjectItems(Model.loadProjectItems(5))
        End Using

        Dim chain = Function(first As QueueItem.ITEM_TYPE)
                        Dim steps As New List(Of QueueItem.ITEM_TYPE)
                        Dim current As QueueItem.ITEM_TYPE = first
                        While current <> QueueItem.ITEM_TYPE.UNKNOWN
                            steps.Add(current)
                            current = items.getNextItem(current)
                        End While
                        Return steps
                    End Function
        Assert.Equal(New List(Of QueueItem.ITEM_TYPE) From {QueueItem.ITEM_TYPE.LOGO_READ, QueueItem.ITEM_TYPE.THERM_PROT_READ, QueueItem.ITEM_TYPE.INFO_TEXT_READ}, chain(items.getFirstRead()))
        Assert.Equal(New List(Of QueueItem.ITEM_TYPE) From {QueueItem.ITEM_TYPE.LOGO_WRITE, QueueItem.ITEM_TYPE.THERM_PROT_WRITE, QueueItem.ITEM_TYPE.INFO_TEXT_WRITE}, chain(items.getFirstWrite()))
        Assert.Equal(Path.Combine("project", "Protections.pro"), items.getFileName("project", QueueItem.ITEM_TYPE.THERM_PROT_WRITE))
    End Sub

    <Fact>
    Public Sub TheWaitForTheCx01LastsTheSecondsAskedFor()
        ' openConnection waits 4 s after a CX01 reset and 1.5 s after its timing commands.
        Dim channel As New ChannelClass() With {.Channel = New Channel(), .AnswerQueue = New ObservableQueue()}
        Dim watch As Stopwatch = Stopwatch.StartNew()

        GetType(ChannelClass).GetMethod("DoingAThreadSleep", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(channel, {2D})

        Assert.InRange(watch.ElapsedMilliseconds, 1900L, 6000L)
    End Sub

    <Fact>
    Public Sub AWaveformBlockReadIsDrawnOnePointPerSample()
        ' loadWaveFormRead reads each line's block with Format BUFFER; manageWaveFormRead
        ' keeps the answer's data as OndaL1Points and plots UpdateLineSeriesFromValues of it.
        Dim block As New ProtocolModbus(New Byte() {NODE, 3, 4, 128, 200, 255, 0, &H13, &HFD}, ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU, "BUFFER")

        Dim points As List(Of OxyPlot.DataPoint) = New WaveForms(Nothing).UpdateLineSeriesFromValues(block.Buffer)

        Assert.Equal({0.0, 10.0, 20.0, 30.0}, points.Select(Function(p) p.X))
        Assert.Equal({128.0, 200.0, 255.0, 0.0}, points.Select(Function(p) p.Y))
    End Sub

End Class

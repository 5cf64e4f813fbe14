' Reads, saves and deletes communication channel records through a typed table adapter. Rows
' become either combo-box entries or Channel objects. Every method creates its own adapter, and
' any data table it fills, and disposes them in its Finally block. The read methods log any
' exception and return Nothing. saveCanale logs and rethrows, and deleteCanale only logs.
' getChannel is the row mapper used by both Channel readers: it copies nullable columns only when
' they are set, then derives the channel type from which connection fields are filled.
Imports Common.Constants
Imports Common.Utility
Imports QuavaTo.DataSet
Imports System.Collections.ObjectModel

Partial Public Class Model

    ''' <summary>
    ''' Logger named after the declaring type and shared by every method in this region.
    ''' </summary>
    Private Shared _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

#Region "Canale"

    ''' <summary>
    ''' Builds one entry per channel row, with IdCanale as a string for the key and Descrizione for
    ''' the text.
    ''' </summary>
    Public Shared Function selectCanale() As ObservableCollection(Of ComboboxListValue)

        Dim lOut As ObservableCollection(Of ComboboxListValue) = Nothing

        Dim ta As DataSetTableAdapters.Canale_CRUD_TableAdapter = Nothing
        Dim dt As Canale_CRUDDataTable = Nothing

        Try
            lOut = New ObservableCollection(Of ComboboxListValue)()

            ta = New DataSetTableAdapters.Canale_CRUD_TableAdapter()
            dt = ta.GetData()

            ' With no rows the method returns an empty collection rather than Nothing, so callers
            ' can tell "no channels" apart from a failure.
            If Not dt Is Nothing AndAlso dt.Count > 0 Then
                For Each r As Canale_CRUDRow In dt.Rows
                    lOut.Add(New ComboboxListValue(r.IdCanale.ToString(), r.Descrizione))
                Next
            End If

        Catch ex As Exception
            ' Nothing is the only failure signal the caller gets, because the exception is not
            ' rethrown.
            lOut = Nothing
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' The Finally block runs on both paths, disposing the data table first and then the
            ' adapter.
            If Not dt Is Nothing Then dt.Dispose()
            dt = Nothing

            If Not ta Is Nothing Then ta.Dispose()
            ta = Nothing
        End Try

        Return lOut
    End Function

    ''' <summary>
    ''' Maps every row through getChannel and adds the result as it is, so a row whose mapping
    ''' throws contributes a Nothing entry rather than ending the loop.
    ''' </summary>
    Public Shared Function selectAllCanale() As ObservableCollection(Of Channel)

        Dim lOut As ObservableCollection(Of Channel) = Nothing

        Dim ta As DataSetTableAdapters.Canale_CRUD_TableAdapter = Nothing
        Dim dt As Canale_CRUDDataTable = Nothing
        Dim ch As Channel = Nothing

        Try
            lOut = New ObservableCollection(Of Channel)()

            ta = New DataSetTableAdapters.Canale_CRUD_TableAdapter()
            dt = ta.GetData()

            If Not dt Is Nothing AndAlso dt.Count > 0 Then
                For Each r As Canale_CRUDRow In dt.Rows
                    ch = Model.getChannel(r)
                    lOut.Add(ch)
                Next
            End If

        Catch ex As Exception
            lOut = Nothing
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not dt Is Nothing Then dt.Dispose()
            dt = Nothing

            If Not ta Is Nothing Then ta.Dispose()
            ta = Nothing
        End Try

        Return lOut
    End Function

    ''' <summary>
    ''' Uses only the first row the query returns and yields Nothing when there is no row or on any
    ''' error.
    ''' </summary>
    Public Shared Function selectCanaleByIdCanale(ByVal idCanale As Long) As Channel

        Dim lOut As Channel = Nothing

        Dim ta As DataSetTableAdapters.Canale_CRUD_TableAdapter = Nothing
        Dim dt As Canale_CRUDDataTable = Nothing

        Try
            ta = New DataSetTableAdapters.Canale_CRUD_TableAdapter()
            dt = ta.GetDataByIdCanale(idCanale)

            If Not dt Is Nothing AndAlso dt.Count > 0 Then
                lOut = getChannel(dt(0))
            End If

        Catch ex As Exception
            lOut = Nothing
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not dt Is Nothing Then dt.Dispose()
            dt = Nothing

            If Not ta Is Nothing Then ta.Dispose()
            ta = Nothing
        End Try

        Return lOut
    End Function

    ''' <summary>
    ''' Works as an upsert. Update1 matches on IdCanale, and a return of zero affected rows means no
    ''' stored record has that id. In that case Insert1 writes the same fields without the id. For
    ''' example, a channel whose IdCanale matches no row falls through to the insert.
    ''' </summary>
    Public Shared Sub saveCanale(ByVal channel As ViewModelChannel)

        Dim ta As DataSetTableAdapters.Canale_CRUD_TableAdapter = Nothing
        Try
            ta = New DataSetTableAdapters.Canale_CRUD_TableAdapter()

            Dim chVm As ViewModelChannel = channel
            If ta.Update1(chVm.Channel.Stato, chVm.Channel.Descrizione, chVm.Channel.IndirizzoIp, chVm.Channel.Porta, chVm.Channel.Seriale, chVm.Channel.Velocita, chVm.Channel.Formato, chVm.Channel.Parita, chVm.Channel.StopBit,
                        chVm.Channel.ProtocolloModbus, chVm.Channel.NumeroTelefono, chVm.Channel.UltimoIndirizzoIpIn, chVm.Channel.KeepAlive, chVm.Channel.StringaInitModem, chVm.Channel.IdCanale) = 0 Then
                ta.Insert1(chVm.Channel.Stato, chVm.Channel.Descrizione, chVm.Channel.IndirizzoIp, chVm.Channel.Porta, chVm.Channel.Seriale, chVm.Channel.Velocita, chVm.Channel.Formato, chVm.Channel.Parita, chVm.Channel.StopBit,
                        chVm.Channel.ProtocolloModbus, chVm.Channel.NumeroTelefono, chVm.Channel.UltimoIndirizzoIpIn, chVm.Channel.KeepAlive, chVm.Channel.StringaInitModem)
            End If
            chVm = Nothing

        Catch ex As Exception
            ' Failures are logged and then passed on to the caller.
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
            ' A bare Throw keeps the original stack trace for the caller after logging.
            Throw
        Finally
            If Not ta Is Nothing Then ta.Dispose()
            ta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Errors are only logged here, so the caller gets no indication that a delete failed.
    ''' </summary>
    Public Shared Sub deleteCanale(ByVal idChannel As Integer)

        Dim ta As DataSetTableAdapters.Canale_CRUD_TableAdapter = Nothing
        Try
            ta = New DataSetTableAdapters.Canale_CRUD_TableAdapter()

            ta.Delete1(idChannel)
        Catch ex As Exception
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If Not ta Is Nothing Then ta.Dispose()
            ta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns Nothing for a Nothing row or when reading any column throws. For example, the
    ''' unchecked accessors (IdCanale, Stato, Descrizione, ProtocolloModbus, StatoDescrizione) raise
    ''' an exception on a DBNull value.
    ''' </summary>
    Private Shared Function getChannel(ByVal r As Canale_CRUDRow) As Channel

        Dim lOut As Channel = Nothing

        Try
            If Not r Is Nothing Then
                lOut = New Channel()

                With r
                    lOut.IdCanale = .IdCanale
                    lOut.Stato = .Stato
                    lOut.Descrizione = .Descrizione

                    ' Typed-row properties throw on DBNull, so each nullable column is tested
                    ' first; skipped fields keep whatever default Channel gives them.
                    If Not .IsPortaNull Then lOut.Porta = .Porta
                    If Not .IsVelocitaNull Then lOut.Velocita = .Velocita
                    If Not .IsFormatoNull Then lOut.Formato = .Formato
                    If Not .IsParitaNull Then lOut.Parita = .Parita
                    If Not .IsStopBitNull Then lOut.StopBit = .StopBit
                    lOut.ProtocolloModbus = .ProtocolloModbus
                    If Not .IsStringaInitModemNull Then lOut.StringaInitModem = .StringaInitModem
                    If Not .IsNumeroTelefonoNull Then lOut.NumeroTelefono = .NumeroTelefono
                    If Not .IsUltimoIndirizzoIpInNull Then lOut.UltimoIndirizzoIpIn = .UltimoIndirizzoIpIn
                    If Not .IsKeepAliveNull Then lOut.KeepAlive = .KeepAlive

                    lOut.StatoDescrizione = .StatoDescrizione

                    If Not .IsIndirizzoIPNull Then lOut.IndirizzoIp = .IndirizzoIP
                    If Not .IsSerialeNull Then lOut.Seriale = .Seriale
                    If Not .IsVelocitaDescrizioneNull Then lOut.VelocitaDescrizione = .VelocitaDescrizione
                    If Not .IsFormatoDescrizioneNull Then lOut.FormatoDescrizione = .FormatoDescrizione
                    If Not .IsParitaDescrizioneNull Then lOut.ParitaDescrizione = .ParitaDescrizione
                    If Not .IsStopBitDescrizioneNull Then lOut.StopBitDescrizione = .StopBitDescrizione
                    If Not .IsProtocolloModbusDescrizioneNull Then lOut.ProtocolloModbusDescrizione = .ProtocolloModbusDescrizione

                    ' The first matching branch wins, so the order decides the type. An address
                    ' and port equal to the CX02 constants give CX02 even though they would also
                    ' satisfy the Ethernet client test. A port above zero with no address gives
                    ' ETHERNET_SERVER. A serial value with a phone number gives MODEM, and a
                    ' serial value without one gives SERIAL.
                    If Not .IsIndirizzoIPNull AndAlso Not .IsPortaNull AndAlso .IndirizzoIP = Constants.CX02IpAddress AndAlso .Porta = Constants.CX02Port Then
                        lOut.Type = Channel.CHANNEL_TYPE.CX02
                    ElseIf Not .IsIndirizzoIPNull AndAlso Not .IsPortaNull AndAlso .IndirizzoIP <> String.Empty AndAlso .Porta > 0 Then
                        lOut.Type = Channel.CHANNEL_TYPE.ETHERNET_CLIENT
                    ElseIf Not .IsPortaNull AndAlso .Porta > 0 Then
                        lOut.Type = Channel.CHANNEL_TYPE.ETHERNET_SERVER
                    ElseIf Not .IsSerialeNull AndAlso Not .IsNumeroTelefonoNull AndAlso .Seriale <> String.Empty AndAlso .NumeroTelefono <> String.Empty Then
                        lOut.Type = Channel.CHANNEL_TYPE.MODEM
                    ElseIf Not .IsSerialeNull AndAlso .Seriale <> String.Empty Then
                        lOut.Type = Channel.CHANNEL_TYPE.SERIAL
                    ElseIf Not .IsProtocolloModbusDescrizioneNull AndAlso .Descrizione <> String.Empty AndAlso .ProtocolloModbus > 0 Then
                        lOut.Type = Channel.CHANNEL_TYPE.CX01
                    Else
                        ' Reached when no connection field, protocol or description test matched.
                        lOut.Type = Channel.CHANNEL_TYPE.UNDEFINED
                    End If
                End With
            End If

        Catch ex As Exception
            ' Any exception discards the partly filled object, so callers never receive a
            ' half-mapped Channel.
            lOut = Nothing
            _log.Error($"{whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try

        Return lOut
    End Function

#End Region

End Class

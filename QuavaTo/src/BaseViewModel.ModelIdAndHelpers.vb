' Works out which database model a connected Modbus device is. It decodes the code and revision
' from the first answer's buffer, queries candidate models, and checks each candidate's family and
' customer bytes against the answer. It then records the revision, language list and language code
' on _device. The other members support that flow: they convert strings between code page 1252 and
' the device's code page, load frozen bitmaps, show Xceed message boxes on the UI dispatcher, and
' react to channel events for a closed connection, USB removal and multiple adapters. getIdModello
' leaves its outcome in _device.LastDeviceRecognitionError and _errorOnIdentificationDevice as
' well as in its return value.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows
Imports Common
Imports ModbusProtocol
Imports QuavaTo.Constants.Common
Imports QuavaTo.Constants.History
Imports System.Data.SQLite
Imports Application = QuavaTo.Application
Imports System.Collections.ObjectModel
Imports log4net

Partial Public Class BaseViewModel
    Implements INotifyPropertyChanged

#Region "Class Variables"
#End Region


#Region "Protected"

    ''' <summary>
    ''' Returns the matched IdModello or Nothing. Only messages(0).AnswerP is decoded; the list
    ''' length and the request function of messages(0) only affect whether an error box is shown at
    ''' the end. Candidates are tried in the order the query returns them, and the first one whose
    ''' family and customer codes both agree with the answer, or are both absent, wins.
    ''' </summary>
    Private Function getIdModello(messages As List(Of Message)) As Long?
        '1 Leggere da periferica SA (ascii) e SB (rtu) - ricavare tramite tabella la versione Modello
        '2 Leggere dalla flash i codici famiglia cliente
        Dim codiceModello As String = String.Empty
        ' versione starts at 0, so an answer with a protocol none of the cases handle still runs
        ' the query, with an empty code and revision 0.
        Dim versione As Long
        Dim famigliaCliente As Long? = Nothing
        Dim cliente As Long? = Nothing
        ' Byte read at the candidate's FPosPayLoad field, later stored as
        ' _device.CurrentLanguageCode; stays 0 when the candidate has no FPosPayLoad.
        Dim fPosPayload As Byte = 0
        ' Replaced by the matched model's Font; when nothing matches, "0" is what reaches
        ' SetLanguageCodesList.
        Dim language As String = "0"
        Dim listaModelli As List(Of DeviceModel)
        Dim matchedIdModello As Long? = Nothing
        Dim mismatchWithFamily As Boolean = False
        Dim mismatchWithCustomer As Boolean = False
        ' existRevision and existCustomerCode only steer the error message at the end; they are
        ' cleared when code plus revision find no candidate, or when the fallback query returns a
        ' model with an empty Codice.
        Dim existCustomerCode As Boolean = True
        Dim existRevision As Boolean = True
        Dim attemptNumber = 0

        ' Becomes True once a candidate's positions were decoded; a later candidate without
        ' positions then ends the search. If the first candidate has no positions, it is still
        ' compared with both device codes left as Nothing.
        Dim goNextCriteria As Boolean = False

        Try
            ' Cleared first so that text from an earlier identification is never shown for this
            ' one.
            _device.LastDeviceRecognitionError = String.Empty

            ' Without at least one message carrying an answer, the match stays Nothing and only
            ' the final block decides what the user sees.
            If messages IsNot Nothing AndAlso messages.Count > 0 AndAlso messages(0).AnswerP IsNot Nothing Then
                With messages(0)
                    Select Case messages(0).AnswerP.ModbusProtocol
                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII
                            Try
                                ' ASCII answers carry hex digits as characters from index 7: chars
                                ' '1','A' at 7 and 8 give code "0x1A", and chars '0','C' at 9 and
                                ' 10 give version 12. A short buffer or non-hex characters are
                                ' only logged, keeping the defaults.
                                codiceModello = String.Format("0x{0}{1}", Chr(.AnswerP.Buffer(7)), Chr(.AnswerP.Buffer(8)))
                                versione = Convert.ToInt32(Chr(.AnswerP.Buffer(9)) & Chr(.AnswerP.Buffer(10)), 16)
                            Catch ex As Exception
                                _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Error while trying to read code and version from ASCII protocol: {ex.Message}")
                            End Try

                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU
                            ' RTU: byte 0 is the code padded to two hex digits (5 becomes "0x05")
                            ' and byte 1 is the version as a number.
                            codiceModello = String.Format("0x{0}", Hex(.AnswerP.Buffer(0)).ToString.PadLeft(2, "0"))
                            versione = .AnswerP.Buffer(1)

                        Case ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP
                            ' TCP uses the RTU layout shifted by nine bytes, so code and version
                            ' are bytes 9 and 10.
                            codiceModello = String.Format("0x{0}", Hex(.AnswerP.Buffer(9)).ToString.PadLeft(2, "0"))
                            versione = .AnswerP.Buffer(10)

                    End Select

                    _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Data read from device: Code ({If(String.IsNullOrEmpty(codiceModello), "{Empty code}", codiceModello)}) - Version ({versione})")
                    'Comincio a identificare il modello

                    If codiceModello IsNot Nothing And versione >= 0 Then
                        attemptNumber = 0

                        listaModelli = Model.selectModelliByCodiceRevisione(codiceModello, versione)

                        _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Query executed correctly, found {If(listaModelli IsNot Nothing, listaModelli.Count, "0")} models to perform identification")

                        If listaModelli IsNot Nothing AndAlso (listaModelli.Count > 0) Then
                            For Each modello In listaModelli
                                attemptNumber += 1

                                ' Per-candidate values are reset so codes decoded for a previous
                                ' candidate never enter this comparison; assigning Nothing to the
                                ' Byte sets it to 0.
                                mismatchWithFamily = False
                                famigliaCliente = Nothing
                                cliente = Nothing
                                fPosPayload = Nothing

                                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Detection attempt num: {attemptNumber}")

                                ' Positions are 1-based payload fields; both the family and
                                ' customer positions must be set for the answer to be decoded
                                ' against this candidate.
                                If modello.CCPosPayload > 0 AndAlso modello.FCPosPayload > 0 Then
                                    Try
                                        Select Case messages(0).AnswerP.ModbusProtocol
                                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.ASCII
                                                With messages(0).AnswerP
                                                    ' In ASCII each field is two hex characters after
                                                    ' index 7, so field n starts at 7 + (n-1)*2;
                                                    ' FCPosPayload 3 reads the characters at 11 and 12.
                                                    famigliaCliente = Convert.ToInt64(Chr(.Buffer(7 + ((modello.FCPosPayload - 1) * 2))) & Chr(.Buffer(7 + ((modello.FCPosPayload - 1) * 2) + 1)), 16)
                                                    cliente = Convert.ToInt64(Chr(.Buffer(7 + ((modello.CCPosPayload - 1) * 2))) & Chr(.Buffer(7 + ((modello.CCPosPayload - 1) * 2) + 1)), 16)
                                                    If modello.FPosPayLoad > 0 Then fPosPayload = Convert.ToByte(Chr(.Buffer(7 + ((modello.FPosPayLoad - 1) * 2))) & Chr(.Buffer(7 + ((modello.FPosPayLoad - 1) * 2) + 1)), 16)
                                                End With

                                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.RTU
                                                With messages(0).AnswerP
                                                    ' In RTU field n is the raw byte at n-1, so
                                                    ' FCPosPayload 3 reads byte 2.
                                                    famigliaCliente = .Buffer(modello.FCPosPayload - 1)
                                                    cliente = .Buffer(modello.CCPosPayload - 1)
                                                    If modello.FPosPayLoad > 0 Then fPosPayload = .Buffer(modello.FPosPayLoad - 1)
                                                End With

                                            Case ModbusProtocol.Constants.MODBUS_PROTOCOL.TCP
                                                With messages(0).AnswerP
                                                    ' In TCP field n is byte 9 + n - 1, so FCPosPayload
                                                    ' 3 reads byte 11.
                                                    famigliaCliente = .Buffer(9 + modello.FCPosPayload - 1)
                                                    cliente = .Buffer(9 + modello.CCPosPayload - 1)
                                                    If modello.FPosPayLoad > 0 Then fPosPayload = .Buffer(9 + modello.FPosPayLoad - 1)
                                                End With

                                        End Select
                                        goNextCriteria = True
                                    Catch ex As Exception
                                        ' A position past the end of the buffer or invalid hex
                                        ' lands here; mismatchWithFamily then keeps this candidate
                                        ' from matching and also changes which error path is taken
                                        ' after the loop.
                                        goNextCriteria = False
                                        'ERROR: Not enough data
                                        mismatchWithFamily = True
                                        _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} FCPosPayload and/or CCPosPayload off range")
                                    End Try
                                ElseIf goNextCriteria Then
                                    ' Reached when this candidate has no positions but an earlier
                                    ' candidate was decoded: the search stops with no match.
                                    _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} CustumerCode And FamilyCode not available on current record, can't recognizing device with code and revision specified")
                                    Exit For
                                End If

                                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Device CustumerCode: ({If(cliente Is Nothing, "Nothing", cliente.ToString)}) Expected CustumerCode read from DB ({If(modello.CustomerCode Is Nothing, "Nothing", modello.CustomerCode.ToString)})")
                                _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Device FamilyCode: ({If(famigliaCliente Is Nothing, "Nothing", famigliaCliente.ToString)}) Expected FamilyCode read from DB ({If(modello.FamilyCode Is Nothing, "Nothing", modello.FamilyCode.ToString)})")

                                ' A family mismatch moves on to the next candidate and leaves a
                                ' localized error from resource 20121, which a later failure may
                                ' overwrite.
                                If modello.FamilyCode IsNot Nothing AndAlso famigliaCliente IsNot Nothing Then
                                    If (modello.FamilyCode <> famigliaCliente) Then
                                        _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Error during device identification: Device family code read ({famigliaCliente}) is different from family code expected ({modello.FamilyCode})")
                                        _device.LastDeviceRecognitionError = String.Format(Application.InteractionLayer.getResource("20121"), famigliaCliente, modello.FamilyCode)
                                        Continue For
                                    End If
                                End If

                                If modello.CustomerCode IsNot Nothing AndAlso cliente IsNot Nothing Then
                                    If (modello.CustomerCode <> cliente) Then
                                        ' A customer mismatch only counts on the last candidate.
                                        ' With three candidates, a mismatch on the first or second
                                        ' is skipped silently, and only a mismatch on the third
                                        ' sets the 20122 error and mismatchWithCustomer.
                                        If attemptNumber <> listaModelli.Count Then Continue For
                                        _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Error during device identification: Device customer code read ({cliente}) is different from customer code expected ({modello.CustomerCode})")
                                        _device.LastDeviceRecognitionError = String.Format(Application.InteractionLayer.getResource("20122"), cliente, modello.CustomerCode)
                                        mismatchWithCustomer = True
                                        Exit For
                                    End If
                                End If

                                ' A candidate matches when each code is either absent on both
                                ' sides or present and equal. For example, if no positions were
                                ' read, a model with null codes matches, but a model with
                                ' FamilyCode 4 does not, because the device family code is
                                ' Nothing.
                                If (((modello.CustomerCode Is Nothing And cliente Is Nothing) OrElse (modello.CustomerCode IsNot Nothing AndAlso cliente IsNot Nothing AndAlso modello.CustomerCode = cliente))) AndAlso
                                   Not mismatchWithFamily AndAlso
                                    (((modello.FamilyCode Is Nothing And famigliaCliente Is Nothing) OrElse (modello.FamilyCode IsNot Nothing AndAlso famigliaCliente IsNot Nothing AndAlso modello.FamilyCode = famigliaCliente))) Then

                                    matchedIdModello = modello.IdModello
                                    language = modello.Font
                                    Exit For
                                End If
                            Next
                        ElseIf _device.CodiceModello IsNot Nothing Then
                            ' There is no candidate for this code and revision. A second query by
                            ' the device's current CodiceModello runs only to learn whether any
                            ' such model has an empty Codice, which suppresses the error box; it
                            ' never yields a match.
                            existRevision = False
                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} No devices found on Db with code and revision specified, try to found the device with the current selected device: CodiceModello = {_device.CodiceModello} and Revision = {versione}")
                            listaModelli = Nothing
                            listaModelli = Model.selectModelliByCodiceModelloRevisione(_device.CodiceModello, versione)

                            _log.Info($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} Query executed correctly, found {If(listaModelli IsNot Nothing, listaModelli.Count, "0")} models to perform identification by codiceModello")
                            If listaModelli IsNot Nothing AndAlso (listaModelli.Count > 0) Then
                                For Each modello In listaModelli
                                    If String.IsNullOrEmpty(modello.Codice) Then
                                        existCustomerCode = False
                                    End If
                                Next
                            End If
                        End If

                        ' Written whenever this branch runs, matched or not; fPosPayload then
                        ' holds the value from the last candidate examined.
                        _device.NumeroRevisione = versione
                        _device.SetLanguageCodesList(language)
                        _device.CurrentLanguageCode = fPosPayload
                    End If

                End With
            End If

        Catch ex As Exception
            ' Any unexpected error, including one from the queries or the _device setters,
            ' discards a match already found.
            matchedIdModello = Nothing
            _errorOnIdentificationDevice = True
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try

        ' The flag is recomputed from the result alone. After an exception matchedIdModello
        ' is Nothing, so the flag ends True again.
        _errorOnIdentificationDevice = False
        If matchedIdModello Is Nothing Then
            _errorOnIdentificationDevice = True
            ' With no match, the error box is shown only if messages is Nothing, or if it holds
            ' one READ_DEVICE_IDENTIFICATION request and either the positions decoded or that
            ' request's Tag is not the string "RECURSIVE".
            If messages Is Nothing OrElse
                (messages.Count = 1 AndAlso messages(0).RequestP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_DEVICE_IDENTIFICATION AndAlso Not mismatchWithFamily) OrElse
                (messages.Count = 1 AndAlso messages(0).RequestP.ModbusFunction = ModbusProtocol.Constants.MODBUS_FUNCTION.READ_DEVICE_IDENTIFICATION AndAlso mismatchWithFamily AndAlso If(TypeOf messages(0).Tag Is String, messages(0).Tag, "") <> "RECURSIVE") Then

                If Not NotShowErrorMessageOnModelRead Then
                    ' If candidates existed for the revision, the generic text 20028 plus
                    ' LastDeviceRecognitionError is shown unless decoding the positions failed. If
                    ' none existed, only 20028 is shown, and only if no fallback model had an
                    ' empty Codice.
                    If existRevision Then
                        If Not mismatchWithFamily AndAlso Not mismatchWithCustomer Then
                            MessageBoxTop(Application.InteractionLayer.getResource("20028") & Environment.NewLine & _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                        ElseIf Not mismatchWithFamily AndAlso mismatchWithCustomer Then
                            If mismatchWithCustomer Then
                                MessageBoxTop(Application.InteractionLayer.getResource("20028") & Environment.NewLine & _device.LastDeviceRecognitionError, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                            End If
                        End If

                    ElseIf existCustomerCode Then
                        MessageBoxTop(Application.InteractionLayer.getResource("20028"), MessageBoxButton.OK, MessageBoxImage.Exclamation)
                    End If
                End If
            ElseIf messages.Count > 1 AndAlso existCustomerCode Then
                matchedIdModello = Nothing
            End If
        End If

        Return matchedIdModello



    End Function

    ''' <summary>
    ''' Returns False with no message when there is no device or the last read did not end with
    ''' NO_ERROR. Returns False after the warning 970 when there are no offline measures. Any
    ''' exception is logged and also gives False.
    ''' </summary>
    Private Function CanChangeFlagLogOffline()
        Try
            If _device Is Nothing OrElse _device.EsitoUltimaLettura <> Common.Constants.COMMUNICATION_STATUS.NO_ERROR Then Return False
            If _measuresOffline Is Nothing OrElse _measuresOffline.Count = 0 Then
                MessageBox.Show(Application.InteractionLayer.getResource("970"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
                Return False
            End If

            Return True

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Converts a string between code page 1252 and the device's code page, which comes from
    ''' CurrentLanguageCode. When the device reports no language, the application's code page is
    ''' used only if its language ID is non-zero and listed in ListLanguageCodesCompatible;
    ''' otherwise 1252 stays. Reading takes the string's 1252 bytes and decodes them with the device
    ''' page; writing does the reverse. Blank input returns Nothing.
    ''' </summary>
    Protected Function GetEncodedString(stringToEncode As String, encAction As Constants.ENCODING_DIRECTION) As String
        Dim originalEncoding As UInteger = 1252
        Dim originalLangID As Byte = 0

        If _device.CurrentLanguageCode = Constants.LANGUAGE_VALUES_LIST.NO_INFO_AVAILABLE_ON_DEVICE Then
            originalLangID = Utility.GetLangIDFromCodePage(Application.InteractionLayer.LangCodePage)
            If originalLangID <> 0 AndAlso _device.ListLanguageCodesCompatible.Contains(originalLangID.ToString) Then
                originalEncoding = Application.InteractionLayer.LangCodePage
            End If
        Else
            originalEncoding = Utility.GetCodePageFromLangID(_device.CurrentLanguageCode)
        End If

        If encAction = Constants.ENCODING_DIRECTION.READ_FROM_DEVICE Then
            Return If(String.IsNullOrWhiteSpace(stringToEncode), Nothing, Text.Encoding.GetEncoding(CInt(originalEncoding)).GetString(System.Text.Encoding.GetEncoding(1252).GetBytes(stringToEncode)))
        Else
            Return If(String.IsNullOrWhiteSpace(stringToEncode), Nothing, Text.Encoding.GetEncoding(1252).GetString(System.Text.Encoding.GetEncoding(CInt(originalEncoding)).GetBytes(stringToEncode)))
        End If
    End Function

    ''' <summary>
    ''' Returns a frozen bitmap, or Nothing if the path is not an absolute URI or the file can't be
    ''' decoded. OnLoad reads the whole file during EndInit, so the file is not held open.
    ''' IgnoreImageCache forces a fresh read when the same path is loaded again, and Freeze lets the
    ''' image be used from other threads. The image is also kept in _image.
    ''' </summary>
    Protected Function loadSourceImage(fileName As String) As Media.ImageSource
        Dim imageSource As Media.ImageSource = Nothing
        Try
            _image = New Media.Imaging.BitmapImage()
            _image.BeginInit()
            _image.CacheOption = Media.Imaging.BitmapCacheOption.OnLoad
            _image.CreateOptions = Media.Imaging.BitmapCreateOptions.IgnoreImageCache
            _image.UriSource = New Uri(fileName)
            _image.EndInit()
            _image.Freeze()
            imageSource = _image
        Catch ex As Exception
            imageSource = Nothing
        End Try
        Return imageSource
    End Function

    ''' <summary>
    ''' Shows the box on the UI thread. From another thread, Dispatcher.Invoke blocks the caller
    ''' until the box is closed. Errors are only logged.
    ''' </summary>
    Protected Sub MessageBoxTop(textToShow As String, buttons As MessageBoxButton, icon As MessageBoxImage)
        Try

            Dim uiDispatcher As System.Windows.Threading.Dispatcher = Application.Current.Dispatcher

            If uiDispatcher.CheckAccess Then
                showMessageBoxTopMost(textToShow, buttons, icon)
            Else
                Application.Current.Dispatcher.Invoke(System.Windows.Threading.DispatcherPriority.Normal,
                                                      New Action(Sub()
                                                                     showMessageBoxTopMost(textToShow, buttons, icon)
                                                                 End Sub))
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try

    End Sub

    ''' <summary>
    ''' The last window in Application.Current.Windows becomes the owner, so the box appears over
    ''' it; with no windows open the box has no owner. The style sets font size 14 and a minimum
    ''' width of 400.
    ''' </summary>
    Private Sub showMessageBoxTopMost(textToShow As String, buttons As MessageBoxButton, icon As MessageBoxImage)
        Dim messageTextStyle As New Style()
        Try

            messageTextStyle.Setters.Add(New Setter(Xceed.Wpf.Toolkit.MessageBox.FontSizeProperty, 14.0))
            messageTextStyle.Setters.Add(New Setter(Xceed.Wpf.Toolkit.MessageBox.MinWidthProperty, 400.0))
            If Application.Current.Windows.Count > 0 Then
                Xceed.Wpf.Toolkit.MessageBox.Show(Application.Current.Windows(Application.Current.Windows.Count - 1), textToShow,
                                     Application.InteractionLayer.ApplicationTitle, buttons, icon, messageTextStyle)
            Else
                Xceed.Wpf.Toolkit.MessageBox.Show(textToShow, Application.InteractionLayer.ApplicationTitle, buttons, icon, messageTextStyle)
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

#End Region

#Region "Private "

    ''' <summary>
    ''' Passes the close reason to manageDisconnect; exceptions are logged here instead of reaching
    ''' the channel that raised the event.
    ''' </summary>
    Private Sub _channelClass_ConnectionClosed(sender As Object, e As ChannelClass.ConnectionClosedEventArgs) Handles _channelClass.ConnectionClosed
        Try
            manageDisconnect(e.CloseReason)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Disconnects only when the channel reports that no USB device is still attached; a removal
    ''' event while one is attached is ignored.
    ''' </summary>
    Protected Sub _channelClass_UsbRemoved() Handles _channelClass.UsbRemoved
        If Not _channelClass.UsbAttached2PC Then
            disconnect(False)
        End If
    End Sub

    ''' <summary>
    ''' Unlike MessageBoxTop, this uses BeginInvoke, so the channel's thread does not wait for
    ''' manageUsbMultiAdapterFound to finish.
    ''' </summary>
    Private Sub _channelClass_MultiAdapterFound(sender As Object, e As EventArgs) Handles _channelClass.MultiAdapterFound
        Try
            Dim uiDispatcher As System.Windows.Threading.Dispatcher = Application.Current.Dispatcher

            If uiDispatcher.CheckAccess Then
                manageUsbMultiAdapterFound()
            Else
                uiDispatcher.BeginInvoke(New Action(Sub()
                                                        manageUsbMultiAdapterFound()
                                                    End Sub))
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        End Try
    End Sub


#End Region

End Class

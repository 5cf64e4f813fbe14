' Loads offline menu and measure definitions and device model records for the shared Model class
' from the SQLite database named by My.Settings.QuavaToConnectionString. The raw-SQL methods each
' open their own connection and build the query with String.Format, placing the culture string as
' a column name and ids as literals. They map each reader row into MenuMeasure, Measure,
' MeasureEnumerator or ComboboxListValue objects, then close the reader, command and connection in
' Finally. The lookups by code and revision go through the typed Modello_TableAdapter instead. A
' menu id returned by selectMenuOffline is the value selectMisuraMenuOffline filters on.
' Exceptions are caught and written to _log with the current method from reflection, and the
' caller gets Nothing, 0 or a partly built list instead of an exception.
Imports System.Collections.ObjectModel
Imports System.Data.SQLite
Imports Common
Imports log4net


Partial Public Class Model

#Region "Menu/Misure Offline"


    ''' <summary>
    ''' Returns one MenuMeasure per menu that has at least one offline measure for the device's
    ''' model, ordered by menu id. No matching rows give an empty collection, while an exception
    ''' gives Nothing, so callers can tell "no menus" from a failure.
    ''' </summary>
    Public Shared Function selectMenuOffline(idDispositivo As Int64, culture As String) As ObservableCollection(Of MenuMeasure)
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing
        Dim menuMeasure As MenuMeasure = Nothing
        Dim menuMeasureList As ObservableCollection(Of MenuMeasure) = Nothing

        Dim idMenu As Int64?
        Dim nome As String = Nothing
        Dim password As Integer = 0

        Try
            ' A fresh connection is opened on every call, and Finally closes and disposes it
            ' whatever happens.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()

            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' Measures attach to the device's model by model id, by model code or by family, and
            ' each branch applies only when that model field is not NULL. The INNER JOIN to
            ' MenuMisura after the LEFT JOIN drops measures with no menu. The EXISTS clause keeps
            ' a menu only when one of its measures is listed in ModelloMisuraOffline for that
            ' model. DISTINCT collapses the several measures of one menu into a single row.
            ' culture is placed as a column name of MenuMisura, so it must match an existing
            ' column or the query fails and Nothing is returned.
            comm.CommandText = String.Format(
                <![CDATA[
                                            SELECT DISTINCT MM.IdMenuMisura,
                                                            MU.{0},
                                                            MU.Psw
                                             FROM Dispositivo AS D
                                            INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                                            INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                                             LEFT JOIN Misura AS MM ON ((MM.IdModello = MO.IdModello AND MO.IdModello IS NOT NULL) OR
                                                                       (MM.CodiceModello = MO.CodiceModello AND MO.CodiceModello IS NOT NULL) OR
                                                                       (MM.IdFamiglia = MO.IdFamiglia AND MO.IdFamiglia IS NOT NULL))
                                            INNER JOIN MenuMisura AS MU ON MM.IdMenuMisura=MU.IdMenuMisura
                                            WHERE D.IdDispositivo={1}
                                              AND EXISTS (
                                                   SELECT MM1.IdMisura
                                                     FROM Dispositivo AS D1
                                                    INNER JOIN Modello AS MO1 ON D1.IdModello=MO1.IdModello
                                                    INNER JOIN Canale AS C1 ON D1.IdCanale=C1.IdCanale
                                                     LEFT JOIN Misura AS MM1 ON ((MM1.IdModello = MO1.IdModello AND MO1.IdModello IS NOT NULL) OR
                                                                               (MM1.CodiceModello = MO1.CodiceModello AND MO1.CodiceModello IS NOT NULL) OR
                                                                               (MM1.IdFamiglia = MO1.IdFamiglia AND MO1.IdFamiglia IS NOT NULL))
                                                    INNER JOIN ModelloMisuraOffline AS MMO1 ON MO1.IdModello=MMO1.IdModello AND MM1.IdMisura=MMO1.IdMisura
                                                    WHERE D1.IdDispositivo=D.IdDispositivo AND MM1.IdMenuMisura=MM.IdMenuMisura
                                              )
                                            ORDER BY MM.IdMenuMisura
                                            ]]>.Value, culture, idDispositivo.ToString())

            dr = comm.ExecuteReader()
            If dr IsNot Nothing Then
                menuMeasureList = New ObservableCollection(Of MenuMeasure)
                While dr.Read
                    With dr
                        If Not .IsDBNull(0) Then
                            ' The INNER JOIN equality on MenuMisura cannot match a NULL
                            ' IdMenuMisura, so every returned row has one and idMenu.Value below
                            ' always holds a value.
                            idMenu = .GetInt64(0)
                        Else
                            idMenu = Nothing
                        End If
                        If Not .IsDBNull(1) Then
                            nome = .GetString(1)
                        Else
                            nome = Nothing
                        End If
                        ' A NULL Psw maps to 0. Every branch in this block assigns, so values from
                        ' the previous row never carry over into the next MenuMeasure.
                        If Not .IsDBNull(2) Then
                            password = .GetInt32(2)
                        Else
                            password = 0
                        End If

                        menuMeasure = New MenuMeasure(idMenu.Value, nome, password, -1)

                        menuMeasureList.Add(menuMeasure)
                    End With
                End While
            End If
        Catch ex As Exception
            menuMeasureList = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            ' The reader is closed before the command is disposed and the connection closed, and
            ' the locals are cleared afterwards. The same sequence repeats in each raw-SQL method
            ' of this class.
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If comm IsNot Nothing Then
                comm.Dispose()
            End If
            comm = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        Return menuMeasureList
    End Function

    ''' <summary>
    ''' Returns the Measure objects of one menu for one device, limited to measures listed in
    ''' ModelloMisuraOffline for the device's model and ordered by menu id and then measure id. As
    ''' in selectMenuOffline, an empty result gives an empty collection and an exception gives
    ''' Nothing.
    ''' </summary>
    Public Shared Function selectMisuraMenuOffline(idDispositivo As Int64, idMenu As Int64, culture As String) As ObservableCollection(Of Measure)
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing
        Dim indirizzoNodo As Int64?
        Dim protocolloModbus As Int64?
        Dim idIndirizzo As Int64?
        Dim idMisura As Int64?
        Dim idMisuraMin As Int64?
        Dim idMisuraMax As Int64?
        Dim idMisuraAvg As Int64?
        Dim indirizzoModbus As String = Nothing
        Dim lunghezza As Int16?
        Dim formato As String = Nothing
        Dim accesso As String = Nothing
        Dim scalabile As Byte
        Dim scala As Int64?
        Dim mask As String = Nothing
        Dim funzioneLettura As Int16?
        Dim precisione As Int16?
        Dim idMenuMisura As Int16?
        Dim indicatoreDefault As String = Nothing
        Dim fsIndicatore As Int64?
        Dim tipo As Int16?
        Dim descrizione As String = Nothing
        Dim descrizioneBreve As String = Nothing
        Dim UM As String = Nothing
        Dim idMisuraEnumeratore As Int64?

        Dim misura As Measure = Nothing
        Dim elencoMisure As ObservableCollection(Of Measure) = Nothing

        Try

            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()

            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' The format slots are {0} for the device id, {1} for the menu id and {2} for the
            ' culture. The culture names the column for Descrizione and, with "Breve" appended,
            ' the column for DescrizioneBreve. The INNER JOIN on ModelloMisuraOffline produces one
            ' row per matching offline entry, each carrying its own Tipo.
            comm.CommandText = String.Format(
                <![CDATA[
                                            SELECT D.IdDispositivo,
                                                   D.IndirizzoNodo,
                                                   C.ProtocolloModbus,
                                                  MM.IdIndirizzo,
                                                  MM.IdMisura,
                                                  MM.IdMisuraMin,
                                                  MM.IdMisuraMax,
                                                  MM.IdMisuraAvg,
                                                  MM.IndirizzoModbus,
                                                  MM.Lunghezza,
                                                  MM.Formato,
                                                  MM.Accesso,
                                                  MM.Scalabile,
                                                  MM.Scala,
                                                  MM.Mask,
                                                  MO.FunzioneLettura,
                                                  MM.Precisione,
                                                  MM.IdMenuMisura,
                                                  MM.IndicatoreDefault,
                                                  MM.FsIndicatore,
                                                  MMO.Tipo,
                                                  MM.{2} AS Descrizione,
                                                  MM.{2}Breve AS DescrizioneBreve,
                                                  MM.UM,
                                                  MM.IdMisuraEnumeratore,
                                                  MO.IdModello,
                                                  MMO.IndiceMisura
                                             FROM Dispositivo AS D
                                            INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                                            INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                                             LEFT JOIN Misura AS MM ON ((MM.IdModello = MO.IdModello AND MO.IdModello IS NOT NULL) OR
                                                                       (MM.CodiceModello = MO.CodiceModello AND MO.CodiceModello IS NOT NULL) OR
                                                                       (MM.IdFamiglia = MO.IdFamiglia AND MO.IdFamiglia IS NOT NULL))
                                            INNER JOIN ModelloMisuraOffline AS MMO ON MO.IdModello=MMO.IdModello AND MM.IdMisura=MMO.IdMisura
                                            WHERE D.IdDispositivo={0} AND MM.IdMenuMisura={1}
                                            ORDER BY MM.IdMenuMisura,MM.IdMisura
                                            ]]>.Value, idDispositivo.ToString(), idMenu.ToString(), culture)
            dr = comm.ExecuteReader()
            If dr IsNot Nothing Then
                elencoMisure = New ObservableCollection(Of Measure)
                While dr.Read
                    With dr
                        ' Columns are read by ordinal, so these indexes must follow the SELECT
                        ' list. Column 0 is skipped because the device id passed to Measure comes
                        ' from the parameter.
                        If Not .IsDBNull(1) Then
                            indirizzoNodo = .GetInt64(1)
                        Else
                            indirizzoNodo = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            protocolloModbus = .GetInt64(2)
                        Else
                            protocolloModbus = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            idIndirizzo = .GetInt64(3)
                        Else
                            idIndirizzo = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            idMisura = .GetInt64(4)
                        Else
                            idMisura = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            idMisuraMin = .GetInt64(5)
                        Else
                            idMisuraMin = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            idMisuraMax = .GetInt64(6)
                        Else
                            idMisuraMax = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            idMisuraAvg = .GetInt64(7)
                        Else
                            idMisuraAvg = Nothing
                        End If
                        If Not .IsDBNull(8) Then
                            indirizzoModbus = .GetString(8)
                        Else
                            indirizzoModbus = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            lunghezza = .GetInt16(9)
                        Else
                            lunghezza = Nothing
                        End If
                        If Not .IsDBNull(10) Then
                            formato = .GetString(10)
                        Else
                            formato = Nothing
                        End If
                        If Not .IsDBNull(11) Then
                            accesso = .GetString(11)
                        Else
                            accesso = Nothing
                        End If
                        ' Scalabile is read with no NULL check, so that column must hold a value.
                        ' A NULL throws, and the whole method then returns Nothing.
                        scalabile = .GetByte(12)
                        If Not .IsDBNull(13) Then
                            scala = .GetInt64(13)
                        Else
                            scala = Nothing
                        End If
                        If Not .IsDBNull(14) Then
                            mask = .GetString(14)
                        Else
                            mask = Nothing
                        End If
                        If Not .IsDBNull(15) Then
                            funzioneLettura = .GetInt16(15)
                        Else
                            funzioneLettura = Nothing
                        End If
                        If Not .IsDBNull(16) Then
                            precisione = .GetInt16(16)
                        Else
                            precisione = Nothing
                        End If
                        If Not .IsDBNull(17) Then
                            idMenuMisura = .GetInt16(17)
                        Else
                            idMenuMisura = Nothing
                        End If
                        If Not .IsDBNull(18) Then
                            indicatoreDefault = .GetString(18)
                        Else
                            indicatoreDefault = Nothing
                        End If
                        If Not .IsDBNull(19) Then
                            fsIndicatore = .GetInt64(19)
                        Else
                            fsIndicatore = Nothing
                        End If
                        If Not .IsDBNull(20) Then
                            tipo = .GetInt16(20)
                        Else
                            tipo = Nothing
                        End If
                        If Not .IsDBNull(21) Then
                            descrizione = .GetString(21)
                            ' tipo is an Int16?, and when it is Nothing no Case matches, so the
                            ' text stays unchanged. For example, a description "Pressure" with
                            ' Tipo equal to MeasureType.MAX becomes "Pressure (MAX)".
                            Select Case tipo
                                Case Enumerators.MeasureType.AVG
                                    descrizione += " (AVG)"
                                Case Enumerators.MeasureType.MAX
                                    descrizione += " (MAX)"
                                Case Enumerators.MeasureType.MIN
                                    descrizione += " (MIN)"
                            End Select
                        Else
                            descrizione = Nothing
                        End If
                        If Not .IsDBNull(22) Then
                            descrizioneBreve = .GetString(22)
                            ' The short description gets the same suffix, so both texts show which
                            ' aggregate the measure is.
                            Select Case tipo
                                Case Enumerators.MeasureType.AVG
                                    descrizioneBreve += " (AVG)"
                                Case Enumerators.MeasureType.MAX
                                    descrizioneBreve += " (MAX)"
                                Case Enumerators.MeasureType.MIN
                                    descrizioneBreve += " (MIN)"
                            End Select
                        Else
                            descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(23) Then
                            UM = .GetString(23)
                        Else
                            UM = Nothing
                        End If
                        If Not .IsDBNull(24) Then
                            idMisuraEnumeratore = .GetInt64(24)
                        Else
                            idMisuraEnumeratore = Nothing
                        End If

                        ' scala is passed before scalabile here, the reverse of their order in the
                        ' SELECT list, so keep the two aligned with the constructor when editing.
                        misura = New Measure(idDispositivo, indirizzoNodo, protocolloModbus, idIndirizzo, idMisura, idMisuraMin, idMisuraMax, idMisuraAvg, indirizzoModbus,
                                             lunghezza, formato, accesso, scala, scalabile, mask, funzioneLettura, precisione, idMenuMisura, indicatoreDefault, fsIndicatore,
                                             descrizione, descrizioneBreve, UM, idMisuraEnumeratore, tipo)

                        elencoMisure.Add(misura)
                    End With
                End While
            End If
        Catch ex As Exception
            elencoMisure = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If comm IsNot Nothing Then
                comm.Dispose()
            End If
            comm = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        Return elencoMisure
    End Function

    ''' <summary>
    ''' Loads every row of MisuraEnumeratore into a dictionary keyed by enumerator id and value,
    ''' with the label taken from the culture column. For example, id 7 with value 2 is stored under
    ''' the key "7_2".
    ''' </summary>
    Public Shared Function selectMisuraEnumeratore(culture As String) As Dictionary(Of String, MeasureEnumerator)
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing
        Dim idMisuraEnumeratore As Int64
        Dim valore As Int64
        Dim stato As String
        Dim misuraEnumeratore As MeasureEnumerator
        Dim key As String
        Dim dictMisuraEnumeratore As Dictionary(Of String, MeasureEnumerator) = Nothing

        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()

            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' culture again names the text column. Rows arrive ordered by id and then value, so
            ' that is the order in which they are added.
            comm.CommandText = String.Format("SELECT IdMisuraEnumeratore,Valore,{0} " & vbCrLf & "FROM MisuraEnumeratore " & vbCrLf & "ORDER BY IdMisuraEnumeratore,Valore", culture)
            dr = comm.ExecuteReader()
            If dr IsNot Nothing Then
                dictMisuraEnumeratore = New Dictionary(Of String, MeasureEnumerator)
                While dr.Read
                    With dr
                        ' None of the three columns is checked for NULL, so a NULL id, value or
                        ' text throws and the whole dictionary becomes Nothing.
                        idMisuraEnumeratore = .GetInt64(0)
                        valore = .GetInt64(1)
                        stato = .GetString(2)

                        key = $"{idMisuraEnumeratore.ToString()}_{valore.ToString()}"
                        misuraEnumeratore = New MeasureEnumerator(idMisuraEnumeratore, valore, stato)
                        ' Dictionary.Add throws on a repeated id and value pair, which also turns
                        ' the result into Nothing rather than keeping the first entry.
                        dictMisuraEnumeratore.Add(key, misuraEnumeratore)
                    End With
                End While
            End If
        Catch ex As Exception
            dictMisuraEnumeratore = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If comm IsNot Nothing Then
                comm.Dispose()
            End If
            comm = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        Return dictMisuraEnumeratore
    End Function

#End Region

#Region "Modelli"

    ''' <summary>
    ''' Builds the model list for a combo box. Each key is the IdModello as text, and each label is
    ''' the localized description followed by the revision range, e.g. "Alpha (1,3)" for RevisioneDa
    ''' 1 and RevisioneA 3. Rows are sorted by that description.
    ''' </summary>
    Public Shared Function selectModello(culture As String) As ObservableCollection(Of ComboboxListValue)
        Dim comboboxListOfGroup As ObservableCollection(Of ComboboxListValue) = Nothing
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing
        Dim query As String = "SELECT IdModello,{0} AS Descrizione,RevisioneDa,RevisioneA FROM Modello ORDER BY Descrizione"

        Try
            ' The collection exists before the connection opens, so no rows give an empty list,
            ' and only an exception replaces it with Nothing.
            comboboxListOfGroup = New ObservableCollection(Of ComboboxListValue)
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()

            query = String.Format(query, culture)
            comm = New SQLiteCommand(query, conn)
            dr = comm.ExecuteReader(CommandBehavior.SingleResult)
            If dr IsNot Nothing Then
                While dr.Read
                    ' The three numeric columns are read with GetInt32 and no NULL check, so a
                    ' NULL revision makes the call fail and return Nothing.
                    comboboxListOfGroup.Add(New ComboboxListValue(dr.GetInt32(0).ToString(), $"{dr.GetString(1)} ({dr.GetInt32(2).ToString()},{dr.GetInt32(3).ToString()})"))
                End While
            End If
        Catch ex As Exception
            comboboxListOfGroup = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            ' Unlike the other raw-SQL methods in this class, this Finally also disposes the
            ' reader after closing it.
            If dr IsNot Nothing Then
                dr.Close()
                dr.Dispose()
            End If
            dr = Nothing
            If comm IsNot Nothing Then
                comm.Dispose()
            End If
            comm = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        Return comboboxListOfGroup
    End Function

    ''' <summary>
    ''' Returns the IdModello of the first row matching code and revision, and later matches are
    ''' ignored. Declaring an Int64 as Nothing sets it to 0, so 0 comes back both when nothing
    ''' matches and when the adapter throws.
    ''' </summary>
    Public Shared Function selectModelloByCodiceRevisione(codice As String, revisione As Int64) As Int64
        Dim modelloTA As DataSetTableAdapters.Modello_TableAdapter = Nothing
        Dim modelli As DataSet.ModelloDataTable = Nothing
        Dim idModello As Int64 = Nothing

        Try
            modelloTA = New DataSetTableAdapters.Modello_TableAdapter()
            modelli = modelloTA.GetDataByCodiceRevisione(codice, revisione)
            If modelli IsNot Nothing AndAlso modelli.Count > 0 Then
                idModello = modelli.Item(0).IdModello
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If modelloTA IsNot Nothing Then
                modelloTA.Dispose()
            End If
            modelloTA = Nothing
        End Try

        Return idModello
    End Function

    ''' <summary>
    ''' Builds one DeviceModel per row matching code and revision. Returns Nothing when no row
    ''' matches or when the adapter call fails before the list is created.
    ''' </summary>
    Public Shared Function selectModelliByCodiceRevisione(codice As String, revisione As Int64) As List(Of DeviceModel)
        Dim modelloTA As DataSetTableAdapters.Modello_TableAdapter = Nothing
        Dim modelli As DataSet.ModelloDataTable = Nothing
        Dim modelloList As List(Of DeviceModel) = Nothing
        Dim devModel As DeviceModel = Nothing
        Dim ccPosPayload As Int64? = Nothing
        Dim fcPosPayload As Int64? = Nothing
        Dim customerCode As Int64? = Nothing
        Dim codiceFamiglia As Int64? = Nothing

        Try
            modelloTA = New DataSetTableAdapters.Modello_TableAdapter()
            modelli = modelloTA.GetDataByCodiceRevisione(codice, revisione)
            If modelli IsNot Nothing AndAlso modelli.Count > 0 Then
                modelloList = New List(Of DeviceModel)

                For Each modello As DataSet.ModelloRow In modelli.Rows
                    ' The If blocks below assign only when a column is not NULL. Without this
                    ' reset at the start of each row, a NULL column would inherit the previous
                    ' row's value.
                    ccPosPayload = Nothing
                    fcPosPayload = Nothing
                    customerCode = Nothing
                    codiceFamiglia = Nothing

                    With modello
                        If Not modello.IsCCPosPayloadNull Then
                            ccPosPayload = modello.CCPosPayload
                        End If
                        If Not modello.IsFCPosPayloadNull Then
                            fcPosPayload = modello.FCPosPayload
                        End If
                        If Not modello.IsCustomerCodeNull Then
                            customerCode = modello.CustomerCode
                        End If
                        If Not modello.IsCodiceFamigliaNull Then
                            codiceFamiglia = modello.CodiceFamiglia
                        End If

                        ' FPosPayLoad and Font are read without a null check, so a NULL in either
                        ' throws through the typed row. CInt throws OverflowException when
                        ' FPosPayLoad is outside the Int32 range. Either way the whole list
                        ' becomes Nothing.
                        devModel = New DeviceModel(.IdModello, ccPosPayload, fcPosPayload, customerCode, codiceFamiglia, .NomeFamiglia, CInt(.FPosPayLoad), .Font)
                        modelloList.Add(devModel)
                    End With
                Next
            End If
        Catch ex As Exception
            ' The Catch leaves modelloList as it stood, so an exception on a later row returns the
            ' DeviceModels built before it instead of Nothing.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If modelloTA IsNot Nothing Then
                modelloTA.Dispose()
            End If
            modelloTA = Nothing
        End Try

        Return modelloList
    End Function

    ''' <summary>
    ''' Works like selectModelloByCodiceRevisione but also filters on family, returning the first
    ''' IdModello found or 0.
    ''' </summary>
    Public Shared Function selectModelloByFamigliaCodiceRevisione(famiglia As String, codice As String, revisione As Int64) As Int64
        Dim modelloTA As DataSetTableAdapters.Modello_TableAdapter = Nothing
        Dim modelli As DataSet.ModelloDataTable = Nothing
        Dim idModello As Int64 = Nothing

        Try
            modelloTA = New DataSetTableAdapters.Modello_TableAdapter()
            ' CLng turns the family text into a number, so "12" becomes 12. Text that is not
            ' numeric throws, which is logged, and the method returns 0.
            modelli = modelloTA.GetDataByFamigliaCodiceRevisione(CLng(famiglia), codice, revisione)
            If modelli IsNot Nothing AndAlso modelli.Count > 0 Then
                idModello = modelli.Item(0).IdModello
            End If
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If modelloTA IsNot Nothing Then
                modelloTA.Dispose()
            End If
            modelloTA = Nothing
        End Try

        Return idModello
    End Function

    ''' <summary>
    ''' Same shape as selectModelliByCodiceRevisione, but it queries by model code and fills the
    ''' DeviceModel's Codice, which its caller reads.
    ''' </summary>
    Public Shared Function selectModelliByCodiceModelloRevisione(codiceModello As String, revisione As Int64) As List(Of DeviceModel)
        ' This constructor overload takes the row's Codice and no FPosPayLoad or Font, so those
        ' two columns cannot make this method fail the way they can in its sibling.
        Dim modelloTA As DataSetTableAdapters.Modello_TableAdapter = Nothing
        Dim modelli As DataSet.ModelloDataTable = Nothing
        Dim modelloList As List(Of DeviceModel) = Nothing
        Dim devModel As DeviceModel = Nothing
        Dim ccPosPayload As Int64? = Nothing
        Dim fcPosPayload As Int64? = Nothing
        Dim customerCode As Int64? = Nothing
        Dim codiceFamiglia As Int64? = Nothing

        Try
            modelloTA = New DataSetTableAdapters.Modello_TableAdapter()
            modelli = modelloTA.GetDataByCodiceModelloRevisione(codiceModello, revisione)
            If modelli IsNot Nothing AndAlso modelli.Count > 0 Then
                modelloList = New List(Of DeviceModel)

                For Each modello As DataSet.ModelloRow In modelli.Rows
                    ' The per-row reset is needed here for the same reason as in
                    ' selectModelliByCodiceRevisione: the non-NULL checks below assign only on a
                    ' value.
                    ccPosPayload = Nothing
                    fcPosPayload = Nothing
                    customerCode = Nothing
                    codiceFamiglia = Nothing

                    With modello
                        If Not modello.IsCCPosPayloadNull Then
                            ccPosPayload = modello.CCPosPayload
                        End If
                        If Not modello.IsFCPosPayloadNull Then
                            fcPosPayload = modello.FCPosPayload
                        End If
                        If Not modello.IsCustomerCodeNull Then
                            customerCode = modello.CustomerCode
                        End If
                        If Not modello.IsCodiceFamigliaNull Then
                            codiceFamiglia = modello.CodiceFamiglia
                        End If

                        ' IdModello, NomeFamiglia and Codice are read through the typed row
                        ' without NULL checks, so a NULL in any of them throws and ends the loop.
                        devModel = New DeviceModel(.IdModello, ccPosPayload, fcPosPayload, customerCode, codiceFamiglia, .NomeFamiglia, modello.Codice)
                        modelloList.Add(devModel)
                    End With
                Next
            End If
        Catch ex As Exception
            ' As in the sibling method, a failure partway through returns the models already
            ' added, while no matching rows at all give Nothing.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbNewLine}{ex.StackTrace}")
        Finally
            If modelloTA IsNot Nothing Then
                modelloTA.Dispose()
            End If
            modelloTA = Nothing
        End Try

        Return modelloList
    End Function

#End Region

End Class

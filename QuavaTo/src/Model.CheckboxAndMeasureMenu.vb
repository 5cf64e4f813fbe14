Imports log4net
Imports Common
Imports System.Data.SQLite
Imports System.Collections.ObjectModel
Partial Public Class Model

#Region "Query"

    ''' <summary>
    ''' Loads the localized labels of the parameter option bits for one culture. The result is keyed
    ''' "IdMenuParametroCkb_bit", so id 12 with bit 3 gives the key "12_3". It returns Nothing if
    ''' anything fails.
    ''' </summary>
    Public Shared Function selectMenuParametroCkb(culture As String) As Dictionary(Of String, MeasureEnumerator)
        ' The connection, command and reader are declared before the Try so they stay in scope for
        ' the Finally block. Their starting value of Nothing is what its IsNot Nothing tests rely
        ' on when a failure happens before one of them is created.
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' These locals are reused for every row. Each is overwritten before it is used, so no
        ' value from an earlier row reaches a later MeasureEnumerator.
        Dim idMenuParametroCkb As Long
        Dim bit As Long
        Dim dictionaryValueEnumerator As String
        ' This is the single value returned. It stays Nothing until a reader is obtained, then
        ' holds the filled or empty dictionary, and the Catch block resets it to Nothing.
        Dim dictionaryMeasureEnumerator As Dictionary(Of String, MeasureEnumerator) = Nothing

        Try
            ' The culture is spliced into the SQL as a column name, and a column name cannot be
            ' passed as a parameter. Only letters, digits and underscores are allowed, and at
            ' least one character is required. A null culture makes IsMatch throw, which ends in
            ' the Catch block and a Nothing result.
            If Not System.Text.RegularExpressions.Regex.IsMatch(culture, "^[A-Za-z0-9_]+$") Then
                ' The exception is caught by this method's own Catch block, so callers never see
                ' it. They only get a Nothing result, and the log records the message.
                Throw New ArgumentException("culture")
            End If

            ' The connection string is read from the application settings. A missing or unusable
            ' setting fails here or at Open and is handled like any other error.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()

            ' Passing the open connection to the constructor binds the command to it, so no
            ' separate Connection assignment is needed.
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = CommandType.Text
            ' The third column is the one named after the culture and holds the label text.
            ' Ordering by id and then bit makes the dictionary fill in that order.
            cmd.CommandText = String.Format("SELECT IdMenuParametroCkb,bit,{0} " & Chr(13) & Chr(10) &
                                            "FROM MenuParametroCkb " & Chr(13) & Chr(10) &
                                            "ORDER BY IdMenuParametroCkb,bit", culture)

            ' A culture that passes the pattern but names no existing column makes the query fail.
            ' That failure also ends in a Nothing result.
            reader = cmd.ExecuteReader()
            If reader IsNot Nothing Then

                ' The dictionary is created before the first row is read, so an empty table gives
                ' an empty dictionary, not Nothing.
                dictionaryMeasureEnumerator = New Dictionary(Of String, MeasureEnumerator)

                ' Each Read moves to the next row in the ORDER BY sequence, and the loop stops
                ' when Read returns False.
                While reader.Read()

                    With reader
                        ' GetInt64 expects integer values in the id and bit columns. GetString at
                        ' index 2 expects text, so a NULL label raises an exception and the whole
                        ' call returns Nothing.
                        idMenuParametroCkb = .GetInt64(0)
                        bit = .GetInt64(1)
                        dictionaryValueEnumerator = .GetString(2)
                    End With

                    ' Dictionary.Add throws on a repeated (id, bit) pair. That exception sends the
                    ' whole call to the Catch block, so one duplicate row discards every label.
                    dictionaryMeasureEnumerator.Add(String.Format("{0}_{1}", idMenuParametroCkb.ToString, bit.ToString), New MeasureEnumerator(idMenuParametroCkb, bit, dictionaryValueEnumerator))

                End While

            End If

        Catch ex As Exception
            ' Callers get either the complete dictionary or Nothing, never a partial one, and must
            ' check for Nothing.
            dictionaryMeasureEnumerator = Nothing
            ' The log entry is the method name from Utility.whoIAm, then the exception message, a
            ' CR LF pair and the stack trace. The CR LF puts the trace on its own line.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            ' The reader is closed before the command is disposed, and the command before the
            ' connection is closed. Each step is guarded so that a failure at any earlier point,
            ' even before the connection opened, still reaches the cleanup.
            If reader IsNot Nothing Then
                ' Closing the reader first frees it from the command and the connection before
                ' those are disposed.
                reader.Close()
            End If
            reader = Nothing

            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing

            If conn IsNot Nothing Then
                ' Close runs before Dispose, which makes the shutdown order explicit. Dispose on
                ' an ADO.NET connection would also close it.
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        ' The return comes after the Try block, so the value returned is whatever the Try or the
        ' Catch assigned last.
        Return dictionaryMeasureEnumerator
    End Function

    ''' <summary>
    ''' Returns the measurements that appear in menu idMenu for one device. Each field is resolved
    ''' from model-level, then model-code-level, then family-level Misura rows. It returns Nothing
    ''' on any failure.
    ''' </summary>
    Public Shared Function selectMisuraMenu(idDispositivo As Long, idMenu As Long, culture As String) As ObservableCollection(Of Measure)
        ' As in selectMenuParametroCkb, these three objects start as Nothing so that the Finally
        ' block releases only the ones that were created.
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing


        ' These are nullable because every resolved column can come back NULL when no level sets
        ' it.
        Dim indirizzoNodo As Long?
        Dim protocolloModbus As Long?
        Dim idIndirizzo As Long?
        Dim idMisura As Long?
        Dim idMisuraMin As Long?
        Dim idMisuraMax As Long?
        Dim idMisuraAvg As Long?
        ' String locals need no nullable wrapper, because Nothing already stands for a missing
        ' text value.
        Dim indirizzoModbus As String = Nothing
        Dim lunghezza As Int16?
        Dim formato As String = Nothing
        Dim accesso As String = Nothing
        ' Scalabile is the only column variable that is not nullable. It has no Nothing state for
        ' a missing value.
        Dim scalabile As Byte
        Dim scala As Long?
        Dim mask As String = Nothing
        Dim funzioneLettura As Int16?
        Dim precisione As Int16?
        Dim idMenuMisura As Int16?
        Dim indicatoreDefault As String = Nothing
        Dim FsIndicatore As Long?
        Dim descrizione As String = Nothing
        Dim descrizioneBreve As String = Nothing
        Dim um As String = Nothing
        Dim idMisuraEnumeratore As Long?
        ' A new Measure is built for each row, so items already added to the collection are never
        ' overwritten by later rows.
        Dim measure As Measure = Nothing
        ' The returned collection. It is Nothing until the reader is obtained, is filled row by
        ' row, and the Catch block resets it to Nothing.
        Dim listMeasure As ObservableCollection(Of Measure) = Nothing

        Try
            ' The culture becomes part of two column names in the query, so it is checked with the
            ' same pattern as in selectMenuParametroCkb.
            If Not System.Text.RegularExpressions.Regex.IsMatch(culture, "^[A-Za-z0-9_]+$") Then
                ' Like the first method, this validation failure is absorbed by the local Catch
                ' block and only shows up as a Nothing result and a log entry.
                Throw New ArgumentException("culture")
            End If

            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            ' Each call opens its own connection and closes it in Finally, so no connection is
            ' shared between calls.
            conn.Open()

            ' The query is built with String.Format, where {0} is idDispositivo, {1} is idMenu and
            ' {2} is the culture. {2} is used alone and with the suffix Breve, so culture EN reads
            ' the columns EN and ENBreve from each Misura level. The two ids are Long values and
            ' always format as plain digits, with a minus sign if negative.
            cmd = New SQLiteCommand(conn)
            ' Each CASE returns the first non-NULL value in the order MM1, MM2, MM3, which gives
            ' the same result as COALESCE. For example, if the model row leaves Formato NULL and
            ' the model-code row sets it, the model-code value is used. The family value is used
            ' only when both are NULL. FunzioneLettura is the exception and comes straight from
            ' the device's Modello row. Each fragment starts with a tab or ends with CR LF, which
            ' keeps keywords apart where the strings are joined.
            cmd.CommandType = CommandType.Text
            ' The inner UNION collects the IdMisura values defined for the device at model,
            ' model-code or family level, and UNION drops repeated ids. MM1 keeps Misura rows with
            ' only IdModello set, MM2 rows with only CodiceModello set, and MM3 rows with only
            ' IdFamiglia set. Each level is joined to the device's model by its key and to the
            ' same IdMisura. A row is kept when any level places the measurement in menu idMenu,
            ' so the returned IdMenuMisura can come from a different level than the one that
            ' matched.
            cmd.CommandText = String.Format("SELECT D.IdDispositivo,D.IndirizzoNodo,C.ProtocolloModbus," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdIndirizzo IS NOT NULL THEN MM1.IdIndirizzo" &
                                            "	WHEN MM2.IdIndirizzo IS NOT NULL THEN MM2.IdIndirizzo" &
                                            "	WHEN MM3.IdIndirizzo IS NOT NULL THEN MM3.IdIndirizzo" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdIndirizzo," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMisura IS NOT NULL THEN MM1.IdMisura" &
                                            "	WHEN MM2.IdMisura IS NOT NULL THEN MM2.IdMisura" &
                                            "	WHEN MM3.IdMisura IS NOT NULL THEN MM3.IdMisura" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMisura," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMisuraMin IS NOT NULL THEN MM1.IdMisuraMin" &
                                            "	WHEN MM2.IdMisuraMin IS NOT NULL THEN MM2.IdMisuraMin" &
                                            "	WHEN MM3.IdMisuraMin IS NOT NULL THEN MM3.IdMisuraMin" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMisuraMin," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMisuraMax IS NOT NULL THEN MM1.IdMisuraMax" &
                                            "	WHEN MM2.IdMisuraMax IS NOT NULL THEN MM2.IdMisuraMax" &
                                            "	WHEN MM3.IdMisuraMax IS NOT NULL THEN MM3.IdMisuraMax" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMisuraMax," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMisuraAvg IS NOT NULL THEN MM1.IdMisuraAvg" &
                                            "	WHEN MM2.IdMisuraAvg IS NOT NULL THEN MM2.IdMisuraAvg" &
                                            "	WHEN MM3.IdMisuraAvg IS NOT NULL THEN MM3.IdMisuraAvg" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMisuraAvg," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IndirizzoModbus IS NOT NULL THEN MM1.IndirizzoModbus" &
                                            "	WHEN MM2.IndirizzoModbus IS NOT NULL THEN MM2.IndirizzoModbus" &
                                            "	WHEN MM3.IndirizzoModbus IS NOT NULL THEN MM3.IndirizzoModbus" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IndirizzoModbus," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Lunghezza IS NOT NULL THEN MM1.Lunghezza" &
                                            "	WHEN MM2.Lunghezza IS NOT NULL THEN MM2.Lunghezza " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.Lunghezza IS NOT NULL THEN MM3.Lunghezza" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Lunghezza," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Formato IS NOT NULL THEN MM1.Formato" &
                                            "	WHEN MM2.Formato IS NOT NULL THEN MM2.Formato" &
                                            "	WHEN MM3.Formato IS NOT NULL THEN MM3.Formato " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Formato," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Accesso IS NOT NULL THEN MM1.Accesso" &
                                            "	WHEN MM2.Accesso IS NOT NULL THEN MM2.Accesso " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.Accesso IS NOT NULL THEN MM3.Accesso" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Accesso," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Scalabile IS NOT NULL THEN MM1.Scalabile" &
                                            "	WHEN MM2.Scalabile IS NOT NULL THEN MM2.Scalabile" &
                                            "	WHEN MM3.Scalabile IS NOT NULL THEN MM3.Scalabile" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Scalabile," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Scala IS NOT NULL THEN MM1.Scala" &
                                            "	WHEN MM2.Scala IS NOT NULL THEN MM2.Scala" &
                                            "	WHEN MM3.Scala IS NOT NULL THEN MM3.Scala" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Scala," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Mask IS NOT NULL THEN MM1.Mask" &
                                            "	WHEN MM2.Mask IS NOT NULL THEN MM2.Mask" &
                                            "	WHEN MM3.Mask IS NOT NULL THEN MM3.Mask" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Mask,MD.FunzioneLettura," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione" &
                                            "	WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione" &
                                            "	WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Precisione," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMenuMisura IS NOT NULL THEN MM1.IdMenuMisura " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.IdMenuMisura IS NOT NULL THEN MM2.IdMenuMisura " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.IdMenuMisura IS NOT NULL THEN MM3.IdMenuMisura " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMenuMisura," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IndicatoreDefault IS NOT NULL THEN MM1.IndicatoreDefault " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.IndicatoreDefault IS NOT NULL THEN MM2.IndicatoreDefault " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.IndicatoreDefault IS NOT NULL THEN MM3.IndicatoreDefault  " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IndicatoreDefault, " & Chr(13) & Chr(10) &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.FsIndicatore IS NOT NULL THEN MM1.FsIndicatore " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.FsIndicatore IS NOT NULL THEN MM2.FsIndicatore " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.FsIndicatore IS NOT NULL THEN MM3.FsIndicatore  " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS FsIndicatore, " & Chr(13) & Chr(10) &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.{2} IS NOT NULL THEN MM1.{2}" &
                                            "	WHEN MM2.{2} IS NOT NULL THEN MM2.{2}" &
                                            "	WHEN MM3.{2} IS NOT NULL THEN MM3.{2}" &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS Descrizione," &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.{2}Breve IS NOT NULL THEN MM1.{2}Breve " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.{2}Breve IS NOT NULL THEN MM2.{2}Breve " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.{2}Breve IS NOT NULL THEN MM3.{2}Breve " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS DescrizioneBreve, " & Chr(13) & Chr(10) &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.UM IS NOT NULL THEN MM1.UM " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.UM IS NOT NULL THEN MM2.UM " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.UM IS NOT NULL THEN MM3.UM " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS UM, " & Chr(13) & Chr(10) &
                                            "CASE " & Chr(13) & Chr(10) &
                                            "	WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore " & Chr(13) & Chr(10) &
                                            "	WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore " & Chr(13) & Chr(10) &
                                            "	WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore " & Chr(13) & Chr(10) &
                                            "	ELSE NULL " & Chr(13) & Chr(10) &
                                            "END AS IdMisuraEnumeratore " & Chr(13) & Chr(10) &
                                            "FROM (        Select M.IdMisura" &
                                            "		FROM Dispositivo AS D" &
                                            "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                            "					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello" &
                                            "		WHERE D.IdDispositivo={0} " & Chr(13) & Chr(10) &
                                            "            UNION        Select M.IdMisura" &
                                            "		FROM Dispositivo AS D" &
                                            "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                            "					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello" &
                                            "		WHERE D.IdDispositivo={0}" &
                                            "            UNION        Select M.IdMisura" &
                                            "		FROM Dispositivo AS D" &
                                            "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                            "					INNER JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia" &
                                            "		WHERE D.IdDispositivo={0}) AS M" &
                                            "	INNER JOIN Dispositivo AS D ON M.IdMisura=M.IdMisura" &
                                            "	INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale" &
                                            "	INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello" &
                                            "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON MD.IdModello=MM1.IdModello AND M.IdMisura=MM1.IdMisura" &
                                            "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON MD.CodiceModello=MM2.CodiceModello AND M.IdMisura=MM2.IdMisura" &
                                            "	LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON MD.IdFamiglia=MM3.IdFamiglia AND M.IdMisura=MM3.IdMisura" &
                                            " WHERE D.IdDispositivo={0} AND (MM1.IdMenuMisura={1} OR MM2.IdMenuMisura={1} OR MM3.IdMenuMisura={1}) ORDER BY MM1.IdMenuMisura,M.IdMisura", idDispositivo.ToString, idMenu.ToString, culture)


            ' Column indexes below follow the SELECT list. Index 0 (IdDispositivo) is not read
            ' because the idDispositivo argument is used instead. Adding or removing a column in
            ' the query shifts every index that follows it.
            reader = cmd.ExecuteReader()
            ' Everything read below goes into one collection. The reader test matches the one in
            ' selectMenuParametroCkb.
            If reader IsNot Nothing Then

                ' The collection is created before reading, so a device with no measurements in
                ' this menu gives an empty collection, not Nothing.
                listMeasure = New ObservableCollection(Of Measure)

                ' Rows arrive ordered by the model-level IdMenuMisura and then IdMisura, and they
                ' are appended in that order. Where no model-level row exists, that sort key is
                ' NULL, and SQLite sorts NULLs first in ascending order.
                While reader.Read()

                    ' Every variable below gets assigned on each row, either a value or Nothing,
                    ' so nothing from the previous row carries into the next Measure.
                    With reader

                        ' Each nullable column is tested with IsDBNull so that a database NULL
                        ' becomes Nothing instead of going through a typed getter.
                        If Not .IsDBNull(1) Then
                            ' IndirizzoNodo comes from the device row and ProtocolloModbus from
                            ' its channel row. Neither is resolved through the three Misura
                            ' levels.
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
                            ' From index 3 on, each column is a resolved CASE value, in the same
                            ' order as the SELECT list.
                            idIndirizzo = .GetInt64(3)
                        Else
                            idIndirizzo = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            ' Every level is joined on M.IdMisura, and the WHERE clause requires
                            ' at least one level row to exist. So this resolved value is never
                            ' NULL in practice and always equals the UNION's id.
                            idMisura = .GetInt64(4)
                        Else
                            idMisura = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            ' The min, max and average ids are resolved separately, so for one
                            ' measurement they can come from different levels.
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
                            ' The Modbus address is handled as text here, unlike the integer ids
                            ' around it.
                            indirizzoModbus = .GetString(8)
                        Else
                            indirizzoModbus = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            ' Lunghezza, FunzioneLettura, Precisione and IdMenuMisura are read as
                            ' Int16, so their stored values must fit in a 16-bit integer.
                            lunghezza = .GetInt16(9)
                        Else
                            lunghezza = Nothing
                        End If
                        If Not .IsDBNull(10) Then
                            ' Formato and Accesso are read as text. Each can come from a different
                            ' level than the address or the length.
                            formato = .GetString(10)
                        Else
                            formato = Nothing
                        End If
                        If Not .IsDBNull(11) Then
                            accesso = .GetString(11)
                        Else
                            accesso = Nothing
                        End If

                        ' This column has no IsDBNull test, so every returned row needs a non-NULL
                        ' value here that GetByte accepts. An exception at this point discards the
                        ' whole list.
                        scalabile = .GetByte(12)

                        If Not .IsDBNull(13) Then
                            ' Scala is resolved separately from Scalabile, so a row can carry a
                            ' scale whatever its Scalabile value is.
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
                            ' Index 15 is FunzioneLettura from the device's Modello row. It is the
                            ' only column after index 2 that is not taken from the three levels.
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
                            ' This is the resolved menu id. It can differ from idMenu when a
                            ' higher-priority level names another menu while a lower level matched
                            ' the filter.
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
                            ' FsIndicatore is read as a 64-bit integer and passed through to
                            ' Measure unchanged.
                            FsIndicatore = .GetInt64(19)
                        Else
                            FsIndicatore = Nothing
                        End If
                        If Not .IsDBNull(20) Then
                            ' Descrizione and DescrizioneBreve hold the culture-specific columns
                            ' chosen through {2}. They are resolved with the same MM1, MM2, MM3
                            ' priority.
                            descrizione = .GetString(20)
                        Else
                            descrizione = Nothing
                        End If
                        If Not .IsDBNull(21) Then
                            descrizioneBreve = .GetString(21)
                        Else
                            descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(22) Then
                            um = .GetString(22)
                        Else
                            um = Nothing
                        End If
                        If Not .IsDBNull(23) Then
                            ' The enumerator id stays Nothing when no level sets it.
                            idMisuraEnumeratore = .GetInt64(23)
                        Else
                            idMisuraEnumeratore = Nothing
                        End If

                    End With

                    ' Arguments follow the Measure constructor's order, in which scala comes
                    ' before scalabile, the reverse of the column order above. The final argument
                    ' is passed as Nothing.
                    measure = New Measure(idDispositivo, indirizzoNodo, protocolloModbus, idIndirizzo, idMisura, idMisuraMin, idMisuraMax, idMisuraAvg, indirizzoModbus, lunghezza, formato, accesso, scala, scalabile, mask, funzioneLettura, precisione, idMenuMisura, indicatoreDefault, FsIndicatore, descrizione, descrizioneBreve, um, idMisuraEnumeratore, Nothing)
                    ' ObservableCollection raises a change notification on each Add. The
                    ' collection is still local to this method, so no outside handler is attached
                    ' at this point.
                    listMeasure.Add(measure)

                End While

            End If

        Catch ex As Exception
            ' Any exception, including one raised partway through the rows, discards the
            ' measurements already read. Callers must check for Nothing.
            listMeasure = Nothing
            ' The log entry uses the same format as in selectMenuParametroCkb: method name,
            ' message, CR LF and stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            ' Cleanup runs in the same order as in selectMenuParametroCkb: reader first, then
            ' command, then connection.
            If reader IsNot Nothing Then
                ' Closing the reader first frees it before the command is disposed and the
                ' connection is closed.
                reader.Close()
            End If
            reader = Nothing

            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing

            If conn IsNot Nothing Then
                conn.Close()
                ' Dispose follows Close, just as in the first method.
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        ' Callers receive a collection in query order, an empty collection when nothing matches,
        ' or Nothing after any error.
        Return listMeasure
    End Function

#End Region

End Class

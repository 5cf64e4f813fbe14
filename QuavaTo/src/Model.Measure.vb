Imports System.Collections.ObjectModel
Imports System.Data.SQLite
Imports System.Text
Imports System.Text.RegularExpressions
Imports OxyPlot

Partial Public Class Model
    
#Region "Misura"
    ''' <summary>
    ''' ATTENZIONE: per velocizzare le query faccio 3 left join MM1, MM2, MM3 ma, non essendo le FK, in teoria vengono fuori dei record in piu'... 
    ''' CMQ un Indirizzo Modbus dovrebbe avere un'unica associazione: in ogni caso e' sempre possibile selezionare i Dispositivi, 
    ''' scorrerli e interrogare singolarmente le query selectMisura/s
    ''' </summary>
    Public Shared Function selectMisuraAll(ByVal idDispositivo As Int64, ByVal culture As String) As ObservableCollection(Of Measure)
        ' Returns every measure that applies to the device, one entry per result row, ordered by
        ' localized description. The connection is opened and closed within this call.
        Dim sqlConnection1 As SQLiteConnection = Nothing
        ' The connection, command and reader start as Nothing so that the Finally block can tell
        ' which of them were created before any exception.
        Dim cmd As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' These row buffers are declared once and reused for every row. Each is assigned in both
        ' branches of its IsDBNull test on every pass, so no value from an earlier row can carry
        ' over into the next Measure.
        Dim _IndirizzoNodo As Int64?
        Dim _ProtocolloModbus As Int64?
        Dim _IdIndirizzo As Int64?
        Dim _IdMisura As Int64?
        Dim _IdMisuraMin As Int64?
        Dim _IdMisuraMax As Int64?
        Dim _IdMisuraAvg As Int64?
        Dim _Indirizzo As String = Nothing
        Dim _Lunghezza As Short?
        Dim _Formato As String = Nothing
        Dim _Accesso As String = Nothing
        ' Unlike the other numeric buffers, _Scalabile is a plain Byte rather than a nullable
        ' type, so it cannot represent a missing value.
        Dim _Scalabile As Byte
        Dim _Scala As Int64?
        Dim _Mask As String = Nothing
        Dim _funzioneLettura As Short?
        Dim _precisione As Short?
        Dim _idMenuMisura As Short?
        Dim _indicatore_default As String = Nothing
        Dim _fsIndicatore As Int64?
        Dim _descrizione As String = Nothing
        Dim _descrizioneBreve As String = Nothing
        Dim _UM As String = Nothing
        Dim _idMisuraEnumeratore As Int64?
        ' A new Measure is created for each row, so this variable only ever refers to the most
        ' recent one.
        Dim misura As Measure = Nothing
        ' Stays Nothing unless a reader is obtained, so a failure while opening or querying leaves
        ' it Nothing even before the Catch resets it.
        Dim listaMisure As ObservableCollection(Of Measure) = Nothing

        ' One Try covers opening, building the SQL, executing and reading, so a failure in any of
        ' these steps takes the same Catch path.
        Try
            ' A fresh connection built from the application settings connection string is opened
            ' on each call and released in the Finally. No connection is shared between calls or
            ' between the two functions.
            sqlConnection1 = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            sqlConnection1.Open()
            ' The command is bound to this connection, which is already open when ExecuteReader
            ' runs.
            cmd = New SQLiteCommand(sqlConnection1)
            ' The statement is plain text assembled by String.Format with no command parameters.
            ' {0} receives the device id as digits and {1} the stripped culture.
            cmd.CommandType = CommandType.Text
            ' The culture name is spliced into the SQL as a column name ({1} and {1}Breve), which
            ' a command parameter cannot supply. So every character other than a letter, digit or
            ' underscore is stripped first. For example, "it-IT" becomes "itIT", so Misura must
            ' have columns itIT and itITBreve. A culture of Nothing is passed through unchanged
            ' and leaves the column name blank. In that case, or when no column matches the name,
            ' the statement fails and the Catch returns Nothing.
            If culture IsNot Nothing Then culture = Regex.Replace(culture, "[^A-Za-z0-9_]", "")
            ' Misura rows fall into three tiers according to which key is set. MM1 rows set only
            ' IdModello and apply to one model. MM2 rows set only CodiceModello and apply to every
            ' model with that code. MM3 rows set only IdFamiglia and apply to every model of that
            ' family. A row with two or more of these keys set, or with none, passes no tier
            ' filter and is never loaded.
            cmd.CommandText = String.Format("SELECT D.IdDispositivo,D.IndirizzoNodo,C.ProtocolloModbus,CASE " & vbNewLine &
                                       "	WHEN MM1.IdIndirizzo IS NOT NULL THEN MM1.IdIndirizzo" &
                                       "	WHEN MM2.IdIndirizzo IS NOT NULL THEN MM2.IdIndirizzo" &
                                       "	WHEN MM3.IdIndirizzo IS NOT NULL THEN MM3.IdIndirizzo" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdIndirizzo," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisura IS NOT NULL THEN MM1.IdMisura" &
                                       "	WHEN MM2.IdMisura IS NOT NULL THEN MM2.IdMisura" &
                                       "	WHEN MM3.IdMisura IS NOT NULL THEN MM3.IdMisura" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraMin IS NOT NULL THEN MM1.IdMisuraMin" &
                                       "	WHEN MM2.IdMisuraMin IS NOT NULL THEN MM2.IdMisuraMin" &
                                       "	WHEN MM3.IdMisuraMin IS NOT NULL THEN MM3.IdMisuraMin" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraMin," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraMax IS NOT NULL THEN MM1.IdMisuraMax" &
                                       "	WHEN MM2.IdMisuraMax IS NOT NULL THEN MM2.IdMisuraMax" &
                                       "	WHEN MM3.IdMisuraMax IS NOT NULL THEN MM3.IdMisuraMax" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraMax," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraAvg IS NOT NULL THEN MM1.IdMisuraAvg" &
                                       "	WHEN MM2.IdMisuraAvg IS NOT NULL THEN MM2.IdMisuraAvg" &
                                       "	WHEN MM3.IdMisuraAvg IS NOT NULL THEN MM3.IdMisuraAvg" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraAvg," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IndirizzoModbus IS NOT NULL THEN MM1.IndirizzoModbus" &
                                       "	WHEN MM2.IndirizzoModbus IS NOT NULL THEN MM2.IndirizzoModbus" &
                                       "	WHEN MM3.IndirizzoModbus IS NOT NULL THEN MM3.IndirizzoModbus" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IndirizzoModbus," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Lunghezza IS NOT NULL THEN MM1.Lunghezza" &
                                       "	WHEN MM2.Lunghezza IS NOT NULL THEN MM2.Lunghezza " & vbNewLine &
                                       "	WHEN MM3.Lunghezza IS NOT NULL THEN MM3.Lunghezza" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Lunghezza," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Formato IS NOT NULL THEN MM1.Formato" &
                                       "	WHEN MM2.Formato IS NOT NULL THEN MM2.Formato" &
                                       "	WHEN MM3.Formato IS NOT NULL THEN MM3.Formato " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Formato," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Accesso IS NOT NULL THEN MM1.Accesso" &
                                       "	WHEN MM2.Accesso IS NOT NULL THEN MM2.Accesso " & vbNewLine &
                                       "	WHEN MM3.Accesso IS NOT NULL THEN MM3.Accesso" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Accesso," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Scalabile IS NOT NULL THEN MM1.Scalabile" &
                                       "	WHEN MM2.Scalabile IS NOT NULL THEN MM2.Scalabile" &
                                       "	WHEN MM3.Scalabile IS NOT NULL THEN MM3.Scalabile" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Scalabile," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Scala IS NOT NULL THEN MM1.Scala" &
                                       "	WHEN MM2.Scala IS NOT NULL THEN MM2.Scala" &
                                       "	WHEN MM3.Scala IS NOT NULL THEN MM3.Scala" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Scala," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Mask IS NOT NULL THEN MM1.Mask" &
                                       "	WHEN MM2.Mask IS NOT NULL THEN MM2.Mask" &
                                       "	WHEN MM3.Mask IS NOT NULL THEN MM3.Mask" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Mask," &
                                       "MD.FunzioneLettura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione" &
                                       "	WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione" &
                                       "	WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Precisione," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMenuMisura IS NOT NULL THEN MM1.IdMenuMisura " & vbNewLine &
                                       "	WHEN MM2.IdMenuMisura IS NOT NULL THEN MM2.IdMenuMisura " & vbNewLine &
                                       "	WHEN MM3.IdMenuMisura IS NOT NULL THEN MM3.IdMenuMisura " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMenuMisura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IndicatoreDefault IS NOT NULL THEN MM1.IndicatoreDefault " & vbNewLine &
                                       "	WHEN MM2.IndicatoreDefault IS NOT NULL THEN MM2.IndicatoreDefault " & vbNewLine &
                                       "	WHEN MM3.IndicatoreDefault IS NOT NULL THEN MM3.IndicatoreDefault  " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IndicatoreDefault, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.FsIndicatore IS NOT NULL THEN MM1.FsIndicatore " & vbNewLine &
                                       "	WHEN MM2.FsIndicatore IS NOT NULL THEN MM2.FsIndicatore " & vbNewLine &
                                       "	WHEN MM3.FsIndicatore IS NOT NULL THEN MM3.FsIndicatore  " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS FsIndicatore, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.{1} IS NOT NULL THEN MM1.{1}" &
                                       "	WHEN MM2.{1} IS NOT NULL THEN MM2.{1}" &
                                       "	WHEN MM3.{1} IS NOT NULL THEN MM3.{1}" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Descrizione," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.{1}Breve IS NOT NULL THEN MM1.{1}Breve " & vbNewLine &
                                       "	WHEN MM2.{1}Breve IS NOT NULL THEN MM2.{1}Breve " & vbNewLine &
                                       "	WHEN MM3.{1}Breve IS NOT NULL THEN MM3.{1}Breve " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS DescrizioneBreve, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.UM IS NOT NULL THEN MM1.UM " & vbNewLine &
                                       "	WHEN MM2.UM IS NOT NULL THEN MM2.UM " & vbNewLine &
                                       "	WHEN MM3.UM IS NOT NULL THEN MM3.UM " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS UM, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore " & vbNewLine &
                                       "	WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore " & vbNewLine &
                                       "	WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraEnumeratore " & vbNewLine &
                                       "FROM (" &
                                       "        Select M.IdMisura" &
                                       "		FROM Dispositivo AS D" &
                                       "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                       "					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello" &
                                       "		WHERE D.IdDispositivo={0} " & vbNewLine &
                                       "            UNION" &
                                       "        Select M.IdMisura" &
                                       "		FROM Dispositivo AS D" &
                                       "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                       "					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello" &
                                       "		WHERE D.IdDispositivo={0}" &
                                       "            UNION" &
                                       "        Select M.IdMisura" &
                                       "		FROM Dispositivo AS D" &
                                       "					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
                                       "					INNER JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia" &
                                       "		WHERE D.IdDispositivo={0}) AS M" &
                                       "	INNER JOIN Dispositivo AS D ON M.IdMisura=M.IdMisura" &
                                       "	INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale" &
                                       "	INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello" &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON MD.IdModello=MM1.IdModello AND M.IdMisura=MM1.IdMisura" &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON MD.CodiceModello=MM2.CodiceModello AND M.IdMisura=MM2.IdMisura" &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON MD.IdFamiglia=MM3.IdFamiglia AND M.IdMisura=MM3.IdMisura " &
                                       "WHERE D.IdDispositivo={0} ORDER BY Descrizione", idDispositivo.ToString, culture)

            ' The inner UNION builds the set of IdMisura values that the device's model reaches
            ' through any tier, and UNION drops duplicates, so a measure defined both for the
            ' model and for its family yields one id. The LEFT JOINs then attach that id's row
            ' from each tier, and each CASE picks its own column in MM1, MM2, MM3 order. For
            ' example, if MM1 has Mask NULL and Precisione 2 while MM3 has Mask "X" and Precisione
            ' 4, the row gets Mask "X" and Precisione 2.
            reader = cmd.ExecuteReader()
            If reader IsNot Nothing Then
                ' The collection is created before the first Read, so a device with no matching
                ' measures returns an empty collection, not Nothing.
                listaMisure = New ObservableCollection(Of Measure)
                ' Rows arrive sorted by Descrizione. SQLite sorts NULL before any text, so
                ' measures with no description in the requested culture come first in the
                ' collection.
                While reader.Read
                    With reader
                        ' Columns are read by position, starting at 1, because column 0
                        ' (D.IdDispositivo) is not read and the device id comes from the argument
                        ' instead. Any change to the SELECT list must keep these indices and the
                        ' Get types in step.
                        If Not .IsDBNull(1) Then
                            ' IndirizzoNodo comes from the Dispositivo row and ProtocolloModbus
                            ' from its Canale row, so both are identical on every row of one call.
                            _IndirizzoNodo = .GetInt64(1)
                        Else
                            _IndirizzoNodo = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            _ProtocolloModbus = .GetInt64(2)
                        Else
                            _ProtocolloModbus = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            ' From here through column 23, apart from FunzioneLettura at 15, each
                            ' value is the first non-NULL one among MM1, MM2 and MM3 for that
                            ' column.
                            _IdIndirizzo = .GetInt64(3)
                        Else
                            _IdIndirizzo = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            ' For each non-NULL id from the UNION, the LEFT JOIN of the tier it
                            ' came from repeats the same model key and IdMisura test, so that tier
                            ' row is found and this column is set.
                            _IdMisura = .GetInt64(4)
                        Else
                            _IdMisura = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            ' IdMisuraMin, IdMisuraMax and IdMisuraAvg are stored as ids only; the
                            ' measures they refer to are not loaded here.
                            _IdMisuraMin = .GetInt64(5)
                        Else
                            _IdMisuraMin = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            _IdMisuraMax = .GetInt64(6)
                        Else
                            _IdMisuraMax = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            _IdMisuraAvg = .GetInt64(7)
                        Else
                            _IdMisuraAvg = Nothing
                        End If
                        If Not .IsDBNull(8) Then
                            ' The SELECT names this column IndirizzoModbus; it is read as a string
                            ' into _Indirizzo.
                            _Indirizzo = .GetString(8)
                        Else
                            _Indirizzo = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            ' Lunghezza, FunzioneLettura, Precisione and IdMenuMisura are read
                            ' with GetInt16 into Short? buffers, while the other integer columns
                            ' use GetInt64 into Int64? buffers.
                            _Lunghezza = .GetInt16(9)
                        Else
                            _Lunghezza = Nothing
                        End If
                        If Not .IsDBNull(10) Then
                            _Formato = .GetString(10)
                        Else
                            _Formato = Nothing
                        End If
                        If Not .IsDBNull(11) Then
                            _Accesso = .GetString(11)
                        Else
                            _Accesso = Nothing
                        End If
                        ' Scalabile is the one column read without an IsDBNull check. Every
                        ' measure row reaching this point is expected to carry a value for it.
                        _Scalabile = .GetByte(12)
                        If Not .IsDBNull(13) Then
                            _Scala = .GetInt64(13)
                        Else
                            _Scala = Nothing
                        End If
                        If Not .IsDBNull(14) Then
                            _Mask = .GetString(14)
                        Else
                            _Mask = Nothing
                        End If
                        If Not .IsDBNull(15) Then
                            ' FunzioneLettura is the one value taken straight from the device's
                            ' Modello row (MD) rather than from the tiers, so every measure of a
                            ' device carries the same value.
                            _funzioneLettura = .GetInt16(15)
                        Else
                            _funzioneLettura = Nothing
                        End If
                        If Not .IsDBNull(16) Then
                            _precisione = .GetInt16(16)
                        Else
                            _precisione = Nothing
                        End If
                        If Not .IsDBNull(17) Then
                            _idMenuMisura = .GetInt16(17)
                        Else
                            _idMenuMisura = Nothing
                        End If
                        If Not .IsDBNull(18) Then
                            _indicatore_default = .GetString(18)
                        Else
                            _indicatore_default = Nothing
                        End If
                        If Not .IsDBNull(19) Then
                            _fsIndicatore = .GetInt64(19)
                        Else
                            _fsIndicatore = Nothing
                        End If
                        If Not .IsDBNull(20) Then
                            ' Descrizione and DescrizioneBreve come from the culture columns {1}
                            ' and {1}Breve. If the model's row has no text in that culture but the
                            ' family's row does, the family text is used, because each CASE skips
                            ' NULL values.
                            _descrizione = .GetString(20)
                        Else
                            _descrizione = Nothing
                        End If
                        If Not .IsDBNull(21) Then
                            _descrizioneBreve = .GetString(21)
                        Else
                            _descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(22) Then
                            _UM = .GetString(22)
                        Else
                            _UM = Nothing
                        End If
                        If Not .IsDBNull(23) Then
                            ' Column 23 is the last of the 24 columns, numbered 0 to 23. A column
                            ' added to the SELECT needs a new read here and a matching constructor
                            ' argument.
                            _idMisuraEnumeratore = .GetInt64(23)
                        Else
                            _idMisuraEnumeratore = Nothing
                        End If

                        ' The arguments pass _Scala ahead of _Scalabile, the reverse of the column
                        ' order, and end with Nothing. They bind to the Measure constructor by
                        ' position, so keep this list in step with that constructor rather than
                        ' with the SELECT.
                        misura = New Measure(idDispositivo, _IndirizzoNodo, _ProtocolloModbus, _IdIndirizzo, _IdMisura, _IdMisuraMin, _IdMisuraMax, _IdMisuraAvg, _Indirizzo, _Lunghezza, _Formato, _Accesso, _Scala, _Scalabile, _Mask, _funzioneLettura, _precisione, _idMenuMisura, _indicatore_default, _fsIndicatore, _descrizione, _descrizioneBreve, _UM, _idMisuraEnumeratore, Nothing)
                        ' Rows are appended in reader order, so the collection keeps the ORDER BY
                        ' sequence. The collection is still local, so no CollectionChanged handler
                        ' can be attached to it yet.
                        listaMisure.Add(misura)

                    End With
                End While
            End If
        Catch ex As Exception
            ' A failure at any step (open, SQL or read) discards the rows already built and
            ' returns Nothing. Callers can therefore treat Nothing as an error and an empty
            ' collection as a device with no measures.
            listaMisure = Nothing
            ' _log has no initializer in this file. It must be assigned before either query runs;
            ' otherwise an error in the Try raises a NullReferenceException from inside this Catch
            ' instead of returning Nothing.
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        Finally
            ' Resources are released in reverse order of creation: reader, then command, then
            ' connection. Each step is guarded because an exception can end the Try before any of
            ' them exists.
            If reader IsNot Nothing Then reader.Close()
            reader = Nothing
            If cmd IsNot Nothing Then cmd.Dispose()
            cmd = Nothing
            ' The connection is closed and then disposed only when it was created. A connection
            ' whose Open threw still exists at this point and is released here as well.
            If sqlConnection1 IsNot Nothing Then
                sqlConnection1.Close()
                sqlConnection1.Dispose()
            End If
            sqlConnection1 = Nothing
        End Try
        ' The result is Nothing after any caught error, an empty collection when the device
        ' reaches no measure, and the filled collection otherwise.
        Return listaMisure
    End Function

    ''' <summary>
    ''' Loads one measure of the device, with the same columns and the same MM1, MM2, MM3 precedence
    ''' as selectMisuraAll. Returns Nothing when the device id has no row, or when an exception is
    ''' caught.
    ''' </summary>
    Public Shared Function selectMisura(ByVal idDispositivo As Int64, ByVal idMisura As Int64, ByVal culture As String) As Measure
        ' The start mirrors selectMisuraAll. There is no _IdMisura buffer because the idMisura
        ' argument itself receives column 4; being ByVal, the caller's value is unaffected.
        Dim sqlConnection1 As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        Dim _IndirizzoNodo As Int64?
        Dim _ProtocolloModbus As Int64?
        Dim _IdIndirizzo As Int64?
        Dim _IdMisuraMin As Int64?
        Dim _IdMisuraMax As Int64?
        Dim _IdMisuraAvg As Int64?
        Dim _Indirizzo As String = Nothing
        Dim _Lunghezza As Short?
        Dim _Formato As String = Nothing
        Dim _Accesso As String = Nothing
        Dim _Scalabile As Byte
        Dim _Scala As Int64?
        Dim _Mask As String = Nothing
        Dim _funzioneLettura As Short?
        Dim _precisione As Short?
        Dim _idMenuMisura As Short?
        Dim _indicatore_default As String = Nothing
        Dim _fsIndicatore As Int64?
        Dim _descrizione As String = Nothing
        Dim _descrizioneBreve As String = Nothing
        Dim _UM As String = Nothing
        Dim _idMisuraEnumeratore As Int64?
        ' misura stays Nothing unless a row is read, which is what the caller receives for an
        ' unknown device id.
        Dim misura As Measure = Nothing

        Try
            ' Each call opens its own connection, so loading a device's measures one at a time
            ' through this function opens one connection per measure.
            sqlConnection1 = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            sqlConnection1.Open()
            cmd = New SQLiteCommand(sqlConnection1)
            cmd.CommandType = CommandType.Text
            ' The culture is stripped exactly as in selectMisuraAll, so both functions resolve the
            ' same description columns for a given culture.
            If culture IsNot Nothing Then culture = Regex.Replace(culture, "[^A-Za-z0-9_]", "")
            ' Here the IdMisura filter sits inside each tier subquery, and the tiers are joined on
            ' the model keys alone. The LEFT JOINs keep the device row even when no tier holds
            ' that IdMisura for the device's model. So an existing device always returns one row,
            ' and in that case every tier column is NULL. The device and measure ids are Int64
            ' values formatted with ToString, so only numbers reach {0} and {2}.
            cmd.CommandText = String.Format("SELECT D.IdDispositivo,D.IndirizzoNodo,C.ProtocolloModbus,CASE " & vbNewLine &
                                       "	WHEN MM1.IdIndirizzo IS NOT NULL THEN MM1.IdIndirizzo" &
                                       "	WHEN MM2.IdIndirizzo IS NOT NULL THEN MM2.IdIndirizzo" &
                                       "	WHEN MM3.IdIndirizzo IS NOT NULL THEN MM3.IdIndirizzo" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdIndirizzo," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisura IS NOT NULL THEN MM1.IdMisura" &
                                       "	WHEN MM2.IdMisura IS NOT NULL THEN MM2.IdMisura" &
                                       "	WHEN MM3.IdMisura IS NOT NULL THEN MM3.IdMisura" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraMin IS NOT NULL THEN MM1.IdMisuraMin" &
                                       "	WHEN MM2.IdMisuraMin IS NOT NULL THEN MM2.IdMisuraMin" &
                                       "	WHEN MM3.IdMisuraMin IS NOT NULL THEN MM3.IdMisuraMin" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraMin," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraMax IS NOT NULL THEN MM1.IdMisuraMax" &
                                       "	WHEN MM2.IdMisuraMax IS NOT NULL THEN MM2.IdMisuraMax" &
                                       "	WHEN MM3.IdMisuraMax IS NOT NULL THEN MM3.IdMisuraMax" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraMax," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraAvg IS NOT NULL THEN MM1.IdMisuraAvg" &
                                       "	WHEN MM2.IdMisuraAvg IS NOT NULL THEN MM2.IdMisuraAvg" &
                                       "	WHEN MM3.IdMisuraAvg IS NOT NULL THEN MM3.IdMisuraAvg" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraAvg," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IndirizzoModbus IS NOT NULL THEN MM1.IndirizzoModbus" &
                                       "	WHEN MM2.IndirizzoModbus IS NOT NULL THEN MM2.IndirizzoModbus" &
                                       "	WHEN MM3.IndirizzoModbus IS NOT NULL THEN MM3.IndirizzoModbus" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IndirizzoModbus," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Lunghezza IS NOT NULL THEN MM1.Lunghezza" &
                                       "	WHEN MM2.Lunghezza IS NOT NULL THEN MM2.Lunghezza " & vbNewLine &
                                       "	WHEN MM3.Lunghezza IS NOT NULL THEN MM3.Lunghezza" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Lunghezza," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Formato IS NOT NULL THEN MM1.Formato" &
                                       "	WHEN MM2.Formato IS NOT NULL THEN MM2.Formato" &
                                       "	WHEN MM3.Formato IS NOT NULL THEN MM3.Formato " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Formato," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Accesso IS NOT NULL THEN MM1.Accesso" &
                                       "	WHEN MM2.Accesso IS NOT NULL THEN MM2.Accesso " & vbNewLine &
                                       "	WHEN MM3.Accesso IS NOT NULL THEN MM3.Accesso" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Accesso," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Scalabile IS NOT NULL THEN MM1.Scalabile" &
                                       "	WHEN MM2.Scalabile IS NOT NULL THEN MM2.Scalabile" &
                                       "	WHEN MM3.Scalabile IS NOT NULL THEN MM3.Scalabile" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Scalabile," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Scala IS NOT NULL THEN MM1.Scala" &
                                       "	WHEN MM2.Scala IS NOT NULL THEN MM2.Scala" &
                                       "	WHEN MM3.Scala IS NOT NULL THEN MM3.Scala" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Scala," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Mask IS NOT NULL THEN MM1.Mask" &
                                       "	WHEN MM2.Mask IS NOT NULL THEN MM2.Mask" &
                                       "	WHEN MM3.Mask IS NOT NULL THEN MM3.Mask" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Mask," &
                                       "MD.FunzioneLettura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione" &
                                       "	WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione" &
                                       "	WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Precisione," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMenuMisura IS NOT NULL THEN MM1.IdMenuMisura " & vbNewLine &
                                       "	WHEN MM2.IdMenuMisura IS NOT NULL THEN MM2.IdMenuMisura " & vbNewLine &
                                       "	WHEN MM3.IdMenuMisura IS NOT NULL THEN MM3.IdMenuMisura " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMenuMisura," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IndicatoreDefault IS NOT NULL THEN MM1.IndicatoreDefault " & vbNewLine &
                                       "	WHEN MM2.IndicatoreDefault IS NOT NULL THEN MM2.IndicatoreDefault " & vbNewLine &
                                       "	WHEN MM3.IndicatoreDefault IS NOT NULL THEN MM3.IndicatoreDefault  " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IndicatoreDefault, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.FsIndicatore IS NOT NULL THEN MM1.FsIndicatore " & vbNewLine &
                                       "	WHEN MM2.FsIndicatore IS NOT NULL THEN MM2.FsIndicatore " & vbNewLine &
                                       "	WHEN MM3.FsIndicatore IS NOT NULL THEN MM3.FsIndicatore  " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS FsIndicatore, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.{1} IS NOT NULL THEN MM1.{1}" &
                                       "	WHEN MM2.{1} IS NOT NULL THEN MM2.{1}" &
                                       "	WHEN MM3.{1} IS NOT NULL THEN MM3.{1}" &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS Descrizione," &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.{1}Breve IS NOT NULL THEN MM1.{1}Breve " & vbNewLine &
                                       "	WHEN MM2.{1}Breve IS NOT NULL THEN MM2.{1}Breve " & vbNewLine &
                                       "	WHEN MM3.{1}Breve IS NOT NULL THEN MM3.{1}Breve " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS DescrizioneBreve, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.UM IS NOT NULL THEN MM1.UM " & vbNewLine &
                                       "	WHEN MM2.UM IS NOT NULL THEN MM2.UM " & vbNewLine &
                                       "	WHEN MM3.UM IS NOT NULL THEN MM3.UM " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS UM, " & vbNewLine &
                                       "CASE " & vbNewLine &
                                       "	WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore " & vbNewLine &
                                       "	WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore " & vbNewLine &
                                       "	WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore " & vbNewLine &
                                       "	ELSE NULL " & vbNewLine &
                                       "END AS IdMisuraEnumeratore " & vbNewLine &
                                       "FROM Dispositivo AS D " &
                                       "	INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale" &
                                       "	INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello" &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL AND IdMisura={2}) AS MM1 ON MD.IdModello=MM1.IdModello " &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL AND IdMisura={2}) AS MM2 ON MD.CodiceModello=MM2.CodiceModello " &
                                       "	LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL AND IdMisura={2}) AS MM3 ON MD.IdFamiglia=MM3.IdFamiglia " &
                                       " WHERE D.IdDispositivo={0} ORDER BY Descrizione", idDispositivo.ToString, culture, idMisura.ToString)

            ' The tier subqueries filter on IdMisura={2} before they are joined. For example, for
            ' measure 7 defined only for the device's family, MM1 and MM2 find no row and every
            ' CASE falls through to MM3's values.
            reader = cmd.ExecuteReader()
            If reader IsNot Nothing Then
                ' The first Read returning False means no Dispositivo row has this id, so misura
                ' stays Nothing.
                While reader.Read
                    With reader
                        ' Column positions match selectMisuraAll because the SELECT list is the
                        ' same. Any change to the columns has to be made in both functions
                        ' together.
                        If Not .IsDBNull(1) Then
                            _IndirizzoNodo = .GetInt64(1)
                        Else
                            _IndirizzoNodo = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            _ProtocolloModbus = .GetInt64(2)
                        Else
                            _ProtocolloModbus = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            ' When no tier holds the measure, IdIndirizzo and the other tier
                            ' columns arrive as NULL, and each becomes Nothing through its Else
                            ' branch.
                            _IdIndirizzo = .GetInt64(3)
                        Else
                            _IdIndirizzo = Nothing
                        End If
                        ' The IdMisura read from the matched row replaces the argument. idMisura
                        ' is a non-nullable Int64, so in the Else branch Nothing stores 0, and the
                        ' Measure is built with 0.
                        If Not .IsDBNull(4) Then
                            idMisura = .GetInt64(4)
                        Else
                            idMisura = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            ' The Min, Max and Avg ids are copied as stored; this function does
                            ' not load those measures.
                            _IdMisuraMin = .GetInt64(5)
                        Else
                            _IdMisuraMin = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            _IdMisuraMax = .GetInt64(6)
                        Else
                            _IdMisuraMax = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            _IdMisuraAvg = .GetInt64(7)
                        Else
                            _IdMisuraAvg = Nothing
                        End If
                        If Not .IsDBNull(8) Then
                            _Indirizzo = .GetString(8)
                        Else
                            _Indirizzo = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            _Lunghezza = .GetInt16(9)
                        Else
                            _Lunghezza = Nothing
                        End If
                        If Not .IsDBNull(10) Then
                            _Formato = .GetString(10)
                        Else
                            _Formato = Nothing
                        End If
                        If Not .IsDBNull(11) Then
                            _Accesso = .GetString(11)
                        Else
                            _Accesso = Nothing
                        End If
                        ' Scalabile is the one column read without an IsDBNull check, as in
                        ' selectMisuraAll. The tier row supplying this measure is expected to
                        ' carry a value for it.
                        _Scalabile = .GetByte(12)
                        If Not .IsDBNull(13) Then
                            _Scala = .GetInt64(13)
                        Else
                            _Scala = Nothing
                        End If
                        If Not .IsDBNull(14) Then
                            _Mask = .GetString(14)
                        Else
                            _Mask = Nothing
                        End If
                        ' FunzioneLettura comes from the device's Modello row. It is therefore set
                        ' even when no tier holds the measure, like IndirizzoNodo and
                        ' ProtocolloModbus.
                        If Not .IsDBNull(15) Then
                            _funzioneLettura = .GetInt16(15)
                        Else
                            _funzioneLettura = Nothing
                        End If
                        If Not .IsDBNull(16) Then
                            _precisione = .GetInt16(16)
                        Else
                            _precisione = Nothing
                        End If
                        If Not .IsDBNull(17) Then
                            _idMenuMisura = .GetInt16(17)
                        Else
                            _idMenuMisura = Nothing
                        End If
                        If Not .IsDBNull(18) Then
                            _indicatore_default = .GetString(18)
                        Else
                            _indicatore_default = Nothing
                        End If
                        If Not .IsDBNull(19) Then
                            _fsIndicatore = .GetInt64(19)
                        Else
                            _fsIndicatore = Nothing
                        End If
                        If Not .IsDBNull(20) Then
                            _descrizione = .GetString(20)
                        Else
                            _descrizione = Nothing
                        End If
                        If Not .IsDBNull(21) Then
                            _descrizioneBreve = .GetString(21)
                        Else
                            _descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(22) Then
                            _UM = .GetString(22)
                        Else
                            _UM = Nothing
                        End If
                        If Not .IsDBNull(23) Then
                            _idMisuraEnumeratore = .GetInt64(23)
                        Else
                            _idMisuraEnumeratore = Nothing
                        End If

                        ' The arguments pass _Scala ahead of _Scalabile and end with Nothing. They
                        ' bind to the Measure constructor by position, exactly as in
                        ' selectMisuraAll.
                        misura = New Measure(idDispositivo, _IndirizzoNodo, _ProtocolloModbus, _IdIndirizzo, idMisura, _IdMisuraMin, _IdMisuraMax, _IdMisuraAvg, _Indirizzo, _Lunghezza, _Formato, _Accesso, _Scala, _Scalabile, _Mask, _funzioneLettura, _precisione, _idMenuMisura, _indicatore_default, _fsIndicatore, _descrizione, _descrizioneBreve, _UM, _idMisuraEnumeratore, Nothing)

                    End With
                    ' Only the first row is used. If the joins return more than one row, the ORDER
                    ' BY on Descrizione decides which one is kept.
                    Exit While
                End While
            End If
        Catch ex As Exception
            misura = Nothing
            ' On any error the partly built Measure is dropped, so the caller receives Nothing,
            ' the same result as for a device id with no row.
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbNewLine, ex.StackTrace))
        Finally
            ' Same release order as selectMisuraAll: reader, then command, then connection. Each
            ' step is guarded for an early exception.
            If reader IsNot Nothing Then reader.Close()
            reader = Nothing
            If cmd IsNot Nothing Then cmd.Dispose()
            cmd = Nothing
            If sqlConnection1 IsNot Nothing Then
                sqlConnection1.Close()
                sqlConnection1.Dispose()
            End If
            sqlConnection1 = Nothing
        End Try
        ' Returns the Measure built from the first row, or Nothing when no row was read or an
        ' exception was caught.
        Return misura
    End Function
#End Region

End Class

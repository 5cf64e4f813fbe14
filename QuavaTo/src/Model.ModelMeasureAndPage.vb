' Reads device configuration from the SQLite database. One function resolves a single measure
' definition for a device and measure template, and the other lists every indicator placed on one
' indicator page of a device. Both open their own connection from the application settings and
' build the SQL by formatting values into a CDATA template: numeric ids in both cases, plus a
' checked culture suffix for measures. They read result columns by ordinal position and close the
' reader, command and connection in a Finally block. Both resolve configuration through three
' tiers tied to the device's model: the specific model id, the model code and the model family. On
' any exception they log the method, message and stack trace and return Nothing.
Imports Common.Constants
Imports Common.Extensions
Imports System.Data.SQLite

Partial Public Class Model

    ''' <summary>
    ''' Returns one Measure for the given device and measure template id. It returns Nothing when
    ''' the device, its channel or its model row is missing (the inner joins then yield no row), or
    ''' when anything inside the Try throws. The culture argument picks which description columns
    ''' are read.
    ''' </summary>
    Public Shared Function selectMisuraByModelloMisura(ByVal idDispositivo As Long, ByVal idModelloMisura As Long, ByVal culture As String) As Measure
        Dim connection As SQLiteConnection = Nothing
        Dim sqlSelect As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' Holders for the values of the single row read below. Nullable types keep a database NULL
        ' distinct from zero when the values are handed to the Measure constructor.
        Dim IdIndirizzo As Long? = Nothing
        Dim IdMisura As Long? = Nothing
        Dim IdMisuraMin As Long? = Nothing
        Dim IdMisuraMax As Long? = Nothing
        Dim IdMisuraAvg As Long? = Nothing
        Dim IndirizzoModbus As Long? = Nothing
        Dim Lunghezza As Long? = Nothing
        Dim Formato As String = Nothing
        Dim Accesso As Short? = Nothing
        Dim Scalabile As String = Nothing
        Dim Scala As String = Nothing
        ' FunzioneLettura is a plain Byte, not nullable, so it has no NULL state; assigning
        ' Nothing here simply means 0 until the row is read.
        Dim FunzioneLettura As Byte = Nothing
        Dim Precisione As Long? = Nothing
        Dim Mask As String = Nothing
        Dim IndicatoreDefault As Short? = Nothing
        Dim FsIndicatore As Short? = Nothing
        Dim Ordine As Short? = Nothing
        Dim Gruppo As String = Nothing
        Dim IdMenuMisura As Long? = Nothing
        Dim Descrizione As String = Nothing
        Dim DescrizioneBreve As String = Nothing
        Dim UM As String = Nothing
        Dim IdModelloMisuraMinMaxAvg As Long? = Nothing
        ' Stays Nothing unless a row is actually read, which makes an empty result and a failure
        ' look the same to the caller.
        Dim misura As Measure = Nothing

        Dim queryString As String = String.Empty

        Try
            ' A fresh connection is opened for every call and is closed and disposed in Finally
            ' whatever the outcome, so no connection is shared between calls.
            connection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            connection.Open()

            sqlSelect = New SQLiteCommand(connection)
            sqlSelect.CommandType = CommandType.Text

            ' In the template, {0} is the device id, {1} the culture suffix of the description
            ' columns and {2} the measure template id. Each LEFT JOIN takes Misura rows bound to
            ' exactly one key: MM1 to the model id, MM2 to the model code and MM3 to the family
            ' id. Every CASE checks MM1, then MM2, then MM3 column by column, so a more specific
            ' row overrides only the columns it fills. For example, if MM1 has Scala NULL and MM2
            ' has a Scala, the Scala comes from MM2 while the other columns can still come from
            ' MM1.
            queryString = <![CDATA[
            SELECT D.IdDispositivo,
                   D.IndirizzoNodo,
                   C.ProtocolloModbus,
                   CASE
                   	WHEN MM1.IdIndirizzo IS NOT NULL THEN MM1.IdIndirizzo
                   	WHEN MM2.IdIndirizzo IS NOT NULL THEN MM2.IdIndirizzo
                   	WHEN MM3.IdIndirizzo IS NOT NULL THEN MM3.IdIndirizzo
                   	ELSE NULL
                   END AS IdIndirizzo,
                   CASE
                   	WHEN MM1.IdMisura IS NOT NULL THEN MM1.IdMisura
                   	WHEN MM2.IdMisura IS NOT NULL THEN MM2.IdMisura
                   	WHEN MM3.IdMisura IS NOT NULL THEN MM3.IdMisura
                   	ELSE NULL
                   END AS IdMisura,
                   CASE
                   	WHEN MM1.IdMisuraMin IS NOT NULL THEN MM1.IdMisuraMin
                   	WHEN MM2.IdMisuraMin IS NOT NULL THEN MM2.IdMisuraMin
                   	WHEN MM3.IdMisuraMin IS NOT NULL THEN MM3.IdMisuraMin
                   	ELSE NULL
                   END AS IdMisuraMin,
                   CASE
                   	WHEN MM1.IdMisuraMax IS NOT NULL THEN MM1.IdMisuraMax
                   	WHEN MM2.IdMisuraMax IS NOT NULL THEN MM2.IdMisuraMax
                   	WHEN MM3.IdMisuraMax IS NOT NULL THEN MM3.IdMisuraMax
                   	ELSE NULL
                   END AS IdMisuraMax,
                   CASE
                   	WHEN MM1.IdMisuraAvg IS NOT NULL THEN MM1.IdMisuraAvg
                   	WHEN MM2.IdMisuraAvg IS NOT NULL THEN MM2.IdMisuraAvg
                   	WHEN MM3.IdMisuraAvg IS NOT NULL THEN MM3.IdMisuraAvg
                   	ELSE NULL
                   END AS IdMisuraAvg,
                   CASE
                   	WHEN MM1.IndirizzoModbus IS NOT NULL THEN MM1.IndirizzoModbus
                   	WHEN MM2.IndirizzoModbus IS NOT NULL THEN MM2.IndirizzoModbus
                   	WHEN MM3.IndirizzoModbus IS NOT NULL THEN MM3.IndirizzoModbus
                   	ELSE NULL
                   END AS IndirizzoModbus,
                   CASE
                   	WHEN MM1.Lunghezza IS NOT NULL THEN MM1.Lunghezza
                   	WHEN MM2.Lunghezza IS NOT NULL THEN MM2.Lunghezza
                   	WHEN MM3.Lunghezza IS NOT NULL THEN MM3.Lunghezza
                   	ELSE NULL
                   END AS Lunghezza,
                   CASE
                   	WHEN MM1.Formato IS NOT NULL THEN MM1.Formato
                   	WHEN MM2.Formato IS NOT NULL THEN MM2.Formato
                   	WHEN MM3.Formato IS NOT NULL THEN MM3.Formato
                   	ELSE NULL
                   END AS Formato,
                   CASE
                   	WHEN MM1.Accesso IS NOT NULL THEN MM1.Accesso
                   	WHEN MM2.Accesso IS NOT NULL THEN MM2.Accesso
                   	WHEN MM3.Accesso IS NOT NULL THEN MM3.Accesso
                   	ELSE NULL
                   END AS Accesso,
                   CASE
                   	WHEN MM1.Scalabile IS NOT NULL THEN MM1.Scalabile
                   	WHEN MM2.Scalabile IS NOT NULL THEN MM2.Scalabile
                   	WHEN MM3.Scalabile IS NOT NULL THEN MM3.Scalabile
                   	ELSE NULL
                   END AS Scalabile,
                   CASE
                   	WHEN MM1.Scala IS NOT NULL THEN MM1.Scala
                   	WHEN MM2.Scala IS NOT NULL THEN MM2.Scala
                   	WHEN MM3.Scala IS NOT NULL THEN MM3.Scala
                   	ELSE NULL
                   END AS Scala,
                   CASE
                   	WHEN MM1.Mask IS NOT NULL THEN MM1.Mask
                   	WHEN MM2.Mask IS NOT NULL THEN MM2.Mask
                   	WHEN MM3.Mask IS NOT NULL THEN MM3.Mask
                   	ELSE NULL
                   END AS Mask,
                   MD.FunzioneLettura,
                   CASE
                   	WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione
                   	WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione
                   	WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione
                   	ELSE NULL
                   END AS Precisione,
                   CASE
                   	WHEN MM1.IdMenuMisura IS NOT NULL THEN MM1.IdMenuMisura
                   	WHEN MM2.IdMenuMisura IS NOT NULL THEN MM2.IdMenuMisura
                   	WHEN MM3.IdMenuMisura IS NOT NULL THEN MM3.IdMenuMisura
                   	ELSE NULL
                   END AS IdMenuMisura,
                   CASE
                   	WHEN MM1.IndicatoreDefault IS NOT NULL THEN MM1.IndicatoreDefault
                   	WHEN MM2.IndicatoreDefault IS NOT NULL THEN MM2.IndicatoreDefault
                   	WHEN MM3.IndicatoreDefault IS NOT NULL THEN MM3.IndicatoreDefault 
                   	ELSE NULL
                   END AS IndicatoreDefault,
                   CASE
                   	WHEN MM1.FsIndicatore IS NOT NULL THEN MM1.FsIndicatore
                   	WHEN MM2.FsIndicatore IS NOT NULL THEN MM2.FsIndicatore
                   	WHEN MM3.FsIndicatore IS NOT NULL THEN MM3.FsIndicatore 
                   	ELSE NULL
                   END AS FsIndicatore,
                   CASE
                   	WHEN MM1.{1} IS NOT NULL THEN MM1.{1}
                   	WHEN MM2.{1} IS NOT NULL THEN MM2.{1}
                   	WHEN MM3.{1} IS NOT NULL THEN MM3.{1}
                   	ELSE NULL
                   END AS Descrizione,
                   CASE
                   	WHEN MM1.{1}Breve IS NOT NULL THEN MM1.{1}Breve
                   	WHEN MM2.{1}Breve IS NOT NULL THEN MM2.{1}Breve
                   	WHEN MM3.{1}Breve IS NOT NULL THEN MM3.{1}Breve
                   	ELSE NULL
                   END AS DescrizioneBreve,
                   CASE
                   	WHEN MM1.UM IS NOT NULL THEN MM1.UM
                   	WHEN MM2.UM IS NOT NULL THEN MM2.UM
                   	WHEN MM3.UM IS NOT NULL THEN MM3.UM
                   	ELSE NULL
                   END AS UM,
                   CASE
                   	WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore
                   	WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore
                   	WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore
                   	ELSE NULL
                   END AS IdMisuraEnumeratore
                   FROM Dispositivo AS D 
                   	INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                   	INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello
                   	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL AND IdModelloMisura={2}) AS MM1 ON MD.IdModello=MM1.IdModello 
                   	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL AND IdModelloMisura={2}) AS MM2 ON MD.CodiceModello=MM2.CodiceModello 
                   	LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL AND IdModelloMisura={2}) AS MM3 ON MD.IdFamiglia=MM3.IdFamiglia 
                    WHERE D.IdDispositivo={0}
                    ORDER BY Descrizione]]>.Value

            ' The culture names a column, so only identifier characters are accepted
            If culture IsNot Nothing AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(culture, "^[A-Za-z0-9_]*$") Then
                ' The throw happens inside the Try, so the caller never sees this exception: the
                ' Catch logs it and the function returns Nothing. For example, "en_US" passes the
                ' pattern, while "en-US" fails because of the hyphen.
                Throw New ArgumentException("Invalid culture", "culture")
            End If

            ' Both ids come from Long values, so only digits and a minus sign reach the SQL text.
            ' The culture becomes part of column names: "it" turns {1} into MM1.it and {1}Breve
            ' into MM1.itBreve, so a matching column must exist in Misura or the command fails.
            sqlSelect.CommandText = String.Format(queryString, idDispositivo.ToString(), culture, idModelloMisura.ToString())
            ' The command text is only executed here, after the culture check, so a rejected
            ' culture never runs any SQL.
            reader = sqlSelect.ExecuteReader()

            If reader IsNot Nothing Then
                ' Only the first row is used, because of the Exit While below. If several Misura
                ' rows in one tier match, the joins return several rows, and the one that sorts
                ' first by Descrizione is the one that is kept.
                While reader.Read()
                    With reader
                        ' Every column is read by ordinal position, so any change to the order of
                        ' the SELECT list must be matched in these indexes. Each NULL check resets
                        ' its holder so a NULL is passed on as Nothing.
                        If Not .IsDBNull(1) Then
                            IdIndirizzo = .GetInt64(1)
                        Else
                            IdIndirizzo = Nothing
                        End If

                        If Not .IsDBNull(2) Then
                            IdMisura = .GetInt64(2)
                        Else
                            IdMisura = Nothing
                        End If

                        If Not .IsDBNull(3) Then
                            IdMisuraMin = .GetInt64(3)
                        Else
                            IdMisuraMin = Nothing
                        End If

                        If Not .IsDBNull(4) Then
                            IdMisuraMax = .GetInt64(4)
                        Else
                            IdMisuraMax = Nothing
                        End If

                        If Not .IsDBNull(5) Then
                            IdMisuraAvg = .GetInt64(5)
                        Else
                            IdMisuraAvg = Nothing
                        End If

                        If Not .IsDBNull(6) Then
                            IndirizzoModbus = .GetInt64(6)
                        Else
                            IndirizzoModbus = Nothing
                        End If

                        If Not .IsDBNull(7) Then
                            Lunghezza = .GetInt64(7)
                        Else
                            Lunghezza = Nothing
                        End If

                        If Not .IsDBNull(8) Then
                            Formato = .GetString(8)
                        Else
                            Formato = Nothing
                        End If

                        If Not .IsDBNull(9) Then
                            Accesso = .GetInt16(9)
                        Else
                            Accesso = Nothing
                        End If

                        If Not .IsDBNull(10) Then
                            Scalabile = .GetString(10)
                        Else
                            Scalabile = Nothing
                        End If

                        If Not .IsDBNull(11) Then
                            Scala = .GetString(11)
                        Else
                            Scala = Nothing
                        End If

                        ' This column is read without a NULL check. If the value is NULL, GetByte
                        ' throws, and the Catch turns that into a Nothing result for the whole
                        ' call.
                        FunzioneLettura = .GetByte(12)

                        If Not .IsDBNull(13) Then
                            Precisione = .GetInt64(13)
                        Else
                            Precisione = Nothing
                        End If

                        If Not .IsDBNull(14) Then
                            Mask = .GetString(14)
                        Else
                            Mask = Nothing
                        End If

                        If Not .IsDBNull(15) Then
                            IndicatoreDefault = .GetInt16(15)
                        Else
                            IndicatoreDefault = Nothing
                        End If

                        If Not .IsDBNull(16) Then
                            FsIndicatore = .GetInt16(16)
                        Else
                            FsIndicatore = Nothing
                        End If

                        If Not .IsDBNull(17) Then
                            Ordine = .GetInt16(17)
                        Else
                            Ordine = Nothing
                        End If

                        If Not .IsDBNull(18) Then
                            Gruppo = .GetString(18)
                        Else
                            Gruppo = Nothing
                        End If

                        If Not .IsDBNull(19) Then
                            IdMenuMisura = .GetInt64(19)
                        Else
                            IdMenuMisura = Nothing
                        End If

                        If Not .IsDBNull(20) Then
                            Descrizione = .GetString(20)
                        Else
                            Descrizione = Nothing
                        End If

                        If Not .IsDBNull(21) Then
                            DescrizioneBreve = .GetString(21)
                        Else
                            DescrizioneBreve = Nothing
                        End If

                        If Not .IsDBNull(22) Then
                            UM = .GetString(22)
                        Else
                            UM = Nothing
                        End If

                        If Not .IsDBNull(23) Then
                            IdModelloMisuraMinMaxAvg = .GetInt64(23)
                        Else
                            IdModelloMisuraMinMaxAvg = Nothing
                        End If

                        ' The device id passed to the Measure comes from the argument, not from
                        ' the row. Precisione is passed before FunzioneLettura, following the
                        ' constructor's parameter order, and the last argument is always Nothing
                        ' in this lookup.
                        misura = New Measure(idDispositivo, IdIndirizzo, IdMisura, IdMisuraMin, IdMisuraMax, IdMisuraAvg, IndirizzoModbus, Lunghezza, Formato, Accesso, Scalabile, Scala, Precisione, FunzioneLettura, Mask, IndicatoreDefault, FsIndicatore, Ordine, Gruppo, IdMenuMisura, Descrizione, DescrizioneBreve, UM, IdModelloMisuraMinMaxAvg, Nothing)
                    End With

                    ' Leaving the loop after the first row means no later row can overwrite
                    ' misura.
                    Exit While
                End While
            End If
        Catch ex As Exception
            ' On failure the caller gets Nothing, just as when no row matched, so only the log
            ' tells the two cases apart.
            misura = Nothing
            ' The log line is the method identity from Common.Utility.whoIAm, a space, the
            ' exception message, a line break and the stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Cleanup runs in reverse order of creation, closing the reader before the command and
            ' connection it depends on. Each step is guarded because a failure in Open or in
            ' building the command can leave the later objects unset.
            If reader IsNot Nothing Then
                reader.Close()

            End If
            reader = Nothing

            If sqlSelect IsNot Nothing Then
                sqlSelect.Dispose()
            End If
            sqlSelect = Nothing

            ' The connection is closed and then disposed whether the query succeeded or not, so an
            ' exception never leaves a connection open.
            If connection IsNot Nothing Then
                connection.Close()
                connection.Dispose()
            End If
            connection = Nothing
        End Try

        ' The return comes after the Finally block, so the connection is already closed when the
        ' caller receives the Measure or Nothing.
        Return misura
    End Function

    ''' <summary>
    ''' Returns every indicator defined for one page of the device, gathered from all three
    ''' configuration tiers at once. It returns an empty list when none match, or Nothing if any
    ''' exception occurs while querying or converting a row.
    ''' </summary>
    Public Shared Function selectPaginaIndicatori(ByVal idDispositivo As Long, ByVal idPaginaIndicatori As Integer) As List(Of Indicator)
        Dim connection As SQLiteConnection = Nothing
        Dim sqlSelect As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing
        ' This variable gets a new instance on each row, so every list entry is a separate object
        ' and not one instance overwritten repeatedly.
        Dim Indicator As Indicator = Nothing
        ' Stays Nothing until a reader exists. The Catch sets it back to Nothing, so a partly
        ' filled list is never returned.
        Dim indicators As List(Of Indicator) = Nothing

        Dim strQuery As String = String.Empty
        ' Per-row holders, overwritten on every iteration. Every nullable holder is set in both
        ' branches of its NULL check, so no value from the previous row carries over to the next.
        Dim id As Integer = 0
        Dim indicatorType As String = Nothing
        Dim idPage As Integer? = Nothing
        Dim idMeasure As Integer? = Nothing
        Dim x As Integer? = Nothing
        Dim y As Integer? = Nothing
        Dim showUM As Integer? = Nothing
        Dim showDescription As Integer? = Nothing
        Dim showHiLow As Integer? = Nothing
        Dim customDescription As String = Nothing
        Dim customMax As Integer? = Nothing
        Dim customMin As Integer? = Nothing
        Dim command As String = Nothing
        Dim parameter As String = Nothing
        Dim customUM As String = Nothing
        Dim backgroundColor As String = Nothing
        Dim imageUrl As String = Nothing
        ' Width and height are read as text and converted to Integer only when they are assigned
        ' to the indicator.
        Dim width As String = Nothing
        Dim height As String = Nothing
        Dim foregroundColor As String = Nothing
        Dim fontSize As Integer? = Nothing
        Dim borderWidth As Integer? = Nothing
        Dim customNominalValue As Integer? = Nothing
        Dim z_order As Integer? = Nothing
        Dim idLog As Integer? = Nothing
        Dim idCalculatedField As Integer? = Nothing
        Dim idChart As Integer? = Nothing
        Dim interval As Integer? = Nothing
        Dim harmonicType As String = Nothing
        Dim size As Integer? = Nothing
        Dim transparency As Double? = Nothing
        Dim url As String = Nothing
        Dim latitude As Double? = Nothing
        Dim longitude As Double? = Nothing
        Dim zoom As Integer? = Nothing
        Dim isDelta As Integer? = Nothing
        Dim idFont As Integer? = Nothing
        Dim chartUM As Integer? = Nothing
        Dim step1 As Double? = Nothing

        Dim queryString As String = String.Empty

        Try
            connection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            connection.Open()

            sqlSelect = New SQLiteCommand(connection)
            sqlSelect.CommandType = CommandType.Text

            ' In the template, {0} is the device id and {1} the page id. Unlike the measure
            ' lookup, the tiers are combined with UNION rather than ranked, so indicators bound to
            ' the model id, the model code and the family name all appear together. Each inner
            ' filter requires the other two keys to be NULL, so a PaginaIndicatore row with two
            ' keys set matches no tier. UNION removes only rows that are identical in every
            ' column. There is no ORDER BY, so this query does not define the order of the list.
            queryString = <![CDATA[
                    SELECT Id,
                           TipoIndicatore,
                           IdPagina,
                           IdMisura,
                           X,
                           Y,
                           MostraUDM,
                           MostraDescrizione,
                           MostraHiLow,
                           CustomDescrizione,
                           CustomMax,
                           CustomMin,
                           Comando,
                           Parametro,
                           CustomUM,
                           ColoreBackground,
                           UrlImmagine,
                           Larghezza,
                           Altezza,
                           ColoreForeground,
                           DimensioneFont,
                           SpessoreBordo,
                           CustomValoreNominale,
                           Zorder,
                           IdLog,
                           IdCampoCalcolato,
                           IdGrafico,
                           GraficoIntervallo,
                           TipoArmoniche,
                           Dimensione,
                           Trasparenza,
                           Url,
                           Latitudine,
                           Longitudine,
                           Zoom,
                           IsDelta,
                           IdFont,
                           GraficoUM,
                           Passo
                      FROM
                    (SELECT P.*
                    FROM Dispositivo AS D
                         INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                         INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                         INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello
                    WHERE D.IdDispositivo={0} AND IdPagina = {1}
                    UNION
                    SELECT P.*
                    FROM Dispositivo AS D
                         INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                         INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                         INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello
                    WHERE D.IdDispositivo={0} AND IdPagina = {1}
                    UNION
                    SELECT P.*
                    FROM Dispositivo AS D
                         INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                         INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                         INNER JOIN (SELECT * FROM PaginaIndicatore WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.NomeFamiglia=P.NomeFamiglia
                    WHERE D.IdDispositivo={0} AND IdPagina = {1}) AS PI
                    ]]>.Value


            ' Both ids come from numeric types, so only digits and a minus sign are placed in the
            ' SQL text.
            sqlSelect.CommandText = String.Format(queryString, idDispositivo.ToString(), idPaginaIndicatori.ToString())
            reader = sqlSelect.ExecuteReader()

            If reader IsNot Nothing Then
                ' The list is created before the first Read, so a page with no indicators gives an
                ' empty list rather than Nothing.
                indicators = New List(Of Indicator)

                While reader.Read()
                    With reader
                        ' Id and TipoIndicatore are read without NULL checks. A NULL in either one
                        ' throws, and the Catch then discards the whole list.
                        id = .GetInt32(0)
                        indicatorType = .GetString(1)

                        If Not .IsDBNull(2) Then
                            idPage = .GetInt32(2)
                        Else
                            idPage = Nothing
                        End If

                        If Not .IsDBNull(3) Then
                            idMeasure = .GetInt32(3)
                        Else
                            idMeasure = Nothing
                        End If

                        If Not .IsDBNull(4) Then
                            x = .GetInt32(4)
                        Else
                            x = Nothing
                        End If

                        If Not .IsDBNull(5) Then
                            y = .GetInt32(5)
                        Else
                            y = Nothing
                        End If

                        If Not .IsDBNull(6) Then
                            showUM = .GetInt32(6)
                        Else
                            showUM = Nothing
                        End If

                        If Not .IsDBNull(7) Then
                            showDescription = .GetInt32(7)
                        Else
                            showDescription = Nothing
                        End If

                        If Not .IsDBNull(8) Then
                            showHiLow = .GetInt32(8)
                        Else
                            showHiLow = Nothing
                        End If

                        If Not .IsDBNull(9) Then
                            customDescription = .GetString(9)
                        Else
                            customDescription = Nothing
                        End If

                        If Not .IsDBNull(10) Then
                            customMax = .GetInt32(10)
                        Else
                            customMax = Nothing
                        End If

                        If Not .IsDBNull(11) Then
                            customMin = .GetInt32(11)
                        Else
                            customMin = Nothing
                        End If

                        If Not .IsDBNull(12) Then
                            command = .GetString(12)
                        Else
                            command = Nothing
                        End If

                        If Not .IsDBNull(13) Then
                            parameter = .GetString(13)
                        Else
                            parameter = Nothing
                        End If

                        If Not .IsDBNull(14) Then
                            customUM = .GetString(14)
                        Else
                            customUM = Nothing
                        End If

                        ' Colours are stored without the hash sign, so a stored FF8800 becomes
                        ' #FF8800. A NULL stays Nothing rather than becoming a bare "#".
                        If Not .IsDBNull(15) Then
                            backgroundColor = "#" & .GetString(15)
                        Else
                            backgroundColor = Nothing
                        End If

                        If Not .IsDBNull(16) Then
                            imageUrl = .GetString(16)
                        Else
                            imageUrl = Nothing
                        End If

                        If Not .IsDBNull(17) Then
                            width = .GetString(17)
                        Else
                            width = Nothing
                        End If

                        If Not .IsDBNull(18) Then
                            height = .GetString(18)
                        Else
                            height = Nothing
                        End If

                        If Not .IsDBNull(19) Then
                            foregroundColor = "#" & .GetString(19)
                        Else
                            foregroundColor = Nothing
                        End If

                        If Not .IsDBNull(20) Then
                            fontSize = .GetInt32(20)
                        Else
                            fontSize = Nothing
                        End If

                        If Not .IsDBNull(21) Then
                            borderWidth = .GetInt32(21)
                        Else
                            borderWidth = Nothing
                        End If

                        If Not .IsDBNull(22) Then
                            customNominalValue = .GetInt32(22)
                        Else
                            customNominalValue = Nothing
                        End If

                        If Not .IsDBNull(23) Then
                            z_order = .GetInt32(23)
                        Else
                            z_order = Nothing
                        End If

                        If Not .IsDBNull(24) Then
                            idLog = .GetInt32(24)
                        Else
                            idLog = Nothing
                        End If

                        If Not .IsDBNull(25) Then
                            idCalculatedField = .GetInt32(25)
                        Else
                            idCalculatedField = Nothing
                        End If

                        If Not .IsDBNull(26) Then
                            idChart = .GetInt32(26)
                        Else
                            idChart = Nothing
                        End If

                        If Not .IsDBNull(27) Then
                            interval = .GetInt32(27)
                        Else
                            interval = Nothing
                        End If

                        If Not .IsDBNull(28) Then
                            harmonicType = .GetString(28)
                        Else
                            harmonicType = Nothing
                        End If

                        If Not .IsDBNull(29) Then
                            size = .GetInt32(29)
                        Else
                            size = Nothing
                        End If

                        ' A NULL transparency defaults to 1 instead of Nothing, so every indicator
                        ' ends up with a transparency value.
                        If Not .IsDBNull(30) Then
                            transparency = .GetDouble(30)
                        Else
                            transparency = 1
                        End If

                        If Not .IsDBNull(31) Then
                            url = .GetString(31)
                        Else
                            url = Nothing
                        End If

                        If Not .IsDBNull(32) Then
                            latitude = .GetDouble(32)
                        Else
                            latitude = Nothing
                        End If

                        If Not .IsDBNull(33) Then
                            longitude = .GetDouble(33)
                        Else
                            longitude = Nothing
                        End If

                        ' A NULL zoom defaults to 16, which guarantees that zoom has a value for
                        ' the CByte conversion further down.
                        If Not .IsDBNull(34) Then
                            zoom = .GetInt32(34)
                        Else
                            zoom = 16
                        End If

                        If Not .IsDBNull(35) Then
                            isDelta = .GetInt32(35)
                        Else
                            isDelta = Nothing
                        End If

                        If Not .IsDBNull(36) Then
                            idFont = .GetInt32(36)
                        Else
                            idFont = Nothing
                        End If

                        If Not .IsDBNull(37) Then
                            chartUM = .GetInt32(37)
                        Else
                            chartUM = Nothing
                        End If

                        If Not .IsDBNull(38) Then
                            step1 = .GetDouble(38)
                        Else
                            step1 = Nothing
                        End If

                        Indicator = New Indicator()
                        Indicator.Id = id
                        Indicator.IndicatorType = indicatorType
                        ' IdPage takes the argument rather than the IdPagina column. The WHERE
                        ' clause of every tier makes the two equal for each row that is returned.
                        Indicator.IdPage = idPaginaIndicatori
                        Indicator.IdMeasure = idMeasure
                        Indicator.X = x
                        Indicator.Y = y
                        ' A NULL MostraUDM becomes 0 instead of Nothing, so ShowUM always gets a
                        ' number.
                        Indicator.ShowUM = If(showUM.HasValue, showUM.Value, 0)
                        ' Only a stored 1 maps to YES. NULL and every other number, such as 0 or
                        ' 2, map to NO, and ShowHiLow below follows the same rule.
                        Indicator.ShowDescription = If(showDescription.HasValue AndAlso showDescription.Value = 1, Constants.BOOLEAN_VALUES.YES, Constants.BOOLEAN_VALUES.NO)
                        Indicator.ShowHiLow = If(showHiLow.HasValue AndAlso showHiLow.Value = 1, Constants.BOOLEAN_VALUES.YES, Constants.BOOLEAN_VALUES.NO)
                        Indicator.CustomDescription = customDescription
                        Indicator.CustomMin = customMin
                        Indicator.CustomMax = customMax
                        Indicator.Command = command
                        Indicator.Parameter = parameter
                        Indicator.CustomUM = customUM
                        Indicator.BackgroundColor = backgroundColor
                        Indicator.ImageUrl = imageUrl
                        ' CInt converts the text: "120" gives 120, a Nothing string gives 0, and
                        ' "12.5" rounds to the even 12. Non-numeric text throws
                        ' InvalidCastException, and the call then returns Nothing.
                        Indicator.Width = CInt(width)
                        Indicator.Height = CInt(height)
                        Indicator.ForegroundColor = foregroundColor
                        Indicator.FontSize = fontSize
                        Indicator.BorderWidth = borderWidth
                        Indicator.CustomNominalValue = customNominalValue
                        Indicator.Z_order = z_order
                        Indicator.IdChart = idChart
                        Indicator.Interval = interval
                        ' Typing the True branch as Double? keeps the If result nullable, so a
                        ' NULL size stays Nothing instead of becoming 0 in the conversion from
                        ' Integer.
                        Indicator.Size = If(size.HasValue, CType(size.Value, Double?), Nothing)
                        Indicator.Transparency = transparency
                        Indicator.Url = url
                        Indicator.Latitude = latitude
                        Indicator.Longitude = longitude
                        ' Zoom always has a value here because of the default of 16 set above.
                        ' CByte accepts 0 through 255, so a stored zoom of 300 throws
                        ' OverflowException and the whole call returns Nothing.
                        Indicator.Zoom = CByte(zoom.Value)
                        Indicator.StepIncrementDecrement = step1
                    End With

                    ' The new Indicator is added once per row, after all of its properties have
                    ' been set.
                    indicators.Add(Indicator)
                End While
            End If
        Catch ex As Exception
            ' Any indicators already added are discarded, so the caller gets Nothing rather than a
            ' partial page.
            indicators = Nothing
            ' This uses the same log format as the measure lookup, so failures of either function
            ' can be found by method name.
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Cleanup follows the same reverse order as the measure lookup, closing the reader
            ' before the command and connection, each guarded because any of them may be unset
            ' after an early failure.
            If reader IsNot Nothing Then
                reader.Close()

            End If
            reader = Nothing

            If sqlSelect IsNot Nothing Then
                sqlSelect.Dispose()
            End If
            sqlSelect = Nothing

            If connection IsNot Nothing Then
                connection.Close()
                connection.Dispose()
            End If
            connection = Nothing
        End Try

        ' Nothing means the query or a conversion failed, while an empty list means the page has
        ' no indicators for this device in any tier.
        Return indicators
    End Function
End Class

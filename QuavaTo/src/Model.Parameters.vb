' Loads the parameter list for one device from the SQLite database into an ObservableCollection of
' Parameter objects. selectParametri builds one SQL statement that gathers parameter identities
' from three definition tiers: the device's model by id, its model code, and its family. It then
' resolves each attribute by taking the first non-null value from those tiers in that order. A
' menu code either narrows the rows to codes beginning with P plus that code or, when absent,
' keeps codes whose two-digit menu number is below Constants.FIRST_MENU_MODEM. Rows are read by
' ordinal into locals and passed to the Parameter constructor, and the reader, command and
' connection are released in Finally whether or not the query succeeds.
Imports System.Collections.ObjectModel
Imports System.Data.SQLite
Imports System.Reflection
Imports Common

Partial Public Class Model

    ''' <summary>
    ''' Selects the parametri.
    ''' </summary>
    ''' <param name="idDispositivo">The id dispositivo.</param>
    ''' <param name="codiceMenu">The codice menu.</param>
    ''' <param name="culture">The culture.</param>
    ''' <returns>ObservableCollection(of Parameter).</returns>
    Public Shared Function selectParametri(ByVal idDispositivo As Long, ByVal codiceMenu As String, ByVal culture As String) As ObservableCollection(Of Parameter)

        'DECLARATION AND INITIALIZATION
        Dim _connection As SQLiteConnection = Nothing
        ' Command and reader are declared outside the Try, like the connection, so Finally can
        ' release whichever of them was created before a failure.
        Dim _command As SQLiteCommand = Nothing
        Dim _reader As SQLiteDataReader = Nothing

        ' These are per-row holding variables. Each one is overwritten on every row, with Nothing
        ' when its column is NULL, so no value carries over from one row into the next Parameter.
        Dim _indirizzoNodo As Nullable(Of Long) = Nothing
        Dim _protocolloModbus As Nullable(Of Long) = Nothing
        Dim _descrizioneParametro As String = Nothing
        Dim _tipo As String = Nothing
        Dim _um As String = Nothing
        Dim _funzioneLettura As Nullable(Of Short) = Nothing
        Dim _indirizzoModbusParametro As String = Nothing
        Dim _indirizzoAbilitazioneAreaMemoriaModem As String = Nothing
        Dim _valoreAbilitazioneAreaMemoriaModem As Nullable(Of Long) = Nothing
        Dim _indirizzoSelezioneAreaMemoriaModem As String = Nothing
        Dim _valoreSelezioneAreaMemoriaModem As Nullable(Of Long) = Nothing
        Dim _idParametro As Nullable(Of Long) = Nothing
        Dim _codiceParametro As String = Nothing
        Dim _indirizzo As String = Nothing
        Dim _lunghezza As Nullable(Of Long) = Nothing
        Dim _formato As String = Nothing
        Dim _idParametroEnumeratore As Nullable(Of Long) = Nothing
        Dim _scala As Nullable(Of Long) = Nothing
        Dim _valoreMin As Nullable(Of Long) = Nothing
        Dim _valoreMax As Nullable(Of Long) = Nothing
        Dim _valoreDefault As String = Nothing
        Dim _livelloAccesso As String = Nothing
        Dim _funzioneScrittura As String = Nothing
        Dim _mask As Nullable(Of Long) = Nothing
        Dim _idMenuParametroCkb As String = Nothing
        Dim _IdMenuParametroMin As Nullable(Of Long) = Nothing
        ' As an Integer, _psw starts at 0 rather than Nothing, and the read loop also falls back
        ' to 0, matching the ELSE 0 in the query.
        Dim _psw As Integer = Nothing
        ' Reassigned to a new Parameter for each row, so every collection entry is a separate
        ' instance.
        Dim _parametro As Parameter = Nothing

        ' This fragment is appended to each of the three UNION branches through placeholder {2},
        ' so all three tiers are filtered the same way.
        Dim _whereMenuParameter As String = String.Empty
        ' Menu group handed to every Parameter. It is looked up only when a menu code is given and
        ' otherwise stays Nothing for all rows.
        Dim _gruppoMenu As Nullable(Of Long) = Nothing

        ' Stays Nothing until the reader is obtained. The method therefore returns Nothing on any
        ' failure before or during the read, and an empty collection when no rows match.
        Dim _parametri As ObservableCollection(Of Parameter) = Nothing

        ' Everything from building the filter to reading the last row runs inside the Try, so any
        ' failure ends the same way: the error is logged and Nothing is returned.
        Try ' make an attempt...

            'ADDING WHERE CLAUSE
            If codiceMenu IsNot Nothing AndAlso codiceMenu <> String.Empty Then
                ' With a menu code, only parameter codes starting with P followed by that code are
                ' kept; e.g. codiceMenu "03" matches "P03" and "P0312" but not "P13". The code is
                ' bound as @codiceMenu rather than concatenated into the SQL text.
                _whereMenuParameter = " AND P.CodiceParametro LIKE 'P' || @codiceMenu || '%'"
            Else
                ' Without a menu code, characters 2 and 3 of the code (SQLite substr is 1-based)
                ' are cast to an integer and compared with Constants.FIRST_MENU_MODEM. For
                ' example, "P07..." yields 7 and is kept only when 7 is below that constant. This
                ' branch needs no bound parameter.
                _whereMenuParameter = String.Format(" AND cast(substr(P.CodiceParametro,2,2) as integer) < {0}", Constants.FIRST_MENU_MODEM)
            End If

            'INSTANTIATION
            _connection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            ' The connection string comes from application settings. The connection is opened
            ' before the command is built and is closed again in Finally.
            _connection.Open()

            ' The command is tied to the open connection and runs plain SQL text.
            _command = New SQLiteCommand(_connection)
            _command.CommandType = Data.CommandType.Text
            ' {0} is the description column named by the culture, wrapped in brackets with any ]
            ' doubled (e.g. "en-US" becomes [en-US]); {1} is the device id; {2} is the menu
            ' filter. The inner UNION collects distinct (IdParametro, CodiceParametro) pairs
            ' defined at model-id, model-code or family level. Each pair is LEFT JOINed back to
            ' those tiers as P1, P2 and P3, and every CASE prefers P1, then P2, then P3. A model
            ' value thus overrides a model-code value, which overrides a family value. Psw falls
            ' back to 0, and rows are sorted by CodiceParametro.
            _command.CommandText = String.Format("SELECT " & vbTab & "D.IdDispositivo, " & vbCrLf &
                vbTab & vbTab & "D.IndirizzoNodo, " & vbCrLf &
                vbTab & vbTab & "C.ProtocolloModbus, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.{0} IS NOT NULL THEN P1.{0} " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.{0} IS NOT NULL THEN P2.{0} " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.{0} IS NOT NULL THEN P3.{0} " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS DescrizioneParametro, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Tipo IS NOT NULL THEN P1.Tipo " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Tipo IS NOT NULL THEN P2.Tipo " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Tipo IS NOT NULL THEN P3.Tipo " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Tipo, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.UM IS NOT NULL THEN P1.UM " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.UM IS NOT NULL THEN P2.UM " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.UM IS NOT NULL THEN P3.UM " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS UM, " & vbCrLf &
                vbTab & vbTab & "MD.FunzioneLettura, " & vbCrLf &
                vbTab & vbTab & "MD.IndirizzoModbusParametro, " & vbCrLf &
                vbTab & vbTab & "MD.IndirizzoAbilitazioneAreaMemoriaModem, " & vbCrLf &
                vbTab & vbTab & "MD.ValoreAbilitazioneAreaMemoriaModem, " & vbCrLf &
                vbTab & vbTab & "MD.IndirizzoSelezioneAreaMemoriaModem, " & vbCrLf &
                vbTab & vbTab & "MD.ValoreSelezioneAreaMemoriaModem, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.IdParametro IS NOT NULL THEN P1.IdParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.IdParametro IS NOT NULL THEN P2.IdParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.IdParametro IS NOT NULL THEN P3.IdParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS IdParametro, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.CodiceParametro IS NOT NULL THEN P1.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.CodiceParametro IS NOT NULL THEN P2.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.CodiceParametro IS NOT NULL THEN P3.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS CodiceParametro, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.IndirizzoModbus IS NOT NULL THEN P1.IndirizzoModbus " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.IndirizzoModbus IS NOT NULL THEN P2.IndirizzoModbus " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.IndirizzoModbus IS NOT NULL THEN P3.IndirizzoModbus " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS IndirizzoModbus, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Lunghezza IS NOT NULL THEN P1.Lunghezza " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Lunghezza IS NOT NULL THEN P2.Lunghezza " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Lunghezza IS NOT NULL THEN P3.Lunghezza " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Lunghezza, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Formato IS NOT NULL THEN P1.Formato " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Formato IS NOT NULL THEN P2.Formato " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Formato IS NOT NULL THEN P3.Formato " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Formato, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.IdParametroEnumeratore IS NOT NULL THEN P1.IdParametroEnumeratore " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.IdParametroEnumeratore IS NOT NULL THEN P2.IdParametroEnumeratore " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.IdParametroEnumeratore IS NOT NULL THEN P3.IdParametroEnumeratore " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS IdParametroEnumeratore, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Scala IS NOT NULL THEN P1.Scala " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Scala IS NOT NULL THEN P2.Scala " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Scala IS NOT NULL THEN P3.Scala " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Scala, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.ValoreMin IS NOT NULL THEN P1.ValoreMin " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.ValoreMin IS NOT NULL THEN P2.ValoreMin " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.ValoreMin IS NOT NULL THEN P3.ValoreMin " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS ValoreMin, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.ValoreMax IS NOT NULL THEN P1.ValoreMax " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.ValoreMax IS NOT NULL THEN P2.ValoreMax " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.ValoreMax IS NOT NULL THEN P3.ValoreMax " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS ValoreMax, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.ValoreDefault IS NOT NULL THEN P1.ValoreDefault " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.ValoreDefault IS NOT NULL THEN P2.ValoreDefault " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.ValoreDefault IS NOT NULL THEN P3.ValoreDefault " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS ValoreDefault, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.LivelloAccesso IS NOT NULL THEN P1.LivelloAccesso " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.LivelloAccesso IS NOT NULL THEN P2.LivelloAccesso " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.LivelloAccesso IS NOT NULL THEN P3.LivelloAccesso " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS LivelloAccesso, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Indirizzo IS NOT NULL THEN P1.Indirizzo " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Indirizzo IS NOT NULL THEN P2.Indirizzo " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Indirizzo IS NOT NULL THEN P3.Indirizzo " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Indirizzo, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.FunzioneScrittura IS NOT NULL THEN P1.FunzioneScrittura " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.FunzioneScrittura IS NOT NULL THEN P2.FunzioneScrittura " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.FunzioneScrittura IS NOT NULL THEN P3.FunzioneScrittura " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS FunzioneScrittura, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Mask IS NOT NULL THEN P1.Mask " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Mask IS NOT NULL THEN P2.Mask " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Mask IS NOT NULL THEN P3.Mask " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS Mask, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.IdMenuParametroCkb IS NOT NULL THEN P1.IdMenuParametroCkb " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.IdMenuParametroCkb IS NOT NULL THEN P2.IdMenuParametroCkb " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.IdMenuParametroCkb IS NOT NULL THEN P3.IdMenuParametroCkb " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE NULL  " & vbCrLf &
                vbTab & vbTab & "END AS IdMenuParametroCkb, " & vbCrLf &
                vbTab & vbTab & "CASE  " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P1.Psw IS NOT NULL THEN P1.Psw " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P2.Psw IS NOT NULL THEN P2.Psw " & vbCrLf &
                vbTab & vbTab & vbTab & "WHEN P3.Psw IS NOT NULL THEN P3.Psw " & vbCrLf &
                vbTab & vbTab & vbTab & "ELSE 0  " & vbCrLf &
                vbTab & vbTab & "END AS Psw " & vbCrLf &
                vbTab & vbTab & "FROM ( " & vbCrLf &
                vbTab & vbTab & "        SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "FROM Dispositivo AS D " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "WHERE D.IdDispositivo={1} {2} " & vbCrLf &
                vbTab & vbTab & "            UNION " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "FROM Dispositivo AS D " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "WHERE D.IdDispositivo={1} {2} " & vbCrLf &
                vbTab & vbTab & "            UNION " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "FROM Dispositivo AS D " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "INNER JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.IdFamiglia=P.IdFamiglia " & vbCrLf &
                vbTab & vbTab & vbTab & vbTab & "WHERE D.IdDispositivo={1} {2}) AS P " & vbCrLf &
                vbTab & vbTab & vbTab & "INNER JOIN Dispositivo AS D ON P.IdParametro=P.IdParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale " & vbCrLf &
                vbTab & vbTab & vbTab & "INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello " & vbCrLf &
                vbTab & vbTab & vbTab & "LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P1 ON MD.IdModello=P1.IdModello AND P.IdParametro=P1.IdParametro AND P.CodiceParametro=P1.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P2 ON MD.CodiceModello=P2.CodiceModello AND P.IdParametro=P2.IdParametro AND P.CodiceParametro=P2.CodiceParametro " & vbCrLf &
                vbTab & vbTab & vbTab & "LEFT JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P3 ON MD.IdFamiglia=P3.IdFamiglia AND P.IdParametro=P3.IdParametro AND P.CodiceParametro=P3.CodiceParametro " & vbCrLf &
                vbTab & vbTab & " WHERE D.IdDispositivo={1} " & vbCrLf &
                vbTab & vbTab & " ORDER BY CodiceParametro",
                If(culture Is Nothing, Nothing, "[" & culture.Replace("]", "]]") & "]"), idDispositivo.ToString(), _whereMenuParameter)
            ' The same test as the filter choice decides whether @codiceMenu is bound, so the
            ' parameter exists exactly when the SQL text refers to it. The one named value serves
            ' all three UNION branches.
            If codiceMenu IsNot Nothing AndAlso codiceMenu <> String.Empty Then
                _command.Parameters.AddWithValue("@codiceMenu", codiceMenu)
            End If
            ' The whole statement runs here, so any SQL or binding error surfaces at this call and
            ' is handled by the Catch below.
            _reader = _command.ExecuteReader()

            'LOOK FOR ANY RECORD
            If _reader IsNot Nothing Then

                ' The collection is created before the first Read, so a device with no matching
                ' parameters yields an empty collection, not Nothing.
                _parametri = New ObservableCollection(Of Parameter)()

                ' Each result row becomes one Parameter, appended in the query's CodiceParametro
                ' order.
                While (_reader.Read()) 'ANY RECORD

                    ' All reads are by ordinal, so the SELECT column order and these indexes must
                    ' be changed together.
                    With _reader

                        ' Ordinal 0, the device id, is not read; the idDispositivo argument goes
                        ' to Parameter instead. Every column is checked with IsDBNull before its
                        ' typed getter, since a CASE column is NULL when none of the three tiers
                        ' defines the value.
                        If Not .IsDBNull(1) Then
                            _indirizzoNodo = .GetInt64(1)
                        Else
                            _indirizzoNodo = Nothing
                        End If

                        ' Ordinals 1 and 2 come from the single device row and its channel, so
                        ' they carry the same value on every row of the result.
                        If Not .IsDBNull(2) Then
                            _protocolloModbus = .GetInt64(2)
                        Else
                            _protocolloModbus = Nothing
                        End If

                        ' Ordinal 3 is the description read from the culture-named column chosen
                        ' through placeholder {0}.
                        If Not .IsDBNull(3) Then
                            _descrizioneParametro = .GetString(3)
                        Else
                            _descrizioneParametro = Nothing
                        End If

                        If Not .IsDBNull(4) Then
                            _tipo = .GetString(4)
                        Else
                            _tipo = Nothing
                        End If

                        If Not .IsDBNull(5) Then
                            _um = .GetString(5)
                        Else
                            _um = Nothing
                        End If

                        ' Ordinals 6 to 11 come straight from the device's Modello row (MD), not
                        ' from the tiered CASE columns.
                        If Not .IsDBNull(6) Then
                            _funzioneLettura = .GetInt16(6)
                        Else
                            _funzioneLettura = Nothing
                        End If

                        If Not .IsDBNull(7) Then
                            _indirizzoModbusParametro = .GetString(7)
                        Else
                            _indirizzoModbusParametro = Nothing
                        End If

                        If Not .IsDBNull(8) Then
                            _indirizzoAbilitazioneAreaMemoriaModem = .GetString(8)
                        Else
                            _indirizzoAbilitazioneAreaMemoriaModem = Nothing
                        End If

                        If Not .IsDBNull(9) Then
                            _valoreAbilitazioneAreaMemoriaModem = .GetInt64(9)
                        Else
                            _valoreAbilitazioneAreaMemoriaModem = Nothing
                        End If

                        If Not .IsDBNull(10) Then
                            _indirizzoSelezioneAreaMemoriaModem = .GetString(10)
                        Else
                            _indirizzoSelezioneAreaMemoriaModem = Nothing
                        End If

                        If Not .IsDBNull(11) Then
                            _valoreSelezioneAreaMemoriaModem = .GetInt64(11)
                        Else
                            _valoreSelezioneAreaMemoriaModem = Nothing
                        End If

                        ' Ordinals 12 and 13 are the resolved IdParametro and CodiceParametro, the
                        ' pair that the inner UNION produced for this row.
                        If Not .IsDBNull(12) Then
                            _idParametro = .GetInt64(12)
                        Else
                            _idParametro = Nothing
                        End If

                        If Not .IsDBNull(13) Then
                            _codiceParametro = .GetString(13)
                        Else
                            _codiceParametro = Nothing
                        End If

                        ' Ordinal 14 is the resolved IndirizzoModbus column, stored in _indirizzo.
                        If Not .IsDBNull(14) Then
                            _indirizzo = .GetString(14)
                        Else
                            _indirizzo = Nothing
                        End If

                        If Not .IsDBNull(15) Then
                            _lunghezza = .GetInt64(15)
                        Else
                            _lunghezza = Nothing
                        End If

                        If Not .IsDBNull(16) Then
                            _formato = .GetString(16)
                        Else
                            _formato = Nothing
                        End If

                        If Not .IsDBNull(17) Then
                            _idParametroEnumeratore = .GetInt64(17)
                        Else
                            _idParametroEnumeratore = Nothing
                        End If

                        If Not .IsDBNull(18) Then
                            _scala = .GetInt64(18)
                        Else
                            _scala = Nothing
                        End If

                        If Not .IsDBNull(19) Then
                            _valoreMin = .GetInt64(19)
                        Else
                            _valoreMin = Nothing
                        End If

                        If Not .IsDBNull(20) Then
                            _valoreMax = .GetInt64(20)
                        Else
                            _valoreMax = Nothing
                        End If

                        If Not .IsDBNull(21) Then
                            _valoreDefault = .GetString(21)
                        Else
                            _valoreDefault = Nothing
                        End If

                        If Not .IsDBNull(22) Then
                            _livelloAccesso = .GetString(22)
                        Else
                            _livelloAccesso = Nothing
                        End If

                        If Not .IsDBNull(23) Then
                            _funzioneScrittura = .GetString(23)
                        Else
                            _funzioneScrittura = Nothing
                        End If

                        If Not .IsDBNull(24) Then
                            _mask = .GetInt64(24)
                        Else
                            _mask = Nothing
                        End If

                        If Not .IsDBNull(25) Then
                            _idMenuParametroCkb = .GetString(25)
                        Else
                            _idMenuParametroCkb = Nothing
                        End If

                        If Not .IsDBNull(26) Then
                            _IdMenuParametroMin = .GetInt64(26)
                        Else
                            _IdMenuParametroMin = Nothing
                        End If

                        ' The query already yields 0 when no tier defines Psw, and this branch
                        ' gives the same 0. CInt throws an OverflowException for a value outside
                        ' the Integer range, which the Catch turns into a Nothing result for the
                        ' whole call.
                        If Not .IsDBNull(27) Then
                            _psw = CInt(.GetInt64(27))
                        Else
                            _psw = 0
                        End If

                    End With

                    'para cada menu effettua la chiamata per recuperare il gruppo relativo al parametro
                    If codiceMenu IsNot Nothing AndAlso codiceMenu <> String.Empty Then
                        ' Only the first two characters of codiceMenu are passed, so "0312" looks
                        ' up "03". A one-character code makes Substring throw, and the Catch then
                        ' returns Nothing. The lookup repeats for every row with the same
                        ' argument, so each Parameter gets the same Gruppo.
                        _gruppoMenu = selectMenuParametroByCodice(codiceMenu.Substring(0, 2)).Gruppo
                    End If

                    ' Arguments are positional. idDispositivo comes from the method argument
                    ' rather than the row, and _gruppoMenu is Nothing whenever no menu code was
                    ' given.
                    _parametro = New Parameter(idDispositivo, _indirizzoNodo, _protocolloModbus, _descrizioneParametro, _tipo, _um, _funzioneLettura,
                                                       _indirizzoModbusParametro, _indirizzoAbilitazioneAreaMemoriaModem, _valoreAbilitazioneAreaMemoriaModem,
                                                       _indirizzoSelezioneAreaMemoriaModem, _valoreSelezioneAreaMemoriaModem, _idParametro, _codiceParametro,
                                                       _indirizzo, _lunghezza, _formato, _idParametroEnumeratore, _scala,
                                                       _valoreMin, _valoreMax, _valoreDefault, _livelloAccesso, _funzioneScrittura, _mask,
                                                       _idMenuParametroCkb, _gruppoMenu, Nothing, Nothing, _IdMenuParametroMin, _psw)


                    _parametri.Add(_parametro)

                End While


            End If

        Catch ex As Exception

            ' Any exception discards the rows already collected, so callers get Nothing, never a
            ' partial list, and must tell it apart from an empty collection.
            _parametri = Nothing

            ' The log entry holds the Utility.whoIAm text for this method, the exception message
            ' and, on a new line, the stack trace. The exception is not rethrown.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))

        Finally

            'CLOSING AND DISPOSING
            If _reader IsNot Nothing Then _reader.Close()
            _reader = Nothing

            ' The reader is closed before the command is disposed, and the connection is closed
            ' and disposed last. Each step is guarded against Nothing because the failure may have
            ' come before that object was created.
            If _command IsNot Nothing Then _command.Dispose()
            _command = Nothing

            ' The connection is released only after the reader and command that used it.
            If _connection IsNot Nothing Then
                _connection.Close()
                _connection.Dispose()
            End If
            _connection = Nothing

        End Try

        ' Returns the filled collection, an empty one when no row matched, or Nothing after an
        ' exception.
        Return _parametri

    End Function

End Class

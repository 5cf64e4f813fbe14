Imports log4net
Imports System.Data.SQLite
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports Common.Utility

Partial Public Class Model

#Region "MODEL PARAMS"
    ''' <summary>
    ''' Resolves one parameter for a device by its code, with text columns in the language named by
    ''' culture. Returns Nothing both when no row matches and when anything fails; the cause of a
    ''' failure shows only in the log.
    ''' </summary>
    Public Shared Function selectParametroByCodiceParametro(idDispositivo As Long, codiceParametro As String, culture As String) As Parameter

        ' The connection, command and reader are declared before the Try so that the Finally block
        ' can reach them. Each starts as Nothing, so the Finally's null checks skip any object
        ' that was never created because an earlier step threw.
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' These locals hold one row's columns until they are passed to the Parameter constructor.
        ' Nullable types keep a NULL column apart from a stored zero, so a missing value reaches
        ' the constructor as Nothing rather than 0.
        Dim IndirizzoNodo As System.Nullable(Of Long) = Nothing
        Dim ProtocolloModbus As System.Nullable(Of Long) = Nothing
        Dim DescrizioneParametro As String = Nothing
        Dim Tipo As String = Nothing
        Dim UM As String = Nothing
        Dim FunzioneLettura As System.Nullable(Of Int16) = Nothing
        Dim IndirizzoModbusParametro As String = Nothing
        Dim IndirizzoAbilitazioneAreaMemoriaModem As String = Nothing
        Dim ValoreAbilitazioneAreaMemoriaModem As System.Nullable(Of Long) = Nothing
        Dim IndirizzoSelezioneAreaMemoriaModem As String = Nothing
        Dim ValoreSelezioneAreaMemoriaModem As System.Nullable(Of Long) = Nothing
        Dim IdParametro As System.Nullable(Of Long) = Nothing
        Dim IndirizzoModbus As String = Nothing
        Dim Lunghezza As System.Nullable(Of Long) = Nothing
        Dim Formato As String = Nothing
        Dim IdParametroEnumeratore As System.Nullable(Of Long) = Nothing
        Dim Scala As System.Nullable(Of Long) = Nothing
        Dim ValoreMin As System.Nullable(Of Long) = Nothing
        Dim ValoreMax As System.Nullable(Of Long) = Nothing
        Dim ValoreDefault As String = Nothing
        Dim LivelloAccesso As String = Nothing
        Dim Indirizzo As String = Nothing
        Dim FunzioneScrittura As System.Nullable(Of Long) = Nothing
        Dim Mask As String = Nothing
        Dim IdMenuParametroCkb As System.Nullable(Of Long) = Nothing
        ' Unlike the other numeric locals, Psw is a plain Integer with 0 as its empty value. This
        ' matches the query, whose CASE for Psw ends in ELSE 0 instead of ELSE NULL. The column is
        ' therefore non-NULL in every returned row, and its Else branch only restores the same 0.
        Dim Psw As Integer = 0
        Dim IdFamiglia As System.Nullable(Of Long) = Nothing

        ' P is the method's single result. It is assigned only after every column of a row has
        ' been read, so a row that throws partway through never produces a Parameter.
        Dim P As Parameter = Nothing

        ' Opening the connection, running the query and reading the row all sit in one Try. An
        ' error at any of these steps, including an invalid culture column found when the query
        ' runs, ends in the same Catch.
        Try

            ' Each call opens its own connection from the application settings and closes it in
            ' the Finally, so no connection, command or reader is shared between calls.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            comm = New SQLiteCommand(conn)
            ' CommandType.Text makes the provider run CommandText as a literal SQL statement.
            comm.CommandType = CommandType.Text

            ' Column names cannot be bound as SQL parameters, so culture is formatted in as {0}
            ' and must name an existing description column of Parametro. Otherwise the query fails
            ' and Nothing is returned. idDispositivo is a Long, so {1} is always plain digits.
            comm.CommandText = String.Format("SELECT 	D.IdDispositivo, " & vbCrLf &
                                             "		D.IndirizzoNodo, " & vbCrLf &
                                             "		C.ProtocolloModbus, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.{0} IS NOT NULL THEN P1.{0} " & vbCrLf &
                                             "			WHEN P2.{0} IS NOT NULL THEN P2.{0} " & vbCrLf &
                                             "			WHEN P3.{0} IS NOT NULL THEN P3.{0} " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS DescrizioneParametro, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Tipo IS NOT NULL THEN P1.Tipo " & vbCrLf &
                                             "			WHEN P2.Tipo IS NOT NULL THEN P2.Tipo " & vbCrLf &
                                             "			WHEN P3.Tipo IS NOT NULL THEN P3.Tipo " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Tipo, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.UM IS NOT NULL THEN P1.UM " & vbCrLf &
                                             "			WHEN P2.UM IS NOT NULL THEN P2.UM " & vbCrLf &
                                             "			WHEN P3.UM IS NOT NULL THEN P3.UM " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS UM, " & vbCrLf &
                                             "		MD.FunzioneLettura, " & vbCrLf &
                                             "		MD.IndirizzoModbusParametro, " & vbCrLf &
                                             "		MD.IndirizzoAbilitazioneAreaMemoriaModem, " & vbCrLf &
                                             "		MD.ValoreAbilitazioneAreaMemoriaModem, " & vbCrLf &
                                             "		MD.IndirizzoSelezioneAreaMemoriaModem, " & vbCrLf &
                                             "		MD.ValoreSelezioneAreaMemoriaModem, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.IdParametro IS NOT NULL THEN P1.IdParametro " & vbCrLf &
                                             "			WHEN P2.IdParametro IS NOT NULL THEN P2.IdParametro " & vbCrLf &
                                             "			WHEN P3.IdParametro IS NOT NULL THEN P3.IdParametro " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS IdParametro, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.CodiceParametro IS NOT NULL THEN P1.CodiceParametro " & vbCrLf &
                                             "			WHEN P2.CodiceParametro IS NOT NULL THEN P2.CodiceParametro " & vbCrLf &
                                             "			WHEN P3.CodiceParametro IS NOT NULL THEN P3.CodiceParametro " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS CodiceParametro, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.IndirizzoModbus IS NOT NULL THEN P1.IndirizzoModbus " & vbCrLf &
                                             "			WHEN P2.IndirizzoModbus IS NOT NULL THEN P2.IndirizzoModbus " & vbCrLf &
                                             "			WHEN P3.IndirizzoModbus IS NOT NULL THEN P3.IndirizzoModbus " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS IndirizzoModbus, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Lunghezza IS NOT NULL THEN P1.Lunghezza " & vbCrLf &
                                             "			WHEN P2.Lunghezza IS NOT NULL THEN P2.Lunghezza " & vbCrLf &
                                             "			WHEN P3.Lunghezza IS NOT NULL THEN P3.Lunghezza " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Lunghezza, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Formato IS NOT NULL THEN P1.Formato " & vbCrLf &
                                             "			WHEN P2.Formato IS NOT NULL THEN P2.Formato " & vbCrLf &
                                             "			WHEN P3.Formato IS NOT NULL THEN P3.Formato " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Formato, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.IdParametroEnumeratore IS NOT NULL THEN P1.IdParametroEnumeratore " & vbCrLf &
                                             "			WHEN P2.IdParametroEnumeratore IS NOT NULL THEN P2.IdParametroEnumeratore " & vbCrLf &
                                             "			WHEN P3.IdParametroEnumeratore IS NOT NULL THEN P3.IdParametroEnumeratore " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS IdParametroEnumeratore, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Scala IS NOT NULL THEN P1.Scala " & vbCrLf &
                                             "			WHEN P2.Scala IS NOT NULL THEN P2.Scala " & vbCrLf &
                                             "			WHEN P3.Scala IS NOT NULL THEN P3.Scala " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Scala, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.ValoreMin IS NOT NULL THEN P1.ValoreMin " & vbCrLf &
                                             "			WHEN P2.ValoreMin IS NOT NULL THEN P2.ValoreMin " & vbCrLf &
                                             "			WHEN P3.ValoreMin IS NOT NULL THEN P3.ValoreMin " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS ValoreMin, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.ValoreMax IS NOT NULL THEN P1.ValoreMax " & vbCrLf &
                                             "			WHEN P2.ValoreMax IS NOT NULL THEN P2.ValoreMax " & vbCrLf &
                                             "			WHEN P3.ValoreMax IS NOT NULL THEN P3.ValoreMax " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS ValoreMax, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.ValoreDefault IS NOT NULL THEN P1.ValoreDefault " & vbCrLf &
                                             "			WHEN P2.ValoreDefault IS NOT NULL THEN P2.ValoreDefault " & vbCrLf &
                                             "			WHEN P3.ValoreDefault IS NOT NULL THEN P3.ValoreDefault " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS ValoreDefault, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.LivelloAccesso IS NOT NULL THEN P1.LivelloAccesso " & vbCrLf &
                                             "			WHEN P2.LivelloAccesso IS NOT NULL THEN P2.LivelloAccesso " & vbCrLf &
                                             "			WHEN P3.LivelloAccesso IS NOT NULL THEN P3.LivelloAccesso " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS LivelloAccesso, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Indirizzo IS NOT NULL THEN P1.Indirizzo " & vbCrLf &
                                             "			WHEN P2.Indirizzo IS NOT NULL THEN P2.Indirizzo " & vbCrLf &
                                             "			WHEN P3.Indirizzo IS NOT NULL THEN P3.Indirizzo " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Indirizzo, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.FunzioneScrittura IS NOT NULL THEN P1.FunzioneScrittura " & vbCrLf &
                                             "			WHEN P2.FunzioneScrittura IS NOT NULL THEN P2.FunzioneScrittura " & vbCrLf &
                                             "			WHEN P3.FunzioneScrittura IS NOT NULL THEN P3.FunzioneScrittura " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS FunzioneScrittura, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Mask IS NOT NULL THEN P1.Mask " & vbCrLf &
                                             "			WHEN P2.Mask IS NOT NULL THEN P2.Mask " & vbCrLf &
                                             "			WHEN P3.Mask IS NOT NULL THEN P3.Mask " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS Mask, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.IdMenuParametroCkb IS NOT NULL THEN P1.IdMenuParametroCkb " & vbCrLf &
                                             "			WHEN P2.IdMenuParametroCkb IS NOT NULL THEN P2.IdMenuParametroCkb " & vbCrLf &
                                             "			WHEN P3.IdMenuParametroCkb IS NOT NULL THEN P3.IdMenuParametroCkb " & vbCrLf &
                                             "			ELSE NULL  " & vbCrLf &
                                             "		END AS IdMenuParametroCkb, " & vbCrLf &
                                             "		CASE  " & vbCrLf &
                                             "			WHEN P1.Psw IS NOT NULL THEN P1.Psw " & vbCrLf &
                                             "			WHEN P2.Psw IS NOT NULL THEN P2.Psw " & vbCrLf &
                                             "			WHEN P3.Psw IS NOT NULL THEN P3.Psw " & vbCrLf &
                                             "			ELSE 0  " & vbCrLf &
                                             "		END AS Psw " & vbCrLf &
                                             "		FROM ( " & vbCrLf &
                                             "		        SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                                             "				FROM Dispositivo AS D " & vbCrLf &
                                             "							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                                             "							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello " & vbCrLf &
                                             "				WHERE D.IdDispositivo={1} AND P.CodiceParametro=@codiceParametro " & vbCrLf &
                                             "		            UNION " & vbCrLf &
                                             "				SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                                             "				FROM Dispositivo AS D " & vbCrLf &
                                             "							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                                             "							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello " & vbCrLf &
                                             "				WHERE D.IdDispositivo={1} AND P.CodiceParametro=@codiceParametro " & vbCrLf &
                                             "		            UNION " & vbCrLf &
                                             "				SELECT P.IdParametro,P.CodiceParametro " & vbCrLf &
                                             "				FROM Dispositivo AS D " & vbCrLf &
                                             "							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello " & vbCrLf &
                                             "							INNER JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.IdFamiglia=P.IdFamiglia " & vbCrLf &
                                             "				WHERE D.IdDispositivo={1} AND P.CodiceParametro=@codiceParametro) AS P " & vbCrLf &
                                             "			INNER JOIN Dispositivo AS D ON P.IdParametro=P.IdParametro " & vbCrLf &
                                             "			INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale " & vbCrLf &
                                             "			INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello " & vbCrLf &
                                             "			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P1 ON MD.IdModello=P1.IdModello AND P.IdParametro=P1.IdParametro AND P.CodiceParametro=P1.CodiceParametro " & vbCrLf &
                                             "			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P2 ON MD.CodiceModello=P2.CodiceModello AND P.IdParametro=P2.IdParametro AND P.CodiceParametro=P2.CodiceParametro " & vbCrLf &
                                             "			LEFT JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P3 ON MD.IdFamiglia=P3.IdFamiglia AND P.IdParametro=P3.IdParametro AND P.CodiceParametro=P3.CodiceParametro " & vbCrLf &
                                             "		 WHERE D.IdDispositivo={1} AND P.CodiceParametro=@codiceParametro " & vbCrLf &
                                             "		 ORDER BY CodiceParametro, CASE WHEN P1.IdParametro IS NOT NULL THEN 1 WHEN P2.IdParametro IS NOT NULL THEN 2 ELSE 3 END", culture, idDispositivo.ToString())
            ' The only value bound as a real parameter is the code. The same name is used three
            ' times in the UNION and once in the outer WHERE.
            comm.Parameters.AddWithValue("@codiceParametro", codiceParametro)

            ' The inner UNION collects Parametro rows with the requested code at three levels:
            ' tied to the device's model id, tied to the model's CodiceModello, and tied to the
            ' model's family. The filters on the P1, P2 and P3 joins exclude one another, so each
            ' result row is filled from a single level, and the CASE columns take that level's
            ' values. The ORDER BY ranks model id 1, model code 2 and family 3. For example, a
            ' code defined for both the family and the model id gives two rows with keys 3 and 1,
            ' and the model-id row is read first.
            reader = comm.ExecuteReader()

            ' When nothing matches, the first Read returns False, the loop body never runs, and P
            ' keeps its initial Nothing.
            If Not reader Is Nothing Then
                Do While reader.Read()
                    ' Inside the With block, .IsDBNull and the typed getters refer to the reader.
                    ' Each getter reads the current row by the column's zero-based position in the
                    ' SELECT list.
                    With reader
                        ' The indexes follow the SELECT list order, so adding or moving a column
                        ' shifts every index after it. Column 0 is not read because the WHERE
                        ' makes it equal to idDispositivo. Column 13 is not read because it always
                        ' equals codiceParametro.
                        If Not .IsDBNull(1) Then IndirizzoNodo = .GetInt64(1) Else IndirizzoNodo = Nothing
                        ' Every column below follows one pattern. IsDBNull is tested first because
                        ' the typed getters throw on a NULL value, and the Else branch stores
                        ' Nothing so the local explicitly records the NULL.
                        If Not .IsDBNull(2) Then ProtocolloModbus = .GetInt64(2) Else ProtocolloModbus = Nothing
                        ' Column 3 is the only one that depends on culture, so the same parameter
                        ' read with two cultures differs only in this description.
                        If Not .IsDBNull(3) Then DescrizioneParametro = .GetString(3) Else DescrizioneParametro = Nothing
                        If Not .IsDBNull(4) Then Tipo = .GetString(4) Else Tipo = Nothing
                        If Not .IsDBNull(5) Then UM = .GetString(5) Else UM = Nothing
                        ' FunzioneLettura is read as Int16, while the other numeric columns are
                        ' read as Int64.
                        If Not .IsDBNull(6) Then FunzioneLettura = .GetInt16(6) Else FunzioneLettura = Nothing
                        ' Columns 6 to 11 come straight from the device's Modello row, not from
                        ' the three parameter levels. Every parameter of the same model therefore
                        ' gets the same read function and the same memory-area addresses and
                        ' values.
                        If Not .IsDBNull(7) Then IndirizzoModbusParametro = .GetString(7) Else IndirizzoModbusParametro = Nothing
                        If Not .IsDBNull(8) Then IndirizzoAbilitazioneAreaMemoriaModem = .GetString(8) Else IndirizzoAbilitazioneAreaMemoriaModem = Nothing
                        If Not .IsDBNull(9) Then ValoreAbilitazioneAreaMemoriaModem = .GetInt64(9) Else ValoreAbilitazioneAreaMemoriaModem = Nothing
                        If Not .IsDBNull(10) Then IndirizzoSelezioneAreaMemoriaModem = .GetString(10) Else IndirizzoSelezioneAreaMemoriaModem = Nothing
                        If Not .IsDBNull(11) Then ValoreSelezioneAreaMemoriaModem = .GetInt64(11) Else ValoreSelezioneAreaMemoriaModem = Nothing
                        ' Column 12 is the id of the Parametro row that won the level ranking, so
                        ' it also identifies which level supplied the values read here.
                        If Not .IsDBNull(12) Then IdParametro = .GetInt64(12) Else IdParametro = Nothing
                        ' Column 14 is the parameter's own Modbus address. It is separate from
                        ' IndirizzoModbusParametro in column 7, which comes from the model row.
                        If Not .IsDBNull(14) Then IndirizzoModbus = .GetString(14) Else IndirizzoModbus = Nothing
                        If Not .IsDBNull(15) Then Lunghezza = .GetInt64(15) Else Lunghezza = Nothing
                        If Not .IsDBNull(16) Then Formato = .GetString(16) Else Formato = Nothing
                        ' IdParametroEnumeratore has the same name as the key column of the
                        ' ParametroEnumeratore table queried by the methods below. It stays
                        ' Nothing when the winning level stores NULL.
                        If Not .IsDBNull(17) Then IdParametroEnumeratore = .GetInt64(17) Else IdParametroEnumeratore = Nothing
                        If Not .IsDBNull(18) Then Scala = .GetInt64(18) Else Scala = Nothing
                        ' ValoreMin and ValoreMax keep Nothing for a missing bound. Their
                        ' Nullable(Of Long) type is the same as the bound arguments of the
                        ' filtered selectParametroEnumeratore overload, where Nothing leaves that
                        ' side of the range open.
                        If Not .IsDBNull(19) Then ValoreMin = .GetInt64(19) Else ValoreMin = Nothing
                        If Not .IsDBNull(20) Then ValoreMax = .GetInt64(20) Else ValoreMax = Nothing
                        If Not .IsDBNull(21) Then ValoreDefault = .GetString(21) Else ValoreDefault = Nothing
                        If Not .IsDBNull(22) Then LivelloAccesso = .GetString(22) Else LivelloAccesso = Nothing
                        If Not .IsDBNull(23) Then Indirizzo = .GetString(23) Else Indirizzo = Nothing
                        If Not .IsDBNull(24) Then FunzioneScrittura = .GetInt64(24) Else FunzioneScrittura = Nothing
                        If Not .IsDBNull(25) Then Mask = .GetString(25) Else Mask = Nothing
                        ' Each result row draws on a single level, so columns 12 to 26 are Nothing
                        ' only when that level itself stores NULL. No other level fills the gap.
                        If Not .IsDBNull(26) Then IdMenuParametroCkb = .GetInt64(26) Else IdMenuParametroCkb = Nothing
                        ' Psw is an Integer, but the value is read as Int64. A stored value
                        ' outside the Integer range throws an overflow, which the Catch turns into
                        ' a Nothing result.
                        If Not .IsDBNull(27) Then Psw = .GetInt64(27) Else Psw = 0

                        ' IdFamiglia is not selected by the query, so it is always passed as
                        ' Nothing here, as are the two arguments after it.
                        P = New Parameter(idDispositivo, IndirizzoNodo, ProtocolloModbus, DescrizioneParametro, Tipo, UM, FunzioneLettura, IndirizzoModbusParametro, IndirizzoAbilitazioneAreaMemoriaModem, ValoreAbilitazioneAreaMemoriaModem,
                                                       IndirizzoSelezioneAreaMemoriaModem, ValoreSelezioneAreaMemoriaModem, IdParametro, codiceParametro, IndirizzoModbus, Lunghezza, Formato, IdParametroEnumeratore, Scala, ValoreMin, ValoreMax,
                                                       ValoreDefault, LivelloAccesso, Indirizzo, FunzioneScrittura, Mask, IdFamiglia, Nothing, Nothing, IdMenuParametroCkb, Psw)

                        ' P is never Nothing right after New, so the loop always stops after the
                        ' first row. Any further matching rows are ignored.
                        If Not P Is Nothing Then Exit Do

                    End With
                Loop
            End If
        Catch ex As Exception
            ' Resetting P here makes the error result Nothing wherever in the Try the exception
            ' was raised.
            P = Nothing
            ' The log entry is built from whoIAm's text for the current method, the exception
            ' message and, on a new line, the stack trace. The exception is not rethrown, so the
            ' caller learns of the failure only through the Nothing result.
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The reader is closed before the command and the connection are released, because it
            ' reads through both.
            If Not reader Is Nothing Then reader.Close()
            reader = Nothing
            If Not comm Is Nothing Then comm.Dispose()
            comm = Nothing
            ' The connection is both closed and disposed. The null check covers the case where the
            ' SQLiteConnection constructor itself threw.
            If Not conn Is Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        ' The Return runs after the Finally, so the connection is already closed when the caller
        ' receives the Parameter or Nothing.
        Return P

    End Function

    ''' <summary>
    ''' Loads every enumerated value in one pass. Keys are "IdParametroEnumeratore_Valore", for
    ''' example enumerator 12 with value 3 gives "12_3".
    ''' </summary>
    Public Shared Function selectParametroEnumeratore(culture As String) As Dictionary(Of String, MeasureEnumerator)

        ' This uses the same resource pattern as the lookup above: the objects are declared
        ' outside the Try and released in the Finally whatever happens.
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' col stays Nothing until the reader exists. A caller can therefore tell an empty table,
        ' which yields an empty dictionary, from a failure, which yields Nothing.
        Dim col As Dictionary(Of String, MeasureEnumerator) = Nothing

        Try

            ' This method opens its own connection, independent of any other method in this class.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text

            ' As above, culture is a column name and must exist in ParametroEnumeratore.
            comm.CommandText = String.Format("SELECT IdParametroEnumeratore,Valore,{0} " & vbCrLf &
                                             "FROM ParametroEnumeratore " & vbCrLf &
                                             "ORDER BY IdParametroEnumeratore,Valore", culture)

            ' No parameter is bound and there is no WHERE clause, so one query loads every row of
            ' ParametroEnumeratore for every enumerator. The ORDER BY only sets the order in which
            ' rows are added. Lookups by key do not depend on it.
            reader = comm.ExecuteReader()

            If Not reader Is Nothing Then

                ' The dictionary is created only after ExecuteReader succeeds, so an empty table
                ' yields an empty dictionary rather than Nothing.
                col = New Dictionary(Of String, MeasureEnumerator)()

                Do While reader.Read()

                    With reader

                        ' Columns 0 and 1 are read with no IsDBNull check. A NULL id or value
                        ' throws, and the Catch turns the whole result into Nothing.
                        Dim IdEnumeratore As Long = .GetInt64(0)
                        ' Both parts of the key come from Long.ToString, so a negative value keeps
                        ' its sign. For example, enumerator 7 with value -1 gives the key "7_-1".
                        Dim Valore As Long = .GetInt64(1)
                        ' A NULL description in the culture column makes GetString throw, so one
                        ' missing translation makes the whole result Nothing.
                        Dim Descrizione As String = .GetString(2)

                        ' Add throws on a repeated key. A duplicate (IdParametroEnumeratore,
                        ' Valore) pair therefore also makes the whole result Nothing, not just
                        ' that entry.
                        col.Add(String.Format("{0}_{1}", IdEnumeratore.ToString(), Valore.ToString()), New MeasureEnumerator(IdEnumeratore, Valore, Descrizione))

                    End With

                Loop
            End If
        Catch ex As Exception
            ' The partly filled dictionary is discarded, so a caller never receives only some of
            ' the enumerations.
            col = Nothing
            ' The failure is logged in the same format as the other methods here and is not
            ' rethrown.
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The release order is reader, then command, then connection, the same as in the
            ' parameter lookup.
            If Not reader Is Nothing Then reader.Close()
            reader = Nothing
            If Not comm Is Nothing Then comm.Dispose()
            comm = Nothing
            If Not conn Is Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        ' The Return runs after the Finally, so the connection is closed before the dictionary or
        ' Nothing reaches the caller.
        Return col

    End Function

    ''' <summary>
    ''' Returns the values of one enumerator as combo box items, ordered by Valore and limited to
    ''' the inclusive range valoreMin..valoreMax. Either bound may be missing.
    ''' </summary>
    Public Shared Function selectParametroEnumeratore(idParametroEnumeratore As Long, culture As String, valoreMin As System.Nullable(Of Long), valoreMax As System.Nullable(Of Long)) As ObservableCollection(Of ComboboxListValue)

        ' These objects follow the same declare-outside, release-in-Finally pattern as the two
        ' methods above.
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing

        ' As with the dictionary overload, Nothing signals a failure. An empty collection means
        ' this enumerator has no value inside the range.
        Dim col As ObservableCollection(Of ComboboxListValue) = Nothing

        ' strWhere stays empty when neither bound is given, and the SQL then filters by id only.
        ' With min 2 and max 9 it becomes "AND Valore>=2 AND Valore<=9". With max 9 alone it is
        ' "AND Valore<=9". With min 2 alone it is "Valore>=2", which the third step turns into
        ' "AND Valore>=2". Both bounds are inclusive, so min 5 with max 5 returns only value 5,
        ' and min 6 with max 4 returns an empty collection.
        Dim strWhere As String = String.Empty

        Try

            ' Each call opens and closes its own connection.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text

            ' The filter is built as a suffix to "WHERE IdParametroEnumeratore=n", so whenever it
            ' is non-empty it must start with "AND".
            If valoreMin IsNot Nothing AndAlso valoreMin.HasValue Then strWhere = String.Format("Valore>={0}", valoreMin.Value.ToString())
            ' When a maximum is present this line adds the leading "AND" itself, in both branches.
            If valoreMax IsNot Nothing AndAlso valoreMax.HasValue Then strWhere = IIf(strWhere = String.Empty, String.Format("AND {0}", String.Format("Valore<={0}", valoreMax.Value.ToString())), String.Format("AND {0} AND {1}", strWhere, String.Format("Valore<={0}", valoreMax.Value.ToString())))
            ' The prefix is added here only in the minimum-only case, because the maximum line
            ' already supplied it otherwise. Running this when a maximum is present would produce
            ' "AND AND".
            If Not valoreMax.HasValue AndAlso strWhere <> String.Empty Then strWhere = String.Format("AND {0}", strWhere)

            ' Only the bounds and the id are formatted into the SQL, and all three are numbers.
            ' The culture column name must be valid, as in the other queries.
            comm.CommandText = String.Format("SELECT IdParametroEnumeratore,Valore,{0} " & vbCrLf &
                                             "FROM ParametroEnumeratore " & vbCrLf &
                                             "WHERE IdParametroEnumeratore={1} {2}" & vbCrLf &
                                             "ORDER BY IdParametroEnumeratore,Valore", culture, idParametroEnumeratore.ToString(), strWhere)

            ' The statement is sent here, so an invalid culture column or filter raises its error
            ' at this point and is handled by the Catch below.
            reader = comm.ExecuteReader()

            If Not reader Is Nothing Then

                ' The collection is created only once the reader exists. A range that matches
                ' nothing therefore yields an empty collection.
                col = New ObservableCollection(Of ComboboxListValue)()

                Do While reader.Read()

                    With reader

                        ' Column 0 is skipped because every row carries the requested
                        ' idParametroEnumeratore.
                        Dim Valore As Long = .GetInt64(1)
                        ' The description is read without an IsDBNull check. A NULL in the culture
                        ' column throws and makes the whole result Nothing, as in the dictionary
                        ' overload.
                        Dim Descrizione As String = .GetString(2)

                        ' Every row has the same id, so the ORDER BY sorts by Valore alone. An
                        ' ObservableCollection keeps insertion order, so the items stay in
                        ' ascending value order.
                        col.Add(New ComboboxListValue(Valore, Descrizione))

                    End With

                Loop
            End If
        Catch ex As Exception
            ' The partly filled collection is dropped, so a caller never sees only part of the
            ' range.
            col = Nothing
            ' The failure is logged in the same format as the other methods and is not rethrown.
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The reader is released first, then the command, then the connection, as in the other
            ' SQLite methods.
            If Not reader Is Nothing Then reader.Close()
            reader = Nothing
            If Not comm Is Nothing Then comm.Dispose()
            comm = Nothing
            If Not conn Is Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        ' The Return runs after the Finally, so the connection is closed when the caller receives
        ' the items or Nothing.
        Return col

    End Function

#End Region

#Region "MODEL PARAMS CFG2"

    ''' <summary>
    ''' Returns a two-element array: the configuration's Modbus address, and its length as text. For
    ''' example, a length of 4 gives "4".
    ''' </summary>
    Public Shared Function selectCfg(idDispositivo As Long, idConfigurazione As String) As String()

        ' There are three outcomes. Nothing when an exception occurs, Nothing plus "0" when no
        ' configuration matches, and the address plus the length text when a row is found.
        Dim ris As String() = Nothing
        ' The typed adapter and table are declared outside the Try so that the Finally can dispose
        ' them.
        Dim adpt As DataSetTableAdapters.TabellaConfigurazione_TableAdapter = Nothing
        Dim dt As DataSet.TabellaConfigurazioneDataTable = Nothing

        Try

            ' New String(1) {} has upper bound 1, which gives exactly the two slots filled below.
            ris = New String(1) {}
            ' No SQLite objects are created in this method. The query comes from the typed
            ' adapter's GetDataByIdDispositivoAndIdConfigurazione method.
            adpt = New DataSetTableAdapters.TabellaConfigurazione_TableAdapter
            ' idConfigurazione is passed to the adapter as text, while the device id is a Long.
            dt = adpt.GetDataByIdDispositivoAndIdConfigurazione(idDispositivo, idConfigurazione)

            ' Only the first matching row is used if the adapter returns more than one.
            If Not dt Is Nothing AndAlso dt.Count > 0 Then
                ' The address is copied as it is stored. The length in the next line is turned
                ' into text with ToString, so both slots of the array hold strings.
                ris(0) = dt(0).IndirizzoModbus
                ris(1) = dt(0).Len.ToString()
            Else
                ' The slots of a new array already start as Nothing, so this assignment only makes
                ' the not-found value explicit.
                ris(0) = Nothing
                ' When no configuration is found, the address slot is Nothing and the length slot
                ' holds the text "0". The 0 is converted to a String on assignment.
                ris(1) = 0
            End If
        Catch ex As Exception
            ' On failure the array is dropped, so a caller sees Nothing rather than a half-filled
            ' pair.
            ris = Nothing
            ' The failure is logged in the same format as the SQLite methods and is not rethrown.
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The table is disposed before the adapter, and both are released even when the query
            ' throws.
            If Not dt Is Nothing Then dt.Dispose()
            ' The table is cleared after disposal, and the adapter is then disposed whether or not
            ' the query succeeded.
            dt = Nothing
            If Not adpt Is Nothing Then adpt.Dispose()
            adpt = Nothing
        End Try

        ' The Return runs after the Finally, so the table and adapter are already disposed when
        ' the caller receives the array.
        Return ris

    End Function

#End Region

End Class

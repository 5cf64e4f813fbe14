' Looks up one parameter definition for one device in a SQLite database and returns it as a
' Parameter, or Nothing when no row matches or anything fails. A single query resolves each
' parameter field across three kinds of Parametro rows: those bound to the device's model id,
' those bound to its model code, and those bound to its family. It takes the first non-null value
' in that order and adds the device's node address, its channel's Modbus protocol and its model's
' memory-area settings. The description column is picked at run time from the culture argument.
' Connection, command and reader are created per call and released in Finally, so the method keeps
' no state between calls beyond writing to the shared logger _log.
Imports Common
Imports System.Data.SQLite

Partial Public Class Model

    ''' <summary>
    ''' Callers must test the result for Nothing: it comes back when the device has no such
    ''' parameter at any level, when the query fails, or when reading a column throws. Both ids are
    ''' Long, so their text inside the SQL is only digits with an optional minus sign.
    ''' </summary>
    Public Shared Function selectParametroByIdParametro(idDispositivo As Long, idParametro As Long, culture As String) As Parameter
        Dim oConnection As SQLiteConnection = Nothing
        Dim oCommand As SQLiteCommand = Nothing
        Dim oDataReader As SQLiteDataReader = Nothing
        ' These locals hold one row's values; the nullable types keep a SQL NULL apart from zero
        ' until they reach the Parameter constructor.
        Dim _indirizzoNodo As Long? = Nothing
        Dim _protocolloModbus As Long? = Nothing
        Dim _descrizioneParametro As String = Nothing
        Dim _tipo As String = Nothing
        Dim _uM As String = Nothing
        Dim _funzioneLettura As Int16? = Nothing
        Dim _indirizzoModbusParametro As String = Nothing
        Dim _indirizzoAbilitazioneAreaMemoriaModem As String = Nothing
        Dim _valoreAbilitazioneAreaMemoriaModem As Long? = Nothing
        Dim _indirizzoSelezioneAreaMemoriaModem As String = Nothing
        Dim _valoreSelezioneAreaMemoriaModem As Long? = Nothing

        Dim _codiceParametro As String = Nothing
        Dim _indirizzoModbus As String = Nothing
        Dim _lunghezza As Long? = Nothing
        Dim _formato As String = Nothing
        Dim _idParametroEnumeratore As Long? = Nothing
        Dim _scala As Long? = Nothing
        Dim _valoreMin As Long? = Nothing
        Dim _valoreMax As Long? = Nothing
        Dim _valoreDefault As String = Nothing
        Dim _livelloAccesso As String = Nothing
        Dim _indirizzo As String = Nothing
        Dim _funzioneScrittura As Long? = Nothing
        Dim _mask As String = Nothing
        Dim _idMenuParametroCkb As Long? = Nothing
        ' _password is a plain Int32, so assigning Nothing stores 0; the query itself also yields
        ' 0 when no level defines Psw.
        Dim _password As Int32 = Nothing
        Dim _idMenuParametro As Long? = Nothing

        ' Stays Nothing unless a row is read, and is the only value returned.
        Dim _parameter As Parameter = Nothing

        Try
            ' Culture names a column of Parametro that holds the localized description. Wrapping
            ' it in brackets and doubling any closing bracket keeps it one quoted identifier; for
            ' example it-IT becomes [it-IT]. A culture with no matching column makes the query
            ' fail, and a Nothing culture throws here; either way the Catch turns it into a
            ' Nothing result.
            Dim cultureColumn As String = "[" & culture.Replace("]", "]]") & "]"
            oConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            oConnection.Open()
            oCommand = New SQLiteCommand(oConnection)
            oCommand.CommandType = Data.CommandType.Text
            ' Parametro rows come in three kinds: tied to a model id (P1), to a model code (P2),
            ' or to a family (P3), each leaving the other two keys NULL. The inner UNION lets a
            ' row through only if the parameter id exists for this device at one of those levels.
            ' Each CASE then takes, column by column, the first non-null of P1, P2, P3, so one
            ' result can mix levels: if P1 has no UM but P3 does, UM comes from P3. Psw falls back
            ' to 0 instead of NULL.
            oCommand.CommandText = String.Format("SELECT 	D.IdDispositivo, 
		D.IndirizzoNodo, 
		C.ProtocolloModbus, 
		CASE  
			WHEN P1.{0} IS NOT NULL THEN P1.{0} 
			WHEN P2.{0} IS NOT NULL THEN P2.{0} 
			WHEN P3.{0} IS NOT NULL THEN P3.{0} 
			ELSE NULL  
		END AS DescrizioneParametro, 
		CASE  
			WHEN P1.Tipo IS NOT NULL THEN P1.Tipo 
			WHEN P2.Tipo IS NOT NULL THEN P2.Tipo 
			WHEN P3.Tipo IS NOT NULL THEN P3.Tipo 
			ELSE NULL  
		END AS Tipo, 
		CASE  
			WHEN P1.UM IS NOT NULL THEN P1.UM 
			WHEN P2.UM IS NOT NULL THEN P2.UM 
			WHEN P3.UM IS NOT NULL THEN P3.UM 
			ELSE NULL  
		END AS UM, 
		MD.FunzioneLettura, 
		MD.IndirizzoModbusParametro, 
		MD.IndirizzoAbilitazioneAreaMemoriaModem, 
		MD.ValoreAbilitazioneAreaMemoriaModem, 
		MD.IndirizzoSelezioneAreaMemoriaModem, 
		MD.ValoreSelezioneAreaMemoriaModem, 
		CASE  
			WHEN P1.IdParametro IS NOT NULL THEN P1.IdParametro 
			WHEN P2.IdParametro IS NOT NULL THEN P2.IdParametro 
			WHEN P3.IdParametro IS NOT NULL THEN P3.IdParametro 
			ELSE NULL  
		END AS IdParametro, 
		CASE  
			WHEN P1.CodiceParametro IS NOT NULL THEN P1.CodiceParametro 
			WHEN P2.CodiceParametro IS NOT NULL THEN P2.CodiceParametro 
			WHEN P3.CodiceParametro IS NOT NULL THEN P3.CodiceParametro 
			ELSE NULL  
		END AS CodiceParametro, 
		CASE  
			WHEN P1.IndirizzoModbus IS NOT NULL THEN P1.IndirizzoModbus 
			WHEN P2.IndirizzoModbus IS NOT NULL THEN P2.IndirizzoModbus 
			WHEN P3.IndirizzoModbus IS NOT NULL THEN P3.IndirizzoModbus 
			ELSE NULL  
		END AS IndirizzoModbus, 
		CASE  
			WHEN P1.Lunghezza IS NOT NULL THEN P1.Lunghezza 
			WHEN P2.Lunghezza IS NOT NULL THEN P2.Lunghezza 
			WHEN P3.Lunghezza IS NOT NULL THEN P3.Lunghezza 
			ELSE NULL  
		END AS Lunghezza, 
		CASE  
			WHEN P1.Formato IS NOT NULL THEN P1.Formato 
			WHEN P2.Formato IS NOT NULL THEN P2.Formato 
			WHEN P3.Formato IS NOT NULL THEN P3.Formato 
			ELSE NULL  
		END AS Formato, 
		CASE  
			WHEN P1.IdParametroEnumeratore IS NOT NULL THEN P1.IdParametroEnumeratore 
			WHEN P2.IdParametroEnumeratore IS NOT NULL THEN P2.IdParametroEnumeratore 
			WHEN P3.IdParametroEnumeratore IS NOT NULL THEN P3.IdParametroEnumeratore 
			ELSE NULL  
		END AS IdParametroEnumeratore, 
		CASE  
			WHEN P1.Scala IS NOT NULL THEN P1.Scala 
			WHEN P2.Scala IS NOT NULL THEN P2.Scala 
			WHEN P3.Scala IS NOT NULL THEN P3.Scala 
			ELSE NULL  
		END AS Scala, 
		CASE  
			WHEN P1.ValoreMin IS NOT NULL THEN P1.ValoreMin 
			WHEN P2.ValoreMin IS NOT NULL THEN P2.ValoreMin 
			WHEN P3.ValoreMin IS NOT NULL THEN P3.ValoreMin 
			ELSE NULL  
		END AS ValoreMin, 
		CASE  
			WHEN P1.ValoreMax IS NOT NULL THEN P1.ValoreMax 
			WHEN P2.ValoreMax IS NOT NULL THEN P2.ValoreMax 
			WHEN P3.ValoreMax IS NOT NULL THEN P3.ValoreMax 
			ELSE NULL  
		END AS ValoreMax, 
		CASE  
			WHEN P1.ValoreDefault IS NOT NULL THEN P1.ValoreDefault 
			WHEN P2.ValoreDefault IS NOT NULL THEN P2.ValoreDefault 
			WHEN P3.ValoreDefault IS NOT NULL THEN P3.ValoreDefault 
			ELSE NULL  
		END AS ValoreDefault, 
		CASE  
			WHEN P1.LivelloAccesso IS NOT NULL THEN P1.LivelloAccesso 
			WHEN P2.LivelloAccesso IS NOT NULL THEN P2.LivelloAccesso 
			WHEN P3.LivelloAccesso IS NOT NULL THEN P3.LivelloAccesso 
			ELSE NULL  
		END AS LivelloAccesso, 
		CASE  
			WHEN P1.Indirizzo IS NOT NULL THEN P1.Indirizzo 
			WHEN P2.Indirizzo IS NOT NULL THEN P2.Indirizzo 
			WHEN P3.Indirizzo IS NOT NULL THEN P3.Indirizzo 
			ELSE NULL  
		END AS Indirizzo, 
		CASE  
			WHEN P1.FunzioneScrittura IS NOT NULL THEN P1.FunzioneScrittura 
			WHEN P2.FunzioneScrittura IS NOT NULL THEN P2.FunzioneScrittura 
			WHEN P3.FunzioneScrittura IS NOT NULL THEN P3.FunzioneScrittura 
			ELSE NULL  
		END AS FunzioneScrittura, 
		CASE  
			WHEN P1.Mask IS NOT NULL THEN P1.Mask 
			WHEN P2.Mask IS NOT NULL THEN P2.Mask 
			WHEN P3.Mask IS NOT NULL THEN P3.Mask 
			ELSE NULL  
		END AS Mask, 
		CASE  
			WHEN P1.IdMenuParametroCkb IS NOT NULL THEN P1.IdMenuParametroCkb 
			WHEN P2.IdMenuParametroCkb IS NOT NULL THEN P2.IdMenuParametroCkb 
			WHEN P3.IdMenuParametroCkb IS NOT NULL THEN P3.IdMenuParametroCkb 
			ELSE NULL  
		END AS IdMenuParametroCkb, 
		CASE  
			WHEN P1.Psw IS NOT NULL THEN P1.Psw 
			WHEN P2.Psw IS NOT NULL THEN P2.Psw 
			WHEN P3.Psw IS NOT NULL THEN P3.Psw 
			ELSE 0  
		END AS Psw 
		FROM ( 
		        SELECT P.IdParametro,P.CodiceParametro 
				FROM Dispositivo AS D 
							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello 
				WHERE D.IdDispositivo={1} AND P.IdParametro={2} 
		            UNION 
				SELECT P.IdParametro,P.CodiceParametro 
				FROM Dispositivo AS D 
							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello 
				WHERE D.IdDispositivo={1} AND P.IdParametro={2} 
		            UNION 
				SELECT P.IdParametro,P.CodiceParametro 
				FROM Dispositivo AS D 
							INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
							INNER JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.IdFamiglia=P.IdFamiglia 
				WHERE D.IdDispositivo={1} AND P.IdParametro={2}) AS P 
			INNER JOIN Dispositivo AS D ON P.IdParametro=P.IdParametro 
			INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
			INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello 
			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P1 ON MD.IdModello=P1.IdModello AND P.IdParametro=P1.IdParametro AND P.CodiceParametro=P1.CodiceParametro 
			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P2 ON MD.CodiceModello=P2.CodiceModello AND P.IdParametro=P2.IdParametro AND P.CodiceParametro=P2.CodiceParametro 
			LEFT JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P3 ON MD.IdFamiglia=P3.IdFamiglia AND P.IdParametro=P3.IdParametro AND P.CodiceParametro=P3.CodiceParametro 
		 WHERE D.IdDispositivo={1} AND P.IdParametro={2} 
		 ORDER BY CodiceParametro", cultureColumn, idDispositivo.ToString(), idParametro.ToString())
            ' Reader ordinals follow the SELECT list exactly; ordinal 0 is IdDispositivo and is
            ' not read. Adding or reordering columns in the query means shifting every index
            ' below.
            oDataReader = oCommand.ExecuteReader()
            If (Not oDataReader Is Nothing) Then
                ' Rows arrive ordered by CodiceParametro, and only the first becomes a Parameter
                ' (see the Exit While below). With no rows the loop never runs and Nothing is
                ' returned.
                While oDataReader.Read()
                    With oDataReader
                        ' Every column uses the same pattern: IsDBNull is tested before the typed
                        ' getter, and Nothing is stored for NULL instead of calling a getter on a
                        ' NULL value.
                        If (Not .IsDBNull(1)) Then
                            _indirizzoNodo = .GetInt64(1)
                        Else
                            _indirizzoNodo = Nothing
                        End If
                        If (Not .IsDBNull(2)) Then
                            _protocolloModbus = .GetInt64(2)
                        Else
                            _protocolloModbus = Nothing
                        End If
                        If (Not .IsDBNull(3)) Then
                            _descrizioneParametro = .GetString(3)
                        Else
                            _descrizioneParametro = Nothing
                        End If
                        If (Not .IsDBNull(4)) Then
                            _tipo = .GetString(4)
                        Else
                            _tipo = Nothing
                        End If
                        If (Not .IsDBNull(5)) Then
                            _uM = .GetString(5)
                        Else
                            _uM = Nothing
                        End If
                        ' FunzioneLettura is read with GetInt16 into a nullable Int16, unlike the
                        ' other integer columns, which are read as Int64.
                        If (Not .IsDBNull(6)) Then
                            _funzioneLettura = .GetInt16(6)
                        Else
                            _funzioneLettura = Nothing
                        End If
                        If (Not .IsDBNull(7)) Then
                            _indirizzoModbusParametro = .GetString(7)
                        Else
                            _indirizzoModbusParametro = Nothing
                        End If
                        If (Not .IsDBNull(8)) Then
                            _indirizzoAbilitazioneAreaMemoriaModem = .GetString(8)
                        Else
                            _indirizzoAbilitazioneAreaMemoriaModem = Nothing
                        End If
                        If (Not .IsDBNull(9)) Then
                            _valoreAbilitazioneAreaMemoriaModem = .GetInt64(9)
                        Else
                            _valoreAbilitazioneAreaMemoriaModem = Nothing
                        End If
                        If (Not .IsDBNull(10)) Then
                            _indirizzoSelezioneAreaMemoriaModem = .GetString(10)
                        Else
                            _indirizzoSelezioneAreaMemoriaModem = Nothing
                        End If
                        If (Not .IsDBNull(11)) Then
                            _valoreSelezioneAreaMemoriaModem = .GetInt64(11)
                        Else
                            _valoreSelezioneAreaMemoriaModem = Nothing
                        End If
                        ' The resolved IdParametro overwrites the ByVal argument, so the caller's
                        ' variable is unchanged. A NULL here sets it to 0, because Nothing
                        ' assigned to a Long is 0.
                        If (Not .IsDBNull(12)) Then
                            idParametro = .GetInt64(12)
                        Else
                            idParametro = Nothing
                        End If
                        If (Not .IsDBNull(13)) Then
                            _codiceParametro = .GetString(13)
                        Else
                            _codiceParametro = Nothing
                        End If
                        If (Not .IsDBNull(14)) Then
                            _indirizzoModbus = .GetString(14)
                        Else
                            _indirizzoModbus = Nothing
                        End If
                        If (Not .IsDBNull(15)) Then
                            _lunghezza = .GetInt64(15)
                        Else
                            _lunghezza = Nothing
                        End If
                        If (Not .IsDBNull(16)) Then
                            _formato = .GetString(16)
                        Else
                            _formato = Nothing
                        End If
                        If (Not .IsDBNull(17)) Then
                            _idParametroEnumeratore = .GetInt64(17)
                        Else
                            _idParametroEnumeratore = Nothing
                        End If
                        If (Not .IsDBNull(18)) Then
                            _scala = .GetInt64(18)
                        Else
                            _scala = Nothing
                        End If
                        If (Not .IsDBNull(19)) Then
                            _valoreMin = .GetInt64(19)
                        Else
                            _valoreMin = Nothing
                        End If
                        If (Not .IsDBNull(20)) Then
                            _valoreMax = .GetInt64(20)
                        Else
                            _valoreMax = Nothing
                        End If
                        If (Not .IsDBNull(21)) Then
                            _valoreDefault = .GetString(21)
                        Else
                            _valoreDefault = Nothing
                        End If
                        If (Not .IsDBNull(22)) Then
                            _livelloAccesso = .GetString(22)
                        Else
                            _livelloAccesso = Nothing
                        End If
                        If (Not .IsDBNull(23)) Then
                            _indirizzo = .GetString(23)
                        Else
                            _indirizzo = Nothing
                        End If
                        If (Not .IsDBNull(24)) Then
                            _funzioneScrittura = .GetInt64(24)
                        Else
                            _funzioneScrittura = Nothing
                        End If
                        If (Not .IsDBNull(25)) Then
                            _mask = .GetString(25)
                        Else
                            _mask = Nothing
                        End If
                        If (Not .IsDBNull(26)) Then
                            _idMenuParametroCkb = .GetInt64(26)
                        Else
                            _idMenuParametroCkb = Nothing
                        End If
                        ' Psw is fetched as Int64 and narrowed with CInt; a value outside the
                        ' Int32 range raises OverflowException, which the Catch turns into a
                        ' Nothing result.
                        If (Not .IsDBNull(27)) Then
                            _password = CInt(.GetInt64(27))
                        Else
                            _password = Nothing
                        End If
                        ' Arguments must match the Parameter constructor's order. idDispositivo is
                        ' passed from the caller rather than read from ordinal 0; both hold the
                        ' same value because the WHERE clause filters on it.
                        _parameter = New Parameter(idDispositivo, _indirizzoNodo, _protocolloModbus, _descrizioneParametro, _tipo, _uM, _funzioneLettura, _indirizzoModbusParametro, _indirizzoAbilitazioneAreaMemoriaModem, _valoreAbilitazioneAreaMemoriaModem, _indirizzoSelezioneAreaMemoriaModem, _valoreSelezioneAreaMemoriaModem, idParametro, _codiceParametro, _indirizzoModbus, _lunghezza, _formato, _idParametroEnumeratore, _scala, _valoreMin, _valoreMax, _valoreDefault, _livelloAccesso, _indirizzo, _funzioneScrittura, _mask, _idMenuParametro, Nothing, Nothing, _idMenuParametroCkb, _password)
                        ' A New expression never yields Nothing, so this test always leaves the
                        ' loop after the first row, and any later rows are ignored.
                        If (Not _parameter Is Nothing) Then Exit While
                    End With
                End While
            End If
        Catch ex As Exception
            ' Any failure discards a partly built result, so the method returns Nothing instead of
            ' throwing. Failures include a missing culture column, an open error or a conversion
            ' error.
            _parameter = Nothing
            ' Logs the text Utility.whoIAm gives for this method, then the exception message, a
            ' line break and the stack trace.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Cleanup runs on success and failure alike. The reader is closed first because it
            ' reads through the command and connection still open beneath it. Each reference is
            ' tested because an earlier step may have thrown before it was assigned.
            If (Not oDataReader Is Nothing) Then
                oDataReader.Close()
            End If
            oDataReader = Nothing
            If (Not oCommand Is Nothing) Then
                oCommand.Dispose()
            End If
            oCommand = Nothing
            ' The connection opened for this call is closed and disposed here, after the reader
            ' and command that depend on it.
            If (Not oConnection Is Nothing) Then
                oConnection.Close()
                oConnection.Dispose()
            End If
            oConnection = Nothing
        End Try
        ' Reached after Finally has run; holds the first row's Parameter or Nothing.
        Return _parameter
    End Function
End Class

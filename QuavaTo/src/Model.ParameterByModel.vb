' Loads the parameter list of one model from the SQLite database, merging three levels of
' definition into one Parameter per parameter id and code. A parameter row can be tied to the
' model's own id, to its model code, or to its family. The query gathers the (IdParametro,
' CodiceParametro) pairs from all three levels, then fills each column from the first level that
' has it non-null, in the order id, code, family. Each result row is read by ordinal into local
' buffers and passed to the Parameter constructor, and the rows come sorted by parameter code. The
' connection, command and reader exist only for the call and are released in the Finally block,
' and any error is logged and turns the result into Nothing.
Imports System.Data.SQLite
Imports Common.Utility
Imports System.Collections.ObjectModel
Imports log4net

Partial Public Class Model

    ''' <summary>
    ''' Returns the merged parameters of model idModello, with descriptions taken from the column
    ''' named by culture. When codiceMenu is given, only codes made of "P" followed by codiceMenu
    ''' are kept, and each Parameter gets the Gruppo of that menu. An empty collection means no rows
    ''' matched, while Nothing means some step threw, so callers must tell the two apart.
    ''' </summary>
    Public Shared Function selectParametroByIdModello(idModello As Long, codiceMenu As String, culture As String) As ObservableCollection(Of Parameter)

        ' These are declared outside the Try so the Finally block can release whichever of them
        ' was actually created.
        Dim conn As SQLiteConnection = Nothing
        Dim comm As SQLiteCommand = Nothing
        Dim reader As SQLiteDataReader = Nothing
        ' These are per-row buffers, and each one is reassigned on every row in both branches of
        ' its null check, so no value carries over from the previous row.
        Dim indirizzoNodo As Long? = Nothing
        Dim protocolloModbus As Long? = Nothing
        Dim descrizioneParametro As String = Nothing
        Dim tipo As String = Nothing
        Dim um As String = Nothing
        Dim funzioneLettura As Short? = Nothing
        Dim indirizzoModbusParametro As String = Nothing
        Dim indirizzoAbilitazioneAreaMemoriaModem As String = Nothing
        Dim valoreAbilitazioneAreaMemoriaModem As Long? = Nothing
        Dim indirizzoSelezioneAreaMemoriaModem As String = Nothing
        Dim valoreSelezioneAreaMemoriaModem As Long? = Nothing
        Dim idParametro As Long? = Nothing
        Dim codiceParametro As String = Nothing
        Dim indirizzoModbus As String = Nothing
        Dim lunghezza As Long? = Nothing
        Dim formato As String = Nothing
        Dim idParametroEnumeratore As Long? = Nothing
        Dim scala As Long? = Nothing
        Dim valoreMin As Long? = Nothing
        Dim valoreMax As Long? = Nothing
        Dim valoreDefault As String = Nothing
        Dim livelloAccesso As String = Nothing
        Dim indirizzo As String = Nothing
        Dim funzioneScrittura As Long? = Nothing
        Dim mask As String = Nothing
        Dim idMenuParametroCkb As Long? = Nothing
        ' Psw is a plain Integer, so assigning Nothing stores 0.
        Dim psw As Integer = Nothing
        ' This stays Nothing for every row unless a menu code is passed, because only the branch
        ' guarded by codiceMenu ever sets it.
        Dim idMenuParametro As Long? = Nothing
        Dim obj As Parameter = Nothing
        Dim additionalWhere As String = String.Empty
        Dim info As ObservableCollection(Of Parameter) = Nothing

        Try

            ' The same filter fragment is appended to all three branches of the union, so it
            ' narrows the candidate parameters before the three levels are merged.
            If codiceMenu IsNot Nothing AndAlso codiceMenu <> String.Empty Then

                ' The code is bound as a parameter and concatenated inside the SQL. With
                ' codiceMenu "12" the pattern becomes 'P12%', which matches P1203 but not P2103.
                additionalWhere = " AND P.CodiceParametro LIKE 'P' || @codiceMenu || '%'"

            End If

            ' A new connection is opened on each call from the application settings connection
            ' string, and nothing is kept between calls.
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            comm = New SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' The parameter is only added when the fragment that references it is present, which
            ' keeps the parameter list in step with the command text.
            If additionalWhere <> String.Empty Then
                comm.Parameters.AddWithValue("@codiceMenu", codiceMenu)
            End If
            ' {0} is the culture column used for the description, enclosed in brackets with any
            ' ']' doubled so the value stays one identifier. {1} is the model id written as a
            ' number, and {2} is the optional code filter. Each CASE takes P1 (rows bound to
            ' IdModello) first, then P2 (CodiceModello), then P3 (IdFamiglia): if P1 has UM NULL
            ' and P2 has UM 'bar', the result is 'bar'. Only Psw falls back to 0 instead of NULL,
            ' and the first three columns are the constant 0.
            comm.CommandText =
                    String.Format("SELECT 	0 AS IdDispositivo, 
		0 AS IndirizzoNodo, 
		0 AS ProtocolloModbus, 
		CASE  
			WHEN P1.[{0}] IS NOT NULL THEN P1.[{0}] 
			WHEN P2.[{0}] IS NOT NULL THEN P2.[{0}] 
			WHEN P3.[{0}] IS NOT NULL THEN P3.[{0}] 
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
				FROM Modello AS MO 
							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello 
				WHERE MO.IdModello={1} {2} 
		            UNION 
				SELECT P.IdParametro,P.CodiceParametro 
				FROM Modello AS MO 
							INNER JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello 
				WHERE MO.IdModello={1} {2} 
		            UNION 
				SELECT P.IdParametro,P.CodiceParametro 
				FROM Modello AS MO 
							INNER JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.IdFamiglia=P.IdFamiglia 
				WHERE MO.IdModello={1} {2}) AS P 
			INNER JOIN Modello AS MD ON P.IdParametro=P.IdParametro 
			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS P1 ON MD.IdModello=P1.IdModello AND P.IdParametro=P1.IdParametro AND P.CodiceParametro=P1.CodiceParametro 
			LEFT JOIN (SELECT * FROM Parametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS P2 ON MD.CodiceModello=P2.CodiceModello AND P.IdParametro=P2.IdParametro AND P.CodiceParametro=P2.CodiceParametro 
			LEFT JOIN (SELECT * FROM Parametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P3 ON MD.IdFamiglia=P3.IdFamiglia AND P.IdParametro=P3.IdParametro AND P.CodiceParametro=P3.CodiceParametro 
		 WHERE MD.IdModello={1} 
		 ORDER BY CodiceParametro", If(culture, String.Empty).Replace("]", "]]"), idModello.ToString(), additionalWhere)
            reader = comm.ExecuteReader
            ' An empty result still yields an empty, non-null collection; only the Catch branch
            ' leaves the result as Nothing.
            If reader IsNot Nothing Then
                info = New ObservableCollection(Of Parameter)
                Do While reader.Read

                    With reader
                        ' Ordinals follow the order of the SELECT list, so adding or moving a
                        ' column in the query means renumbering every read below. Column 0,
                        ' IdDispositivo, is never read. Columns 1 and 2 are the literal 0 from the
                        ' query, so they always hold 0 here.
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
                            descrizioneParametro = .GetString(3)
                        Else
                            descrizioneParametro = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            tipo = .GetString(4)
                        Else
                            tipo = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            um = .GetString(5)
                        Else
                            um = Nothing
                        End If
                        ' The other integer columns are read with GetInt64 into Long? buffers,
                        ' whereas FunzioneLettura is read with GetInt16 to fit its Short?
                        ' variable.
                        If Not .IsDBNull(6) Then
                            funzioneLettura = .GetInt16(6)
                        Else
                            funzioneLettura = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            indirizzoModbusParametro = .GetString(7)
                        Else
                            indirizzoModbusParametro = Nothing
                        End If
                        If Not .IsDBNull(8) Then
                            indirizzoAbilitazioneAreaMemoriaModem = .GetString(8)
                        Else
                            indirizzoAbilitazioneAreaMemoriaModem = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            valoreAbilitazioneAreaMemoriaModem = .GetInt64(9)
                        Else
                            valoreAbilitazioneAreaMemoriaModem = Nothing
                        End If
                        If Not .IsDBNull(10) Then
                            indirizzoSelezioneAreaMemoriaModem = .GetString(10)
                        Else
                            indirizzoSelezioneAreaMemoriaModem = Nothing
                        End If
                        If Not .IsDBNull(11) Then
                            valoreSelezioneAreaMemoriaModem = .GetInt64(11)
                        Else
                            valoreSelezioneAreaMemoriaModem = Nothing
                        End If
                        If Not .IsDBNull(12) Then
                            idParametro = .GetInt64(12)
                        Else
                            idParametro = Nothing
                        End If
                        If Not .IsDBNull(13) Then
                            codiceParametro = .GetString(13)
                        Else
                            codiceParametro = Nothing
                        End If
                        If Not .IsDBNull(14) Then
                            indirizzoModbus = .GetString(14)
                        Else
                            indirizzoModbus = Nothing
                        End If
                        If Not .IsDBNull(15) Then
                            lunghezza = .GetInt64(15)
                        Else
                            lunghezza = Nothing
                        End If
                        If Not .IsDBNull(16) Then
                            formato = .GetString(16)
                        Else
                            formato = Nothing
                        End If
                        If Not .IsDBNull(17) Then
                            idParametroEnumeratore = .GetInt64(17)
                        Else
                            idParametroEnumeratore = Nothing
                        End If
                        If Not .IsDBNull(18) Then
                            scala = .GetInt64(18)
                        Else
                            scala = Nothing
                        End If
                        If Not .IsDBNull(19) Then
                            valoreMin = .GetInt64(19)
                        Else
                            valoreMin = Nothing
                        End If
                        If Not .IsDBNull(20) Then
                            valoreMax = .GetInt64(20)
                        Else
                            valoreMax = Nothing
                        End If
                        If Not .IsDBNull(21) Then
                            valoreDefault = .GetString(21)
                        Else
                            valoreDefault = Nothing
                        End If
                        If Not .IsDBNull(22) Then
                            livelloAccesso = .GetString(22)
                        Else
                            livelloAccesso = Nothing
                        End If
                        If Not .IsDBNull(23) Then
                            indirizzo = .GetString(23)
                        Else
                            indirizzo = Nothing
                        End If
                        If Not .IsDBNull(24) Then
                            funzioneScrittura = .GetInt64(24)
                        Else
                            funzioneScrittura = Nothing
                        End If
                        If Not .IsDBNull(25) Then
                            mask = .GetString(25)
                        Else
                            mask = Nothing
                        End If
                        If Not .IsDBNull(26) Then
                            idMenuParametroCkb = .GetInt64(26)
                        Else
                            idMenuParametroCkb = Nothing
                        End If
                        ' Psw is never NULL here because of the ELSE 0 in the query. Its 64-bit
                        ' value is narrowed to Integer with CInt.
                        If Not .IsDBNull(27) Then
                            psw = CInt(.GetInt64(27))
                        Else
                            psw = Nothing
                        End If

                        If codiceMenu IsNot Nothing AndAlso codiceMenu <> String.Empty Then

                            ' The menu group is looked up from the first two characters of
                            ' codiceMenu, so "1203" gives "12". A one-character code makes
                            ' Substring throw, which sends the whole call to the Catch and returns
                            ' Nothing. The lookup repeats for each row with the same argument.
                            idMenuParametro = selectMenuParametroByCodice(codiceMenu.Substring(0, 2)).Gruppo

                        End If

                        ' The arguments are positional and must follow the order of the Parameter
                        ' constructor. The first argument is the fixed device id 0, and the two
                        ' Nothing values sit between the menu group and IdMenuParametroCkb.
                        obj = New Parameter(0, indirizzoNodo, protocolloModbus, descrizioneParametro, tipo, um, funzioneLettura, indirizzoModbusParametro, indirizzoAbilitazioneAreaMemoriaModem, valoreAbilitazioneAreaMemoriaModem, indirizzoSelezioneAreaMemoriaModem, valoreSelezioneAreaMemoriaModem,
                                        idParametro, codiceParametro, indirizzoModbus, lunghezza, formato,
                                        idParametroEnumeratore, scala, valoreMin, valoreMax, valoreDefault,
                                        livelloAccesso, indirizzo, funzioneScrittura, mask, idMenuParametro, Nothing, Nothing, idMenuParametroCkb, psw)
                        ' Rows arrive already sorted by CodiceParametro, so the collection keeps
                        ' that order.
                        info.Add(obj)

                    End With
                Loop
            End If

        Catch ex As Exception
            ' This discards any rows already added, so a failure partway through returns Nothing
            ' rather than a partial list.
            info = Nothing
            ' The log entry carries the method name from whoIAm, then the exception message and
            ' the stack trace on a new line.
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' This runs on success and failure alike. The reader is closed before its command and
            ' connection are released, and each object is checked for Nothing because the Try may
            ' have failed before it was created.
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
            If comm IsNot Nothing Then
                comm.Dispose()
            End If
            comm = Nothing
            ' Close and then Dispose release the database handle opened at the start of the call.
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try

        Return info

    End Function

End Class

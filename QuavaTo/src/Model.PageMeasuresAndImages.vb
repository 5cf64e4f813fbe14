' Reads measure definitions from the application's SQLite database: the measures shown on one page
' of a device, the value-to-image pairs of an enumerated indicator, and a single offline measure
' picked by index and type. Each shared function opens its own connection from
' My.Settings.QuavaToConnectionString, builds its SQL text with String.Format, maps the rows into
' model objects and releases reader, command and connection in its Finally block, so the calls
' share no state and can run in any order. Measure attributes are resolved in SQL with a
' three-level fallback: a Misura row bound to the model's IdModello wins over one bound to its
' CodiceModello, which wins over one bound to its family. Any exception is logged and turns the
' result into Nothing, so callers must check for Nothing as well as for an empty result.
Imports Common
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Data.SQLite
Imports log4net

Partial Public Class Model

	' Declarations

	' Seleziona la misure per pagina.
	Public Shared Function SelectMisurePagina(idDispositivo As Long, idPagina As Integer, culture As String) As ObservableCollection(Of Measure)

		' Returns one Measure for each measure id that is both defined for the device's model (at
		' model, model-code or family level) and listed on page idPagina. The result is an empty
		' collection when nothing matches and Nothing when any step throws. The locals below hold
		' one row's values and are overwritten on every iteration; each nullable one is reset to
		' Nothing for a NULL column, so no value carries over from the previous row.
		Dim sqlConnection As SQLiteConnection = Nothing
		Dim sqlCommand As SQLiteCommand = Nothing
		Dim reader As SQLiteDataReader = Nothing
		Dim idCanale As Long?
		Dim idModello As Long?
		Dim idIndirizzo As Long?
		Dim idMisura As Long?
		Dim idMisuraMin As Long?
		Dim idMisuraMax As Long?
		Dim idMisuraAvg As Long?
		Dim protocolloModbus As String = Nothing
		Dim indirizzoModbus As Short?
		Dim funzioneLettura As String = Nothing
		Dim formato As String = Nothing
		Dim accesso As Byte = 0
		Dim lunghezza As Long?
		Dim mask As String = Nothing
		Dim scalabile As Short?
		Dim scala As Short?
		Dim precisione As Short?
		Dim fsIndicatore As String = Nothing
		Dim idModelloMisura As Long?
		Dim descrizione As String = Nothing
		Dim descrizioneBreve As String = Nothing
		Dim um As String = Nothing
		Dim idEnumeratoreImmagine As Long?
		Dim measure As Measure = Nothing
		Dim sqlQuery As String = String.Empty
		' The collection is created only once a reader exists, and the Catch sets it back to
		' Nothing, so a partly filled collection is never returned.
		Dim misure As ObservableCollection(Of Measure) = Nothing

		Try

			sqlConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
			sqlConnection.Open()

			sqlCommand = New SQLite.SQLiteCommand(sqlConnection)
			sqlCommand.CommandType = System.Data.CommandType.Text
			' {0} is the device id, {1} the culture-specific column prefix and {2} the page id,
			' all filled by String.Format, so any literal brace added to this text must be
			' doubled. Subquery M gathers, with UNION removing duplicates, every IdMisura defined
			' for the device's model directly, for its CodiceModello or for its IdFamiglia. PI
			' does the same for the page's PaginaIndicatore rows, with the family matched by
			' NomeFamiglia, and the inner join keeps only ids present in both. MM1, MM2 and MM3
			' fetch the definition at each level.
			sqlQuery = <![CDATA[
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
                    FROM (
                            Select M.IdMisura
                     		FROM Dispositivo AS D
                     					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                     					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello
                     		WHERE D.IdDispositivo={0}
                                UNION
                            Select M.IdMisura
                     		FROM Dispositivo AS D
                     					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                     					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello
                     		WHERE D.IdDispositivo={0}
                                UNION
                            Select M.IdMisura
                     		FROM Dispositivo AS D
                     					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                     					INNER JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia
                     		WHERE D.IdDispositivo={0}) AS M
                     	INNER JOIN Dispositivo AS D ON M.IdMisura=M.IdMisura
                     	INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                     	INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello
                     	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON MD.IdModello=MM1.IdModello AND M.IdMisura=MM1.IdMisura
                     	LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON MD.CodiceModello=MM2.CodiceModello AND M.IdMisura=MM2.IdMisura
                     	LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON MD.IdFamiglia=MM3.IdFamiglia AND M.IdMisura=MM3.IdMisura
                        INNER JOIN (SELECT P.IdMisura
                    				 FROM Dispositivo AS D
                    				INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                    				INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                    				INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello
                    				WHERE D.IdDispositivo={0} AND IdPagina = {2}
                    				UNION
                    			   SELECT P.IdMisura
                    				 FROM Dispositivo AS D
                    				INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                    				INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                    				INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello
                    				WHERE D.IdDispositivo={0} AND IdPagina = {2}
                    				UNION
                    			   SELECT P.IdMisura
                    				 FROM Dispositivo AS D
                    				INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale
                    				INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello
                    				INNER JOIN (SELECT * FROM PaginaIndicatore WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.NomeFamiglia=P.NomeFamiglia
                    				WHERE D.IdDispositivo={0} AND IdPagina = {2}) AS PI ON M.IdMisura = PI.IdMisura
                        WHERE D.IdDispositivo={0}
                        ORDER BY M.IdMisura
                    ]]>.Value

			' The culture is spliced into column names because identifiers cannot be bound as
			' SQLite parameters. For example, a culture of "EN" reads the columns EN and ENBreve
			' for Descrizione and DescrizioneBreve. A culture with no matching column makes SQLite
			' reject the statement, so the method returns Nothing. The ids pass through ToString,
			' so only their numeric text reaches the SQL.
			sqlCommand.CommandText = String.Format(sqlQuery, idDispositivo.ToString(), culture, idPagina.ToString())
			reader = sqlCommand.ExecuteReader()

			' ExecuteReader either returns a reader or throws, so this test only guards against
			' Nothing. A query that returns no rows still produces an empty collection.
			If reader IsNot Nothing Then

				misure = New ObservableCollection(Of Measure)()

				' Each row is one measure, in IdMisura order. Every CASE picks its first non-NULL
				' level on its own, so one Measure can mix levels. For example, if the model row's
				' Formato is NULL and the family row's Formato is 'X', the measure gets Formato
				' 'X' but keeps the model row's other values.
				While reader.Read()

					With reader

						' Columns are read by ordinal, so the SELECT list and these reads must be
						' changed together.
						If Not .IsDBNull(1) Then
							idCanale = .GetInt64(1)
						Else
							idCanale = Nothing
						End If

						If Not .IsDBNull(2) Then
							idModello = .GetInt64(2)
						Else
							idModello = Nothing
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
							protocolloModbus = .GetString(8)
						Else
							protocolloModbus = Nothing
						End If

						If Not .IsDBNull(9) Then
							indirizzoModbus = .GetInt16(9)
						Else
							indirizzoModbus = Nothing
						End If

						If Not .IsDBNull(10) Then
							funzioneLettura = .GetString(10)
						Else
							funzioneLettura = Nothing
						End If

						If Not .IsDBNull(11) Then
							formato = .GetString(11)
						Else
							formato = Nothing
						End If

						' This column is read with no IsDBNull check into a non-nullable Byte.
						' Unlike its neighbours, it can never pass Nothing on to the Measure.
						accesso = .GetByte(12)

						If Not .IsDBNull(13) Then
							lunghezza = .GetInt64(13)
						Else
							lunghezza = Nothing
						End If

						If Not .IsDBNull(14) Then
							mask = .GetString(14)
						Else
							mask = Nothing
						End If

						If Not .IsDBNull(15) Then
							scalabile = .GetInt16(15)
						Else
							scalabile = Nothing
						End If

						If Not .IsDBNull(16) Then
							scala = .GetInt16(16)
						Else
							scala = Nothing
						End If

						If Not .IsDBNull(17) Then
							precisione = .GetInt16(17)
						Else
							precisione = Nothing
						End If

						If Not .IsDBNull(18) Then
							fsIndicatore = .GetString(18)
						Else
							fsIndicatore = Nothing
						End If

						If Not .IsDBNull(19) Then
							idModelloMisura = .GetInt64(19)
						Else
							idModelloMisura = Nothing
						End If

						If Not .IsDBNull(20) Then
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
							idEnumeratoreImmagine = .GetInt64(23)
						Else
							idEnumeratoreImmagine = Nothing
						End If

						' Arguments follow the Measure constructor's order, not the read order,
						' which is why lunghezza comes before accesso here. idDispositivo is the
						' method's own argument rather than a column, and the last argument is
						' passed as Nothing.
						measure = New Measure(idDispositivo,
                                              idCanale,
                                              idModello,
                                              idIndirizzo,
                                              idMisura,
                                              idMisuraMin,
                                              idMisuraMax,
                                              idMisuraAvg,
                                              protocolloModbus,
                                              indirizzoModbus,
                                              funzioneLettura,
                                              formato,
                                              lunghezza,
                                              accesso,
                                              mask,
                                              scalabile,
                                              scala,
                                              precisione,
                                              fsIndicatore,
                                              idModelloMisura,
                                              descrizione,
                                              descrizioneBreve,
                                              um,
                                              idEnumeratoreImmagine,
                                              Nothing)
						' Rows are added in query order, so the collection stays sorted by
						' IdMisura.
						misure.Add(measure)

					End With

				End While

			End If

		Catch ex As Exception
			' The error is logged as whatever Utility.whoIAm returns for this method, followed by
			' the message, a line break and the stack trace.
			misure = Nothing
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		Finally
			' This block runs on success and on failure. Each object is checked first, because an
			' exception in the constructor or in Open leaves the later ones unassigned. The reader
			' is closed before its command is disposed and before the connection is closed and
			' disposed.
			If reader IsNot Nothing Then
				reader.Close()
			End If
			reader = Nothing
			If sqlCommand IsNot Nothing Then
				sqlCommand.Dispose()
			End If
			sqlCommand = Nothing
			If sqlConnection IsNot Nothing Then
				sqlConnection.Close()
				sqlConnection.Dispose()
			End If
			sqlConnection = Nothing
		End Try

		' Nothing means the read failed; an empty collection means the page has no matching
		' measures for this device.
		Return misure

	End Function

	' Seleziona le coppie valore - immagine di un enumeratore.
	Public Shared Function selectImmaginiEnumeratore(idPaginaIndicatori As Integer) As List(Of EnumeratoreImmagine)

		' Loads every EnumeratoreImmagine row whose IdIndicatore equals idPaginaIndicatori, one
		' object per row. The query has no ORDER BY, so the list comes back in whatever order
		' SQLite returns. The result is an empty list when no rows match and Nothing on any
		' exception.
		Dim sqlConnection As SQLiteConnection = Nothing
		Dim sqlCommand As SQLiteCommand = Nothing
		Dim reader As SQLiteDataReader = Nothing
		Dim enumerazioneImmagine As EnumeratoreImmagine = Nothing
		Dim immagini As List(Of EnumeratoreImmagine) = Nothing
		Dim valore As Integer = 0
		Dim idIndicatore As Integer = 0
		Dim imageUrl As String = String.Empty
		Dim descrizioneCustom As String = String.Empty
		Dim sqlQuery As String = String.Empty

		Try

			sqlConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
			sqlConnection.Open()

			sqlCommand = New SQLite.SQLiteCommand(sqlConnection)
			sqlCommand.CommandType = System.Data.CommandType.Text
			' String.Format fills {0} with idPaginaIndicatori, so literal braces in this text must
			' be doubled.
			sqlQuery = <![CDATA[
                    SELECT IdIndicatore,
                           Value,
                           ImageUrl,
                           DescrizioneCustom
                      FROM EnumeratoreImmagine AS E
                     WHERE IdIndicatore = {0}
                    ]]>.Value

			sqlCommand.CommandText = String.Format(sqlQuery, idPaginaIndicatori.ToString())
			reader = sqlCommand.ExecuteReader()

			If (reader IsNot Nothing) Then

				immagini = New List(Of EnumeratoreImmagine)()

				While (reader.Read())

					With reader

						' IdIndicatore, Value and ImageUrl are read by position with no IsDBNull
						' check, unlike DescrizioneCustom, so these three are expected to be
						' present in every row.
						idIndicatore = .GetInt32(0)
						valore = .GetInt32(1)
						imageUrl = .GetString(2)

						' A NULL DescrizioneCustom becomes String.Empty rather than Nothing before
						' it is assigned to the property.
						If Not .IsDBNull(3) Then
							descrizioneCustom = .GetString(3)
						Else
							descrizioneCustom = String.Empty
						End If


						' DescrizioneCustom is not a constructor argument, so it is set as a
						' property afterwards. For example, rows (5, 0, 'a.png', NULL) and (5, 1,
						' 'b.png', 'On') give two objects, and the first has an empty
						' DescrizioneCustom.
						enumerazioneImmagine = New EnumeratoreImmagine(idIndicatore, valore, imageUrl)
						enumerazioneImmagine.DescrizioneCustom = descrizioneCustom

					End With

					' Each iteration builds a new object, so the list entries share no state.
					immagini.Add(enumerazioneImmagine)

				End While

			End If

		Catch ex As Exception

			' A partly filled list is dropped, so callers get either every row or Nothing.
			immagini = Nothing

			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))

		Finally

			' Resources are released in the same order as in SelectMisurePagina: reader, then
			' command, then connection, each only if it was created.
			If reader IsNot Nothing Then
				reader.Close()
			End If

			reader = Nothing

			If sqlCommand IsNot Nothing Then
				sqlCommand.Dispose()
			End If

			sqlCommand = Nothing

			If sqlConnection IsNot Nothing Then
				sqlConnection.Close()
				sqlConnection.Dispose()
			End If

			sqlConnection = Nothing

		End Try

		' Nothing means the query failed; an empty list means the indicator has no value-image
		' pairs.
		Return immagini

	End Function

	''' <summary>
	''' Looks up the ModelloMisuraOffline entry with the given IndiceMisura and Tipo for the
	''' device's model, then fills its display attributes from Misura using the same model,
	''' model-code and family fallback as SelectMisurePagina. tipoMisura both filters the rows and
	''' chooses the suffix added to the descriptions. Returns the first matching row as a
	''' MeasureOffline, and Nothing when no row matches or when any step throws.
	''' </summary>
	Public Shared Function selectMisuraOffline(idDispositivo As Long, indiceMisura As Long, tipoMisura As Short, culture As String) As MeasureOffline

		Dim sqlConnection As SQLiteConnection = Nothing
		Dim sqlCommand As SQLiteCommand = Nothing
		Dim reader As SQLiteDataReader = Nothing
		Dim idMisura As Long? = Nothing
		Dim descrizione As String = Nothing
		Dim descrizioneBreve As String = Nothing
		Dim formato As String = Nothing
		Dim scala As Long? = Nothing
		Dim maschera As String = Nothing
		Dim precisione As Short? = Nothing
		Dim tipo As Long? = Nothing
		Dim um As String = Nothing
		Dim idMisuraEnumeratore As Long? = Nothing
		Dim misura As MeasureOffline = Nothing

		Try

			sqlConnection = New SQLiteConnection(My.Settings.QuavaToConnectionString)
			sqlConnection.Open()

			sqlCommand = New SQLite.SQLiteCommand(sqlConnection)
			sqlCommand.CommandType = System.Data.CommandType.Text
			' {0} is the culture prefix used in column names, {1} the device, {2} the measure
			' index and {3} the type. ModelloMisuraOffline is joined only on IdModello, so offline
			' entries must exist for the exact model, while their Misura attributes may come from
			' any of the three levels. Ordinals read below are 1 IdMisura, 3 Descrizione, 4
			' DescrizioneBreve, 5 Formato, 6 Scala, 7 Mask, 8 Precisione, 9 Tipo, 10 UM and 11
			' IdMisuraEnumeratore; columns 0 and 2 are not read.
			sqlCommand.CommandText = String.Format("SELECT   D.IdDispositivo,		MMO.IdMisura,       MMO.IndiceMisura,        CASE			WHEN MM1.{0} IS NOT NULL THEN MM1.{0}			WHEN MM2.{0} IS NOT NULL THEN MM2.{0}			WHEN MM3.{0} IS NOT NULL THEN MM3.{0}			ELSE NULL       END AS Descrizione,        CASE			WHEN MM1.{0}Breve IS NOT NULL THEN MM1.{0}Breve			WHEN MM2.{0}Breve IS NOT NULL THEN MM2.{0}Breve			WHEN MM3.{0}Breve IS NOT NULL THEN MM3.{0}Breve			ELSE NULL       END AS DescrizioneBreve,		CASE			WHEN MM1.Formato IS NOT NULL THEN MM1.Formato			WHEN MM2.Formato IS NOT NULL THEN MM2.Formato			WHEN MM3.Formato IS NOT NULL THEN MM3.Formato			ELSE NULL       END AS Formato,		CASE			WHEN MM1.Scala IS NOT NULL THEN MM1.Scala			WHEN MM2.Scala IS NOT NULL THEN MM2.Scala			WHEN MM3.Scala IS NOT NULL THEN MM3.Scala			ELSE NULL       END AS Scala,		CASE			WHEN MM1.Mask IS NOT NULL THEN MM1.Mask			WHEN MM2.Mask IS NOT NULL THEN MM2.Mask			WHEN MM3.Mask IS NOT NULL THEN MM3.Mask			ELSE NULL        END AS Mask,		CASE			WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione			WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione			WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione			ELSE NULL        END AS Precisione,        MMO.Tipo, 
		 CASE			WHEN MM1.UM IS NOT NULL THEN MM1.UM			WHEN MM2.UM IS NOT NULL THEN MM2.UM			WHEN MM3.UM IS NOT NULL THEN MM3.UM			ELSE NULL        END AS UM, 
        CASE 
	        WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore 	        WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore 	        WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore 	        ELSE NULL 
        END AS IdMisuraEnumeratore 
FROM Dispositivo AS D 	INNER JOIN Modello AS M ON D.IdModello=M.IdModello                        INNER JOIN ModelloMisuraOffline AS MMO ON M.IdModello=MMO.IdModello                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON M.IdModello=MM1.IdModello AND MMO.IdMisura=MM1.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON M.CodiceModello=MM2.CodiceModello AND MMO.IdMisura=MM2.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON M.IdFamiglia=MM3.IdFamiglia AND MMO.IdMisura=MM3.IdMisura 
WHERE D.IdDispositivo={1} AND MMO.IndiceMisura={2} AND MMO.Tipo={3}", culture, idDispositivo.ToString(), indiceMisura.ToString(), tipoMisura.ToString())

			reader = sqlCommand.ExecuteReader()

			If reader IsNot Nothing Then

				' Only one row is used, because Exit While below leaves after the first. If
				' several rows match, only the first one returned is kept; with no rows, misura
				' stays Nothing.
				While reader.Read()

					With reader

						If Not .IsDBNull(1) Then
							idMisura = .GetInt64(1)
						Else
							idMisura = Nothing
						End If

						If Not .IsDBNull(3) Then
							descrizione = .GetString(3)
							' The suffix follows the requested tipoMisura, which the query also
							' required Tipo to equal. For example, a description "Tensione"
							' requested as AVG becomes "Tensione (AVG)". Any type other than AVG,
							' MAX or MIN leaves the text unchanged, and a NULL description stays
							' Nothing with no suffix.
							Select Case tipoMisura
								Case Enumerators.MeasureType.AVG
									descrizione = descrizione + " (AVG)"
								Case Enumerators.MeasureType.MAX
									descrizione = descrizione + " (MAX)"
								Case Enumerators.MeasureType.MIN
									descrizione = descrizione + " (MIN)"
								Case Else

							End Select
						Else
							descrizione = Nothing
						End If

						If Not .IsDBNull(4) Then
							descrizioneBreve = .GetString(4)
							' The short description gets the same suffix, so both labels stay
							' consistent.
							Select Case tipoMisura
								Case Enumerators.MeasureType.AVG
									descrizioneBreve = descrizioneBreve + " (AVG)"
								Case Enumerators.MeasureType.MAX
									descrizioneBreve = descrizioneBreve + " (MAX)"
								Case Enumerators.MeasureType.MIN
									descrizioneBreve = descrizioneBreve + " (MIN)"
								Case Else

							End Select
						Else
							descrizioneBreve = Nothing
						End If

						If Not .IsDBNull(5) Then
							formato = .GetString(5)
						Else
							formato = Nothing
						End If

						' Scala is read as Int64 into a Long? here, whereas SelectMisurePagina
						' reads its Scala as Int16.
						If Not .IsDBNull(6) Then
							scala = .GetInt64(6)
						Else
							scala = Nothing
						End If

						If Not .IsDBNull(7) Then
							maschera = .GetString(7)
						Else
							maschera = Nothing
						End If

						If Not .IsDBNull(8) Then
							precisione = .GetInt16(8)
						Else
							precisione = Nothing
						End If

						If Not .IsDBNull(9) Then
							tipo = .GetInt64(9)
						Else
							tipo = Nothing
						End If

						If Not .IsDBNull(10) Then
							um = .GetString(10)
						Else
							um = Nothing
						End If

						If Not .IsDBNull(11) Then
							idMisuraEnumeratore = .GetInt64(11)
						Else
							idMisuraEnumeratore = Nothing
						End If

						' indiceMisura comes from the argument rather than from column 2, which
						' the WHERE clause already forced to equal it. The constructor takes the
						' identity, description, index and type, and the other attributes are
						' assigned as properties afterwards.
						misura = New MeasureOffline(idDispositivo, idMisura, descrizione, indiceMisura, tipo)
						misura.Formato = formato
						misura.Scala = scala
						misura.Mask = maschera
						misura.Precisione = precisione
						misura.UM = um
						misura.IdMisuraEnumeratore = idMisuraEnumeratore

					End With

					Exit While

				End While

			End If

		Catch ex As Exception
			' On failure, any partly built result is dropped and the error is logged in the same
			' format as in the other functions.
			misura = Nothing
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		Finally
			If reader IsNot Nothing Then
				reader.Close()
			End If
			reader = Nothing
			If sqlCommand IsNot Nothing Then
				sqlCommand.Dispose()
			End If
			sqlCommand = Nothing
			If sqlConnection IsNot Nothing Then
				sqlConnection.Close()
				sqlConnection.Dispose()
			End If
			sqlConnection = Nothing
		End Try

		' Nothing covers both "no match" and "failure"; only the log tells the two apart.
		Return misura

	End Function

End Class

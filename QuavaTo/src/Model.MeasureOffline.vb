' Reads offline measure definitions for a device from the application's SQLite database and checks
' whether offline or regular measures are configured. Each function opens its own connection from
' the configured connection string, builds the SQL text with String.Format, reads the rows, and
' closes reader, command and connection in its Finally block. The select functions resolve each
' descriptive attribute of a measure by precedence: a Misura row bound to the model id wins, then
' one bound to the model code, then one bound to the family. Any exception is logged and turned
' into Nothing or False, never rethrown to the caller.
Imports Common
Imports Common.Utility
Imports log4net
Imports System.Reflection
Imports System.Text.RegularExpressions

Partial Public Class Model

#Region " Misure Offline "

    ''' <summary>
    ''' Returns the single offline measure matching device, measure id and type, built from the
    ''' first result row. Returns Nothing when no row matches or when anything fails, including an
    ''' invalid culture.
    ''' </summary>
    Public Shared Function selectMisuraOfflineByIdMisuraAndTipo(idDispositivo As Long, idMisura As Long, vTipo As Short, culture As String) As MeasureOffline
        Dim conn As SQLite.SQLiteConnection = Nothing
        Dim comm As SQLite.SQLiteCommand = Nothing
        Dim reader As SQLite.SQLiteDataReader = Nothing

        ' Receives column 9 (MMO.Tipo), which selects the AVG/MAX/MIN suffix and is passed to
        ' MeasureOffline as its type.
        Dim idTipoMisura As Long? = Nothing
        Dim descrizione As String = Nothing
        Dim descrizioneBreve As String = Nothing

        Dim formato As String = Nothing
        Dim scala As Long? = Nothing
        Dim mask As String = Nothing
        Dim precisione As Short? = Nothing
        Dim indiceMisura As Long? = Nothing
        Dim um As String = Nothing
        Dim idMisuraEnumeratore As Long? = Nothing

        Dim measureOffline As MeasureOffline = Nothing

        Try
            conn = New SQLite.SQLiteConnection(My.MySettings.Default.QuavaToConnectionString)
            conn.Open()

            comm = New SQLite.SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' culture is placed into the SQL as part of a column name, not as a value. For
            ' example, "en" would make the query read MM1.en and MM1.enBreve. The pattern allows
            ' only letters, digits and underscores, so the value can form only one identifier. The
            ' exception thrown here is caught by this method's own Catch, so the caller gets
            ' Nothing and a log entry, not an exception.
            If culture Is Nothing OrElse Not Regex.IsMatch(culture, "^\w+$") Then
                Throw New ArgumentException("Invalid culture", "culture")
            End If
            ' Device joins to its model and to that model's offline measures. The three LEFT JOINs
            ' pick Misura rows scoped to the model id only (MM1), to the model code only (MM2) and
            ' to the family only (MM3). Each CASE takes the first non-null value, column by
            ' column. So if MM1 has a description but a null Formato while MM2 has a Formato, the
            ' result mixes MM1's description with MM2's Formato. The column order fixes the
            ' ordinals read below: 2 index, 3 description, 4 short description, 5 Formato, 6
            ' Scala, 7 Mask, 8 Precisione, 9 Tipo, 10 UM, 11 IdMisuraEnumeratore.
            comm.CommandText = String.Format("SELECT 	D.IdDispositivo,		MMO.IdMisura,       MMO.IndiceMisura,        CASE			WHEN MM1.{0} IS NOT NULL THEN MM1.{0}			WHEN MM2.{0} IS NOT NULL THEN MM2.{0}			WHEN MM3.{0} IS NOT NULL THEN MM3.{0}			ELSE NULL       END AS Descrizione,        CASE			WHEN MM1.{0}Breve IS NOT NULL THEN MM1.{0}Breve			WHEN MM2.{0}Breve IS NOT NULL THEN MM2.{0}Breve			WHEN MM3.{0}Breve IS NOT NULL THEN MM3.{0}Breve			ELSE NULL       END AS DescrizioneBreve,		CASE			WHEN MM1.Formato IS NOT NULL THEN MM1.Formato			WHEN MM2.Formato IS NOT NULL THEN MM2.Formato			WHEN MM3.Formato IS NOT NULL THEN MM3.Formato			ELSE NULL       END AS Formato,		CASE			WHEN MM1.Scala IS NOT NULL THEN MM1.Scala			WHEN MM2.Scala IS NOT NULL THEN MM2.Scala			WHEN MM3.Scala IS NOT NULL THEN MM3.Scala			ELSE NULL       END AS Scala,		CASE			WHEN MM1.Mask IS NOT NULL THEN MM1.Mask			WHEN MM2.Mask IS NOT NULL THEN MM2.Mask			WHEN MM3.Mask IS NOT NULL THEN MM3.Mask			ELSE NULL        END AS Mask,		CASE			WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione			WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione			WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione			ELSE NULL        END AS Precisione,        MMO.Tipo, 
		 CASE			WHEN MM1.UM IS NOT NULL THEN MM1.UM			WHEN MM2.UM IS NOT NULL THEN MM2.UM			WHEN MM3.UM IS NOT NULL THEN MM3.UM			ELSE NULL        END AS UM, 
        CASE 
	        WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore 	        WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore 	        WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore 	        ELSE NULL 
        END AS IdMisuraEnumeratore 
FROM Dispositivo AS D 	INNER JOIN Modello AS M ON D.IdModello=M.IdModello                        INNER JOIN ModelloMisuraOffline AS MMO ON M.IdModello=MMO.IdModello                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON M.IdModello=MM1.IdModello AND MMO.IdMisura=MM1.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON M.CodiceModello=MM2.CodiceModello AND MMO.IdMisura=MM2.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON M.IdFamiglia=MM3.IdFamiglia AND MMO.IdMisura=MM3.IdMisura 
WHERE D.IdDispositivo={1} AND MMO.IdMisura={2} AND MMO.Tipo={3}", culture, idDispositivo.ToString(), idMisura.ToString(), vTipo.ToString())
            reader = comm.ExecuteReader()
            If reader IsNot Nothing Then
                ' Only the first row is used; the Exit While at the end of the body ignores any
                ' further rows. With no rows, measureOffline stays Nothing.
                While reader.Read
                    With reader
                        ' Ordinals 0 and 1 (device and measure id) are skipped because both values
                        ' are already known from the parameters.
                        If Not .IsDBNull(2) Then
                            indiceMisura = .GetInt64(2)
                        Else
                            indiceMisura = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            descrizione = .GetString(3)
                        Else
                            descrizione = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            descrizioneBreve = .GetString(4)
                        Else
                            descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            formato = .GetString(5)
                        Else
                            formato = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            scala = .GetInt64(6)
                        Else
                            scala = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            mask = .GetString(7)
                        Else
                            mask = Nothing
                        End If
                        If Not .IsDBNull(8) Then
                            precisione = .GetInt16(8)
                        Else
                            precisione = Nothing
                        End If
                        If Not .IsDBNull(9) Then
                            idTipoMisura = .GetInt64(9)
                        Else
                            idTipoMisura = Nothing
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
                    End With

                    ' Adds a suffix to the descriptions only when a type is present. Type 0, and
                    ' any value other than AVG, MAX or MIN, leaves the text unchanged. For
                    ' example, "Pressure" with type AVG becomes "Pressure (AVG)". If the
                    ' description is Nothing, VB's & treats it as an empty string, so the result
                    ' is just " (AVG)".
                    If idTipoMisura IsNot Nothing AndAlso idTipoMisura.HasValue Then
                        Select Case idTipoMisura
                            Case 0
                            Case Enumerators.MeasureType.AVG
                                descrizione = descrizione & " (AVG)"
                                descrizioneBreve = descrizioneBreve & " (AVG)"
                            Case Enumerators.MeasureType.MAX
                                descrizione = descrizione & " (MAX)"
                                descrizioneBreve = descrizioneBreve & " (MAX)"
                            Case Enumerators.MeasureType.MIN
                                descrizione = descrizione & " (MIN)"
                                descrizioneBreve = descrizioneBreve & " (MIN)"
                        End Select
                    End If

                    ' The constructor takes device, measure, description, index and type; the
                    ' other attributes are assigned through properties. This query does not select
                    ' Lunghezza, so it is not set here, unlike in selectMisureOfflineByTipo.
                    measureOffline = New MeasureOffline(idDispositivo, idMisura, descrizione, indiceMisura, idTipoMisura)
                    measureOffline.Formato = formato
                    measureOffline.Scala = scala
                    measureOffline.Mask = mask
                    measureOffline.Precisione = precisione
                    measureOffline.UM = um
                    measureOffline.IdMisuraEnumeratore = idMisuraEnumeratore

                    Exit While
                End While
            End If

        Catch ex As Exception
            ' Any failure, from opening the connection to reading a column, discards the result.
            ' The log line carries the method name, message, a CRLF and the stack trace.
            measureOffline = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            ' Cleanup runs on both success and failure. Each object is checked for Nothing because
            ' an exception can occur before it is created. The reader is closed before the command
            ' is disposed and the connection closed.
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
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

        Return measureOffline

    End Function

    ''' <summary>
    ''' Returns every offline measure of the given type for a device, in the order SQLite returns
    ''' them, since the query has no ORDER BY. The result is an empty collection when nothing
    ''' matches, and Nothing on any failure, so callers can tell "none" apart from "error".
    ''' </summary>
    Public Shared Function selectMisureOfflineByTipo(idDispositivo As Long, vTipo As Integer, culture As String) As ObjectModel.ObservableCollection(Of MeasureOffline)
        Dim conn As SQLite.SQLiteConnection = Nothing
        Dim comm As SQLite.SQLiteCommand = Nothing
        Dim reader As SQLite.SQLiteDataReader = Nothing

        ' These locals are reused for every row. Each is reassigned on every row through either
        ' its value or its Nothing branch, so no value carries over from the previous row.
        Dim idMisura As Long? = Nothing
        Dim indiceMisura As Long? = Nothing
        Dim descrizione As String = Nothing
        Dim descrizioneBreve As String = Nothing
        Dim tipo As Long? = Nothing

        Dim formato As String = Nothing
        Dim scala As Long? = Nothing
        Dim mask As String = Nothing
        Dim precisione As Short? = Nothing
        Dim um As String = Nothing
        Dim lunghezza As Short? = Nothing
        Dim idMisuraEnumeratore As Long? = Nothing


        Dim measureOffline As MeasureOffline = Nothing
        Dim measureOffline_list As ObjectModel.ObservableCollection(Of MeasureOffline) = Nothing

        Try
            conn = New SQLite.SQLiteConnection(My.MySettings.Default.QuavaToConnectionString)
            conn.Open()

            comm = New SQLite.SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' Same check as in selectMisuraOfflineByIdMisuraAndTipo: culture becomes part of a
            ' column name, and a rejected value ends in the Catch, which returns Nothing.
            If culture Is Nothing OrElse Not Regex.IsMatch(culture, "^\w+$") Then
                Throw New ArgumentException("Invalid culture", "culture")
            End If
            ' Same precedence query as the single-measure select, with no IdMisura filter and with
            ' an extra Lunghezza column. The extra column shifts the ordinals: 11 is Lunghezza and
            ' 12 is IdMisuraEnumeratore.
            comm.CommandText = String.Format("SELECT D.IdDispositivo,		MMO.IdMisura,       MMO.IndiceMisura,        CASE			WHEN MM1.{0} IS NOT NULL THEN MM1.{0}			WHEN MM2.{0} IS NOT NULL THEN MM2.{0}			WHEN MM3.{0} IS NOT NULL THEN MM3.{0}			ELSE NULL       END AS Descrizione,        CASE			WHEN MM1.{0}Breve IS NOT NULL THEN MM1.{0}Breve			WHEN MM2.{0}Breve IS NOT NULL THEN MM2.{0}Breve			WHEN MM3.{0}Breve IS NOT NULL THEN MM3.{0}Breve			ELSE NULL       END AS DescrizioneBreve,		CASE			WHEN MM1.Formato IS NOT NULL THEN MM1.Formato			WHEN MM2.Formato IS NOT NULL THEN MM2.Formato			WHEN MM3.Formato IS NOT NULL THEN MM3.Formato			ELSE NULL       END AS Formato,		CASE			WHEN MM1.Scala IS NOT NULL THEN MM1.Scala			WHEN MM2.Scala IS NOT NULL THEN MM2.Scala			WHEN MM3.Scala IS NOT NULL THEN MM3.Scala			ELSE NULL       END AS Scala,		CASE			WHEN MM1.Mask IS NOT NULL THEN MM1.Mask			WHEN MM2.Mask IS NOT NULL THEN MM2.Mask			WHEN MM3.Mask IS NOT NULL THEN MM3.Mask			ELSE NULL        END AS Mask,		CASE			WHEN MM1.Precisione IS NOT NULL THEN MM1.Precisione			WHEN MM2.Precisione IS NOT NULL THEN MM2.Precisione			WHEN MM3.Precisione IS NOT NULL THEN MM3.Precisione			ELSE NULL        END AS Precisione,        MMO.Tipo, 
		 CASE			WHEN MM1.UM IS NOT NULL THEN MM1.UM			WHEN MM2.UM IS NOT NULL THEN MM2.UM			WHEN MM3.UM IS NOT NULL THEN MM3.UM			ELSE NULL        END AS UM, 
        CASE
	        WHEN MM1.Lunghezza IS NOT NULL THEN MM1.Lunghezza	        WHEN MM2.Lunghezza IS NOT NULL THEN MM2.Lunghezza 	        WHEN MM3.Lunghezza IS NOT NULL THEN MM3.Lunghezza	        ELSE NULL
        END AS Lunghezza,         CASE 
	        WHEN MM1.IdMisuraEnumeratore IS NOT NULL THEN MM1.IdMisuraEnumeratore 	        WHEN MM2.IdMisuraEnumeratore IS NOT NULL THEN MM2.IdMisuraEnumeratore 	        WHEN MM3.IdMisuraEnumeratore IS NOT NULL THEN MM3.IdMisuraEnumeratore 	        ELSE NULL 
        END AS IdMisuraEnumeratore 
FROM Dispositivo AS D 	INNER JOIN Modello AS M ON D.IdModello=M.IdModello                        INNER JOIN ModelloMisuraOffline AS MMO ON M.IdModello=MMO.IdModello                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS MM1 ON M.IdModello=MM1.IdModello AND MMO.IdMisura=MM1.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS MM2 ON M.CodiceModello=MM2.CodiceModello AND MMO.IdMisura=MM2.IdMisura                        LEFT JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS MM3 ON M.IdFamiglia=MM3.IdFamiglia AND MMO.IdMisura=MM3.IdMisura 
WHERE D.IdDispositivo={1} AND MMO.Tipo={2}", culture, idDispositivo.ToString(), vTipo.ToString)
            reader = comm.ExecuteReader()
            If reader IsNot Nothing Then
                ' The collection is created only once a reader exists, so a query that returns
                ' zero rows still yields an empty collection rather than Nothing.
                measureOffline_list = New ObjectModel.ObservableCollection(Of MeasureOffline)
                While reader.Read
                    With reader
                        ' Unlike the single-measure select, the measure id comes from column 1,
                        ' because each row is a different measure.
                        If Not .IsDBNull(1) Then
                            idMisura = .GetInt64(1)
                        Else
                            idMisura = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            indiceMisura = .GetInt64(2)
                        Else
                            indiceMisura = Nothing
                        End If
                        If Not .IsDBNull(3) Then
                            descrizione = .GetString(3)
                        Else
                            descrizione = Nothing
                        End If
                        If Not .IsDBNull(4) Then
                            descrizioneBreve = .GetString(4)
                        Else
                            descrizioneBreve = Nothing
                        End If
                        If Not .IsDBNull(5) Then
                            formato = .GetString(5)
                        Else
                            formato = Nothing
                        End If
                        If Not .IsDBNull(6) Then
                            scala = .GetInt64(6)
                        Else
                            scala = Nothing
                        End If
                        If Not .IsDBNull(7) Then
                            mask = .GetString(7)
                        Else
                            mask = Nothing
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
                            ' Lunghezza is read as a 16-bit value, matching the Short? property it
                            ' is assigned to.
                            lunghezza = .GetInt16(11)
                        Else
                            lunghezza = Nothing
                        End If
                        If Not .IsDBNull(12) Then
                            idMisuraEnumeratore = .GetInt64(12)
                        Else
                            idMisuraEnumeratore = Nothing
                        End If
                    End With

                    ' Same suffix rule as in the single-measure select: only AVG, MAX and MIN
                    ' change the texts, and type 0 or an unknown type leaves them as read.
                    If tipo IsNot Nothing AndAlso tipo.HasValue Then
                        Select Case tipo
                            Case 0
                            Case Enumerators.MeasureType.AVG
                                descrizione = descrizione & " (AVG)"
                                descrizioneBreve = descrizioneBreve & " (AVG)"
                            Case Enumerators.MeasureType.MAX
                                descrizione = descrizione & " (MAX)"
                                descrizioneBreve = descrizioneBreve & " (MAX)"
                            Case Enumerators.MeasureType.MIN
                                descrizione = descrizione & " (MIN)"
                                descrizioneBreve = descrizioneBreve & " (MIN)"
                        End Select
                    End If

                    ' A new MeasureOffline is created for each row, so every entry in the
                    ' collection is a separate object.
                    measureOffline = New MeasureOffline(idDispositivo, idMisura, descrizione, indiceMisura, tipo)
                    measureOffline.Formato = formato
                    measureOffline.Scala = scala
                    measureOffline.Mask = mask
                    measureOffline.Precisione = precisione
                    measureOffline.UM = um
                    measureOffline.Lunghezza = lunghezza
                    measureOffline.IdMisuraEnumeratore = idMisuraEnumeratore

                    measureOffline_list.Add(measureOffline)

                End While
            End If

        Catch ex As Exception
            ' The partly filled collection is dropped on failure, so callers never receive a
            ' truncated list.
            measureOffline_list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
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

        Return measureOffline_list

    End Function

    ''' <summary>
    ''' Reports whether the model id has at least one ModelloMisuraOffline row of any type. It
    ''' returns False both when there are none and when the query fails; only the log tells the two
    ''' cases apart. This check takes a model id, whereas the select functions take a device id.
    ''' </summary>
    Public Shared Function existModelloMisuraOffline(idModello As Long) As Boolean
        Dim ret_bool As Boolean = False

        Dim conn As SQLite.SQLiteConnection = Nothing
        Dim comm As SQLite.SQLiteCommand = Nothing
        Dim reader As SQLite.SQLiteDataReader = Nothing

        Try
            conn = New SQLite.SQLiteConnection(My.MySettings.Default.QuavaToConnectionString)
            conn.Open()

            comm = New SQLite.SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' COUNT(*) always yields exactly one row, so the loop body runs once and the result is
            ' True only for a count above zero.
            comm.CommandText = String.Format("SELECT COUNT(*) AS C FROM ModelloMisuraOffline WHERE IdModello={0}", idModello.ToString())
            reader = comm.ExecuteReader()
            If reader IsNot Nothing Then
                While reader.Read
                    If Not reader.IsDBNull(0) AndAlso reader.GetInt64(0) > 0 Then
                        ret_bool = True
                        Exit While
                    End If
                End While
            End If

        Catch ex As Exception
            ret_bool = False
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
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

        Return ret_bool

    End Function

    ''' <summary>
    ''' Same check as existModelloMisuraOffline, narrowed to one Tipo value, which is the same
    ''' filter selectMisureOfflineByTipo applies for a device. It returns False on zero rows or on
    ''' failure.
    ''' </summary>
    Public Shared Function existModelloMisuraOfflineByTipo(idModello As Long, tipo As Integer) As Boolean
        Dim ret_bool As Boolean = False

        Dim conn As SQLite.SQLiteConnection = Nothing
        Dim comm As SQLite.SQLiteCommand = Nothing
        Dim reader As SQLite.SQLiteDataReader = Nothing

        Try
            conn = New SQLite.SQLiteConnection(My.MySettings.Default.QuavaToConnectionString)
            conn.Open()

            comm = New SQLite.SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' tipo is formatted as an integer and compared to the Tipo column; it goes through the
            ' same zero/non-zero count test as the untyped variant.
            comm.CommandText = String.Format("SELECT COUNT(*) AS C FROM ModelloMisuraOffline WHERE IdModello={0} AND Tipo={1}", idModello.ToString(), tipo.ToString)
            reader = comm.ExecuteReader()
            If reader IsNot Nothing Then
                While reader.Read
                    If Not reader.IsDBNull(0) AndAlso reader.GetInt64(0) > 0 Then
                        ret_bool = True
                        Exit While
                    End If
                End While
            End If

        Catch ex As Exception
            ' A failure is reported as False, the same value as "no rows", with the details in the
            ' log.
            ret_bool = False
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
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

        Return ret_bool

    End Function

    ''' <summary>
    ''' Reports whether a measure id is defined in Misura for the device's model at any of the three
    ''' scopes: model id, model code or family. It does not consult ModelloMisuraOffline, so it says
    ''' nothing about offline configuration. It returns False when the measure is not found or the
    ''' query fails.
    ''' </summary>
    Public Shared Function existModelloMisuraByMisura(idDispositivo As Long, idMisura As Long) As Boolean
        Dim ret_bool As Boolean = False

        Dim conn As SQLite.SQLiteConnection = Nothing
        Dim comm As SQLite.SQLiteCommand = Nothing
        Dim reader As SQLite.SQLiteDataReader = Nothing

        Try
            conn = New SQLite.SQLiteConnection(My.MySettings.Default.QuavaToConnectionString)
            conn.Open()

            comm = New SQLite.SQLiteCommand(conn)
            comm.CommandType = CommandType.Text
            ' Each branch of the UNION lists the measure ids visible at one scope, and {0} fills
            ' in the same device id in all three. UNION removes duplicates, so a measure defined
            ' at both model and family level appears once. For example, measure 5 at both levels
            ' gives one row 5, a count of 1, and therefore True.
            comm.CommandText = String.Format("SELECT COUNT(1) FROM (Select M.IdMisura		FROM Dispositivo AS D					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello		WHERE D.IdDispositivo={0} 
            UNION        Select M.IdMisura		FROM Dispositivo AS D					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello		WHERE D.IdDispositivo={0}            UNION        Select M.IdMisura		FROM Dispositivo AS D					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello					INNER JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia		WHERE D.IdDispositivo={0}) MM  WHERE MM.IdMisura={1}", idDispositivo.ToString(), idMisura.ToString())
            reader = comm.ExecuteReader()
            If reader IsNot Nothing Then
                While reader.Read
                    ' The outer COUNT returns a single row, so one read decides the result; any
                    ' positive count means the measure is reachable from the device.
                    If Not reader.IsDBNull(0) AndAlso reader.GetInt64(0) > 0 Then
                        ret_bool = True
                        Exit While
                    End If
                End While
            End If

        Catch ex As Exception
            ' As in the other checks, an exception is logged and becomes False rather than
            ' propagating to the caller.
            ret_bool = False
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod()), ex.Message, Chr(13) & Chr(10), ex.StackTrace))
        Finally
            If reader IsNot Nothing Then
                reader.Close()
            End If
            reader = Nothing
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

        Return ret_bool

    End Function

#End Region

End Class

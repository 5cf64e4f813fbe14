' Supplies a fixed palette of hex color strings with wrap-around lookup, and loads from the SQLite
' database the commands that apply to one device. selectColors builds a new palette on each call
' and getColor picks from a list the caller passes in, so the list can be built once and reused
' across many getColor calls. selectComando resolves each command through three levels of
' definition: exact model, model code and family. It turns every result row into a Command.
' selectColors and selectComando log any exception and return Nothing rather than throwing, so
' callers must check for Nothing.
Imports Common
Imports System.Collections.ObjectModel
Imports System.Data.SQLite

Partial Public Class Model

    ''' <summary>
    ''' Returns a new list of 154 "#RRGGBB" strings, in the order added. Index 0 equals the value
    ''' getColor falls back to. Some values occur more than once, so different indexes can give the
    ''' same color.
    ''' </summary>
    Public Shared Function selectColors() As List(Of String)
        Dim colors As List(Of String) = Nothing
        Try
            colors = New List(Of String)
            colors.Add("#F15A22")
            colors.Add("#FF0000")
            colors.Add("#00FF00")
            colors.Add("#0000FF")
            colors.Add("#FFFF00")
            colors.Add("#00FFFF")
            colors.Add("#FF00FF")
            colors.Add("#C0C0C0")
            colors.Add("#808080")
            colors.Add("#800000")
            colors.Add("#808000")
            colors.Add("#008000")
            colors.Add("#800080")
            colors.Add("#008080")
            colors.Add("#000080")
            colors.Add("#800000")
            colors.Add("#8B0000")
            colors.Add("#A52A2A")
            colors.Add("#B22222")
            colors.Add("#DC143C")
            colors.Add("#FF0000")
            colors.Add("#FF6347")
            colors.Add("#FF7F50")
            colors.Add("#CD5C5C")
            colors.Add("#F08080")
            colors.Add("#E9967A")
            colors.Add("#FA8072")
            colors.Add("#FFA07A")
            colors.Add("#FF4500")
            colors.Add("#FF8C00")
            colors.Add("#FFA500")
            colors.Add("#FFD700")
            colors.Add("#B8860B")
            colors.Add("#DAA520")
            colors.Add("#EEE8AA")
            colors.Add("#BDB76B")
            colors.Add("#F0E68C")
            colors.Add("#808000")
            colors.Add("#FFFF00")
            colors.Add("#9ACD32")
            colors.Add("#556B2F")
            colors.Add("#6B8E23")
            colors.Add("#7CFC00")
            colors.Add("#7FFF00")
            colors.Add("#ADFF2F")
            colors.Add("#006400")
            colors.Add("#008000")
            colors.Add("#228B22")
            colors.Add("#00FF00")
            colors.Add("#32CD32")
            colors.Add("#90EE90")
            colors.Add("#98FB98")
            colors.Add("#8FBC8F")
            colors.Add("#00FA9A")
            colors.Add("#00FF7F")
            colors.Add("#2E8B57")
            colors.Add("#66CDAA")
            colors.Add("#3CB371")
            colors.Add("#20B2AA")
            colors.Add("#2F4F4F")
            colors.Add("#008080")
            colors.Add("#008B8B")
            colors.Add("#00FFFF")
            colors.Add("#00FFFF")
            colors.Add("#E0FFFF")
            colors.Add("#00CED1")
            colors.Add("#40E0D0")
            colors.Add("#48D1CC")
            colors.Add("#AFEEEE")
            colors.Add("#7FFFD4")
            colors.Add("#B0E0E6")
            colors.Add("#5F9EA0")
            colors.Add("#4682B4")
            colors.Add("#6495ED")
            colors.Add("#00BFFF")
            colors.Add("#1E90FF")
            colors.Add("#ADD8E6")
            colors.Add("#87CEEB")
            colors.Add("#87CEFA")
            colors.Add("#191970")
            colors.Add("#000080")
            colors.Add("#00008B")
            colors.Add("#0000CD")
            colors.Add("#0000FF")
            colors.Add("#4169E1")
            colors.Add("#8A2BE2")
            colors.Add("#4B0082")
            colors.Add("#483D8B")
            colors.Add("#6A5ACD")
            colors.Add("#7B68EE")
            colors.Add("#9370DB")
            colors.Add("#8B008B")
            colors.Add("#9400D3")
            colors.Add("#9932CC")
            colors.Add("#BA55D3")
            colors.Add("#800080")
            colors.Add("#D8BFD8")
            colors.Add("#DDA0DD")
            colors.Add("#EE82EE")
            colors.Add("#FF00FF")
            colors.Add("#DA70D6")
            colors.Add("#C71585")
            colors.Add("#DB7093")
            colors.Add("#FF1493")
            colors.Add("#FF69B4")
            colors.Add("#FFB6C1")
            colors.Add("#FFC0CB")
            colors.Add("#FAEBD7")
            colors.Add("#F5F5DC")
            colors.Add("#FFE4C4")
            colors.Add("#FFEBCD")
            colors.Add("#F5DEB3")
            colors.Add("#FFF8DC")
            colors.Add("#FFFACD")
            colors.Add("#FAFAD2")
            colors.Add("#FFFFE0")
            colors.Add("#8B4513")
            colors.Add("#A0522D")
            colors.Add("#D2691E")
            colors.Add("#CD853F")
            colors.Add("#F4A460")
            colors.Add("#DEB887")
            colors.Add("#D2B48C")
            colors.Add("#BC8F8F")
            colors.Add("#FFE4B5")
            colors.Add("#FFDEAD")
            colors.Add("#FFDAB9")
            colors.Add("#FFE4E1")
            colors.Add("#FFF0F5")
            colors.Add("#FAF0E6")
            colors.Add("#FDF5E6")
            colors.Add("#FFEFD5")
            colors.Add("#FFF5EE")
            colors.Add("#F5FFFA")
            colors.Add("#708090")
            colors.Add("#778899")
            colors.Add("#B0C4DE")
            colors.Add("#E6E6FA")
            colors.Add("#FFFAF0")
            colors.Add("#F0F8FF")
            colors.Add("#F8F8FF")
            colors.Add("#F0FFF0")
            colors.Add("#FFFFF0")
            colors.Add("#F0FFFF")
            colors.Add("#FFFAFA")
            colors.Add("#000000")
            colors.Add("#696969")
            colors.Add("#808080")
            colors.Add("#A9A9A9")
            colors.Add("#C0C0C0")
            colors.Add("#D3D3D3")
            colors.Add("#DCDCDC")
            colors.Add("#F5F5F5")
            colors.Add("#FFFFFF")
        Catch ex As Exception
            ' Any failure gives Nothing rather than a partial list. The error is logged with the
            ' calling method's name, the message and the stack trace.
            colors = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                       Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return colors
    End Function

    ''' <summary>
    ''' Returns the entry at index modulo the list size: with 154 entries, index 156 gives 156 Mod
    ''' 154 = 2, so colors(2), "#00FF00". Several inputs raise an exception that is swallowed, and
    ''' the default below is returned instead: a Nothing list, an empty list (Mod 0 divides by
    ''' zero), or a negative index, since VB Mod keeps the sign and -1 Mod 154 = -1.
    ''' </summary>
    Public Shared Function getColor(ByVal colors As List(Of String), ByVal index As Integer) As String
        ' Fallback color, equal to the first palette entry; it is returned unchanged whenever the
        ' lookup fails.
        Dim color As String = "#F15A22"
        Try
            ' The index wraps around the palette, so every entry is used in turn.
            color = colors(index Mod colors.Count)
        Catch ex As Exception
        End Try
        Return color
    End Function

#Region "Comando"
    ''' <summary>
    ''' Returns one Command per result row for device idDispositivo, or Nothing if opening, querying
    ''' or reading fails. culture is not bound as a parameter but inserted as a double-quoted column
    ''' name, with inner quotes doubled and Nothing turned into an empty string. For example, en-US
    ''' becomes "en-US", so the description is read from the Comando column of that name, and each
    ''' culture needs a matching column.
    ''' </summary>
    Public Shared Function selectComando(ByVal idDispositivo As Long, culture As String) As ObservableCollection(Of Command)
        Dim cn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing
        Dim IdCanale As Nullable(Of Long) = Nothing
        Dim IdComando As Nullable(Of Long) = Nothing
        Dim IndirizzoModbus As Nullable(Of Long) = Nothing
        Dim ProtocolloModbus As String = Nothing
        Dim Valore As Nullable(Of Long) = 0
        Dim Descrizione As String = Nothing
        Dim Psw As Long = 0
        Dim comando As Command = Nothing
        Dim commands As ObservableCollection(Of Command) = Nothing
        Try
            ' The connection string comes from application settings; each call opens its own
            ' connection and closes it in Finally.
            cn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cn.Open()
            cmd = New SQLiteCommand(cn)
            cmd.CommandType = CommandType.Text
            ' The inner UNION gathers the ids of commands defined for the device's exact model
            ' (IdModello), its model code (CodiceModello) or its family (IdFamiglia), and UNION
            ' drops ids found at more than one level. Each outer CASE takes the value from the
            ' most specific level that has the row: CC1 for model, then CC2 for code, then CC3 for
            ' family. Psw becomes 0 when no level sets it, and rows are ordered by
            ' IdModelloComando.
            cmd.CommandText = String.Format("SELECT	D.IdDispositivo,D.IndirizzoNodo,CA.ProtocolloModbus," &
"		CASE" &
"			WHEN CC1.IdComando IS NOT NULL THEN CC1.IdComando" &
"			WHEN CC2.IdComando IS NOT NULL THEN CC2.IdComando" &
"			WHEN CC3.IdComando IS NOT NULL THEN CC3.IdComando" &
"			ELSE NULL" &
"		END AS IdComando," &
"		CASE" &
"			WHEN CC1.IndirizzoModbus IS NOT NULL THEN CC1.IndirizzoModbus" &
"			WHEN CC2.IndirizzoModbus IS NOT NULL THEN CC2.IndirizzoModbus" &
"			WHEN CC3.IndirizzoModbus IS NOT NULL THEN CC3.IndirizzoModbus" &
"			ELSE NULL" &
"		END AS IndirizzoModbus," &
"		CASE" &
"			WHEN CC1.Valore IS NOT NULL THEN CC1.Valore" &
"			WHEN CC2.Valore IS NOT NULL THEN CC2.Valore" &
"			WHEN CC3.Valore IS NOT NULL THEN CC3.Valore" &
"			ELSE NULL" &
"		END AS Valore," &
"		CASE" &
"			WHEN CC1.{0} IS NOT NULL THEN CC1.{0}" &
"			WHEN CC2.{0} IS NOT NULL THEN CC2.{0}" &
"			WHEN CC3.{0} IS NOT NULL THEN CC3.{0}" &
"			ELSE NULL" &
"		END AS Descrizione, " & vbCrLf &
"		CASE" &
"			WHEN CC1.IdModelloComando IS NOT NULL THEN CC1.IdModelloComando" &
"			WHEN CC2.IdModelloComando IS NOT NULL THEN CC2.IdModelloComando" &
"			WHEN CC3.IdModelloComando IS NOT NULL THEN CC3.IdModelloComando" &
"			ELSE NULL" &
"		END AS IdModelloComando, " & vbCrLf &
"		CASE" &
"			WHEN CC1.Psw IS NOT NULL THEN CC1.Psw" &
"			WHEN CC2.Psw IS NOT NULL THEN CC2.Psw" &
"			WHEN CC3.Psw IS NOT NULL THEN CC3.Psw" &
"			ELSE 0" &
"		END AS Psw " & vbCrLf &
"FROM (  SELECT C.IdComando" &
"		FROM Dispositivo AS D" &
"	INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
"								INNER JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS C ON MO.IdModello=C.IdModello" &
"		WHERE D.IdDispositivo=@IdDispositivo" &
"		UNION" &
"		SELECT C.IdComando" &
"		FROM Dispositivo AS D" &
"	INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
"								INNER JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS C ON MO.CodiceModello=C.CodiceModello" &
"		WHERE D.IdDispositivo=@IdDispositivo" &
"		UNION" &
"		SELECT C.IdComando" &
"		FROM Dispositivo AS D" &
"	INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello" &
"								INNER JOIN (SELECT * FROM Comando WHERE CodiceModello IS NULL AND IdModello IS NULL) AS C ON MO.IdFamiglia=C.IdFamiglia" &
"		WHERE D.IdDispositivo=@IdDispositivo) AS C" &
"		INNER JOIN Dispositivo AS D ON C.IdComando=C.IdComando" &
"		INNER JOIN Canale AS CA ON D.IdCanale=CA.IdCanale" &
"		INNER JOIN Modello AS MD ON D.IdModello=MD.IdModello" &
"		LEFT JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS CC1 ON MD.IdModello=CC1.IdModello AND C.IdComando=CC1.IdComando" &
"		LEFT JOIN (SELECT * FROM Comando WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS CC2 ON MD.CodiceModello=CC2.CodiceModello AND C.IdComando=CC2.IdComando" &
"		LEFT JOIN (SELECT * FROM Comando WHERE CodiceModello IS NULL AND IdModello IS NULL) AS CC3 ON MD.IdFamiglia=CC3.IdFamiglia AND C.IdComando=CC3.IdComando " & vbCrLf &
"WHERE D.IdDispositivo=@IdDispositivo ORDER BY IdModelloComando", """" & If(culture, String.Empty).Replace("""", """""") & """")
            ' The same @IdDispositivo value is used in all three UNION branches and in the outer
            ' WHERE, which restricts D to the requested device.
            cmd.Parameters.AddWithValue("@IdDispositivo", idDispositivo)
            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                ' The collection is created only once a reader exists. A query with no rows
                ' therefore gives an empty collection, while an error gives Nothing.
                commands = New ObservableCollection(Of Command)
                Do While dr.Read
                    With dr
                        ' Every variable is overwritten for each row, set to Nothing when its
                        ' column is NULL, so no value from an earlier row carries into the next
                        ' Command. Columns are read by ordinal, so reordering the SELECT list
                        ' changes what each variable receives.
                        If Not .IsDBNull(1) Then IdCanale = .GetInt64(1) Else IdCanale = Nothing
                        If Not .IsDBNull(2) Then IdComando = .GetInt64(2) Else IdComando = Nothing
                        'IndirizzoModbus
                        If Not .IsDBNull(3) Then IndirizzoModbus = .GetInt64(3) Else IndirizzoModbus = Nothing
                        If Not .IsDBNull(4) Then ProtocolloModbus = .GetString(4) Else ProtocolloModbus = Nothing
                        If Not .IsDBNull(5) Then Valore = .GetInt64(5) Else Valore = Nothing
                        If Not .IsDBNull(6) Then Descrizione = .GetString(6) Else Descrizione = Nothing
                        ' The SQL CASE already yields 0 when no level sets Psw, and this check
                        ' keeps the same 0 default. Ordinal 7, IdModelloComando, is used only for
                        ' ordering and is not read.
                        If Not .IsDBNull(8) Then Psw = .GetInt64(8) Else Psw = 0

                        ' The device id passed in, not a column value, becomes each Command's
                        ' device. Commands are appended in query order.
                        comando = New Command(New Nullable(Of Long)(idDispositivo), IdCanale, IdComando, ProtocolloModbus, Valore, Descrizione, Psw)
                        commands.Add(comando)

                    End With
                Loop
            End If
        Catch ex As Exception
            ' On failure, rows already added are discarded and Nothing is returned after logging.
            commands = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}",
                                 Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Resources are released in reverse order of creation: first the reader, which depends
            ' on the command and connection, then the command, then the connection.
            If dr IsNot Nothing Then dr.Close()
            dr = Nothing
            If cmd IsNot Nothing Then cmd.Dispose()
            cmd = Nothing
            If cn IsNot Nothing Then
                cn.Close()
                cn.Dispose()
            End If
            cn = Nothing
        End Try
        Return commands
    End Function
#End Region

End Class

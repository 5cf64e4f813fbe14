' The Model members here load and store devices, the localized resource dictionary, lookup lists,
' and charts with their measures. They reach the SQLite database in two ways: through typed
' DataSet table adapters, or through raw SQLite connections opened with
' My.Settings.QuavaToConnectionString. Every method catches its own exceptions and writes the
' method name, message and stack trace to _log. It then returns a fallback value (Nothing, 0 or an
' empty string) instead of throwing, and each adapter or connection it creates is disposed in
' Finally. Where a culture string is passed, it is bracket-quoted and used as the name of the
' localized text column to read. To save a chart, call saveGrafico first to get its IdGrafico,
' then pass that id to the GraficoMisura insert and delete methods.
Imports System.Data.SqlClient
Imports Common
Imports System.Linq
Imports System.Collections.ObjectModel
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Data.SQLite
Imports Common.Strings
Imports Common.StandardScriptsSQLite

Partial Public Class Model


#Region "Declarations"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Deletes the device, then returns the highest IdDispositivo still reported by
    ''' GetMaxIDDispositivo, not the deleted id. A maximum of 0 becomes Nothing. An exception also
    ''' leaves Nothing, so callers cannot tell "no id" from "failed". If the delete succeeds and the
    ''' max query throws, the row is already gone but Nothing is still returned.
    ''' </summary>
    Public Shared Function deleteDispositivo(idDevice As Integer) As Integer?
        Dim ta As DataSetTableAdapters.Dispositivo_CRUD_TableAdapter = Nothing
        Dim res As Integer? = Nothing

        Try
            ta = New DataSetTableAdapters.Dispositivo_CRUD_TableAdapter
            ta.Delete1(idDevice)

            ' Example: if ids 3 and 7 remain after the delete, res is 7. A query result of 0 is
            ' cleared on the next line.
            res = CInt(ta.GetMaxIDDispositivo())
            If res = 0 Then res = Nothing

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' The adapter is released whether the delete succeeded or not.
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Copies a typed row into a Device. Nullable columns are checked with their Is...Null flag and
    ''' keep the Device defaults when null. Any exception here is logged and returns Nothing.
    ''' </summary>
    Private Shared Function getDevice(r As DataSet.Dispositivo_CRUDRow) As Device
        ' A Nothing row returns Nothing without logging. Only an exception while copying is
        ' logged.
        Dim res As Device = Nothing

        Try
            If r IsNot Nothing Then
                res = New Device
                With r
                    res.IdDispositivo = .IdDispositivo
                    res.IdModello = .IdModello

                    res.IdCanale = .IdCanale
                    res.Stato = .Stato
                    res.Descrizione = .Descrizione
                    res.Nodo = .IndirizzoNodo
                    ' Measurement limits are widened to Long with CLng whatever the column type,
                    ' so the Device holds the same numeric type for every limit.
                    If Not .IsV_MaxNull Then res.V_Max = CLng(.V_Max)
                    If Not .IsV_NVNull Then res.V_NV = CLng(.V_NV)
                    If Not .IsA_MaxNull Then res.A_Max = CLng(.A_Max)
                    If Not .IsA_NVNull Then res.A_NV = CLng(.A_NV)
                    If Not .IsW_MaxNull Then res.W_Max = CLng(.W_Max)
                    If Not .IsW_NVNull Then res.W_NV = CLng(.W_NV)
                    If Not .IsKVA_MaxNull Then res.KVA_Max = CLng(.KVA_Max)
                    If Not .IsKVA_NVNull Then res.KVA_NV = CLng(.KVA_NV)
                    If Not .IsKVAR_MaxNull Then res.KVAR_Max = CLng(.KVAR_Max)
                    If Not .IsKVAR_NVNull Then res.KVAR_NV = CLng(.KVAR_NV)
                    If Not .IsIdModelloRealeNull Then res.IdModelloReale = .IdModelloReale
                    If Not .IsContatoriEventiNull Then res.ContatoriEventi = CLng(.ContatoriEventi)
                    If Not .IsAllarmeNull Then res.Allarme = CLng(.Allarme)
                    If Not .IsNumeroEventiNull Then res.NumeroEventi = CLng(.NumeroEventi)
                    If Not .IsNumeroEventiDaScaricareNull Then res.NumeroEventiDaScaricare = CLng(.NumeroEventiDaScaricare)
                    If Not .IsFunzioneLetturaNull Then res.FunzioneLettura = CShort(.FunzioneLettura)
                    If Not .IsModelloContatoriEventiNull Then res.ModelloContatoriEventi = .ModelloContatoriEventi
                    ' The column PuntatoreEventi fills the property PuntatoriEventi. The names
                    ' differ, so search for both.
                    If Not .IsPuntatoreEventiNull Then res.PuntatoriEventi = .PuntatoreEventi
                    If Not .IsComandoRebootNull Then res.ComandoReboot = .ComandoReboot
                    If Not .IsValoreRebootNull Then res.ValoreReboot = CLng(.ValoreReboot)
                    If Not .IsEventiLengthNull Then res.EventiLen = .EventiLength
                    If Not .IsEventiMaxNull Then res.EventiMax = .EventiMax
                    If Not .IsIdComandoResetEventiNull Then res.IdComandoResetEventi = .IdComandoResetEventi
                    If Not .IsCodiceNull Then res.Codice = .Codice

                    ' These columns are read without an Is...Null check. If an accessor throws on
                    ' a null value, the catch below discards the whole Device and returns Nothing.
                    res.DescrizioneModello = .DescrizioneModello
                    res.DescrizioneModelloReale = CStr(.DescrizioneModelloReale)
                    res.DescrizioneCanale = .DescrizioneCanale
                    res.CodiceModello = .CodiceModello
                    res.Log = .Log
                    res.FormeOnda = .FormeOnda
                    res.DatalogIntegrato = .DatalogIntegrato
                    res.NumeroRevisione = .NumeroRevisione
                    res.NumeroSeriale = .NumeroSeriale

                    If Not r.IsFwUpdateParametriNull Then res.FwUpdateParametri = .FwUpdateParametri
                    ' The IndirizzoMemoriaConfigurazione column feeds ModbusAddressMemoryConfig.
                    ' The property name does not match the column.
                    If Not r.IsIndirizzoMemoriaConfigurazioneNull Then res.ModbusAddressMemoryConfig = .IndirizzoMemoriaConfigurazione
                    If Not r.IsPswEnNull Then res.PswEn = .PswEn
                    If Not r.IsPswUserNull Then res.PswUser = .PswUser
                    If Not r.IsPswAdvNull Then res.PswAdv = .PswAdv

                    If Not r.IsCCPosPayloadNull Then res.CCPosPayload = CLng(.CCPosPayload)
                    If Not r.IsFCPosPayloadNull Then res.FCPosPayload = CLng(.FCPosPayload)
                    If Not r.IsCustomerCodeNull Then res.CustomerCode = .CustomerCode
                    If Not r.IsCodiceFamigliaNull Then res.CodiceFamiglia = CLng(.CodiceFamiglia)
                    If Not r.IsIdModelloMisuraParAuthNull Then res.IdModelloMisuraParAuth = .IdModelloMisuraParAuth
                End With
            End If
        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Builds a map from IdDizionario to the text in the culture-named column, for rows whose
    ''' Classe is 'Risorsa'. Any failure returns Nothing instead of a partial map. That includes a
    ''' null culture (Replace throws), a missing column, a duplicate IdDizionario (Dictionary.Add
    ''' throws) or a NULL text value read with GetString.
    ''' </summary>
    Public Shared Function selectDizionario2(culture As String) As Dictionary(Of String, String)
        Dim sqlCmd As String = "SELECT IdDizionario,{0} FROM Dizionario2 WHERE Classe='Risorsa'"
        Dim cnn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim rdr As SQLiteDataReader = Nothing
        Dim res As Dictionary(Of String, String) = Nothing

        Try
            res = New Dictionary(Of String, String)
            ' The culture becomes a bracket-quoted identifier, and any ']' is doubled so the name
            ' cannot close the brackets early. Example: "it-IT" gives [it-IT], and "a]b" gives
            ' [a]]b]. A column name cannot be a SQL parameter, which is why it is spliced into the
            ' text.
            sqlCmd = String.Format(sqlCmd, "[" & culture.Replace("]", "]]") & "]")

            cnn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cnn.Open()

            cmd = New SQLiteCommand(sqlCmd, cnn)

            rdr = cmd.ExecuteReader

            ' The reader is walked to the end. Each row adds one entry, so an empty table gives an
            ' empty, non-Nothing dictionary.
            If rdr IsNot Nothing Then
                While rdr.Read
                    res.Add(rdr.GetString(0), rdr.GetString(1))
                End While
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            ' Cleanup order is reader, then command, then connection. The reader must close before
            ' its connection.
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            rdr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            cnn = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns the lookup entries of one Classe as ComboboxListValue pairs (IdElenco, localized
    ''' description), ordered by Posizione for display. No match gives an empty collection, and an
    ''' error gives Nothing.
    ''' </summary>
    Public Shared Function selectElenco(culture As String, elencoClass As String) As ObservableCollection(Of ComboboxListValue)
        Dim res As ObservableCollection(Of ComboboxListValue) = Nothing
        Dim cnn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim rdr As SQLiteDataReader = Nothing
        Dim sqlCmd As String = "SELECT IdElenco,{0} AS Descrizione FROM Elenco WHERE Classe = @Classe ORDER BY Posizione"

        Try
            res = New ObservableCollection(Of ComboboxListValue)
            cnn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cnn.Open()

            ' The culture column is quoted as in selectDizionario2. The class, by contrast, is a
            ' real parameter.
            sqlCmd = String.Format(sqlCmd, "[" & culture.Replace("]", "]]") & "]")
            cmd = New SQLiteCommand(sqlCmd, cnn)
            ' A Nothing class is sent as an empty string, so it matches only rows whose Classe is
            ' empty rather than failing.
            cmd.Parameters.AddWithValue("@Classe", If(elencoClass, String.Empty))

            ' SingleResult tells the provider that only one result set is expected.
            rdr = cmd.ExecuteReader(CommandBehavior.SingleResult)
            If rdr IsNot Nothing Then
                While rdr.Read
                    res.Add(New ComboboxListValue(rdr.GetString(0), rdr.GetString(1)))
                End While
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            rdr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            cnn = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Looks up the localized description of one list entry. There are three outcomes: the text
    ''' when a row matches, String.Empty when none matches (the initial value), and Nothing when an
    ''' exception occurs.
    ''' </summary>
    Public Shared Function selectElencoDescrizione(culture As String, elencoClass As String, idElenco As String) As String
        Dim res As String = String.Empty
        Dim cnn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim rdr As SQLiteDataReader = Nothing
        Dim sqlCmd As String = "SELECT IdElenco,{0} AS Descrizione FROM Elenco WHERE Classe = @Classe AND IdElenco=@IdElenco ORDER BY Posizione"

        Try
            cnn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cnn.Open()

            sqlCmd = String.Format(sqlCmd, "[" & culture.Replace("]", "]]") & "]")
            cmd = New SQLiteCommand(sqlCmd, cnn)
            cmd.Parameters.AddWithValue("@Classe", If(elencoClass, String.Empty))
            cmd.Parameters.AddWithValue("@IdElenco", If(idElenco, String.Empty))

            ' SingleRow, together with the Exit While below, means only the first match is read.
            ' The ORDER BY then decides which row wins if IdElenco repeats within a Classe.
            rdr = cmd.ExecuteReader(CommandBehavior.SingleRow)
            If rdr IsNot Nothing Then
                While rdr.Read
                    res = rdr.GetString(1)
                    Exit While
                End While
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If rdr IsNot Nothing Then
                rdr.Close()
                rdr.Dispose()
            End If
            rdr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            cnn = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Turns every row of the Grafico adapter into a Chart, including the device description for
    ''' display. No rows gives an empty collection, and an error gives Nothing.
    ''' </summary>
    Public Shared Function selectAllGrafico() As ObservableCollection(Of Chart)
        Dim res As ObservableCollection(Of Chart) = Nothing
        Dim ta As DataSetTableAdapters.Grafico_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Grafico_CRUDDataTable = Nothing
        Dim c As Chart = Nothing

        Try
            res = New ObservableCollection(Of Chart)
            ta = New DataSetTableAdapters.Grafico_CRUD_TableAdapter
            dt = ta.GetData()

            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each row As DataSet.Grafico_CRUDRow In dt.Rows
                    c = New Chart(row.IdGrafico, row.IdDispositivo, row.Descrizione, row.DescrizioneDispositivo)
                    res.Add(c)
                Next
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns the first chart found for the device. Any further rows are ignored. Nothing means
    ''' either that no chart exists or that an error was logged.
    ''' </summary>
    Public Shared Function selectGraficoByIdDispositivo(idDispositivo As Long) As Chart
        Dim res As Chart = Nothing
        Dim ta As DataSetTableAdapters.Grafico_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Grafico_CRUDDataTable = Nothing

        Try
            ta = New DataSetTableAdapters.Grafico_CRUD_TableAdapter
            dt = ta.GetDataByIdDispositivo(idDispositivo)

            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each row As DataSet.Grafico_CRUDRow In dt.Rows
                    res = New Chart(row.IdGrafico, row.IdDispositivo, row.Descrizione, row.DescrizioneDispositivo)
                    Exit For
                Next
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' res starts as a default Chart. When no row matches idGrafico, this method returns that empty
    ''' Chart, not Nothing, unlike selectGraficoByIdDispositivo. Only an exception yields Nothing.
    ''' </summary>
    Public Shared Function selectGrafico(idGrafico As Long) As Chart
        Dim ta As DataSetTableAdapters.Grafico_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.Grafico_CRUDDataTable = Nothing
        Dim res As Chart = Nothing

        Try
            res = New Chart
            ta = New DataSetTableAdapters.Grafico_CRUD_TableAdapter
            dt = ta.GetDataByIdGrafico(idGrafico)

            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                With dt.Item(0)
                    res = New Chart(.IdGrafico, .IdDispositivo, .Descrizione, .DescrizioneDispositivo)
                End With
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' An IdGrafico of 0 marks a new chart. It is inserted, and its id is taken as the current
    ''' Max(IdGrafico). Any other id updates that row and echoes the id back. The result is 0 when
    ''' chart is Nothing, when an exception is logged, or when selectLastIdGrafico itself returns 0.
    ''' Callers should check for 0 before inserting measures.
    ''' </summary>
    Public Shared Function saveGrafico(chart As Chart) As Long
        Dim ta As DataSetTableAdapters.Grafico_CRUD_TableAdapter = Nothing
        Dim res As Long = 0

        Try
            If chart IsNot Nothing Then
                ta = New DataSetTableAdapters.Grafico_CRUD_TableAdapter
                If chart.IdGrafico = 0 Then
                    ta.Insert1(chart.IdDispositivo, chart.Descrizione)
                    ' The id is read back on a separate connection, so the value is whatever
                    ' Max(IdGrafico) is at that moment.
                    res = selectLastIdGrafico()
                Else
                    ta.Update1(chart.IdDispositivo, chart.Descrizione, chart.IdGrafico)
                    res = chart.IdGrafico
                End If
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Returns the largest IdGrafico, or 0 on error. DirectCast needs a boxed Long. A DBNull
    ''' result, as Max returns on an empty table, fails the cast, is logged, and returns 0.
    ''' </summary>
    Public Shared Function selectLastIdGrafico() As Long
        Dim cnn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim res As Long = 0

        Try
            cnn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            cnn.Open()

            cmd = New SQLiteCommand(cnn)
            cmd.CommandType = CommandType.Text
            cmd.CommandText = "SELECT Max(IdGrafico) FROM Grafico"

            res = DirectCast(cmd.ExecuteScalar, Long)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If cnn IsNot Nothing Then
                cnn.Close()
                cnn.Dispose()
            End If
            cnn = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Loads the measures of a single chart belonging to the device. The LIMIT 1 subquery picks one
    ''' Grafico row for IdDispositivo, and its GraficoMisura rows are joined with Misura to get the
    ''' localized description and unit. The GROUP BY collapses identical measure rows.
    ''' </summary>
    Public Shared Function selectGraficoMisuraByIdDispositivo(idDispositivo As Long, culture As String) As ObservableCollection(Of ChartMeasure)

        Dim res As ObservableCollection(Of ChartMeasure) = Nothing
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.GraficoMisura_CRUDDataTable = Nothing
        Dim cm As ChartMeasure = Nothing
        Dim selectCmd As String = "SELECT GM.IdGrafico,GM.IdMisura,GM.Min,GM.Max,GM.Colore,GM.Zorder,M.{0} AS MisuraDescrizione,M.UM 
FROM GraficoMisura AS GM INNER JOIN Misura AS M ON GM.IdMisura=M.IdMisura 
                         INNER JOIN (SELECT * FROM Grafico WHERE IdDispositivo={1} LIMIT 1) AS G ON GM.IdGrafico=G.IdGrafico 
GROUP BY GM.IdGrafico,GM.IdMisura,GM.Min,GM.Max,GM.Colore,GM.Zorder,M.{0}"

        Try
            res = New ObservableCollection(Of ChartMeasure)
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            ' This replaces the adapter's own select text before GetData runs, so GetData executes
            ' this query. The id is a Long and formats as plain digits. Example: culture "en-US"
            ' and id 12 give M.[en-US] and IdDispositivo=12.
            ta.selectCommand.CommandText = String.Format(selectCmd, "[" & culture.ToString.Replace("]", "]]") & "]", idDispositivo.ToString)

            dt = ta.GetData()

            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each row As DataSet.GraficoMisura_CRUDRow In dt.Rows
                    ' The query returns no device column, so the idDispositivo argument is copied
                    ' into each ChartMeasure.
                    cm = New ChartMeasure(row.IdGrafico, idDispositivo, row.IdMisura, row.Min, row.Max, row.Zorder, row.Colore, row.MisuraDescrizione, row.UM)
                    res.Add(cm)
                Next
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Same query as above, filtered directly by IdGrafico. idDispositivo plays no part in the
    ''' query. It is only stamped on every returned ChartMeasure, so the caller must pass the device
    ''' that owns the chart.
    ''' </summary>
    Public Shared Function selectGraficoMisuraByIdGrafico(idGrafico As Long, idDispositivo As Long, culture As String) As ObservableCollection(Of ChartMeasure)
        Dim res As ObservableCollection(Of ChartMeasure) = Nothing
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing
        Dim dt As DataSet.GraficoMisura_CRUDDataTable = Nothing
        Dim cm As ChartMeasure = Nothing
        Dim selectCmd As String = "SELECT GM.IdGrafico,GM.IdMisura,GM.Min,GM.Max,GM.Colore,GM.Zorder,M.{0} AS MisuraDescrizione,M.UM 
FROM GraficoMisura AS GM INNER JOIN Misura AS M ON GM.IdMisura=M.IdMisura 
WHERE GM.IdGrafico={1} 
GROUP BY GM.IdGrafico,GM.IdMisura,GM.Min,GM.Max,GM.Colore,GM.Zorder,M.{0}"

        Try
            res = New ObservableCollection(Of ChartMeasure)
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            ' The select text is again replaced before GetData. Here {1} is filled with the chart
            ' id.
            ta.selectCommand.CommandText = String.Format(selectCmd, "[" & culture.ToString.Replace("]", "]]") & "]", idGrafico.ToString)

            dt = ta.GetData()

            If dt IsNot Nothing AndAlso dt.Count > 0 Then
                For Each row As DataSet.GraficoMisura_CRUDRow In dt.Rows
                    cm = New ChartMeasure(row.IdGrafico, idDispositivo, row.IdMisura, row.Min, row.Max, row.Zorder, row.Colore, row.MisuraDescrizione, row.UM)
                    res.Add(cm)
                Next
            End If

        Catch ex As Exception
            res = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If dt IsNot Nothing Then
                dt.Dispose()
            End If
            dt = Nothing
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try

        Return res
    End Function

    ''' <summary>
    ''' Removes the chart's measure rows through the adapter's Delete1. Errors are logged only, and
    ''' the caller is not told.
    ''' </summary>
    Public Shared Sub deleteGraficoMisura(idGrafico As Long)
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing

        Try
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            ta.Delete1(idGrafico)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Removes one measure from a chart through Delete2, keyed by both ids.
    ''' </summary>
    Public Shared Sub deleteGraficoMisura(idGrafico As Long, idMisura As Long)
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing

        Try
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            ta.Delete2(idGrafico, idMisura)

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Inserts each measure as its own row under the given chart id. Each measure's own IdGrafico
    ''' is not used. Inserts run one by one, so an error stops the loop and leaves the earlier rows
    ''' stored. A Nothing collection throws on enumeration and is only logged.
    ''' </summary>
    Public Shared Sub insertGraficoMisura(idGrafico As Long, chartMeasures As ObservableCollection(Of ChartMeasure))
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing

        Try
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            For Each cm As ChartMeasure In chartMeasures
                With cm
                    ta.Insert1(idGrafico, .IdMisura, .Min, .Max, .Zorder, .Colore)
                End With
            Next

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Single-measure form of the method above. The chart id again comes from the argument, and a
    ''' Nothing chartMeasure fails inside the With block and is logged.
    ''' </summary>
    Public Shared Sub insertGraficoMisura(idGrafico As Long, chartMeasure As ChartMeasure)
        Dim ta As DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter = Nothing

        Try
            ta = New DataSetTableAdapters.GraficoMisura_CRUD_TableAdapter
            With chartMeasure
                ta.Insert1(idGrafico, .IdMisura, .Min, .Max, .Zorder, .Colore)
            End With

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        Finally
            If ta IsNot Nothing Then
                ta.Dispose()
            End If
            ta = Nothing
        End Try
    End Sub

#End Region

End Class

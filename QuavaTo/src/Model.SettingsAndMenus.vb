' Reads and writes the settings table and builds the menus shown for a device or a model from the
' SQLite database. Settings go through typed table adapters. Each menu query method opens its own
' connection and runs hand-built SQL whose UNION branches attach rows by exact model id, by model
' code or by family, so a row defined at any of those levels reaches every matching device.
' Parameter menus are built in two levels: each top-level row triggers a separate sub-menu query,
' and its results are stored in that row's SubMenus. Failures are caught and logged through _log,
' and the functions then return Nothing or -1 rather than throwing.
Imports System.Data.SQLite
Imports Common
Imports QuavaTo.DataSet
Imports QuavaTo.DataSetTableAdapters


Partial Public Class Model

    ''' <summary>
    ''' Loads every setting row into a dictionary keyed by IdImpostazione. It returns Nothing both
    ''' when the table is empty and when the read fails, so callers cannot tell an empty table from
    ''' an error and must null-check. A null ValoreInt becomes an empty Long?, and a null
    ''' ValoreString becomes String.Empty; saveImpostazione turns that empty string back into null.
    ''' </summary>
    Public Shared Function selectImpostazioni() As Dictionary(Of Integer, Setting)
        Dim impostazioni As Dictionary(Of Integer, Setting) = Nothing
        Dim datatableImpostazioni As DataSet.ImpostazioniDataTable = Nothing
        Try
            datatableImpostazioni = New Impostazioni_TableAdaper().GetData()
            If datatableImpostazioni IsNot Nothing AndAlso datatableImpostazioni.Count > 0 Then
                impostazioni = New Dictionary(Of Integer, Setting)
                For Each row As ImpostazioniRow In datatableImpostazioni
                    ' Dictionary.Add throws on a repeated key. The catch then discards the partly
                    ' filled dictionary and returns Nothing instead of a partial set.
                    impostazioni.Add(row.IdImpostazione, New Setting(row.IdImpostazione,
                                                                          row.Descrizione,
                                                                          If(row.IsValoreIntNull, New Long?(), row.ValoreInt),
                                                                          If(row.IsValoreStringNull, String.Empty, row.ValoreString)))
                Next row
            End If
        Catch ex As Exception
            impostazioni = Nothing
            ' Logs the method name from Utility.whoIAm, then the message and the stack trace;
            ' every catch below uses the same pattern.
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
        Return impostazioni
    End Function

    ''' <summary>
    ''' Writes one setting's two values back by its id through Update1 and returns the adapter's
    ''' affected-row count. A result of 0 means no row carried that id, and -1 marks a logged
    ''' exception. The Description is not written.
    ''' </summary>
    Public Shared Function saveImpostazione(impostazione As Setting) As Integer
        Dim numRowAffected As Integer = -1
        Try
            Dim tableAdapter As New Impostazioni_TableAdaper
            With impostazione
                ' An empty ValoreString is sent as Nothing, so the column is stored as null.
                ' selectImpostazioni maps that null back to String.Empty, which keeps a
                ' read-then-save round trip stable.
                numRowAffected = tableAdapter.Update1(.ValoreInt,
                                                      If(String.IsNullOrEmpty(.ValoreString), Nothing, .ValoreString),
                                                      .IdImpostazione)
            End With

        Catch ex As Exception
            numRowAffected = -1
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
        Return numRowAffected
    End Function

    ''' <summary>
    ''' Returns the measurement menus for one device, sorted by IdMenuMisura. Each menu carries its
    ''' name from the MenuMisura column named by culture and its Psw value. Nothing is returned on
    ''' any failure, while a device with no matching rows gives an empty collection.
    ''' </summary>
    Public Shared Function selectMenu(idDispositivo As Long, culture As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuMisura As MenuMeasure = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure) = Nothing

        Dim idMenu As Long? = Nothing
        Dim nomeMenu As String = Nothing
        Dim psw As Integer = 0

        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            ' The three UNION branches pick Misura rows tied to the device's model by IdModello,
            ' by CodiceModello or by IdFamiglia. Each branch requires the other two keys to be
            ' null, so a row that sets more than one of them matches no branch. The inner UNION
            ' selects only IdMenuMisura, so a menu attached at two levels appears once. The inner
            ' joins on Canale and Modello drop devices whose related rows are missing. {0} is the
            ' culture, used as a column name, and {1} is the device id.
            cmd.CommandText = String.Format("SELECT M.IdMenuMisura,MU.{0},MU.Psw 
FROM 
(SELECT M.IdMenuMisura 
	FROM Dispositivo AS D 
				INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
				INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
				INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello 
         WHERE D.IdDispositivo={1} 
          UNION 
       Select M.IdMenuMisura 
		FROM Dispositivo AS D 
					INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
					INNER JOIN (SELECT * FROM Misura WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello 
		WHERE D.IdDispositivo={1} 
		UNION 
		SELECT M.IdMenuMisura 
		FROM Dispositivo AS D 
					INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
					INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
					INNER JOIN (SELECT * FROM Misura WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia 
		WHERE D.IdDispositivo={1}) AS M INNER JOIN MenuMisura AS MU ON M.IdMenuMisura=MU.IdMenuMisura 
ORDER BY M.IdMenuMisura",
culture,
idDispositivo.ToString)

            ' ExecuteReader returns a reader even when there are no rows, so an empty result gives
            ' an empty collection rather than Nothing.
            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure)
                While dr.Read
                    With dr
                        ' Null columns fall back to a null id, a null name and a password value of
                        ' 0.
                        If Not .IsDBNull(0) Then
                            idMenu = .GetInt64(0)
                        Else
                            idMenu = Nothing
                        End If
                        If Not .IsDBNull(1) Then
                            nomeMenu = .GetString(1)
                        Else
                            nomeMenu = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            psw = .GetInt32(2)
                        Else
                            psw = 0
                        End If

                        ' The fourth argument is -1 here. selectPaginaIndicatoriMenu uses that
                        ' slot for the page id instead.
                        menuMisura = New MenuMeasure(idMenu, nomeMenu, psw, -1)
                        menu.Add(menuMisura)
                    End With
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' The reader is closed before the command is disposed and the connection is closed,
            ' the reverse of creation order. This runs on success and failure alike.
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function

    ''' <summary>
    ''' Builds MenuMeasure entries for the indicator pages of a device. Names are upper-cased and
    ''' come from the PaginaIndicatore column named by culture, and the entries have no password.
    ''' Unlike selectMenu, it gives each entry a generated id counting up from 1000 and puts the
    ''' real page id in the last constructor argument.
    ''' </summary>
    Public Shared Function selectPaginaIndicatoriMenu(idDispositivo As Long, culture As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuMisura As MenuMeasure = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure) = Nothing

        Dim idMenu As Int32? = Nothing
        Dim chartId As Long? = Nothing
        Dim nomeMenu As String = Nothing
        Dim psw As Integer = 0
        Dim chartIdCount As Integer = 1000

        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            ' The placeholders are swapped relative to the other queries: {0} is the device id and
            ' {1} is the culture column. The family branch joins on NomeFamiglia rather than
            ' IdFamiglia. There is no ORDER BY, so the entry order, and with it which page gets
            ' which generated id, follows whatever SQLite returns for the UNION.
            cmd.CommandText = String.Format("SELECT P.IdPagina, UPPER(P.{1}) 
  FROM Dispositivo AS D 
       INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
       INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
       INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND CodiceModello IS NULL) AS P ON MO.IdModello=P.IdModello 
 WHERE D.IdDispositivo={0} 
 UNION 
SELECT P.IdPagina, UPPER(P.{1}) 
  FROM Dispositivo AS D 
       INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
       INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
       INNER JOIN (SELECT * FROM PaginaIndicatore WHERE NomeFamiglia IS NULL AND IdModello IS NULL) AS P ON MO.CodiceModello=P.CodiceModello 
 WHERE D.IdDispositivo={0} 
 UNION 
SELECT P.IdPagina, UPPER(P.{1}) 
  FROM Dispositivo AS D 
       INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
       INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
       INNER JOIN (SELECT * FROM PaginaIndicatore WHERE CodiceModello IS NULL AND IdModello IS NULL) AS P ON MO.NomeFamiglia=P.NomeFamiglia 
 WHERE D.IdDispositivo={0}",
        idDispositivo.ToString,
        culture)

            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuMeasure)
                While dr.Read
                    With dr
                        ' The first row gets 1000, the next 1001 and so on. For example, three
                        ' pages become ids 1000, 1001 and 1002 whatever their IdPagina values, and
                        ' the counter restarts at 1000 on every call.
                        chartId = chartIdCount

                        If Not .IsDBNull(0) Then
                            ' IdPagina is read as a 32-bit value, and a null page id becomes -1.
                            idMenu = .GetInt32(0)
                        Else
                            idMenu = -1
                        End If
                        If Not .IsDBNull(1) Then
                            nomeMenu = .GetString(1)
                        Else
                            nomeMenu = Nothing
                        End If

                        ' Indicator pages carry no password, so psw is fixed at 0.
                        psw = 0
                        menuMisura = New MenuMeasure(chartId, nomeMenu, psw, idMenu)
                        menu.Add(menuMisura)
                        chartIdCount += 1
                    End With
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function

    ''' <summary>
    ''' Deletes a chart row by id through the adapter's Delete1. The row count is discarded and
    ''' failures are only logged, so the caller gets no signal of whether a row was removed.
    ''' </summary>
    Public Shared Sub deleteGrafico(idChart As Integer)
        Dim tableAdapter As Grafico_CRUD_TableAdapter = Nothing
        Try
            tableAdapter = New DataSetTableAdapters.Grafico_CRUD_TableAdapter
            tableAdapter.Delete1(idChart)
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If tableAdapter IsNot Nothing Then
                tableAdapter.Dispose()
            End If
            tableAdapter = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the top-level parameter menus for a device, each with its sub-menu options loaded.
    ''' The UNION branches follow the same three-level pattern as selectMenu over MenuParametro,
    ''' with {0} the culture column and {1} the device id. Rows merge only when code, name and group
    ''' are all equal, so one code with differing names or groups appears more than once.
    ''' </summary>
    Public Shared Function selectMenuParametro(idDispositivo As Long, culture As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuParametro As MenuParameter = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter) = Nothing

        Dim codice As String = Nothing
        Dim nomeMenu As String = Nothing
        Dim gruppo As Int64
        Dim sottoMenu As String = String.Empty


        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            cmd.CommandText = String.Format("SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello 
WHERE D.IdDispositivo={1} 
UNION 
SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello 
WHERE D.IdDispositivo={1} 
UNION 
SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia 
WHERE D.IdDispositivo={1}",
culture,
idDispositivo.ToString)

            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
                While dr.Read
                    With dr
                        If Not .IsDBNull(0) Then
                            codice = .GetString(0)
                        Else
                            codice = Nothing
                        End If
                        If Not .IsDBNull(1) Then
                            nomeMenu = .GetString(1)
                        Else
                            nomeMenu = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            ' A null Gruppo is stored as 0.
                            gruppo = .GetInt64(2)
                        Else
                            gruppo = 0
                        End If

                        'lettura sottomenu
                        menuParametro = New MenuParameter(codice, nomeMenu, gruppo)
                        ' One extra query runs per top-level row, on its own connection, while
                        ' this reader is still open. If that sub-query fails, SubMenus is Nothing
                        ' but this loop continues. An empty collection means the code has no
                        ' options.
                        menuParametro.SubMenus = selectSubMenuParametro(idDispositivo, culture, codice)

                        menu.Add(menuParametro)
                    End With
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function

    ''' <summary>
    ''' Works like selectMenuParametro but is keyed by model id instead of device id. The query
    ''' still starts from Dispositivo, so a model with no device rows returns an empty menu. When
    ''' several devices share the model, UNION merges their identical rows. Sub-menus come from
    ''' selectSubMenuParametroByIdModello for the same model.
    ''' </summary>
    Public Shared Function selectMenuParametroByIdModello(idModello As Long, culture As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuParametro As MenuParameter = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter) = Nothing

        Dim codice As String = Nothing
        Dim nomeMenu As String = Nothing
        Dim gruppo As Int64
        Dim sottoMenu As String = String.Empty

        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            cmd.CommandText = String.Format("SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello 
WHERE MO.IdModello={1} 
UNION 
SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello 
WHERE MO.IdModello={1} 
UNION 
SELECT M.Codice,M.{0},M.Gruppo 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametro WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia 
WHERE MO.IdModello={1}",
culture,
idModello.ToString)

            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
                While dr.Read
                    With dr
                        If Not .IsDBNull(0) Then
                            codice = .GetString(0)
                        Else
                            codice = Nothing
                        End If
                        If Not .IsDBNull(1) Then
                            nomeMenu = .GetString(1)
                        Else
                            nomeMenu = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            gruppo = .GetInt64(2)
                        Else
                            gruppo = 0
                        End If

                        'lettura sottomenu
                        menuParametro = New MenuParameter(codice, nomeMenu, gruppo)
                        menuParametro.SubMenus = selectSubMenuParametroByIdModello(idModello, culture, codice)

                        menu.Add(menuParametro)
                    End With
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function


    ''' <summary>
    ''' Loads the options under one parameter code for a device from MenuParametroSottomenu, using
    ''' the same three-level UNION and the culture column. Each option becomes a MenuParameter. Its
    ''' code joins the parent code and Sottocodice with a dot, and its name is the localized text
    ''' followed by a running number.
    ''' </summary>
    Public Shared Function selectSubMenuParametro(idDispositivo As Long, culture As String, codice As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuParametro As MenuParameter = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter) = Nothing

        Dim subCodice As String = Nothing
        Dim nomeMenu As String = Nothing
        Dim sottoMenu As String = String.Empty


        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            cmd.CommandText = String.Format("SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello 
WHERE D.IdDispositivo={1} AND M.Codice=@codice 
UNION 
SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello 
WHERE D.IdDispositivo={1} AND M.Codice=@codice 
UNION 
SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia 
WHERE D.IdDispositivo={1} AND M.Codice=@codice",
culture,
idDispositivo.ToString)
            ' The code is bound as a parameter rather than formatted into the text. A null code is
            ' sent as an empty string, so the parameter always has a value, and it then matches
            ' only rows whose Codice is empty.
            cmd.Parameters.AddWithValue("@codice", If(codice, String.Empty))

            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
                ' Numbering starts at 1 on each call and follows row order. With no ORDER BY, that
                ' order is whatever SQLite returns.
                Dim subMenuCount As Integer = 1
                While dr.Read
                    With dr
                        ' Column 0 is not read; the parent code passed in is reused, since the
                        ' query already filters on it.
                        If Not .IsDBNull(1) Then
                            subCodice = .GetString(1)
                        Else
                            subCodice = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            nomeMenu = .GetString(2)
                        Else
                            nomeMenu = Nothing
                        End If

                        'popolamento option value
                        menuParametro = New MenuParameter(String.Format("{0}.{1}", codice, subCodice), String.Format("{0}{1}", nomeMenu, subMenuCount.ToString), Nothing)
                        ' For parent code P, sub-code 2 and text Option on the first row, the
                        ' entry built above gets code P.2 and name Option1. A null sub-code or
                        ' null text leaves that part empty, giving P. or 1. No group is passed.
                        menu.Add(menuParametro)
                    End With
                    subMenuCount = subMenuCount + 1
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function

    ''' <summary>
    ''' Model-keyed counterpart of selectSubMenuParametro. It runs the same query over
    ''' MenuParametroSottomenu filtered by MO.IdModello and the bound code, and builds codes and
    ''' names in the same P.2 / Option1 style. Because the join still passes through Dispositivo,
    ''' options exist only for models that have at least one device row.
    ''' </summary>
    Public Shared Function selectSubMenuParametroByIdModello(idModello As Long, culture As String, codice As String) As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
        Dim conn As SQLiteConnection = Nothing
        Dim cmd As SQLiteCommand = Nothing
        Dim dr As SQLiteDataReader = Nothing

        Dim menuParametro As MenuParameter = Nothing
        Dim menu As System.Collections.ObjectModel.ObservableCollection(Of MenuParameter) = Nothing

        Dim subCodice As String = Nothing
        Dim nomeMenu As String = Nothing
        Dim sottoMenu As String = String.Empty


        Try
            conn = New SQLiteConnection(My.Settings.QuavaToConnectionString)
            conn.Open()
            cmd = New SQLiteCommand(conn)
            cmd.CommandType = System.Data.CommandType.Text
            cmd.CommandText = String.Format("SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE IdFamiglia IS NULL AND CodiceModello IS NULL) AS M ON MO.IdModello=M.IdModello 
WHERE MO.IdModello={1} AND M.Codice=@codice 
UNION 
SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE IdFamiglia IS NULL AND IdModello IS NULL) AS M ON MO.CodiceModello=M.CodiceModello 
WHERE MO.IdModello={1} AND M.Codice=@codice 
UNION 
SELECT M.Codice,M.Sottocodice,M.{0} 
FROM Dispositivo AS D 
		INNER JOIN Canale AS C ON D.IdCanale=C.IdCanale 
		INNER JOIN Modello AS MO ON D.IdModello=MO.IdModello 
		INNER JOIN (SELECT * FROM MenuParametroSottomenu WHERE CodiceModello IS NULL AND IdModello IS NULL) AS M ON MO.IdFamiglia=M.IdFamiglia 
WHERE MO.IdModello={1} AND M.Codice=@codice",
culture,
idModello.ToString)
            ' As in the device variant, a null code is bound as an empty string.
            cmd.Parameters.AddWithValue("@codice", If(codice, String.Empty))

            dr = cmd.ExecuteReader
            If dr IsNot Nothing Then
                menu = New System.Collections.ObjectModel.ObservableCollection(Of MenuParameter)
                Dim subMenuCount As Integer = 1
                While dr.Read
                    With dr
                        If Not .IsDBNull(1) Then
                            subCodice = .GetString(1)
                        Else
                            subCodice = Nothing
                        End If
                        If Not .IsDBNull(2) Then
                            nomeMenu = .GetString(2)
                        Else
                            nomeMenu = Nothing
                        End If

                        'popolamento option value
                        menuParametro = New MenuParameter(String.Format("{0}.{1}", codice, subCodice), String.Format("{0}{1}", nomeMenu, subMenuCount.ToString), Nothing)
                        menu.Add(menuParametro)

                        subMenuCount = subMenuCount + 1
                    End With
                End While
            End If
        Catch ex As Exception
            menu = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            If dr IsNot Nothing Then
                dr.Close()
            End If
            dr = Nothing
            If cmd IsNot Nothing Then
                cmd.Dispose()
            End If
            cmd = Nothing
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
            End If
            conn = Nothing
        End Try
        Return menu
    End Function

    ''' <summary>
    ''' Looks up one parameter menu by code through the typed adapter and keeps only the first row
    ''' returned. The name always comes from the en column, whatever culture the caller uses
    ''' elsewhere, and no sub-menus are loaded. Returns Nothing when no row matches or the lookup
    ''' fails.
    ''' </summary>
    Public Shared Function selectMenuParametroByCodice(codice As String) As MenuParameter
        Dim menuParametro As MenuParameter = Nothing
        Dim tableAdapter As MenuParametro_TableAdapter = Nothing
        Dim datatableMenuParametro As MenuParametroDataTable = Nothing
        Try
            tableAdapter = New DataSetTableAdapters.MenuParametro_TableAdapter()
            datatableMenuParametro = tableAdapter.GetDataByCodice(codice)
            If datatableMenuParametro IsNot Nothing AndAlso datatableMenuParametro.Count > 0 Then
                With datatableMenuParametro(0)
                    menuParametro = New MenuParameter(.Codice, .en, .Gruppo)
                End With
            End If
        Catch ex As Exception
            menuParametro = Nothing
            _log.Error($"{Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        Finally
            ' The table is disposed only after its first row has been read into the MenuParameter,
            ' and the adapter is disposed after it.
            If datatableMenuParametro IsNot Nothing Then
                datatableMenuParametro.Dispose()
            End If
            datatableMenuParametro = Nothing
            If tableAdapter IsNot Nothing Then
                tableAdapter.Dispose()
            End If
            tableAdapter = Nothing
        End Try
        Return menuParametro
    End Function

End Class

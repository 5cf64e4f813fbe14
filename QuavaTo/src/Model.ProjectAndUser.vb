' Static data-access helpers of the partial Model class. They read which project items a device's
' configuration enables, read, write and delete the project file names bound to a device, and read
' and save the stored user. Each method builds a typed table adapter, runs one query, maps the
' rows, and disposes the table and adapter in Finally. Errors never propagate: each is logged
' through _log with method name, message and stack trace, and functions then return Nothing, or
' "en" for the culture, so callers must check the result. loadMenuProject also calls
' MoveElementToEndOfList to push four items to the end of its menu.
Imports System.IO
Imports Common
Imports System.Collections.ObjectModel
Imports log4net


Partial Public Class Model

#Region "Nested Class"


    ''' <summary>
    ''' Read modes whose values combine as bits: WITH_LOG_AND_BUILTIN_MEM is 3, which is WITH_LOG
    ''' (1) Or WITH_BUILTIN_MEM (2), and ALL is 0 with no bit set.
    ''' </summary>
    Public Enum DEVICE_TYPE_READ As Byte
        ALL = 0
        WITH_LOG = 1
        WITH_BUILTIN_MEM = 2
        WITH_LOG_AND_BUILTIN_MEM = 3
    End Enum

#End Region

#Region "METHODS"

#Region "PROJECT"

    ''' <summary>
    ''' Builds the project menu for a device from its configuration rows, one entry per recognised
    ''' IdConfigurazione, labelled through a resource key. Rows with other ids are skipped, and a
    ''' repeated id adds a repeated entry. After the loop, PLC, AVRGOV, PID and DISPLAY entries are
    ''' moved to the end in that order. Returns an empty collection when the device has no rows, and
    ''' Nothing on any error.
    ''' </summary>
    Public Shared Function loadMenuProject(ByVal idDispositivo As Integer) As ObservableCollection(Of ComboboxListValue)
        Dim list As ObservableCollection(Of ComboboxListValue) = Nothing
        Dim tabellaConfigurazioneTableAdapter As DataSetTableAdapters.TabellaConfigurazione_TableAdapter = Nothing
        Dim tabellaConfigurazioneDataTable As DataSet.TabellaConfigurazioneDataTable = Nothing
        Try
            ' The collection is created before the query, so a device with no configuration rows
            ' still yields an empty, non-Nothing list.
            list = New ObservableCollection(Of ComboboxListValue)
            tabellaConfigurazioneTableAdapter = New DataSetTableAdapters.TabellaConfigurazione_TableAdapter()
            tabellaConfigurazioneDataTable = tabellaConfigurazioneTableAdapter.GetDataByIdDispositivo(idDispositivo)
            ' The Count check lets a missing or empty table fall through to the reorder step,
            ' which then finds nothing to move.
            If (Not tabellaConfigurazioneDataTable Is Nothing AndAlso tabellaConfigurazioneDataTable.Count > 0) Then
                For Each tabellaConfigurazioneRow As DataSet.TabellaConfigurazioneRow In tabellaConfigurazioneDataTable.Rows
                    Select Case tabellaConfigurazioneRow.IdConfigurazione
                        Case "LOGO"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.LOGO.ToString(),
                                                           Application.InteractionLayer.getResource("1001")))
                        Case "N_AUX"
                            ' An analog-sensor entry appears only when the N_AUX row's Len is
                            ' above zero; a row with Len 0 is present but adds nothing.
                            If (tabellaConfigurazioneRow.Len > 0) Then
                                list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString(),
                                                                    Application.InteractionLayer.getResource("1002")))
                            End If
                        Case "N_OLIO"
                            ' Same rule as N_AUX: thermal protections are listed only when the
                            ' N_OLIO row has Len greater than zero.
                            If (tabellaConfigurazioneRow.Len > 0) Then
                                list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString(),
                                                                    Application.InteractionLayer.getResource("1003")))
                            End If
                        Case "TEXT"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString(),
                                                           Application.InteractionLayer.getResource("1004")))
                        ' The reorder after the loop looks entries up by the text "PLC", "AVRGOV",
                        ' "PID" and "DISPLAY", so their position here does not matter. For
                        ' example, rows PLC, LOGO, DISPLAY, TEXT end as LOGO, TEXT, PLC, DISPLAY.
                        ' Only the first match of each is moved.
                        Case "PLC"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.PLC.ToString(),
                                                           Application.InteractionLayer.getResource("1280")))
                        Case "AVRGOV"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.AVRGOV.ToString(),
                                                           Application.InteractionLayer.getResource("20087")))
                        Case "PID"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.PID.ToString(),
                                                           Application.InteractionLayer.getResource("20088")))
                        Case "DISPLAY"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.DISPLAY.ToString(),
                                                           Application.InteractionLayer.getResource("20107")))
                        Case "W_LANG_EDITING"
                            list.Add(New ComboboxListValue(ViewModelProject.PROJECT_ITEM.W_LANG_EDITING.ToString(),
                                                           Application.InteractionLayer.getResource("20095")))
                    End Select
                Next
            End If

            'Il PLC lo metto alla fine della lista, per permettere al front end di abilitare/disabilitare l'item in automatico
            MoveElementToEndOfList(list.Where(Function(s) s.Value = "PLC").FirstOrDefault, list)

            'Il AVRGOV lo metto alla fine della lista, per permettere al front end di abilitare/disabilitare l'item in automatico
            MoveElementToEndOfList(list.Where(Function(s) s.Value = "AVRGOV").FirstOrDefault, list)

            'Il PID lo metto alla fine della lista, per permettere al front end di abilitare/disabilitare l'item in automatico
            MoveElementToEndOfList(list.Where(Function(s) s.Value = "PID").FirstOrDefault, list)

            'Il DISPLAY lo metto alla fine della lista, per permettere al front end di abilitare/disabilitare l'item in automatico
            MoveElementToEndOfList(list.Where(Function(s) s.Value = "DISPLAY").FirstOrDefault, list)


        Catch ex As Exception
            ' A list that was partly filled before the failure is discarded, so callers see either
            ' the full menu or Nothing.
            list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            ' Finally runs on both success and failure, so the table and adapter are released even
            ' when the query throws.
            If (Not tabellaConfigurazioneDataTable Is Nothing) Then
                tabellaConfigurazioneDataTable.Dispose()
            End If
            tabellaConfigurazioneDataTable = Nothing
            If (Not tabellaConfigurazioneTableAdapter Is Nothing) Then
                tabellaConfigurazioneTableAdapter.Dispose()
            End If
            tabellaConfigurazioneTableAdapter = Nothing
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Returns only the item names for the device, using the same Len rules as loadMenuProject. It
    ''' recognises LOGO, N_AUX, N_OLIO, TEXT and PLC, so AVRGOV, PID, DISPLAY and W_LANG_EDITING
    ''' rows add nothing here. No reordering is applied: names follow row order.
    ''' </summary>
    Public Shared Function loadProjectItems(ByVal idDispositivo As Integer) As Collection(Of String)
        Dim list As Collection(Of String) = Nothing
        Dim tabellaConfigurazioneTableAdapter As DataSetTableAdapters.TabellaConfigurazione_TableAdapter = Nothing
        Dim tabellaConfigurazioneDataTable As DataSet.TabellaConfigurazioneDataTable = Nothing
        Try
            list = New Collection(Of String)
            tabellaConfigurazioneTableAdapter = New DataSetTableAdapters.TabellaConfigurazione_TableAdapter()
            tabellaConfigurazioneDataTable = tabellaConfigurazioneTableAdapter.GetDataByIdDispositivo(idDispositivo)
            If (Not tabellaConfigurazioneDataTable Is Nothing AndAlso tabellaConfigurazioneDataTable.Count > 0) Then
                For Each tabellaConfigurazioneRow As DataSet.TabellaConfigurazioneRow In tabellaConfigurazioneDataTable.Rows
                    Select Case tabellaConfigurazioneRow.IdConfigurazione
                        Case "LOGO"
                            list.Add(ViewModelProject.PROJECT_ITEM.LOGO.ToString())
                        Case "N_AUX"
                            ' Same Len > 0 rule as the menu, so both methods agree on whether
                            ' analog sensors are present.
                            If (tabellaConfigurazioneRow.Len > 0) Then
                                list.Add(ViewModelProject.PROJECT_ITEM.ANALOG_SENSORS.ToString())
                            End If
                        Case "N_OLIO"
                            If (tabellaConfigurazioneRow.Len > 0) Then
                                list.Add(ViewModelProject.PROJECT_ITEM.THERM_PROTECTIONS.ToString())
                            End If
                        Case "TEXT"
                            list.Add(ViewModelProject.PROJECT_ITEM.INFO_PAGE.ToString())
                        Case "PLC"
                            list.Add(ViewModelProject.PROJECT_ITEM.PLC.ToString())
                    End Select
                Next
            End If
        Catch ex As Exception
            ' As with the menu, any error yields Nothing instead of a partial collection.
            list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not tabellaConfigurazioneDataTable Is Nothing) Then
                tabellaConfigurazioneDataTable.Dispose()
            End If
            tabellaConfigurazioneDataTable = Nothing
            If (Not tabellaConfigurazioneTableAdapter Is Nothing) Then
                tabellaConfigurazioneTableAdapter.Dispose()
            End If
            tabellaConfigurazioneTableAdapter = Nothing
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Maps each project item id of the device to its stored file name. A null NomeFile becomes an
    ''' empty string. Because Dictionary.Add throws on a repeated key, two rows with the same
    ''' IdItemProgetto make the method log and return Nothing.
    ''' </summary>
    Public Shared Function loadProjectFilesByDevice(idDispositivo As Integer) As Dictionary(Of Integer, String)
        Dim list As Dictionary(Of Integer, String) = Nothing
        Dim dispositivoFileProgettiTableAdapter As DataSetTableAdapters.DispositivoFileProgettiTableAdapter = Nothing
        Dim dispositivoFileProgettiDataTable As DataSet.DispositivoFileProgettiDataTable = Nothing
        Try
            list = New Dictionary(Of Integer, String)
            dispositivoFileProgettiTableAdapter = New DataSetTableAdapters.DispositivoFileProgettiTableAdapter()
            dispositivoFileProgettiDataTable = dispositivoFileProgettiTableAdapter.GetDataByIdDispositivo(idDispositivo)
            If (Not dispositivoFileProgettiDataTable Is Nothing AndAlso dispositivoFileProgettiDataTable.Count > 0) Then
                For Each dispositivoFileProgettiRow As DataSet.DispositivoFileProgettiRow In dispositivoFileProgettiDataTable.Rows
                    ' IdItemProgetto is converted with CInt before use as the key; a NomeFile that
                    ' is DB null is checked first with IsNomeFileNull, because reading it directly
                    ' would fail.
                    list.Add(CInt(dispositivoFileProgettiRow.IdItemProgetto), If(dispositivoFileProgettiRow.IsNomeFileNull, String.Empty, dispositivoFileProgettiRow.NomeFile))
                Next
            End If
        Catch ex As Exception
            list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not dispositivoFileProgettiDataTable Is Nothing) Then
                dispositivoFileProgettiDataTable.Dispose()
            End If
            dispositivoFileProgettiDataTable = Nothing
            If (Not dispositivoFileProgettiTableAdapter Is Nothing) Then
                dispositivoFileProgettiTableAdapter.Dispose()
            End If
            dispositivoFileProgettiTableAdapter = Nothing
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Same mapping as loadProjectFilesByDevice, but the query is also filtered by project item, so
    ''' the result normally holds that single item's file. It is empty when none is stored and
    ''' Nothing on error.
    ''' </summary>
    Public Shared Function loadProjectFilesByDeviceAndPrjItem(idDispositivo As Integer, itemProject As Integer) As Dictionary(Of Integer, String)
        Dim list As Dictionary(Of Integer, String) = Nothing
        Dim dispositivoFileProgettiTableAdapter As DataSetTableAdapters.DispositivoFileProgettiTableAdapter = Nothing
        Dim dispositivoFileProgettiDataTable As DataSet.DispositivoFileProgettiDataTable = Nothing
        Try
            list = New Dictionary(Of Integer, String)
            dispositivoFileProgettiTableAdapter = New DataSetTableAdapters.DispositivoFileProgettiTableAdapter()
            dispositivoFileProgettiDataTable = dispositivoFileProgettiTableAdapter.GetDataByIdDispositivoIdItemPrj(idDispositivo, itemProject)
            If (Not dispositivoFileProgettiDataTable Is Nothing AndAlso dispositivoFileProgettiDataTable.Count > 0) Then
                For Each dispositivoFileProgettiRow As DataSet.DispositivoFileProgettiRow In dispositivoFileProgettiDataTable.Rows
                    ' Keys come from the row, not from itemProject, so the caller still looks the
                    ' entry up by item id.
                    list.Add(CInt(dispositivoFileProgettiRow.IdItemProgetto), If(dispositivoFileProgettiRow.IsNomeFileNull, String.Empty, dispositivoFileProgettiRow.NomeFile))
                Next
            End If
        Catch ex As Exception
            list = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not dispositivoFileProgettiDataTable Is Nothing) Then
                dispositivoFileProgettiDataTable.Dispose()
            End If
            dispositivoFileProgettiDataTable = Nothing
            If (Not dispositivoFileProgettiTableAdapter Is Nothing) Then
                dispositivoFileProgettiTableAdapter.Dispose()
            End If
            dispositivoFileProgettiTableAdapter = Nothing
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Stores the file name for a device and project item as an insert, falling back to an update.
    ''' Failures are only logged: the Sub gives the caller no sign that nothing was saved.
    ''' </summary>
    Public Shared Sub saveProjectFilesByDeviceAndPrjItem(idDispositivo As Integer, itemProject As Integer, nomeFile As String)
        Dim dispositivoFileProgettiTableAdapter As DataSetTableAdapters.DispositivoFileProgettiTableAdapter = Nothing
        Dim dispositivoFileProgettiDataTable As DataSet.DispositivoFileProgettiDataTable = Nothing

        Try
            dispositivoFileProgettiTableAdapter = New DataSetTableAdapters.DispositivoFileProgettiTableAdapter()
            Try
                ' The insert is tried first. Any SQLiteException, not only one caused by an
                ' existing row, sends control to the update, with the same arguments in a
                ' different order.
                dispositivoFileProgettiTableAdapter.InsertQuery(idDispositivo, itemProject, nomeFile)

            Catch ex As System.Data.SQLite.SQLiteException
                'esiste già il file, quindi lo aggiorno
                dispositivoFileProgettiTableAdapter.UpdateQuery(nomeFile, idDispositivo, itemProject)
            End Try
        Catch ex As Exception
            ' Reached when the update in the inner handler also fails, or on any non-SQLite error;
            ' the exception is logged and swallowed.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not dispositivoFileProgettiDataTable Is Nothing) Then
                dispositivoFileProgettiDataTable.Dispose()
            End If
            dispositivoFileProgettiDataTable = Nothing
            If (Not dispositivoFileProgettiTableAdapter Is Nothing) Then
                dispositivoFileProgettiTableAdapter.Dispose()
            End If
            dispositivoFileProgettiTableAdapter = Nothing
        End Try
    End Sub 'saveProjectFilesByDeviceAndPrjItem

    ''' <summary>
    ''' Removes every project file row of the device in one query; errors are logged and not
    ''' rethrown.
    ''' </summary>
    Public Shared Sub deleteProjectFilesBYDevice(ByVal idDispositivo As Integer)
        Dim dispositivoFileProgettiTableAdapter As DataSetTableAdapters.DispositivoFileProgettiTableAdapter = Nothing
        Dim dispositivoFileProgettiDataTable As DataSet.DispositivoFileProgettiDataTable = Nothing

        Try
            dispositivoFileProgettiTableAdapter = New DataSetTableAdapters.DispositivoFileProgettiTableAdapter()
            ' Deleting a device with no rows is not an error here; the query simply affects
            ' nothing.
            dispositivoFileProgettiTableAdapter.DeleteByIdDispositivo(idDispositivo)
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not dispositivoFileProgettiDataTable Is Nothing) Then
                dispositivoFileProgettiDataTable.Dispose()
            End If
            dispositivoFileProgettiDataTable = Nothing
            If (Not dispositivoFileProgettiTableAdapter Is Nothing) Then
                dispositivoFileProgettiTableAdapter.Dispose()
            End If
            dispositivoFileProgettiTableAdapter = Nothing
        End Try
    End Sub 'deleteProjectFilesBYDevice

#End Region

#Region "USER"
    ''' <summary>
    ''' Returns the culture name of the first user row, or "en" when there is no row or the read
    ''' fails.
    ''' </summary>
    Public Shared Function selectUtenteCultura() As String
        Dim utente_CRUD_TableAdapter As DataSetTableAdapters.Utente_CRUD_TableAdapter = Nothing
        Dim utente_CRUD_DataTable As DataSet.Utente_CRUDDataTable = Nothing
        ' "en" is the fallback whenever no row is found, so the caller always receives a culture
        ' name.
        Dim cultureName As String = "en"
        Try
            utente_CRUD_TableAdapter = New DataSetTableAdapters.Utente_CRUD_TableAdapter()
            utente_CRUD_DataTable = utente_CRUD_TableAdapter.GetDataByFirst
            If (Not utente_CRUD_DataTable Is Nothing AndAlso utente_CRUD_DataTable.Count > 0) Then
                ' Only the first row is read; if reading Cultura throws, the catch restores "en".
                cultureName = utente_CRUD_DataTable.Item(0).Cultura
            End If
        Catch ex As Exception
            ' Reset because an exception can happen after cultureName has been assigned; the
            ' fallback is then always "en".
            cultureName = "en"
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not utente_CRUD_DataTable Is Nothing) Then
                utente_CRUD_DataTable.Dispose()
            End If
            utente_CRUD_DataTable = Nothing
            If (Not utente_CRUD_TableAdapter Is Nothing) Then
                utente_CRUD_TableAdapter.Dispose()
            End If
            utente_CRUD_TableAdapter = Nothing
        End Try
        Return cultureName
    End Function
    ''' <summary>
    ''' Loads the first user row into a User object, or returns Nothing when the table is empty or
    ''' the read fails.
    ''' </summary>
    Public Shared Function selectUtente() As User
        Dim utente_CRUD_TableAdapter As DataSetTableAdapters.Utente_CRUD_TableAdapter = Nothing
        Dim utente_CRUD_DataTable As DataSet.Utente_CRUDDataTable = Nothing
        Dim utente As User = Nothing
        Try
            utente_CRUD_TableAdapter = New DataSetTableAdapters.Utente_CRUD_TableAdapter()
            utente_CRUD_DataTable = utente_CRUD_TableAdapter.GetDataByFirst
            If (Not utente_CRUD_DataTable Is Nothing AndAlso utente_CRUD_DataTable.Count > 0) Then
                With utente_CRUD_DataTable.Item(0)
                    ' Username, password, email and culture are copied from the row as they stand;
                    ' a failure reading any of these fields ends in the catch and a Nothing
                    ' result.
                    utente = New User(.Username, .Password, .Email, .Cultura)
                End With
            Else
                utente = Nothing
            End If
        Catch ex As Exception
            utente = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not utente_CRUD_DataTable Is Nothing) Then
                utente_CRUD_DataTable.Dispose()
            End If
            utente_CRUD_DataTable = Nothing
            If (Not utente_CRUD_TableAdapter Is Nothing) Then
                utente_CRUD_TableAdapter.Dispose()
            End If
            utente_CRUD_TableAdapter = Nothing
        End Try
        Return utente
    End Function
    ''' <summary>
    ''' Saves the user held by the view model's User property, updating the stored row and inserting
    ''' one only when the update touched no row.
    ''' </summary>
    Public Shared Sub saveUtente(user As BaseViewModel)
        Dim utente_CRUD_TableAdapter As DataSetTableAdapters.Utente_CRUD_TableAdapter = Nothing
        Try
            utente_CRUD_TableAdapter = New DataSetTableAdapters.Utente_CRUD_TableAdapter()
            'solo un utente può essere presente sul DB.
            With user
                ' Update1 returns the number of affected rows; 0 means no user row matched, so
                ' Insert1 adds the first one. A Nothing argument or a Nothing User ends in the
                ' catch and is only logged.
                If utente_CRUD_TableAdapter.Update1(.User.Username, .User.Password, .User.Email, .User.Culture) = 0 Then
                    utente_CRUD_TableAdapter.Insert1(.User.Username, .User.Password, .User.Email, .User.Culture)
                End If
            End With
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        Finally
            If (Not utente_CRUD_TableAdapter Is Nothing) Then
                utente_CRUD_TableAdapter.Dispose()
            End If
            utente_CRUD_TableAdapter = Nothing
        End Try
    End Sub

#End Region

#Region "PRIVATE"

    ''' <summary>
    ''' Moves an existing entry to the end of the list by removing it and adding it back; Nothing
    ''' leaves the list unchanged. With list A, B, C and item A the result is B, C, A. Each move
    ''' raises one remove and one add change on the ObservableCollection.
    ''' </summary>
    Private Shared Sub MoveElementToEndOfList(item As ComboboxListValue, ByRef list As ObservableCollection(Of ComboboxListValue))
        Try
            If Not item Is Nothing Then
                ' Remove must come before Add, otherwise the entry would appear twice in the list.
                list.Remove(item)
                list.Add(item)
            End If
        Catch ex As Exception
            ' Errors are logged only, so a failed move leaves the menu in its current order and
            ' loadMenuProject still returns it.
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, System.Environment.NewLine, ex.StackTrace))
        End Try
    End Sub

#End Region

#End Region

End Class 'Model


Partial Public Class Model

#Region "STATIC VARIABLES"
#End Region

End Class

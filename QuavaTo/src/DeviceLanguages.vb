' Reads a translation spreadsheet with EPPlus, lets the user choose device languages and font
' codes, and writes the chosen translations to an Excel file or to a code-page-1252 device file.
' Calls must follow this order. loadLanguagesFromFile creates the collections and the font-code
' list. Selection calls then go through canAddMoreLanguages, canAddMoreFontCodes, addFontCode and
' removeFontCode. loadMeasureToDatagrid builds the edit table from the selection, and the save
' methods read that table. Position matters: the i-th language column of the edit table is paired
' with SelectedLanguages(i). Property setters raise PropertyChanged so that bound UI elements
' refresh.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports Common
Imports OfficeOpenXml

Public Class DeviceLanguages
  Implements INotifyPropertyChanged

  Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

  Private Const MAX_FONT_CODES_ALLOWED As Integer = 3
  ''' <summary>
  ''' The first four sheet columns are fixed: row ID, maximum length, semicolon flags and one more.
  ''' Language columns start at zero-based index 4.
  ''' </summary>
  Private Const START_INDEX_COLUMN_LANGUAGES As Integer = 4
  Private Const FONT_TYPE_5x8 As String = "5x8"
  Private Const FONT_TYPE_6x8 As String = "6x8"
  ''' <summary>
  ''' When the edit table has more rows than this, saveLanguagesToTrd writes a different trailer and
  ''' appends extra filler bytes.
  ''' </summary>
  Private Const NUM_ROW_RKG As Integer = 2400


  ''' <summary>
  ''' Holds one entry per language column found in the sheet header, in sheet order.
  ''' </summary>
  Private _availableLanguages As ObservableCollection(Of DeviceLanguage) = Nothing
  ''' <summary>
  ''' The order of this collection sets both the column order of the edit table and the order in
  ''' which languages are written to the device file.
  ''' </summary>
  Private _selectedLanguages As ObservableCollection(Of DeviceLanguage) = Nothing
  ''' <summary>
  ''' Holds the last header column whose name is "English" or "ENG". It is selected automatically on
  ''' load.
  ''' </summary>
  Private _defaultEngLanguage As DeviceLanguage = Nothing
  Private _dataTableAvailableLanguages As DataTable = Nothing
  Private _dataTableEditLanguages As DataTable = Nothing
  ''' <summary>
  ''' Counts the rows whose flags contain LANG. It is the upper limit on how many languages can be
  ''' selected.
  ''' </summary>
  Private _maxDeviceLanguages As Integer = 0
  ''' <summary>
  ''' Holds the distinct font codes in use. Load seeds it with "WE", and it is capped at
  ''' MAX_FONT_CODES_ALLOWED.
  ''' </summary>
  Private _fontCodesList As List(Of String) = Nothing

  ''' <summary>
  ''' Holds the IDs of the LANG rows, in sheet order.
  ''' </summary>
  Private _idLanguagesList As List(Of Integer) = Nothing
  Private _fontsPath As String = Nothing
  Private _isButtonSaveLangEnabled As Boolean = False

  ''' <summary>
  ''' The available-languages table stays Nothing until loadLanguagesFromFile succeeds, so
  ''' DataTableAvailableLanguages must not be read before that.
  ''' </summary>
  Public Sub New(fontsPath As String)
    _dataTableEditLanguages = New DataTable("XlsEditTableLanguages")
    _fontsPath = fontsPath
  End Sub

  Public Property DataTableAvailableLanguages As DataView
    Get
      Return _dataTableAvailableLanguages.DefaultView
    End Get
    Set(ByVal value As DataView)
      ' ToTable copies the view, so later changes to the passed view do not reach the stored
      ' table.
      _dataTableAvailableLanguages = value.ToTable()
      RaisePropertyChanged("DataTableAvailableLanguages")
    End Set
  End Property

  Public Property DataTableEditLanguages As DataView
    Get
      Return _dataTableEditLanguages.DefaultView
    End Get
    Set(ByVal value As DataView)
      _dataTableEditLanguages = value.ToTable()
      RaisePropertyChanged("DataTableEditLanguages")
    End Set
  End Property

  Public Property AvailableLanguages As ObservableCollection(Of DeviceLanguage)
    Get
      Return _availableLanguages
    End Get
    Set(value As ObservableCollection(Of DeviceLanguage))
      _availableLanguages = value
      RaisePropertyChanged("AvailableLanguages")
    End Set
  End Property

  Public Property SelectedLanguages As ObservableCollection(Of DeviceLanguage)
    Get
      Return _selectedLanguages
    End Get
    Set(value As ObservableCollection(Of DeviceLanguage))
      _selectedLanguages = value
      RaisePropertyChanged("SelectedLanguages")
    End Set
  End Property

  Public Property IsButtonSaveLangEnabled As Boolean
    Get
      Return _isButtonSaveLangEnabled
    End Get
    Set(value As Boolean)
      _isButtonSaveLangEnabled = value
      RaisePropertyChanged("IsButtonSaveLangEnabled")
    End Set
  End Property

  Public ReadOnly Property MaxDeviceLanguages() As Integer
    Get
      Return _maxDeviceLanguages
    End Get
  End Property

  ''' <summary>
  ''' Clears the previous state and rebuilds it from the first worksheet. Returns True only if an
  ''' English/ENG column exists. Any exception is logged and makes the result False, but collections
  ''' filled before the failure are kept.
  ''' </summary>
  Public Function loadLanguagesFromFile(ByVal filename As String) As Boolean
    Dim xlWorksheet As ExcelWorksheet
    Dim row As Integer
    Dim col As Integer
    Dim table As DataTable = Nothing
    Dim xlsTableLanguages As DataSet = Nothing
    Dim rows() As Object = Nothing
    Dim langName As String = String.Empty
    Dim fontCode As String = String.Empty
    Dim fontFile As String = String.Empty
    Dim encodingCode As String = String.Empty
    Dim langValue As String = String.Empty
    Dim language As DeviceLanguage = Nothing
    Dim result As Boolean = False
    Dim listArguments As List(Of String) = Nothing

    Try
      _maxDeviceLanguages = 0
      Dim xlPack As ExcelPackage = New ExcelPackage(New IO.FileInfo(filename))
      xlsTableLanguages = New DataSet()
      table = New DataTable("XlsTableLanguages")
      xlWorksheet = xlPack.Workbook.Worksheets.Item(1)

      _availableLanguages = New ObservableCollection(Of DeviceLanguage)()
      _selectedLanguages = New ObservableCollection(Of DeviceLanguage)()
      _fontCodesList = New List(Of String)()

      row = 1
      col = 1
      ' Reads the header row until the first empty cell. Each header text becomes a column name.
      While xlWorksheet.Cells(row, col).Value IsNot Nothing
        langValue = xlWorksheet.Cells(row, col).Value.ToString()
        table.Columns.Add(langValue)

        ' The ID and length columns are typed Integer so that Rows.Find and numeric use work
        ' later.
        If col <= 2 Then
          table.Columns(col - 1).DataType = GetType(Integer)
        End If

        ' Sheet column 5 onward holds language headers of the form "Name - FONT[ - codepage]". For
        ' example, "Greek - el - 1253" gives the name "Greek", font "EL", file "EL_Font.font" and
        ' encoding "1253". Without a third part the encoding is "1252". A header with no "-"
        ' throws and aborts the load.
        If col > 4 Then
          langName = langValue.Split("-"c)(0).Trim()
          fontCode = langValue.Split("-"c)(1).Trim().ToUpper()
          fontFile = String.Format("{0}_Font.font", fontCode)
          encodingCode = If(langValue.Split("-"c).Length > 2, langValue.Split("-"c)(2).Trim(), "1252")

          language = New DeviceLanguage(langName, fontCode, fontFile, encodingCode)
          ' Renaming to Descrizione drops the code page from the name so the column matches later
          ' lookups by Descrizione. Two headers with the same name and font code would collide
          ' here.
          table.Columns(col - 1).ColumnName = language.Descrizione
          If (language.Name.Equals("English", StringComparison.InvariantCultureIgnoreCase) OrElse language.Name.Equals("ENG", StringComparison.InvariantCultureIgnoreCase)) Then
            language.IsDefault = True
            language.IsHidden = True
            _defaultEngLanguage = language
          End If
          _availableLanguages.Add(language)
        End If

        col += 1
      End While

      row += 1

      _idLanguagesList = New List(Of Integer)()
      ' Reads data rows until the ID cell in column 1 is empty. Cells past the header width are
      ' ignored because the array has the header's size.
      While xlWorksheet.Cells(row, 1).Value IsNot Nothing
        col = 1
        ReDim rows(0 To table.Columns.Count - 1)

        For index = 0 To rows.Count - 1
          langValue = xlWorksheet.Cells(row, col).Value

          ' Flags are uppercased and trimmed as a whole cell, then split on ";" and compared
          ' exactly. Each LANG token records the row ID and raises the language limit by one, so a
          ' row with LANG twice counts twice.
          If col = 3 AndAlso langValue IsNot Nothing Then
            listArguments = New List(Of String)()
            listArguments.AddRange(langValue.ToString().ToUpper().Trim().Split(";"c).ToList())
            If listArguments.Count > 0 Then
              For Each arg As String In listArguments
                Select Case arg
                  Case "LANG"
                    _idLanguagesList.Add(xlWorksheet.Cells(row, 1).Value)
                    _maxDeviceLanguages += 1
                  Case "LPAD"
                  Case Else
                End Select
              Next
            End If
          End If

          ' Language texts are cut to the row's length from sheet column 2. For example, "Hello"
          ' with length 3 becomes "Hel".
          If col > 4 Then
            langValue = Truncate(langValue, xlWorksheet.Cells(row, 2).Value)
          End If

          rows(index) = langValue
          col += 1
        Next

        table.Rows.Add(rows)
        row += 1
      End While

      If Not table Is Nothing Then
        ' The table is stored even without an English column, but the load then reports False.
        If Not _defaultEngLanguage Is Nothing Then
          _selectedLanguages.Add(_defaultEngLanguage)
          _fontCodesList.Add("WE")
          result = True
        End If

        xlsTableLanguages.Tables.Add(table)
        _dataTableAvailableLanguages = xlsTableLanguages.Tables("XlsTableLanguages")
      End If

    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
      result = False
    End Try

    Return result
  End Function

  ''' <summary>
  ''' Exports the current edit table with the selection. Failures are only logged.
  ''' </summary>
  Public Sub saveLanguagesToExcel(ByVal filename As String)
    Try
      Downloader.ExportLanguagesDataTableToXls(DataTableEditLanguages.Table, filename, SelectedLanguages)
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
    End Try
  End Sub

  ''' <summary>
  ''' Builds the whole device image in memory and writes it in one step, so any failure (such as a
  ''' missing font file) leaves no file written. Needs loadMeasureToDatagrid first so that edit
  ''' columns line up with SelectedLanguages.
  ''' </summary>
  Public Sub saveLanguagesToTrd(ByVal filename As String)
    Dim sb As StringBuilder = Nothing
    Dim columnsCount As Integer = 0
    Dim dictLanguages As IDictionary(Of String, Integer) = Nothing
    Dim index As Integer = 0
    Dim listPropertiesField As List(Of String) = Nothing
    Dim listFontTypes As List(Of String) = Nothing
    Dim listHexFonts As List(Of String) = Nothing

    Try
      _log.Info(String.Format("Selected font codes: {0}", String.Join(", ", _fontCodesList)))

      sb = New StringBuilder()
      columnsCount = DataTableEditLanguages.Table.Columns.Count

      For Each row As DataRow In DataTableEditLanguages.Table.Rows
        listPropertiesField = New List(Of String)()
        listPropertiesField.AddRange(row.Item("SPECIAL").ToString().ToUpper().Trim().Split(";"c).ToList())

        ' Each text is fitted to 20 characters, converted to the language's code page and ended
        ' with NUL.
        For columnIndex As Integer = START_INDEX_COLUMN_LANGUAGES To columnsCount - 1
          sb.Append(GetStringEncoded(
                    TruncateAndApplyProperties(row(columnIndex).ToString(), 20, listPropertiesField, row("MAXLEN")),
                    If(IsDBNull(row("SPECIAL")), "", row("SPECIAL").ToString().Trim()),
                    SelectedLanguages(columnIndex - START_INDEX_COLUMN_LANGUAGES)))
          sb.Append(vbNullChar)
        Next columnIndex

        ' After a row's texts comes one character whose code is the row's MAXLEN. For example, 12
        ' gives Chr(12).
        sb.Append(Chr(row("MAXLEN")))
      Next row

      ' The trailer is two NULs followed by 34 bytes of 0xFF for large tables, or 76 bytes of 0xFF
      ' otherwise.
      If DataTableEditLanguages.Table.Rows.Count > NUM_ROW_RKG Then
        sb.Append(vbNullChar & vbNullChar & New String(Chr(255), 32) & Chr(255) & Chr(255))
      Else
        sb.Append(vbNullChar & vbNullChar & New String(Chr(255), 76))
      End If

      ' Gives each distinct font code an index in order of first appearance. For example, a
      ' selection of WE, CE, WE gives WE=0 and CE=1.
      dictLanguages = New Dictionary(Of String, Integer)()
      For Each lang As DeviceLanguage In _selectedLanguages
        If Not dictLanguages.ContainsKey(lang.FontCode) Then
          dictLanguages.Add(lang.FontCode, index)
          index += 1
        End If
      Next lang

      ' The font section is written only when the default language is not named "ENG". It also
      ' needs an English language from the load, otherwise the call fails and is logged.
      If Not _defaultEngLanguage.Name.Equals("ENG", StringComparison.InvariantCultureIgnoreCase) Then
        sb.Append(getFontCodesChar(dictLanguages))

        listFontTypes = New List(Of String)()
        listFontTypes.Add(FONT_TYPE_6x8)
        listFontTypes.Add(FONT_TYPE_5x8)

        listHexFonts = New List(Of String)()
        listHexFonts.Add("CY")
        listHexFonts.Add("CE")
        listHexFonts.Add("TK")

        ' With only one font code, the CY and CE files are added for 6x8 and then for 5x8.
        If dictLanguages.Count = 1 Then
          For Each fontType As String In listFontTypes
            sb.Append(File.ReadAllText(getPathFileByFontCode("CY", fontType), Text.Encoding.GetEncoding(1252)))
            sb.Append(File.ReadAllText(getPathFileByFontCode("CE", fontType), Text.Encoding.GetEncoding(1252)))
          Next fontType
        ElseIf dictLanguages.Count = 3 Then
          dictLanguages.Remove("WE")

          For Each fontType As String In listFontTypes
            For Each lang As KeyValuePair(Of String, Integer) In dictLanguages
              sb.Append(File.ReadAllText(getPathFileByFontCode(lang.Key, fontType), Text.Encoding.GetEncoding(1252)))
            Next lang
          Next fontType
        ElseIf dictLanguages.Count = 2 Then
          dictLanguages.Remove("WE")

          For Each lang As KeyValuePair(Of String, Integer) In dictLanguages
            listHexFonts.Remove(lang.Key)
          Next lang

          For Each fontType As String In listFontTypes
            For Each lang As KeyValuePair(Of String, Integer) In dictLanguages
              sb.Append(File.ReadAllText(getPathFileByFontCode(lang.Key, fontType), Text.Encoding.GetEncoding(1252)))
            Next lang

            sb.Append(File.ReadAllText(getPathFileByFontCode(listHexFonts(0), fontType), Text.Encoding.GetEncoding(1252)))
          Next fontType
        End If

        If DataTableEditLanguages.Table.Rows.Count > NUM_ROW_RKG Then
          sb.Append(New String(Chr(255), 4) & Chr(255) & Chr(255) & Chr(255))
        End If
      End If

      ' Writing in 1252 turns each character back into one byte, which keeps the bytes produced by
      ' GetStringEncoded.
      File.WriteAllText(filename, sb.ToString(), Text.Encoding.GetEncoding(1252))
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
    End Try
  End Sub

  ''' <summary>
  ''' Adding a code that is already present changes nothing.
  ''' </summary>
  Public Sub addFontCode(ByVal fontCode As String)
    Try
      If Not _fontCodesList.Contains(fontCode) Then
        _fontCodesList.Add(fontCode)
      End If
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
    End Try
  End Sub

  ''' <summary>
  ''' A code is kept while any selected language still uses it, so the language must be removed from
  ''' SelectedLanguages first.
  ''' </summary>
  Public Sub removeFontCode(ByVal fontCode As String)
    Try
      If Not _selectedLanguages.Any(Function(sl) sl.FontCode = fontCode) AndAlso _fontCodesList.Contains(fontCode) Then
        _fontCodesList.Remove(fontCode)
      End If
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
    End Try
  End Sub

  ''' <summary>
  ''' Returns True for a code already listed, or while fewer than three are listed. For example,
  ''' with [WE, CE, CY], asking for TK gives False and asking for CE gives True.
  ''' </summary>
  Public Function canAddMoreFontCodes(ByVal fontCode As String) As Boolean
    If _fontCodesList.Contains(fontCode) Then
      Return True
    ElseIf (MAX_FONT_CODES_ALLOWED - _fontCodesList.Count) > 0 Then
      Return True
    Else
      Return False
    End If
  End Function

  ''' <summary>
  ''' Returns True while fewer languages are selected than there are LANG rows.
  ''' </summary>
  Public Function canAddMoreLanguages() As Boolean
    Return (_maxDeviceLanguages - _selectedLanguages.Count) > 0
  End Function

  ''' <summary>
  ''' Builds the edit table from the available table by keeping only the selected language columns,
  ''' ordered as selected, and filling in the LANG rows. Returns False and logs on any failure, such
  ''' as a duplicate or missing ID.
  ''' </summary>
  Public Function loadMeasureToDatagrid()
    Dim xlsTableLanguages As DataSet = Nothing
    Dim table As DataTable = Nothing
    Dim index As Integer = 0
    Dim row As DataRow
    Dim maxLen As Integer = 0
    Dim langIndex As Integer = 0
    Dim result As Boolean = False

    Try
      xlsTableLanguages = New DataSet()
      table = New DataTable("XlsEditTableLanguages")
      ' Copy brings both schema and data, so the edit table starts with all sheet texts.
      table = _dataTableAvailableLanguages.Copy()
      table.TableName = "XlsEditTableLanguages"

      ' The key on ID lets Rows.Find locate the LANG rows. Duplicate IDs make this assignment
      ' throw.
      table.PrimaryKey = {table.Columns("ID")}

      ' The loop walks the source table's columns because columns are removed from the copy during
      ' it.
      For Each col As DataColumn In _dataTableAvailableLanguages.Columns
        If index >= START_INDEX_COLUMN_LANGUAGES Then
          If Not _selectedLanguages.Any(Function(sl) sl.Descrizione.Equals(col.ColumnName, StringComparison.InvariantCultureIgnoreCase)) Then
            table.Columns.Remove(table.Columns(col.ColumnName))
          End If
        End If
        index = index + 1
      Next col

      SetColumnsOrder(table, _selectedLanguages)

      langIndex = 0

      ' The n-th LANG row gets the n-th selected language's name in every language column. Fewer
      ' languages than LANG rows may be chosen; the LANG rows past them keep the sheet's texts.
      For Each keyId As Integer In _idLanguagesList
        If langIndex >= _selectedLanguages.Count Then Exit For
        maxLen = 0
        row = table.Rows.Find(keyId)
        maxLen = row("MAXLEN")

        For colName As Integer = START_INDEX_COLUMN_LANGUAGES To table.Columns.Count - 1
          ' The name is right-aligned to the row's MAXLEN. For example, "Greek" with 8 gives "
          ' Greek". A longer name is not shortened.
          row.Item(colName) = _selectedLanguages(langIndex).Name.PadLeft(maxLen, " "c)
        Next colName
        langIndex += 1
      Next keyId

      xlsTableLanguages.Tables.Add(table)
      ' Assigning through the property stores a copy and raises the change notification.
      Me.DataTableEditLanguages = xlsTableLanguages.Tables("XlsEditTableLanguages").DefaultView

      _log.Info(String.Format("Translations correctly loaded to UI grid"))

      IsButtonSaveLangEnabled = True

      result = True
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
      result = False
    End Try

    Return result
  End Function

  ''' <summary>
  ''' Returns each selected language's HeaderLinguaExcel followed by a space, for example "English -
  ''' WE - 1252 ".
  ''' </summary>
  Public Overrides Function ToString() As String
    Dim labelLanguages As String = String.Empty

    For Each _lang As DeviceLanguage In _selectedLanguages
      labelLanguages = labelLanguages + String.Format("{0} ", _lang.HeaderLinguaExcel)
    Next

    Return labelLanguages
  End Function

  ''' <summary>
  ''' Writes one character per selected language holding its font-code index, then three NULs. For
  ''' example, WE, CE, WE gives Chr(0) Chr(1) Chr(0) followed by three NULs.
  ''' </summary>
  Private Function getFontCodesChar(ByVal dictLanguages As Dictionary(Of String, Integer)) As String
    Dim sb As StringBuilder = Nothing

    sb = New StringBuilder()

    For Each lang As DeviceLanguage In _selectedLanguages
      sb.Append(Chr(dictLanguages(lang.FontCode)))
    Next lang

    sb.Append(vbNullChar & vbNullChar & vbNullChar)

    Return sb.ToString()
  End Function

  ''' <summary>
  ''' Takes the first file in the fonts folder that matches the pattern, for example "CE*6x8.font".
  ''' If none matches it throws an IOException, which stops the device file from being written.
  ''' </summary>
  Private Function getPathFileByFontCode(ByVal fontCode As String, ByVal fontType As String) As String
    Dim dirInfo As DirectoryInfo = New DirectoryInfo(_fontsPath)

    Dim fileNames As FileInfo() = dirInfo.GetFiles(fontCode + "*" + fontType + ".font")
    If fileNames.Length > 0 Then
      _log.Info(String.Format("Added Font file: {0} - type {1} to manage font code {2}", fileNames(0).FullName, fontType, fontCode))
      Return fileNames(0).FullName
    Else
      Throw New IO.IOException("Font file for " & fontCode & " font code and type " & fontType & " not found")
    End If
  End Function

  ''' <summary>
  ''' Only "English" (trimmed, case-insensitive) counts as default here, while the load also accepts
  ''' "ENG". A null language is logged and gives False.
  ''' </summary>
  Public Shared Function isDefaultLanguage(ByVal language As DeviceLanguage) As Boolean
    Dim result As Boolean = False

    Try
      result = language.Name.Trim().Equals("English", StringComparison.InvariantCultureIgnoreCase)
    Catch ex As Exception
      _log.Error($"{Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod())} {ex.Message}{vbCrLf}{ex.StackTrace}")
      result = False
    End Try

    Return result
  End Function

  ''' <summary>
  ''' Centres the text using banker's rounding. For example, "abc" with length 8 gives 5 spaces,
  ''' CInt(5.5) = 6, and the result "   abc  ". Text longer than length is returned unchanged.
  ''' </summary>
  Public Shared Function PadBoth(ByVal source As String, ByVal length As Integer) As String
    Dim spaces As Integer = length - source.Length
    Dim padLeft As Integer = CInt(spaces / 2 + source.Length)
    Return source.PadLeft(padLeft).PadRight(length)
  End Function

  ''' <summary>
  ''' For code pages other than 1252, the text is encoded in its own code page and the bytes are
  ''' reread as 1252 characters, so the final 1252 write outputs those same bytes. Rows whose whole
  ''' SPECIAL text is exactly "LANG" are skipped.
  ''' </summary>
  Private Shared Function GetStringEncoded(ByVal testo As String, ByVal type As String, ByVal lang As DeviceLanguage) As String
    Dim strToChange As String = testo

    If Not lang.EncodingCode.Equals("1252", StringComparison.InvariantCultureIgnoreCase) Then
      Select Case type
        Case "LANG"
        Case Else
          strToChange = Encoding.GetEncoding(1252).GetString(Encoding.GetEncoding(CInt(lang.EncodingCode)).GetBytes(testo))
      End Select
    End If
    Return strToChange
  End Function

  ''' <summary>
  ''' First pads or cuts the text to maxLength. LPAD instead right-aligns it within realLength and
  ''' then pads to maxLength. For example, "OK" with realLength 5 gives "   OK" plus 15 spaces. A
  ''' realLength above maxLength yields a longer result, and empty text gives maxLength spaces.
  ''' </summary>
  Public Shared Function TruncateAndApplyProperties(ByVal value As String, ByVal maxLength As Integer, ByVal listProperties As List(Of String), ByVal realLength As Integer) As String
    Dim newValue As String = String.Empty

    If String.IsNullOrEmpty(value) Then
      Return value.PadRight(maxLength, " "c)
    End If

    'If the real lenght is less han maxLength, copy the original string and add padright
    If value.Length <= maxLength Then
      newValue = value.PadRight(maxLength, " "c)
    Else
      newValue = value.Substring(0, maxLength)
    End If

    If listProperties IsNot Nothing AndAlso listProperties.Count > 0 Then
      For Each [property] As String In listProperties
        Select Case [property]
          Case "LPAD"
            If value.Length <= realLength Then
              newValue = value.PadLeft(realLength, " "c).PadRight(maxLength, " "c)
            Else
              newValue = value.Substring(0, realLength).PadRight(maxLength, " "c)
            End If
          Case Else

        End Select
      Next
    End If

    Return newValue
  End Function

  ''' <summary>
  ''' Null or empty text is returned as it is.
  ''' </summary>
  Public Shared Function Truncate(ByVal value As String, ByVal maxLength As Integer) As String
    If String.IsNullOrEmpty(value) Then Return value

    Return If(value.Length <= maxLength, value, value.Substring(0, maxLength))
  End Function

  ''' <summary>
  ''' Moves each language's column to ordinal 4, 5 and so on, in the given order. A language without
  ''' a matching Descrizione column throws.
  ''' </summary>
  Public Shared Sub SetColumnsOrder(ByVal table As DataTable, ByVal languages As ObservableCollection(Of DeviceLanguage))
    Dim index As Integer = START_INDEX_COLUMN_LANGUAGES

    For Each lang As DeviceLanguage In languages
      table.Columns(lang.Descrizione).SetOrdinal(index)
      index = index + 1
    Next
  End Sub

  Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

  Protected Sub RaisePropertyChanged(ByVal propertyName As String)
    RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
  End Sub

End Class

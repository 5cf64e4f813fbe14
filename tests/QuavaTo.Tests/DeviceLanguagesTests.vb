Imports System.IO
Imports OfficeOpenXml
Imports Xunit

''' <summary>
''' The device display languages. A translations workbook is loaded (EditLang), languages are
''' chosen within the device's limits as ViewLanguageSelector's Add and OK do, and the edited grid
''' is saved to Excel and to the TRD file the flash loader writes (SaveLang), with a fonts folder.
''' </summary>
Public Class DeviceLanguagesTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "QuavaToLang" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    ''' <summary>Three LANG rows (so three languages on the device), a plain row and an LPAD row; English is not the first language.</summary>
    Private Function DefaultWorkbook() As String
        Dim fileName As String = Path.Combine(_folder, "Languages_Default.xlsx")
        Dim cells As Object()() = {
            New Object() {"ID", "MAXLEN", "SPECIAL", "NOTE", "Italiano - WE", "English - WE", "Russkij - CY - 1251", "Polski - CE - 1250", "Turkce - TK - 1254"},
            New Object() {1, 10, "LANG", "Language 1", "Italiano", "English", "Russkij", "Polski", "Turkce"},
            New Object() {2, 10, "LANG", "Language 2", "Italiano", "English", "Russkij", "Polski", "Turkce"},
            New Object() {3, 10, "LANG", "Language 3", "Italiano", "English", "Russkij", "Polski", "Turkce"},
            New Object() {10, 5, "", "Speed", "Velocita", "Speed!", "Скорость", "Prędkość", "Hız"},
            New Object() {11, 5, "LPAD", "Power", "kW", "kW", "кВт", "kW", "kW"}}
        Using package As New ExcelPackage(New FileInfo(fileName))
            Dim sheet As ExcelWorksheet = package.Workbook.Worksheets.Add("Languages")
            For row As Integer = 0 To cells.Length - 1
                For col As Integer = 0 To cells(row).Length - 1
                    sheet.Cells(row + 1, col + 1).Value = cells(row)(col)
                Next
            Next
            package.Save()
        End Using
        Return fileName
    End Function

    ''' <summary>ViewModelLanguageSelector.Add_Execute for one available language.</summary>
    Private Shared Sub Add(languages As DeviceLanguages, name As String)
        Dim language As DeviceLanguage = languages.AvailableLanguages.First(Function(l) l.Name = name)
        Assert.True(languages.canAddMoreLanguages())
        Assert.True(languages.canAddMoreFontCodes(language.FontCode))
        languages.SelectedLanguages.Add(language)
        languages.addFontCode(language.FontCode)
    End Sub

    Private Shared Function Cell(languages As DeviceLanguages, id As Integer, column As String) As String
        Return languages.DataTableEditLanguages.Table.Select($"ID = {id}")(0)(column).ToString()
    End Function

    Private Function EditedLanguages() As DeviceLanguages
        Dim languages As New DeviceLanguages(Path.Combine(_folder, "Fonts"))
        Assert.True(languages.loadLanguagesFromFile(DefaultWorkbook()))
        Assert.Equal(3, languages.MaxDeviceLanguages)
        Assert.Equal({"English"}, languages.SelectedLanguages.Select(Function(l) l.Name).ToArray())
        Add(languages, "Russkij")
        Add(languages, "Polski")
        Assert.True(languages.loadMeasureToDatagrid())
        Return languages
    End Function

    <Fact>
    Public Sub ChosenLanguagesAreEditedSavedToExcelAndLoadedBack()
        Dim languages As DeviceLanguages = EditedLanguages()
        ' The device holds three languages and three font codes: a fourth code is refused, a held one is not.
        Assert.False(languages.canAddMoreLanguages())
        Assert.False(languages.canAddMoreFontCodes("TK"))
        Assert.True(languages.canAddMoreFontCodes("CY"))

        ' The grid keeps the chosen languages only, in the order chosen; LANG rows name them.
        Assert.Equal({"ID", "MAXLEN", "SPECIAL", "NOTE", "English - WE", "Russkij - CY", "Polski - CE"},
                     languages.DataTableEditLanguages.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
        Assert.Equal("   Russkij", Cell(languages, 2, "English - WE"))
        ' Texts longer than the row's MAXLEN were cut at load.
        Assert.Equal("Скоро", Cell(languages, 10, "Russkij - CY"))

        Dim edited As String = Path.Combine(_folder, "Languages_Edited.xlsx")
        languages.saveLanguagesToExcel(edited)
        Dim again As New DeviceLanguages(Path.Combine(_folder, "Fonts"))
        Assert.True(again.loadLanguagesFromFile(edited))
        Assert.Equal({"English - WE - 1252", "Russkij - CY - 1251", "Polski - CE - 1250"},
                     again.AvailableLanguages.Select(Function(l) l.HeaderLinguaExcel).ToArray())
        Assert.Equal(3, again.MaxDeviceLanguages)
        Assert.Equal("Prędk", again.DataTableAvailableLanguages.Table.Select("ID = 10")(0)("Polski - CE").ToString())
        Assert.Equal("    Polski", again.DataTableAvailableLanguages.Table.Select("ID = 3")(0)("English - WE").ToString())

        ' Fewer languages than LANG rows: the LANG rows past them keep the sheet's texts.
        Dim fewer As New DeviceLanguages(Path.Combine(_folder, "Fonts"))
        Assert.True(fewer.loadLanguagesFromFile(Path.Combine(_folder, "Languages_Default.xlsx")))
        Add(fewer, "Polski")
        Assert.True(fewer.loadMeasureToDatagrid())
        Assert.Equal("    Polski", Cell(fewer, 2, "English - WE"))
        Assert.Equal("English", Cell(fewer, 3, "English - WE"))
    End Sub

    <Fact>
    Public Sub TrdFileHoldsTwentyCharacterTextsInEachCodePageThenTheFontsOfTheChosenCodes()
        Dim fonts As String = Path.Combine(_folder, "Fonts")
        Directory.CreateDirectory(fonts)
        File.WriteAllBytes(Path.Combine(fonts, "CY_6x8.font"), {&HC1, 1})
        File.WriteAllBytes(Path.Combine(fonts, "CE_6x8.font"), {&HC2, 2})
        File.WriteAllBytes(Path.Combine(fonts, "CY_5x8.font"), {&HC3, 3})
        File.WriteAllBytes(Path.Combine(fonts, "CE_5x8.font"), {&HC4, 4})
        File.WriteAllBytes(Path.Combine(fonts, "TK_6x8.font"), {9})

        Dim trd As String = Path.Combine(_folder, "Languages_Edited.trd")
        EditedLanguages().saveLanguagesToTrd(trd)
        Dim bytes As Byte() = File.ReadAllBytes(trd)

        ' Five rows of three 20-character texts, each ended by a null, and the row's MAXLEN.
        Dim latin1 = Text.Encoding.GetEncoding(1252)
        Assert.Equal(latin1.GetBytes("   English".PadRight(20) & vbNullChar), bytes.Take(21).ToArray())
        Assert.Equal(10, bytes(63))
        Assert.Equal(Text.Encoding.GetEncoding(1251).GetBytes("Скоро".PadRight(20)), bytes.Skip(192 + 21).Take(20).ToArray())
        Assert.Equal(Text.Encoding.GetEncoding(1250).GetBytes("Prędk".PadRight(20)), bytes.Skip(192 + 42).Take(20).ToArray())
        Assert.Equal(5, bytes(255))
        ' LPAD rows are right-aligned in MAXLEN.
        Assert.Equal(Text.Encoding.GetEncoding(1251).GetBytes("  кВт".PadRight(20)), bytes.Skip(256 + 21).Take(20).ToArray())

        ' Trailer, one font slot per language (WE 0, CY 1, CE 2), then the CY and CE fonts, 6x8 before 5x8.
        Dim tail As Byte() = bytes.Skip(320).ToArray()
        Assert.Equal(New Byte() {0, 0}.Concat(Enumerable.Repeat(CByte(255), 76)).
                         Concat({0, 1, 2, 0, 0, 0}).Concat({&HC1, 1, &HC2, 2, &HC3, 3, &HC4, 4}).ToArray(), tail)
    End Sub

    <Fact>
    Public Sub LongTextsAreCutToTheirFieldOrToMaxlenUnderLpadAndEmptyOnesBecomeSpaces()
        Assert.Equal("ABCDE", DeviceLanguages.TruncateAndApplyProperties("ABCDEFG", 5, Nothing, 5))
        Assert.Equal("ABC  ", DeviceLanguages.TruncateAndApplyProperties("ABCDEF", 5, New List(Of String) From {"LPAD"}, 3))
        Assert.Equal("     ", DeviceLanguages.TruncateAndApplyProperties("", 5, New List(Of String) From {"LPAD"}, 3))
    End Sub
End Class

Imports System.IO
Imports Ionic.Zip
Imports Xunit

''' <summary>
''' The project folder zipped as ViewModelProject.SavePrjFolder_Execute zips it, then listed and
''' partly extracted through FileSelector as ImportPrjFolder and OKFileSelector use it.
''' The info page text saved and loaded (InfoPage, as SaveInfoPage/ImportInfoPage and the
''' INFO_TEXT_WRITE buffer use it). The file names a device keeps for its logo and info page are
''' in ModelTests.
''' </summary>
Public Class ProjectFolderTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "QuavaToPrj" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    <Fact>
    Public Sub ProjectFolderZipIsListedByTypeAndOnlyTheChosenFilesAreExtracted()
        Dim project As String = Path.Combine(_folder, "Project")
        Directory.CreateDirectory(Path.Combine(project, "Old"))
        File.WriteAllBytes(Path.Combine(project, "Logo.bmp"), {66, 77, 1, 2})
        File.WriteAllText(Path.Combine(project, "Sensors.sns"), "sensors")
        File.WriteAllText(Path.Combine(project, "Protections.pro"), "protections")
        File.WriteAllText(Path.Combine(project, "Infopage.ipg"), "info")
        File.WriteAllText(Path.Combine(project, "Notes.txt"), "notes")
        File.WriteAllText(Path.Combine(project, "Old", "Old.sns"), "old")

        ' SavePrjFolder_Execute: the files directly in the folder, each at the root of the zip.
        Dim zipName As String = Path.Combine(_folder, "Prj.zip")
        Using zip As New ZipFile()
            For Each prjFile As String In Directory.GetFiles(project)
                zip.AddFile(New FileInfo(prjFile).FullName, "")
            Next
            zip.Save(zipName)
        End Using

        Dim selector As New FileSelector()
        Assert.True(selector.loadFilesFromZip(zipName))
        Assert.Equal({"INFOPAGE - Infopage.ipg", "LOGO - Logo.bmp", "PROTECTION - Protections.pro", "SENSOR - Sensors.sns", "TXT File - Notes.txt"},
                     selector.AvailableFiles.Select(Function(f) f.Descrizione).OrderBy(Function(d) d, StringComparer.Ordinal).ToArray())

        ' The user picks the sensors and the logo; OK extracts them into the save folder.
        For Each tag As String In {"SENSOR", "LOGO"}
            selector.SelectedFiles.Add(selector.AvailableFiles.First(Function(f) f.Tag = tag))
        Next
        Dim saveFolder As String = Path.Combine(_folder, "Imported")
        Directory.CreateDirectory(saveFolder)
        Assert.True(selector.unzipFilesFromZip(saveFolder))
        Assert.Equal({"Logo.bmp", "Sensors.sns"}, Directory.GetFiles(saveFolder).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToArray())
        Assert.Equal(New Byte() {66, 77, 1, 2}, File.ReadAllBytes(Path.Combine(saveFolder, "Logo.bmp")))
        Assert.Equal("sensors", File.ReadAllText(Path.Combine(saveFolder, "Sensors.sns")))
        ' The lists are spent after an extraction, and a file that is no zip is refused.
        Assert.False(selector.unzipFilesFromZip(saveFolder))
        Assert.False(New FileSelector().loadFilesFromZip(Path.Combine(project, "Notes.txt")))
    End Sub

    <Fact>
    Public Sub ZipEntryLeadingOutOfTheSaveFolderIsNotExtracted()
        Dim zipName As String = Path.Combine(_folder, "Other.zip")
        Using zip As New ZipFile()
            zip.AddEntry("../Outside.txt", "x")
            zip.AddEntry("Inside.txt", "y")
            zip.Save(zipName)
        End Using
        Dim saveFolder As String = Path.Combine(_folder, "Save")
        Directory.CreateDirectory(saveFolder)

        Dim selector As New FileSelector()
        Assert.True(selector.loadFilesFromZip(zipName))
        For Each f As FileClass In selector.AvailableFiles
            selector.SelectedFiles.Add(f)
        Next
        Assert.True(selector.unzipFilesFromZip(saveFolder))
        Assert.True(File.Exists(Path.Combine(saveFolder, "Inside.txt")))
        Assert.False(File.Exists(Path.Combine(_folder, "Outside.txt")))
    End Sub

    <Fact>
    Public Sub InfoPageTextIsSavedLoadedAndPackedForTheDevice()
        ' The text box hands the typed text, CRLF between rows, to AllRows.
        Dim typed As New InfoPage()
        typed.AllRows = "QUAVATO" & vbCrLf & vbCrLf & "SERVICE 24H" & vbCrLf & "TEL 0123"
        Dim fileName As String = Path.Combine(_folder, "Infopage.ipg")
        Assert.True(typed.save(fileName))

        Dim loaded As New InfoPage()
        loaded.load(fileName)
        Assert.Equal({"QUAVATO", "", "SERVICE 24H", "TEL 0123", "", "", "", ""},
                     {loaded.Row1, loaded.Row2, loaded.Row3, loaded.Row4, loaded.Row5, loaded.Row6, loaded.Row7, loaded.Row8})

        ' INFO_TEXT_WRITE: eight rows of 20 characters, one character in the second byte of each register.
        Dim buffer As Byte() = loaded.Buffer
        Assert.Equal(320, buffer.Length)
        Assert.Equal(New Byte() {0, AscW("Q"c), 0, AscW("U"c)}, buffer.Take(4).ToArray())
        Assert.Equal(AscW(" "c), buffer(41))
        Assert.Equal(AscW("S"c), buffer(81))
        Assert.Equal(AscW(" "c), buffer(319))

        ' A file written elsewhere: only eight rows are read, each cut to 20 characters and trimmed.
        Dim longFile As String = Path.Combine(_folder, "Long.ipg")
        File.WriteAllLines(longFile, Enumerable.Range(1, 10).Select(Function(i) $"  ROW {i} ".PadRight(25, "X"c)))
        Dim cut As New InfoPage()
        cut.load(longFile)
        Assert.Equal("ROW 1 XXXXXXXXXXXX", cut.Row1)
        Assert.Equal("ROW 8 XXXXXXXXXXXX", cut.Row8)
        Assert.Equal(320, cut.Buffer.Length)
    End Sub

    <Fact>
    Public Sub InfoPageTextTypedPastTwentyCharactersGoesOnInTheNextRow()
        Dim typed As New InfoPage()
        typed.AllRows = "ABCDEFGHIJKLMNOPQRSTUV" & vbCrLf & "NEXT"

        Assert.Equal({"ABCDEFGHIJKLMNOPQRST", "UV", "NEXT"}, {typed.Row1, typed.Row2, typed.Row3})
        Dim buffer As Byte() = typed.Buffer
        Assert.Equal(320, buffer.Length)
        Assert.Equal(AscW("U"c), buffer(41))
    End Sub

End Class

' Lists the files inside a zip archive and then extracts a chosen subset to a folder, exposing
' both lists and an OK-button flag for data binding. loadFilesFromZip must run first: it stores
' the archive path and fills the available list with one tagged entry per file. The caller then
' puts chosen entries into SelectedFiles. unzipFilesFromZip reopens the stored path and extracts
' only entries that match a selected name and stay inside the target folder. On success it drops
' both lists.
Imports System.Reflection
Imports Common.Utility
Imports System.Collections.ObjectModel
Imports Common
Imports System.ComponentModel
Imports Ionic.Zip

Public Class FileSelector
    Implements INotifyPropertyChanged

    Private Shared ReadOnly _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    ''' <summary>
    ''' Both lists start empty, so binding and ToString have a collection to work on before any
    ''' archive is loaded.
    ''' </summary>
    Public Sub New()
        _availableFiles = New ObservableCollection(Of FileClass)
        _selectedFiles = New ObservableCollection(Of FileClass)
    End Sub

    Private _availableFiles As ObservableCollection(Of FileClass) = Nothing
    Public Property AvailableFiles As ObservableCollection(Of FileClass)
        Get
            Return _availableFiles

        End Get
        Set(ByVal value As ObservableCollection(Of FileClass))
            _availableFiles = value
            RaisePropertyChanged("AvailableFiles")
        End Set
    End Property

    Private _selectedFiles As ObservableCollection(Of FileClass) = Nothing
    Public Property SelectedFiles As ObservableCollection(Of FileClass)
        Get
            Return _selectedFiles
        End Get
        Set(ByVal value As ObservableCollection(Of FileClass))
            _selectedFiles = value
            RaisePropertyChanged("SelectedFiles")
        End Set
    End Property

    Private _isButtonOkEnabled As Boolean = False
    Public Property IsButtonOkEnabled As Boolean
        Get
            Return _isButtonOkEnabled
        End Get
        Set
            _isButtonOkEnabled = Value
            RaisePropertyChanged("IsButtonOkEnabled")
        End Set
    End Property

    Private _zipFileName As String = String.Empty

    Public Function loadFilesFromZip(ByVal zipFilename As String) As Boolean

        Try

            _zipFileName = zipFilename

            ' Writes the field directly, so the AvailableFiles setter and its PropertyChanged
            ' notification are not triggered here.
            _availableFiles = New ObservableCollection(Of FileClass)

            Using zip1 As New ZipFile(zipFilename)

                For Each e As ZipEntry In zip1.Entries
                    ' Directory entries are skipped. Each file keeps its full path inside the
                    ' archive as its Name, which unzipFilesFromZip later compares against.
                    If Not e.IsDirectory Then
                        _availableFiles.Add(New FileClass(e.FileName, GetFileType(e.FileName)))
                    End If
                Next
                zip1.Dispose()
            End Using

            Return True
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try

    End Function

    Public Function unzipFilesFromZip(ByVal saveFolder As String) As Boolean

        Try
            ' Uses the path stored by loadFilesFromZip; the archive is opened again rather than
            ' kept open between calls.
            Using zip1 As New ZipFile(_zipFileName)
                For Each e As ZipEntry In zip1.Entries
                    If Not e.IsDirectory Then
                        ' An entry is extracted only when some selected FileClass has a Name equal
                        ' to the entry's path.
                        If _selectedFiles.Any(Function(x) x.Name = e.FileName) Then
                            ' An entry such as "../x.txt" resolves above the folder, so it is
                            ' logged and skipped rather than extracted.
                            If IsInsideFolder(saveFolder, e.FileName) Then
                                ' Files already present in the folder are replaced without
                                ' prompting.
                                e.Extract(saveFolder, ExtractExistingFileAction.OverwriteSilently)
                            Else
                                _log.Warn($"{whoIAm(MethodBase.GetCurrentMethod)} entry {e.FileName} skipped: it resolves outside the destination folder")
                            End If
                        End If
                    End If
                Next

                zip1.Dispose()
            End Using

            ' The lists are released only after a full pass succeeds; if an exception occurs, they
            ' stay as they were.
            _availableFiles = Nothing
            _selectedFiles = Nothing

            Return True
        Catch ex As Exception
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return False
        End Try

    End Function

    Private Shared Function IsInsideFolder(ByVal folder As String, ByVal entryName As String) As Boolean
        ' A null or empty folder is treated as the current directory.
        Dim baseFull As String = System.IO.Path.GetFullPath(If(String.IsNullOrEmpty(folder), ".", folder))
        ' Without the trailing separator, "C:\out" would wrongly count as containing
        ' "C:\outside\f.txt".
        If Not baseFull.EndsWith(System.IO.Path.DirectorySeparatorChar.ToString()) Then
            baseFull &= System.IO.Path.DirectorySeparatorChar
        End If
        Dim target As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(baseFull, entryName))
        ' GetFullPath has already resolved ".." segments, so a plain prefix test, ignoring case,
        ' decides containment.
        Return target.StartsWith(baseFull, StringComparison.OrdinalIgnoreCase)
    End Function

    Public Function GetFileType(ByVal fileName As String) As String
        Dim ext As String = String.Empty
        Dim tag As String = String.Empty

        Try

            ' Names with no dot get an empty tag.
            If fileName.Contains(".") Then
                ' Only the text after the last dot counts: "logo.v2.bmp" gives "BMP" and tag
                ' "LOGO", while "data.xyz" gives "XYZ File".
                ext = fileName.Split("."c).Last().ToUpper()

                Select Case ext
                    Case "SNS"
                        tag = "SENSOR"
                    Case "PRO"
                        tag = "PROTECTION"
                    Case "IPG"
                        tag = "INFOPAGE"
                    Case "BMP"
                        tag = "LOGO"
                    Case Else
                        tag = ext & " File"
                End Select
            End If

        Catch ex As Exception
            ' A null fileName fails at Contains and ends here, returning an empty tag.
            _log.Error($"{whoIAm(MethodBase.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            Return String.Empty
        End Try

        Return tag

    End Function

    ''' <summary>
    ''' Joins selected names, each followed by a space, so "a.sns" and "b.pro" give "a.sns b.pro ".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ris As String = String.Empty

        For Each f As FileClass In _selectedFiles
            ris = ris & $"{f.Name} "
        Next

        Return ris
    End Function


    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Each property setter calls this, so bound views refresh when a list or the flag is replaced.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class

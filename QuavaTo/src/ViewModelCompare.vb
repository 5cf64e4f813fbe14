' Turns a parameter comparison result into fixed-width text lines for a window, then lets the user
' save that text as a .txt file, export the raw result as an .xlsx file, or close the window. The
' constructor reads the result from Application.InteractionLayer and builds the text before it
' creates the commands. The download command can run only once that text is non-empty. Every
' action logs its exceptions through _log and does not rethrow them, so a failure leaves the
' window open.
Imports Common

Public Class ViewModelCompare
Inherits BaseViewModel


#Region "Properties"

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so DownloadDiffXls_CanExecute can read Length
    ''' even if building the text fails.
    ''' </summary>
    Private _txtComparingParametersResult As String = String.Empty
    Public Property TxtComparingParametersResult As String
        Get
            Return _txtComparingParametersResult
        End Get
        Set(value As String)
            _txtComparingParametersResult = value
            ' Raising the change notification lets the bound view refresh when compringResultToTxt
            ' fills the text.
            RaisePropertyChanged("TxtComparingParametersResult")
        End Set
    End Property

    Private _downloadDiffXls As Common.DelegateCommand
    Public ReadOnly Property DownloadDiffXls As Common.DelegateCommand
        Get
            Return _downloadDiffXls
        End Get
    End Property

    Private _compareClose As Common.DelegateCommand
    Public ReadOnly Property CompareClose As Common.DelegateCommand
        Get
            Return _compareClose
        End Get
    End Property

    Private _compareSave As Common.DelegateCommand
    Public ReadOnly Property CompareSave As Common.DelegateCommand
        Get
            Return _compareSave
        End Get
    End Property
#End Region

    Public Sub New()
        MyBase.New("ViewModelCompare", Application.InteractionLayer.getResource("20027"))


        Try

            _comparingParametersResult = Application.InteractionLayer.ComparingParametersResult
            ' The text is built before the commands exist, so the first CanExecute query already
            ' sees the final text.
            compringResultToTxt()


            _downloadDiffXls = New Common.DelegateCommand(Sub() DownloadDiffXls_Execute(),
                                                          Function() DownloadDiffXls_CanExecute())

            _compareClose = New Common.DelegateCommand(Sub() CompareClose_Execute(),
                                                       Function() CompareClose_CanExecute())

            _compareSave = New Common.DelegateCommand(Sub() CompareSave_Execute(),
                                                         Function() CompareSave_CanExecute())


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


#Region "Methods"

    'Download diff parametri
    Public Function DownloadDiffXls_CanExecute() As Boolean

        ' Exporting is offered only when the comparison produced at least one text line.
        Return TxtComparingParametersResult.Length > 0
    End Function
    Public Sub DownloadDiffXls_Execute()

        Try
            Dim wfd As Microsoft.Win32.FileDialog
            wfd = New Microsoft.Win32.SaveFileDialog
            ' The dialog opens in the folder last chosen by the user, and a confirmed save updates
            ' that folder for the next dialog.
            wfd.InitialDirectory = UserDefaultSaveFolder
            ' The suggested name is a yyyyMMddHHmmss timestamp, then the device's CodiceModello,
            ' then a fixed suffix, so repeated exports do not collide.
            wfd.FileName = String.Format("{0}_{1}_settingCompareResult.xlsx", String.Format("{0:yyyyMMddHHmmss}", DateTime.Now), _device.CodiceModello)
            wfd.DefaultExt = ".xlsx"
            wfd.Filter = "Excel files (*.xlsx)|*.xlsx"
            If wfd.ShowDialog() Then
                UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(wfd.FileName)
                ' The Excel file is built from the raw comparison result, not from the formatted
                ' text.
                Downloader.downloadParametersDiffXls(_comparingParametersResult, wfd.FileName)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    'chiude finestra
    Public Function CompareClose_CanExecute() As Boolean
        Return True
    End Function
    Public Sub CompareClose_Execute()

        Application.InteractionLayer.closeWindows(GetType(ViewCompare))

    End Sub


    'Esporta in file txt il contenuto della comparazione
    Public Function CompareSave_CanExecute() As Boolean
        Return True
    End Function
    Public Sub CompareSave_Execute()
        Try

            Dim wfd As Microsoft.Win32.FileDialog
            wfd = New Microsoft.Win32.SaveFileDialog
            wfd.InitialDirectory = UserDefaultSaveFolder
            wfd.FileName = String.Format("{0}_{1}_settingCompareResult.txt", String.Format("{0:yyyyMMddHHmmss}", DateTime.Now), _device.CodiceModello)
            wfd.DefaultExt = ".txt"
            wfd.Filter = "Text documents (*.txt)|*.txt"
            If wfd.ShowDialog() Then
                UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(wfd.FileName)
                ' The text is written exactly as shown on screen, replacing any existing file with
                ' the same name.
                System.IO.File.WriteAllText(wfd.FileName, TxtComparingParametersResult)
            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub

    Private Sub compringResultToTxt()
        Dim myStr As New System.Text.StringBuilder

        Try
            If _comparingParametersResult Is Nothing Then
                TxtComparingParametersResult = String.Empty
            End If

            ' Each key is the device-side parameter. Its value is either a String that names the
            ' side lacking the parameter, or the Parameter read from the file. Entries whose value
            ' is any other type produce no line.
            For Each keyValue In _comparingParametersResult
                If TypeOf (keyValue.Value) Is String Then
                    Dim val = String.Empty
                    If keyValue.Key.Value IsNot Nothing Then
                        ' Numeric values are right-aligned in six characters, so a Value of 5
                        ' becomes five spaces then "5". Text values are instead left-aligned with
                        ' PadRight.
                        val = Convert.ToDecimal(keyValue.Key.Value).ToString.PadLeft(6, " ")
                    Else
                        val = If(String.IsNullOrEmpty(keyValue.Key.ValueStr), "", keyValue.Key.ValueStr.PadRight(6, " "))
                    End If
                    ' The code is padded to ten characters so the columns line up. For example,
                    ' code "P1" appears as "P1" followed by eight spaces.
                    myStr.Append(String.Format("Parameter Code {0} : Value   {1}  ******  NONEXISTENT PARAMETER ON {2}{3}", keyValue.Key.CodiceParametro.PadRight(10, " "), val, keyValue.Value.ToString(), Environment.NewLine))
                Else
                    If TypeOf (keyValue.Value) Is Parameter Then
                        Dim fp As Parameter = CType(keyValue.Value, Parameter)
                        Dim val = String.Empty
                        Dim valFile = String.Empty

                        If keyValue.Key.Value IsNot Nothing Then
                            val = Convert.ToDecimal(keyValue.Key.Value).ToString.PadLeft(6, " ")
                            ' CObj lets If mix a Decimal and a String. A file parameter without a
                            ' numeric value therefore shows as six blanks.
                            valFile = If(fp.Value IsNot Nothing, CObj(Convert.ToDecimal(fp.Value)), "").ToString.PadLeft(6, " ")
                        Else
                            val = If(String.IsNullOrEmpty(keyValue.Key.ValueStr), "", keyValue.Key.ValueStr.PadRight(6, " "))
                            valFile = If(String.IsNullOrEmpty(fp.ValueStr), "", fp.ValueStr.PadRight(6, " "))
                        End If

                        ' Each line shows the device value, then the file value, each formatted in
                        ' the same way.
                        myStr.Append(String.Format("Parameter Code {0} : Value   DEVICE {1} | FILE {2}{3}", keyValue.Key.CodiceParametro.PadRight(10, " "), val, valFile, Environment.NewLine))
                    End If
                End If

            Next
            ' The property is assigned once, after the loop, so the view receives a single change
            ' notification for the whole text.
            TxtComparingParametersResult = myStr.ToString()

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
        End Try

    End Sub
#End Region

End Class

Imports System.Windows
Imports System.Windows.Controls

Imports log4net

Public Class ViewDriver
  Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

  ''' <summary>
  ''' Costruttore
  ''' </summary>
  Public Sub New()

    ' Chiamata richiesta dalla finestra di progettazione.
    InitializeComponent()

  End Sub

  ''' <summary>
  ''' This follows the same pattern as ViewCulture, plus the download caption, and the XAML binds
  ''' ButtonDownload to DownloadOk on this view model. A failure is only logged, which leaves
  ''' the window open with blank captions.
  ''' </summary>
  Private Sub ViewDriver_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
    Try
      Dim viewModelDriver As New ViewModelDriver
      Me.DataContext = viewModelDriver

      LabelTitle.Content = Application.InteractionLayer.getResource("1067")
      ButtonCancel.Content = Application.InteractionLayer.getResource("191")
      ButtonImport.Content = Application.InteractionLayer.getResource("354")
      ButtonDownload.Content = Application.InteractionLayer.getResource("1021")

    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

End Class

' Window code-behind that, once loaded, gives itself a new ViewModelCulture as data context and
' fills its title and two button captions from the interaction layer's resource table; any error
' along the way is only logged.
Imports System.Windows
Imports System.Windows.Controls

Imports log4net

Public Class ViewCulture
  Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

  ''' <summary>
  ''' Costruttore
  ''' </summary>
  Public Sub New()

    ' Chiamata richiesta dalla finestra di progettazione.
    InitializeComponent()

  End Sub

  Private Sub ViewCulture_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded
    Try
      Dim viewModelCulture As New ViewModelCulture
      ' The view model is created on Loaded rather than in the constructor, so each Loaded event
      ' builds a fresh one.
      Me.DataContext = viewModelCulture

      LabelTitle.Content = Application.InteractionLayer.getResource("1064")
      ButtonCancel.Content = Application.InteractionLayer.getResource("191")
      ButtonImport.Content = Application.InteractionLayer.getResource("354")
    Catch ex As Exception
      _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
    End Try
  End Sub

End Class

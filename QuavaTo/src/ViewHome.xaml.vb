Imports System.Reflection
Imports System.Windows

Imports log4net

''' <summary>
''' Home window code-behind; the view model and captions are set on Loaded, not in the constructor.
''' </summary>
Public Class ViewHome

	' Classe di Log
	Private Shared ReadOnly _log As ILog = LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

	Private _viewModel As ViewModelHome

	Public Sub New()
		' La chiamata è richiesta dalla finestra di progettazione.
		InitializeComponent()

		' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
	End Sub

	Private Sub ViewHome_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
		Try
			_viewModel = New ViewModelHome()
			Me.DataContext = _viewModel

			' Each label sits under the button in the same column above, so captions follow that
			' column order.
			Me.LabelPage.Content = Application.InteractionLayer.getResource("954")
			Me.LabelCommand.Content = Application.InteractionLayer.getResource("955")
			Me.LabeParameter.Content = Application.InteractionLayer.getResource("978")
			Me.LabelEvent.Content = Application.InteractionLayer.getResource("431")
			Me.LabelAlarm.Content = Application.InteractionLayer.getResource("436")
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub


End Class

''' <summary>
''' Home page view model that only passes its name and localized title.
''' </summary>
Public Class ViewModelHome
	Inherits BaseViewModel

	Public Sub New()
		MyBase.New("ViewModelHome", Application.InteractionLayer.getResource("1069"))
	End Sub

End Class

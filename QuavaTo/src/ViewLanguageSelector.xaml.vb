' Window code-behind and view model that let the user move device languages between an available
' list and a selected list. On load, the view creates its view model, makes it the data context,
' and fills the title and button captions from resource strings. Add and Remove read
' DeviceLanguage and DeviceLanguageSelected and change the shared
' DeviceLanguages.SelectedLanguages collection, keeping its font-code tally in step with each
' change. OK accepts only when the selection count equals DeviceLanguages.MaxDeviceLanguages, then
' loads translations into the grid and closes the window. The load handler, the constructor and
' the command bodies log any exception instead of letting it escape.
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows
Imports Common
Imports Common.Utility

Public Class ViewLanguageSelector

    Private _log As log4net.ILog = log4net.LogManager.GetLogger(MethodBase.GetCurrentMethod().DeclaringType)

    Private _viewModel As ViewModelLanguageSelector

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Each time Loaded fires, a new view model is created and replaces the data context, so any
    ''' state held by an earlier view model is dropped.
    ''' </summary>
    Private Sub ViewLanguageSelector_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try
            _viewModel = New ViewModelLanguageSelector
            Me.DataContext = _viewModel
            LabelTitle.Content = Application.InteractionLayer.getResource("20100")
            ButtonAdd.Content = Application.InteractionLayer.getResource("236")
            ButtonRemove.Content = Application.InteractionLayer.getResource("237")
            ButtonCancel.Content = Application.InteractionLayer.getResource("782")
            ButtonOk.Content = Application.InteractionLayer.getResource("192")

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the other list's selection means at most one of the two lists shows a highlighted
    ''' item at a time.
    ''' </summary>
    Private Sub ListBoxLanguages_GotFocus(sender As Object, e As RoutedEventArgs) Handles ListBoxLanguages.GotFocus
        ListBoxSelectedLanguages.SelectedIndex = -1
    End Sub

    Private Sub ListBoxSelectedLanguages_GotFocus(sender As Object, e As RoutedEventArgs) Handles ListBoxSelectedLanguages.GotFocus
        ListBoxLanguages.SelectedIndex = -1
    End Sub
End Class

Public Class ViewModelLanguageSelector
    Inherits BaseViewModel

    Private _add As DelegateCommand
    Private _remove As DelegateCommand
    Private _cancel As DelegateCommand
    Private _ok As DelegateCommand

    Public ReadOnly Property Add As DelegateCommand
        Get
            Return _add
        End Get
    End Property

    Public ReadOnly Property Remove As DelegateCommand
        Get
            Return _remove
        End Get
    End Property

    Public ReadOnly Property CancelCommand As DelegateCommand
        Get
            Return _cancel
        End Get
    End Property

    Public ReadOnly Property OK As DelegateCommand
        Get
            Return _ok
        End Get
    End Property

    Public Sub New()
        MyBase.New("ViewModelLanguageSelector", Application.InteractionLayer.getResource("20100"))
        Try
            _add = New DelegateCommand(AddressOf Add_Execute, AddressOf Add_CanExecute)
            _remove = New DelegateCommand(AddressOf Remove_Execute, AddressOf Remove_CanExecute)
            _cancel = New DelegateCommand(AddressOf Cancel_Execute, AddressOf Cancel_CanExecute)
            _ok = New DelegateCommand(AddressOf Ok_Execute, AddressOf Ok_CanExecute)


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try


    End Sub

    ''' <summary>
    ''' The CanExecute functions all return True, so the buttons stay enabled and every guard lives
    ''' inside the Execute methods.
    ''' </summary>
    Public Function Add_CanExecute() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' Adds the chosen language only if the language limit allows it, its font code still fits, and
    ''' no selected entry has the same Descrizione. When the language limit is reached it does
    ''' nothing and shows no message.
    ''' </summary>
    Public Sub Add_Execute()
        Dim found = False
        Try
            If DeviceLanguage Is Nothing Then Exit Sub
            If DeviceLanguages.canAddMoreLanguages Then

                ' The font-code check runs before the duplicate search, so a language that is
                ' already selected can still raise the error message when font codes are full.
                If DeviceLanguages.canAddMoreFontCodes(DeviceLanguage.FontCode) = True Then
                    For Each language In DeviceLanguages.SelectedLanguages
                        ' Duplicates are matched by Descrizione, not by object reference. If an
                        ' entry with the same Descrizione is already selected, found becomes True
                        ' and neither the list nor the font-code tally changes.
                        If language.Descrizione = DeviceLanguage.Descrizione Then
                            found = True
                            Exit For
                        End If
                    Next
                    If Not found Then
                        DeviceLanguages.SelectedLanguages.Add(DeviceLanguage)
                        ' Paired with removeFontCode in Remove_Execute, so each language counted
                        ' here is uncounted when it is removed.
                        DeviceLanguages.addFontCode(DeviceLanguage.FontCode)
                    End If

                Else
                    ' il font code supera i font code massimi...non aggiungere e avvisare l'utente
                    MessageBox.Show(Application.InteractionLayer.getResource("20103"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
                End If

            End If

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function Remove_CanExecute() As Boolean

        Return True
    End Function

    Public Sub Remove_Execute()
        Try
            ' Nothing happens when no selected language is chosen or when the chosen one is the
            ' default language.
            If DeviceLanguageSelected Is Nothing OrElse QuavaTo.DeviceLanguages.isDefaultLanguage(DeviceLanguageSelected) Then Exit Sub
            For Each lang In DeviceLanguages.SelectedLanguages
                If lang.Descrizione = DeviceLanguageSelected.Descrizione Then
                    ' Only the first entry with a matching Descrizione is removed. Exit For stops
                    ' the loop right after the collection changes, so enumeration does not go on
                    ' over the altered collection.
                    DeviceLanguages.SelectedLanguages.Remove(lang)
                    DeviceLanguages.removeFontCode(lang.FontCode)
                    Exit For
                End If
            Next

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function CancelCommand_CanExecute() As Boolean

        Return True
    End Function

    Public Sub CancelCommand_Execute()

    End Sub

    Public Function Ok_CanExecute() As Boolean

        Return True
    End Function

    Public Sub Ok_Execute()
        Try
            ' Both too few and too many selections are rejected. For example, with
            ' MaxDeviceLanguages at 4 and three languages selected, the message is formatted with
            ' 4 and the window stays open.
            If DeviceLanguages.SelectedLanguages.Count <> DeviceLanguages.MaxDeviceLanguages Then
                ' se il numero delle selezionate non corrisponde alle massime consentite...avvisare
                MessageBox.Show(String.Format(Application.InteractionLayer.getResource("20101"), DeviceLanguages.MaxDeviceLanguages), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
                Exit Sub
            End If
            _log.Info(String.Format("Selected Languages: {0}", DeviceLanguages.ToString))
            _log.Info(String.Format("Loading translations to UI grid"))
            ' The grid is loaded before the window closes, so a failure here is logged and leaves
            ' the window open.
            DeviceLanguages.loadMeasureToDatagrid()
            Application.InteractionLayer.closeWindows(GetType(ViewLanguageSelector))

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", whoIAm(MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub


End Class

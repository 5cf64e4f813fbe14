Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Windows
Imports Common

Public Class ViewModelUser
    Inherits BaseViewModel

    ''' <summary>
    ''' Backing list for the culture combo box, filled once by the constructor from
    ''' Model.selectElenco using the user's culture and the "Cultura" list name; the constructor
    ''' writes the field directly, so only later assignments through ListCultures raise a change
    ''' notification.
    ''' </summary>
    Private _listCultures As ObservableCollection(Of ComboboxListValue)
    Public Property ListCultures As ObservableCollection(Of ComboboxListValue)
        Get
            Return _listCultures
        End Get
        Set(value As ObservableCollection(Of ComboboxListValue))
            _listCultures = value
            RaisePropertyChanged("ListCultures")
        End Set
    End Property

    ''' <summary>
    ''' Culture the user had when the view model was built; UserSave_Execute compares the saved
    ''' culture against it to decide whether the application must relaunch.
    ''' </summary>
    Private _currentUserCulture As String = ""

    ''' <summary>
    ''' Everything after the base call sits in one Try, so an exception is only logged and any
    ''' command created after the failing line stays Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New("ViewModelUser", Application.InteractionLayer.getResource("1075"))

        Try
            _listCultures = Model.selectElenco(Me.User.Culture, "Cultura")

            ' command panel comandi 
            _userCancel = New DelegateCommand(AddressOf UserCancel_Execute, AddressOf UserCancel_CanExecute)
            _userSave = New DelegateCommand(AddressOf UserSave_Execute, AddressOf UserSave_CanExecute)
            _editPassword = New DelegateCommand(AddressOf EditPassword_Execute, AddressOf EditPassword_CanExecute)

            _currentUserCulture = Me.User.Culture

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Private _userCancel As DelegateCommand
    Public ReadOnly Property UserCancel As DelegateCommand
        Get
            Return _userCancel
        End Get
    End Property

    ''' <summary>
    ''' Always True, so the button is never disabled; the same holds for the other CanExecute
    ''' functions.
    ''' </summary>
    Public Function UserCancel_CanExecute() As Boolean
        Return True
    End Function

    Public Sub UserCancel_Execute()
        Application.InteractionLayer.closeWindows(GetType(ViewUser))
    End Sub

    Private _userSave As DelegateCommand
    Public ReadOnly Property UserSave As DelegateCommand
        Get
            Return _userSave
        End Get
    End Property

    Public Function UserSave_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Steps run in a fixed order: validate, ask for confirmation, save, reload the user, close the
    ''' window, and relaunch only if the culture changed; a No answer or failed validation leaves
    ''' the window open with nothing saved.
    ''' </summary>
    Public Sub UserSave_Execute()
        ' Cleared first so a message from an earlier attempt does not stay on screen; the property
        ' is then passed ByRef and receives the validator's message.
        ValidationErrorMessage = String.Empty
        If validationForUserSave(ValidationErrorMessage) Then
            Try
                If MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
                    Model.saveUtente(Me)
                    ' loadUser runs before the culture check below, so that check reads Me.User as
                    ' it stands after the reload.
                    loadUser()
                    Application.InteractionLayer.closeWindows(GetType(ViewUser))
                    If _currentUserCulture <> Me.User.Culture Then
                        ' A changed culture is applied by starting a new process from the entry
                        ' assembly's file with the "/Restart" argument, then shutting down the
                        ' current application.
                        Process.Start(System.Windows.Application.ResourceAssembly.Location, "/Restart")
                        System.Windows.Application.Current.Shutdown()
                    End If
                End If
            Catch ex As Exception
                ' If the save throws, the close and restart steps are skipped, so the window stays
                ' open after the error box.
                _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
                MessageBox.Show(ex.Message, Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
            End Try
        End If
    End Sub

    Private _editPassword As DelegateCommand
    Public ReadOnly Property EditPassword As DelegateCommand
        Get
            Return _editPassword
        End Get
    End Property

    Public Function EditPassword_CanExecute() As Boolean
        Return True
    End Function

    Public Sub EditPassword_Execute()
        Try
            ' The flag is set before openWindow, so ViewModelUserPassword reads YES in its
            ' constructor if openWindow creates it, and opens in change-password mode.
            Application.InteractionLayer.UserChangePassword = Common.Constants.USER_CHANGE_PASSWORD.YES
            Application.InteractionLayer.openWindow(GetType(ViewUserPassword))
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when ValidationHandler accepts all four items: username length, password
    ''' length, email format and a non-null culture; errorMessage gets the handler's message. On an
    ''' exception the error is logged, False is returned and errorMessage is left unchanged.
    ''' </summary>
    Public Function validationForUserSave(ByRef errorMessage As String) As Boolean
        Try
            ValidationErrorMessage = String.Empty
            Dim handler As ValidationHandler = Nothing
            ' The same 4 and 20 bounds are applied to both the username and the password, and they
            ' are also passed into the formatted error text.
            Dim minPwdLength As Integer = 4
            Dim maxPwdLength As Integer = 20
            handler = New ValidationHandler(New IValidationItem() {
                New ValidationItemSingleValue(Me.User.Username, ValidationItemSingleValue.eValidationType.STRING_LENGTH, New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
                    {ValidationItemSingleValue.eExtraParam.MIN_VALUE, minPwdLength},
                    {ValidationItemSingleValue.eExtraParam.MAX_VALUE, maxPwdLength}
                }, String.Format(Application.InteractionLayer.getResource("1078"), minPwdLength, maxPwdLength), Application.InteractionLayer.getResource("733")),
                New ValidationItemSingleValue(Me.User.Password, ValidationItemSingleValue.eValidationType.STRING_LENGTH, New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
                    {ValidationItemSingleValue.eExtraParam.MIN_VALUE, minPwdLength},
                    {ValidationItemSingleValue.eExtraParam.MAX_VALUE, maxPwdLength}
                }, String.Format(Application.InteractionLayer.getResource("1078"), minPwdLength, maxPwdLength), Application.InteractionLayer.getResource("152")),
                New ValidationItemSingleValue(Me.User.Email, ValidationItemSingleValue.eValidationType.VALID_EMAIL_ADDRESS, Nothing, Application.InteractionLayer.getResource("1079"), Application.InteractionLayer.getResource("729")),
                New ValidationItemSingleValue(Me.User.Culture, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, Nothing, Application.InteractionLayer.getResource("1081"), Application.InteractionLayer.getResource("728"))
            })

            ' Assigning to the function name sets its return value in VB.
            validationForUserSave = handler.validationResult
            errorMessage = handler.errorMessage
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            validationForUserSave = False
        End Try
    End Function

End Class

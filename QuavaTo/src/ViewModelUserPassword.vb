Imports System.Reflection
Imports System.Windows
Imports Common

Public Class ViewModelUserPassword
    Inherits BaseViewModel

    ''' <summary>
    ''' Text typed in plain-entry mode; UserPasswordOK_Execute compares it with the user's password
    ''' or one of the device's passwords, depending on LastPasswordLevel.
    ''' </summary>
    Private _filledIndPassword As String = String.Empty
    Public Property FilledInPassword As String
        Get
            Return _filledIndPassword
        End Get
        Set(value As String)
            _filledIndPassword = value
            RaisePropertyChanged("FilledInPassword")
        End Set
    End Property

    ''' <summary>
    ''' Read-only, because the constructor fixes it from the shared UserChangePassword flag. It
    ''' selects the visible panel and the branch UserPasswordOK_Execute takes.
    ''' </summary>
    Private _editUserPwdMode As Boolean = False
    Public ReadOnly Property EditUserPwdMode As Boolean
        Get
            Return _editUserPwdMode
        End Get
    End Property

    Private _filledInNewPassword As String = String.Empty
    Public Property FilledInNewPassword As String
        Get
            Return _filledInNewPassword
        End Get
        Set(value As String)
            _filledInNewPassword = value
            RaisePropertyChanged("FilledInNewPassword")
        End Set
    End Property

    Private _filledInConfirmNewPassword As String = String.Empty
    Public Property FilledInConfirmNewPassword As String
        Get
            Return _filledInConfirmNewPassword
        End Get
        Set(value As String)
            _filledInConfirmNewPassword = value
            RaisePropertyChanged("FilledInConfirmNewPassword")
        End Set
    End Property

    Public ReadOnly Property Username As String
        Get
            ' The username is shown only when the prompt is for the USER level; for device-level
            ' prompts the field stays empty.
            Return If(Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER, Me.User.Username, String.Empty)
        End Get
    End Property

    ''' <summary>
    ''' The constructor sets exactly one of the two panel visibilities to Visible, so either the
    ''' entry panel or the change panel is displayed.
    ''' </summary>
    Protected _userInputPasswordVisibility As Visibility = Visibility.Collapsed
    Public Property UserInputPasswordVisibility As Visibility
        Get
            Return _userInputPasswordVisibility
        End Get
        Set(value As Visibility)
            _userInputPasswordVisibility = value
            RaisePropertyChanged("UserInputPasswordVisibility")
        End Set
    End Property

    Protected _userEditPasswordVisibility As Visibility = Visibility.Collapsed
    Public Property UserEditPasswordVisibility As Visibility
        Get
            Return _userEditPasswordVisibility
        End Get
        Set(value As Visibility)
            _userEditPasswordVisibility = value
            RaisePropertyChanged("UserEditPasswordVisibility")
        End Set
    End Property

    Public Sub New()
        ' An empty string is passed as the second base argument; ViewModelUser passes a resource
        ' string in that position.
        MyBase.New("ViewModelUserPassword", "")

        Try

            ' posso cambiare password per utente generico
            _editUserPwdMode = (Application.InteractionLayer.UserChangePassword = Common.Constants.USER_CHANGE_PASSWORD.YES)

            If EditUserPwdMode Then
                UserEditPasswordVisibility = Visibility.Visible
                UserInputPasswordVisibility = Visibility.Collapsed
            Else
                UserEditPasswordVisibility = Visibility.Collapsed
                UserInputPasswordVisibility = Visibility.Visible
            End If

            ' command panel comandi 
            _userPasswordCancel = New DelegateCommand(AddressOf UserPasswordCancel_Execute, AddressOf UserPasswordCancel_CanExecute)
            _userPasswordOK = New DelegateCommand(AddressOf UserPasswordOK_Execute, AddressOf UserPasswordOK_CanExecute)

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
        End Try
    End Sub

    Private _userPasswordCancel As DelegateCommand
    Public ReadOnly Property UserPasswordCancel As DelegateCommand
        Get
            Return _userPasswordCancel
        End Get
    End Property

    Public Function UserPasswordCancel_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The flag is reset only in change mode, so cancelling a login prompt leaves a flag set by
    ''' someone else untouched.
    ''' </summary>
    Public Sub UserPasswordCancel_Execute()
        ' anche se non ho salavto rimetto in chiaro InteractionLayer.UserChangePassword modo da caricare di nuovo i dati per la visualizzazione
        If _editUserPwdMode Then
            Application.InteractionLayer.UserChangePassword = Common.Constants.USER_CHANGE_PASSWORD.NO
        End If
        Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
    End Sub

    Private _userPasswordOK As DelegateCommand
    Public ReadOnly Property UserPasswordOk As DelegateCommand
        Get
            Return _userPasswordOK
        End Get
    End Property

    Public Function UserPasswordOK_CanExecute() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' The two modes share one Try. In change mode the Finally always resets the shared flag to NO,
    ''' including when validation fails and the window stays open. This instance keeps
    ''' _editUserPwdMode True, so a retry still takes the change branch.
    ''' </summary>
    Public Sub UserPasswordOK_Execute()

        Try

            If _editUserPwdMode Then

                ValidationErrorMessage = String.Empty
                ' Equality of the two new passwords is checked only after validation passes; a
                ' mismatch only sets the message, so nothing is saved and the window stays open.
                If validationForUserChangePassword(ValidationErrorMessage) Then
                    If FilledInNewPassword <> FilledInConfirmNewPassword Then
                        ValidationErrorMessage = Application.InteractionLayer.getResource("20029")
                    Else
                        ' The new password is placed on the User before saveUtente(Me), so the
                        ' save receives it through this view model.
                        Me.User.Password = FilledInNewPassword
                        Model.saveUtente(Me)
                        loadUser()
                        Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))

                    End If
                End If
            Else

                ' LastPasswordLevel decides which stored secret the typed text must equal. A match
                ' sets the matching authentication flags and closes the prompt. A mismatch shows a
                ' stop message and keeps the prompt open, with no flags changed.
                Select Case Application.InteractionLayer.LastPasswordLevel
                    Case Common.Constants.PASSWORD_LEVEL.USER
                        If _filledIndPassword = _user.Password Then
                            Me.User.IsAuthenticated = True
                            RaisePropertyChanged("User")

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))

                            ' LastRequestedView reopens the view that asked for the login. For
                            ' ViewProject, the device and its channel, looked up by
                            ' _device.IdCanale, are pushed into InteractionLayer and loadChannel
                            ' and loadDevice run before the window opens. Any other value opens
                            ' nothing.
                            If Application.InteractionLayer.LastRequestedView = "ViewProject" Then
                                Application.InteractionLayer.Device = _device
                                Application.InteractionLayer.Channel = Model.selectCanaleByIdCanale(_device.IdCanale)
                                loadChannel()
                                loadDevice()
                                Application.InteractionLayer.openWindow(GetType(ViewProject))

                            ElseIf Application.InteractionLayer.LastRequestedView = "ViewUser" Then
                                Application.InteractionLayer.openWindow(GetType(ViewUser))

                            ElseIf Application.InteractionLayer.LastRequestedView = "ViewDriver" Then
                                Application.InteractionLayer.openWindow(GetType(ViewDriver))

                            ElseIf Application.InteractionLayer.LastRequestedView = "ViewCulture" Then
                                Application.InteractionLayer.openWindow(GetType(ViewCulture))

                            End If

                        Else
                            MessageBox.Show(Application.InteractionLayer.getResource("992"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Stop)
                        End If
                    Case Common.Constants.PASSWORD_LEVEL.PREPARED
                        If _filledIndPassword = _device.PswUserValue Then
                            Me.Device.IsPswUserAuthenticated = True

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))

                        Else
                            MessageBox.Show(Application.InteractionLayer.getResource("992"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Stop)
                        End If
                    Case Common.Constants.PASSWORD_LEVEL.ADVANCED
                        ' At ADVANCED level, the advanced password grants both device flags, not
                        ' just the advanced one.
                        If _filledIndPassword = _device.PswAdvValue Then
                            Me.Device.IsPswUserAuthenticated = True
                            Me.Device.isPswAdvAuthenticated = True

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))

                        Else
                            MessageBox.Show(Application.InteractionLayer.getResource("992"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Stop)
                        End If
                    Case Common.Constants.PASSWORD_LEVEL.SETTINGS
                        ' At SETTINGS level either device password is accepted. The advanced one
                        ' is tried first, so text equal to both values grants both flags; text
                        ' equal only to PswUserValue grants just the user flag.
                        If _filledIndPassword = _device.PswAdvValue Then
                            Me.Device.IsPswUserAuthenticated = True
                            Me.Device.isPswAdvAuthenticated = True

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
                        ElseIf _filledIndPassword = _device.PswUserValue Then
                            Me.Device.IsPswUserAuthenticated = True

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
                        Else
                            MessageBox.Show(Application.InteractionLayer.getResource("992"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Stop)
                        End If

                    Case Common.Constants.PASSWORD_LEVEL.PASSWORD_LEVEL_UNDEFINED
                        ' With no level set, the code tries the advanced device password, then the
                        ' user device password, then the account password. The first match also
                        ' stores LastPasswordLevel, which Username and later prompts read.
                        ' Example: text equal to PswUserValue only sets IsPswUserAuthenticated and
                        ' records PREPARED.
                        If _filledIndPassword = _device.PswAdvValue Then
                            Me.Device.IsPswUserAuthenticated = True
                            Me.Device.isPswAdvAuthenticated = True
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.SETTINGS

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
                        ElseIf _filledIndPassword = _device.PswUserValue Then
                            Me.Device.IsPswUserAuthenticated = True
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.PREPARED

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
                        ElseIf _filledIndPassword = _user.Password Then

                            Me.User.IsAuthenticated = True
                            Application.InteractionLayer.LastPasswordLevel = Common.Constants.PASSWORD_LEVEL.USER

                            Application.InteractionLayer.closeWindows(GetType(ViewUserPassword))
                        Else
                            MessageBox.Show(Application.InteractionLayer.getResource("992"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Stop)
                        End If
                End Select

                ' The label is taken from the highest flag set: advanced, then device user, then
                ' account, then empty. It runs after every branch, including a failed match, so it
                ' also reflects flags set by earlier prompts.
                If Me.Device.isPswAdvAuthenticated Then
                    _user.AuthenticationLevel = Application.InteractionLayer.getResource("1367")
                ElseIf Me.Device.IsPswUserAuthenticated Then
                    _user.AuthenticationLevel = Application.InteractionLayer.getResource("1366")
                ElseIf Me.User.IsAuthenticated Then
                    _user.AuthenticationLevel = Application.InteractionLayer.getResource("1076")
                Else
                    _user.AuthenticationLevel = String.Empty
                End If

                ' _user is assigned back through the User property, so the new AuthenticationLevel
                ' goes through that property's setter.
                Me.User = _user
            End If

        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            MessageBox.Show(ex.Message, Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Error)
        Finally
            If _editUserPwdMode Then
                Application.InteractionLayer.UserChangePassword = Common.Constants.USER_CHANGE_PASSWORD.NO
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Checks that the new password is 4 to 20 characters long and that the confirmation is not
    ''' null; equality of the two is left to UserPasswordOK_Execute. On an exception the error is
    ''' logged and False is returned.
    ''' </summary>
    Public Function validationForUserChangePassword(ByRef errorMessage As String) As Boolean
        Try
            ValidationErrorMessage = String.Empty
            Dim handler As ValidationHandler = Nothing
            Dim minPwdLength As Integer = 4
            Dim maxPwdLength As Integer = 20
            handler = New ValidationHandler(New IValidationItem() {
                        New ValidationItemSingleValue(Me.FilledInNewPassword, ValidationItemSingleValue.eValidationType.STRING_LENGTH, New Dictionary(Of ValidationItemSingleValue.eExtraParam, Object) From {
                            {ValidationItemSingleValue.eExtraParam.MIN_VALUE, minPwdLength},
                            {ValidationItemSingleValue.eExtraParam.MAX_VALUE, maxPwdLength}
                        }, String.Format(Application.InteractionLayer.getResource("1078"), minPwdLength, maxPwdLength), Application.InteractionLayer.getResource("152")),
                        New ValidationItemSingleValue(Me.FilledInConfirmNewPassword, ValidationItemSingleValue.eValidationType.STRING_NOT_NULL, Nothing, Application.InteractionLayer.getResource("20030"), Application.InteractionLayer.getResource("20031"))
                    })


            validationForUserChangePassword = handler.validationResult
            errorMessage = handler.errorMessage
        Catch ex As Exception
            _log.Error($"{Utility.whoIAm(MethodInfo.GetCurrentMethod)} {ex.Message}{vbCrLf}{ex.StackTrace}")
            validationForUserChangePassword = False
        End Try
    End Function

End Class

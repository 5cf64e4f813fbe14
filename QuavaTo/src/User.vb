' Holds one user's login details and authentication state, and notifies bindings through
' PropertyChanged when Username, IsAuthenticated or AuthenticationLevel is set. Password, Email
' and Culture are plain auto-properties and raise nothing when they change. IsAuthenticatedImage
' derives an icon path from the authenticated flag, so the flag's setter also announces that name.
Imports System.ComponentModel

Public Class User
    Implements INotifyPropertyChanged

    Private _userName As String = ""
    Public Property Username() As String
        Get
            Return _userName
        End Get
        Set(ByVal value As String)
            _userName = value
            RaisePropertyChanged("Username")
        End Set
    End Property

    Public Property Password As String

    Public Property Email As String

    Public Property Culture As String

    ''' <summary>
    ''' Raising IsAuthenticatedImage here is what refreshes the icon binding, since that derived
    ''' property has no setter of its own.
    ''' </summary>
    Public Property IsAuthenticated As Boolean
        Set(value As Boolean)
            _isAuthenticated = value
            RaisePropertyChanged("IsAuthenticated")
            RaisePropertyChanged("IsAuthenticatedImage")
        End Set
        Get
            Return _isAuthenticated
        End Get
    End Property
    Private _isAuthenticated As Boolean = False

    Public Property AuthenticationLevel() As String
        Get
            Return _authenticationLevel
        End Get
        Set(ByVal value As String)
            _authenticationLevel = value
            RaisePropertyChanged("AuthenticationLevel")
        End Set
    End Property
    Private _authenticationLevel As String = String.Empty

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Public ReadOnly Property IsAuthenticatedImage() As String
        Get
            If _isAuthenticated Then
                ' The path joins BaseDirectory and Images\1.png with no separator added, so it
                ' relies on BaseDirectory ending in one; 0.png is used when the user is not
                ' authenticated.
                Return String.Format("{0}Images\1.png", AppDomain.CurrentDomain.BaseDirectory)
            Else
                Return String.Format("{0}Images\0.png", AppDomain.CurrentDomain.BaseDirectory)
            End If
        End Get
    End Property

    ''' <summary>
    ''' Sets the backing fields directly, so no PropertyChanged fires; the other constructor goes
    ''' through the setters and does raise events.
    ''' </summary>
    Public Sub New()
        _userName = String.Empty
        _Password = String.Empty
        _Email = Constants.DefaultEmail
        _Culture = "en"
        _isAuthenticated = False
    End Sub

    Public Sub New(username As String, password As String, email As String, culture As String)
        Me.Username = username
        Me.Password = password
        Me.Email = email
        Me.Culture = culture
        Me.IsAuthenticated = False
    End Sub

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub

End Class

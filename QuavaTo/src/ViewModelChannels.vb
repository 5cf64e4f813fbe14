' Backs the channel list window. The constructor loads all channels from the model into an
' observable collection and exposes New, Delete and Edit commands. New and Edit hand a channel to
' the interaction layer and open the ViewChannel editor, while Delete removes the selected channel
' after confirmation. Every CanExecute returns True, so these commands never disable their
' buttons.
Imports System.Reflection
Imports log4net
Imports System.Collections.ObjectModel
Imports System.Windows.Media.Color
Imports System.ComponentModel
Imports System.Windows
Imports Common
Public Class ViewModelChannels
    Inherits BaseViewModel

    Private _channels As ObservableCollection(Of Channel) = Nothing


    ''' <summary>
    ''' The setter raises PropertyChanged so a bound grid picks up a replaced collection. The
    ''' constructor writes the field directly because the view sets its DataContext only after
    ''' construction.
    ''' </summary>
    Public Property Channels() As ObservableCollection(Of Channel)
        Get
            Return _channels
        End Get
        Set(value As ObservableCollection(Of Channel))
            _channels = value
            RaisePropertyChanged("Channels")
        End Set
    End Property

    Private ReadOnly _channelNew As DelegateCommand
    Public ReadOnly Property ChannelNew As DelegateCommand
        Get
            Return _channelNew
        End Get
    End Property

    Private ReadOnly _channelDelete As DelegateCommand
    Public ReadOnly Property ChannelDelete As DelegateCommand
        Get
            Return _channelDelete
        End Get
    End Property

    Private ReadOnly _channelEdit As DelegateCommand
    Public ReadOnly Property ChannelEdit As DelegateCommand
        Get
            Return _channelEdit
        End Get
    End Property


    Public Sub New()
        MyBase.New("ViewModelChannels", Application.InteractionLayer.getResource("1059"))
        ' Commands are created before loading, so the buttons get a command even if loading throws.
        _channelNew = New DelegateCommand(AddressOf ChannelNew_Execute, AddressOf ChannelNew_CanExecute)
        _channelDelete = New DelegateCommand(AddressOf ChannelDelete_Execute, AddressOf ChannelDelete_CanExecute)
        _channelEdit = New DelegateCommand(AddressOf ChannelEdit_Execute, AddressOf ChannelEdit_CanExecute)
        Try

            _channels = Model.selectAllCanale()

            ' When any of the three connection objects is already present, it reconnects with the
            ' default setting. Or evaluates all three operands.
            If _serialPort IsNot Nothing Or _socket IsNot Nothing Or _hidDevice IsNot Nothing Then
                connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)
            End If


        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ChannelNew_CanExecute() As Boolean
        Return True
    End Function
    Public Sub ChannelNew_Execute()
        ' Clearing both channel and device makes the editor open on a new, empty record rather
        ' than on the current selection.
        Channel = Nothing
        Device = Nothing
        Application.InteractionLayer.Channel = _channel
        Application.InteractionLayer.Device = _device
        Application.InteractionLayer.openWindow(GetType(ViewChannel))

    End Sub

    Public Function ChannelDelete_CanExecute() As Boolean
        Return True
    End Function
    Public Sub ChannelDelete_Execute()
        Try
            Dim dr As MessageBoxResult = MessageBox.Show(Application.InteractionLayer.getResource("207"), Application.InteractionLayer.ApplicationTitle, _
                                                         MessageBoxButton.YesNo, MessageBoxImage.Question)
            If dr = MessageBoxResult.Yes Then
                'Elimino il record
                Model.deleteCanale(CInt(_channel.IdCanale))
                ' The row is removed from the collection only after the model delete returns, so a
                ' failed delete leaves the grid unchanged. With no selected channel,
                ' _channel.IdCanale throws and the error is only logged.
                If _channels IsNot Nothing Then _channels.Remove(_channel)
                MessageBox.Show(Application.InteractionLayer.getResource("208"), Application.InteractionLayer.ApplicationTitle, _
                                MessageBoxButton.OK, MessageBoxImage.Information)
            End If
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Public Function ChannelEdit_CanExecute() As Boolean
        Return True
    End Function

    Public Sub ChannelEdit_Execute()
        ' Unlike New, this leaves the device on the interaction layer as it was and passes only
        ' the selected channel.
        Application.InteractionLayer.Channel = _channel
        Application.InteractionLayer.openWindow(GetType(ViewChannel))
    End Sub

End Class

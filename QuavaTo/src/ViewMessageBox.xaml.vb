' Shows a dialog with a question label and an integer spin box, and lets the caller read the
' entered value back after the dialog is hidden. The caller sets ListType, the question texts and
' the bounds before the window loads, because the Loaded handler builds the view model from
' ListType and copies those settings into the controls once.
Imports System.Windows
Imports Common
Imports log4net

Public Class ViewMessageBox
    Private _log As ILog = LogManager.GetLogger(System.Reflection.MethodInfo.GetCurrentMethod.DeclaringType)
    Private _viewModel As ViewModelMessageBox
    Public Property ListType As ViewModelMessageBox.LIST_TYPE
    ''' <summary>
    ''' Reads through the view model that Loaded creates, so it is meant to be read after the window
    ''' has loaded; an unset view-model value comes back as Nothing.
    ''' </summary>
    Public ReadOnly Property Value As Integer?
        Get
            Dim result As Integer? = Nothing
            If (_viewModel.Value IsNot Nothing) Then
                result = CInt(_viewModel.Value.Value)
            End If
            Return result
        End Get
    End Property
    Public ReadOnly Property IntegerValue As Integer
        Get
            Return _viewModel.IntegerValue
        End Get
    End Property
    Public Property Question As String = String.Empty
    Public Property QuestionInteger As String = String.Empty
    ''' <summary>
    ''' These bounds reach the spin box only in the Loaded handler, so changing them after the
    ''' window has loaded does not affect the control.
    ''' </summary>
    Public Property MinInteger As Integer = 1
    Public Property MaxInteger As Integer = 16

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub ViewLog_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Try

            ' ListType is passed to the view model's constructor here, so setting it after load
            ' does not rebuild the view model.
            _viewModel = New ViewModelMessageBox(ListType)
            Me.DataContext = _viewModel
            Me.LabelMessage.Content = Question
            Me.LabelChannel.Content = QuestionInteger
            Me.IntegerUpDownChannel.Minimum = MinInteger
            Me.IntegerUpDownChannel.Maximum = MaxInteger

        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodInfo.GetCurrentMethod), ex.Message, vbNewLine, ex.StackTrace))
        End Try
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As RoutedEventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' OK and Cancel both just hide the window, which keeps the view model alive for Value and
    ''' IntegerValue; nothing here records which button was pressed.
    ''' </summary>
    Private Sub ButtonOK_Click(sender As Object, e As RoutedEventArgs)
        Me.Hide()
    End Sub
End Class

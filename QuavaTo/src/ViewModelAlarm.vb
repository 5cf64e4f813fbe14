Imports System.Reflection
Imports Common

''' <summary>
''' Backs the alarm page: once the device is connected it queues an ALARMS_READ of the alarm menu
''' (Constants.IdMenuAlarms), whose answer manageAlarmsRead turns into Alarms.
''' </summary>
Public Class ViewModelAlarm
	Inherits BaseViewModel

	Public Sub New()
		MyBase.New("ViewModelAlarm", Application.InteractionLayer.getResource("1057"))

		' If any step here throws, the error is only logged and the command stays Nothing.
		Try
			_devices = Application.InteractionLayer.Devices

			' The read is queued only on a channel that is open or being opened, as the events page
			' does with its event check.
			If Me._serialPort IsNot Nothing Or Me._socket IsNot Nothing Or Me._hidDevice IsNot Nothing Or (Not ChannelClass Is Nothing AndAlso ChannelClass.IsConnectionRequested) Then
				enqueueAlarmsRead()
			End If

			_deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute, AddressOf DeviceSelect_CanExecute)
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try

	End Sub

	Private _deviceSelect As DelegateCommand
	Public ReadOnly Property DeviceSelect As DelegateCommand
		Get
			Return _deviceSelect
		End Get
	End Property

	Public Function DeviceSelect_CanExecute() As Boolean
		Return True
	End Function

	''' <summary>
	''' As on the events page: a working link (or a failed last read) is disconnected; otherwise it
	''' connects and queues a keep-alive and then the alarm read.
	''' </summary>
	Public Sub DeviceSelect_Execute()
		Try
			If (Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.DEVICE_READ_ERROR) Or (Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.CONNECTION_ERROR) Then
				disconnect(False)
			Else
				connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

				Dim q As New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
				Me._requestQueue.enqueue(q)
				enqueueAlarmsRead()
			End If
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub

	Private Sub enqueueAlarmsRead()
		Dim q As New QueueItem(QueueItem.ITEM_TYPE.ALARMS_READ)
		q.IdMenuMeasure = Constants.IdMenuAlarms
		Me._requestQueue.enqueue(q)
	End Sub

End Class

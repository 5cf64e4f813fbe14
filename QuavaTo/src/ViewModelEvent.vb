' Backs the device event page: on construction it loads the devices that have events and, if any
' serial, socket or HID channel is set or a connection has been requested, it queues an event
' check. Four commands drive the page: connecting or disconnecting the device, clearing its events
' after confirmation, and exporting the collected events to a text or Excel file. None of them
' talks to the device directly; each places QueueItem objects on the inherited _requestQueue. The
' constructor and every Execute method catch exceptions and only log them.
Imports System.Reflection
Imports System.Windows
Imports Common
Imports log4net

Public Class ViewModelEvent
	Inherits BaseViewModel

	Public Sub New()
		' The base class receives this model's name and the localized page title.
		MyBase.New("ViewModelEvent", Application.InteractionLayer.getResource("1068"))

		Try
			_devices = Model.selectAllDispositivoWithEvents()

			' Or evaluates every operand, but each one is a plain Nothing test except the last,
			' which AndAlso protects when ChannelClass is Nothing.
			If Me._serialPort IsNot Nothing Or Me._socket IsNot Nothing Or Me._hidDevice IsNot Nothing Or (Not ChannelClass Is Nothing AndAlso ChannelClass.IsConnectionRequested) Then

				' The stored counters are set back to Nothing only when they hold a value, just
				' before the event check is queued.
				If Not Me._Device Is Nothing AndAlso Me._Device.ContatoriEventi.HasValue Then
					Me._Device.ContatoriEventi = Nothing
				End If

				Dim q As New QueueItem(QueueItem.ITEM_TYPE.EVENT_CHECK)
				Me._requestQueue.enqueue(q)

			End If

			' If anything above throws, the exception is logged and these four command fields stay
			' Nothing.
			_deviceSelect = New DelegateCommand(AddressOf DeviceSelect_Execute, AddressOf DeviceSelect_CanExecute)
			_eventsClear = New DelegateCommand(AddressOf EventsClear_Execute, AddressOf EventsClear_CanExecute)
			_downloadTxt = New DelegateCommand(AddressOf DownloadTxt_Execute, AddressOf DownloadTxt_CanExecute)
			_downloadXls = New DelegateCommand(AddressOf DownloadXls_Execute, AddressOf DownloadXls_CanExecute)
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try

	End Sub

#Region "Devices manager"

	Private _deviceSelect As DelegateCommand
	Public ReadOnly Property DeviceSelect As DelegateCommand
		Get
			Return _deviceSelect
		End Get
	End Property

	''' <summary>
	''' Always enabled; the Execute method decides between connecting and disconnecting.
	''' </summary>
	Public Function DeviceSelect_CanExecute() As Boolean
		Return True
	End Function

	Public Sub DeviceSelect_Execute()
		Try
			' A working link (or a failed last read) turns this command into a disconnect; otherwise it
			' connects and reads.
			If (Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.DEVICE_READ_ERROR) Or (Me.Device.EsitoUltimaLettura = Common.Constants.COMMUNICATION_STATUS.CONNECTION_ERROR) Then
				disconnect(False)
			Else
				' After connecting, the keep-alive item is enqueued ahead of the event check.
				connect(ChannelClass.CX01_CONNECTION_SETTING.DEFAULT_CONNECTION, True)

				If Not Me._Device Is Nothing AndAlso Me._Device.ContatoriEventi.HasValue Then
					Me._Device.ContatoriEventi = Nothing
				End If

				Dim q As New QueueItem(QueueItem.ITEM_TYPE.KEEP_ALIVE)
				Me._requestQueue.enqueue(q)
				q = New QueueItem(QueueItem.ITEM_TYPE.EVENT_CHECK)
				Me._requestQueue.enqueue(q)
			End If
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub
#End Region

#Region "Event reset manager"

	Private _eventsClear As DelegateCommand
	Public ReadOnly Property EventsClear As DelegateCommand
		Get
			Return _eventsClear
		End Get
	End Property

	Public Function EventsClear_CanExecute() As Boolean
		Return True
	End Function

	Public Sub EventsClear_Execute()
		Try
			' Nothing happens without a device or without a Yes answer.
			If Not Me._Device Is Nothing Then
				If MessageBox.Show(Application.InteractionLayer.getResource("833"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.YesNo, MessageBoxImage.Question) = MessageBoxResult.Yes Then
					Dim q As QueueItem = New QueueItem(QueueItem.ITEM_TYPE.EVENTS_CLEAR)
					' The reset command is looked up by device id, the device's reset command id
					' and the user's culture; if IdComandoResetEventi has no value, .Value throws,
					' the exception is logged and nothing is queued.
					q.Command = Model.selectComandoByIdComando(Me._Device.IdDispositivo, Me._Device.IdComandoResetEventi.Value, _user.Culture)
					Me._requestQueue.enqueue(q)
				End If
			End If
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub

#End Region

#Region "Event write"

	Private _downloadTxt As DelegateCommand
	Public ReadOnly Property DownloadTxt As DelegateCommand
		Get
			Return _downloadTxt
		End Get
	End Property

	Public Function DownloadTxt_CanExecute() As Boolean
		Return True
	End Function

	Public Sub DownloadTxt_Execute()
		Dim fileName As String = String.Empty

		Try
			If Me._Device IsNot Nothing Then
				' OrElse keeps Count from being read on Nothing; an empty or missing list shows a
				' warning instead of the save dialog.
				If (Me._events Is Nothing) OrElse (Me._events.Count = 0) Then
					MessageBox.Show(Application.InteractionLayer.getResource("20032"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
				Else
					Dim dlg As Microsoft.Win32.SaveFileDialog = New Microsoft.Win32.SaveFileDialog()
					dlg.InitialDirectory = UserDefaultSaveFolder
					' Produces names such as "<14-digit local timestamp>_<model code>_events.txt",
					' so repeated exports of one model sort by time.
					dlg.FileName = String.Format("{0}_{1}_events.txt", String.Format("{0:yyyyMMddHHmmss}", Date.Now), Me._Device.CodiceModello)
					dlg.DefaultExt = ".txt"
					dlg.Filter = "Text documents (*.txt)|*.txt"

					' ShowDialog returns a nullable Boolean; only an explicit True (the user
					' pressed Save) passes the test, and a cancel skips the export.
					Dim result? As Boolean = dlg.ShowDialog()
					If result = True Then
						' The chosen folder becomes the starting folder for the next export, both
						' text and Excel.
						UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(dlg.FileName)
						Downloader.downloadEventsTxt(Me._events, dlg.FileName)
					End If
				End If
			End If
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub
#End Region

#Region "Event write xls"

	Private _downloadXls As DelegateCommand
	Public ReadOnly Property DownloadXls As DelegateCommand
		Get
			Return _downloadXls
		End Get
	End Property

	Public Function DownloadXls_CanExecute() As Boolean
		Return True
	End Function

	''' <summary>
	''' Same flow as the text export, but with an .xlsx name and filter and the Excel writer.
	''' </summary>
	Public Sub DownloadXls_Execute()
		Try
			If Me._Device IsNot Nothing Then
				If (Me._events Is Nothing) OrElse (Me._events.Count = 0) Then
					MessageBox.Show(Application.InteractionLayer.getResource("20032"), Application.InteractionLayer.ApplicationTitle, MessageBoxButton.OK, MessageBoxImage.Exclamation)
				Else
					Dim dlg As Microsoft.Win32.SaveFileDialog = New Microsoft.Win32.SaveFileDialog()
					dlg.InitialDirectory = UserDefaultSaveFolder
					dlg.FileName = String.Format("{0}_{1}_events.xlsx", String.Format("{0:yyyyMMddHHmmss}", Date.Now), Me._Device.CodiceModello)
					dlg.DefaultExt = ".xlsx"
					dlg.Filter = "Excel files (*.xlsx)|*.xlsx"

					Dim result? As Boolean = dlg.ShowDialog()
					If result = True Then
						UserDefaultSaveFolder = System.IO.Path.GetDirectoryName(dlg.FileName)
						Downloader.downloadEventsXls(Me._events, dlg.FileName)
					End If
				End If
			End If
		Catch ex As Exception
			_log.Error(String.Format("{0} {1}{2}{3}", Utility.whoIAm(MethodBase.GetCurrentMethod()), ex.Message, vbCrLf, ex.StackTrace))
		End Try
	End Sub

#End Region

End Class

''' <summary>
''' Wraps a synchronized non-generic Queue so producers add QueueItem objects and consumers take
''' them in FIFO order. enqueue raises QueueItemEnqueued while still holding the queue lock, so
''' handlers run on the producer's thread and other threads block until they return. Because
''' SyncLock is reentrant, a handler on that thread may call dequeue. dequeue and peek return
''' Nothing when the queue is empty or an error occurs, and clear empties it under the lock. No
''' method rethrows: exceptions, including ones from event handlers, are logged through log4net with
''' message and stack trace.
''' </summary>
Public Class ObservableQueue
    Private Shared _log As log4net.ILog = log4net.LogManager.GetLogger(System.Reflection.MethodBase.GetCurrentMethod().DeclaringType)

    Public Event QueueItemEnqueued()

    Private _queue As Queue = Queue.Synchronized(New Queue())

    Public Sub enqueue(ByVal item As QueueItem)
        SyncLock _queue
            Try
                _queue.Enqueue(item)
                RaiseEvent QueueItemEnqueued()
            Catch ex As Exception
                _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
            End Try
        End SyncLock
    End Sub

    Public Function dequeue() As QueueItem
        Dim item As QueueItem = Nothing

        Try
            SyncLock _queue
                If _queue.Count > 0 Then
                    item = CType(_queue.Dequeue(), QueueItem)
                End If
            End SyncLock
        Catch ex As Exception
            item = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return item
    End Function

    Public Sub clear()
        Try
            SyncLock _queue
                _queue.Clear()
            End SyncLock
        Catch ex As Exception
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try
    End Sub

    Public Function peek() As QueueItem
        Dim item As QueueItem = Nothing

        Try
            If _queue.Count > 0 Then
                item = CType(_queue.Peek, QueueItem)
            End If
        Catch ex As Exception
            item = Nothing
            _log.Error(String.Format("{0} {1}{2}{3}", Common.Utility.whoIAm(System.Reflection.MethodBase.GetCurrentMethod), ex.Message, vbCrLf, ex.StackTrace))
        End Try

        Return item
    End Function
End Class

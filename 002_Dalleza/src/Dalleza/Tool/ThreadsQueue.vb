Imports System.Threading

Namespace Dalleza.Tool

    ''' <summary>
    ''' Runs the threads it is given one at a time, in the order they were queued.
    ''' </summary>
    Public Class ThreadsQueue
        Private ReadOnly Queue As New Queue(Of Thread)
        Private ReadOnly Priority As ThreadPriority
        Private Running As Boolean

        Public Sub New(ByVal Priority As ThreadPriority)
            Me.Priority = Priority
        End Sub

        Public Sub Enqueue(ByVal T As Thread)
            SyncLock Queue
                Queue.Enqueue(T)
                If Running Then Return
                Running = True
            End SyncLock
            Dim Worker As New Thread(AddressOf RunAll)
            Worker.IsBackground = True
            Worker.Priority = Priority
            Worker.Start()
        End Sub

        Private Sub RunAll()
            Do
                Dim T As Thread
                SyncLock Queue
                    If Queue.Count = 0 Then
                        Running = False
                        Return
                    End If
                    T = Queue.Dequeue
                End SyncLock
                T.Start()
                T.Join()
            Loop
        End Sub
    End Class

End Namespace

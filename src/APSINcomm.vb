' Runs device commands on one background thread so that the UI does not block on the socket. AJob
' queues jobs under a lock on this object and wakes the thread with Interrupt. ThreadSub dequeues
' each job, runs its AsyncSub, then runs its CallbSub, which marshals results through
' Parent.Invoke. A sock_id of -1 means disconnected, so open must succeed before ordinary jobs are
' accepted. close stops the thread, fails the running and queued jobs with VI_ERROR_CONN_LOST,
' starts a fresh thread, and only then closes the socket.
Imports System.Threading
Public Class APSINcomm
    Public Delegate Function DelLANcmd(ByVal sock_id As Integer, ByVal s_value As String, ByVal s_value2 As String, _
                                    ByVal length As Integer, ByVal device As Integer, ByVal identifier As Integer, _
                                    ByVal flag As Integer) As Integer

    'Delegates for callbacks.
    Delegate Sub DelJobQueueCompleted()
    ''' <summary>
    ''' This is a one-shot callback: ThreadSub invokes it on the Parent thread once the queue
    ''' drains, then clears it.
    ''' </summary>
    Public JobQueueCompletedCb As DelJobQueueCompleted
    Public Const ERROR_THREAD_NOT_STARTED As Integer = -1
    Public Const ERROR_CMD_QUEUE_FULL As Integer = -2
    Public Const ERROR_CONNECTION_CLOSED As Integer = -3
    Public Const ERROR_INVALID_PARENT_HANDLE As Integer = -4
    Public Const SUCCESS As Integer = 0
    Public LANcmd As DelLANcmd
    Public Shared ALLCOMobj As New allCom
    ''' <summary>
    ''' True from the moment AJob wakes the thread until ThreadSub finds the queue empty; it is read
    ''' and written only while the lock on this object is held.
    ''' </summary>
    Public Busy As Boolean = False
    Public sock_id As Integer = -1
    Public ConnectedIP As String = ""

    ''' <summary>
    ''' While this is True, AJob rejects every job and a nested close returns at once.
    ''' </summary>
    Dim CleaningUp As Boolean

    Const JobQueueCapacity As Integer = 100
    Dim JobQueueOverflow As Boolean
    Dim JobQueue As New Queue(JobQueueCapacity)
    ''' <summary>
    ''' The job the thread has dequeued but not finished; close fails it if the thread stops
    ''' mid-job.
    ''' </summary>
    Dim JobCur As APSINAsyncFun
    Dim thComm As Thread
    ''' <summary>
    ''' Every callback and event goes through this control's Invoke, so its handle must exist before
    ''' jobs are queued.
    ''' </summary>
    Public Parent As Control

    Dim CommdebugWindow As commdebug = Nothing
    Dim doCommdebug As Boolean = False
    Dim WithEvents debugtimer As Windows.Forms.Timer
    Dim firstmsg As Boolean
    Public Shared COMobj As comInterface
    Public Event evInvalidCommand()
    Public Event evTimeout()
    Public Event evFWupd()

    Public Delegate Sub RaiseTimeoutSyncDel()
    Public RaiseTimeoutSync As New RaiseTimeoutSyncDel(AddressOf RaiseTimeoutSyncSub)

    Public Delegate Sub RaiseFirmwareupdDel()
    Public RaiseFirmwareupd As New RaiseFirmwareupdDel(AddressOf RaiseFirmwareupdSub)

    Private Delegate Sub DebugUpdateMonitoredDel()
    Private DebugUpdateMonitoredFp As New DebugUpdateMonitoredDel(AddressOf DebugUpdateMonitored)

    Sub New(ByVal Parent As Control)
        Me.Parent = Parent

        JobCur = Nothing
        thComm = New Thread(AddressOf ThreadSub)
        thComm.IsBackground = True
        thComm.Priority = ThreadPriority.Normal
        thComm.Start()
        CleaningUp = False

        Busy = False
        JobQueueOverflow = False

        ALLCOMobj.change_status_code(True)
    End Sub

    Sub Dispose()
        thComm.Abort()
        thComm.Join()
    End Sub

    Function open(ByVal IP As String, ByVal mode As Integer) As ViStatus
        COMobj = Nothing

        COMobj = ALLCOMobj
        firstmsg = True

        sock_id = COMobj.open_connection(IP, IP.Length, 18, 1, (mode <> 0))
        ' The results -3, -4 and ERROR_THREAD_NOT_STARTED each show a message and return
        ' VI_ERROR_TMO; any other value is kept as the socket handle.
        If sock_id = -3 Then
            MsgBox("USB connection ERROR!")
            Return ViStatus.VI_ERROR_TMO
        End If

        If sock_id = -4 Then
            MsgBox("GPIB connection ERROR!")
            Return ViStatus.VI_ERROR_TMO
        End If

        If sock_id = APSINcomm.ERROR_THREAD_NOT_STARTED Then
            MsgBox("Device already connected to an other" & System.Environment.NewLine & "instance or Device cannot be reached!")
            Return ViStatus.VI_ERROR_TMO
        End If

        ConnectedIP = IP

        Return ViStatus.VI_SUCCESS

    End Function

    Function close(ByVal mode As Integer) As ViStatus
        If CleaningUp Then Return ViStatus.VI_SUCCESS
        ' The handle is saved and sock_id cleared first, so a job that is still running is treated
        ' as disconnected and ends with VI_ERROR_CONN_LOST.
        Dim _sock_id = sock_id
        sock_id = -1
        ConnectedIP = ""

        ' Abort running job / clear job queue
        CleaningUp = True
        ' The thread must be gone before JobCur and the queue are touched without the lock. Under
        ' Mono the abort does not end a callback's wait in Parent.Invoke, which this thread never
        ' serves; an interrupt does, once the callback waits.
        thComm.Abort()
        While Not thComm.Join(50)
            thComm.Interrupt()
        End While

        ' Signal all pending jobs failed & call their callbacks
        If JobCur IsNot Nothing Then
            Try
                JobCur.Result = ViStatus.VI_ERROR_CONN_LOST
                JobCur.CallbSub()
            Catch ex As Exception
                If My.Forms.ElbeNo.DebugVersion Then
                    MsgBox("Warning in Thread 1 at 3: " & ex.Message)
                End If
            End Try
        End If
        While (JobQueue.Count > 0)
            Dim Job As APSINAsyncFun = CType(JobQueue.Dequeue(), APSINAsyncFun)
            Try
                Job.Result = ViStatus.VI_ERROR_CONN_LOST
                Job.CallbSub()
            Catch ex As Exception
                If My.Forms.ElbeNo.DebugVersion Then
                    MsgBox("Warning in Thread 1 at 3: " & ex.Message & Environment.NewLine & _
                           "A job callback did process invalid job result data after the connection has been closed." & Environment.NewLine & _
                           "Job callbacks should check if the job has been sucessfully completed." & Environment.NewLine & _
                           "(This warning message will only be shown in the DEBUG version of the GUI)")
                End If
            End Try
        End While
        JobCur = Nothing

        ' Restart the thread
        thComm = New Thread(AddressOf ThreadSub)
        thComm.IsBackground = True
        thComm.Priority = ThreadPriority.Normal
        thComm.Start()

        CleaningUp = False


        ' The saved handle is closed only after the new thread runs; a nonzero return gives
        ' VI_ERROR_SYSTEM_ERROR.
        If COMobj.close_connection(_sock_id, (mode <> 0)) <> 0 Then
            MsgBox("Closing connection failed")
            Return ViStatus.VI_ERROR_SYSTEM_ERROR
        End If

        Return ViStatus.VI_SUCCESS
    End Function

    Function connected() As Boolean
        If sock_id <> -1 Then Return True Else Return False
    End Function

    Shared Function IPCmp(ByVal IPA As String, ByVal IPB As String) As Boolean
        Try
            ' Compares the parsed addresses, so ::1 and 0:0:0:0:0:0:0:1 match, while text that
            ' fails to parse gives False.
            If System.Net.IPAddress.Parse(IPA).Equals(System.Net.IPAddress.Parse(IPB)) Then Return True
        Catch
        End Try
        Return False
    End Function

    Function usbIfAvailable() As Boolean
        Return False
    End Function

    Function visaIfAvailable() As Boolean
        Return False
    End Function

    Function lanIfAvailable() As Boolean
        Return False
    End Function
    Private Sub RaiseTimeoutSyncSub()
        RaiseEvent evTimeout()
    End Sub
    Private Sub RaiseFirmwareupdSub()
        RaiseEvent evFWupd()
    End Sub
    Function AJob(ByVal Job As APSINAsyncFun) As Integer
        ' Invoke needs the handle, so without one the job is refused and gets no callback.
        If Not Parent.IsHandleCreated Then Return ERROR_INVALID_PARENT_HANDLE
        Job.Caller = Me

        ' The job fails at once during cleanup, or when it needs a connection and none is open; a
        ' NoConn job passes while disconnected, but not during cleanup.
        If (Job.NoConn = False Or CleaningUp = True) AndAlso (Not connected() Or CleaningUp = True) Then
            Try
                Job.Result = ViStatus.VI_ERROR_CONN_LOST
                Job.CallbSub()
            Catch ex As Exception
                MsgBox("Error in Thread 1 at 1: " & ex.Message)
            End Try
            Return ERROR_CONNECTION_CLOSED
        End If

        ' Add job to thread queue

        System.Threading.Monitor.Enter(Me)

        ' Once 100 jobs are queued, new ones are refused; the overflow message shows once until an
        ' enqueue succeeds again and clears JobQueueOverflow.
        If JobQueue.Count < JobQueueCapacity Then
            ReplacingEnqueue(Job)
            JobQueueOverflow = False
        Else
            If Not JobQueueOverflow Then
                JobQueueOverflow = True
                MsgBox("Error in Thread 1: Send buffer overflow")
            End If
            System.Threading.Monitor.Exit(Me)

            ' The refused job's callback runs outside the lock, with VI_ERROR_CONN_LOST as its
            ' result.
            Try
                Job.Result = ViStatus.VI_ERROR_CONN_LOST
                Job.CallbSub()
            Catch ex As Exception
                MsgBox("Error in Thread 1 at 2: " & ex.Message)
            End Try
            Return ERROR_CMD_QUEUE_FULL
        End If

        ' Only an idle thread is interrupted. If ThreadSub has set Busy False but not yet reached
        ' Sleep, the pending interrupt makes Sleep throw at once, so the wake-up is not lost.
        If Not Busy Then
            Try
                Busy = True
                thComm.Interrupt()
            Catch ex As Exception
                MsgBox("FATAL: Communication Thread aborted. -2" & System.Environment.NewLine & thComm.ThreadState.ToString)

                System.Threading.Monitor.Exit(Me)
                Return ERROR_THREAD_NOT_STARTED
            End Try

        End If
        System.Threading.Monitor.Exit(Me)

        Return SUCCESS
    End Function


    ''' <summary>
    ''' A WRITE whose ReplaceID is not NONE overwrites the sndBuf of the first queued WRITE with the
    ''' same ID and is not queued itself, so its own callback never runs. For example, [WRITE A "X",
    ''' QUERY] plus WRITE A "Y" gives [WRITE A "Y", QUERY]. The caller holds the lock.
    ''' </summary>
    Private Sub ReplacingEnqueue(ByVal NewJob As APSINAsyncFun)
        Dim ReplacementFound As Boolean = False

        If NewJob.MyType = APSINAsyncFunTypes.WRITE Then
            Dim NewWrite As APWRITE = CType(NewJob, APWRITE)

            If NewWrite.MyRid <> ReplaceID.NONE Then
                Dim Jobs() As Object = JobQueue.ToArray()
                For i As Integer = 0 To Jobs.Length - 1
                    Dim Job As APSINAsyncFun = CType(Jobs(i), APSINAsyncFun)
                    If Job.MyType = APSINAsyncFunTypes.WRITE Then
                        Dim Write As APWRITE = CType(Job, APWRITE)
                        If Write.MyRid = NewWrite.MyRid Then
                            Write.sndBuf = NewWrite.sndBuf
                            ReplacementFound = True
                            Exit For
                        End If
                    End If
                Next
            End If
        End If

        If Not ReplacementFound Then
            JobQueue.Enqueue(NewJob)
        End If
    End Sub
    Public Sub DebugOpen()
        CommdebugWindow = New commdebug()
        CommdebugWindow.Show(Me)

        If debugtimer IsNot Nothing Then debugtimer.Dispose()
        debugtimer = New System.Windows.Forms.Timer
        debugtimer.Interval = 500
        debugtimer.Start()
    End Sub
    Public Sub DebugClose()
        If debugtimer IsNot Nothing Then debugtimer.Dispose()
        debugtimer = Nothing
        CommdebugWindow.Dispose()
        CommdebugWindow = Nothing
    End Sub
    Private Sub DebugUpdate(sender As Object, e As EventArgs) Handles debugtimer.Tick
        doCommdebug = True
        If Not doCommdebug Then Exit Sub

        ' get content of que
        If (CommdebugWindow IsNot Nothing) Then
            Dim gtext As String = ""
            Dim i As Integer

            System.Threading.Monitor.Enter(Me)
            ' Only the snapshot is taken under the lock; the text is built afterwards, so the
            ' worker is not held up.
            Dim Jobs() As Object = JobQueue.ToArray()
            System.Threading.Monitor.Exit(Me)

            For i = 0 To Jobs.Length - 1
                Dim Job As APSINAsyncFun = CType(Jobs(i), APSINAsyncFun)
                If (Job.MyType = APSINAsyncFunTypes.OTHERS) Then
                    gtext = gtext & i.ToString & " OTHER"
                ElseIf Job.MyType = APSINAsyncFunTypes.QUERY Then
                    Dim q As APQUERY = CType(Jobs(i), APQUERY)
                    Dim qtext As String = System.Text.Encoding.Default.GetString(q.sndBuf)
                    gtext = gtext & i.ToString & " QUERY <" & qtext & ">"

                ElseIf Job.MyType = APSINAsyncFunTypes.WRITE Then
                    Dim w As APWRITE = CType(Jobs(i), APWRITE)
                    Dim wtext As String = System.Text.Encoding.Default.GetString(w.sndBuf)
                    gtext = gtext & i.ToString & " WRITE <" & wtext & ">"
                End If

                If (i < Jobs.Length - 1) Then
                    gtext = gtext & System.Environment.NewLine
                End If

            Next
            CommdebugWindow.updatetext(gtext)
        End If

    End Sub
    Private Sub DebugUpdateMonitored()
    End Sub
    ''' <summary>
    ''' The lock is held at the top of each outer pass: it is taken here on entry and later kept
    ''' from the inner loop's empty-queue exit.
    ''' </summary>
    Private Sub ThreadSub()
        Dim Quit As Boolean = False
        System.Threading.Monitor.Enter(Me)
        While Not Quit
            ' Signal job completion and wait for new jobs
            Busy = False
            System.Threading.Monitor.Exit(Me)
            Try
                'raise event on parent control
                If (JobQueueCompletedCb IsNot Nothing) Then
                    ' Runs on the Parent thread after the lock is released, so the callback can
                    ' queue new jobs.
                    Parent.Invoke(JobQueueCompletedCb)
                    JobQueueCompletedCb = Nothing
                End If
            Catch ex As Exception
                MsgBox("Error executing JobQueueCompleted() callback" & ex.Message)
            End Try
            Try
                Thread.Sleep(Timeout.Infinite)
            Catch e As ThreadInterruptedException
            Catch e As ThreadAbortException
                Quit = True
            Catch ex As Exception
                MsgBox("Comm exception: " & ex.Message)
            End Try
            ' Process jobs
            While Not Quit
                System.Threading.Monitor.Enter(Me)

                ' The lock stays held on this exit, and the outer loop clears Busy under it, so
                ' AJob cannot queue a job and skip the interrupt just before the thread sleeps.
                If JobQueue.Count <= 0 Then
                    Exit While
                End If

                JobCur = CType(JobQueue.Dequeue(), APSINAsyncFun)

                System.Threading.Monitor.Exit(Me)

                Try
                    ' AsyncSub is skipped while disconnected unless the job is NoConn, and a
                    ' connection dropped by close during AsyncSub also turns the result into
                    ' VI_ERROR_CONN_LOST.
                    If (sock_id <> -1) Or JobCur.NoConn Then
                        JobCur.AsyncSub()
                    End If

                    If (sock_id = -1) And (Not JobCur.NoConn) Then
                        JobCur.Result = ViStatus.VI_ERROR_CONN_LOST
                    End If

                    Try
                        JobCur.CallbSub()
                    Catch e As ThreadAbortException
                        Quit = True
                    End Try

                    ' This is cleared only after a normal finish; after an abort or interrupt,
                    ' JobCur stays set so that close can fail it.
                    JobCur = Nothing
                Catch e As ThreadAbortException
                    Quit = True
                Catch e As ThreadInterruptedException
                    ' An interrupt from close ends a callback's wait for the window: the thread ends as on an abort.
                    Quit = True
                End Try
            End While
        End While
    End Sub
End Class

''' <summary>
''' Defines the jobs that APSINcomm's worker thread runs: AJob sets Caller, then the thread calls
''' AsyncSub for the blocking socket work and CallbSub to pass Result, and any received text, to the
''' caller's delegate through Parent.Invoke on the control's thread. Result starts as
''' VI_ERROR_SYSTEM_ERROR. It is then replaced by the socket call's status, or set to
''' VI_ERROR_CONN_LOST when the queue fails the job. A query sends a line and reads the reply, a
''' write only sends, and a read only receives. MyType lets the queue cast a job back to its
''' concrete class.
''' </summary>
Public MustInherit Class APSINAsyncFun
    Public Caller As APSINcomm
    ''' <summary>
    ''' When True, AJob accepts the job and the thread runs it even while no connection is open.
    ''' </summary>
    Public NoConn As Boolean = False
    Public Result As ViStatus = ViStatus.VI_ERROR_SYSTEM_ERROR
    Public MyType As APSINAsyncFunTypes = APSINAsyncFunTypes.OTHERS
    Public MustOverride Sub AsyncSub()
    Public MustOverride Sub CallbSub()

End Class

Public Class APQUERY
    Inherits APSINAsyncFun

    Public sndBuf(0) As Byte
    Private retCount As Integer
    Private rcvBuf(0) As Byte
    Private Callback As CallbackDel

    Sub New(ByVal sndStr As String, ByVal callback As CallbackDel)
        MyBase.New()
        MyType = APSINAsyncFunTypes.QUERY

        ' The command gets the platform newline appended and is encoded with the system default
        ' code page.
        sndBuf = System.Text.Encoding.Default.GetBytes(sndStr & System.Environment.NewLine)
        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub

    Public Delegate Sub CallbackDel(ByVal result As ViStatus, ByVal rcvStr As String)

    Public Overrides Sub AsyncSub()
        Result = APSINcomm.COMobj.apsin_sock_puts(Caller.sock_id, sndBuf, sndBuf.Length, retCount)
        If Result = ViStatus.VI_ERROR_TMO Then
           ' A timeout raises evTimeout on the UI thread, and Result keeps the timeout status for
           ' the callback.
           Caller.Parent.Invoke(Caller.RaiseTimeoutSync)
            Exit Sub
        End If

        ' The reply buffer grows to 1024 bytes only now. After the read it is cut to retCount, so
        ' decoding covers just the received bytes; for example, five bytes received leave a
        ' five-byte buffer.
        Array.Resize(rcvBuf, 1024)

        Result = APSINcomm.COMobj.apsin_sock_gets(Caller.sock_id, rcvBuf, rcvBuf.Length, retCount)

        If Result = ViStatus.VI_ERROR_TMO Or Result = ViStatus.VI_ERROR_CONN_LOST Then
            Caller.Parent.Invoke(Caller.RaiseTimeoutSync)
            Exit Sub
        End If
        Array.Resize(rcvBuf, retCount)

    End Sub

    Public Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Try
                ' Exceptions thrown by the callback are swallowed here, so the worker thread
                ' carries on with the next job.
                Caller.Parent.Invoke(Me.Callback, Result, System.Text.Encoding.Default.GetString(rcvBuf).Trim)
            Catch ex As Exception
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Matches CallbackDel and ignores its arguments, so it can be passed when the reply is not
    ''' needed.
    ''' </summary>
    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)
    End Sub

End Class

Public Class APWRITE
    Inherits APSINAsyncFun

    Public sndBuf(0) As Byte
    Public MyRid As ReplaceID
    Private retCount As Integer
    Private Callback As CallbackDel

    Sub New(ByVal sndStr As String, ByVal callback As CallbackDel, Optional ByVal rid As ReplaceID = ReplaceID.NONE)
        MyBase.New()

        MyType = APSINAsyncFunTypes.WRITE
        MyRid = rid

        sndBuf = System.Text.Encoding.Default.GetBytes(sndStr & System.Environment.NewLine)
        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub

    Public Delegate Sub CallbackDel(ByVal result As ViStatus)

    Public Overrides Sub AsyncSub()

        Result = APSINcomm.COMobj.apsin_sock_puts(Caller.sock_id, sndBuf, sndBuf.Length, retCount)
        If Result = ViStatus.VI_ERROR_TMO Then
           Caller.Parent.Invoke(Caller.RaiseTimeoutSync)
            Exit Sub
        End If

    End Sub

    Public Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Caller.Parent.Invoke(Me.Callback, Result)
        End If
    End Sub

    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)
    End Sub

End Class

Public Class APREAD
    Inherits APSINAsyncFun

    Private retCount As Integer
    Private rcvBuf(0) As Byte
    Private Callback As CallbackDel

    Sub New(ByVal callback As CallbackDel)
        MyBase.New()
        MyType = APSINAsyncFunTypes.READ

        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub

    Public Delegate Sub CallbackDel(ByVal result As ViStatus, ByVal rcvStr As String)

    Public Overrides Sub AsyncSub()
        Array.Resize(rcvBuf, 1024)

        ' Unlike a query, a timeout here raises no evTimeout; the status reaches only the
        ' callback.
        Result = APSINcomm.COMobj.apsin_sock_gets(Caller.sock_id, rcvBuf, rcvBuf.Length, retCount)
        Array.Resize(rcvBuf, retCount)

    End Sub

    Public Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Try
                Caller.Parent.Invoke(Me.Callback, Result, System.Text.Encoding.Default.GetString(rcvBuf).Trim)
            Catch ex As Exception
            End Try
        End If
    End Sub

    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)
    End Sub

End Class

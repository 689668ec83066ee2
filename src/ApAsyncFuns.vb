' Defines device jobs derived from APSINAsyncFun, each split into two parts. AsyncSub talks to the
' socket Caller.sock_id through APSINcomm.COMobj and stores a status in Result. CallbSub hands
' that Result, plus reply text for file writes, to an optional delegate through
' Caller.Parent.Invoke. Constructors encode command text with Encoding.Default plus
' Environment.NewLine and preset Result, so Result reflects the device only once AsyncSub has run
' before CallbSub. The jobs send or receive a file after a command, send or receive binary data
' for a named file, send a fixed batch of SDS and MEM:FILE delete commands, set the socket
' timeout, or only call back.
Imports System.Globalization

Public Class WRITEFILETOFILE
    Inherits APSINAsyncFun
    Dim sndBuf(0) As Byte
    Dim Path(0) As Byte
    Dim p_obj As Progress
    Dim name(0) As Byte
    Dim retCount As Integer
    ''' <summary>
    ''' Stays one byte long until the error query grows it to 1024; if AsyncSub stops before that
    ''' point, CallbSub decodes this single byte.
    ''' </summary>
    Dim rcvBuf(0) As Byte
    ''' <summary>
    ''' Receives the final status and the decoded reply to the error-queue query.
    ''' </summary>
    Delegate Sub CallbackDel(ByVal result As ViStatus, ByVal rcvStr As String)
    Dim Callback As CallbackDel
    ''' <summary>
    ''' Every line sent gets Environment.NewLine appended; Result starts as VI_ERROR_SYSTEM_ERROR
    ''' until the first device call in AsyncSub replaces it.
    ''' </summary>
    Sub New(ByVal sndStr As String, ByVal Path As String, ByVal p_obj As Progress, ByVal Callback As CallbackDel)
        sndBuf = System.Text.Encoding.Default.GetBytes(sndStr + Environment.NewLine)
        Me.Path = System.Text.Encoding.Default.GetBytes(Path)
        Me.p_obj = p_obj
        Me.Callback = Callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub
    Overrides Sub AsyncSub()
        ' Order matters: the command line goes out first, then sock_putfile sends the file at
        ' Path, then the error queue is queried and read back.
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, sndBuf, sndBuf.Length, retCount)
        ' Any error status stops the sequence, so Result holds the status of the failed step or
        ' of the last step.
        If Result = ViStatus.VI_ERROR_TMO Then
            ' On timeout the caller's RaiseTimeoutSync runs through Parent.Invoke and the job ends
            ' with Result left as VI_ERROR_TMO.
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        If Result <> ViStatus.VI_SUCCESS Then Return
        Result = APSINcomm.COMobj.apsin_sock_putfile(Me.Caller.sock_id, Me.Path, p_obj.a)
        If Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        If Result <> ViStatus.VI_SUCCESS Then Return
        ' syst:err:all? is the SCPI query for all queued errors; its reply becomes the callback
        ' text.
        sndBuf = System.Text.Encoding.Default.GetBytes("syst:err:all?" + Environment.NewLine)
        ' The reply is read into at most 1024 bytes; retCount then holds how many arrived.
        Array.Resize(rcvBuf, 1024)
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, sndBuf, sndBuf.Length, retCount)
        If Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        Result = APSINcomm.COMobj.apsin_sock_gets(Me.Caller.sock_id, rcvBuf, rcvBuf.Length, retCount)
        If Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        ' Reached only without an early stop; after one the callback decodes the untrimmed buffer.
        Array.Resize(Me.rcvBuf, retCount)
    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            ' Decodes with the same Encoding.Default used for sending.
            Me.Caller.Parent.Invoke(Me.Callback, Me.Result, System.Text.Encoding.Default.GetString(Me.rcvBuf))
        End If
    End Sub
End Class
Public Class READFILETOFILE
    Inherits APSINAsyncFun
    Dim sndBuf(0) As Byte
    Dim Path(0) As Byte
    Dim p_obj As Progress
    Dim retCount As Integer
    ''' <summary>
    ''' Only the status is reported; no reply text goes back to the caller.
    ''' </summary>
    Delegate Sub CallbackDel(ByVal result As ViStatus)
    Dim Callback As CallbackDel
    Sub New(ByVal sndStr As String, ByVal Path As String, ByVal p_obj As Progress, ByVal Callback As CallbackDel)
        sndBuf = System.Text.Encoding.Default.GetBytes(sndStr + Environment.NewLine)
        Me.Path = System.Text.Encoding.Default.GetBytes(Path)
        Me.p_obj = p_obj
        Me.Callback = Callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub
    Overrides Sub AsyncSub()
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, sndBuf, sndBuf.Length, retCount)
        If Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        ' Runs after the command line, passing p_obj's Bytes and Lines members along with Path.
        Result = APSINcomm.COMobj.apsin_sock_getfile(Me.Caller.sock_id, Me.Path, Me.p_obj.Bytes, Me.p_obj.Lines)
        If Result = ViStatus.VI_ERROR_TMO Then
            ' MsgBox is modal, so the timeout notification waits until the message is dismissed.
            MsgBox("Timeout in sock_getfile()")
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Me.Caller.Parent.Invoke(Me.Callback, Me.Result)
        End If
    End Sub
End Class
Public Class APWRITEBD
    Inherits APSINAsyncFun
    Public command(0) As Byte
    Public filename As String
    Dim retCount As Integer
    Delegate Sub CallbackDel(ByVal result As ViStatus)
    Dim Callback As CallbackDel

    ''' <summary>
    ''' Stores the command with a newline and the file name for send_binary; Result starts as
    ''' VI_ERROR_SYSTEM_ERROR.
    ''' </summary>
    Public Sub New(ByVal command As String, ByVal callback As CallbackDel, ByVal filename As String)
        Me.MyType = APSINAsyncFunTypes.OTHERS

        Me.command = System.Text.Encoding.Default.GetBytes(command + Environment.NewLine)
        Me.filename = filename
        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR

    End Sub
    Overrides Sub AsyncSub()
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, Me.command, command.Length, retCount)
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            MsgBox("async caller error_tmo, command: " + System.Text.Encoding.Default.GetString(Me.command))
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        ' send_binary runs only after a successful write; any other non-timeout status stays in
        ' Result and goes straight to the callback.
        If Me.Result = ViStatus.VI_SUCCESS Then
            Me.Result = APSINcomm.COMobj.send_binary(Me.Caller.sock_id, filename)
        End If
        ' This second check covers send_binary, so a send timeout also triggers RaiseTimeoutSync
        ' before the job ends.
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Me.Caller.Parent.Invoke(Me.Callback, Me.Result)
        End If
    End Sub
    ''' <summary>
    ''' Empty method with the (ViStatus, String) shape of WRITEFILETOFILE.CallbackDel, so passing it
    ''' there discards the reply.
    ''' </summary>
    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)

    End Sub
End Class
Public Class APRESTOREDEFAULTS
    Inherits APSINAsyncFun
    Public command(0) As Byte
    Public filename As String
    Dim retCount As Integer
    Delegate Sub CallbackDel(ByVal result As ViStatus)
    Dim Callback As CallbackDel

    Public Sub New(ByVal callback As CallbackDel)
        Me.MyType = APSINAsyncFunTypes.OTHERS
        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub
    ''' <summary>
    ''' Three writes go out in order; only a timeout ends the sequence, so after another failure
    ''' Result holds the status of the last write sent.
    ''' </summary>
    Overrides Sub AsyncSub()
        ' Invariant culture keeps the index text as plain digits whatever the thread culture is.
        Dim culture As CultureInfo = CultureInfo.InvariantCulture

        ' Declared without a type, so it is an Object; += on it concatenates strings.
        Dim command

        command = ""
        ' Builds SDS0 through SDS999, one per line, sent in a single write; with a two-character
        ' newline that is 10×6 + 90×7 + 900×8 = 7890 bytes.
        For i As Integer = 0 To 999
            command += "SDS" + (i.ToString(culture) + Environment.NewLine)
        Next
        Me.command = System.Text.Encoding.Default.GetBytes(command)
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, Me.command, Me.command.Length, retCount)
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            MsgBox("Failed to clear device settings memories" + System.Text.Encoding.Default.GetString(Me.command))
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If

        ' Each later command is re-encoded with its own newline into the same command field.
        command = "MEM:FILE:LIST:DEL ALL"
        Me.command = System.Text.Encoding.Default.GetBytes((command + Environment.NewLine))
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, Me.command, Me.command.Length, retCount)
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            MsgBox("Failed to to delete all sweep list files" + System.Text.Encoding.Default.GetString(Me.command))
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If


        command = "MEM:FILE:CORR:FLAT:DEL ALL"
        Me.command = System.Text.Encoding.Default.GetBytes((command + Environment.NewLine))
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, Me.command, Me.command.Length, retCount)
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            MsgBox("Failed to delete all flatness correction files" + System.Text.Encoding.Default.GetString(Me.command))
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If

    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Me.Caller.Parent.Invoke(Me.Callback, Me.Result)
        End If
    End Sub
    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)

    End Sub
End Class
Public Class APREADBD
    Inherits APSINAsyncFun
    Public command(0) As Byte
    Public filename As String
    Dim retCount As Integer
    Delegate Sub CallbackDel(ByVal result As ViStatus)
    Dim Callback As CallbackDel

    Public Sub New(ByVal command As String, ByVal callback As CallbackDel, ByVal filename As String)
        Me.MyType = APSINAsyncFunTypes.OTHERS
        Me.command = System.Text.Encoding.Default.GetBytes(command + Environment.NewLine)
        Me.filename = filename
        Me.Callback = callback
        Me.Result = ViStatus.VI_ERROR_SYSTEM_ERROR
    End Sub
    Overrides Sub AsyncSub()
        ' Same pattern as APWRITEBD: write the command, and only on success call get_binary with
        ' filename.
        Result = APSINcomm.COMobj.apsin_sock_puts(Me.Caller.sock_id, Me.command, command.Length, retCount)
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
        If Me.Result = ViStatus.VI_SUCCESS Then
            Me.Result = APSINcomm.COMobj.get_binary(Me.Caller.sock_id, filename)
        End If
        If Me.Result = ViStatus.VI_ERROR_TMO Then
            Me.Caller.Parent.Invoke(Me.Caller.RaiseTimeoutSync)
            Return
        End If
    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Me.Caller.Parent.Invoke(Me.Callback, Me.Result)
        End If
    End Sub
    Public Shared Sub DiscResp(ByVal result As ViStatus, ByVal rcvStr As String)

    End Sub
End Class
Public Class APSETTMO
    Inherits APSINAsyncFun
    Dim tmoMs As Integer
    Delegate Sub CallbackDel()
    Dim Callback As CallbackDel

    Public Sub New(ByVal tmoMs As Integer, ByVal callback As CallbackDel)
        Me.Callback = callback
        Me.MyType = APSINAsyncFunTypes.OTHERS
        Me.tmoMs = tmoMs
        ' AsyncSub never assigns Result, so the callback always sees this VI_SUCCESS.
        Me.Result = ViStatus.VI_SUCCESS
    End Sub
    Overrides Sub AsyncSub()

        ' Applies the timeout, in milliseconds, to Caller.sock_id.
        APSINcomm.COMobj.set_timeout_ms(Me.Caller.sock_id, tmoMs)
    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            ' Any exception from the invoke or the callback is caught and dropped.
            Try
                Me.Caller.Parent.Invoke(Me.Callback)
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
Public Class APWAITFORDONE
    Inherits APSINAsyncFun

    Delegate Sub CallbackDel()
    Dim Callback As CallbackDel

    Public Sub New(ByVal callback As CallbackDel)
        Me.MyType = APSINAsyncFunTypes.OTHERS
        Me.Callback = callback
    End Sub
    ''' <summary>
    ''' No device work happens here; the job's only effect is the callback in CallbSub, and Result
    ''' is never assigned.
    ''' </summary>
    Overrides Sub AsyncSub()

    End Sub
    Overrides Sub CallbSub()
        If Me.Callback IsNot Nothing Then
            Try
                Me.Caller.Parent.Invoke(Me.Callback)
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class

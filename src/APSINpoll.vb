''' <summary>
''' Polls an instrument on a 300 ms timer and turns its replies into cached public values and change
''' events. Each tick, when polling is active, it clears the socket buffer and queues text queries
''' through the APSINcomm job queue for each enabled Poll flag. Each query's callback parses the
''' reply, updates the matching field, and raises its event only when the value changes or an Init
''' flag forces a first report. Start arms the poller, and ForceInit sets the Init flags. Susp and
''' resu nest suspensions through a depth counter, pause drops one tick, and Halt blocks everything
''' until the next Start. Some callbacks chain further queries: one reads the questionable
''' modulation condition and another drains the error queue, while reference frequency and source
''' are read as a pair through a private field.
''' </summary>
Public Class APSINpoll
    Public PollPow As Boolean
    Public PollFreq As Boolean
    Public PollRFOnOff As Boolean
    Public PollQuesCond As Boolean
    Public PollQuesCond2 As Boolean
    Public PollRefFreq As Boolean
    Public PollRefFreq2 As Boolean
    Public PollSweListMod As Boolean
    Public PollAdcBatt As Boolean
    Public PollStatOperEven As Boolean
    Public PollSystErr As Boolean
    Public PollFMPM As Boolean
    Public PollContTemp As Boolean
    Public PollTaxValue As Boolean

    Public Event evContTemp(ByVal temp As String)
    Public Event evTaxValue(ByVal tax As String)

    Public Event evRFOnOff(ByVal RFState As Boolean)
    Public RFState As Boolean
    Public InitRFState As Boolean

    Public Event evRefLock(ByVal RefState As Boolean)
    Public RefState As Boolean
    Public Event evRefLock2(ByVal RefState As Boolean)
    Public RefState2 As Boolean

    Public InitQuesCond As Boolean
    Public InitQuesCond2 As Boolean

    Public Event evQuesPow(ByVal QuesPow As Boolean)
    Public QuesPow As Boolean
    Public QuesModCond As Integer
    Public QuesModCond2 As Integer

    Public Event evQuesModCond(ByVal QuesModCond As Integer)
    Public Event evQuesModCond2(ByVal QuesModCond2 As Integer)

    Public Event evRefConfCh(ByVal RefFreq As Double, ByVal RefSour As String)
    Public Event evRefConfCh2(ByVal RefFreq As Double, ByVal RefSour As String)
    Public RefFreq As Double
    Public InitRefFreq As Boolean
    Private RefFreqNew As Double
    Public RefFreq2 As Double
    Public InitRefFreq2 As Boolean
    Private RefFreqNew2 As Double

    Public RefSour As String
    Public RefSour2 As String

    Public Event evFreqCh(ByVal Freq As String)
    Public Freq As String
    Public InitFreq As Boolean
    Public Event evPowCh(ByVal Pow As Double)
    Public Pow As Double
    Public InitPow As Boolean
    Public Event evADCVal(ByVal ADCVal As Integer)
    Public ADCVal As Integer
    Public Event evBatteryVoltageChanged(ByVal voltage As Double)
    Public BatteryVoltage As Double

    Public Event evStatOperEven(ByVal StatOperEven As OPER_reg)
    ''' <summary>
    ''' Set by StartPollStatOperEven and called from PollStatOperEvenCallback whenever the polled
    ''' register is not OPER_reg.NONE.
    ''' </summary>
    Private StatOperCallback As StatOperCallbackDel
    Public StatOperEven As OPER_reg

    Public Event evFMPMSour(ByVal FMSour As Boolean)
    Public FMSour As Boolean
    Public PMSour As Boolean

    Public Event evSystErr(ByVal SystErr() As String)
    ''' <summary>
    ''' Collects error replies across chained SYST:ERR? queries; Nothing means no error has been
    ''' collected since the last report.
    ''' </summary>
    Private SystErr() As String = Nothing

    ''' <summary>
    ''' Suspension nesting count, and the timer runs only while it is 0. It stays at
    ''' Integer.MaxValue until Start resets it.
    ''' </summary>
    Private depth As Integer
    ''' <summary>
    ''' Active tracks whether the timer is running, and blocked is True before Start and after Halt,
    ''' when susp, resu and pause return at once.
    ''' </summary>
    Private active As Boolean
    Private blocked As Boolean
    WithEvents tmrPoll As New Timer
    Private PollCounter As Integer
    ''' <summary>
    ''' Set by pause so the next tick is dropped; while set, the frequency and power callbacks also
    ''' hold back their updates.
    ''' </summary>
    Private omitnext As Boolean
    ''' <summary>
    ''' Lets the first tick after ForceInit go ahead even while comm reports Busy.
    ''' </summary>
    Private InitAny As Boolean

    Private comm As APSINcomm

    Public Delegate Sub StatOperCallbackDel(ByVal StatOperEven As OPER_reg)

    ''' <summary>
    ''' The poller starts blocked with every Poll flag off, so nothing is queried until Start is
    ''' called.
    ''' </summary>
    Public Sub New(ByVal apsincomm As APSINcomm)
        Me.comm = apsincomm

        tmrPoll.Stop()
        tmrPoll.Interval = 300

        active = False
        blocked = True
        depth = Integer.MaxValue
        PollFreq = False
        PollPow = False
        PollRFOnOff = False
        PollQuesCond = False
        PollQuesCond2 = False
        PollStatOperEven = False
        PollSystErr = False
        InitAny = False
        PollFMPM = False
        PollTaxValue = False
        PollContTemp = False
    End Sub

    ''' <summary>
    ''' Each susp must be matched by a resu. The first one stops the timer, and further calls only
    ''' deepen the count.
    ''' </summary>
    Public Sub susp()
        If blocked Then Exit Sub
        If depth < Integer.MaxValue Then
            depth += 1
        Else
            Throw New Exception("POLL DISABLE OVERFLOW")
        End If
        If active Then
            active = False
            tmrPoll.Stop()
        End If
    End Sub

    ''' <summary>
    ''' For example, two susp calls followed by two resu calls move depth 0, 1, 2, 1, 0, and the
    ''' timer restarts only on the second resu. A resu at depth 0 throws.
    ''' </summary>
    Public Sub resu()
        If blocked Then Exit Sub
        If depth > 0 Then
            depth -= 1
        Else
            Throw New Exception("POLL ENABLE OVERFLOW")
        End If
        If depth = 0 Then
            active = True
            tmrPoll.Start()
        End If
    End Sub

    ''' <summary>
    ''' Repeated calls still drop only a single tick, because the flag is cleared by the tick it
    ''' suppresses.
    ''' </summary>
    Public Sub pause()
        If blocked Or Not active Then Exit Sub
        omitnext = True
    End Sub

    ''' <summary>
    ''' Resets any suspension and runs one tick at once, so values are reported without waiting 300
    ''' ms. Because ForceInit sets InitAny, that tick proceeds even if comm is busy.
    ''' </summary>
    Public Sub Start()
        If active Then Halt()
        depth = 0
        omitnext = False
        blocked = False
        active = True
        ForceInit()
        tmrPoll_tick(Nothing, Nothing)
        tmrPoll.Start()
    End Sub

    ''' <summary>
    ''' The Init flags make the next replies raise their events even when unchanged. QuesModCond is
    ''' zeroed so that a nonzero modulation condition is reported again.
    ''' </summary>
    Public Sub ForceInit()
        QuesModCond = 0

        InitRFState = True

        InitQuesCond = True

        InitFreq = True

        InitPow = True

        InitRefFreq = True

        InitRefFreq2 = True

        InitAny = True
    End Sub

    ''' <summary>
    ''' After Halt, susp, resu and pause are ignored until Start clears blocked.
    ''' </summary>
    Public Sub Halt()
        tmrPoll.Stop()
        active = False
        blocked = True
    End Sub

    Private Sub tmrPoll_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        ' A tick is dropped while comm is Busy, except the first tick after ForceInit.
        If comm.Busy And Not InitAny Then Exit Sub
        If omitnext Then
            omitnext = False
            Exit Sub
        End If
        ' Counts ticks cyclically from 0 to 99.
        PollCounter = (PollCounter + 1) Mod 100
        If active Then
            InitAny = False
            ' Discards stale socket data before the new batch of queries is queued.
            APSINcomm.COMobj.clear_buffer(comm.sock_id)
            If PollRFOnOff Then
                comm.AJob(New APQUERY("OUTP:STAT?", AddressOf PollRFOnOffCallback))
            End If
            If PollQuesCond Then
                comm.AJob(New APQUERY("STAT:QUES:COND?", AddressOf PollQuesCondCallback))
            End If
            If PollRefFreq Then
                ' The frequency query is queued before the source query because
                ' PollRefSourCallback reads RefFreqNew, which PollRefFreqCallback sets; this
                ' relies on jobs completing in the order they are queued.
                comm.AJob(New APQUERY("ROSC:EXT:FREQ?", AddressOf PollRefFreqCallback))
                comm.AJob(New APQUERY("ROSC:SOUR?", AddressOf PollRefSourCallback))
            End If
            If PollRefFreq2 Then
                comm.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ?", AddressOf PollRefFreqCallback2))
                comm.AJob(New APQUERY("SOUR2:ROSC:SOUR?", AddressOf PollRefSourCallback2))
            End If
            If PollFMPM Then
                comm.AJob(New APQUERY("FM:SOUR?", AddressOf PollFMCallback))
                comm.AJob(New APQUERY("PM:SOUR?", AddressOf PollPMCallback))
            End If
            If PollFreq Then
                comm.AJob(New APQUERY("FREQ?", AddressOf PollFreqCallback))
            End If
            If PollPow Then
                comm.AJob(New APQUERY("POW?", AddressOf PollPowCallback))
            End If
            If PollAdcBatt Then
                comm.AJob(New APQUERY("alcadc/", AddressOf PollADCValCallback))
                comm.AJob(New APQUERY("DIAG:BATT?", AddressOf PollBatteryVoltageCallback))
            End If
            If PollStatOperEven Then
                comm.AJob(New APQUERY("STAT:OPER?", AddressOf PollStatOperEvenCallback))
            End If
            If PollSystErr Then
                ' The error callback re-queues SYST:ERR? until the reply code is 0.
                comm.AJob(New APQUERY("SYST:ERR?", AddressOf PollSystErrCallback))
            End If
            If PollContTemp Then
                comm.AJob(New APQUERY("mt/", AddressOf PollContTempCallback))
            End If
            If PollTaxValue Then
                comm.AJob(New APQUERY("diag:att?", AddressOf PollTaxValueCallback))
            End If
        End If
    End Sub


    ''' <summary>
    ''' A failed status raises nothing, and an empty reply is reported as "N/A".
    ''' </summary>
    Private Sub PollTaxValueCallback(ByVal status As ViStatus, ByVal rcvStr As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        If rcvStr <> "" Then
            RaiseEvent evTaxValue(rcvStr)
        Else
            RaiseEvent evTaxValue("N/A")
        End If
    End Sub

    ''' <summary>
    ''' Expects a reply of the form "temp_celsius=value", where any '/' is stripped. For example,
    ''' "temp_celsius=23.456/" reports "23.46". An unparsable value or a missing '=' reports "0.00",
    ''' and any other key reports "N/A".
    ''' </summary>
    Private Sub PollContTempCallback(ByVal status As ViStatus, ByVal rcvStr As String)
        If rcvStr = "" Then Exit Sub

        Dim args() As String = rcvStr.Split("="c)
        If args(0) = "temp_celsius" Then
            Dim temp As Double = 0
            Try
                temp = Double.Parse(args(1).Replace("/", ""), System.Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception

            End Try

            RaiseEvent evContTemp(temp.ToString("0.00"))
        Else
            RaiseEvent evContTemp("N/A")
        End If
    End Sub

    ''' <summary>
    ''' A reply other than 1 or 0 keeps the previous RFState, so the event fires only on a real
    ''' change or while InitRFState is set.
    ''' </summary>
    Private Sub PollRFOnOffCallback(ByVal status As ViStatus, ByVal rcvStr As String)
        Dim OnOffInt As Integer
        Dim OnOffState As Boolean = RFState
        If Not Int32.TryParse(rcvStr, OnOffInt) Then OnOffInt = -1
        If OnOffInt = 1 Then
            OnOffState = True
        ElseIf OnOffInt = 0 Then
            OnOffState = False
        End If

        If OnOffState <> RFState Or InitRFState Then
            RFState = OnOffState
            RaiseEvent evRFOnOff(RFState)
            InitRFState = False
        End If
    End Sub

    ''' <summary>
    ''' Bit 32 clear means the second reference counts as locked; this updates RefState2 without
    ''' raising an event.
    ''' </summary>
    Private Sub PollQuesCondCallback2(ByVal status As ViStatus, ByVal rcvStr As String)
        Dim tmp As Integer
        Dim st As Boolean = RefState2
        tmp = 0
        Try
            tmp = APConv.StrToI32(rcvStr)
        Catch ex As Exception

        End Try
        st = ((tmp And 32) = 0)
        If st <> RefState2 Or InitQuesCond2 Then
            RefState2 = st
        End If
        InitQuesCond2 = False
    End Sub


    ''' <summary>
    ''' Bit 32 clear sets RefState True, and bit 8 set sets QuesPow True. For example, a reply of 40
    ''' (32+8) gives RefState False and QuesPow True. A reply that cannot be parsed counts as 0.
    ''' </summary>
    Private Sub PollQuesCondCallback(ByVal status As ViStatus, ByVal rcvStr As String)
        Dim tmp As Integer
        Dim st As Boolean = RefState
        Dim st2 As Boolean = QuesPow
        tmp = 0
        Try
            tmp = APConv.StrToI32(rcvStr)
        Catch ex As Exception

        End Try
        st = ((tmp And 32) = 0)
        st2 = ((tmp And 8) <> 0)

        ' With PollQuesCond2 on, the same register reply also drives RefState2 and evRefLock2.
        If PollQuesCond2 Then
            If st <> RefState2 Or InitQuesCond2 Then
                RefState2 = st
                InitQuesCond2 = False
                RaiseEvent evRefLock2(RefState2)
            End If
        End If


        If st <> RefState Or InitQuesCond Then
            RefState = st
            RaiseEvent evRefLock(RefState)
        End If
        If st2 <> QuesPow Or InitQuesCond Then
            QuesPow = st2
            RaiseEvent evQuesPow(QuesPow)
        End If

        ' With bit 128 set, the modulation condition register is queried. Otherwise the callback
        ' is fed "0" directly, so a cleared condition is reported without a round trip.
        If ((tmp And 128) <> 0) Then
            comm.AJob(New APQUERY("STAT:QUES:MOD:COND?", AddressOf PollQuesModCondCallback))
        Else
            PollQuesModCondCallback(ViStatus.VI_SUCCESS, "0")
        End If
        ' InitQuesCond is cleared only after both the lock and power checks, so both first values
        ' get reported.
        InitQuesCond = False
    End Sub

    ''' <summary>
    ''' A reply that cannot be parsed keeps the old value, so no event is raised.
    ''' </summary>
    Private Sub PollQuesModCondCallback2(ByVal status As ViStatus, ByVal rcvStr As String)
        Dim tmp As Integer = QuesModCond2
        Try
            tmp = APConv.StrToI32(rcvStr)
        Catch ex As Exception

        End Try
        If tmp <> QuesModCond2 Then
            QuesModCond2 = tmp
            RaiseEvent evQuesModCond2(QuesModCond2)
        End If
    End Sub

    ''' <summary>
    ''' A reply that cannot be parsed keeps QuesModCond, and the event fires only when the integer
    ''' changes.
    ''' </summary>
    Private Sub PollQuesModCondCallback(ByVal status As ViStatus, ByVal rcvStr As String)
        Dim tmp As Integer = QuesModCond
        Try
            tmp = APConv.StrToI32(rcvStr)
        Catch ex As Exception

        End Try
        If tmp <> QuesModCond Then
            QuesModCond = tmp
            RaiseEvent evQuesModCond(QuesModCond)
        End If
    End Sub

    ''' <summary>
    ''' -1 marks a failed parse so that PollRefSourCallback2 keeps the previous frequency.
    ''' </summary>
    Private Sub PollRefFreqCallback2(ByVal status As ViStatus, ByVal rcvBuf As String)
        Try
            RefFreqNew2 = APConv.StrToD(rcvBuf)
        Catch ex As Exception
            RefFreqNew2 = -1
        End Try
    End Sub

    ''' <summary>
    ''' Raises evRefConfCh2 when the frequency or the source text changes, or while InitRefFreq2 is
    ''' set.
    ''' </summary>
    Private Sub PollRefSourCallback2(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim sour As String = rcvBuf
        If RefFreqNew2 = -1 Then RefFreqNew2 = RefFreq2
        If RefFreqNew2 <> RefFreq2 Or sour <> RefSour2 Or InitRefFreq2 Then
            RefFreq2 = RefFreqNew2
            RefSour2 = sour
            RaiseEvent evRefConfCh2(RefFreq2, RefSour2)
            InitRefFreq2 = False
        End If
    End Sub

    ''' <summary>
    ''' -1 marks a failed parse for PollRefSourCallback.
    ''' </summary>
    Private Sub PollRefFreqCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Try
            RefFreqNew = APConv.StrToD(rcvBuf)
        Catch ex As Exception
            RefFreqNew = -1
        End Try
    End Sub

    ''' <summary>
    ''' For example, with RefFreq 10E6 and RefSour "INT", a failed frequency parse and a reply of
    ''' "EXT" keep 10E6 and raise evRefConfCh with 10E6 and "EXT".
    ''' </summary>
    Private Sub PollRefSourCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim sour As String = rcvBuf
        If RefFreqNew = -1 Then RefFreqNew = RefFreq
        If RefFreqNew <> RefFreq Or sour <> RefSour Or InitRefFreq Then
            RefFreq = RefFreqNew
            RefSour = sour
            RaiseEvent evRefConfCh(RefFreq, RefSour)
            InitRefFreq = False
        End If
    End Sub

    ''' <summary>
    ''' Values outside 1 to 1E11 are rejected. The change test compares the raw reply text with
    ''' Freq, which holds the APConv.ToStrReal form of the last accepted value. While omitnext is
    ''' set, nothing is updated and InitFreq stays set for a later reply.
    ''' </summary>
    Private Sub PollFreqCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim newFreq As Double
        Try
            newFreq = APConv.StrToD(rcvBuf)
        Catch ex As Exception
            status = ViStatus.VI_ERROR_SYSTEM_ERROR
        End Try
        If newFreq > 1.0E+11 Or newFreq < 1 Then
            status = ViStatus.VI_ERROR_SYSTEM_ERROR
        End If
        If status = ViStatus.VI_SUCCESS Then
            If (rcvBuf <> Freq Or InitFreq) And Not omitnext Then
                Freq = APConv.ToStrReal(newFreq)
                RaiseEvent evFreqCh(Freq)
                InitFreq = False
            End If
        ElseIf status = ViStatus.VI_ERROR_SYSTEM_ERROR Then
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' A failed parse keeps Pow, and while omitnext is set the update and InitPow are left for a
    ''' later reply.
    ''' </summary>
    Private Sub PollPowCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim t As Double = Pow
        Try
            t = APConv.StrToD(rcvBuf)
        Catch ex As Exception
            t = Pow
        End Try
        If t <> Pow Or InitPow Then
            If Not omitnext Then
                Pow = t
                RaiseEvent evPowCh(Pow)
                InitPow = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A failed parse keeps ADCVal, so the event fires only on a parsed change.
    ''' </summary>
    Private Sub PollADCValCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim t As Integer = ADCVal
        Try
            t = APConv.StrToI32(rcvBuf)
        Catch ex As Exception
            t = ADCVal
        End Try
        If t <> ADCVal Then
            ADCVal = t
            RaiseEvent evADCVal(ADCVal)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other numeric callbacks, a failed parse yields 0, which raises the event if the
    ''' stored voltage was nonzero.
    ''' </summary>
    Private Sub PollBatteryVoltageCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim t As Double = BatteryVoltage
        Try
            t = APConv.StrToD(rcvBuf)
        Catch ex As Exception
            t = 0
        End Try
        If t <> BatteryVoltage Then
            BatteryVoltage = t
            RaiseEvent evBatteryVoltageChanged(BatteryVoltage)
        End If
    End Sub


    ''' <summary>
    ''' The register is first queried on the next tick, and its callback goes through the delegate
    ''' rather than an event.
    ''' </summary>
    Public Sub StartPollStatOperEven(ByVal StatOperCallback As StatOperCallbackDel)
        Me.StatOperCallback = StatOperCallback
        PollStatOperEven = True
    End Sub

    Public Sub StopPollStatOperEven()
        PollStatOperEven = False
    End Sub

    ''' <summary>
    ''' The flag is checked again because a reply can arrive after StopPollStatOperEven. A reply
    ''' that cannot be parsed becomes 0.
    ''' </summary>
    Private Sub PollStatOperEvenCallback(ByVal status As ViStatus, ByVal rcvbuf As String)
        If PollStatOperEven = False Then Exit Sub
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim val As Integer

        Try
            val = APConv.StrToI32(rcvbuf)
        Catch ex As Exception
            val = 0
        End Try

        StatOperEven = val
        If StatOperEven <> OPER_reg.NONE Then
            If Not StatOperCallback Is Nothing Then
                StatOperCallback(StatOperEven)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replies are "code,text". A nonzero code is appended and SYST:ERR? is queued again, and a
    ''' code of 0 ends the chain. For example, a reply starting with -113 followed by one starting
    ''' with 0 raises evSystErr once with one entry, then resets the list.
    ''' </summary>
    Private Sub PollSystErrCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then Exit Sub
        Dim cnt As Integer
        Dim args() As String
        args = rcvBuf.Split(",")
        Try
            cnt = APConv.StrToI32(args(0))
        Catch ex As Exception
            cnt = 0
        End Try
        If cnt <> 0 Then
            If SystErr Is Nothing Then
                ReDim SystErr(0)
                SystErr(0) = String.Copy(rcvBuf)
            Else
                ' Growing by one leaves the new entry at the last index.
                ReDim Preserve SystErr(SystErr.Length)
                SystErr(SystErr.Length - 1) = String.Copy(rcvBuf)
            End If
            comm.AJob(New APQUERY("SYST:ERR?", AddressOf PollSystErrCallback))
        Else
            If Not SystErr Is Nothing Then
                RaiseEvent evSystErr(SystErr)
                SystErr = Nothing
            End If
        End If
    End Sub


    ''' <summary>
    ''' Only replies matched by ElbeNo.IsMsg as EXT or INT count, and anything else leaves FMSour
    ''' unchanged.
    ''' </summary>
    Private Sub PollFMCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim tmp As Boolean = FMSour
        If ElbeNo.IsMsg(rcvBuf, "EXT") Then
            tmp = True
        ElseIf ElbeNo.IsMsg(rcvBuf, "INT") Then
            tmp = False
        Else
            Exit Sub
        End If
        If tmp <> FMSour Then
            FMSour = tmp
            RaiseEvent evFMPMSour(FMSour)
        End If
    End Sub

    ''' <summary>
    ''' Raises the same evFMPMSour event as the FM callback, so a handler receives only a Boolean
    ''' and cannot tell whether FM or PM changed.
    ''' </summary>
    Private Sub PollPMCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim tmp As Boolean = PMSour
        If ElbeNo.IsMsg(rcvBuf, "EXT") Then
            tmp = True
        ElseIf ElbeNo.IsMsg(rcvBuf, "INT") Then
            tmp = False
        Else
            Exit Sub
        End If
        If tmp <> PMSour Then
            PMSour = tmp
            RaiseEvent evFMPMSour(PMSour)
        End If
    End Sub


End Class

' Turns the form's ILS, VOR, chirp and two-channel CW controls into SCPI command strings for
' apsin_puts, and into APQUERY jobs queued on apc whose callbacks write the instrument's replies
' back into the controls. Two kinds of state are shared between the start/stop methods. The SLM
' flag set (setSLM, clearSLM, isSLM) records which modulation or sweep mode is active, and the
' ON/OFF text of the start buttons decides which way a toggle goes. Each chirp parameter handler
' sends its value, queries it back so the control shows what the instrument holds, and then
' re-sends FREQ:MODE CHIR while a chirp runs. The CW2 handlers tie channel 2 frequency and phase
' to channel 1 through a stored offset when locking is on.
Imports apcontrol
Imports apcontrol.APConv
Imports libapsin

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so its events can be bound with Handles clauses; its
    ''' range_settings.POW_STEP gives the normal power step restored when low-noise mode is turned
    ''' off.
    ''' </summary>
    Public WithEvents APSINsettings As APSINsettings
#Region "variables"

#End Region
#Region "ils"
    ''' <summary>
    ''' Toggles ILS by the button text. From OFF it sets the ILS flag and, if connected, enables
    ''' either the localizer or the glide slope and selects the test signal from the checked radio
    ''' button. Each test case queues AM0 and AM1 queries whose replies go to ils90Cb and ils150Cb.
    ''' </summary>
    Sub ILSstartstop()
        If ILSstart.Text = "OFF" Then
            setSLM(SLMEnum.ILS)
            If apc.connected() Then
                setBtnOn(ILSstart)

                ' The glide slope is switched off before the localizer is switched on, so only one
                ' of the two ILS components is active.
                If rbIlsLoc.Checked Then
                    apsin_puts("ILS:GS OFF")
                    apsin_puts("ILS:LOC ON")
                    ' The four localizer cases differ only in the TEST argument. If none of them
                    ' is checked, LOC is turned on with no test command and nothing is queried.
                    If rbLocCenterline.Checked Then
                        apsin_puts("ILS:LOC:TEST DDM0")
                        apc.AJob(New APQUERY("ILS:LOC:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:LOC:AM1?", AddressOf ils150Cb))

                    End If
                    If rbLocLeft.Checked Then
                        apsin_puts("ILS:LOC:TEST LEFT")
                        apc.AJob(New APQUERY("ILS:LOC:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:LOC:AM1?", AddressOf ils150Cb))
                    End If
                    If rbLocRight.Checked Then
                        apsin_puts("ILS:LOC:TEST RIGH")
                        apc.AJob(New APQUERY("ILS:LOC:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:LOC:AM1?", AddressOf ils150Cb))

                    End If
                    If rbLocFlag.Checked Then
                        apsin_puts("ILS:LOC:TEST FLAG")
                        apc.AJob(New APQUERY("ILS:LOC:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:LOC:AM1?", AddressOf ils150Cb))

                    End If
                Else
                    ' Taken whenever the localizer radio button is not checked. It mirrors the
                    ' localizer branch with the GS commands and the GS query paths.
                    apsin_puts("ILS:LOC OFF")
                    apsin_puts("ILS:GS ON")
                    If rbGsAngle.Checked Then
                        apsin_puts("ILS:GS:TEST DDM0")
                        apc.AJob(New APQUERY("ILS:GS:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:GS:AM1?", AddressOf ils150Cb))
                    End If

                    If rbGsUp.Checked Then
                        apsin_puts("ILS:GS:TEST UP")
                        apc.AJob(New APQUERY("ILS:GS:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:GS:AM1?", AddressOf ils150Cb))
                    End If

                    If rbGsDown.Checked Then
                        apsin_puts("ILS:GS:TEST DOWN")
                        apc.AJob(New APQUERY("ILS:GS:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:GS:AM1?", AddressOf ils150Cb))
                    End If

                    If rbGsFlag.Checked Then
                        apsin_puts("ILS:GS:TEST FLAG")
                        apc.AJob(New APQUERY("ILS:GS:AM0?", AddressOf ils90Cb))
                        apc.AJob(New APQUERY("ILS:GS:AM1?", AddressOf ils150Cb))

                    End If

                End If


            Else
                connectionerror()


            End If
        Else

            ' Stopping turns both LOC and GS off, whichever was active, and clears the ILS flag
            ' without checking the connection.
            setBtnOff(ILSstart)
            apsin_puts("ILS:LOC OFF")
            apsin_puts("ILS:GS OFF")
            clearSLM(SLMEnum.ILS)

        End If

    End Sub
#End Region
#Region "vor"

    ''' <summary>
    ''' Enables the four manual VOR controls only in manual mode. If VOR is running, it is stopped
    ''' here and VORstartstop is called, which starts when the button reads OFF, so output restarts
    ''' for the newly chosen mode.
    ''' </summary>
    Sub VORchooseMode()
        If rbVorMan.Checked Then
            Apc_VorAm0.Enabled = True
            Apc_VorAm1.Enabled = True
            Apc_VorFm.Enabled = True
            Apc_VorBear.Enabled = True
        Else
            Apc_VorAm0.Enabled = False
            Apc_VorAm1.Enabled = False
            Apc_VorFm.Enabled = False
            Apc_VorBear.Enabled = False
        End If
        If btnVORstart.Text = "ON" Then
            setBtnOff(btnVORstart)
            apsin_puts("VOR OFF")
            clearSLM(SLMEnum.VOR)
            VORstartstop()

        End If
    End Sub

    ''' <summary>
    ''' Same toggle pattern as ILSstartstop. From OFF it sets the VOR flag, turns VOR on if
    ''' connected, sends the test from the checked radio button, and queues AM0, AM1, FM indicator
    ''' and bearing queries whose callbacks refresh the VOR controls. If none of the six test
    ''' buttons is checked, VOR is turned on with no TEST command and no queries.
    ''' </summary>
    Sub VORstartstop()

        If btnVORstart.Text = "OFF" Then
            setSLM(SLMEnum.VOR)
            If apc.connected() Then
                setBtnOn(btnVORstart)
                apsin_puts("VOR ON")

                If rbVorNorth.Checked Then
                    apsin_puts("VOR:TEST NORTH")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If

                If rbVorSouth.Checked Then
                    apsin_puts("VOR:TEST SOUTH")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If

                If rbVorEast.Checked Then
                    apsin_puts("VOR:TEST EAST")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If

                If rbVorWest.Checked Then
                    apsin_puts("VOR:TEST WEST")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If

                If rbVorTest1.Checked Then
                    apsin_puts("VOR:TEST 1")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If

                If rbVorTest2.Checked Then
                    apsin_puts("VOR:TEST 2")
                    apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
                    apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
                    apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
                    apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
                End If
            Else
                connectionerror()
            End If
        Else
            ' Stop path: button off, VOR off, flag cleared, with no connection check.
            setBtnOff(btnVORstart)
            apsin_puts("VOR OFF")
            clearSLM(SLMEnum.VOR)

        End If
    End Sub

#End Region
#Region "CHIRP"

    ''' <summary>
    ''' Toggles the chirp by the CHIRP flag rather than by button text, and does nothing at all when
    ''' apc is not connected. Stopping sets the frequency mode back to FIX.
    ''' </summary>
    Private Sub btnChirpStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnChirpStart.Click
        If Not (apc.connected) Then Exit Sub
        If isSLM(SLMEnum.CHIRP) Then

            apsin_puts("FREQ:MODE FIX")
            clearSLM(SLMEnum.CHIRP)

            setBtnOff(btnChirpStart)
        Else
            ' Finite continuous sweeps with an immediate trigger are run as single sweeps that
            ' are watched instead. PTR 0 and NTR 8 make the operation event register latch only
            ' the falling edge of bit 3 (value 8), which marks the end of a sweep in the standard
            ' SCPI operation register. The EVEN? query clears stale events first, and its reply is
            ' thrown away.
            If rbTrigContOn.Checked And rbTrigSourImm.Checked And chirpCountInf.Checked = False Then 'INF Loop Continuos ON (Sweep Start)
                apsin_puts("STAT:OPER:PTR 0")
                apsin_puts("STAT:OPER:NTR 8")
                apc.AJob(New APQUERY("STAT:OPER:EVEN?", AddressOf APQUERY.DiscResp))
                ' Continuous triggering is switched off and any running sweep is aborted before
                ' CHIRP mode is set and a single INIT is sent, so the sweep this starts is a
                ' single one that can end and latch the event.
                apsin_puts("INIT:CONT OFF")
                apsin_puts("ABOR")
                apsin_puts("FREQ:MODE CHIR")
                apsin_puts("INIT")
                ' The end of the sweep is watched by apsinpoll, which reports to SweFreqStopCb;
                ' this handler returns without waiting.
                apsinpoll.StartPollStatOperEven(AddressOf SweFreqStopCb)
            Else
                ' All other trigger cases: the continuous choice is passed straight to INIT:CONT.
                ' INIT is sent after the mode switch only when continuous triggering is off.
                If rbTrigContOn.Checked Then
                    apsin_puts("INIT:CONT ON")
                Else
                    apsin_puts("INIT:CONT OFF")
                End If

                apsin_puts("FREQ:MODE CHIR")
                If rbTrigContOn.Checked = False Then
                    apsin_puts("INIT")
                End If
            End If


            ' Both start paths set the CHIRP flag, which chirpRestart checks before re-sending the
            ' mode.
            setSLM(SLMEnum.CHIRP)
            setBtnOn(btnChirpStart)

        End If
    End Sub

    ''' <summary>
    ''' Re-sends FREQ:MODE CHIR only while the CHIRP flag is set, so every parameter handler can
    ''' call it last without checking the state itself.
    ''' </summary>
    Private Sub chirpRestart()
        If isSLM(SLMEnum.CHIRP) Then
            apsin_puts("FREQ:MODE CHIR")
        End If
    End Sub

    ''' <summary>
    ''' Center and span are never sent directly; start and stop are computed from them in MHz.
    ''' Example: center 100 and span 20 send FREQ:STAR 90MHZ and FREQ:STOP 110MHZ.
    ''' </summary>
    Private Sub ChirpCenterFreq_Change() _
        Handles ChirpCenterFreq.ValueChanged
        Trace.WriteLine("-->ChirpCenterFreq_Change " + APConv.ToStr(ChirpCenterFreq.GetVal))
        apsin_puts("FREQ:STAR " + APConv.ToStr(ChirpCenterFreq.GetVal - ChirpFreqSpan.GetVal / 2) + "MHZ")
        apsin_puts("FREQ:STOP " + APConv.ToStr(ChirpCenterFreq.GetVal + ChirpFreqSpan.GetVal / 2) + "MHZ")
        ' Reading FREQ:CENT back lets chirFreqCentCb overwrite the control with the value the
        ' instrument holds.
        apc.AJob(New APQUERY("FREQ:CENT?", AddressOf chirFreqCentCb))
        chirpRestart()

    End Sub

    ''' <summary>
    ''' Sends the same start/stop pair as the center handler, so the two settings always go out
    ''' together; only the read-back query differs.
    ''' </summary>
    Private Sub ChirpFreqSpan_Change() _
        Handles ChirpFreqSpan.ValueChanged
        apsin_puts("FREQ:STAR " + APConv.ToStr(ChirpCenterFreq.GetVal - ChirpFreqSpan.GetVal / 2) + "MHZ")
        apsin_puts("FREQ:STOP " + APConv.ToStr(ChirpCenterFreq.GetVal + ChirpFreqSpan.GetVal / 2) + "MHZ")
        apc.AJob(New APQUERY("FREQ:SPAN?", AddressOf chirFreqSpanCb))
        chirpRestart()

    End Sub

    ''' <summary>
    ''' The suffix follows the unit label: any label other than "ms" sends microseconds. Example:
    ''' 250 under the ms label sends CHIR:TIME 250 MS.
    ''' </summary>
    Private Sub ChirpSweTime_Change() _
        Handles ChirpSweTime.ValueChanged
        If Not chirTimeUnitSwitch.Text = "ms" Then
            apsin_puts("CHIR:TIME " + APConv.ToStr(ChirpSweTime.GetVal) + " US")
        Else
            apsin_puts("CHIR:TIME " + APConv.ToStr(ChirpSweTime.GetVal) + " MS")
        End If
        apc.AJob(New APQUERY("CHIR:TIME?", AddressOf chirFreqTimeCb))
        chirpRestart()

    End Sub

    ''' <summary>
    ''' Replies are in Hz while the control works in MHz, so the value is divided by 1e6; a reply of
    ''' 1.5E9 shows as 1500. An empty reply leaves the control unchanged.
    ''' </summary>
    Public Sub chirFreqCentCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        Trace.WriteLine("-->chirFreqCentCb " + rcvStr)
        Dim val As Double
        If Not rcvStr = "" Then
            val = StrToD(rcvStr)
            val = val / 1000000
            Trace.WriteLine("   " + val.ToString)
            ChirpCenterFreq.SetVal(val, True)
        End If
    End Sub

    ''' <summary>
    ''' Same Hz-to-MHz conversion as chirFreqCentCb, applied to the span; an empty reply is ignored.
    ''' </summary>
    Public Sub chirFreqSpanCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        Dim a As Double
        If Not rcvStr = "" Then
            a = StrToD(rcvStr)
            a = a / 1000000
            ChirpFreqSpan.SetVal(a, True)

        End If
    End Sub

    ''' <summary>
    ''' The reply is in seconds. Above about 10 ms the label becomes ms, below 0.1 us it becomes the
    ''' us label, and in between the current label is kept. The value is then scaled to the label's
    ''' unit: 0.02 shows as 20 ms, and 5E-8 shows as 0.05 us.
    ''' </summary>
    Public Sub chirFreqTimeCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        Dim a As Double
        If Not rcvStr = "" Then
            a = StrToD(rcvStr)
            If a > 0.0099999999 Then chirTimeUnitSwitch.Text = "ms"
            If a < 0.0000001 Then chirTimeUnitSwitch.Text = Replace("us", "u", Chr(&HB5))

            ' Any label other than "ms" counts as microseconds, matching ChirpSweTime_Change.
            If Not chirTimeUnitSwitch.Text = "ms" Then
                a = a / 0.000001
            Else
                a = a / 0.001
            End If

            ChirpSweTime.SetVal(a, True)
        End If
    End Sub

    ''' <summary>
    ''' Checking the box disables the count field and sends INF. Unchecking re-enables the field and
    ''' sends its current value, so the count is finite again.
    ''' </summary>
    Private Sub chirpCountInf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chirpCountInf.CheckedChanged
        If chirpCountInf.Checked = True Then
            chirpCount.Enabled = False
            apsin_puts("CHIR:COUN INF")
        Else
            chirpCount.Enabled = True

            apsin_puts("CHIR:COUN " + chirpCount.Value.ToString)
        End If
        chirpRestart()

    End Sub

    ''' <summary>
    ''' Setting Value in chirCountCb also raises this event when the value changes, so a read-back
    ''' count is sent back to the instrument.
    ''' </summary>
    Private Sub chirpCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chirpCount.ValueChanged
        apsin_puts("CHIR:COUN " + chirpCount.Value.ToString)
        chirpRestart()

    End Sub

    Private Sub chirpBiDir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chirpBiDir.CheckedChanged
        setDir()
        chirpRestart()

    End Sub

    ''' <summary>
    ''' Combines the two check boxes into the four direction keywords. Bidirectional gives DU when
    ''' down is checked and UD otherwise; single direction gives DOWN or UP. The Exit Sub keeps a
    ''' single-direction command from following a bidirectional one.
    ''' </summary>
    Private Sub setDir()


        If chirpBiDir.Checked Then
            If chirpDirDown.Checked Then
                apsin_puts("CHIR:DIR DU")
            Else
                apsin_puts("CHIR:DIR UD")
            End If
            Exit Sub
        End If

        If chirpDirDown.Checked Then
            apsin_puts("CHIR:DIR DOWN")
        Else
            apsin_puts("CHIR:DIR UP")
        End If
    End Sub


    ''' <summary>
    ''' Both direction controls go through setDir, so the command always reflects both boxes
    ''' together.
    ''' </summary>
    Private Sub chirpDirDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chirpDirDown.CheckedChanged
        setDir()
        chirpRestart()

    End Sub

    ''' <summary>
    ''' Maps the direction reply back onto the controls with substring tests. None of the four
    ''' keywords contains another, so each reply matches one test only, and an unrecognised reply
    ''' changes nothing.
    ''' </summary>
    Private Sub chirpDirCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If rcvStr.Contains("DOWN") Then
            chirpDirDown.Checked = True
            chirpBiDir.Checked = False
        End If
        If rcvStr.Contains("UP") Then
            chirpDirUp.Checked = True
            chirpBiDir.Checked = False
        End If
        If rcvStr.Contains("UD") Then
            chirpDirUp.Checked = True
            chirpBiDir.Checked = True
        End If
        If rcvStr.Contains("DU") Then
            chirpDirDown.Checked = True
            chirpBiDir.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the instrument's minimum count to the count box, parsed as a double; an empty reply
    ''' is ignored.
    ''' </summary>
    Private Sub chirCountMinCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If Not rcvStr = "" Then
            chirpCount.Minimum = StrToD(rcvStr)
        End If
    End Sub

    ''' <summary>
    ''' Same as chirCountMinCb, for the maximum.
    ''' </summary>
    Private Sub chirCountMaxCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If Not rcvStr = "" Then
            chirpCount.Maximum = StrToD(rcvStr)
        End If
    End Sub

    ''' <summary>
    ''' An INF reply disables manual entry and checks the infinite box, which raises
    ''' chirpCountInf_CheckedChanged if the box was unchecked.
    ''' </summary>
    Private Sub chirCountCb(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If Not rcvStr = "" Then
            If rcvStr.Contains("INF") Then
                chirpCount.Enabled = False
                chirpCountInf.Checked = True
            Else
                chirpCount.Enabled = True
                chirpCount.Value = StrToD(rcvStr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Syncs the button and the CHIRP flag from a mode reply: a reply containing CHIR counts as
    ''' running, and any other reply, including empty, counts as stopped.
    ''' </summary>
    Private Sub chirpStatOn(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If rcvStr.Contains("CHIR") Then
            setBtnOn(btnChirpStart)
            setSLM(SLMEnum.CHIRP)
        Else
            setBtnOff(btnChirpStart)
            clearSLM(SLMEnum.CHIRP)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the number and swaps the unit, so the duration changes by a factor of 1000; 5 under
    ''' the us label is sent as 5 MS. The read-back then lets chirFreqTimeCb relabel and rescale if
    ''' the new time crosses its thresholds.
    ''' </summary>
    Private Sub chirTimeUnitSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chirTimeUnitSwitch.Click
        Dim a As Double
        a = ChirpSweTime.GetVal()
        If Not chirTimeUnitSwitch.Text = "ms" Then
            apsin_puts("CHIR:TIME " + APConv.ToStr(a) + "MS")
            chirTimeUnitSwitch.Text = "ms"
        Else
            apsin_puts("CHIR:TIME " + APConv.ToStr(a) + "US")
            chirTimeUnitSwitch.Text = Replace("us", "u", Chr(&HB5))
        End If
        apc.AJob(New APQUERY("CHIR:TIME?", AddressOf chirFreqTimeCb))

        chirpRestart()

    End Sub

#End Region
#Region "callbacks"
    ''' <summary>
    ''' Selecting any tab after the first stops auto search; index 0 leaves it running.
    ''' </summary>
    Private Sub tabs_Click(sender As Object, e As EventArgs) Handles tabs.Click
        Dim cIndex As Integer
        cIndex = tabs.SelectedIndex
        If cIndex > 0 Then StopAutoSearch()
    End Sub

    ''' <summary>
    ''' Only an exact "1" reply checks the box; anything else, including an empty reply, unchecks
    ''' it.
    ''' </summary>
    Private Sub cbLoNoiseCb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If rcvstr = "1" Then
            cbLoNoise.Checked = True
        Else
            cbLoNoise.Checked = False
        End If
    End Sub

    Private Sub cbLoNoise_CheckedChanged(sender As Object, e As EventArgs) Handles cbLoNoise.CheckedChanged
        ' While silentSet is true, the handler returns before sending a command or changing the
        ' power control.
        If silentSet Then Exit Sub

        ' Low-noise mode shows power with three decimals and a 0.001 step. Turning it off restores
        ' two decimals and the configured step, and rounds the current value to fit, so 10.123
        ' becomes 10.12.
        If cbLoNoise.Checked Then
            Appwr1.DigitsFrac = 3
            Appwr1.MinStep = 0.001
            apsin_puts("POW:ALC:LOWN ON")
        Else
            apsin_puts("POW:ALC:LOWN OFF")
            Appwr1.DigitsFrac = 2
            Appwr1.MinStep = APSINsettings.range_settings.POW_STEP
            Appwr1.SetVal(System.Math.Round(Appwr1.GetVal, 2), False)
        End If


    End Sub

    ''' <summary>
    ''' The serial character at index 12 decides the layout: "4" shows the two-channel tab and the
    ''' second reference controls, and any other character shows the single-channel tab. The
    ''' Contains checks stop repeated calls from adding a page twice, and index 1 places the page
    ''' after the first tab. A serial shorter than 13 characters makes the indexing throw.
    ''' </summary>
    Private Sub switchDualTab(ByVal serial As String)

        If serial(12) = "4" Then
            If Not tabs.TabPages.Contains(tbCW2) Then
                tabs.TabPages.Insert(1, tbCW2)
            End If
            If tabs.TabPages.Contains(tbCW) Then
                tabs.TabPages.Remove(tbCW)
            End If
            gpRefOutp2.Visible = True
            gpRefSel2.Visible = True
            panelRef2.Visible = True
            ' isDual gates the SOUR2 frequency and phase commands in the CW2 handlers.
            isDual = True

        Else
            If tabs.TabPages.Contains(tbCW2) Then
                tabs.TabPages.Remove(tbCW2)
            End If
            If Not tabs.TabPages.Contains(tbCW) Then
                tabs.TabPages.Insert(1, tbCW)
            End If
            gpRefOutp2.Visible = False
            gpRefSel2.Visible = False
            panelRef2.Visible = False
            isDual = False
        End If


    End Sub


#End Region
#Region "CW2"
    ''' <summary>
    ''' With the frequency lock on, channel 2 follows channel 1 minus the stored offset. If that
    ''' result falls outside channel 2's range, the edit is reverted to Apfreq1's value and nothing
    ''' is sent. Example: offset 10 and a new value of 1000 set channel 2 to 990 if 990 is within
    ''' its limits.
    ''' </summary>
    Private Sub apfreq1b_freqchange() Handles apfreq1b.ValueChanged
        Dim tmpval As Double
        If cbFreqLock.Checked Then
            tmpval = apfreq1b.GetVal - deltaApfreq1_2
            If tmpval >= apfreq2.MinVal And tmpval <= apfreq2.MaxVal Then
                apfreq2.SetVal(tmpval, False)
            Else
                apfreq1b.SetVal(Apfreq1.GetVal(), False)
                Exit Sub
            End If
        End If

        ' Apfreq1 mirrors apfreq1b, and the revert above relies on it still holding the last
        ' accepted frequency.
        Apfreq1.SetVal(apfreq1b.GetVal(), True)
        ' The value is formatted once, sent tagged with ReplaceID.FREQ, then parsed back into the
        ' control, so the control shows exactly the number that was sent.
        Freq = APConv.ToStr(apfreq1b.GetVal)
        apsin_puts("SOUR1:FREQ " + Freq, ReplaceID.FREQ)
        apfreq1b.SetVal(StrToD(Freq), True)

    End Sub

    Private Sub apfreq2_freqchange() Handles apfreq2.ValueChanged

        Dim Freq2 = APConv.ToStr(apfreq2.GetVal)

        ' Channel 2 commands are sent only on two-channel models.
        ' No ReplaceID.FREQ here: a locked channel 1 change queues SOUR1:FREQ with that ID right
        ' after this, and would overwrite this channel 2 command in the queue.
        If isDual Then apsin_puts("SOUR2:FREQ " + Freq2)

    End Sub

    ''' <summary>
    ''' Phase lock applies the stored offset to channel 2 directly, with no range check, unlike the
    ''' frequency lock. Apphase1 is kept equal to Apphase1b after the command is sent.
    ''' </summary>
    Private Sub Apphase1b_changed() Handles Apphase1b.ValueChanged
        If cbPhaseLock.Checked Then Apphase2.SetVal(Apphase1b.GetVal - deltaApphase1_2, False)


        Dim phase1 = APConv.ToStr(Apphase1b.GetVal)

        apsin_puts("SOUR1:PHAS:ADJ " + phase1 + " DEG")
        Apphase1.SetVal(Apphase1b.GetVal, True)


    End Sub

    Private Sub Apphase2_changed() Handles Apphase2.ValueChanged

        Dim phase2 = APConv.ToStr(Apphase2.GetVal)

        If isDual Then apsin_puts("SOUR2:PHAS:ADJ " + phase2 + " DEG")

    End Sub


    Private Sub btnModAllb_Click(sender As Object, e As EventArgs) Handles btnModAllb.Click
        ' Passes Nothing for sender and args, so btnModAll_Click must not read them.
        btnModAll_Click(Nothing, Nothing)
    End Sub

    Private Sub btnrfonoffb_Click(sender As Object, e As EventArgs) Handles btnrfonoffb.Click
        rfonoff()
    End Sub


    ''' <summary>
    ''' Copies the channel 1 phase to channel 2 and zeroes the offset, so an active phase lock keeps
    ''' the two equal from then on.
    ''' </summary>
    Private Sub btnPhaseSync_Click(sender As Object, e As EventArgs) Handles btnPhaseSync.Click
        Apphase2.SetVal(Apphase1b.GetVal, False)
        deltaApphase1_2 = 0
    End Sub

    ''' <summary>
    ''' Same as the phase sync, for frequency: channel 2 takes channel 1's value and the offset
    ''' becomes 0.
    ''' </summary>
    Private Sub btnFreqSync_Click(sender As Object, e As EventArgs) Handles btnFreqSync.Click
        apfreq2.SetVal(apfreq1b.GetVal, False)
        deltaApfreq1_2 = 0
    End Sub

    ''' <summary>
    ''' Locking disables direct edits of channel 2 and captures the offset as channel 1 minus
    ''' channel 2. For example, 1000 and 990 give 10, which apfreq1b_freqchange subtracts later.
    ''' </summary>
    Private Sub cbFreqLock_CheckedChanged(sender As Object, e As EventArgs) Handles cbFreqLock.CheckedChanged
        If cbFreqLock.Checked Then
            apfreq2.Enabled = False
            deltaApfreq1_2 = -apfreq2.GetVal + apfreq1b.GetVal
        Else
            apfreq2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same capture as the frequency lock, for phase; Apphase1b_changed applies this offset.
    ''' </summary>
    Private Sub cbPhaseLock_CheckedChanged(sender As Object, e As EventArgs) Handles cbPhaseLock.CheckedChanged
        If cbPhaseLock.Checked Then
            Apphase2.Enabled = False
            deltaApphase1_2 = -Apphase2.GetVal + Apphase1b.GetVal
        Else
            Apphase2.Enabled = True
        End If
    End Sub

#End Region




    ''' <summary>
    ''' When checkForUpdate returns True, killprocess is called and the form closes; otherwise the
    ''' button is hidden.
    ''' </summary>
    Private Sub AutoUpdateButton_Click(sender As Object, e As EventArgs) Handles AutoUpdateButton.Click
        If checkForUpdate(getStrFromPage(), False) Then
            killprocess(True)
            Me.Close()

        Else
            Me.AutoUpdateButton.Visible = False
        End If
    End Sub







    Private Delegate Sub DelGetApsinModelCompletedCb()


    ''' <summary>
    ''' The dialog uses "none" for an empty name, so entering it in any case sends an empty name.
    ''' Double quotes are doubled to fit inside the quoted string: A"B is sent as syst:name "A""B".
    ''' Cancelling sends nothing.
    ''' </summary>
    Private Sub btnDeviceCustomName_Click(sender As Object, e As EventArgs) Handles btnDeviceCustomName.Click
        If apc.connected() Then
            Dim boxer As passwordBox
            boxer = New passwordBox("Rename Device", "Enter new name for device", "none", False)
            boxer.ShowDialog()
            If boxer.returnString.ToLower = "none" Then boxer.returnString = ""

            If Not boxer.cancel Then apsin_puts("syst:name """ & boxer.returnString.Replace("""", """""") & """")
        Else
            MsgBox("Please connect to device first!")
        End If


    End Sub
    Public Delegate Sub DelGetPowCrossingCb(result As Boolean)







    ''' <summary>
    ''' STANDARD starts at 1, so ADVANCED is 2 and DEBUG is 3.
    ''' </summary>
    Public Enum GUIVERSIONS
        STANDARD = 1
        ADVANCED
        DEBUG
    End Enum

    ''' <summary>
    ''' Each mode has its own bit, so several can be held in one value. LIST_COMBI and SWE_LIST both
    ''' equal 12, which is LIST_POW plus LIST_FREQ.
    ''' </summary>
    Private Enum SLMEnum As Int32
        NONE = 0
        SWE_POW = 1
        SWE_FREQ = 2
        LIST_POW = 4
        LIST_FREQ = 8
        AM_INT = 16
        AM_EXT = 32
        PULSE_INT = 64
        PULSE_EXT = 128
        FM_EXT = 256
        PM_EXT = 512
        FM_INT = 1024
        PM_INT = 2048
        LFO = 4096
        VOR = 8192
        ILS = 16384
        CHIRP = 32768
        LIST_COMBI = LIST_POW Or LIST_FREQ
        SWE_LIST = LIST_POW Or LIST_FREQ


    End Enum


    Private Delegate Sub icsthread(filename As String)

    ''' <summary>
    ''' Pairs a file name with a delegate so the parameterless dothread can call the delegate with
    ''' that name.
    ''' </summary>
    Private Class ic
        Public filename As String
        Public ics As icsthread
        Public Sub dothread()
            ics.Invoke(filename)
        End Sub
    End Class


    Public Delegate Sub fwcb(ms As String())


    Private Delegate Sub impconf(ByVal id As Integer)

    Private Delegate Sub sdList(ByVal myList As DeviceList)
    Private Delegate Sub sd(ByVal [bool] As Boolean)


End Class

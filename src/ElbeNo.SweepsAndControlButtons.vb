' Code-behind for the instrument window: it checks the sweep and list-sweep settings typed into
' the form, turns them into SCPI-style command strings sent through apsin_puts, and forwards the
' remaining buttons, reference-oscillator, power, frequency and FM-shape controls to instrument
' commands or helper routines. A power sweep starts in SwePowcb. A list sweep starts in
' btnLsweep_Click, which queries the stored point count; ListStartPoinQueryCb sets ListPoin and
' ListValid, and then ListStart runs. Finite single-shot sweeps start apsinpoll polling the
' operation event register, and the matching stop callback (SwePowStopCb or ListStopCb) returns
' the instrument to fixed mode and CW ALC. The SLM flags, ListPoin, ListValid and the ListEdit
' enable state are shared by the start, stop and setting-change handlers.
Imports System.Timers
Imports System.ComponentModel
Imports Microsoft.Win32

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

#Region "Sweeps"

    ''' <summary>
    ''' Validates the power-sweep text boxes, sends the sweep setup and starts the sweep. The
    ''' parameter set to True means the PE extension is used, which only adds a stricter ON + OFF
    ''' check. Times are typed in ms and held here in seconds. For example, "250" in PwSwDwTi gives
    ''' SweTime 0.25.
    ''' </summary>
    Private Sub SwePowcb(ByVal result As Boolean)
        Dim i As Integer
        Dim SweTime As Double
        Dim DelTime As Double
        Dim apcom1 As String
        Dim apcom2 As String
        Dim apcomRep As String
        Dim apcomDelay As String
        Dim apcomDwellPoint As String
        Dim apcomPoint As String
        Dim apcomSpacing As String

        Try
            If PwSwDwTi.Text = "" Then
                MsgBox("Enter correct dwell time.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            SweTime = APConv.StrToD(PwSwDwTi.Text) / 1000

            ' In auto-delay mode the OFF box is ignored and the default delay is used; otherwise
            ' the typed OFF time is converted from ms to seconds.
            If (cbSweDelAuto_tbPow.Checked = True) Then
                DelTime = APSINsettings.range_settings.TIME_DEL_POW_DEF
            Else
                DelTime = APConv.StrToD(PwSwOfTi.Text) / 1000
            End If

            If SweTime < APSINsettings.range_settings.TIME_DWEL_MIN Then
                MsgBox("ON time must be at least " & APConv.ToStr(APSINsettings.range_settings.TIME_DWEL_MIN * 1000) & " ms", _
                          MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If


            ' In auto mode the delay is stretched so that ON + OFF reaches DWEL_DEL_MIN, and the
            ' result is written back to the read-only OFF box. For example, with a minimum of 0.01
            ' s and an ON time of 0.004 s, DelTime becomes 0.006 and the box shows 6.
            If (cbSweDelAuto_tbPow.Checked = True) Then
                DelTime = APSINsettings.range_settings.TIME_DEL_POW_DEF
                If DelTime + SweTime < APSINsettings.range_settings.DWEL_DEL_MIN Then
                    DelTime = APSINsettings.range_settings.DWEL_DEL_MIN - SweTime
                End If
                PwSwOfTi.Text = APConv.ToStr(DelTime * 1000)
            Else
                If DelTime + SweTime < APSINsettings.range_settings.DWEL_DEL_MIN Then
                    MsgBox("ON + OFF time must be at least " & _
                              APConv.ToStr(APSINsettings.range_settings.DWEL_DEL_MIN * 1000) & " ms", _
                              MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")

                    ' Outside the DEBUG GUI version a too-short manual ON + OFF aborts the start;
                    ' in DEBUG the sweep continues after the warning.
                    If GuiVersion <> GUIVERSIONS.DEBUG Then Exit Sub
                End If
            End If

            'only if result == true means, use PE (power extension for sweeping)
            If result = True Then
                ' With PE the ON + OFF minimum is enforced again, with no DEBUG bypass.
                If DelTime + SweTime < APSINsettings.range_settings.DWEL_DEL_MIN Then
                    MsgBox("ON + OFF time must be at least " & _
                              APConv.ToStr(APSINsettings.range_settings.DWEL_DEL_MIN * 1000) & " ms" & Environment.NewLine & _
                              "when using PE (power extension) for sweeping", _
                              MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
                    Exit Sub
                End If
            End If


            'Constuct appropriate command strings
            apcomDwellPoint = "SWE:DWEL " & APConv.ToStr(SweTime * 1000) & " MS"
            apcomDelay = "SWE:DEL " & APConv.ToStr(DelTime * 1000) & " MS"

            ' A repetition count is needed only when infinite repetitions is unchecked; then a
            ' value below 1 is rejected. The count text is sent exactly as typed.
            If PwSwRep.Text = "" And PwSwInf.Checked = False Then
                MsgBox("Enter correct number of repetitions.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            If APConv.StrToD(PwSwRep.Text) < 1 And PwSwInf.Checked = False Then
                MsgBox("Number of repetitions must be at least one.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            If PwSwInf.Checked = True Then apcomRep = "SWE:COUN INF" Else apcomRep = "SWE:COUN " & PwSwRep.Text

            ' The point count is parsed before the empty check, and an exception raised here ends
            ' in the generic catch message.
            i = APConv.StrToI32(PwSwPo.Text)

            If PwSwPo.Text = "" Then
                MsgBox("Enter correct number of points.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            ' At least two points are needed; i also scales the busy-window value below.
            If i <= 1 Then
                MsgBox("Number of points must be two or more.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "Error")
                Exit Sub
            End If

            apcomPoint = "SWE:POIN " & PwSwPo.Text

            If (rbplinear.Checked = True) Then
                apcomSpacing = "SWE:SPAC LIN"
            Else
                apcomSpacing = "SWE:SPAC LOG"
            End If

            ' ALC mode is set before the sweep commands. On takes priority over Hold, and neither
            ' checked turns ALC off.
            SweAlcSettings(rbAlcOn_SwePow.Checked, rbAlcHold_SwePow.Checked)

            apcom1 = "POW:STAR " & APConv.ToStr(apPowStar.GetVal())
            apcom2 = "POW:STOP " & APConv.ToStr(apPowStop.GetVal())

            ' Automatic delay is switched off on the instrument so that the explicit SWE:DEL sent
            ' next is the one used.
            apsin_puts("SWE:DEL:AUTO OFF")

            apsin_puts(apcomDwellPoint)
            apsin_puts(apcomDelay)
            apsin_puts(apcomSpacing)
            apsin_puts(apcomPoint)
            apsin_puts(apcomRep)
            apsin_puts(apcom1)
            apsin_puts(apcom2)

            ' A finite sweep under continuous trigger with an immediate source is run as a single
            ' triggered sweep and watched for its end. With PTR 0 and NTR 8, only a 1-to-0 change
            ' of the bit with value 8 latches an event. Reading STAT:OPER? and discarding the
            ' answer clears the event register before the run starts.
            If rbTrigContOn.Checked = True And rbTrigSourImm.Checked = True And PwSwInf.Checked = False Then
                apsin_puts("STAT:OPER:PTR 0") 'sets the postive transition register to 0

                apsin_puts("STAT:OPER:NTR 8") 'sets Local or remote Transistion to 1

                apc.AJob(New APQUERY("STAT:OPER?", New APQUERY.CallbackDel(AddressOf APQUERY.DiscResp)))

                apsin_puts("INIT:CONT OFF")
                apsin_puts("ABOR") 'abort any running measurement ( which could be neccessary when a single sweep is executed manually in the GUI running in single sweep mode
                apsin_puts("POW:MODE SWE") 'this will trigger  the single freq sweep
                apsin_puts("INIT")
                ' Polling starts after INIT. SwePowStopCb is called when the latched event is
                ' seen.
                apsinpoll.StartPollStatOperEven(AddressOf SwePowStopCb)
            Else
                ' Otherwise the sweep is left running continuously, or armed once with INIT when
                ' continuous trigger is off, and no end poll is started.
                If rbTrigContOn.Checked = True Then
                    apsin_puts("INIT:CONT ON")
                Else
                    apsin_puts("INIT:CONT OFF")
                End If

                apsin_puts("POW:MODE SWE")

                If rbTrigContOn.Checked <> True Then
                    apsin_puts("INIT")
                End If
            End If


            setBtnOn(btnpsweep)

            ListEdit.Enabled = False
            setSLM(SLMEnum.SWE_POW)
            ' The busy window gets a value that grows with the point count, i * 5 + 1000. For
            ' example, 201 points give 2005.
            busyWin.Show("Calculating", apc, i * 5.0 + 1000.0)

        Catch ex As Exception
            ' Any exception in the checks or sends above is reported only as this generic message.
            MsgBox("Enter correct settings.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
        End Try
    End Sub

    'callback is invoked when a single Sweep event is detected (even query)- after stopping the sweep the event is passed to the next callback

    Private Sub SwePowStopCb(ByVal StatOperEven As OPER_reg)
        ' Polling is stopped first so that the same event does not call back again. Then fixed
        ' power mode and the CW ALC setting are restored and the sweep UI state is cleared.
        apsinpoll.StopPollStatOperEven()
        apsin_puts("POW:MODE FIX")
        apsin_puts("INIT:CONT ON") 'this is neccessary to handle locking problems
        CwAlcSettings()
        clearSLM(SLMEnum.SWE_POW)
        setBtnOff(btnpsweep)
        ListEdit.Enabled = True 're-enable the Editor button after sweeping
    End Sub

    ''' <summary>
    ''' This same event is also handled by LSwInf_Click below, so toggling it also calls
    ''' stopPowSweep.
    ''' </summary>
    Private Sub PwSwInf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwInf.CheckedChanged
        'Disable Repetition input box when selecting infinity repetitions
        PwSwRep.Enabled = Not PwSwInf.Checked
    End Sub

    ''' <summary>
    ''' In auto-delay mode the OFF time box becomes read-only, because SwePowcb overwrites it with
    ''' the computed delay.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSweDelAuto_tbPow.CheckedChanged
        If cbSweDelAuto_tbPow.Checked = True Then PwSwOfTi.ReadOnly = True Else PwSwOfTi.ReadOnly = False
    End Sub

#End Region

#Region "List Sweep"

    ''' <summary>
    ''' Each of the following list-setting changes stops a running list sweep through stopLSweep.
    ''' </summary>
    Private Sub LSwRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLSweepRep.TextChanged

        stopLSweep()

    End Sub

    Private Sub rbLSweepUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLsweepUp.CheckedChanged
        stopLSweep()
    End Sub

    Private Sub rbLSweepDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLsweepDown.CheckedChanged
        stopLSweep()
    End Sub

    ''' <summary>
    ''' Changing the power sweep's infinite-repetition flag stops a running power sweep.
    ''' </summary>
    Private Sub LSwInf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwInf.CheckedChanged

        stopPowSweep()

    End Sub

    ''' <summary>
    ''' Toggling the power sweep's auto-delay box also stops a running list sweep.
    ''' </summary>
    Private Sub LSweDelAuto_tbFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSweDelAuto_tbPow.CheckedChanged
        stopLSweep()
    End Sub

    Private Sub PwAlcHold_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcHold_SweList.CheckedChanged
        stopLSweep()
    End Sub

    Private Sub LAlcOff_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOff_SweList.CheckedChanged
        stopLSweep()
    End Sub

    Private Sub LAlcOn_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOn_SweList.CheckedChanged
        stopLSweep()
    End Sub

    ''' <summary>
    ''' The flag for this list kind is cleared before stopLSweep checks whether any list flag is
    ''' still set.
    ''' </summary>
    Private Sub cbFreqModeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFreqModeList.CheckedChanged
        clearSLM(SLMEnum.LIST_FREQ)
        stopLSweep()
    End Sub

    Private Sub cbPowModeList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPowModeList.CheckedChanged
        clearSLM(SLMEnum.LIST_POW)
        stopLSweep()
    End Sub

    ''' <summary>
    ''' Does nothing unless connected and a list flag is set. It reuses btnLsweep_Click, which stops
    ''' the sweep when it finds a list running.
    ''' </summary>
    Private Sub stopLSweep()
        If apc.connected And (isSLM(SLMEnum.LIST_FREQ) Or isSLM(SLMEnum.LIST_POW)) Then
            btnLsweep_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Wired to Click. Infinite repetitions make the count box read-only, and a running list sweep
    ''' is stopped.
    ''' </summary>
    Private Sub cbLsweepRepInf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLSweepRepInf.Click
        If cbLSweepRepInf.Checked = True Then
            tbLSweepRep.ReadOnly = True
        Else
            tbLSweepRep.ReadOnly = False
        End If
        stopLSweep()
    End Sub


    ''' <summary>
    ''' Acts as a toggle: it stops a running list sweep, or starts a new one by first querying how
    ''' many points the instrument list holds.
    ''' </summary>
    Private Sub btnLsweep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLsweep.Click

        Try
            If apc.connected Then
                ' LIST_COMBI holds both list bits, so either list flag counts as "running". Stopping
                ' reuses the same callback as the end-of-sweep poll.
                If isSLM(SLMEnum.LIST_COMBI) Then 'List is running
                    ListStopCb(OPER_reg.OPER_SWE)
                Else
                    ' The start continues asynchronously in ListStartPoinQueryCb once the point
                    ' count arrives.
                    apc.AJob(New APQUERY("LIST:CURR:POIN?", New APQUERY.CallbackDel(AddressOf ListStartPoinQueryCb)))
                End If
            Else
                connectionerror()
            End If
        Catch ex As Exception
            MsgBox("Enter correct settings.", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
        End Try

    End Sub

    Private Sub ListStartPoinQueryCb(ByVal result As ViStatus, ByVal rcvString As String)
        ' A list counts as valid only when the instrument reports more than zero points. ListPoin
        ' also sizes the timeouts in ListStart.
        ListPoin = APConv.StrToI32(rcvString)

        If ListPoin > 0 Then ListValid = True Else ListValid = False

        ListStart()
    End Sub

    Private Sub ListStart()

        ' With no valid list, the user may still start. Answering Yes marks the list valid, so the
        ' question is not asked again until the next point query resets it.
        If ListValid = False Then
            Dim nn As Integer

            nn = MsgBox("No valid List was uploaded or Sweep was overwriting List Memory" + Environment.NewLine + "Start List anyway?", MsgBoxStyle.YesNo, GuiSupplierTitle)

            If nn = MsgBoxResult.No Then Exit Sub
            ListValid = True
        End If

        Dim alistdownup As String
        Dim alistrep As String

        SweAlcSettings(rbAlcOn_SweList.Checked, rbAlcHold_SweList.Checked)

        If rbLsweepUp.Checked = True Then
            alistdownup = "LIST:DIR UP"
        ElseIf rbLsweepDown.Checked = True Then
            alistdownup = "LIST:DIR DOWN"
        Else
            alistdownup = "LIST:DIR RAND"
        End If
        apsin_puts(alistdownup)

        ' A count that cannot be parsed becomes UInt16.MaxValue, and 0 becomes 1. The corrected
        ' value is written back to the box, so "abc" shows 65535 and "0" shows 1.
        If cbLSweepRepInf.Checked Then
            alistrep = "LIST:COUN INF"
        Else
            Dim num As UInt16
            Try
                num = APConv.StrToUI16(tbLSweepRep.Text)
            Catch ex As Exception
                num = UInt16.MaxValue
            End Try
            If num <= 0 Then num = 1
            tbLSweepRep.Text = num.ToString
            alistrep = "LIST:COUN " + num.ToString
        End If

        apsin_puts(alistrep)
        ' Continuous trigger is turned off and any run is aborted before the list mode is entered.
        apsin_puts("INIT:CONT OFF")
        apsin_puts("ABOR")
        ' When both parameters are swept, the two mode commands are joined with ";:" into one
        ' string.
        If cbFreqModeList.Checked And cbPowModeList.Checked Then
            apsin_puts("FREQ:MODE LIST;:POW:MODE LIST")
        ElseIf cbFreqModeList.Checked Then
            apsin_puts("FREQ:MODE LIST")
        ElseIf cbPowModeList.Checked Then
            apsin_puts("POW:MODE LIST")
        Else
            ' When neither box is checked the start ends here, after the ALC, direction, count,
            ' INIT:CONT OFF and ABOR commands above have already been sent.
            MsgBox("No Swept Parameter selected", MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "Error")
            Exit Sub
        End If
        ' The timeout grows with the list length: ListPoin * 5 + 2000, truncated by Int. For
        ' example, 100 points give 2500; ListStopCb resets it to 2000.
        apc.AJob(New APSETTMO(CInt(Int(ListPoin * 5.0 + 2000.0)), Nothing)) 'adjust indexed servo timeout according to ListPoin number

        ' A finite list under continuous trigger with an immediate source is run once and watched
        ' for its end, as in the power sweep. Here polling starts before INIT.
        If cbLSweepRepInf.Checked = False And rbTrigSourImm.Checked = True And rbTrigContOn.Checked = True Then
            apsin_puts("STAT:OPER:PTR 0") 'sets the postive transition register to 0
            apsin_puts("STAT:OPER:NTR 8") 'sets Local or remote Transistion to 1
            apc.AJob(New APQUERY("STAT:OPER?", New APQUERY.CallbackDel(AddressOf APQUERY.DiscResp)))
            apsinpoll.StartPollStatOperEven(AddressOf ListStopCb)
            apsin_puts("INIT")

        Else
            ' Otherwise continuous trigger keeps the list repeating, or INIT arms a single run
            ' when continuous trigger is off.
            If rbTrigContOn.Checked = True Then
                apsin_puts("INIT:CONT ON")
            Else
                apsin_puts("INIT:CONT OFF")
                apsin_puts("INIT")
            End If
        End If


        ' The SLM flag set matches the boxes checked at start. ListStopCb clears a flag chosen
        ' from the boxes as they are when it runs.
        If cbFreqModeList.Checked And cbPowModeList.Checked Then
            setSLM(SLMEnum.LIST_COMBI)
        ElseIf cbFreqModeList.Checked Then
            setSLM(SLMEnum.LIST_FREQ)
        ElseIf cbPowModeList.Checked Then
            setSLM(SLMEnum.LIST_POW)
        End If

        btnLsweep.Text = "ON"
        btnLsweep.BackColor = Color.LawnGreen

        ListEdit.Enabled = False
        busyWin.Show("Calculating", apc, ListPoin * 5.0 + 1000.0)

    End Sub

    ''' <summary>
    ''' Called either by the poll when the list ends or directly by btnLsweep_Click for a manual
    ''' stop. The StatOperEven argument is not read.
    ''' </summary>
    Private Sub ListStopCb(ByVal StatOperEven As OPER_reg)

        apsinpoll.StopPollStatOperEven()
        ' The point-scaled timeout set by ListStart is restored to 2000.
        apc.AJob(New APSETTMO(2000, Nothing))
        apsin_puts("FREQ:MODE FIX")
        apsin_puts("POW:MODE FIX")
        CwAlcSettings()
        apsin_puts("INIT:CONT ON") 'this is neccessary to beep the laser diode On (with it's Output off). This needs to be done to handle it properly when it is disabled by TTL
        If cbFreqModeList.Checked And cbPowModeList.Checked Then
            clearSLM(SLMEnum.LIST_COMBI)
        ElseIf cbFreqModeList.Checked Then
            clearSLM(SLMEnum.LIST_FREQ)
        ElseIf cbPowModeList.Checked Then
            clearSLM(SLMEnum.LIST_POW)
        End If


        btnLsweep.Text = "OFF"
        btnLsweep.BackColor = Color.OrangeRed

        ListEdit.Enabled = True
    End Sub


    ''' <summary>
    ''' The list editor opens only while connected.
    ''' </summary>
    Private Sub btnListEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListEditor.Click

        If apc.connected Then
            ListEdit.Show()
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the list sweep tab closes the editor if it is open.
    ''' </summary>
    Private Sub tblsweep_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tblsweep.Leave

        If ListEdit IsNot Nothing Then
            If ListEdit.Visible Then
                ListEdit.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uploading from a file is refused while the list editor is open.
    ''' </summary>
    Private Sub btnLsweepSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLsweepSend.Click

        If Not (ListEdit Is Nothing) And ListEdit.Visible = True Then
            MsgBox("Please close List Editor first!")

            Exit Sub
        End If

        ListSend()

    End Sub

    ''' <summary>
    ''' Shows the file dialog. An empty file name returns without sending; otherwise the file is
    ''' passed to the editor's upload routine.
    ''' </summary>
    Public Sub ListSend()

        If opftable.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim ff2 As String = opftable.FileName
            If ff2 = "" Then Exit Sub
            ListEdit.ListSendFileToRam(ff2)
        End If
    End Sub


    ''' <summary>
    ''' A fresh Progress object is shared between the progress window and the file-read job.
    ''' ListRecvCb finishes or hides the window.
    ''' </summary>
    Public Sub ListRecv(ByVal filename As String)
        ProgressObj = New Progress
        If apc.connected Then
            sweepwin.Show(ProgressObj, FILEDIR.RECEIVE)
            apc.AJob(New READFILETOFILE("lstg/", filename, ProgressObj, AddressOf ListRecvCb))
        Else
            connectionerror()
        End If
    End Sub

    Private Sub ListRecvCb(ByVal result As ViStatus) 'reply
        ' Success finishes the progress window and any failure hides it. A timeout is treated as
        ' no connection and shows no message, while other errors mark the state as disconnected
        ' and show the numeric status.
        If result = ViStatus.VI_SUCCESS Then sweepwin.Done() Else sweepwin.Hide()
        If result <> ViStatus.VI_SUCCESS Then
            If result = ViStatus.VI_ERROR_TMO Then
                'no response, no connection
            Else
                nothingConnected()
                MsgBox("Error receiving List - " & APConv.ToStr(CInt(result)), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "SIGNAL GENERATOR error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets ALC for sweeps: On selects automatic hold with ALC on, Hold selects fixed hold with ALC
    ''' on, and any other case turns ALC off. On is checked before Hold.
    ''' </summary>
    Private Sub SweAlcSettings(ByVal sweAlcOn As Boolean, ByVal sweAlcHold As Boolean)
        If sweAlcOn Then
            apsin_puts("POW:ALC:HOLD:AUTO ON")
            apsin_puts("POW:ALC ON")
        ElseIf sweAlcHold Then
            apsin_puts("POW:ALC:HOLD ON")
            apsin_puts("POW:ALC ON")
        Else
            apsin_puts("POW:ALC OFF")
        End If
    End Sub

    ''' <summary>
    ''' Restores CW ALC from PowAlc after a sweep. Hold is cleared in both branches, and automatic
    ''' hold is restored only when ALC is on.
    ''' </summary>
    Private Sub CwAlcSettings()
        If PowAlc Then
            apsin_puts("POW:ALC:HOLD OFF")
            apsin_puts("POW:ALC:HOLD:AUTO ON")
            apsin_puts("POW:ALC ON")
        Else
            apsin_puts("POW:ALC:HOLD OFF")
            apsin_puts("POW:ALC OFF")
        End If
    End Sub

#End Region

#Region "connections and GUI commponents"

    Private Sub btnfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnfind.Click

        ' The same button starts the automatic search or stops a running one.
        If getSearchIsRunning(0) Then
            StopAutoSearch()
        Else
            autoSearch()
        End If


    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        ' After toggling, an address that contains USB or GPIB is reduced to just that word.
        ToggleConnection()
        If tbIPAddr.Text.Contains("USB") Then tbIPAddr.Text = "USB"
        If tbIPAddr.Text.Contains("GPIB") Then tbIPAddr.Text = "GPIB"
    End Sub

    Private Sub btnConnectTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnectTo.Click
        OpenConnectionTo(False, tbIPAddr.Text)
    End Sub

    Private Sub lv1_Select(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.Click
        ' Clicking the device list connects with no address given, unlike btnConnectTo, which
        ' passes the typed address.
        OpenConnectionTo(False, Nothing)
    End Sub

    Private Sub lv1_ItemActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.ItemActivate
    End Sub


    Private Sub btnnetconf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnnetconf.Click
        netconfig()
    End Sub

    Private Sub GPIBConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GPIBConf.Click
        Dim gpibDlg As New GPIBDialog
        gpibDlg.Show(Me)
    End Sub

    Private Sub restarttool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restarttool.Click
        RestartSub()
    End Sub

    Private Sub btnreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnreset.Click
        reset()
    End Sub

    Private Sub btnadread_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadread.Click
        adread()
    End Sub

    Private Sub btnddswrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnddswrite.Click
        ddswrite()
    End Sub


    Private Sub btnrfonoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrfonoff.Click
        rfonoff()
    End Sub


    Private Sub btnRFOnOff1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff1.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff2.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff3.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff4.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff5.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff6.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff7.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff8.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff9.Click
        rfonoff()
    End Sub

    Private Sub btnRFOnOff10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRFOnOff10.Click
        rfonoff()
    End Sub

#End Region

#Region "undefined"

    Private Sub ToolTipHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTipHelpToolStripMenuItem.Click
        ' Active is set from the old Checked value and then Checked is flipped, so tooltips end up
        ' active exactly when the menu item is shown checked.
        ToolTip1.Active = Not (ToolTipHelpToolStripMenuItem.Checked)
        ToolTipHelpToolStripMenuItem.Checked = Not (ToolTipHelpToolStripMenuItem.Checked)
    End Sub

    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Dim result As MsgBoxResult
        Dim s As String = ""
        ' The message text depends on GuiSupplier; any other value leaves an empty message. Only
        ' Yes opens the help namespace.
        If GuiSupplier = "Zurich" Then s = "Visit Alrolor Website for download APSIN20G/6010 User Manual"
        If GuiSupplier = "Berkeley" Then s = "Visit RenvaRo Website for more information"

        result = MsgBox(s, MsgBoxStyle.YesNo, "Online Help")

        If result = MsgBoxResult.Yes Then
            Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
        End If
    End Sub

    Private Sub AutoconnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoconnectToolStripMenuItem.Click
        AutoconnectToolStripMenuItem.Checked = Not (AutoconnectToolStripMenuItem.Checked)
    End Sub


    Private Sub ExportConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportConfigToolStripMenuItem.Click
        exportconf()
    End Sub

    Private Sub ImportConfigToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportConfigToolStripMenuItem.Click
        importconf(0)
    End Sub

#End Region

#Region "Reference Setup"

    ''' <summary>
    ''' Second-channel reference handlers act only on dual units. Slave and External also set
    ''' InitQuesCond2 on the poller, and only External enables the reference settings panel.
    ''' </summary>
    Private Sub rbRefSlave2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefSlave2.CheckedChanged
        If rbRefSlave2.Checked And isDual Then
            apsin_puts("SOUR2:ROSC:SOUR SLAV")
            panelRef2.Enabled = False
            apsinpoll.InitQuesCond2 = True
        End If
    End Sub

    Private Sub rbRefExt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefExt2.CheckedChanged
        If rbRefExt2.Checked And isDual Then
            apsin_puts("SOUR2:ROSC:SOUR EXT")
            panelRef2.Enabled = True
            apsinpoll.InitQuesCond2 = True
        End If
    End Sub

    ''' <summary>
    ''' Internal reference sets the lock indicator to green "Free Run" directly instead of flagging
    ''' the poller.
    ''' </summary>
    Private Sub rbRefInt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefInt2.CheckedChanged
        If rbRefInt2.Checked And isDual Then
            apsin_puts("SOUR2:ROSC:SOUR INT")
            panelRef2.Enabled = False

            pblock2.Image = My.Resources.Resources.Rectangle_Green
            lbllock2.Text = "Free Run"
        End If
    End Sub

    Private Sub rbRefOutpDis2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutpDis2.CheckedChanged
        If rbRefOutpDis2.Checked And isDual Then
            apsin_puts("SOUR2:ROSC:OUTP OFF") ' ESA
        End If
    End Sub

    Private Sub rbRefOutp102_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutp102.CheckedChanged
        If rbRefOutp102.Checked And isDual Then
            ' The 10 MHz frequency command is sent only when isRoscOutpDiff is set, while the 100
            ' MHz choice always sends its frequency before switching the output on.
            If isRoscOutpDiff Then apsin_puts("SOUR2:ROSC:OUTP:FREQ 10MHZ") 'ESA

            apsin_puts("SOUR2:ROSC:OUTP ON") 'ESA
        End If
    End Sub

    Private Sub rbRefOutp1002_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutp1002.CheckedChanged
        If rbRefOutp1002.Checked And isDual Then

            apsin_puts("SOUR2:ROSC:OUTP:FREQ 100MHZ") 'ESA

            apsin_puts("SOUR2:ROSC:OUTP ON") 'ESA
        End If
    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both the button losing the check and the one gaining it, so each
    ''' handler acts only when its own button is checked.
    ''' </summary>
    Private Sub rbRefSlave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefSlave.CheckedChanged
        If rbRefSlave.Checked Then
            apsin_puts("ROSC:SOUR SLAV")
            panelRef.Enabled = False
        End If
    End Sub

    Private Sub rbRefExt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefExt.CheckedChanged
        If rbRefExt.Checked Then
            apsin_puts("ROSC:SOUR EXT")
            panelRef.Enabled = True

        End If
    End Sub

    Private Sub rbRefInt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefInt.CheckedChanged
        If rbRefInt.Checked Then
            apsin_puts("ROSC:SOUR INT")
            panelRef.Enabled = False

            pblock.Image = My.Resources.Resources.Rectangle_Green
            lbllock.Text = "Free Run"
        End If
    End Sub

    Private Sub rbRefOutpDis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutpDis.CheckedChanged
        If rbRefOutpDis.Checked Then
            apsin_puts("ROSC:OUTP OFF") ' ESA
        End If
    End Sub

    Private Sub rbRefOutp10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutp10.CheckedChanged
        If rbRefOutp10.Checked Then

            If isRoscOutpDiff Then apsin_puts("ROSC:OUTP:FREQ 10MHZ") 'ESA

            apsin_puts("ROSC:OUTP ON") 'ESA
        End If
    End Sub

    Private Sub rbRefOutp100_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRefOutp100.CheckedChanged
        If rbRefOutp100.Checked Then
            apsin_puts("ROSC:OUTP:FREQ 100MHZ") 'ESA

            apsin_puts("ROSC:OUTP ON") 'ESA
        End If
    End Sub

#End Region

#Region "form component evebts"


    Private Sub Appwr1_ValueChanged() Handles Appwr1.ValueChanged

        ' Polling is paused before the power command is sent.
        apsinpoll.pause()

        ' Normally the entered value is stored in Pow, sent, and written back to the control. When
        ' apsyn is set, POW 20 is sent instead and the control is reset to the stored Pow.
        If apsyn = False Then

            Pow = Appwr1.GetVal
            apsin_puts("POW " & APConv.ToStr(Pow), ReplaceID.POW)
            Appwr1.SetVal(Pow, True)
        Else
            apsin_puts("POW 20", ReplaceID.POW)
            Appwr1.SetVal(Pow, True)
        End If

    End Sub

#End Region

#Region "Unclassified GUI form"


    Private Sub txtRecv1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRecv1.TextChanged
        ' Pushes the status text to the right edge: form width minus both widths minus 20. For
        ' example, 800 - 200 - 150 - 20 gives a left margin of 430.
        status_text.Margin = New Padding(Me.Width - txtRecv1.Width - status_text.Width - 20, 3, 0, 2)
    End Sub

    Private Sub status_text_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles status_text.TextChanged
        status_text.Margin = New Padding(Me.Width - txtRecv1.Width - status_text.Width - 20, 3, 0, 2)
    End Sub

    Private Sub StatusStrip1_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusStrip1.SizeChanged
        status_text.Margin = New Padding(Me.Width - txtRecv1.Width - status_text.Width - 20, 3, 0, 2)
    End Sub

#End Region

#Region "F1,F2"
    Private Sub Apfreq1_freqchange() Handles Apfreq1.freqchange
        apsinpoll.pause()
        ' The frequency is turned into a string once, and both frequency controls are set back
        ' from that same string, so they show exactly the value that was sent.
        Freq = APConv.ToStr(Apfreq1.GetVal)
        apsin_puts("FREQ " & Freq, ReplaceID.FREQ)
        Apfreq1.SetVal(APConv.StrToD(Freq), True)
        apfreq1b.SetVal(APConv.StrToD(Freq), True)
        rangePmFmDevSens()

        ' After the deviation and sensitivity ranges are recomputed, the FM control maximum is
        ' capped at 999999999.
        If apFmSensDev.MaxVal > 999999999.0 Then apFmSensDev.MaxVal = 999999999.0
    End Sub

    Private Sub fref_freqchange() Handles apfref.ValueChanged
        ' The control value is multiplied by 1,000,000 before sending, so 10 is sent as 10000000.
        ' The jump form is tried first, and the error queue is read to check it.
        apsin_puts("ROSC:EXT:FREQ:JUMP " & APConv.ToStr(apfref.GetVal * 1000000))
        apc.AJob(New APQUERY("SYST:ERR:ALL?", New APQUERY.CallbackDel(AddressOf fref_freqchange_jumperror)))
    End Sub

    Private Sub fref_freqchange_jumperror(ByVal status As ViStatus, ByVal rcvStr As String)
        ' Only the exact no-error reply counts as success, and then the frequency is read back.
        ' Any other reply or a failed status resends the value with the plain EXT:FREQ command.
        If status = ViStatus.VI_SUCCESS AndAlso rcvStr = "0,""No error""" Then
            apc.AJob(New APQUERY("ROSC:EXT:FREQ?", New APQUERY.CallbackDel(AddressOf QueryRefFreqCallback)))
        Else
            apsin_puts("ROSC:EXT:FREQ " & APConv.ToStr(apfref.GetVal * 1000000))
        End If
    End Sub

    ''' <summary>
    ''' Same jump-then-check sequence for the second channel, skipped entirely unless the unit is
    ''' dual.
    ''' </summary>
    Private Sub fref_freqchange2() Handles apfref2.ValueChanged
        If isDual Then
            apsin_puts("SOUR2:ROSC:EXT:FREQ:JUMP " & APConv.ToStr(apfref2.GetVal * 1000000))
            apc.AJob(New APQUERY("SYST:ERR:ALL?", New APQUERY.CallbackDel(AddressOf fref_freqchange_jumperror2)))
        End If
    End Sub

    Private Sub fref_freqchange_jumperror2(ByVal status As ViStatus, ByVal rcvStr As String)
        If status = ViStatus.VI_SUCCESS AndAlso (rcvStr = "0,""No error""" And isDual) Then
            apc.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ?", New APQUERY.CallbackDel(AddressOf QueryRefFreqCallbackb)))
        Else
            If isDual Then apsin_puts("SOUR2:ROSC:EXT:FREQ " & APConv.ToStr(apfref2.GetVal * 1000000))
        End If
    End Sub


#End Region

#Region "Undefined commponent elvents"

    ''' <summary>
    ''' Each handler repeats the same five checks and sends the shape of whichever button is
    ''' checked, whichever button raised the event. Because CheckedChanged also fires on the button
    ''' losing the check, a switch between two of these buttons can send the same command twice.
    ''' </summary>
    Private Sub rbFmSineShape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFmSineShape.CheckedChanged
        If rbFmSineShape.Checked = True Then apsin_puts("FM:INT:SHAP SINE") 'ESA
        If rbFmFsShape.Checked = True Then apsin_puts("FM:INT:SHAP SQU") 'ESA
        If rbFmRampUpShape.Checked = True Then apsin_puts("FM:INT:SHAP RU") 'ESA
        If rbFmRampDownShape.Checked = True Then apsin_puts("FM:INT:SHAP RD") 'ESA
        If rbFmTriangleShape.Checked = True Then apsin_puts("FM:INT:SHAP TRI") 'ESA
    End Sub

    Private Sub rbFmRampShape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFmRampUpShape.CheckedChanged
        If rbFmSineShape.Checked = True Then apsin_puts("FM:INT:SHAP SINE") 'ESA
        If rbFmFsShape.Checked = True Then apsin_puts("FM:INT:SHAP SQU") 'ESA
        If rbFmRampUpShape.Checked = True Then apsin_puts("FM:INT:SHAP RU") 'ESA
        If rbFmRampDownShape.Checked = True Then apsin_puts("FM:INT:SHAP RD") 'ESA
        If rbFmTriangleShape.Checked = True Then apsin_puts("FM:INT:SHAP TRI") 'ESA

    End Sub

    Private Sub rbFmFsShape_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFmFsShape.CheckedChanged
        If rbFmSineShape.Checked = True Then apsin_puts("FM:INT:SHAP SINE") 'ESA
        If rbFmFsShape.Checked = True Then apsin_puts("FM:INT:SHAP SQU") 'ESA
        If rbFmRampUpShape.Checked = True Then apsin_puts("FM:INT:SHAP RU") 'ESA
        If rbFmRampDownShape.Checked = True Then apsin_puts("FM:INT:SHAP RD") 'ESA
        If rbFmTriangleShape.Checked = True Then apsin_puts("FM:INT:SHAP TRI") 'ESA

    End Sub

#End Region

End Class

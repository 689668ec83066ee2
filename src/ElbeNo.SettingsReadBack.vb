' Reads a connected signal generator's identity and settings back into the form, and resets the
' form when the connection closes. SetAndGetAPSINSettings starts a chain of asynchronous jobs on
' apc. GetAPSINModel sends *IDN?, GetAPSINModelCallback checks the reply and queues SYST:ERR:ALL?,
' and ClearErrorQueueCallback shows the model and, when noSetup is set, calls getDeviceSettings.
' getDeviceSettings queues one query per setting, each with a callback that copies the reply into
' a control, and ends with a wait-for-done job. That job's callback hides the busy window,
' restores the 2000 ms socket timeout and runs the callback GetAPSINModel stored, which starts
' polling; model flags such as isAPPH, isAPGEN, apsyn and isDual decide which queries are sent.
Imports System.Threading
Imports System.Net
Imports ApSin_def
Partial Public Class ElbeNo
    Inherits Form

    'mark the AP that is selected in listView
    Sub markAP(ByVal apId As String, ByVal mark As Boolean)
        ' Searches for the row whose fourth column (subitem 3) equals apId; if none matches, the
        ' loop leaves i at Items.Count and the check below returns, so an unknown apId also skips
        ' the unmark branch.
        Dim i As Integer = 0
        Dim k As Integer
        For i = 0 To lv1.Items.Count - 1
            Dim tmp_id As String = lv1.Items(i).SubItems(3).Text.ToString
            If tmp_id = apId Then
                Exit For
            End If
        Next
        If i > lv1.Items.Count - 1 Then
            Return
        End If
        k = 0
        ' Marking colours only the first column of the matched row, while unmarking resets the
        ' first column of every row, not just the matched one.
        If mark Then
            For k = 0 To 3
                lv1.Items(i).SubItems(0).BackColor = colorSelectedBackground
                lv1.Items(i).SubItems(0).ForeColor = colorSelectedForeground
            Next
        Else
            For i = 0 To lv1.Items.Count - 1
                For k = 0 To 3
                    lv1.Items(i).SubItems(0).BackColor = Color.Transparent
                    lv1.Items(i).SubItems(0).ForeColor = Color.Black
                Next
            Next
        End If
    End Sub

    Private Sub lv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv1.SelectedIndexChanged
        ' With HideSelection set, the list's built-in selection highlight is not drawn while the
        ' list lacks focus.
        lv1.HideSelection = True
    End Sub

    Public Sub CloseConnection(Optional ByVal star_search As Boolean = True)
        btnfind.Enabled = True
        ' The unmark is attempted before the connected check, so the row highlight is cleared even
        ' when nothing is connected.
        markAP(apc.ConnectedIP, False)
        'close everything and show "not connected"
        If apc.connected Then
            ' Polling is stopped first so it does not keep sending on the connection being closed.
            apsinpoll.Halt()

            'stop doing everything and flush the send buffer
            If apc.close(CInt(scanGPIBbox.Checked)) = ViStatus.VI_SUCCESS Then
                ' The GUI is reset only when close reports VI_SUCCESS; the checkbox is passed as
                ' an integer, where CInt gives -1 for True and 0 for False.
                SetGUIDefaults()
            End If

            ' nothingConnected runs whatever close returned.
            nothingConnected()

            ' star_search defaults to True, so callers must pass False to close without starting a
            ' new device search.
            If star_search Then
                autoSearch()
            End If
        Else
            ' Without a connection the GUI is still reset, and any exception from the reset is
            ' swallowed.
            Try
                SetGUIDefaults()
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary> 
    ''' Looks up the given IP in the listview, if not existing, add to device list and UI
    ''' </summary>
    ''' <param name="IPAddrStr">IP Address as string.</param>
    ''' <returns>A integer representing the ID in the device_list.</returns>
    Private Function FindOrAddToLv(ByVal IPAddrStr As String) As Integer
        ' The list is sorted first, so the index returned for an existing entry is its position
        ' after sorting.
        sort_deviceList(device_list)
        'find IP
        Dim ipc As New IPAddress(0)
        ' A string that is not a valid IP address returns -1 without touching the list.
        If Not IPAddress.TryParse(IPAddrStr, ipc) Then
            Return -1
        End If

        For i As Integer = 0 To device_list.getMembers - 1
            Dim ipi As New IPAddress(0)

            ' Entries are compared as parsed IPAddress values rather than as text, and entries
            ' whose stored IP does not parse are skipped.
            If IPAddress.TryParse(device_list.Device(i).IP, ipi) Then
                If ipi.Equals(ipc) Then
                    'was found, make sure the listview is updated
                    update_listview(device_list)
                    Return i
                End If
            End If
        Next

        'not found, add to existing device entries
        Dim dev As New Device

        ' The new ID is the member count before adding: with 3 devices, CustomID is 2 and both the
        ' new ID and the return value are 3.
        Dim CustomID As Integer = device_list.getMembers - 1
        dev.ID = CustomID + 1
        'gather new information
        dev.DeviceName = "(not auto-detected)"
        ' The IP is stored exactly as the caller passed it, not in its parsed form.
        dev.IP = IPAddrStr
        'save to list
        device_list.addDevice(dev)
        'GuiUpdate
        update_listview(device_list)
        Return CustomID + 1
    End Function

    ''' <summary>
    ''' Returns the connection-related controls to their disconnected state with EnableAutoSend
    ''' cleared for the duration; at the end EnableAutoSend is set to True whatever its value was on
    ''' entry.
    ''' </summary>
    Private Sub SetGUIDefaults()
        'set to gui defaults
        EnableAutoSend = False

        lblQuesPow.Text = ""
        lblQuesModAm.Text = ""

        txtRecv1.Image = My.Resources.RecordHS
        txtRecv1.Text = "DISCONNECTED"

        status_text.Text = "Ready"

        'set connect btn into default
        btnConnect.Text = "C&onnect"
        btnConnectTo.Enabled = True

        ConnectToolStripMenuItem.Text = "&Connect"

        toolconnect.Image = My.Resources.vpnnetres
        toolconnect.Text = "Connect"
        toolconnect2.Image = My.Resources.vpnnetres
        toolconnect2.Text = "Connect"

        ' Each sweep or modulation button is switched off only when isSLM reports that mode, and
        ' afterwards the mode is cleared to NONE.
        If isSLM(SLMEnum.SWE_FREQ) Then
            setBtnOff(btnsweep)
        End If

        If isSLM(SLMEnum.SWE_POW) Then
            setBtnOff(btnpsweep)
        End If

        If isSLM(SLMEnum.SWE_LIST) Then
            setBtnOff(btnLsweep)
        End If

        If isSLM(SLMEnum.PULSE_INT) Then
            setBtnOff(btnmod)
        End If

        If isSLM(SLMEnum.AM_INT) Then
            setBtnOff(btnAMStat)
        End If

        If isSLM(SLMEnum.FM_EXT) Then
            setBtnOff(btnFmStat)
        End If

        If isSLM(SLMEnum.PM_EXT) Then
            setBtnOff(btnPmStat)
        End If

        setSLM(SLMEnum.NONE)

        cbPulmPolExt.Checked = False

        ' Shows RF output as off; outpstatcb calls the same routine with the device's reported
        ' state on the next read-back.
        handleRFOnOff(False)

        EnableAutoSend = True
    End Sub

    ''' <summary>
    ''' Entry point for reading a freshly connected device: it clears the socket buffer and sets a
    ''' 2000 ms timeout, or with no connection shows an error and hides the busy window.
    ''' </summary>
    Private Sub SetAndGetAPSINSettings()
        If apc.connected Then
            APSINcomm.COMobj.clear_buffer(apc.sock_id)
            APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 2000)
        Else
            MsgBox("Connection Error")
            busyWinDoHide()

            Return
        End If

        busyWinInProgress(1)


        ' The current mode is cleared before the read-back; pulmstatcb and amstatcb set it again
        ' from the device's reported states.
        setSLM(SLMEnum.NONE)

        'disable unwanted settings and enable them in the settings get via scpi

        apsin_puts("SYST:COMM:SOCK:ECHO OFF")
        ' SetAndGetAPSINSettingsCallback is stored and runs from getDeviceSettingsDoneCb once the
        ' full read-back has finished, so polling starts after the settings are known.
        GetAPSINModel(AddressOf SetAndGetAPSINSettingsCallback)

    End Sub

    'called by setandgetapsinsettings
    Private Sub SetAndGetAPSINSettingsCallback()
        ' In the DEBUG GUI version ForceQuiet is held True while the trigger setup and poll flags
        ' are applied; it is set False at the end in every version.
        If GuiVersion = GUIVERSIONS.DEBUG Then
            ForceQuiet = True
        End If

        ' Trigger type, count and delay are set both in the controls and on the device, so both
        ' start from normal type, count 1 and delay 0.
        rbTrigTypeNorm.Checked = True

        tbTrigECO.Text = "1"
        tbTrigDel.Text = "0"

        apsin_puts("TRIG:TYPE NORM")
        apsin_puts("TRIG:ECO 1")
        apsin_puts("TRIG:DEL 0")

        'clean list, cause it is a new configuration
        ListValid = False

        apsinpoll.PollRFOnOff = True
        apsinpoll.PollQuesCond = True

        ' Dual devices also poll the second source; PollRefFreq is skipped for APGEN models,
        ' matching the skipped ROSC queries in getDeviceSettings.
        If isDual Then
            apsinpoll.InitQuesCond2 = True
            apsinpoll.PollQuesCond2 = True
            apsinpoll.PollRefFreq2 = True
        End If

        If Not isAPGEN Then
            apsinpoll.PollRefFreq = True
        End If

        apsinpoll.PollFreq = True
        apsinpoll.PollPow = True

        ' Battery, temperature, PollTaxValue and the system error queue are polled only in the
        ' debug build, with system errors following cbPollSystErr.
        If DebugVersion Then
            apsinpoll.PollAdcBatt = True
            apsinpoll.PollContTemp = True
            apsinpoll.PollTaxValue = True
            apsinpoll.PollSystErr = cbPollSystErr.Checked
        Else
            apsinpoll.PollContTemp = False
            apsinpoll.PollTaxValue = False
            apsinpoll.PollAdcBatt = False
            apsinpoll.PollSystErr = False
        End If


        ' With DebugInhibitPoll in a debug build, polling is not started and only a message is
        ' shown.
        If DebugVersion And DebugInhibitPoll Then
            MsgBox("Polling Inhibited")
        Else
            apsinpoll.Start()
        End If

        ForceQuiet = False
    End Sub

    Private Sub GetAPSINModel(Optional ByVal CompletedCallback As DelGetApsinModelCompletedCb = Nothing)
        ' A getConDev of -1 means no connected entry; returning here leaves the previous
        ' completion callback in place and the busy window hidden.
        If device_list.getConDev = -1 Then
            busyWinDoHide()
            Return
        End If

        ' Kept in a field because the chain runs asynchronously and getDeviceSettingsDoneCb reads
        ' it later.
        GetApsinModelCompletedCb = CompletedCallback


        If cbModelAuto.Checked Then
            ' Auto mode asks the device with *IDN? and continues in GetAPSINModelCallback.
            apc.AJob(New APQUERY("*IDN?", AddressOf GetAPSINModelCallback))
            busyWinInProgress(1)
        Else
            ' Manual mode takes the model from the checkboxes, with cbModel6G taking precedence
            ' over cb20g, and hides the busy window without starting the read-back chain, so the
            ' stored callback is not run from here.
            If Me.cbModel6G.Checked Then
                device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN6010
            ElseIf Me.cb20g.Checked Then
                device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN20G
            Else
                device_list.serial.DeviceModel = serial_def.DeviceModel_def.NO
            End If

            ' The text box value is converted to an integer and cast straight to PE_def.
            device_list.serial.PE = CType(APConv.StrToI32(Me.tbPEVersion.Text), serial_def.PE_def)
            busyWinDoHide()
        End If
    End Sub

    Private Sub GetAPSINModelCallback(ByVal vi As ViStatus, ByVal RcvStr As String)
        ' A failed *IDN? query is treated as no device and ends the chain.
        Dim delimiterHelp As Char() = ",".ToCharArray()
        If Not (vi = ViStatus.VI_SUCCESS) Then
            'Nothing connected after inital identify ->
            nothingConnected()
            busyWinDoHide()
            Return
        End If

        Dim SNSplit() As String
        ' The reply must split on commas into exactly four fields: index 1 is used as the device
        ' name, index 2 as the serial number (18 characters) and index 3 as the firmware version.
        SNSplit = RcvStr.Split(delimiterHelp)

        If SNSplit.Length <> 4 Then
            MsgBox("Invalid *IDN? response string, firmware update recommended")
            busyWinDoHide()
            Return
        End If

        If SNSplit(2).Length <> 18 Then
            MsgBox("Invalid SN in *IDN? response string")

            ' Outside the DEBUG GUI version a bad serial closes the connection, which by default
            ' also starts a new search; in DEBUG the serial is shown and processing continues with
            ' it.
            If GuiVersion <> GUIVERSIONS.DEBUG Then
                'Nothing connected after inital identify ->
                CloseConnection()
                busyWinDoHide()
                Return
            Else
                MsgBox(("SN=" & SNSplit(2)))
            End If
        End If

        ' The firmware version string is handed to doCheckForUpdate on a separate thread, and
        ' Start returns at once, so this callback does not wait for it.
        Dim myThread As Object = New Thread(AddressOf doCheckForUpdate)
        myThread.Start(SNSplit(3))

        ' Only an entry whose SerialNumber is "0" gets its list row and name filled in from the
        ' reply, and the list row is addressed with the same index as device_list.
        If device_list.Device(device_list.getConDev).SerialNumber = "0" Then
            Me.lv1.Items(device_list.getConDev).SubItems(2).Text = SNSplit(2)
            Me.lv1.Items(device_list.getConDev).SubItems(1).Text = "NAC-" & SNSplit(1)
            device_list.Device(device_list.getConDev).DeviceName = SNSplit(1)
        End If

        device_list.newserial(SNSplit(2))

        'update serialtexts
        str_toserialtext(device_list.serial.get_serial_string())

        'update device_list
        device_list.Device(device_list.getConDev).FirmwareVersion = SNSplit(3)

        ' The reply text of SYST:ERR:ALL? is not read; the query drains the device's error queue,
        ' and only its status decides whether the chain goes on.
        apc.AJob(New APQUERY("SYST:ERR:ALL?", AddressOf ClearErrorQueueCallback))

    End Sub

    Private Sub ClearErrorQueueCallback(ByVal result As ViStatus, ByVal rcvString As String)
        If result <> ViStatus.VI_SUCCESS Then
            busyWinDoHide()
            Return
        End If

        ' The model and PE values from either path are mirrored into the checkboxes and text box,
        ' and cbModelPE is checked for any PE other than NO.
        cbModel6G.Checked = device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN6010
        cb20g.Checked = device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN20G
        cbModelPE.Checked = Not (device_list.serial.PE = serial_def.PE_def.NO)
        tbPEVersion.Text = (APConv.ToStr(CType(device_list.serial.PE, Integer)))

        ' Device settings are read only when noSetup is set; otherwise the chain ends here with
        ' the busy window hidden and the stored callback not run.
        If noSetup Then
            getDeviceSettings()
        Else
            busyWinDoHide()
        End If
    End Sub

    ''' <summary>
    ''' Empty completion handler for the echo write queued first in getDeviceSettings.
    ''' </summary>
    Private Sub dummycb(ByVal result As ViStatus)

    End Sub

    Private Sub getDeviceSettings()
        ' In the DEBUG GUI version with cbIgnoreDeviceConfig checked, no queries are sent and
        ' getDeviceSettingsDoneCb is not queued, so the stored callback does not run from this
        ' path.
        If GuiVersion = GUIVERSIONS.DEBUG And cbIgnoreDeviceConfig.Checked Then
            If busyWin.isShowing() Then
                busyWin.setProgressManual()
                busyWin.Hide()
            End If

            Return
        End If

        If device_list.getConDev = -1 Then
            Return
        End If

        ' silentSet is True while the jobs are queued and is cleared before the wait-for-done job
        ' is added.
        silentSet = True


        ' Don't know why we need the 'this is just a dummy callback', but it is necessary. 
        ' Otherwise the program will not read the first command (always ???)
        apc.AJob(New APWRITE("SYST:COMM:QUER:ECHO ON", AddressOf dummycb, ReplaceID.NONE))

        ' Each APQUERY pairs a query with the callback that copies its reply into the form; the
        ' jobs are queued here and answered later.
        apc.AJob(New APQUERY("OUTP:STAT?", AddressOf outpstatcb))

        ' A 300 ms timeout applies during the burst of queries and is set back to 2000 ms in
        ' getDeviceSettingsDoneCb.
        APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 300)

        ' isAPPH devices get no queries beyond the output state.
        If Not isAPPH Then
            apc.AJob(New APQUERY("FREQ?", AddressOf getfreqcb))
            apc.AJob(New APQUERY("FREQ? MAX", AddressOf GetMaxFreqCallback))
            apc.AJob(New APQUERY("FREQ? MIN", AddressOf GetMinFreqCallback))
            apc.AJob(New APQUERY("FREQ:STAR?", AddressOf fstartcb))
            apc.AJob(New APQUERY("FREQ:STOP?", AddressOf fstopcb))

            If isDual Then
                apc.AJob(New APQUERY("SOUR2:FREQ?", AddressOf getfreqcb2))
            End If

            apc.AJob(New APQUERY("POW?", AddressOf getpowcb))
            apc.AJob(New APQUERY("POW? MIN", AddressOf GetMinPowCallback))
            apc.AJob(New APQUERY("POW? MAX", AddressOf GetMaxPowCallback))
            apc.AJob(New APQUERY("POW:STEP? MIN", AddressOf GetPowStepCallback))
            apc.AJob(New APQUERY("POW:STAR?", AddressOf pstartcb))
            apc.AJob(New APQUERY("POW:STOP?", AddressOf pstopcb))
            apc.AJob(New APQUERY("POW:ALC:LOWN?", AddressOf cbLoNoiseCb))
            apc.AJob(New APQUERY("SWE:SPAC?", AddressOf swespaccb))
            apc.AJob(New APQUERY("SWE:COUN?", AddressOf swecouncb))
            apc.AJob(New APQUERY("SWE:DWEL?", AddressOf swedwelcb))
            apc.AJob(New APQUERY("SWE:DEL?", AddressOf swedelcb))
            apc.AJob(New APQUERY("SWE:POIN?", AddressOf swepoincb))
            apc.AJob(New APQUERY("SWE:TPO? MIN", AddressOf sweepcyclemincb))
            apc.AJob(New APQUERY("SWE:TPO? MAX", AddressOf sweepcyclemaxcb))
            apc.AJob(New APQUERY("LIST:CURR:POIN? MAX", AddressOf listlencb))
            apc.AJob(New APQUERY("PULM:POL?", AddressOf pulmpolcb))
            apc.AJob(New APQUERY("PULM:SOUR?", AddressOf pulmsourcb))
            apc.AJob(New APQUERY("PULM:INT:WIDT?", AddressOf pulmintwidthcb))
            apc.AJob(New APQUERY("PULM:INT:PER?", AddressOf pulmintpercb))
            apc.AJob(New APQUERY("PULM:STAT?", AddressOf pulmstatcb))
            apc.AJob(New APQUERY("TRIG:OUTP:MODE?", AddressOf triggerOutput))


            ' Chirp, FM, PM and reference oscillator settings are read only for non-APGEN models,
            ' and second-source reference queries follow for dual devices.
            If Not isAPGEN Then
                apc.AJob(New APQUERY("FREQ:SPAN?", AddressOf chirFreqSpanCb))
                apc.AJob(New APQUERY("FREQ:CENT?", AddressOf chirFreqCentCb))
                apc.AJob(New APQUERY("CHIR:TIME?", AddressOf chirFreqTimeCb))

                apc.AJob(New APQUERY("CHIR:COUNT?", AddressOf chirCountCb))
                apc.AJob(New APQUERY("CHIR:COUNT? MIN", AddressOf chirCountMinCb))
                apc.AJob(New APQUERY("CHIR:COUNT? MAX", AddressOf chirCountMaxCb))

                apc.AJob(New APQUERY("CHIR:DIR?", AddressOf chirpDirCb))

                apc.AJob(New APQUERY("FREQ:MODE?", AddressOf chirpStatOn))

                'init fm
                apc.AJob(New APQUERY("FM:DEV? MAX", AddressOf fmDevMaxCb))
                ' The FM maxima are queued ahead of FM:DEV? and FM:SENS?, so fmDevMaxCb and
                ' fmSensMaxCb can set the limit of apFmSensDev before the current values arrive,
                ' provided jobs complete in queue order.
                apc.AJob(New APQUERY("FM:SENS? MAX", AddressOf fmSensMaxCb))
                apc.AJob(New APQUERY("FM:DEV?", AddressOf fmdevcb))
                apc.AJob(New APQUERY("FM:SENS?", AddressOf fmsenscb))
                apc.AJob(New APQUERY("FM:SOUR?", AddressOf fmsourcb))
                apc.AJob(New APQUERY("FM:COUP?", AddressOf fmcoup))
                apc.AJob(New APQUERY("FM:INT:FREQ?", AddressOf fmIntFreqCb))
                apc.AJob(New APQUERY("FM:INT:SHAP?", AddressOf fmIntShapCb))
                apc.AJob(New APQUERY("FM:STAT?", AddressOf fmstatcb))

                'init phase modulation
                apc.AJob(New APQUERY("FM:INT:FREQ? MAX", AddressOf fmfreqmaxcb))
                apc.AJob(New APQUERY("PM:DEV? MAX", AddressOf pmDevMaxCb))
                apc.AJob(New APQUERY("PM:SENS? MAX", AddressOf pmSensMaxCb))
                apc.AJob(New APQUERY("PM:DEV?", AddressOf pmdevcb))
                apc.AJob(New APQUERY("PM:SENS?", AddressOf pmsenscb))
                apc.AJob(New APQUERY("PM:STAT?", AddressOf pmstatcb))
                apc.AJob(New APQUERY("PM:SOUR?", AddressOf pmsourcb))
                apc.AJob(New APQUERY("PM:INT:SHAP?", AddressOf pmshapcb))
                apc.AJob(New APQUERY("PM:INT:FREQ? MAX", AddressOf pmfreqmaxcb))
                apc.AJob(New APQUERY("PM:INT:FREQ?", AddressOf pmintfreqcb))

                apc.AJob(New APQUERY("ROSC:SOUR?", AddressOf roscsourcb))
                apc.AJob(New APQUERY("ROSC:EXT:FREQ?", AddressOf roscextfreqcb))
                apc.AJob(New APQUERY("ROSC:EXT:FREQ? MAX", AddressOf roscextfreqmaxcb))
                apc.AJob(New APQUERY("ROSC:EXT:FREQ? MIN", AddressOf roscextfreqmincb))
                apc.AJob(New APQUERY("ROSC:OUTP?", AddressOf QueryRefOutpCallback))

                If isDual Then
                    apc.AJob(New APQUERY("SOUR2:ROSC:SOUR?", AddressOf roscsourcb2))
                    apc.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ?", AddressOf roscextfreqcb2))
                    apc.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ? MAX", AddressOf roscextfreqmaxcb2))
                    apc.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ? MIN", AddressOf roscextfreqmincb2))
                    apc.AJob(New APQUERY("SOUR2:ROSC:OUTP?", AddressOf QueryRefOutpCallbackb))
                End If
            End If

            ' AM settings are skipped when apsyn is set, and LFO settings need neither APGEN nor
            ' apsyn.
            If Not apsyn Then
                apc.AJob(New APQUERY("AM:DEPT?", AddressOf amdeptcb))
                apc.AJob(New APQUERY("AM:SENS?", AddressOf amSensCb))
                apc.AJob(New APQUERY("AM:SOUR?", AddressOf amsourcb))
                apc.AJob(New APQUERY("AM:INT:FREQ?", AddressOf amintfreqcb))
                apc.AJob(New APQUERY("AM:INT:SHAP?", AddressOf amintshapcb))
                apc.AJob(New APQUERY("AM:STAT?", AddressOf amstatcb))
            End If

            If Not (isAPGEN Or apsyn) Then
                apc.AJob(New APQUERY("LFO:SOUR?", AddressOf lfosourcb))
                apc.AJob(New APQUERY("LFO:FREQ?", AddressOf lfofreqcb))
                apc.AJob(New APQUERY("LFO:FREQ? MAX", AddressOf lfofreqmaxcb))
                apc.AJob(New APQUERY("LFO:FREQ? MIN", AddressOf lfofreqmincb))
                apc.AJob(New APQUERY("LFO:AMPL?", AddressOf lfoamplcb))
                apc.AJob(New APQUERY("LFO:SHAP?", AddressOf lfoshapcb))
                apc.AJob(New APQUERY("LFO:STAT?", AddressOf lfostatcb))
            End If
        End If

        silentSet = False

        ' APWAITFORDONE is queued last, so getDeviceSettingsDoneCb comes after the queries above.
        apc.AJob(New APWAITFORDONE(AddressOf getDeviceSettingsDoneCb))
        Me.APSINsettings.range_settings.TIME_MAX = 60
        If showBusyWin And Not busyWin.isShowing Then
            busyWin.Show()
            busyWin.setProgressManual()
        Else
            busyWin.setProgressManual()
            busyWin.setProgressManual()
        End If

        Me.gbLfoSour.Enabled = True
        Me.gbLfoLfg.Enabled = True
    End Sub

    Private Sub getDeviceSettingsDoneCb()

        ' Finishes the read-back: it hides the busy window and restores the 2000 ms timeout, then
        ' runs the stored completion callback before btnModAllCB and the settings update.
        If busyWin.isShowing Then
            busyWin.setProgressManual()
            busyWin.Hide()
        End If
        APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 2000)
        If Not (GetApsinModelCompletedCb Is Nothing) Then
            GetApsinModelCompletedCb()
        End If
        btnModAllCB()

        Me.APSINsettings.update()
    End Sub

    Private Sub outpstatcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result = ViStatus.VI_SUCCESS Then
            ' The reply is converted with APConv.StrToB and applied to the RF on/off display.
            handleRFOnOff(APConv.StrToB(rcvstr))
        End If
    End Sub
    Private Sub pulmintwidthcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' Pulse width arrives in seconds and is shown in ms (×1000) or µs (×1,000,000), depending
        ' on the unit switch.
        Dim dVal As Double = APConv.StrToD(rcvstr)
        Dim unit As String = ""

        ' Outside normal mode the width itself picks the range: above 0.0099999999 s it switches
        ' to ms, below 0.0000001 s to µs, and in between the current unit is kept. For example,
        ' 0.02 s becomes 20 ms, while 5e-6 s with the switch on µs shows 5.
        If Not rbPSelectNorm.Checked Then

            'Set display
            If dVal > 0.0099999999 Then
                pulmWidRange("ms")
            End If
            If dVal < 0.0000001 Then
                pulmWidRange("us")
            End If
            If pulmWidSwitch.Text = "ms" Then
                Appulsewidth1.SetVal(dVal * 1000, True)
            Else
                Appulsewidth1.SetVal(dVal * 1000000, True)
            End If
        Else
            ''Internal PW now an output only so always set Display
            If pulmPerSwitch.Text = "ms" Then
                ' In normal mode the width follows the period's unit switch, so a period shown in
                ' ms gives a width in ms.
                pulmWidRange("ms")
                Appulsewidth1.SetVal(dVal * 1000, True)
            Else
                pulmWidRange("us")
                Appulsewidth1.SetVal(dVal * 1000000, True)
            End If

        End If
    End Sub

    Private Sub pulmintpercb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' In normal mode the period value sets the range of both period and width, using the same
        ' thresholds as the width; the value is then scaled by the period switch, so 0.05 s shows
        ' as 50 ms.
        Dim dVal As Double = APConv.StrToD(rcvstr)
        ''for Normal Mode Set the Display
        If rbPSelectNorm.Checked Then
            If dVal > 0.0099999999 Then
                pulmPerRange("ms")
                pulmWidRange("ms")
            End If
            If dVal < 0.0000001 Then
                pulmPerRange("us")
                pulmWidRange("us")
            End If
        End If
        ''Always sett display unit to inernal res
        If pulmPerSwitch.Text = "ms" Then
            appwPulmIntPer.SetVal(dVal * 1000, True)
        Else
            appwPulmIntPer.SetVal(dVal * 1000000, True)
        End If
    End Sub

    Private Sub pulmpolcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If
        ' Any reply other than INV, including an empty one, clears the external polarity box.
        If rcvstr = "INV" Then
            cbPulmPolExt.Checked = True
        Else
            cbPulmPolExt.Checked = False
        End If
    End Sub

    Private Sub rbPulmExt_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPulmExt.CheckedChanged
        ' Reuses the external-pulse checkbox handler with no sender or arguments.
        chbExtPulse_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub amintfreqcb(result As ViStatus, rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' The internal AM frequency is shown as returned, with no unit scaling.
        apAmIntFreq.SetVal(APConv.StrToD(rcvstr), True)

    End Sub

    Private Sub amdeptcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' Depth arrives as a fraction and is shown in percent, so 0.3 becomes 30.
        apAmDept.SetVal(APConv.StrToD(rcvstr) * 100, True)
    End Sub

    Private Sub amSensCb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' Sensitivity is scaled the same way as depth, by 100.
        apAmSens.SetVal(APConv.StrToD(rcvstr) * 100, True)
    End Sub

    Private Sub amintshapcb(result As ViStatus, rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' Any shape other than SINE selects square.
        If rcvstr = "SINE" Then
            rbAmIntShapSine.Checked = True
        Else
            rbAmIntShapSqu.Checked = True
        End If

    End Sub

    Private Sub pulmsourcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If
        ' Only EXT, INT and BITS are recognised, and any other reply leaves the controls
        ' unchanged; INT selects normal pulse mode and BITS the non-periodic mode, both mapping to
        ' PULSE_INT.
        If rcvstr = "EXT" Then
            rbPulmExt.Checked = True
            rbPulmInt.Checked = False
            enableInternModifiers(False)
            ' The mode is changed only if the pulse button is already on; PULM:SOUR? is queued
            ' before PULM:STAT?, whose callback then sets the mode from these radio buttons.
            If isBtnOn(btnmod) Then
                setSLM(SLMEnum.PULSE_EXT)
            End If

        End If

        If rcvstr = "INT" Then
            rbPulmExt.Checked = False
            rbPulmInt.Checked = True
            rbPSelectNorm.Checked = True
            enableInternModifiers(True)
            If isBtnOn(btnmod) Then
                setSLM(SLMEnum.PULSE_INT)
            End If
        End If
        ''New in 1.8.2 Bits State
        If rcvstr = "BITS" Then
            rbPulmExt.Checked = False
            rbPulmInt.Checked = True
            rbPSelectNonPer.Checked = True
            enableInternModifiers(True)
            If isBtnOn(btnmod) Then
                setSLM(SLMEnum.PULSE_INT)
            End If
        End If
    End Sub


    Private Sub pulmstatcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' The mode chosen depends on rbPulmExt, which pulmsourcb has already set from the earlier
        ' PULM:SOUR? reply.
        If APConv.StrToB(rcvstr) Then
            setBtnOn(btnmod)
            If rbPulmExt.Checked Then
                setSLM(SLMEnum.PULSE_EXT)
                btnmod.Enabled = True
            Else
                setSLM(SLMEnum.PULSE_INT)
                btnmod.Enabled = True
            End If
        Else
            setBtnOff(btnmod)
        End If
    End Sub

    Private Sub amsourcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' AM:SOUR? is queued before AM:STAT?, so amstatcb later picks AM_EXT or AM_INT from the
        ' radio state set here.
        If rcvstr = "EXT" Then
            rbAmSourExt.Checked = True

            'rbAmSourExt triggers gui update

            If isBtnOn(btnAMStat) Then
                setSLM(SLMEnum.AM_EXT)
            End If
        Else
            rbAmSourExt.Checked = False

            If isBtnOn(btnAMStat) Then
                setSLM(SLMEnum.AM_INT)
            End If
        End If
    End Sub

    Private Sub amstatcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        If APConv.StrToB(rcvstr) Then
            setBtnOn(btnAMStat)

            'rbAmSourExt triggers the gui update
            If rbAmSourExt.Checked Then
                setSLM(SLMEnum.AM_EXT)
            Else
                setSLM(SLMEnum.AM_INT)
            End If
        Else
            setBtnOff(btnAMStat)
        End If
    End Sub


    Private Sub fmsenscb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If
        setFmSensValue_GUI(APConv.StrToD(rcvstr))
    End Sub

    Private Sub fmdevcb(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If
        setFmDevValue_GUI(APConv.StrToD(rcvstr))
    End Sub

    Private Sub fmcoup(ByVal result As ViStatus, ByVal rcvstr As String)
        If result <> ViStatus.VI_SUCCESS Then
            Return
        End If

        ' Any reply other than AC is taken as DC coupling.
        If rcvstr = "AC" Then
            rbFmCoupAc.Checked = True
            rbFmCoupDc.Checked = False
        Else
            rbFmCoupDc.Checked = True
            rbFmCoupAc.Checked = False
        End If
    End Sub
    Private Sub fmSensMaxCb(ByVal result As ViStatus, ByVal rcvstr As String)
        ' An empty reply or a failed query falls back to fmSensRange() for the maximum.
        If result = ViStatus.VI_SUCCESS Then
            If rcvstr <> "" Then
                'not empty, was able to read
                fmSensMax = APConv.StrToD(rcvstr)
            Else
                'something went wrong during reading of MAX value
                fmSensMax = fmSensRange()
            End If
        Else
            'something went wrong during reading of MAX value
            fmSensMax = fmSensRange()
        End If

        ' apFmSensDev shows sensitivity with an external source and deviation with an internal
        ' one, so this maximum is applied only for the external source.
        If rbFmpmSourExt.Checked Then
            apFmSensDev.MaxVal = fmSensMax
        End If
    End Sub

    Private Sub fmDevMaxCb(ByVal result As ViStatus, ByVal rcvstr As String)

        ' Mirrors fmSensMaxCb: failures fall back to fmDevRange(), and the limit is applied only
        ' for the internal source.
        If result = ViStatus.VI_SUCCESS Then
            If rcvstr <> "" Then
                fmDevMax = APConv.StrToD(rcvstr)
            Else
                'something went wrong during reading of MAX value
                fmDevMax = fmDevRange()
            End If
        Else
            'something went wrong during reading of MAX value
            fmDevMax = fmDevRange()
        End If

        If rbFmpmSourInt.Checked Then
            apFmSensDev.MaxVal = fmDevMax
        End If
    End Sub

End Class

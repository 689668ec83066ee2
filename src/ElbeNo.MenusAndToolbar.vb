' Main instrument window of the signal generator GUI. It covers start-up, the menu and toolbar
' handlers, reference-oscillator readback, interactive command I/O, the polling toggle, and
' starting and stopping frequency and power sweeps. Most handlers do not talk to the device
' directly: they queue jobs on apc with AJob and name a callback, and that callback later writes
' the reply into controls. A running sweep is recorded with setSLM/isSLM. Editing any sweep
' parameter calls a stop routine, which re-enters the sweep button handler, and that handler takes
' its stop branch when the flag is set. On closing, the poller is halted, the connection closed,
' settings saved and the process killed.
Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fields are set before InitializeComponent, and apsinpoll is built from apc, so apc must be
    ''' created first. The update check starts on its own thread unless this is a DEBUG build.
    ''' Control tweaks that need the designer controls come after InitializeComponent.
    ''' </summary>
    Public Sub New()
        DebugLastPuts = ""
        tabsLastSelectedIndex = 0
        WasValidatedOnce = False
        ethc = New ethconf()
        busyWin = New APSINBusyWin()
        ListEdit = Nothing
        autocalwin = New autocal()
        sweepwin = New sweeptbl()
        frd = New fread()
        fsd = New fsend()
        rfbool = True
        refmode = True
        DebugPollSusp = False
        PowAlc = True
        showBusyWin = True
        isAPGEN = False
        isAPPH = False
        isDual = False
        isRoscOutpDiff = False
        apsyn = False
        noIlsVor = False
        adressToReconnect = ""
        silentSet = False
        DebugVersion = False
        ' apc receives this form, and the poller on the next line wraps apc. Reordering these two
        ' lines would hand the poller an unset connection.
        apc = New APSINcomm(Me)
        apsinpoll = New APSINpoll(apc)
        ForceQuiet = False
        conflictsList = New List(Of String)()
        device_list = New DeviceList()
        Me.APSINsettings = New APSINsettings()
        modulation = ""
        fmDev = 0
        fmSens = 0
        pmDev = 0
        pmSens = 0
        fmDevMax = 0
        fmSensMax = 0
        pmDevMax = 0
        pmSensMax = 0
        chirTimeMin = 0
        chirTimeMax = 0
        DeviceListLock = New Object()
        crtlParent = Me
        startup = True
        deltaApfreq1_2 = 0
        deltaApphase1_2 = 0
        my_application_path = ""
        myFwBusyWin = Nothing

        InitializeComponent()

        ' The update button stays hidden until searchUpdatesCallback reports that a newer version
        ' exists.
        AutoUpdateButton.Visible = False
        Dim usbAvailable As Boolean
        ' The thread starts while the constructor is still running, before the form has a window
        ' handle. The Try around Invoke in searchForUpdates covers a check that finishes too
        ' early.
        If GuiVersion <> GUIVERSIONS.DEBUG Then
            Dim updateThread As New System.Threading.Thread(AddressOf startUpdateSearch)
            updateThread.Start()
        End If
        ' lookForIvi decides only the caption of the detected-devices group box here.
        usbAvailable = lookForIvi()
        If usbAvailable Then
            gblancon.Text = "Detected Devices - USB available"
        Else
            gblancon.Text = "Detected Devices - no USB available"
        End If

        ' A supplier subfolder is appended to the local application data folder with forward
        ' slashes. Any other GuiSupplier value leaves the path as the bare base folder.
        my_application_path = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If GuiSupplier = "Zurich" Then
            my_application_path &= "/Alrolor/SignalGeneratorGui"
        End If
        If GuiSupplier = "Solbeno" Then
            my_application_path &= "/Solbeno Nucleonics/SignalGeneratorGui"
        End If

        apAmIntFreq.Reshape()
        apAmDept.Reshape()
        If noSetup Then
            getDeviceSettings()
        End If
        ' Replacing "u" with Chr(181) turns "us" into the micro sign followed by "s" for the chirp
        ' sweep time unit.
        ChirpSweTime.UnitLabel = Replace("us", "u", Chr(181))
        pulm_bits = "0000"
        pulm_sBit = 0
        recolerGui()
        lookForDebugMode()
        panelStatusRunning.Visible = False
        btnAttCalUpload.Visible = False
        ' Fixed pixel widths for the four device-list columns. A fifth column would need its own
        ' line here.
        lv1.Columns(0).Width = 29
        lv1.Columns(1).Width = 170
        lv1.Columns(2).Width = 147
        lv1.Columns(3).Width = 155
    End Sub

    ''' <summary>
    ''' Entry point of the background update thread. The slow check runs on this thread, and only
    ''' its result is passed back to the UI thread.
    ''' </summary>
    Private Sub startUpdateSearch()
        searchForUpdates(Me, New sd(AddressOf searchUpdatesCallback))
    End Sub

    ''' <summary>
    ''' checkForUpdate runs on the calling worker thread. Its Boolean result is boxed into a
    ''' one-element argument array for the sd delegate. Control.Invoke then runs the callback on the
    ''' UI thread and blocks this thread until it returns.
    ''' </summary>
    Private Sub searchForUpdates(ByVal ctrl As Control, ByVal callback As sd)
        Dim target As Control = ctrl
        Dim del As sd = callback
        Dim args(0) As Object
        args(0) = checkForUpdate(getStrFromPage(), True)
        ' Invoke needs the form's window handle. A check that ends before the form is shown (most
        ' often a failed download) or after it is closed leaves the update button hidden.
        Try
            target.Invoke(del, args)
        Catch ex As InvalidOperationException
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through Invoke, so it may touch the button directly.
    ''' </summary>
    Private Sub searchUpdatesCallback(ByVal newVersionFound As Boolean)
        If newVersionFound Then
            AutoUpdateButton.Visible = True
        Else
            AutoUpdateButton.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Ends the process with Kill instead of a normal shutdown. With killAll, every process in the
    ''' snapshot taken at the top whose name matches this one is killed, and that snapshot includes
    ''' the current process. Otherwise only the current process is killed. No code after a Kill of
    ''' the own process runs.
    ''' </summary>
    Public Sub killprocess(Optional ByVal killAll As Boolean = False)
        Dim threads As System.Diagnostics.ProcessThreadCollection
        Dim currentId As Integer
        Dim processes() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcesses()
        currentId = System.Diagnostics.Process.GetCurrentProcess().Id
        threads = System.Diagnostics.Process.GetCurrentProcess().Threads
        Dim procThread As System.Diagnostics.ProcessThread
        Dim processName As String
        Dim i As Integer

        For Each procThread In threads
            procThread?.Dispose()
        Next

        If killAll Then
            processName = System.Diagnostics.Process.GetCurrentProcess().ProcessName
            For i = 0 To processes.GetUpperBound(0)
                If processes(i).ProcessName = processName Then
                    processes(i).Kill()
                End If
            Next
        Else
            System.Diagnostics.Process.GetCurrentProcess().Kill()
        End If
    End Sub

    ''' <summary>
    ''' The poller is halted before the connection closes, so no queued poll is left using a closed
    ''' session. saveform must come before killprocess, because killing the current process ends
    ''' execution at once. Application.Exit from the menus also arrives here.
    ''' </summary>
    Private Sub ElbeNo_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If apc.connected() Then
            apsinpoll.Halt()
            apc.close(scanGPIBbox.Checked)
        End If
        saveform()
        killprocess(False)
    End Sub

    ''' <summary>
    ''' Index 4 is hard-coded as the reference-oscillator tab, so reordering the tabs silently
    ''' breaks this readback. The three queries are queued in order, and their callbacks fill in the
    ''' external frequency, the source and the output state.
    ''' </summary>
    Private Sub tabs_Selected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles tabs.Selected
        If tabs.SelectedIndex = 4 Then
            apc.AJob(New APQUERY("ROSC:EXT:FREQ?", AddressOf QueryRefFreqCallback))
            apc.AJob(New APQUERY("ROSC:SOUR?", AddressOf QueryRefSourCallback))
            apc.AJob(New APQUERY("ROSC:OUTP?", AddressOf QueryRefOutpCallback))
        End If
        ' Second-channel queries use the SOUR2 prefix and are only queued on dual-channel devices.
        ' Their callbacks check isDual again.
        If tabs.SelectedIndex = 4 And isDual Then
            apc.AJob(New APQUERY("SOUR2:ROSC:EXT:FREQ?", AddressOf QueryRefFreqCallbackb))
            apc.AJob(New APQUERY("SOUR2:ROSC:SOUR?", AddressOf QueryRefSourCallbackb))
            apc.AJob(New APQUERY("SOUR2:ROSC:OUTP?", AddressOf QueryRefOutpCallbackb))
        End If
    End Sub

    ''' <summary>
    ''' Converts the reply from Hz to MHz before showing it. For example, "10000000" becomes 10. On
    ''' a failed status or a parse error the field keeps its previous value.
    ''' </summary>
    Private Sub QueryRefFreqCallbackb(ByVal status As ViStatus, ByVal rcvBuf As String)
        If isDual Then
            If status <> ViStatus.VI_SUCCESS Then
                Exit Sub
            End If
            Try
                apfref2.SetVal(APConv.StrToD(rcvBuf) / 1000000.0, True)
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' No status check here: the raw reply goes straight to refSelector2, which picks the source
    ''' control for channel two.
    ''' </summary>
    Private Sub QueryRefSourCallbackb(ByVal status As ViStatus, ByVal rcvBuf As String)
        If isDual Then
            refSelector2(rcvBuf)
        End If
    End Sub

    ''' <summary>
    ''' Second step of the channel-two output readback. Only an exact value of 10000000 Hz selects
    ''' the 10 MHz option; any other parsed value selects the 100 MHz option.
    ''' </summary>
    Private Sub QueryRefOutpCallback2b(ByVal status As ViStatus, ByVal rcvBuf As String)
        If isDual Then
            Dim outFreq As Double = 10000000.0
            outFreq = APConv.StrToD(rcvBuf)
            If outFreq = 10000000.0 Then
                rbRefOutp102.Checked = True
            Else
                rbRefOutp1002.Checked = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' An enabled output on a device with selectable output frequency (isRoscOutpDiff) triggers a
    ''' follow-up frequency query, so the radio button is set only when that second reply arrives.
    ''' Without that feature an enabled output means the 10 MHz option. A disabled output selects
    ''' the disabled option, and parse errors leave the buttons as they were.
    ''' </summary>
    Private Sub QueryRefOutpCallbackb(ByVal status As ViStatus, ByVal rcvBuf As String)
        If isDual Then
            Try
                If APConv.StrToB(rcvBuf) Then
                    If isRoscOutpDiff Then
                        apc.AJob(New APQUERY("SOUR2:ROSC:OUTP:FREQ?", AddressOf QueryRefOutpCallback2b))
                    Else
                        rbRefOutp102.Checked = True
                    End If
                Else
                    rbRefOutpDis2.Checked = True
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Channel-one version of the frequency readback: Hz are divided by 1000000 to show MHz, and
    ''' failures leave the control unchanged.
    ''' </summary>
    Private Sub QueryRefFreqCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        If status <> ViStatus.VI_SUCCESS Then
            Exit Sub
        End If
        Try
            apfref.SetVal(APConv.StrToD(rcvBuf) / 1000000.0, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The reply is passed on whatever the status, and refSelector maps it to the source controls.
    ''' </summary>
    Private Sub QueryRefSourCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        refSelector(rcvBuf)
    End Sub

    ''' <summary>
    ''' Exact equality with 10000000 picks rbRefOutp10. Any other number, for example 100000000,
    ''' picks rbRefOutp100.
    ''' </summary>
    Private Sub QueryRefOutpCallback2(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim outFreq As Double = 10000000.0
        outFreq = APConv.StrToD(rcvBuf)
        If outFreq = 10000000.0 Then
            rbRefOutp10.Checked = True
        Else
            rbRefOutp100.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same chain as the channel-two handler. The output frequency is queried only when the output
    ''' is on and the device supports more than one output frequency.
    ''' </summary>
    Private Sub QueryRefOutpCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Try
            If APConv.StrToB(rcvBuf) Then
                If isRoscOutpDiff Then
                    apc.AJob(New APQUERY("ROSC:OUTP:FREQ?", AddressOf QueryRefOutpCallback2))
                Else
                    rbRefOutp10.Checked = True
                End If
            Else
                rbRefOutpDis.Checked = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The menu bar item and its twin NetworkToolStripMenuItem1 both mirror the toolbar's
    ''' visibility, so both Checked flags are updated on every toggle.
    ''' </summary>
    Private Sub NetworkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkToolStripMenuItem.Click
        If networktool.Visible Then
            networktool.Hide()
            NetworkToolStripMenuItem.Checked = False
            NetworkToolStripMenuItem1.Checked = False
        Else
            networktool.Show()
            NetworkToolStripMenuItem.Checked = True
            NetworkToolStripMenuItem1.Checked = True
        End If
    End Sub

    Private Sub StandardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem.Click
        If Standard.Visible Then
            Standard.Hide()
            StandardToolStripMenuItem.Checked = False
            StandardToolStripMenuItem1.Checked = False
        Else
            Standard.Show()
            StandardToolStripMenuItem.Checked = True
            StandardToolStripMenuItem1.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Application.Exit closes the form, so ElbeNo_FormClosing still runs its save and shutdown
    ''' steps.
    ''' </summary>
    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Application.Exit()
    End Sub

    Private Sub NetworkSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkSettingsToolStripMenuItem.Click
        netconfig()
    End Sub

    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        ToggleConnection()
    End Sub

    Private Sub ResetSystemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetSystemToolStripMenuItem.Click
        reset()
    End Sub

    Private Sub RFOnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        rfonoff()
    End Sub

    ''' <summary>
    ''' Automatic device search is stopped before each manual action started from these menus or the
    ''' find button.
    ''' </summary>
    Private Sub ADReadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ADReadToolStripMenuItem.Click
        StopAutoSearch()
        adread()
    End Sub

    Private Sub DDSWriteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DDSWriteToolStripMenuItem.Click
        StopAutoSearch()
        ddswrite()
    End Sub

    ''' <summary>
    ''' The About window is created and labelled here but not shown. It is shown in AboutIDNCb once
    ''' the *IDN? job completes, whether or not the query succeeds.
    ''' </summary>
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        StopAutoSearch()
        aboutwin = New about()
        aboutwin.SetGuiSupplier(GuiSupplier, sVersion)
        If GuiVersion = GUIVERSIONS.DEBUG Then
            aboutwin.GuiVersionSuffix = "DEBUG"
        ElseIf GuiVersion = GUIVERSIONS.ADVANCED Then
            aboutwin.GuiVersionSuffix = "ADVANCED"
        End If
        aboutwin.lblGuiVersion.Text = sVersion
        apc.AJob(New APQUERY("*IDN?", AddressOf AboutIDNCb))
    End Sub

    ''' <summary>
    ''' The identification reply is split on commas and must have exactly four fields. For
    ''' "a,b,c,d", the third field "c" goes to the serial-number box and str_toserialtext, and "b",
    ''' "c", "d" go to the About window. Any other field count, or a failed query, shows the window
    ''' without device details.
    ''' </summary>
    Private Sub AboutIDNCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Dim separators As Char() = CType(",", Char())
            Dim idnParts As String() = rcvStr.Split(separators)
            If idnParts.Length = 4 Then
                tbFWSerialNo.Text = idnParts(2)
                str_toserialtext(idnParts(2))
                aboutwin.Show(idnParts(1), idnParts(2), idnParts(3), True)
            Else
                aboutwin.Show(True)
            End If
        Else
            aboutwin.Show(True)
        End If
    End Sub

    ''' <summary>
    ''' The device reset is only queued after the user confirms. The completion message comes from
    ''' the callback.
    ''' </summary>
    Private Sub restoreFactoryDefaults()
        If MsgBox("Restore Factory Settings?", MsgBoxStyle.YesNo, "Factory Settings") = MsgBoxResult.Yes Then
            apc.AJob(New APRESTOREDEFAULTS(AddressOf resoreFactoryDefaultsCb))
        End If
    End Sub

    Private Sub resoreFactoryDefaultsCb(ByVal result As ViStatus)
        MsgBox("Factory Defaults Restored.", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub RestoreFactorySettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreFactorySettingsToolStripMenuItem.Click
        restoreFactoryDefaults()
    End Sub

    Private Sub Toolexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Toolexit.Click
        Application.Exit()
    End Sub

    Private Sub toolconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolconnect.Click
        ToggleConnection()
    End Sub

    Private Sub toolnetconf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolnetconf.Click
        netconfig()
    End Sub

    Private Sub toolfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolfind.Click
        StopAutoSearch()
        search_devices()
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolconnect2.Click
        ToggleConnection()
    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        netconfig()
    End Sub

    ''' <summary>
    ''' Only the first character of the combo text is parsed, as a one-based row number. "3 ..."
    ''' selects list row 2, so entry texts must start with a single digit.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        lv1.SelectedItems.Clear()
        lv1.SelectedIndices.Add(APConv.StrToI32(ToolStripComboBox2.Text.Substring(0, 1)) - 1)
    End Sub

    Private Sub StandardToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StandardToolStripMenuItem1.Click
        If Standard.Visible Then
            Standard.Hide()
            StandardToolStripMenuItem1.Checked = False
            StandardToolStripMenuItem.Checked = False
        Else
            Standard.Show()
            StandardToolStripMenuItem1.Checked = True
            StandardToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub NetworkToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NetworkToolStripMenuItem1.Click
        If networktool.Visible Then
            networktool.Hide()
            NetworkToolStripMenuItem.Checked = False
            NetworkToolStripMenuItem1.Checked = False
        Else
            networktool.Show()
            NetworkToolStripMenuItem.Checked = True
            NetworkToolStripMenuItem1.Checked = True
        End If
    End Sub

    Private Sub resettool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles resettool.Click
        reset()
    End Sub

    ''' <summary>
    ''' The save dialog receives this form. Without a connection the user gets the connection error
    ''' instead.
    ''' </summary>
    Private Sub toolsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolsave.Click
        If apc.connected() Then
            Dim saveWin As New savemem(Me)
            saveWin.Show()
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' An empty command box sends nothing. A write produces no reply text, so only a failure is
    ''' reported in the answer box.
    ''' </summary>
    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
        If tbCommand.Text <> "" Then
            apc.AJob(New APWRITE(tbCommand.Text, AddressOf InteractiveIOSendCb, ReplaceID.NONE))
        End If
    End Sub

    Private Sub InteractiveIOSendCb(ByVal result As ViStatus)
        If result <> ViStatus.VI_SUCCESS Then
            tbAnswer.Text = "Write Failed"
        End If
    End Sub

    ''' <summary>
    ''' A bare read with no preceding write, used to fetch a reply left over from an earlier Send.
    ''' </summary>
    Private Sub btnRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRead.Click
        apc.AJob(New APREAD(AddressOf InteractiveIOReadCb))
    End Sub

    ''' <summary>
    ''' A polling button caption of "disable Polling" means polling is running. In that case the
    ''' failure text suggests turning polling off before reading.
    ''' </summary>
    Private Sub InteractiveIOReadCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result <> ViStatus.VI_SUCCESS Then
            If btnPolldis.Text = "disable Polling" Then
                tbAnswer.Text = "Read Failed - Disable Polling"
            Else
                tbAnswer.Text = "Read Failed"
            End If
        Else
            tbAnswer.Text = rcvStr
        End If
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        apc.AJob(New APQUERY(tbCommand.Text, AddressOf InteractiveIOCb))
    End Sub

    ''' <summary>
    ''' A failed status shows "Failure!", but any non-empty reply then replaces that text. The box
    ''' therefore shows the reply whenever one arrived.
    ''' </summary>
    Private Sub InteractiveIOCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result <> ViStatus.VI_SUCCESS Then
            tbAnswer.Text = "Failure!"
        End If
        If rcvStr <> "" Then
            tbAnswer.Text = rcvStr
        End If
    End Sub

    ''' <summary>
    ''' The polling state is held only in the button caption. Both buttons share the caption, so
    ''' either one toggles. Changing the caption text would break this check and the one in
    ''' InteractiveIOReadCb.
    ''' </summary>
    Private Sub switchPolling()
        If btnPolldis.Text = "disable Polling" Then
            btnPolldis.Text = "enable Polling"
            brnResumePolling.Text = "enable Polling"
            apsinpoll.susp()
        Else
            btnPolldis.Text = "disable Polling"
            brnResumePolling.Text = "disable Polling"
            apsinpoll.resu()
        End If
    End Sub

    Private Sub btnPolldis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPolldis.Click
        switchPolling()
    End Sub

    Private Sub brnResumePolling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles brnResumePolling.Click
        switchPolling()
    End Sub

    ' STOP CHANGES THAT ARE SET TO TAKE EFFECT
    Private Sub FrSwRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwRep.TextChanged
        ' These handlers fire on every text or check change, including programmatic ones. They
        ' only stop a sweep that is flagged as running.
        stopFreqSweep()
    End Sub

    Private Sub FrSwPo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwPo.TextChanged
        stopFreqSweep()
    End Sub

    Private Sub FrSwDwTi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwDwTi.TextChanged
        stopFreqSweep()
    End Sub

    Private Sub FrSwOffT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwOffT.TextChanged
        stopFreqSweep()
    End Sub

    Private Sub FrSwInf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwInf.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub FrSwRand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwRand.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub cbSweDelAuto_tbFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSweDelAuto_tbFreq.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub rbLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rblog.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub rbAlcHold_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcHold_SweFreq.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub rbAlcOff_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOff_SweFreq.CheckedChanged
        stopFreqSweep()
    End Sub

    Private Sub rbAlcOn_SweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOn_SweFreq.CheckedChanged
        stopFreqSweep()
    End Sub

    ''' <summary>
    ''' Re-enters the sweep button handler with Nothing arguments. Because the sweep flag is set,
    ''' that handler takes its stop branch and returns before reading any sender data. With no
    ''' connection or no running sweep, nothing is sent.
    ''' </summary>
    Private Sub stopFreqSweep()
        If apc.connected And isSLM(SLMEnum.SWE_FREQ) Then
            btnSweFreq_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Relaxed delegate binding lets this parameterless method handle ValueChanged.
    ''' </summary>
    Private Sub apfstartfreq_Click() Handles apfstartfreq.ValueChanged
        stopFreqSweep()
    End Sub

    Private Sub apfstopfreq_Click() Handles apfstopfreq.ValueChanged
        stopFreqSweep()
    End Sub

    ''' <summary>
    ''' Works as a start/stop toggle. If a frequency sweep is flagged, it is stopped at once.
    ''' Otherwise every field is checked, SCPI commands are built and sent in a fixed order, and the
    ''' sweep is flagged. Any unexpected exception ends in the generic "Enter correct settings."
    ''' message.
    ''' </summary>
    Private Sub btnSweFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsweep.Click

        Try
            If (apc.connected) Then
                Dim npoin As Integer
                Dim offset_time As Double
                Dim dwell_time As Double
                Dim Freq_sta As String
                Dim Freq_sto As String
                Dim cDwe As String
                Dim cSpa As String
                Dim cDir As String
                Dim cPoi As String
                Dim cDel As String
                Dim cCou As String

                If isSLM(SLMEnum.SWE_FREQ) = True Then
                    ' Stopping by hand reuses the poller's completion callback and passes the
                    ' sweep bit as if the device had reported the end.
                    SweFreqStopCb(OPER_reg.OPER_SWE)
                    Exit Sub
                End If

                If (FrSwDwTi.Text = "") Then
                    MsgBox("Enter correct dwell time.", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If

                dwell_time = APConv.StrToD(FrSwDwTi.Text)
                ' In auto-delay mode, the typed OFF time is ignored here and replaced with a
                ' computed value further down.
                If cbSweDelAuto_tbFreq.Checked Then
                    offset_time = 0
                Else
                    offset_time = APConv.StrToD(FrSwOffT.Text)
                End If

                If dwell_time < APSINsettings.range_settings.TIME_DWEL_MIN Then
                    MsgBox("ON time must be at least " & APConv.ToStr(APSINsettings.range_settings.TIME_DWEL_MIN * 1000) & " ms", MsgBoxStyle.Critical, "Error")
                    Exit Sub
                End If

                ' The auto OFF time starts at TIME_DEL_DEF*1000 ms and is raised so that ON+OFF
                ' reaches DWEL_DEL_MIN*1000 ms. For example, with a 5 ms minimum, a 1 ms default
                ' and a 2 ms dwell, the sum is 3, so OFF becomes 3 ms. Writing it back fires the
                ' TextChanged stop handler, which does nothing because the sweep flag is only set
                ' at the end.
                If cbSweDelAuto_tbFreq.Checked Then
                    offset_time = APSINsettings.range_settings.TIME_DEL_DEF * 1000
                    If offset_time + dwell_time < APSINsettings.range_settings.DWEL_DEL_MIN * 1000 Then
                        offset_time = APSINsettings.range_settings.DWEL_DEL_MIN * 1000 - dwell_time
                    End If
                    FrSwOffT.Text = APConv.ToStr(offset_time)
                Else
                    If offset_time + dwell_time < APSINsettings.range_settings.DWEL_DEL_MIN * 1000 Then
                        MsgBox("ON + OFF time must be at least " & APConv.ToStr(APSINsettings.range_settings.DWEL_DEL_MIN * 1000) & " ms", MsgBoxStyle.Critical, "Error")
                        ' In DEBUG builds the warning is shown but the sweep still starts with the
                        ' short ON+OFF time.
                        If GuiVersion <> GUIVERSIONS.DEBUG Then Exit Sub
                    End If

                End If

                cDwe = "SWE:DWEL " & APConv.ToStr(dwell_time) & " MS"
                cDel = "SWE:DEL " & APConv.ToStr(offset_time) & " MS"

                ' Linear or logarithmic spacing must be selected; if neither radio button is
                ' checked, the start is refused.
                If rblinear.Checked = True Then
                    cSpa = "SWE:SPAC LIN"
                ElseIf rblog.Checked = True Then
                    cSpa = "SWE:SPAC LOG"
                Else
                    MsgBox("No sweep mode selected.", MsgBoxStyle.Critical, "Error")
                    Exit Sub
                End If

                If FrSwRand.Checked Then
                    cDir = "SWE:DIR RAND"
                Else
                    cDir = "SWE:DIR UP"
                End If

                Try
                    npoin = APConv.StrToI32(FrSwPo.Text)
                Catch ex1 As Exception
                    MsgBox("Enter correct number of points.", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End Try

                ' The point count must lie between 2 and LIST_LEN_MAX inclusive. Non-numeric text
                ' is caught above with its own message.
                If npoin < 2 Then
                    MsgBox("Minimum number of points is 2", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If

                If npoin > APSINsettings.range_settings.LIST_LEN_MAX Then
                    MsgBox("Maximum number of points is " & APConv.ToStr(APSINsettings.range_settings.LIST_LEN_MAX), MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If

                cPoi = "SWE:POIN " & APConv.ToStr(npoin)

                ' Unless repetitions are infinite, the field must be non-empty and parse to at
                ' least 1. The text is then sent in SWE:COUN exactly as typed.
                If (FrSwRep.Text = "") And (FrSwInf.Checked = False) Then
                    MsgBox("Enter correct number of repetitions.", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If

                If APConv.StrToD(FrSwRep.Text) < 1 And (FrSwInf.Checked = False) Then
                    MsgBox("Number of repetitions must be at least one.", MsgBoxStyle.Information, "Error")
                    Exit Sub
                End If

                If (FrSwInf.Checked) Then
                    cCou = "SWE:COUN INF"
                Else
                    cCou = "SWE:COUN " & FrSwRep.Text
                End If

                ' ALC mode for the sweep is taken from the radio buttons before any sweep command
                ' is sent. SweFreqStopCb restores the CW ALC setting.
                SweAlcSettings(rbAlcOn_SweFreq.Checked, rbAlcHold_SweFreq.Checked)

                Freq_sta = "FREQ:STAR " & APConv.ToStr(apfstartfreq.GetVal())
                Freq_sto = "FREQ:STOP " & APConv.ToStr(apfstopfreq.GetVal())

                ' Auto delay is switched off on the device first, so the dwell and delay written
                ' next are the values in effect.
                apsin_puts("SWE:DEL:AUTO OFF")
                apsin_puts(cDwe)

                apsin_puts(cDel)
                apsin_puts(cSpa)
                apsin_puts(cDir)
                apsin_puts(cPoi)
                apsin_puts(cCou)
                apsin_puts(Freq_sta)
                apsin_puts(Freq_sto)

                ' Single finite sweep with continuous trigger: the operation status register is
                ' set to latch a falling edge of bit 3 (value 8, the SCPI sweeping bit), and the
                ' query clears old events. Continuous mode is turned off so INIT runs the sweep
                ' once. The poller then watches the event register and calls SweFreqStopCb when
                ' the sweep ends.
                If (rbTrigContOn.Checked = True) And (rbTrigSourImm.Checked) And (FrSwInf.Checked = False) Then
                    apsin_puts("STAT:OPER:PTR 0")
                    apsin_puts("STAT:OPER:NTR 8")
                    apc.AJob(New APQUERY("STAT:OPER:EVEN?", AddressOf APQUERY.DiscResp))
                    apsin_puts("INIT:CONT OFF")
                    apsin_puts("ABOR")
                    apsin_puts("FREQ:MODE SWE")
                    apsin_puts("INIT")
                    apsinpoll.StartPollStatOperEven(AddressOf SweFreqStopCb)
                Else

                    ' In every other case there is no end detection. A continuous trigger re-arms
                    ' the sweep by itself, a non-continuous one needs an explicit INIT, and the
                    ' sweep stays flagged until the user stops it.
                    If (rbTrigContOn.Checked = True) Then
                        apsin_puts("INIT:CONT ON")
                    Else
                        apsin_puts("INIT:CONT OFF")
                    End If

                    apsin_puts("FREQ:MODE SWE")
                    If (rbTrigContOn.Checked = False) Then
                        apsin_puts("INIT")
                    End If
                End If


                ' The sweep flag is set only after all commands and text updates. Parameter-change
                ' handlers triggered during setup therefore did not take the stop path.
                setBtnOn(btnsweep)

                ListEdit.Enabled = False

                setSLM(SLMEnum.SWE_FREQ)
                ListValid = False
                ' The busy window's time grows with the point count: 100 points give 100*5+1000 =
                ' 1500.
                busyWin.Show("Calculating", Me.apc, npoin * 5.0 + 1000)
            Else
                connectionerror()
            End If

        Catch ex As Exception
            MsgBox("Enter correct settings.", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ''' <summary>
    ''' Called by the poller when the sweep bit falls, or directly by the stop branch. The argument
    ''' is not read. The device goes back to fixed frequency and the continuous trigger mode chosen
    ''' in the GUI, CW ALC is restored, and the flag and button are cleared so list editing is
    ''' enabled again.
    ''' </summary>
    Private Sub SweFreqStopCb(ByVal StatOperEven As OPER_reg)
        apsinpoll.StopPollStatOperEven()
        apsin_puts("FREQ:MODE FIX")

        If rbTrigContOn.Checked Then
            apsin_puts("INIT:CONT ON")
        Else
            apsin_puts("INIT:CONT OFF")
        End If

        CwAlcSettings()

        clearSLM(SLMEnum.SWE_FREQ)

        setBtnOff(btnsweep)
        ListEdit.Enabled = True
    End Sub

    ''' <summary>
    ''' Infinite repetitions make the count field irrelevant, so it is disabled.
    ''' </summary>
    Private Sub FrSwInf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrSwInf.CheckedChanged
        FrSwRep.Enabled = Not (FrSwInf.Checked)
    End Sub

    ''' <summary>
    ''' In auto-delay mode the OFF time is computed when the sweep starts, so the field is
    ''' read-only.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSweDelAuto_tbFreq.CheckedChanged
        If cbSweDelAuto_tbFreq.Checked Then
            FrSwOffT.ReadOnly = True
        Else
            FrSwOffT.ReadOnly = False
        End If
    End Sub

    Private Sub rblog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rblog.CheckedChanged
        SweFreqLinLogChanged()
    End Sub

    Private Sub rblinear_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rblinear.CheckedChanged
        SweFreqLinLogChanged()
    End Sub

    ''' <summary>
    ''' The step label follows the spacing mode: log spacing counts points per decade, linear counts
    ''' over the whole span.
    ''' </summary>
    Private Sub SweFreqLinLogChanged()
        If rblog.Checked Then
            lblsstep_unit.Text = "per decade"
        Else
            lblsstep_unit.Text = "over span"
        End If
    End Sub

    ' STOP CHANGES THAT ARE SET TO TAKE EFFECT
    Private Sub PwSwRep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwRep.TextChanged
        ' Any edit to a power sweep parameter stops a running power sweep, the same way the
        ' frequency sweep handlers do.
        stopPowSweep()
    End Sub

    Private Sub PwSwPo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwPo.TextChanged
        stopPowSweep()
    End Sub

    Private Sub PwSwDwTi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwDwTi.TextChanged
        stopPowSweep()
    End Sub

    Private Sub PwSwOffT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwOfTi.TextChanged
        stopPowSweep()
    End Sub

    Private Sub PwSwInf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PwSwInf.CheckedChanged
        stopPowSweep()
    End Sub

    Private Sub PwSweDelAuto_tbPow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbSweDelAuto_tbPow.CheckedChanged
        stopPowSweep()
    End Sub

    Private Sub PwAlcHold_SwePw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcHold_SwePow.CheckedChanged
        stopPowSweep()
    End Sub

    Private Sub PwAlcOff_SwePw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOff_SwePow.CheckedChanged
        stopPowSweep()
    End Sub

    Private Sub PwAlcOn_SwePw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlcOn_SwePow.CheckedChanged
        stopPowSweep()
    End Sub

    ''' <summary>
    ''' Re-enters the power sweep button handler. Because SWE_POW is flagged, that handler takes its
    ''' stop branch.
    ''' </summary>
    Private Sub stopPowSweep()
        If apc.connected And isSLM(SLMEnum.SWE_POW) Then
            btnSwePow_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub apfstartpowq_Click() Handles apPowStar.ValueChanged
        stopPowSweep()
    End Sub

    Private Sub apfstoppow_Click() Handles apPowStop.ValueChanged
        stopPowSweep()
    End Sub

    ''' <summary>
    ''' Toggle for the power sweep. When a sweep is flagged it is stopped directly. Otherwise
    ''' starting is handed to Pow_ExtAttCrossing with SwePowcb as the continuation, so no sweep
    ''' commands are sent from this method.
    ''' </summary>
    Private Sub btnSwePow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnpsweep.Click
        Try
            If (apc.connected) Then

                If isSLM(SLMEnum.SWE_POW) = True Then
                    SwePowStopCb(OPER_reg.OPER_SWE)
                    Exit Sub
                End If
                Pow_ExtAttCrossing(AddressOf SwePowcb)

            Else
                connectionerror()
            End If
        Catch ex As Exception
            MsgBox("Enter correct settings.", MsgBoxStyle.Critical, "Error")
        End Try

    End Sub

End Class

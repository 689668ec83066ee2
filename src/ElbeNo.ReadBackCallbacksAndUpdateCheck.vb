Imports apcontrol
Imports System.Timers
Imports System.Windows
Imports System.Text.RegularExpressions
Imports System.Net

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form


    '############# LEGACY SETTING READ ##############
    Private Sub fmIntFreqCb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' Each readback callback receives the instrument's status and reply text, and most act
        ' only on VI_SUCCESS, so a failed query leaves the control as it was. Here the reply is
        ' parsed to a Double and pushed into the FM/PM rate control.
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apFmPmFreq.SetVal(APConv.StrToD(rcvstr), True)
        End If
    End Sub
    ''' <summary>
    ''' Each token is tested on its own rather than with ElseIf, so a reply containing several
    ''' tokens sets several shape buttons in turn, and a reply with none leaves the current shape
    ''' alone.
    ''' </summary>
    Private Sub fmIntShapCb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If rcvstr.Contains("RU") Then
                rbFmRampUpShape.Checked = True
            End If
            If rcvstr.Contains("RD") Then
                rbFmRampDownShape.Checked = True
            End If
            If rcvstr.Contains("SINE") Then
                rbFmSineShape.Checked = True
            End If
            If rcvstr.Contains("SQU") Then
                rbFmFsShape.Checked = True
            End If
            If rcvstr.Contains("TRI") Then
                rbFmTriangleShape.Checked = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only the upper limit of the rate control is adjusted; its current value is untouched.
    ''' </summary>
    Private Sub fmfreqmaxcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apFmPmFreq.MaxVal = APConv.StrToD(rcvstr)
        End If
    End Sub
    ''' <summary>
    ''' The state button is lit only when the instrument reports FM on and neither "FM INT" nor "FM
    ''' EXT" is in conflictsList. The SLM mode follows whichever source radio is checked at that
    ''' moment. If the source reply arrives later, fmsourcb updates the mode itself, so the two
    ''' callbacks work in either order.
    ''' </summary>
    Private Sub fmstatcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If APConv.StrToB(rcvstr) And (Not (conflictsList.Contains("FM INT") Or conflictsList.Contains("FM EXT"))) Then
                setBtnOn(btnFmStat)
                If rbFmpmSourExt.Checked = True Then
                    setSLM(SLMEnum.FM_EXT)
                Else
                    setSLM(SLMEnum.FM_INT)
                End If
            Else
                setBtnOff(btnFmStat)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Any reply other than exactly "EXT" is taken as internal. The mode is changed only if the FM
    ''' state button is already on, which mirrors the check in fmstatcb.
    ''' </summary>
    Private Sub fmsourcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If rcvstr = "EXT" Then
                rbFmpmSourExt.Checked = True
                rbFmpmSourInt.Checked = False
                If isBtnOn(btnFmStat) Then
                    setSLM(SLMEnum.FM_EXT)
                End If
            Else
                rbFmpmSourExt.Checked = False
                rbFmpmSourInt.Checked = True
                If isBtnOn(btnFmStat) Then
                    setSLM(SLMEnum.FM_INT)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' This mirrors fmsourcb for PM, then calls the source handler directly so the int/ext coupling
    ''' is re-applied.
    ''' </summary>
    Private Sub pmsourcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)

        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If rcvstr = "EXT" Then
                rbPmExt.Checked = True
                rbPmInt.Checked = False
                If isBtnOn(btnPmStat) Then
                    setSLM(SLMEnum.PM_EXT)
                End If
            Else
                rbPmExt.Checked = False
                rbPmInt.Checked = True
                If isBtnOn(btnPmStat) Then
                    setSLM(SLMEnum.PM_INT)
                End If
            End If
            'int sens and int dev mutually exclusive safety
            rbPmInt_CheckedChanged(Nothing, Nothing)
        End If
    End Sub
    Private Sub pmintfreqcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' The reply is converted and written straight into the PM rate control.
        pmFreq.SetVal(APConv.StrToD(rcvstr), True)
    End Sub
    ''' <summary>
    ''' The limit is kept in pmSensMax even when the source is internal, so it can be applied to
    ''' apPmSensDev later. An empty reply or a failed query falls back to pmSensRange().
    ''' </summary>
    Private Sub pmSensMaxCb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If (rcvstr <> "") Then
                Me.pmSensMax = APConv.StrToD(rcvstr)
            Else
                Me.pmSensMax = pmSensRange()
            End If
        Else
            Me.pmSensMax = pmSensRange()
        End If
        ' apPmSensDev is shared by sensitivity and deviation. Only the limit that matches the
        ' checked source is applied: external uses pmSensMax and internal uses pmDevMax (see
        ' pmDevMaxCb).
        If (rbPmExt.Checked = True) Then
            apPmSensDev.MaxVal = Me.pmSensMax
        End If

    End Sub
    ''' <summary>
    ''' This counterpart of pmSensMaxCb stores the deviation limit, with the same fallback to
    ''' pmDevRange() when the reply is empty or the query fails.
    ''' </summary>
    Private Sub pmDevMaxCb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)

        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If (rcvstr <> "") Then
                Me.pmDevMax = APConv.StrToD(rcvstr)
            Else
                Me.pmDevMax = pmDevRange()
            End If
        Else
            Me.pmDevMax = pmDevRange()
        End If

        ' The limit is applied only while internal PM is selected, so the control is not given the
        ' deviation limit while it is showing sensitivity.
        If (rbPmInt.Checked = True) Then
            apPmSensDev.MaxVal = Me.pmDevMax
        End If

    End Sub
    Private Sub pmfreqmaxcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            pmFreq.MaxVal = APConv.StrToD(rcvstr)
        End If

    End Sub
    Private Sub pmsenscb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' Display is handed to setPmSensValue_GUI rather than set on a control here.
        setPmSensValue_GUI(APConv.StrToD(rcvstr))
    End Sub
    Private Sub pmshapcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' As in fmIntShapCb, each token is tested on its own, so several matches check several
        ' buttons in turn.
        If rcvstr.Contains("RD") Then
            rbPmRdShape.Checked = True
        End If
        If rcvstr.Contains("RU") Then
            rbPmRuShape.Checked = True
        End If
        If rcvstr.Contains("SINE") Then
            rbPmSineShape.Checked = True
        End If
        If rcvstr.Contains("SQU") Then
            rbPmSquShape.Checked = True
        End If
        If rcvstr.Contains("TRI") Then
            rbPmTriShape.Checked = True
        End If
    End Sub
    Private Sub pmdevcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' Display is handed to setPmDevValue_GUI, the deviation counterpart of pmsenscb.
        setPmDevValue_GUI(APConv.StrToD(rcvstr))

    End Sub
    ''' <summary>
    ''' This is the PM version of fmstatcb. It is lit only if the state is reported on and no PM
    ''' conflict entry is listed, and the SLM mode follows the PM source radio.
    ''' </summary>
    Private Sub pmstatcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If APConv.StrToB(rcvstr) And (Not (conflictsList.Contains("PM INT") Or conflictsList.Contains("PM EXT"))) Then
                setBtnOn(btnPmStat)
                If rbPmExt.Checked = True Then
                    setSLM(SLMEnum.PM_EXT)
                Else
                    setSLM(SLMEnum.PM_INT)
                End If
            Else
                setBtnOff(btnPmStat)
            End If
        End If
    End Sub
    Private Sub roscsourcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The raw reply string is passed to refSelector, which decides how the reference
            ' source is shown.
            refSelector(rcvstr)
        End If
    End Sub
    Private Sub roscsourcb2(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        ' The second reference is only touched on dual units. With isDual false, a successful
        ' reply is ignored.
        If isDual AndAlso result = apcontrol.ViStatus.VI_SUCCESS Then
            refSelector2(rcvstr)
        End If

    End Sub

    Private Sub roscextfreqcb2(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The reply is divided by 1,000,000 before display. For example, a reply of 10000000
            ' shows as 10 in apfref2.
            apfref2.SetVal(APConv.StrToD(rcvstr) / 1000000.0, True)
        End If
    End Sub
    Private Sub roscextfreqmaxcb2(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The same 1,000,000 scaling is applied to the limits so that they stay in the unit
            ' the control displays.
            apfref2.MaxVal = APConv.StrToD(rcvstr) / 1000000.0
        End If
    End Sub
    Private Sub roscextfreqmincb2(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apfref2.MinVal = APConv.StrToD(rcvstr) / 1000000.0
        End If
    End Sub
    Private Sub roscextfreqcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' This is the first-channel twin of roscextfreqcb2. A reply of 100000000 shows as 100
            ' in apfref.
            apfref.SetVal(APConv.StrToD(rcvstr) / 1000000.0, True)
        End If
    End Sub
    Private Sub roscextfreqmaxcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apfref.MaxVal = APConv.StrToD(rcvstr) / 1000000.0
        End If
    End Sub
    Private Sub roscextfreqmincb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apfref.MinVal = APConv.StrToD(rcvstr) / 1000000.0
        End If
    End Sub
    Private Sub lfofreqcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The LFO frequency and its limit callbacks pass the parsed value through unscaled.
            apLfoFreq.SetVal(APConv.StrToD(rcvstr), True)
        End If
    End Sub
    Private Sub lfofreqmaxcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apLfoFreq.MaxVal = APConv.StrToD(rcvstr)
        End If
    End Sub
    Private Sub lfofreqmincb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apLfoFreq.MinVal = APConv.StrToD(rcvstr)
        End If
    End Sub
    Private Sub lfosourcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then

            ' Only exact replies are matched. Any other text, including one with stray whitespace,
            ' leaves the source buttons unchanged.
            Select Case rcvstr
                Case "PULM"
                    rbLfoSourPulm.Checked = True
                Case "LFG"
                    rbLfoSourLfg.Checked = True
                Case "TRIG"
                    rbLfoSourTrig.Checked = True
            End Select

        End If
    End Sub
    Private Sub lfostatcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The LFO is shown as on only when the reply is true, SLM does not already hold AM_INT
            ' and the unit is not isAPGEN. In every other case the LFO mode is cleared and the
            ' button turned off, so a stale on-state cannot survive a readback.
            If APConv.StrToB(rcvstr) And Not isSLM(SLMEnum.AM_INT) And Not isAPGEN Then
                setSLM(SLMEnum.LFO)
                setBtnOn(btnLfoStat)
            Else
                clearSLM(SLMEnum.LFO)
                setBtnOff(btnLfoStat)
            End If
        End If
    End Sub
    Private Sub lfoamplcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)

        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apLfoAmpl.SetVal(APConv.StrToD(rcvstr), True)
        End If

    End Sub
    Private Sub lfoshapcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The shape change is bracketed by enterQuietMode and exitQuietMode, so whatever quiet
            ' mode suppresses applies while the radio buttons change. The two calls must stay
            ' paired.
            enterQuietMode()
            Select Case rcvstr
                Case "SINE"
                    rbLfoShapSine.Checked = True
                Case "TRI"
                    rbLfoShapTri.Checked = True
                Case "SQU"
                    rbLfoShapSqu.Checked = True
            End Select

            exitQuietMode()
        End If
    End Sub
    Private Sub fstartcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The sweep start and stop readbacks pass False as the second SetVal argument, while
            ' the level and frequency readbacks pass True.
            apfstartfreq.SetVal(APConv.StrToD(rcvstr), False)
        End If
    End Sub
    Private Sub fstopcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apfstopfreq.SetVal(APConv.StrToD(rcvstr), False)
        End If
    End Sub
    Private Sub pstartcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apPowStar.SetVal(APConv.StrToD(rcvstr), False)
        End If
    End Sub
    Private Sub pstopcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apPowStop.SetVal(APConv.StrToD(rcvstr), False)
        End If
    End Sub
    Private Sub swespaccb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' Only "LIN" and "LOG" are recognised. Any other reply leaves the spacing buttons as
            ' they were.
            If rcvstr = "LIN" Then
                rblinear.Checked = True
            ElseIf rcvstr = "LOG" Then
                rblog.Checked = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' One sweep count serves both the frequency and the power sweep panels. "INF" only ticks the
    ''' infinite boxes and leaves the repeat text as it was. Any other reply unticks them and writes
    ''' the trimmed count into both repeat fields.
    ''' </summary>
    Private Sub swecouncb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            If rcvstr = "INF" Then
                FrSwInf.Checked = True
                PwSwInf.Checked = True
            Else
                FrSwInf.Checked = False
                PwSwInf.Checked = False
                rcvstr = rcvstr.Trim()
                FrSwRep.Text = rcvstr
                PwSwRep.Text = rcvstr
            End If
        End If

    End Sub
    ''' <summary>
    ''' The reply is multiplied by 1000 before display. For example, a reply of 0.005 shows as 5 in
    ''' both dwell fields.
    ''' </summary>
    Private Sub swedwelcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            Dim dotime As Double = APConv.StrToD(rcvstr)
            FrSwDwTi.Text = APConv.ToStr(dotime * 1000)
            PwSwDwTi.Text = APConv.ToStr(dotime * 1000)
        End If
    End Sub
    ''' <summary>
    ''' This uses the same ×1000 scaling as swedwelcb, written to the off-time fields of both sweep
    ''' panels.
    ''' </summary>
    Private Sub swedelcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            Dim dotime As Double = APConv.StrToD(rcvstr)
            FrSwOffT.Text = APConv.ToStr(dotime * 1000)
            PwSwOfTi.Text = APConv.ToStr(dotime * 1000)
        End If
    End Sub
    Private Sub swepoincb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The reply is trimmed so that padding from the instrument does not end up in the
            ' point-count text boxes.
            rcvstr = rcvstr.Trim()
            FrSwPo.Text = rcvstr
            PwSwPo.Text = rcvstr
        End If
    End Sub
    Private Sub getpowcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The power readback is skipped entirely while apsyn is set.
            If Not (apsyn) Then
                Appwr1.SetVal(APConv.StrToD(rcvstr), True)
            End If
        End If
    End Sub
    Private Sub getfreqcb(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            ' The same frequency is mirrored into both the main control and its apfreq1b copy.
            Apfreq1.SetVal(APConv.StrToD(rcvstr), True)
            apfreq1b.SetVal(APConv.StrToD(rcvstr), True)
        End If
    End Sub
    Private Sub getfreqcb2(ByVal result As apcontrol.ViStatus, ByVal rcvstr As String)
        If result = apcontrol.ViStatus.VI_SUCCESS Then
            apfreq2.SetVal(APConv.StrToD(rcvstr), True)
        End If
    End Sub



    ''' <summary>
    ''' The limit callbacks from here on write into APSINsettings.range_settings, which holds the
    ''' ranges used elsewhere, instead of updating controls. A failed query returns early and keeps
    ''' the previous limit.
    ''' </summary>
    Private Sub listlencb(ByVal result As ViStatus, ByVal rcvStr As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.LIST_LEN_MAX = APConv.StrToI32(rcvStr)
    End Sub

    ''' <summary>
    ''' One reply sets the maximum for both dwell and delay, and both minimums are reset to 0.
    ''' </summary>
    Private Sub sweepcyclemaxcb(ByVal result As ViStatus, ByVal rcvStr As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.DWEL_MAX = APConv.StrToD((rcvStr))
        APSINsettings.range_settings.DEL_MAX = APConv.StrToD((rcvStr))
        APSINsettings.range_settings.DWEL_MIN = 0
        APSINsettings.range_settings.DEL_MIN = 0

    End Sub

    ''' <summary>
    ''' Only the combined dwell/delay minimum comes from the instrument. DWEL_DEL_MIN_PE is always
    ''' set to the fixed value 0.02.
    ''' </summary>
    Private Sub sweepcyclemincb(ByVal result As ViStatus, ByVal rcvStr As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.DWEL_DEL_MIN = APConv.StrToD((rcvStr))
        APSINsettings.range_settings.DWEL_DEL_MIN_PE = 0.02
    End Sub

    Private Sub GetPowStepCallback(ByVal result As ViStatus, ByVal rcvString As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.POW_STEP = APConv.StrToD((rcvString))
    End Sub


    Private Sub GetMaxFreqCallback(ByVal result As apcontrol.ViStatus, ByVal rcvString As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.FREQ_MAX = APConv.StrToD((rcvString))

    End Sub

    Private Sub GetMinFreqCallback(ByVal result As apcontrol.ViStatus, ByVal rcvString As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.FREQ_MIN = APConv.StrToD((rcvString))

    End Sub

    Private Sub GetMinPowCallback(ByVal result As ViStatus, ByVal rcvString As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.POW_MIN = APConv.StrToD((rcvString))

    End Sub

    ''' <summary>
    ''' Besides storing POW_MAX, this caps the power control and both sweep power endpoints, so none
    ''' of them accepts a level above the instrument's maximum.
    ''' </summary>
    Private Sub GetMaxPowCallback(ByVal result As apcontrol.ViStatus, ByVal rcvString As String)
        If Not result = apcontrol.ViStatus.VI_SUCCESS Then Exit Sub
        APSINsettings.range_settings.POW_MAX = APConv.StrToD((rcvString))

        Appwr1.MaxVal = APConv.StrToD(rcvString)
        apPowStar.MaxVal = APConv.StrToD(rcvString)
        apPowStop.MaxVal = APConv.StrToD(rcvString)
    End Sub

    'Event handler for form closing
    Private Sub other_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved first. The connection is then closed, and apc is disposed only after
        ' CloseConnection has run.
        saveform()
        CloseConnection(True)
        apc.Dispose()
    End Sub

    '########################################
    '#      FORM KEYDOWN EVENTS
    '########################################
    Private Sub other_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '#### Connection ####

        If e.KeyCode = Windows.Forms.Keys.F2 Then
            ' F2 opens a connection, passing False and Nothing as the arguments.
            OpenConnectionTo(False, Nothing)
        End If

        '#### HELP ####
        'F1 HELP
        If e.KeyCode = Windows.Forms.Keys.F1 Then
            Dim answer As MsgBoxResult
            Dim TextBoxMsg As String = ""
            ' The help message depends on GuiSupplier. With neither recognised value, the box
            ' shows an empty message, but Yes still opens the help namespace.
            If GuiSupplier = "Zurich" Then
                TextBoxMsg = "Visit Alrolor Website for download APSIN20G/6010 User Manual"
            End If
            If GuiSupplier = "Solbeno" Then
                TextBoxMsg = "Visit Solbeno Nucleonics Website for more information"
            End If

            answer = (MsgBox(TextBoxMsg, MsgBoxStyle.YesNo, "Online Help"))
            If answer = MsgBoxResult.Yes Then
                Windows.Forms.Help.ShowHelp(Me, HelpProvider1.HelpNamespace)

            End If
        End If

        If e.KeyCode = Windows.Forms.Keys.F3 Then
            ' F3 toggles debug mode. The mode is remembered by writing a marker into the
            ' "tool"/"lastTab" setting: "123" means debug and "122" means standard.
            ' lookForDebugMode reads that marker back on the next start.
            If (GuiVersion = GUIVERSIONS.DEBUG) Then
                GuiVersion = GUIVERSIONS.STANDARD

                Dim serialData As guiSettingsSerial = SerializationHelper.getSerialData(my_application_path)
                SerializationHelper.writeToFile(serialData, "tool", "lastTab", "122")
                SerializationHelper.setSerialData(serialData, my_application_path)

            Else
                ' Leaving debug needs no password. Entering it requires the dialog's returned
                ' string to match, and any other entry, including a cancelled dialog, forces
                ' standard mode.
                Dim pword As New passwordBox("Debug Version", "Enter Password", "", True)
                pword.ShowDialog()

                If (pword.returnString = "DEBUG_PASSWORD_HASH_PLACEHOLDER") Then
                    GuiVersion = GUIVERSIONS.DEBUG

                    Dim serialData As guiSettingsSerial = SerializationHelper.getSerialData(my_application_path)
                    SerializationHelper.writeToFile(serialData, "tool", "lastTab", "123")
                    SerializationHelper.setSerialData(serialData, my_application_path)

                Else
                    GuiVersion = GUIVERSIONS.STANDARD
                End If
            End If

            ' After any mode change, the colours, the form and the tab set are refreshed, so the
            ' chosen mode takes effect without a restart.
            recolerGui()
            Me.Invalidate() 'redraw
            loadAndDisTabs()
        End If

        If e.KeyCode = Windows.Forms.Keys.F9 Then
            ' F9 runs a full update check: searchOnly is False, so a newer version found is
            ' offered for install. An unreachable server yields an empty string, and the check
            ' then does nothing beyond its cleanup.
            checkForUpdate(getStrFromPage(), False)

        End If


        '#### ESC QUIT ####
        If e.KeyCode = Windows.Forms.Keys.Escape Then
            Dim answer As MsgBoxResult
            answer = (MsgBox("Do you want to Exit SIGNAL GENERATOR GUI?", MsgBoxStyle.YesNo, "Exit"))
            If answer = MsgBoxResult.Yes Then

                ' Exit happens only after a Yes confirmation. Application.Exit raises FormClosing,
                ' so the shutdown steps in other_FormClosing still run.
                Windows.Forms.Application.Exit()

            End If
        End If


    End Sub

    ''' <summary>
    ''' Reads back the marker written by the F3 handler. Only the stored value "123" selects debug,
    ''' while a missing entry (read as "") or any other value gives standard.
    ''' </summary>
    Private Sub lookForDebugMode()
        Dim debugCode As String = ""
        'check if debug code exists

        Dim serialData As guiSettingsSerial = SerializationHelper.getSerialData(my_application_path)
        Dim storedValue As String = SerializationHelper.readFromFile(serialData, "tool", "lastTab", "")

        If (debugCode = "") Then
            If (storedValue = "123") Then
                GuiVersion = GUIVERSIONS.DEBUG
            Else
                GuiVersion = GUIVERSIONS.STANDARD
            End If
        End If

    End Sub

    ''' <summary>
    ''' Downloads an article page and returns the text inside its first "art-article" div, up to the
    ''' first closing div, with "&lt;p&gt;" tags removed. It returns "" if CheckAddress rejects the
    ''' address or either marker is missing.
    ''' </summary>
    Private Function getDivFromPage() As String

        Dim update_content As String = ""

        Dim class_str As String = ""

        Dim FileUrlStr As String = "http://www.alrolor.example/index.php?option=com_content&view=article&id=68:signal-generator-gui-updater&catid=2&tmpl=component&print=1&layout=default&page=&lang=en#"

        Dim c As WebClient = New WebClient

        If CheckAddress(FileUrlStr) Then

            update_content = c.DownloadString(FileUrlStr)

            Dim outerdiv As String = ""

            Dim index As Integer = update_content.IndexOf("<div class=""art-article"">")
            If index < 0 Then Return class_str

            ' The search restarts after the opening tag, so the closing tag found next belongs to
            ' the text that follows the marker. Nested divs would cut the text short.
            outerdiv = update_content.Substring(index + "<div class=""art-article"">".Length)
            index = outerdiv.IndexOf("</div>")
            If index < 0 Then Return class_str
            outerdiv = outerdiv.Substring(0, index)

            outerdiv = outerdiv.Replace("<p>", "")

            class_str = outerdiv

        End If

        Return class_str

    End Function


    ''' <summary>
    ''' Every failure, whether a network error or a bad response, is caught and turned into "",
    ''' which checkForUpdate treats as having nothing to parse.
    ''' </summary>
    Private Function getStrFromPage() As String
        Dim d As String

        Try
            Dim n As New WebClient
            d = n.DownloadString("http://www.alrolor.example/latest_updates/updates.auff")
        Catch ex As Exception
            d = ""
        End Try

        Return d

    End Function

    ''' <summary>
    ''' Old installer files are deleted first, whether or not an update follows. Then the update
    ''' list is parsed line by line. searchOnly returns True at the first newer entry without
    ''' prompting. Otherwise the result becomes True only after an installer has been downloaded and
    ''' launched, and every failure leaves the loop with False.
    ''' </summary>
    Public Function checkForUpdate(ByVal info As String, ByVal searchOnly As Boolean)

        Dim succs As Boolean = False

        Dim organ As String = ""
        If (GuiSupplier = "Zurich") Then
            organ = "\Alrolor"
        End If
        If (GuiSupplier = "Solbeno") Then
            organ = "\Solbeno Nucleonics"
        End If

        ' The download folder is per user under LocalApplicationData. The supplier segment is
        ' empty when GuiSupplier matches neither known value.
        Dim updatephe As Object = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & organ & "\SignalGeneratorGui"

        If IO.Directory.Exists(updatephe) Then
            ' Deletion failures are only traced, so a locked leftover installer never stops the
            ' update check.
            Try
                If (IO.File.Exists(updatephe + "\apguiinstaller")) Then
                    IO.File.Delete(updatephe + "\apguiinstaller")
                End If

            Catch ex As Exception
                Trace.WriteLine("-->checkForUpdate delete file failed:  ")
                Trace.WriteLine(ex.ToString)
            End Try
            Try
                If (IO.File.Exists(updatephe + "\bncguiinstaller")) Then

                    IO.File.Delete(updatephe + "\bncguiinstaller")
                End If

            Catch ex As Exception
                Trace.WriteLine("-->checkForUpdate delete file failed:  ")
                Trace.WriteLine(ex.ToString)
            End Try
        End If



        If Not (info = "") Then

            Dim lineinfo() As String = info.Split(Environment.NewLine)

            For Each line As String In lineinfo
                ' Any remaining line-feed is removed so that the last field of a line compares
                ' cleanly. Lines starting with "#" are comments in the list.
                line = line.Replace(vbLf, "")
                If (line.StartsWith("#") = False) Then
                    Dim temp() As String = line.Split(",")

                    ' A usable line has exactly seven comma-separated fields: "SW", "SGG", the
                    ' supplier, the version, the download source, the installer file name, and a
                    ' seventh field that is not read. Lines with any other field count are
                    ' ignored.
                    If (temp.Length = 7) Then

                        If (temp(0) = "SW") And (temp(1) = "SGG") And (temp(2) = GuiSupplier) Then

                            Dim num As Double

                            Try
                                ' A version field that does not parse becomes 0, so that line is
                                ' compared as version 0.
                                num = APConv.StrToD(temp(3))
                            Catch ex As Exception
                                num = 0
                            End Try


                            ' The comparison is numeric, not textual. With sVersion "2.4", a line
                            ' with version 2.5 counts as newer and 2.4 does not.
                            If (num > APConv.StrToD(sVersion)) Then
                                If (searchOnly) Then
                                    Return True
                                End If
                                Dim UpName As String
                                If (GuiSupplier = "Zurich") Then
                                    UpName = "ALROLOR GUI"
                                Else
                                    UpName = "SIGNAL GENERATOR GUI"
                                End If
                                Dim doit As MsgBoxResult = MsgBox("A new Version of " & UpName & " is available, update now?", MsgBoxStyle.YesNo, "Auto Update")

                                ' If the user answers No, the loop goes on, so a later newer line
                                ' for the same supplier can prompt again.
                                If (doit = MsgBoxResult.Yes) Then
                                    Try
                                        If Not (IO.Directory.Exists(updatephe)) Then
                                            IO.Directory.CreateDirectory(updatephe)
                                        End If
                                    Catch ex As Exception
                                        MsgBox("No permission for saving the installer package! Update will not continue.")
                                        Exit For
                                    End Try
                                    ' The file name from the server is rejected if it has any
                                    ' character that is invalid in a file name. This keeps the
                                    ' saved file directly inside the update folder.
                                    If temp(5).IndexOfAny(IO.Path.GetInvalidFileNameChars()) >= 0 Then
                                        MsgBox("Download from server failed! Please try again later or download from your customer portal.")
                                        Exit For
                                    End If
                                    updatephe = updatephe & "\" & temp(5)
                                    Try

                                        DownloadFile(temp(4), updatephe)

                                    Catch ex As Exception
                                        MsgBox("Download from server failed! Please try again later or download from your customer portal.")

                                        Exit For
                                    End Try

                                    ' The file's existence is checked even after a download that
                                    ' threw no error, so the installer is never started on a
                                    ' missing file.
                                    If Not (IO.File.Exists(updatephe)) Then
                                        MsgBox("Download from server failed! Please try again later or download from your customer portal.")
                                        Exit For
                                    End If


                                    Dim instlName As String = updatephe.ToString
                                    ' Backslashes are doubled before the path is quoted into the
                                    ' msiexec /i arguments.
                                    instlName = instlName.Replace("\", "\\")

                                    Dim pInfo As New Process

                                    pInfo.StartInfo.FileName = "msiexec"

                                    pInfo.StartInfo.Arguments = "/i """ & instlName.ToString() & """"

                                    Try
                                        pInfo.Start()
                                    Catch ex As Exception
                                        MsgBox("Failed to launch installer! Please try again later or download from your customer portal.")
                                        Exit For
                                    End Try


                                    ' Success is recorded only once msiexec has started. Exit For
                                    ' then ends the loop, so only the first newer entry is acted
                                    ' on.
                                    succs = True
                                    Exit For

                                End If

                            End If

                        End If

                    End If

                End If
            Next


        End If


        Return succs


    End Function

    ''' <summary>
    ''' Each run of characters other than digits and dots becomes a single colon. Then the dots are
    ''' dropped and the colons turned into dots. For example, "1.2-5" becomes "1.2:5", then "12:5",
    ''' then 12.5, and "1.2.3" becomes 123.
    ''' </summary>
    Private Function compareFirmwareVersion(ByVal fwMine As String, ByVal fwServer As String)
        Dim valid As Boolean = False


        Dim minA As String = Regex.Replace(fwMine, "[^0-9.]", ":")
        Dim minB As String = Regex.Replace(fwServer, "[^0-9.]", ":")

        minA = Regex.Replace(minA, "\:+", ":")

        minB = Regex.Replace(minB, "\:+", ":")

        minA = minA.Replace(".", "")
        minB = minB.Replace(".", "")

        minA = minA.Replace(":", ".")
        minB = minB.Replace(":", ".")

        Try

            Dim fwv1 As Object = APConv.StrToD(minA)
            Dim fwv2 As Object = APConv.StrToD(minB)

            ' The result is True only when the server version is strictly greater. A conversion
            ' failure is swallowed and leaves the result False.
            If fwv2 > fwv1 Then
                valid = True

            End If


        Catch ex As Exception

        End Try

        Return valid

    End Function

End Class

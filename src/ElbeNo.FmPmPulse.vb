' Part of the ElbeNo form that turns FM, PM, pulse and AM control events into instrument command
' strings, passed to apsin_puts, and reads results back with queries queued on apc.AJob, each
' answered through a callback taking a ViStatus and the reply text. One value control per
' modulation, apFmSensDev or apPmSensDev, shows either deviation (internal source) or sensitivity
' (external source). The fields fmDev, fmSens, pmDev and pmSens keep the value of the mode not on
' screen. Each on/off toggle keeps its setSLM/clearSLM flag, its button look (setBtnOn/setBtnOff)
' and the instrument STAT command in step. Source or pattern changes switch modulation off,
' reconfigure it, then switch it back on if it was running.
Imports APCTRL.APControl
Imports APCTRL
Imports System.DirectoryServices
Imports System.Security.Cryptography
Imports System.IO.Compression
Imports System.IO.IsolatedStorage

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

#Region "FM/PM/FSK/BPSK/QPSK modulation"


    ''' <summary>
    ''' Sends the shape command for whichever FM shape button is checked; the ramp-down handler
    ''' below does the same, so either event leaves the instrument matching the checked button.
    ''' </summary>
    Private Sub rbFmTriangleShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFmTriangleShape.CheckedChanged
        If rbFmSineShape.Checked Then
            apsin_puts("FM:INT:SHAP SINE")
        End If
        If rbFmFsShape.Checked Then
            apsin_puts("FM:INT:SHAP SQU")
        End If
        If rbFmRampUpShape.Checked Then
            apsin_puts("FM:INT:SHAP RU")
        End If
        If rbFmRampDownShape.Checked Then
            apsin_puts("FM:INT:SHAP RD")
        End If
        If rbFmTriangleShape.Checked Then
            apsin_puts("FM:INT:SHAP TRI")
        End If
    End Sub


    ''' <summary>
    ''' Same shape dispatch as the triangle handler; each check test is independent, so if more than
    ''' one button reads checked the last matching command wins.
    ''' </summary>
    Private Sub rbFmRampDownShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFmRampDownShape.CheckedChanged
        If rbFmSineShape.Checked Then
            apsin_puts("FM:INT:SHAP SINE")
        End If
        If rbFmFsShape.Checked Then
            apsin_puts("FM:INT:SHAP SQU")
        End If
        If rbFmRampUpShape.Checked Then
            apsin_puts("FM:INT:SHAP RU")
        End If
        If rbFmRampDownShape.Checked Then
            apsin_puts("FM:INT:SHAP RD")
        End If
        If rbFmTriangleShape.Checked Then
            apsin_puts("FM:INT:SHAP TRI")
        End If
    End Sub
    ''' <summary>
    ''' Upper sensitivity limit: 2e8·n with AC coupling and 1e8·n with DC, where n comes from getN
    ''' at the carrier frequency; e.g. 3 GHz gives n=0.25, so AC yields 5e7.
    ''' </summary>
    Private Function fmSensRange() As Double
        Dim n As Double
        Dim Mmax As Double

        n = getN(Apfreq1.GetVal)
        If rbFmCoupAc.Checked Then
            Mmax = 200000000.0 * n
        Else
            Mmax = 100000000.0 * n
        End If
        Return Mmax
    End Function
    ''' <summary>
    ''' Below 1.25 GHz the limit is 5 % of the carrier (1 GHz gives 5e7); above that it is getN·2e8
    ''' (2 GHz gives 0.125·2e8 = 2.5e7).
    ''' </summary>
    Private Function fmDevRange() As Double
        Dim Mmax As Double = 0
        If Apfreq1.GetVal < 1250000000 Then
            Mmax = (((5 * Apfreq1.GetVal) / 100))
        Else
            Mmax = getN(Apfreq1.GetVal) * 200000000
        End If
        Return Mmax
    End Function
    ''' <summary>
    ''' Step factor by carrier band: below 2.5 GHz 0.125, below 5 GHz 0.25, below 10 GHz 0.5,
    ''' otherwise 1; the bounds are exclusive, so exactly 2.5 GHz gives 0.25.
    ''' </summary>
    Private Function getN(ByVal freq As Double) As Double
        Dim n As Double = 1
        If freq < 2500000000 Then
            n = 0.125
        ElseIf freq < 5000000000 Then
            n = 0.25
        ElseIf freq < 10000000000 Then
            n = 0.5
        Else
            n = 1
        End If
        Return n
    End Function

    ''' <summary>
    ''' Queues the four MAX queries back to back; each reply goes only to its own callback, so their
    ''' order of arrival does not mix the values.
    ''' </summary>
    Private Sub rangePmFmDevSens()
        apc.AJob(New APQUERY("FM:DEV? MAX", New APQUERY.CallbackDel(AddressOf fmDevMaxCb)))
        apc.AJob(New APQUERY("FM:SENS? MAX", New APQUERY.CallbackDel(AddressOf fmSensMaxCb)))
        apc.AJob(New APQUERY("PM:DEV? MAX", New APQUERY.CallbackDel(AddressOf pmDevMaxCb)))
        apc.AJob(New APQUERY("PM:SENS? MAX", New APQUERY.CallbackDel(AddressOf pmSensMaxCb)))

    End Sub

    Private Function pmSensRange() As Double
        Dim Pmmax As Double = 360
        Return Pmmax
    End Function

    ''' <summary>
    ''' Below 1.25 GHz the limit scales with the carrier (1 GHz·5e-7 = 500); above it is getN·300 (4
    ''' GHz gives 75).
    ''' </summary>
    Private Function pmDevRange() As Double
        Dim Pmmax As Double = 0
        If Apfreq1.GetVal < 1250000000 Then
            Pmmax = (Apfreq1.GetVal * 0.0000005)
        Else
            Pmmax = (getN(Apfreq1.GetVal) * 300)
        End If
        Return Pmmax
    End Function


    ''' <summary>
    ''' Handles only the external button's event; because checking either source button unchecks the
    ''' other, this one event covers both directions of the switch.
    ''' </summary>
    Private Sub rbFmpmSourExt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFmpmSourExt.CheckedChanged
        ' Set when FM was running in either source mode, so it can be switched back on under the
        ' new source after reconfiguration.
        Dim op_fm_flag = 0
        If isSLM(SLMEnum.FM_EXT) Then
            apsin_puts("FM:STAT OFF")
            clearSLM(SLMEnum.FM_EXT)
            setBtnOff(btnFmStat)
            op_fm_flag = 1
        End If
        If isSLM(SLMEnum.FM_INT) Then
            apsin_puts("FM:STAT OFF")
            clearSLM(SLMEnum.FM_INT)
            setBtnOff(btnFmStat)
            op_fm_flag = 1
        End If
        If rbFmpmSourExt.Checked Then
            apFmPmFreq.Enabled = False
            rbFmCoupAc.Enabled = True
            rbFmCoupDc.Enabled = True
            lblFmValue.Text = "Sensitivity"
            apFmSensDev.UnitLabel = "Hz/V"
            ' The limit is raised before the deviation is read and the saved sensitivity restored,
            ' then narrowed to fmSensMax.
            apFmSensDev.MaxVal = 100000000.0
            apsin_puts("FM:SOUR EXT")
            ' The on-screen value still belongs to the previous (internal) mode, so it is saved as
            ' deviation before the control is reused for sensitivity.
            fmDev = apFmSensDev.GetVal
            apFmSensDev.MaxVal = fmSensMax
            apFmSensDev.SetVal(fmSens, True)
            If op_fm_flag = 1 Then
                apsin_puts("FM:STAT ON")
                setSLM(SLMEnum.FM_EXT)
                setBtnOn(btnFmStat)
                ' Re-sends the control's value so the instrument gets the sensitivity for the
                ' newly selected source.
                apFmSens_ValueChanged()
            End If

        Else
            apFmPmFreq.Enabled = True
            rbFmCoupAc.Enabled = False
            rbFmCoupDc.Enabled = False
            lblFmValue.Text = "Deviation"
            apFmSensDev.UnitLabel = "Hz"
            apsin_puts("FM:SOUR INT")
            ' Mirror of the external branch: the outgoing sensitivity is stored before the saved
            ' deviation is loaded with the fmDevMax limit.
            fmSens = apFmSensDev.GetVal

            apFmSensDev.MaxVal = fmDevMax
            apFmSensDev.SetVal(fmDev, True)
            If op_fm_flag = 1 Then
                apsin_puts("FM:STAT ON")
                setSLM(SLMEnum.FM_INT)
                setBtnOn(btnFmStat)
                apFmSens_ValueChanged()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles only rbPmInt's event, which fires whenever either PM source button flips; the branch
    ''' is chosen by rbPmExt, so both directions are covered. Here the value is restored before
    ''' MaxVal is changed, the reverse of the FM handler.
    ''' </summary>
    Private Sub rbPmInt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPmInt.CheckedChanged
        Dim op_pm_flag = 0
        If isSLM(SLMEnum.PM_EXT) Then
            apsin_puts("PM:STAT OFF")
            clearSLM(SLMEnum.PM_EXT)
            setBtnOff(btnPmStat)
            op_pm_flag = 1
        End If
        If isSLM(SLMEnum.PM_INT) Then
            apsin_puts("PM:STAT OFF")
            clearSLM(SLMEnum.PM_INT)
            setBtnOff(btnPmStat)
            op_pm_flag = 1
        End If
        If rbPmExt.Checked Then
            pmFreq.Enabled = False
            lblPmValue.Text = "Sensitivity"
            apPmSensDev.UnitLabel = "rad/V"
            apsin_puts("PM:SOUR EXT")
            ' The outgoing deviation is saved first, because the same control is then loaded with
            ' the stored sensitivity.
            pmDev = apPmSensDev.GetVal
            apPmSensDev.SetVal(pmSens, True)
            apPmSensDev.MaxVal = pmSensMax

            If op_pm_flag = 1 Then
                apsin_puts("PM:STAT ON")
                setSLM(SLMEnum.PM_EXT)
                setBtnOn(btnPmStat)
                apPmSens_ValueChanged()
            End If
        Else
            pmFreq.Enabled = True
            lblPmValue.Text = "Deviation"
            apPmSensDev.UnitLabel = "rad"
            apsin_puts("PM:SOUR INT")
            pmSens = apPmSensDev.GetVal
            apPmSensDev.SetVal(pmDev, True)
            apPmSensDev.MaxVal = pmDevMax
            If op_pm_flag = 1 Then
                apsin_puts("PM:STAT ON")
                setSLM(SLMEnum.PM_INT)
                setBtnOn(btnPmStat)
                apPmSens_ValueChanged()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles FM using the flag of the currently selected source; turning on also re-sends the
    ''' current deviation or sensitivity through apFmSens_ValueChanged.
    ''' </summary>
    Private Sub btnFmStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFmStat.Click
        If apc.connected Then
            If rbFmpmSourExt.Checked Then
                If isSLM(SLMEnum.FM_EXT) Then
                    apsin_puts("FM:STAT OFF")
                    clearSLM(SLMEnum.FM_EXT)
                    setBtnOff(btnFmStat)
                Else
                    apsin_puts("FM:STAT ON")
                    setSLM(SLMEnum.FM_EXT)
                    setBtnOn(btnFmStat)
                    apFmSens_ValueChanged()
                End If
            Else
                If isSLM(SLMEnum.FM_INT) Then
                    apsin_puts("FM:STAT OFF")
                    clearSLM(SLMEnum.FM_INT)
                    setBtnOff(btnFmStat)
                Else
                    apsin_puts("FM:STAT ON")
                    setSLM(SLMEnum.FM_INT)
                    setBtnOn(btnFmStat)
                    apFmSens_ValueChanged()
                End If
            End If
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Sends the control value as deviation (internal source) or sensitivity (external). With
    ''' external DC coupling the requested value is moved to a factor of two of the current fmSens,
    ''' then confirmed by updateFmSens.
    ''' </summary>
    Private Sub apFmSens_ValueChanged() Handles apFmSensDev.ValueChanged
        If apc.connected Then
            If rbFmpmSourExt.Checked Then
                If rbFmCoupAc.Checked Then
                    apsin_puts("FM:SENS " & APConv.ToStr(apFmSensDev.GetVal()))
                    fmSens = apFmSensDev.GetVal
                Else
                    Dim t As Double
                    t = apFmSensDev.GetVal
                    ' Doubling or halving: with fmSens=1000, 1500 becomes 2000 (or stays 1000 if
                    ' 2000 exceeds MaxVal) and 700 becomes 500; values at or beyond 2000 or 500,
                    ' such as 3000, are sent unchanged.
                    If t > fmSens And t < fmSens * 2 Then
                        t = 2.0 * fmSens
                        If t > apFmSensDev.MaxVal Then
                            t = fmSens
                        End If
                    ElseIf t < fmSens And t > fmSens * 0.5 Then
                        t = 0.5 * fmSens
                    End If
                    ' The control is set back to the old fmSens; the value actually taken is
                    ' written back by updateFmSensCb after the query below returns.
                    apFmSensDev.SetVal(fmSens, True)

                    apsin_puts("FM:SENS " & APConv.ToStr(t))

                    updateFmSens()
                End If
            Else
                apsin_puts("FM:DEV " & APConv.ToStr(apFmSensDev.GetVal))
            End If
        Else
            connectionerror()
        End If
    End Sub

#End Region

#Region "PM modulation"

    ''' <summary>
    ''' PM counterpart of the FM toggle: picks the PM_EXT or PM_INT flag from the source button and
    ''' re-sends the value when switching on.
    ''' </summary>
    Private Sub btnPmStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPmStat.Click
        If apc.connected Then
            If rbPmExt.Checked Then
                If isSLM(SLMEnum.PM_EXT) Then
                    apsin_puts("PM:STAT OFF")
                    clearSLM(SLMEnum.PM_EXT)
                    setBtnOff(btnPmStat)
                Else
                    apsin_puts("PM:STAT ON")
                    setSLM(SLMEnum.PM_EXT)
                    setBtnOn(btnPmStat)
                    apPmSens_ValueChanged()
                End If
            Else
                If isSLM(SLMEnum.PM_INT) Then
                    apsin_puts("PM:STAT OFF")
                    clearSLM(SLMEnum.PM_INT)
                    setBtnOff(btnPmStat)
                Else
                    apsin_puts("PM:STAT ON")
                    setSLM(SLMEnum.PM_INT)
                    setBtnOn(btnPmStat)
                    apPmSens_ValueChanged()
                End If
            End If
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Shared by all five PM shape buttons; each check is tested separately, and any checked button
    ''' sends its shape command.
    ''' </summary>
    Private Sub pmShapeChange()
        If rbPmRdShape.Checked Then
            apsin_puts("PM:INT:SHAP RD")
        End If
        If rbPmRuShape.Checked Then
            apsin_puts("PM:INT:SHAP RU")
        End If
        If rbPmSineShape.Checked Then
            apsin_puts("PM:INT:SHAP SINE")
        End If
        If rbPmTriShape.Checked Then
            apsin_puts("PM:INT:SHAP TRI")
        End If
        If rbPmSquShape.Checked Then
            apsin_puts("PM:INT:SHAP SQU")
        End If

    End Sub

    Private Sub rbPmRdShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPmRdShape.CheckedChanged
        pmShapeChange()
    End Sub


    Private Sub rbPmRuShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPmRuShape.CheckedChanged
        pmShapeChange()

    End Sub

    Private Sub rbPmSquShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPmSquShape.CheckedChanged
        pmShapeChange()

    End Sub

    Private Sub rbPmTriShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPmTriShape.CheckedChanged
        pmShapeChange()

    End Sub


    Private Sub rbPmSineShape_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPmSineShape.CheckedChanged
        pmShapeChange()
    End Sub

    ''' <summary>
    ''' Unlike FM, no coupling-dependent adjustment: the value is sent as sensitivity or deviation
    ''' depending only on the source button.
    ''' </summary>
    Private Sub apPmSens_ValueChanged() Handles apPmSensDev.ValueChanged
        If apc.connected Then
            If rbPmExt.Checked Then
                apsin_puts("PM:SENS " & APConv.ToStr(apPmSensDev.GetVal()))
            Else
                apsin_puts("PM:DEV " & APConv.ToStr(apPmSensDev.GetVal()))
            End If
        Else
            connectionerror()
        End If
    End Sub

#End Region

#Region "modulation"
    ''' <summary>
    ''' Both coupling buttons toggle together, so this one event covers both; when disconnected
    ''' nothing is sent and no error is shown. Switching to DC re-reads sensitivity, since DC values
    ''' go through the doubling/halving path.
    ''' </summary>
    Private Sub rbFmCoupAc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFmCoupAc.CheckedChanged
        If apc.connected Then
            If rbFmCoupAc.Checked Then
                apsin_puts("FM:COUP AC")
            Else
                apsin_puts("FM:COUP DC")
                updateFmSens()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the DC sensitivity each time the FM group becomes visible, so the control matches
    ''' the instrument.
    ''' </summary>
    Private Sub gbFm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbFm.VisibleChanged
        If gbFm.Visible Then
            updateFmSens()
        End If
    End Sub
    Private Sub updateFmSens()
        apc.AJob(New APQUERY("FM:SENS?", New APQUERY.CallbackDel(AddressOf updateFmSensCb)))
    End Sub
    ''' <summary>
    ''' Acts only for external DC coupling and a successful reply; a value above MaxVal is halved,
    ''' sent back and queried again, repeating until it fits (e.g. MaxVal 1e8 and reply 3e8 gives
    ''' 1.5e8, then 7.5e7).
    ''' </summary>
    Private Sub updateFmSensCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If rbFmpmSourExt.Checked And rbFmCoupDc.Checked And result = ViStatus.VI_SUCCESS Then
            fmSens = APConv.StrToD(rcvStr)
            If fmSens > apFmSensDev.MaxVal Then
                fmSens = fmSens / 2.0
                apsin_puts("FM:SENS " & APConv.ToStr(fmSens))
                updateFmSens()
            Else
                apFmSensDev.SetVal(fmSens, True)
            End If
        End If

    End Sub
#End Region

    Private Sub apFmpmFreq_ValueChanged() Handles apFmPmFreq.ValueChanged
        apsin_puts("FM:INT:FREQ " & APConv.ToStr(apFmPmFreq.GetVal()))
    End Sub
    Private Sub apPmFreq_ValueChanged() Handles pmFreq.ValueChanged
        apsin_puts("PM:INT:FREQ " & APConv.ToStr(pmFreq.GetVal()))
    End Sub


    Private Sub gbPm_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pmSourceBox.EnabledChanged

    End Sub

    ''' <summary>
    ''' The four setters below always update the stored field but touch the shared control only when
    ''' its mode is on screen, so the hidden mode's value is kept without overwriting the visible
    ''' one.
    ''' </summary>
    Private Sub setFmDevValue_GUI(ByVal value As Double)
        fmDev = value
        If rbFmpmSourInt.Checked Then
            apFmSensDev.SetVal(value, True)
        End If
    End Sub
    Private Sub setFmSensValue_GUI(ByVal value As Double)
        fmSens = value
        If rbFmpmSourExt.Checked Then
            apFmSensDev.SetVal(value, True)
        End If
    End Sub

    Private Sub setPmDevValue_GUI(ByVal value As Double)
        pmDev = value
        If rbPmInt.Checked Then
            apPmSensDev.SetVal(value, True)
        End If
    End Sub
    Private Sub setPmSensValue_GUI(ByVal value As Double)
        pmSens = value
        If rbPmExt.Checked Then
            apPmSensDev.SetVal(value, True)
        End If
    End Sub
#Region "Pulse modulation"


    ''' <summary>
    ''' Turning on picks PULSE_EXT or PULSE_INT from the source button and raises the socket timeout
    ''' on apc.sock_id to 10000 ms; turning off clears both flags and sets it to 2000 ms.
    ''' </summary>
    Private Sub btnmod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmod.Click
        If apc.connected Then
            If isnotSLM(SLMEnum.PULSE_INT) And isnotSLM(SLMEnum.PULSE_EXT) Then
                If rbPulmExt.Checked Then
                    setSLM(SLMEnum.PULSE_EXT)
                    btnmod.Enabled = True
                Else
                    setSLM(SLMEnum.PULSE_INT)

                End If
                APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 10000)

                apsin_puts("PULM:STAT ON")
                setBtnOn(btnmod)

            Else
                clearSLM(SLMEnum.PULSE_EXT)
                apsin_puts("PULM:STAT OFF")
                clearSLM(SLMEnum.PULSE_INT)
                setBtnOff(btnmod)
                APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 2000)
            End If
        Else
            connectionerror()
        End If
    End Sub
    ''' <summary>
    ''' The editor gets the stored bit string and start bit, and reports the edited pair back
    ''' through pulmEditorCb.
    ''' </summary>
    Private Sub btnPulmEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPulmEditor.Click
        Dim pulmEditorBox As New PulmBitEditor
        pulmEditorBox.Show(Me, AddressOf pulmEditorCb, pulm_bits, pulm_sBit)
    End Sub

    ''' <summary>
    ''' Rejects strings over 1000 characters with a message and keeps the old pattern. Accepted
    ''' patterns are stored even when disconnected; only internal pulse modulation is switched off
    ''' around the upload and then restored.
    ''' </summary>
    Private Sub pulmEditorCb(ByVal str As String, ByVal start As Integer)
        If str.Length <= 1000 Then
            pulm_bits = str
            pulm_sBit = start
            If apc.connected Then
                Dim flagPulmInt = False
                If (isSLM(SLMEnum.PULSE_INT)) Then
                    flagPulmInt = True
                    apsin_puts("PULM:STAT OFF")
                    clearSLM(SLMEnum.PULSE_INT)
                    setBtnOff(btnmod)
                End If
                apsin_puts("PULM:BITS " & str)
                apsin_puts("PULM:BITS:STAR " & start.ToString)

                If flagPulmInt Then
                    apsin_puts("PULM:STAT ON")
                    setSLM(SLMEnum.PULSE_INT)
                    setBtnOn(btnmod)
                End If
            Else
                connectionerror()
            End If
        Else
            MsgBox("Pulse sequence maximal length is 1000!")
        End If
    End Sub
    Private Sub pulmWidSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pulmWidSwitch.Click
        changeUnitsPulm()
    End Sub

    ''' <summary>
    ''' Toggles the time unit between ms and µs. The current unit is read from the period switch in
    ''' normal mode and from the width switch in bit mode. The numbers stay the same and only the
    ''' unit suffix changes (a width of 5 shown in µs is sent as 5 MS), then the values are queried
    ''' back to refresh the controls.
    ''' </summary>
    Private Sub changeUnitsPulm()

        Dim timeval As String
        Dim valI As Double
        Dim valW As Double
        valI = appwPulmIntPer.GetVal()
        valW = Appulsewidth1.GetVal()
        If rbPSelectNorm.Checked = True Then
            timeval = pulmPerSwitch.Text
        Else
            timeval = pulmWidSwitch.Text
        End If
        ' Any label other than exactly "ms", including the micro-sign label set by pulmWidRange,
        ' counts as microseconds.
        If timeval <> "ms" Then
            'changes in pulse width sending
            pulmWidRange("ms")
            If rbPSelectNorm.Checked = True Then
                pulmPerRange("ms")
                apsin_puts("PULM:INT:PER " & APConv.ToStr(valI) & " MS", ReplaceID.PULM_INT_PER)
                apc.AJob(New APQUERY("PULM:INT:PER?", New APQUERY.CallbackDel(AddressOf pulmintpercb)))
                apsin_puts("PULM:INT:WIDT " & APConv.ToStr(valW) & " MS", ReplaceID.PULM_INT_WIDT)
                apc.AJob(New APQUERY("PULM:INT:WIDT?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            Else
                apsin_puts("PULM:BITS:TIME " & APConv.ToStr(valW) & " MS", ReplaceID.PULM_INT_WIDT)
                apc.AJob(New APQUERY("PULM:BITS:TIME?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            End If
        Else


            pulmWidRange("us")


            If rbPSelectNorm.Checked = True Then
                pulmPerRange("us")
                apsin_puts("PULM:INT:PER " & APConv.ToStr(valI) & " US", ReplaceID.PULM_INT_PER)
                apc.AJob(New APQUERY("PULM:INT:PER?", New APQUERY.CallbackDel(AddressOf pulmintpercb)))
                apsin_puts("PULM:INT:WIDT " & APConv.ToStr(valW) & " US", ReplaceID.PULM_INT_WIDT)
                apc.AJob(New APQUERY("PULM:INT:WIDT?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            Else
                apsin_puts("PULM:BITS:TIME " & APConv.ToStr(valW) & " US", ReplaceID.PULM_INT_WIDT)
                apc.AJob(New APQUERY("PULM:BITS:TIME?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            End If
        End If

    End Sub

    ''' <summary>
    ''' Period and width switches share one toggle, so clicking either changes both units in normal
    ''' mode.
    ''' </summary>
    Private Sub pulmPerSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pulmPerSwitch.Click
        changeUnitsPulm()
    End Sub

    ''' <summary>
    ''' Sends polarity only while EnableAutoSend is true; otherwise the check state changes without
    ''' any command.
    ''' </summary>
    Private Sub cbPulmPolExt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPulmPolExt.CheckedChanged
        If EnableAutoSend Then
            If apc.connected Then
                If cbPulmPolExt.Checked Then
                    apsin_puts("PULM:POL INV")
                Else
                    apsin_puts("PULM:POL NORM")
                End If
            Else
                connectionerror()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Always switches pulse modulation off and clears PULSE_INT without restoring it. Bit mode
    ''' sets MSBF order and bit source, then re-sends the stored pattern and start bit before
    ''' re-reading the bit time.
    ''' </summary>
    Private Sub rbPSelectNorm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPSelectNorm.CheckedChanged
        apsin_puts("PULM:STAT OFF")
        clearSLM(SLMEnum.PULSE_INT)
        setBtnOff(btnmod)

        If rbPSelectNorm.Checked Then
            PulmPerPanel.Enabled = True
            PulmTrainPanel.Enabled = False
            apsin_puts("PULM:SOUR INT")
            apc.AJob(New APQUERY("PULM:INT:WIDT?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
        Else
            apsin_puts("PULM:BITS:DIR MSBF")
            apsin_puts("PULM:SOUR BITS")
            apsin_puts("PULM:BITS " & pulm_bits)
            apsin_puts("PULM:BITS:STAR " & pulm_sBit.ToString)
            PulmPerPanel.Enabled = False
            PulmTrainPanel.Enabled = True
            apc.AJob(New APQUERY("PULM:BITS:TIME?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
        End If

    End Sub

    ''' <summary>
    ''' Runs only when EnableAutoSend is true. Pulse modulation in either mode is switched off, the
    ''' source (external, internal or bit pattern) is reconfigured, and if it was on, it is switched
    ''' back on with the flag matching the new source.
    ''' </summary>
    Private Sub chbExtPulse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If EnableAutoSend Then
            Dim pulmmodwasOnId = False
            If apc.connected Then
                If isSLM(SLMEnum.PULSE_INT) Then
                    apsin_puts("PULM:STAT OFF")
                    clearSLM(SLMEnum.PULSE_INT)
                    setBtnOff(btnmod)
                    pulmmodwasOnId = True
                End If
                If isSLM(SLMEnum.PULSE_EXT) Then
                    apsin_puts("PULM:STAT OFF")
                    clearSLM(SLMEnum.PULSE_EXT)
                    setBtnOff(btnmod)
                    pulmmodwasOnId = True
                End If
                If rbPulmExt.Checked Then
                    enableInternModifiers(False)
                    apsin_puts("PULM:SOUR EXT")
                Else
                    enableInternModifiers(True)
                    If rbPSelectNorm.Checked Then
                        apsin_puts("PULM:SOUR INT")
                    Else
                        apsin_puts("PULM:SOUR BITS")
                        apsin_puts("PULM:BITS:DIR MSBF")
                        apsin_puts("PULM:BITS " & pulm_bits)
                        apsin_puts("PULM:BITS:STAR " & pulm_sBit.ToString)
                    End If

                End If
                If pulmmodwasOnId Then
                    apsin_puts("PULM:STAT ON")
                    If rbPulmExt.Checked Then
                        setSLM(SLMEnum.PULSE_EXT)
                    Else
                        setSLM(SLMEnum.PULSE_INT)
                    End If
                    setBtnOn(btnmod)
                End If
            Else
                connectionerror()
            End If


        End If

    End Sub
   
    ''' <summary>
    ''' Enables the internal pulse panels; within them, period or bit-train settings follow the
    ''' normal/bit selector. False disables all four regardless of the selector.
    ''' </summary>
    Public Sub enableInternModifiers(ByVal s As Boolean)
        If s Then
            If rbPSelectNorm.Checked Then
                PulmPerPanel.Enabled = True
                PulmTrainPanel.Enabled = False
            Else
                PulmPerPanel.Enabled = False
                PulmTrainPanel.Enabled = True
            End If
            PulmWidPanel.Enabled = True
            PulseSelectorBox.Enabled = True

        Else
            PulmPerPanel.Enabled = False
            PulmTrainPanel.Enabled = False
            PulmWidPanel.Enabled = False
            PulseSelectorBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Sends the width or bit time as a JUMP command with the unit from the width switch, then
    ''' reads the full error queue so PulmIntWidt_jumperror can check whether it was accepted.
    ''' </summary>
    Public Sub appulsewidth1_ValueChanged() Handles Appulsewidth1.ValueChanged
        Dim unitstr As String
        unitstr = ""
        If pulmWidSwitch.Text <> "ms" Then
            unitstr = " US"
        Else
            unitstr = " MS"
        End If
        If rbPSelectNorm.Checked = True Then
            apsin_puts("PULM:INT:WIDT:JUMP " & APConv.ToStr(Appulsewidth1.GetVal()) & unitstr)
        Else
            apsin_puts("PULM:BITS:TIME:JUMP " & APConv.ToStr(Appulsewidth1.GetVal()) & unitstr)
        End If
        apc.AJob(New APQUERY("SYST:ERR:ALL?", New APQUERY.CallbackDel(AddressOf PulmIntWidt_jumperror)))
    End Sub

    ''' <summary>
    ''' The microsecond label uses Chr(181), the micro sign, so the switch never reads "us"; other
    ''' code therefore treats any non-"ms" text as microseconds.
    ''' </summary>
    Private Sub pulmWidRange(ByVal time As String)
        If time = "ms" Then
            pulmWidSwitch.Text = "ms"
        Else
            pulmWidSwitch.Text = Replace("us", "u", Chr(181))
        End If
    End Sub

    Private Sub pulmPerRange(ByVal time As String)
        If time = "ms" Then
            pulmPerSwitch.Text = "ms"
        Else
            pulmPerSwitch.Text = Replace("us", "u", Chr(181))
        End If
    End Sub
    ''' <summary>
    ''' Same JUMP-then-error-check sequence as the width handler, for the pulse period.
    ''' </summary>
    Private Sub appwPulmIntPer_timechange() Handles appwPulmIntPer.ValueChanged
        Dim unitstr As String
        unitstr = ""
        If pulmPerSwitch.Text <> "ms" Then
            unitstr = " US"
        Else
            unitstr = " MS"
        End If
        apsin_puts("PULM:INT:PER:JUMP " & APConv.ToStr(appwPulmIntPer.GetVal()) & unitstr)
        apc.AJob(New APQUERY("SYST:ERR:ALL?", New APQUERY.CallbackDel(AddressOf PulmIntPer_jumperror)))
    End Sub

    ''' <summary>
    ''' Success requires VI_SUCCESS and a reply exactly equal to 0,"No error"; anything else, even
    ''' differing whitespace, resends the value with the plain (non-JUMP) command tagged with
    ''' ReplaceID.
    ''' </summary>
    Private Sub PulmIntWidt_jumperror(ByVal status As ViStatus, ByVal rcvStr As String)
        If status = ViStatus.VI_SUCCESS AndAlso rcvStr = "0,""No error""" Then
            If rbPSelectNorm.Checked Then
                apc.AJob(New APQUERY("PULM:INT:PER?", New APQUERY.CallbackDel(AddressOf pulmintpercb)))
                apc.AJob(New APQUERY("PULM:INT:WIDT?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            Else
                apc.AJob(New APQUERY("PULM:BITS:TIME?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
            End If
        Else
            Dim unitstr As String
            unitstr = ""
            If pulmWidSwitch.Text <> "ms" Then
                unitstr = " US"
            Else
                unitstr = " MS"
            End If
            If rbPSelectNorm.Checked Then
                apsin_puts("PULM:INT:WIDT " & APConv.ToStr(Appulsewidth1.GetVal()) & unitstr, ReplaceID.PULM_INT_WIDT)
            Else
                apsin_puts("PULM:BITS:TIME " & APConv.ToStr(Appulsewidth1.GetVal()) & unitstr, ReplaceID.PULM_INT_WIDT)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Period counterpart: on a clean error queue, period and width are both re-read; otherwise the
    ''' period is resent with the plain command.
    ''' </summary>
    Private Sub PulmIntPer_jumperror(ByVal status As ViStatus, ByVal rcvStr As String)
        If status = ViStatus.VI_SUCCESS AndAlso rcvStr = "0,""No error""" Then
            apc.AJob(New APQUERY("PULM:INT:PER?", New APQUERY.CallbackDel(AddressOf pulmintpercb)))
            apc.AJob(New APQUERY("PULM:INT:WIDT?", New APQUERY.CallbackDel(AddressOf pulmintwidthcb)))
        Else
            Dim unitstr As String
            unitstr = ""
            If pulmPerSwitch.Text <> "ms" Then
                unitstr = " US"
            Else
                unitstr = " MS"
            End If
            apsin_puts("PULM:INT:PER " & APConv.ToStr(appwPulmIntPer.GetVal()) & unitstr, ReplaceID.PULM_INT_PER)
        End If
    End Sub

    ''' <summary>
    ''' A non-numeric entry makes StrToI32 jump to ErrorHand, which clears the box; a number above
    ''' LIST_LEN_MAX only shows a warning and leaves the text in place.
    ''' </summary>
    Private Sub txtstepp_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwSwPo.Leave
        On Error GoTo ErrorHand
        If Not apc.connected Then
            Exit Sub
        End If
        If APConv.StrToI32(PwSwPo.Text) > Me.APSINsettings.range_settings.LIST_LEN_MAX Then
            MsgBox("Max number of steps is " & APConv.ToStr(Me.APSINsettings.range_settings.LIST_LEN_MAX), MsgBoxStyle.Critical, "Error")
        End If
        Exit Sub
ErrorHand:
        MsgBox("Enter correct settings.", MsgBoxStyle.Critical, "Error")
        PwSwPo.Text = ""
    End Sub

    ''' <summary>
    ''' StopAutoSearch is called before the xmem window opens; the window receives this form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If apc.connected Then
            StopAutoSearch()
            Dim xmemwin As New xmem(Me)
            xmemwin.Show()
        Else
            connectionerror()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Sends the phase adjustment in degrees, formatted by APConv.ToStr.
    ''' </summary>
    Private Sub Apphase1_phasechange() Handles Apphase1.ValueChanged

        Dim value As String
        value = APConv.ToStr(Apphase1.GetVal())
        apsin_puts("PHAS:ADJ " & value & " DEG")

    End Sub

#Region "Amplitude Modulation"
    ''' <summary>
    ''' Returns silently when disconnected, unlike the other toggles. Turning on sends source,
    ''' frequency, depth and sensitivity before STAT ON. Turning off clears both AM flags.
    ''' </summary>
    Private Sub btnAMStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAMStat.Click
        If Not apc.connected Then
            Exit Sub
        End If
        If isnotSLM(SLMEnum.AM_INT) And isnotSLM(SLMEnum.AM_EXT) Then
            If rbAmSourInt.Checked Then
                apsin_puts("AM:SOUR INT")
                setSLM(SLMEnum.AM_INT)
            Else
                apsin_puts("AM:SOUR EXT")
                setSLM(SLMEnum.AM_EXT)
            End If

            ' CInt rounds to the nearest integer, with halves going to even (1234.6 becomes 1235,
            ' 2.5 becomes 2).
            apsin_puts("AM:INT:FREQ " & APConv.ToStr(CInt(apAmIntFreq.GetVal)))

            apsin_puts("AM:DEPT " & APConv.ToStr(CInt(apAmDept.GetVal)) & "PCT", ReplaceID.AM_DEPT)
            ' The control value is divided by 100 before sending, so 50 is sent as 0.5.
            apsin_puts("AM:SENS " & APConv.ToStr(apAmSens.GetVal / 100), ReplaceID.AM_SENS)

            apsin_puts("AM:STAT ON")
            setBtnOn(btnAMStat)


        Else
            apsin_puts("AM:STAT OFF")
            setBtnOff(btnAMStat)
            clearSLM(SLMEnum.AM_INT)
            clearSLM(SLMEnum.AM_EXT)

        End If
    End Sub

    ''' <summary>
    ''' The frequency and depth handlers use the same CInt rounding as the toggle, so live edits
    ''' match the value sent when AM is switched on.
    ''' </summary>
    Private Sub apAmIntFreq_ValueChanged() Handles apAmIntFreq.ValueChanged
        apsin_puts("AM:INT:FREQ " & APConv.ToStr(CInt(apAmIntFreq.GetVal)))
    End Sub
    Private Sub apAmDept_ValueChanged() Handles apAmDept.ValueChanged
        apsin_puts("AM:DEPT " & APConv.ToStr(CInt(apAmDept.GetVal)) & "PCT", ReplaceID.AM_DEPT)
    End Sub

    Private Sub apAmSens_ValueChanged() Handles apAmSens.ValueChanged
        apsin_puts("AM:SENS " & APConv.ToStr(apAmSens.GetVal / 100), ReplaceID.AM_SENS)
    End Sub

    ''' <summary>
    ''' The sine and square handlers both pick the command from rbAmIntShapSine, so a switch between
    ''' them sends the same shape command twice.
    ''' </summary>
    Private Sub rbAmIntShapSine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAmIntShapSine.CheckedChanged
        If rbAmIntShapSine.Checked Then
            apsin_puts("AM:INT:SHAP SINE")
        Else
            apsin_puts("AM:INT:SHAP SQU")
        End If

    End Sub

    Private Sub rbAmIntShapSqu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAmIntShapSqu.CheckedChanged
        If rbAmIntShapSine.Checked Then
            apsin_puts("AM:INT:SHAP SINE")
        Else
            apsin_puts("AM:INT:SHAP SQU")
        End If

    End Sub

#End Region

End Class

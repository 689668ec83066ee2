''' <summary>Modulation, reference channel 2, trigger and LF output.</summary>
<Collection("GUI")>
Public Class ModulationTests

    ''' <summary>Checks each shape button in turn and waits for the shape the instrument then holds.</summary>
    Private Shared Sub EachShape(query As String, shapes As (RadioButton, String)())
        ' Each shape is awaited before the next button is checked, so every query reflects one
        ' known click.
        For Each shape In shapes
            Check(shape.Item1)
            WaitFor(Function() Instrument.Query(query) = shape.Item2, 3000, query & " " & shape.Item2)
        Next
    End Sub

    <Fact>
    Public Sub Pulse_WidthJumpIsRereadWhenAccepted_FallsBackWhenRefused_UnitsSwitch()
        Connect()
        Check(Form.rbPSelectNorm)
        Dim unit = UI(Function() Form.pulmWidSwitch.Text)
        ' The units come from the switch's text. For example "ms" gives " MS" and a scale of
        ' 0.001, so a width of 7 reads back as 0.007 seconds.
        Dim u = If(unit = "ms", " MS", " US")
        Dim scale = If(unit = "ms", 0.001, 0.000001)
        UI(Sub() Form.Appulsewidth1.SetVal(5, False))
        ' An accepted JUMP goes out once and is followed by a query of the width.
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT:JUMP 5" & u) = 1, 3000, "the JUMP")
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT?") > 0, 3000, "the re-read")
        NextPoll()
        Dim plain = Instrument.Count("PULM:INT:WIDT 7")
        ' The queued error makes the instrument refuse the next JUMP, so the form must resend the
        ' value as a plain command.
        Instrument.Send("SIM:ERR -222,""Data out of range""")
        UI(Sub() Form.Appulsewidth1.SetVal(7, False))
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT 7" & u) = plain + 1, 3000, "the plain command after a refused JUMP")
        ' The read-back is in seconds and is compared to 12 decimal places: 7 × 0.001 = 0.007 with
        ' ms.
        Assert.Equal(7 * scale, Double.Parse(Instrument.Query("PULM:INT:WIDT?"), Globalization.CultureInfo.InvariantCulture), 12)
        Click(Form.pulmWidSwitch)
        Assert.NotEqual(unit, UI(Function() Form.pulmWidSwitch.Text))
        ' After the switch the same number 7 goes out once in the other unit, for example 7 US
        ' after 7 MS.
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT 7" & If(u = " MS", " US", " MS")) = 1, 3000, "the value in the other unit")
    End Sub

    <Fact>
    Public Sub Pulse_ExternalSourceKeepsItOn_PolarityInverts_PeriodJumpIsRereadWhenAccepted_FallsBackWhenRefused()
        Connect()
        Check(Form.rbPSelectNorm)
        ' Pulse modulation is turned on before the source changes, to show that the switch leaves
        ' it on.
        Click(Form.btnmod)
        Check(Form.rbPulmExt)
        WaitFor(Function() Instrument.Query("PULM:SOUR?") = "EXT" AndAlso Instrument.Query("PULM:STAT?") = "1", 3000, "PULM:SOUR EXT, on again after the switch")
        ' The width applies only to the internal source, so its panel is disabled for an external
        ' one.
        Assert.False(UI(Function() Form.PulmWidPanel.Enabled))
        Check(Form.rbPulmInt)
        WaitFor(Function() Instrument.Query("PULM:SOUR?") = "INT", 3000, "PULM:SOUR INT")
        Click(Form.btnmod)
        WaitFor(Function() Instrument.Query("PULM:STAT?") = "0", 3000, "PULM:STAT OFF")
        ' The checkbox maps to polarity: checked sends INV, unchecked sends NORM.
        Check(Form.cbPulmPolExt, True)
        WaitFor(Function() Instrument.Query("PULM:POL?") = "INV", 3000, "PULM:POL INV")
        Check(Form.cbPulmPolExt, False)
        WaitFor(Function() Instrument.Query("PULM:POL?") = "NORM", 3000, "PULM:POL NORM")
        Dim u = If(UI(Function() Form.pulmPerSwitch.Text) = "ms", " MS", " US")
        ' The period query count is taken first, since earlier polls may already have queried it.
        Dim reread = Instrument.Count("PULM:INT:PER?")
        UI(Sub() Form.appwPulmIntPer.SetVal(20, False))
        WaitFor(Function() Instrument.Count("PULM:INT:PER:JUMP 20" & u) = 1, 3000, "the period JUMP")
        WaitFor(Function() Instrument.Count("PULM:INT:PER?") > reread, 3000, "the period re-read")
        NextPoll()
        Dim plain = Instrument.Count("PULM:INT:PER 30")
        ' As with the width, the error makes the period JUMP be refused, and the plain command
        ' must follow once.
        Instrument.Send("SIM:ERR -222,""Data out of range""")
        UI(Sub() Form.appwPulmIntPer.SetVal(30, False))
        WaitFor(Function() Instrument.Count("PULM:INT:PER 30" & u) = plain + 1, 3000, "the plain period after a refused JUMP")
    End Sub

    <Fact>
    Public Sub Am_OnSendsSourceRateDepthAsPercentAndReadsBackAFraction_StatusBitsWarn()
        Connect()
        Check(Form.rbAmSourInt)
        ' Square is checked and confirmed before sine, so the sine click below is a real change.
        Check(Form.rbAmIntShapSqu)
        WaitFor(Function() Instrument.Query("AM:INT:SHAP?") = "SQU", 3000, "AM:INT:SHAP SQU")
        Check(Form.rbAmIntShapSine)
        UI(Sub()
               Form.apAmIntFreq.SetVal(1200, True)
               Form.apAmDept.SetVal(40, True)
           End Sub)
        Click(Form.btnAMStat)
        WaitFor(Function() Instrument.Query("AM:STAT?") = "1", 3000, "AM on")
        ' Depth 40 percent is stored as the fraction 0.4.
        Assert.Equal("0.4", Instrument.Query("AM:DEPT?"))
        Assert.Equal("SINE", Instrument.Query("AM:INT:SHAP?"))
        Assert.Equal("1200", Instrument.Query("AM:INT:FREQ?"))
        ' Both status registers are set to raise the warning. Clearing only the second one below
        ' removes it, even though the modulation register still holds its value.
        Instrument.Send("STAT:QUES:MOD:COND 16")
        Instrument.Send("STAT:QUES:COND 128")
        WaitFor(Function() UI(Function() Form.lblQuesModAm.Text).Contains("decrease output"), 3000, "the AM depth warning")
        Instrument.Send("STAT:QUES:COND 0")
        WaitFor(Function() UI(Function() Form.lblQuesModAm.Text) = "", 3000, "the warning cleared")
        ' Each source switch is checked while AM is on, and each must leave AM on.
        For Each source In {(Form.rbAmSourExt, "EXT"), (Form.rbAmSourInt, "INT")} ' AM stays on with the new source
            Check(source.Item1)
            WaitFor(Function() Instrument.Query("AM:SOUR?") = source.Item2 AndAlso Instrument.Query("AM:STAT?") = "1", 3000, "AM on from " & source.Item2)
        Next
        Click(Form.btnAMStat)
        WaitFor(Function() Instrument.Query("AM:STAT?") = "0", 3000, "AM off")
    End Sub

    <Fact>
    Public Sub Fm_ShapesCoupling_DcRereadHalvesAValueOverTheMaximum_OnAndOff()
        Connect()
        Check(Form.rbFmpmSourInt)
        EachShape("FM:INT:SHAP?", {(Form.rbFmTriangleShape, "TRI"), (Form.rbFmRampUpShape, "RU"), (Form.rbFmRampDownShape, "RD"), (Form.rbFmFsShape, "SQU"), (Form.rbFmSineShape, "SINE")})
        UI(Sub()
               Form.apFmPmFreq.SetVal(2000, False)
               Form.apFmSensDev.SetVal(100000, False) ' internal: the deviation
           End Sub)
        WaitFor(Function() Instrument.Query("FM:INT:FREQ?") = "2000" AndAlso Instrument.Query("FM:DEV?") = "100000", 3000, "FM rate and deviation")
        Check(Form.rbFmpmSourExt)
        Check(Form.rbFmCoupAc)
        WaitFor(Function() Instrument.Query("FM:COUP?") = "AC", 3000, "FM:COUP AC")
        ' As a trace, 3e8 halved once is 1.5e8, which is still over the limit, and halved again is
        ' 7.5e7.
        Instrument.Send("FM:SENS 3e8") ' three times the maximum of 1e8: halved twice
        Check(Form.rbFmCoupDc)
        ' Switching to DC coupling makes the form re-read the sensitivity and write back the
        ' halved value, which the instrument then holds.
        WaitFor(Function() UI(Function() Form.apFmSensDev.GetVal()) = 75000000.0, 5000, "the halved sensitivity")
        Assert.Equal(75000000.0, Double.Parse(Instrument.Query("FM:SENS?"), Globalization.CultureInfo.InvariantCulture))
        Assert.Equal("DC", Instrument.Query("FM:COUP?"))
        UI(Sub() Form.apFmSensDev.SetVal(50000000.0, False)) ' DC steps by factors of two: down to half of 7.5e7
        ' With DC steps, 50e6 is not kept: 7.5e7 / 2 = 3.75e7.
        WaitFor(Function() UI(Function() Form.apFmSensDev.GetVal()) = 37500000.0, 5000, "the stepped sensitivity")
        Click(Form.btnFmStat)
        WaitFor(Function() Instrument.Query("FM:STAT?") = "1", 3000, "FM on")
        Assert.Equal("EXT", Instrument.Query("FM:SOUR?"))
        ' With FM on, the PM button is disabled.
        Assert.False(UI(Function() Form.btnPmStat.Enabled)) ' the conflict rules
        Click(Form.btnFmStat)
        WaitFor(Function() Instrument.Query("FM:STAT?") = "0", 3000, "FM off")
        ' The internal source is restored for the tests that follow.
        Check(Form.rbFmpmSourInt)
    End Sub

    <Fact>
    Public Sub FmSensitivityAndPmDeviationLimits_FollowTheCarrierBandAndCoupling()
        Connect()
        ' The limit sets the carrier frequency and then calls the named form method, converting
        ' its result to Double.
        Dim limit = Function(name As String, hz As Double)
                        UI(Sub() Form.Apfreq1.SetVal(hz, True))
                        Return CDbl(CallForm(name))
                    End Function
        Try
            Check(Form.rbFmCoupAc)
            Assert.Equal(50000000.0, limit("fmSensRange", 3000000000.0))
            Assert.Equal(100000000.0, limit("fmSensRange", 5000000000.0)) ' a band's upper bound takes the next band
            Check(Form.rbFmCoupDc)
            Assert.Equal(25000000.0, limit("fmSensRange", 3000000000.0))
            Assert.Equal(12500000.0, limit("fmSensRange", 2000000000.0))
            ' At 1 GHz the PM deviation limit depends on the carrier. At 3 GHz and 5 GHz the
            ' values are fixed per band.
            Assert.Equal(500.0, limit("pmDevRange", 1000000000.0)) ' below 1.25 GHz: from the carrier
            Assert.Equal(75.0, limit("pmDevRange", 3000000000.0))
            Assert.Equal(150.0, limit("pmDevRange", 5000000000.0))
        Finally
            ' The 1 GHz carrier is restored even when an assertion fails, so later tests start
            ' from it.
            UI(Sub() Form.Apfreq1.SetVal(1000000000.0, True))
        End Try
    End Sub

    <Fact>
    Public Sub Trigger_SourcesSlopesApplyOutputArmAndTrigger()
        Connect()
        ' BUS is confirmed before EXT is checked, so the slope below is set with an external
        ' source.
        Check(Form.rbTrigSourBus)
        WaitFor(Function() Instrument.Query("TRIG:SOUR?") = "BUS", 3000, "TRIG:SOUR BUS")
        Check(Form.rbTrigSourExt1)
        Check(Form.rbTrigSlopNeg)
        WaitFor(Function() Instrument.Query("TRIG:SLOP?") = "NEG", 3000, "TRIG:SLOP NEG")
        Check(Form.rbTrigTypePoin)
        UI(Sub()
               Form.tbTrigECO.Text = "300" ' clamped to 256
               Form.tbTrigDel.Text = "5"
           End Sub)
        Click(Form.btnTrigApply)
        WaitFor(Function() Instrument.Query("TRIG:ECO?") = "256", 3000, "TRIG:ECO")
        Assert.Equal("POIN", Instrument.Query("TRIG:TYPE?"))
        ' The field itself is rewritten with the clamped 256.
        Assert.Equal("256", UI(Function() Form.tbTrigECO.Text))
        Check(Form.rbTrigOutGate)
        WaitFor(Function() Instrument.Query("TRIG:OUTP:MODE?") = "GATE", 3000, "TRIG:OUTP:MODE")
        Dim init = Instrument.Count("INIT")
        Check(Form.rbTrigContOff) ' single: Arm is enabled
        Click(Form.btnInitImm)
        WaitFor(Function() Instrument.Count("INIT") > init, 3000, "INIT")
        Check(Form.rbTrigSourBus) ' bus: Trigger is enabled
        ' The TRIG count also takes in every TRIG: command. Subtracting those leaves only the bare
        ' TRIG sent by the Trigger button.
        Dim bare = Function() Instrument.Count("TRIG") - Instrument.Count("TRIG:")
        Dim trig = bare()
        Click(Form.btnTrig)
        WaitFor(Function() bare() = trig + 1, 3000, "TRIG")
        ' Continuous mode, the immediate source and normal output are restored for the tests that
        ' follow.
        Check(Form.rbTrigContOn)
        Check(Form.rbTrigSourImm)
        Check(Form.rbTrigOutNorm)
    End Sub

    <Fact>
    Public Sub LfOutput_SourceShapeFrequencyAmplitudeAndOnOff()
        Connect()
        Check(Form.rbLfoSourTrig)
        WaitFor(Function() Instrument.Query("LFO:SOUR?") = "TRIG", 3000, "LFO:SOUR TRIG")
        ' With the trigger as source, the generator group is disabled.
        Assert.False(UI(Function() Form.gbLfoLfg.Enabled))
        Check(Form.rbLfoSourLfg)
        Check(Form.rbLfoShapSine)
        UI(Sub()
               Form.apLfoFreq.SetVal(5000, False)
               Form.apLfoAmpl.SetVal(1.5, False)
           End Sub)
        WaitFor(Function() Instrument.Query("LFO:FREQ?") = "5000" AndAlso Instrument.Query("LFO:AMPL?") = "1.5", 3000, "LFO frequency and amplitude")
        Assert.Equal("LFG", Instrument.Query("LFO:SOUR?"))
        Check(Form.rbLfoShapSqu)
        WaitFor(Function() Instrument.Query("LFO:SHAP?") = "SQU", 3000, "LFO:SHAP SQU")
        ' A square shape disables the amplitude field.
        Assert.False(UI(Function() Form.apLfoAmpl.Enabled))
        Click(Form.btnLfoStat)
        WaitFor(Function() Instrument.Query("LFO:STAT?") = "1", 3000, "LFO on")
        Click(Form.btnLfoStat)
        WaitFor(Function() Instrument.Query("LFO:STAT?") = "0", 3000, "LFO off")
    End Sub
    <Fact>
    Public Sub StatusPolling_ReferenceLockFollowsTheInstrument_WithoutTheDebugGui()
        Connect()
        ' Internal is checked first, so External is a real change.
        Check(Form.rbRefInt)
        Check(Form.rbRefExt)
        WaitFor(Function() Instrument.Query("ROSC:SOUR?") = "EXT", 3000, "ROSC:SOUR EXT")
        Instrument.Send("STAT:QUES:COND 32")
        ' The lock label follows the polled status alone, with no debug page open.
        WaitFor(Function() UI(Function() Form.lbllock.Text).Contains("Not"), 3000, "not locked")
        Instrument.Send("STAT:QUES:COND 0")
        WaitFor(Function() Not UI(Function() Form.lbllock.Text).Contains("Not"), 3000, "locked")
        Check(Form.rbRefInt)
        WaitFor(Function() Instrument.Query("ROSC:SOUR?") = "INT", 3000, "ROSC:SOUR INT")
    End Sub

    <Fact>
    Public Sub Pm_ShapesRateDeviationSourcesOnAndOff_FmIsBlockedMeanwhile()
        Connect()
        Check(Form.rbPmInt)
        EachShape("PM:INT:SHAP?", {(Form.rbPmRdShape, "RD"), (Form.rbPmRuShape, "RU"), (Form.rbPmSquShape, "SQU"), (Form.rbPmTriShape, "TRI"), (Form.rbPmSineShape, "SINE")})
        UI(Sub()
               Form.pmFreq.SetVal(3000, False)
               Form.apPmSensDev.SetVal(5, False) ' internal: the deviation
           End Sub)
        WaitFor(Function() Instrument.Query("PM:INT:FREQ?") = "3000" AndAlso Instrument.Query("PM:DEV?") = "5", 3000, "PM rate and deviation")
        Click(Form.btnPmStat)
        WaitFor(Function() Instrument.Query("PM:STAT?") = "1", 3000, "PM on")
        ' With PM on, the FM button is disabled.
        Assert.False(UI(Function() Form.btnFmStat.Enabled)) ' the conflict rules
        Check(Form.rbPmExt)
        WaitFor(Function() Instrument.Query("PM:SOUR?") = "EXT" AndAlso Instrument.Query("PM:STAT?") = "1", 3000, "PM:SOUR EXT, on again after the switch")
        ' With the external source, the same field sets the sensitivity instead of the deviation.
        UI(Sub() Form.apPmSensDev.SetVal(90, False)) ' external: the sensitivity
        WaitFor(Function() Instrument.Query("PM:SENS?") = "90", 3000, "PM:SENS")
        Check(Form.rbPmInt)
        WaitFor(Function() Instrument.Query("PM:SOUR?") = "INT", 3000, "PM:SOUR INT")
        Assert.Equal(5, UI(Function() Form.apPmSensDev.GetVal())) ' the deviation kept for the internal source
        Click(Form.btnPmStat)
        WaitFor(Function() Instrument.Query("PM:STAT?") = "0", 3000, "PM off")
        ' Turning PM off enables the FM button again.
        Assert.True(UI(Function() Form.btnFmStat.Enabled))
    End Sub

    <Fact>
    Public Sub Chirp_StartsAndStops_ASingleChirpEndsByItself()
        Connect()
        UI(Sub()
               ' The controls are set directly, so the chirp starts from continuous, immediate
               ' triggering with a finite chirp count.
               Form.rbTrigContOn.Checked = True
               Form.rbTrigSourImm.Checked = True
               Form.FrSwInf.Checked = True ' the frequency sweep's own count has no say here
               Form.chirpCountInf.Checked = False
           End Sub)
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "CHIR", 3000, "the chirp")
        ' A finite chirp count makes the chirp end by itself, which the instrument shows by
        ' returning to FIX.
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 8000, "the single chirp's end")
        Click(Form.btnChirpStart) ' the chirp flag stays set after the end: this press clears it
        Check(Form.rbTrigContOff)
        ' In single trigger mode the chirp keeps running until the second press stops it.
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "CHIR", 3000, "the chirp in single trigger mode")
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 3000, "the stopped chirp")
        Check(Form.rbTrigContOn)
    End Sub

    <Fact>
    Public Sub Chirp_CentreSpanTimeCountAndDirection_AreSentAndReadBack()
        Connect()
        Dim hz = Function(q As String) Double.Parse(Instrument.Query(q), Globalization.CultureInfo.InvariantCulture)
        UI(Sub()
               Form.ChirpFreqSpan.SetVal(200, True)
               Form.ChirpCenterFreq.SetVal(1000, False)
           End Sub)
        ' A centre of 1000 MHz and a span of 200 MHz give a start of 900 MHz and a stop of 1100
        ' MHz.
        WaitFor(Function() hz("FREQ:STAR?") = 900000000.0 AndAlso hz("FREQ:STOP?") = 1100000000.0, 3000, "start and stop from the centre")
        UI(Sub() Form.ChirpFreqSpan.SetVal(100, False))
        ' Changing only the span keeps the centre: 1000 ± 50 MHz.
        WaitFor(Function() hz("FREQ:STAR?") = 950000000.0 AndAlso hz("FREQ:STOP?") = 1050000000.0, 3000, "start and stop from the span")
        WaitFor(Function() Instrument.Count("FREQ:SPAN?") > 0 AndAlso UI(Function() Form.ChirpCenterFreq.GetVal()) = 1000, 3000, "the read-back centre")
        Dim ms = UI(Function() Form.chirTimeUnitSwitch.Text) = "ms"
        UI(Sub() Form.ChirpSweTime.SetVal(25, False))
        ' 25 in ms is 0.025 s, and in µs it is 0.000025 s.
        WaitFor(Function() hz("CHIR:TIME?") = If(ms, 0.025, 0.000025), 3000, "CHIR:TIME")
        Click(Form.chirTimeUnitSwitch) ' the number stays, the unit flips
        WaitFor(Function() hz("CHIR:TIME?") = If(ms, 0.000025, 0.025), 3000, "CHIR:TIME in the other unit")
        WaitFor(Function() UI(Function() Form.chirTimeUnitSwitch.Text = "ms") <> ms AndAlso UI(Function() Form.ChirpSweTime.GetVal()) = 25, 3000, "the read-back time")
        Check(Form.chirpCountInf, True)
        ' An infinite count sends INF and disables the count field.
        WaitFor(Function() Instrument.Query("CHIR:COUN?") = "INF", 3000, "CHIR:COUN INF")
        Assert.False(UI(Function() Form.chirpCount.Enabled))
        Check(Form.chirpCountInf, False)
        UI(Sub() Form.chirpCount.Value = 3)
        WaitFor(Function() Instrument.Query("CHIR:COUN?") = "3", 3000, "CHIR:COUN 3")
        Check(Form.chirpBiDir, True)
        Check(Form.chirpDirDown)
        ' Bidirectional with down is sent as DU. Clearing bidirectional leaves plain DOWN.
        WaitFor(Function() Instrument.Query("CHIR:DIR?") = "DU", 3000, "CHIR:DIR DU")
        Check(Form.chirpBiDir, False)
        WaitFor(Function() Instrument.Query("CHIR:DIR?") = "DOWN", 3000, "CHIR:DIR DOWN")
        Check(Form.chirpDirUp)
        WaitFor(Function() Instrument.Query("CHIR:DIR?") = "UP", 3000, "CHIR:DIR UP")
        UI(Sub() Form.ChirpCenterFreq.TypeDigit(3, 9)) ' 9000 MHz typed: held at the 6.1 GHz maximum
        ' The centre is held at 6100 MHz, and with the 100 MHz span the start becomes 6100 − 50 =
        ' 6050 MHz.
        WaitFor(Function() hz("FREQ:STAR?") = 6050000000.0, 3000, "start and stop from the highest centre")
        Assert.Equal(6100.0, UI(Function() Form.ChirpCenterFreq.GetVal()))
    End Sub

    <Fact>
    Public Sub Chirp_ASpanWiderThanItsField_IsHeldAtWhatItShows()
        Gui.Start()
        ' The link is dropped so the sweep can be set at the instrument before the next connection
        ' reads it.
        Disconnect()
        Instrument.Send("FREQ:STAR 100MHZ") ' the stand-in's own sweep: a span of 1900 MHz around 1050 MHz
        Instrument.Send("FREQ:STOP 2GHZ")
        Connect()
        Dim hz = Function(q As String) Double.Parse(Instrument.Query(q), Globalization.CultureInfo.InvariantCulture)
        ' The centre is read back as (100 + 2000) / 2 = 1050 MHz.
        Assert.Equal(1050.0, UI(Function() Form.ChirpCenterFreq.GetVal()))
        ' The field holds at most 999.999, so a 1900 MHz span is shown at that limit.
        Assert.Equal(999.999, UI(Function() Form.ChirpFreqSpan.GetVal()))
        Reveal(Form.ChirpFreqSpan)
        ' Typing 1 into that digit turns 999.999 into 199.999. The span then goes out as 1050 ±
        ' 99.9995 MHz, giving a start of 950.0005 MHz and a stop of 1149.9995 MHz.
        UI(Sub() Form.ChirpFreqSpan.TypeDigit(2, 1))
        WaitFor(Function() hz("FREQ:STAR?") = 950000500.0 AndAlso hz("FREQ:STOP?") = 1149999500.0, 3000, "a span of 199.999 MHz")
    End Sub

    <Fact>
    Public Sub VorAndIls_StartAndStopATestMode_ManualValuesAreSentAndReadBack()
        Connect()
        Check(Form.rbVorNorth)
        Click(Form.btnVORstart)
        WaitFor(Function() Instrument.Query("VOR?") = "1" AndAlso Instrument.Query("VOR:TEST?") = "NORTH", 3000, "VOR north")
        Click(Form.btnVORstart)
        WaitFor(Function() Instrument.Query("VOR?") = "0", 3000, "VOR off")
        Check(Form.rbIlsLoc)
        Check(Form.rbLocCenterline)
        Click(Form.ILSstart)
        WaitFor(Function() Instrument.Query("ILS:LOC?") = "1" AndAlso Instrument.Query("ILS:LOC:TEST?") = "DDM0", 3000, "ILS localizer centre line")
        Click(Form.ILSstart)
        WaitFor(Function() Instrument.Query("ILS:LOC?") = "0", 3000, "ILS off")
        Check(Form.rbVorMan)
        ' The manual VOR mode enables its value fields.
        Assert.True(UI(Function() Form.Apc_VorAm0.Enabled))
        UI(Sub()
               Form.Apc_VorAm0.SetVal(45, False)
               Form.Apc_VorBear.SetVal(90, False) ' sent in radians
           End Sub)
        ' 45 percent is sent as 0.45, and 90 degrees as π/2 radians, compared within 1e-6.
        WaitFor(Function() Instrument.Query("VOR:AM0?") = "0.45" AndAlso Math.Abs(Double.Parse(Instrument.Query("VOR:BEAR?"), Globalization.CultureInfo.InvariantCulture) - Math.PI / 2) < 0.000001, 3000, "the manual VOR values")
        ' The bearing is converted back to degrees when it is read.
        WaitFor(Function() Math.Abs(UI(Function() Form.Apc_VorBear.GetVal()) - 90) < 0.001, 3000, "the bearing read back in degrees")
        Check(Form.rbLocMan)
        UI(Sub() Form.Apc_IlsAm1.SetVal(20, False))
        ' 20 percent goes out as 0.2.
        WaitFor(Function() Instrument.Query("ILS:LOC:AM1?") = "0.2", 3000, "the manual localizer 150 Hz depth")
    End Sub
End Class

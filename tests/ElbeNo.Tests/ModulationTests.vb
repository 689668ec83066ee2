''' <summary>J37, J39-J44, J46-J48: modulation, reference channel 2, trigger and LF output.</summary>
<Collection("GUI")>
Public Class ModulationTests

    <Fact>
    Public Sub Pulse_WidthJumpIsRereadWhenAccepted_FallsBackWhenRefused_UnitsSwitch()
        Connect()
        Check(Form.rbPSelectNorm)
        Dim unit = UI(Function() Form.pulmWidSwitch.Text)
        Dim u = If(unit = "ms", " MS", " US")
        Dim scale = If(unit = "ms", 0.001, 0.000001)
        UI(Sub() Form.Appulsewidth1.SetVal(5, False))
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT:JUMP 5" & u) = 1, 3000, "the JUMP")
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT?") > 0, 3000, "the re-read")
        Settle()
        Dim plain = Instrument.Count("PULM:INT:WIDT 7")
        Instrument.Send("SIM:ERR -222,""Data out of range""")
        UI(Sub() Form.Appulsewidth1.SetVal(7, False))
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT 7" & u) = plain + 1, 3000, "the plain command after a refused JUMP")
        Assert.Equal(7 * scale, Double.Parse(Instrument.Query("PULM:INT:WIDT?"), Globalization.CultureInfo.InvariantCulture), 12)
        Click(Form.pulmWidSwitch)
        Assert.NotEqual(unit, UI(Function() Form.pulmWidSwitch.Text))
        WaitFor(Function() Instrument.Count("PULM:INT:WIDT 7" & If(u = " MS", " US", " MS")) = 1, 3000, "the value in the other unit")
    End Sub

    <Fact>
    Public Sub Am_OnSendsSourceRateDepthAsPercentAndReadsBackAFraction_StatusBitsWarn()
        Connect()
        Check(Form.rbAmSourInt)
        UI(Sub() Form.apAmDept.SetVal(40, True))
        Click(Form.btnAMStat)
        WaitFor(Function() Instrument.Query("AM:STAT?") = "1", 3000, "AM on")
        Assert.Equal("0.4", Instrument.Query("AM:DEPT?"))
        Assert.Equal("INT", Instrument.Query("AM:SOUR?"))
        Instrument.Send("STAT:QUES:MOD:COND 16")
        Instrument.Send("STAT:QUES:COND 128")
        WaitFor(Function() UI(Function() Form.lblQuesModAm.Text).Contains("decrease output"), 3000, "the AM depth warning")
        Instrument.Send("STAT:QUES:COND 0")
        WaitFor(Function() UI(Function() Form.lblQuesModAm.Text) = "", 3000, "the warning cleared")
        Click(Form.btnAMStat)
        WaitFor(Function() Instrument.Query("AM:STAT?") = "0", 3000, "AM off")
    End Sub

    <Fact>
    Public Sub Fm_OnAndOff_WithExternalDcSource()
        Connect()
        Check(Form.rbFmpmSourExt)
        Check(Form.rbFmCoupDc)
        Click(Form.btnFmStat)
        WaitFor(Function() Instrument.Query("FM:STAT?") = "1", 3000, "FM on")
        Assert.Equal("EXT", Instrument.Query("FM:SOUR?"))
        Click(Form.btnFmStat)
        WaitFor(Function() Instrument.Query("FM:STAT?") = "0", 3000, "FM off")
        Check(Form.rbFmpmSourInt)
    End Sub

    <Fact>
    Public Sub Trigger_SourcesSlopesApplyOutputArmAndTrigger()
        Connect()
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
        Assert.Equal("256", UI(Function() Form.tbTrigECO.Text))
        Check(Form.rbTrigOutGate)
        WaitFor(Function() Instrument.Query("TRIG:OUTP:MODE?") = "GATE", 3000, "TRIG:OUTP:MODE")
        Dim init = Instrument.Count("INIT")
        Check(Form.rbTrigContOff) ' single: Arm is enabled
        Click(Form.btnInitImm)
        WaitFor(Function() Instrument.Count("INIT") > init, 3000, "INIT")
        Check(Form.rbTrigSourBus) ' bus: Trigger is enabled
        Dim bare = Function() Instrument.Count("TRIG") - Instrument.Count("TRIG:")
        Dim trig = bare()
        Click(Form.btnTrig)
        WaitFor(Function() bare() = trig + 1, 3000, "TRIG")
        Check(Form.rbTrigContOn)
        Check(Form.rbTrigSourImm)
        Check(Form.rbTrigOutNorm)
    End Sub

    <Fact>
    Public Sub LfOutput_SourceShapeAndOnOff()
        Connect()
        Check(Form.rbLfoShapSqu)
        WaitFor(Function() Instrument.Query("LFO:SHAP?") = "SQU", 3000, "LFO:SHAP SQU")
        Assert.False(UI(Function() Form.apLfoAmpl.Enabled))
        Click(Form.btnLfoStat)
        WaitFor(Function() Instrument.Query("LFO:STAT?") = "1", 3000, "LFO on")
        Click(Form.btnLfoStat)
        WaitFor(Function() Instrument.Query("LFO:STAT?") = "0", 3000, "LFO off")
    End Sub
    <Fact>
    Public Sub StatusPolling_ReferenceLockFollowsTheInstrument_WithoutTheDebugGui()
        Connect()
        Check(Form.rbRefInt)
        Check(Form.rbRefExt)
        WaitFor(Function() Instrument.Query("ROSC:SOUR?") = "EXT", 3000, "ROSC:SOUR EXT")
        Instrument.Send("STAT:QUES:COND 32")
        WaitFor(Function() UI(Function() Form.lbllock.Text).Contains("Not"), 3000, "not locked")
        Instrument.Send("STAT:QUES:COND 0")
        WaitFor(Function() Not UI(Function() Form.lbllock.Text).Contains("Not"), 3000, "locked")
        Check(Form.rbRefInt)
        WaitFor(Function() Instrument.Query("ROSC:SOUR?") = "INT", 3000, "ROSC:SOUR INT")
    End Sub

    <Fact>
    Public Sub Pm_OnAndOff_FmIsBlockedMeanwhile()
        Connect()
        Check(Form.rbPmExt, False)
        Click(Form.btnPmStat)
        WaitFor(Function() Instrument.Query("PM:STAT?") = "1", 3000, "PM on")
        Assert.False(UI(Function() Form.btnFmStat.Enabled)) ' the conflict rules
        Click(Form.btnPmStat)
        WaitFor(Function() Instrument.Query("PM:STAT?") = "0", 3000, "PM off")
        Assert.True(UI(Function() Form.btnFmStat.Enabled))
    End Sub

    <Fact>
    Public Sub Chirp_StartsAndStops_ASingleChirpEndsByItself()
        Connect()
        UI(Sub()
               Form.rbTrigContOn.Checked = True
               Form.rbTrigSourImm.Checked = True
               Form.FrSwInf.Checked = False
           End Sub)
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "CHIR", 3000, "the chirp")
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 8000, "the single chirp's end")
        Click(Form.btnChirpStart) ' the chirp flag stays set after the end: this press clears it
        Check(Form.rbTrigContOff)
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "CHIR", 3000, "the chirp in single trigger mode")
        Click(Form.btnChirpStart)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 3000, "the stopped chirp")
        Check(Form.rbTrigContOn)
    End Sub

    <Fact>
    Public Sub VorAndIls_StartAndStopATestMode()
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
    End Sub
End Class

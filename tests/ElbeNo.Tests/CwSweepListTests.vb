Imports System.IO

''' <summary>CW, sweeps and lists.</summary>
<Collection("GUI")>
Public Class CwSweepListTests

    <Fact>
    Public Sub CwFrequency_IsSentFollowsThePollAndRereadsFmPmMaxima()
        Connect()
        ' Counts the FM:DEV? MAX queries before the change, so the later assertion can prove that
        ' a frequency change makes the program query the maxima again.
        Dim maxima = Instrument.Count("FM:DEV? MAX")
        StepField(Form.Apfreq1, 9, 1)
        ' FREQ? answers in whole hertz, so the field's value goes through CLng and CStr before the
        ' comparison; for example, 1000000000.0 becomes "1000000000".
        WaitFor(Function() Instrument.Query("FREQ?") = CStr(CLng(UI(Function() Form.Apfreq1.GetVal()))), 3000, "FREQ")
        Assert.True(Instrument.Count("FM:DEV? MAX") > maxima)
        Instrument.Send("FREQ 4.25GHZ")
        ' FREQ 4.25GHZ, set on the instrument, must come back through the poll as 4250000000.0 Hz.
        WaitFor(Function() UI(Function() Form.Apfreq1.GetVal()) = 4250000000.0, 3000, "the polled frequency")
    End Sub

    <Fact>
    Public Sub Power_UnleveledBitShowsTheLabel_LowNoiseSwitchesDecimals()
        Connect()
        ' The test uses a questionable-condition value of 8 to raise the unleveled state, and a
        ' value of 0 must clear the label again.
        Instrument.Send("STAT:QUES:COND 8")
        WaitFor(Function() UI(Function() Form.lblQuesPow.Text) = "UNLEVELED", 3000, "UNLEVELED")
        Instrument.Send("STAT:QUES:COND 0")
        WaitFor(Function() UI(Function() Form.lblQuesPow.Text) = "", 3000, "UNLEVELED gone")
        Check(Form.cbLoNoise, True)
        WaitFor(Function() Instrument.Query("POW:ALC:LOWN?") = "1", 3000, "POW:ALC:LOWN ON")
        ' Read while low noise is on. The final assertion expects 3 fractional digits then and 2
        ' once it is off.
        Dim on3 = UI(Function() Form.Appwr1.DigitsFrac)
        Check(Form.cbLoNoise, False)
        WaitFor(Function() Instrument.Query("POW:ALC:LOWN?") = "0", 3000, "POW:ALC:LOWN OFF")
        Assert.Equal({3, 2}, {on3, UI(Function() Form.Appwr1.DigitsFrac)})
    End Sub

    <Fact>
    Public Sub Phase_IsSentInDegrees()
        Connect()
        UI(Sub() Form.Apphase1.SetVal(12.5, False))
        ' 12.5 degrees must reach the instrument unchanged, as the PHAS:ADJ? answer 12.5.
        WaitFor(Function() Instrument.Query("PHAS:ADJ?") = "12.5", 3000, "PHAS:ADJ")
    End Sub

    <Fact>
    Public Sub RfButtons_SwitchTheOutputAndShowThePolledState()
        Connect()
        ' Set on the instrument so that the label first shows RF OFF through polling. Each click
        ' then sends the state the label does not show.
        Instrument.Send("OUTP:STAT OFF")
        WaitFor(Function() UI(Function() Form.btnrfonoff.Text) = "RF OFF", 3000, "RF OFF")
        Click(Form.btnrfonoff)
        WaitFor(Function() Instrument.Query("OUTP:STAT?") = "1", 3000, "OUTP:STAT ON")
        WaitFor(Function() UI(Function() Form.btnrfonoff.Text) = "RF ON", 3000, "RF ON shown")
        Click(Form.btnrfonoff)
        WaitFor(Function() Instrument.Query("OUTP:STAT?") = "0", 3000, "OUTP:STAT OFF")
    End Sub

    <Fact>
    Public Sub ModOnOff_TurnsTheActiveModulationOffAndOn()
        Connect()
        ' Selects the normal pulse mode, so btnmod switches pulse modulation and PULM:STAT tracks
        ' it.
        Check(Form.rbPSelectNorm)
        Click(Form.btnmod)
        WaitFor(Function() Instrument.Query("PULM:STAT?") = "1", 3000, "PULM:STAT ON")
        ' btnModAll turns the running modulation off, and a second press brings the same one back.
        ' PULM:STAT therefore goes 1, 0, 1 before btnmod turns it off.
        Click(Form.btnModAll)
        WaitFor(Function() Instrument.Query("PULM:STAT?") = "0", 3000, "modulations off")
        Click(Form.btnModAll)
        WaitFor(Function() Instrument.Query("PULM:STAT?") = "1", 3000, "modulations on again")
        Click(Form.btnmod)
        WaitFor(Function() Instrument.Query("PULM:STAT?") = "0", 3000, "PULM:STAT OFF")
    End Sub

    ''' <summary>
    ''' Fills the frequency sweep settings in one call on the form: the given dwell, 21 points,
    ''' logarithmic spacing and a continuous trigger from the immediate source. The auto delay is
    ''' unchecked and the off time is 0.
    ''' </summary>
    Private Sub SetFreqSweep(dwellMs As String, repeat As String, infinite As Boolean)
        UI(Sub()
               Form.cbSweDelAuto_tbFreq.Checked = False
               Form.FrSwOffT.Text = "0"
               Form.FrSwDwTi.Text = dwellMs
               Form.FrSwPo.Text = "21"
               Form.FrSwRep.Text = repeat
               Form.FrSwInf.Checked = infinite
               Form.rblog.Checked = True
               Form.rbTrigContOn.Checked = True
               Form.rbTrigSourImm.Checked = True
           End Sub)
    End Sub

    <Fact>
    Public Sub FrequencySweep_SingleEndsByItself_ContinuousStopsOnASecondPress_TooShortIsRefused()
        Connect()
        ' A dwell of 0.01 with an off time of 0 gives a sum below the program's minimum, so the
        ' sweep is refused with a message.
        SetFreqSweep("0.01", "1", False)
        Click(Form.btnsweep)
        Assert.Contains("ON + OFF time must be at least", Answer())
        SetFreqSweep("10", "1", False)
        Click(Form.btnsweep)
        ' 10 ms dwell over 21 points. The instrument must report SWE mode, with the LOG spacing
        ' and the 21 points as set.
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "SWE", 5000, "the sweep")
        Assert.Equal("LOG", Instrument.Query("SWE:SPAC?"))
        Assert.Equal("21", Instrument.Query("SWE:POIN?"))
        ' A single sweep stops on its own: the button must leave ON within 8 s, and the frequency
        ' returns to FIX.
        WaitFor(Function() UI(Function() Form.btnsweep.Text) <> "ON", 8000, "the single sweep's end")
        Assert.Equal("FIX", Instrument.Query("FREQ:MODE?"))
        SetFreqSweep("10", "1", True)
        Click(Form.btnsweep)
        ' With FrSwInf checked the count is sent as INF, so this sweep does not end by itself.
        WaitFor(Function() Instrument.Query("SWE:COUN?") = "INF" AndAlso Instrument.Query("FREQ:MODE?") = "SWE", 5000, "the endless sweep")
        NextPoll(n:=3) ' longer than a single sweep of the instrument
        ' After polls spanning more than one pass, the button must still read ON.
        Assert.Equal("ON", UI(Function() Form.btnsweep.Text))
        Click(Form.btnsweep)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 5000, "the stopped sweep")
        ' Unchecks the endless sweep so that later sweeps in this class start as single ones.
        UI(Sub() Form.FrSwInf.Checked = False)
    End Sub

    <Fact>
    Public Sub PowerSweep_StartIsReadOnTheFirstConnection_SingleEndsByItself()
        Gui.Start()
        Disconnect()
        Instrument.Send("POW:STAR -20")
        UI(Sub() Form.apPowStar.MinVal = 0) ' the designer's range, as a run's first connection finds it
        Connect()
        ' The instrument's start of -20 lies below the MinVal of 0, yet the field shows -20. So
        ' the first connection widens the range before the value is read.
        Assert.Equal(-20.0, UI(Function() Form.apPowStar.GetVal()))
        UI(Sub()
               Form.apPowStar.SetVal(-10.5, True)
               Form.apPowStop.SetVal(5, True)
               Form.PwSwDwTi.Text = "10"
               Form.PwSwPo.Text = "5"
               Form.PwSwRep.Text = "1"
               Form.PwSwInf.Checked = False
               Form.cbSweDelAuto_tbPow.Checked = True
               Form.rbTrigContOn.Checked = True
               Form.rbTrigSourImm.Checked = True
           End Sub)
        ' Auto delay, 10 dwell, 5 points from -10.5 to 5 and a repeat of 1 make a single power
        ' sweep, which must end by itself within 8 s.
        Click(Form.btnpsweep)
        WaitFor(Function() Instrument.Query("POW:MODE?") = "SWE", 5000, "the power sweep")
        ' -10.5 must arrive exactly as it was set in the field.
        Assert.Equal("-10.5", Instrument.Query("POW:STAR?"))
        WaitFor(Function() UI(Function() Form.btnpsweep.Text) <> "ON", 8000, "the sweep's end")
        Assert.Equal("FIX", Instrument.Query("POW:MODE?"))
    End Sub

    ''' <summary>
    ''' Writes the lines to a fresh temp file on each call. The "N" format gives the GUID as 32 hex
    ''' digits without hyphens, so names differ between calls. The files stay in the temp folder.
    ''' </summary>
    Private Function TempCsv(ParamArray lines As String()) As String
        Dim f = Path.Combine(Path.GetTempPath(), "elbeno-list-" & Guid.NewGuid().ToString("N") & ".csv")
        File.WriteAllLines(f, lines)
        Return f
    End Function

    <Fact>
    Public Sub SendListToRam_CountsThePoints_AMalformedLineIsReported()
        Connect()
        Click(Form.btnLsweepSend)
        ' Each line uses a different separator (';', ',' and ':'), and all three must count,
        ' giving 3 points in RAM.
        ChooseFile(TempCsv("1000000000;-10;0.01;0.001", "2000000000,-5,0.01,0.001", "3000000000:0:0.01:0.001"))
        WaitFor(Function() Instrument.Query("LIST:CURR:POIN?") = "3", 5000, "three points in RAM")
        Click(Form.btnLsweepSend)
        ' A second line that is not numbers rejects the whole file: the message shows, and RAM
        ' keeps the 3 points of the previous send.
        ChooseFile(TempCsv("1000000000;-10;0.01;0.001", "fast;loud;x;y"))
        Assert.Contains("Error in list file", Answer())
        Assert.Equal("3", Instrument.Query("LIST:CURR:POIN?"))
    End Sub

    <Fact>
    Public Sub ListSweep_EmptyRamAsks_StartsAndStopsWithFrequencyAndPower()
        Connect()
        ' An empty definite-length block: '#', then one digit giving how many digits the length
        ' has, then the length 0. RAM therefore holds no points.
        Instrument.Send("MEM:FILE:LIST:WRITE" & vbLf & "#10")
        Check(Form.cbFreqModeList, True)
        Check(Form.cbPowModeList, True)
        Click(Form.btnLsweep)
        ' Answering No to the empty-list question must leave the list sweep off.
        Assert.Contains("Start List anyway?", Answer(DialogResult.No))
        Assert.NotEqual("ON", UI(Function() Form.btnLsweep.Text))
        Dim pts = "1e9;0;0.01;0" & vbLf & "2e9;0;0.01;0" & vbLf
        ' Each point line is 12 characters plus vbLf, 13 in all, so pts.Length is 26 and the
        ' header becomes "#226". The fixed "#2" holds only while the length stays between 10 and
        ' 99.
        Instrument.Send("MEM:FILE:LIST:WRITE" & vbLf & "#2" & pts.Length & pts)
        Click(Form.btnLsweep)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "LIST" AndAlso Instrument.Query("POW:MODE?") = "LIST", 5000, "the list sweep")
        Assert.Equal("ON", UI(Function() Form.btnLsweep.Text))
        Click(Form.btnLsweep)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 5000, "the stopped list")
        ' With power list unchecked, the next start puts only the frequency into LIST and leaves
        ' POW:MODE at FIX.
        Check(Form.cbPowModeList, False)
        Click(Form.btnLsweep)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "LIST", 5000, "the frequency list")
        Assert.Equal("FIX", Instrument.Query("POW:MODE?"))
        Click(Form.btnLsweep)
        WaitFor(Function() Instrument.Query("FREQ:MODE?") = "FIX", 5000, "stopped again")
    End Sub

    <Fact>
    Public Sub ListEditor_OpenSendGetSaveAndTheListMemory()
        Connect()
        ' Empties the list memory first, so the FIRST queries below see only names that this test
        ' stores.
        Instrument.Send("MEM:FILE:LIST:DEL ALL")
        Click(Form.btnListEditor)
        Dim ed = Window(Of ElbeNo.APSINListEditor)()
        Click(ed.btnListOpen)
        ChooseFile(TempCsv("1000000000,-10,0.01,0.001", "2000000000,-5,0.01,0.001"))
        Assert.Equal(3, UI(Function() ed.dgvListEdit.Rows.Count)) ' two points and the new-entry row
        Click(ed.btnListSend)
        WaitFor(Function() Instrument.Query("LIST:CURR:POIN?") = "2", 5000, "two points in RAM")
        ' The rows are cleared first, so the three rows counted next can only come from the RAM
        ' list read back.
        UI(Sub() ed.dgvListEdit.Rows.Clear())
        Click(ed.btnListRecv)
        WaitFor(Function() UI(Function() ed.dgvListEdit.Rows.Count) = 3, 5000, "the RAM list read back")
        ' Row 1 is the second point, 2 GHz, read back from the instrument and parsed with the
        ' program's own APConv.StrToD.
        Assert.Equal(2000000000.0, ElbeNo.APConv.StrToD(CStr(UI(Function() ed.dgvListEdit.Rows(1).Cells(0).Value))))
        UI(Sub() ed.txtFileName.Text = "alpha")
        Click(ed.btnListStorFile)
        ' StorFile stores the editor's list under the typed name. btnListStor below stores the RAM
        ' list instead, seen as exactly one MEM:FILE:LIST:STOR "beta".
        WaitFor(Function() Instrument.Query("MEM:FILE:LIST? FIRST") = """alpha""", 5000, "the stored list")
        UI(Sub() ed.txtFileName.Text = "beta")
        Click(ed.btnListStor)
        WaitFor(Function() Instrument.Count("MEM:FILE:LIST:STOR ""beta""") = 1, 5000, "the list stored from RAM")
        WaitFor(Function() UI(Function() ed.lbMemList.Items.Count) = 2, 5000, "both names listed")
        ' Index 0 is alpha, so deleting it leaves beta first. DelAll then leaves FIRST answering
        ' an empty quoted name.
        UI(Sub() ed.lbMemList.SelectedIndex = 0)
        Click(ed.btnListDel)
        WaitFor(Function() Instrument.Query("MEM:FILE:LIST? FIRST") = """beta""", 5000, "alpha deleted")
        Click(ed.BtnListDelAll)
        WaitFor(Function() Instrument.Query("MEM:FILE:LIST? FIRST") = """""", 5000, "all deleted")
        Dim csv = TempCsv("1500000000,-7,0.01,0.001")
        UI(Sub() ed.ListSendFileToMem(csv)) ' a user file stored as a list named after it
        WaitFor(Function() Instrument.Query("MEM:FILE:LIST? FIRST") = """" & Path.GetFileNameWithoutExtension(csv) & """", 5000, "the list named after the file")
        Dim saved = Path.Combine(Path.GetTempPath(), "elbeno-saved-" & Guid.NewGuid().ToString("N") & ".csv")
        ' With the colon separator chosen, the saved file's first line must hold ':'. Its two
        ' lines match the two points read back into the editor.
        Check(ed.rbColon)
        Click(ed.btnListSave)
        ChooseFile(saved)
        Assert.Equal(2, File.ReadAllLines(saved).Length)
        Assert.Contains(":", File.ReadAllLines(saved)(0))
        UI(Sub() ed.Close())
    End Sub

    <Fact>
    Public Sub DualChannel_FrequenciesPhasesLocksAndSync()
        ' The serial given makes the second StandIn a two-channel model. dual is its handle for
        ' checking each channel's setting directly.
        ConnectedToSecond("111-005000004-0001", Sub(dual)
                                                    Assert.True(UI(Function() Form.tabs.TabPages.Contains(Form.tbCW2)))
                                                    UI(Sub() Form.apfreq1b.SetVal(2000000000.0, False))
                                                    WaitFor(Function() dual.Query("FREQ?") = "2000000000", 3000, "channel 1")
                                                    UI(Sub() Form.apfreq2.SetVal(1900000000.0, False))
                                                    WaitFor(Function() dual.Query("SOUR2:FREQ?") = "1900000000", 3000, "channel 2")
                                                    UI(Sub() Form.Apphase2.SetVal(45, False))
                                                    WaitFor(Function() dual.Query("SOUR2:PHAS:ADJ?") = "45", 3000, "channel 2 phase")
                                                    Check(Form.cbFreqLock, True) ' offset 100 MHz
                                                    UI(Sub() Form.apfreq1b.SetVal(2500000000.0, False))
                                                    ' The expected value keeps the 100 MHz gap between
                                                    ' the channels' earlier settings, 2000 and 1900 MHz:
                                                    ' 2500 MHz on channel 1 gives 2400 MHz on channel 2.
                                                    WaitFor(Function() dual.Query("SOUR2:FREQ?") = "2400000000", 3000, "channel 2 following at its offset")
                                                    Dim min2 = UI(Function() Form.apfreq2.MinVal)
                                                    UI(Sub() Form.apfreq1b.SetVal(min2 + 1000, False)) ' channel 2 would fall below its range
                                                    ' The refused change must leave channel 1 at 2.5
                                                    ' GHz, both on the form and on the instrument, after
                                                    ' a poll.
                                                    NextPoll(dual)
                                                    Assert.Equal(2500000000.0, UI(Function() Form.apfreq1b.GetVal()))
                                                    Assert.Equal("2500000000", dual.Query("FREQ?"))
                                                    Check(Form.cbFreqLock, False)
                                                    ' With the lock off, sync copies channel 1's
                                                    ' 2500000000 Hz to channel 2.
                                                    Click(Form.btnFreqSync)
                                                    WaitFor(Function() dual.Query("SOUR2:FREQ?") = "2500000000", 3000, "channel 2 synced")
                                                End Sub)
    End Sub
End Class

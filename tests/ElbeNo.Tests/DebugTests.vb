Imports System.Drawing
Imports System.IO
Imports System.Reflection

''' <summary>
''' The debug tab "X" and the status polling. The debug GUI is entered as the program
''' enters it at its start: from its own stored state (tool/lastTab in gui_defaults.gds, written
''' here), read by lookForDebugMode. F3 leaves it again.
''' </summary>
<Collection("GUI")>
Public Class DebugTests
    Implements IClassFixture(Of DebugGui)

    ''' <summary>
    ''' Runs a test body on the debug GUI that the DebugGui fixture entered. Connect and the tab
    ''' check first make sure the session and the tab are still there.
    ''' </summary>
    Private Shared Sub WithDebugGui(body As Action)
        Connect()
        Assert.True(UI(Function() Form.tabs.TabPages.Contains(Form.TabPageDebug)))
        body()
    End Sub

    <Fact>
    Public Sub DirectAndInteractiveScpi_SendReadQuery()
        WithDebugGui(Sub()
                         ' TextBox9 holds a raw command that is sent as it stands. FREQ? then
                         ' answers in hertz, so 3.5 GHz reads as 3500000000.
                         UI(Sub() Form.TextBox9.Text = "FREQ 3.5GHZ")
                         Click(Form.btnDebugSendCmd)
                         WaitFor(Function() Instrument.Query("FREQ?") = "3500000000", 3000, "the direct command")
                         UI(Sub() Form.tbCommand.Text = "*IDN?")
                         Click(Form.btnQuery)
                         ' The *IDN? reply carries the main instrument's serial, shown in
                         ' tbAnswer.
                         WaitFor(Function() UI(Function() Form.tbAnswer.Text).Contains("111-005000011-0001"), 3000, "the query answer")
                         UI(Sub() Form.tbCommand.Text = "POW -7")
                         Click(Form.btnSend)
                         WaitFor(Function() Instrument.Query("POW?") = "-7", 3000, "the sent line")
                         Click(Form.btnPolldis) ' a read takes the next reply, so polling pauses first
                         UI(Sub() Form.tbCommand.Text = "POW?")
                         Click(Form.btnSend)
                         Click(Form.btnRead)
                         WaitFor(Function() UI(Function() Form.tbAnswer.Text) = "-7", 3000, "the read reply")
                         Click(Form.btnRead) ' nothing left to read
                         ' The longest wait in this body, because Read Failed shows only once the
                         ' read gives up.
                         WaitFor(Function() UI(Function() Form.tbAnswer.Text) = "Read Failed", 8000, "the failed read")
                         ' The same button resumes the polling paused above, so later tests find
                         ' it running.
                         Click(Form.btnPolldis)
                     End Sub)
    End Sub

    <Fact>
    Public Sub PausePolling_StopsAndResumesTheStatusQueries_ReadoutsShow()
        WithDebugGui(Sub()
                         WaitFor(Function() UI(Function() Form.lblctmp.Text).Contains("41.5"), 5000, "the controller temperature")
                         ' 8192 / 16383 × 5 V = 2.50015 V, shown with four decimals as 2.5002 V.
                         WaitFor(Function() UI(Function() Form.lblADCVal.Text) = "2.5002 V", 5000, "the ADC value (8192 of 16383 at 5 V)")
                         Instrument.Send("DIAG:ATT 12")
                         Instrument.Send("DIAG:BATT 7")
                         ' 7 V must fill the battery bar to 500000 with the label's back colour
                         ' Transparent. 4.5 V must then mark the label OrangeRed and empty the
                         ' bar.
                         WaitFor(Function() UI(Function() Form.lblBatteryVoltage.Text = "7.000 V" AndAlso Form.pbBattery.Value = 500000), 5000, "the battery at half its bar")
                         Assert.Equal(Color.Transparent, UI(Function() Form.lblBatteryVoltage.BackColor))
                         Instrument.Send("DIAG:BATT 4.5")
                         WaitFor(Function() UI(Function() Form.lblBatteryVoltage.BackColor = Color.OrangeRed AndAlso Form.pbBattery.Value = 0), 5000, "a low battery marked")
                         ' The step attenuator value comes from the DIAG:ATT 12 sent above and is
                         ' read by the status polling.
                         Assert.Equal("Step Attenuator Tax = 12", UI(Function() Form.lblTaxVal.Text))
                         Click(Form.btnPolldis)
                         ' Waiting until apc is no longer busy lets polls already queued go out
                         ' before the count, so only a new poll could change it.
                         WaitFor(Function() Not UI(Function() Form.apc.Busy), 3000, "the queued polls sent")
                         Dim n = Instrument.Count("OUTP:STAT?")
                         Settle(1000) ' three poll periods, in which no poll may come
                         Assert.Equal(n, Instrument.Count("OUTP:STAT?"))
                         Click(Form.btnPolldis)
                         NextPoll() ' polling again
                     End Sub)
    End Sub

    <Fact>
    Public Sub PollSystErr_ShowsTheInstrumentsErrors_NoStopsIt()
        WithDebugGui(Sub()
                         Check(Form.cbPollSystErr, True)
                         ' SIM:ERR puts an entry into the instrument's error queue. The SYST:ERR
                         ' polling then shows it and asks whether to go on.
                         Instrument.Send("SIM:ERR -113,""Undefined header""")
                         Dim shown = Answer(DialogResult.No)
                         Assert.Contains("-113,""Undefined header""", shown)
                         Assert.Contains("Continue SYST:ERR-polling?", shown)
                         ' Answering No must uncheck the polling box. The queue must be empty
                         ' afterwards, answering 0,"No error".
                         WaitFor(Function() Not UI(Function() Form.cbPollSystErr.Checked), 3000, "the error queue polling stopped")
                         Assert.Equal("0,""No error""", Instrument.Query("SYST:ERR?")) ' drained by the program
                     End Sub)
    End Sub

    <Fact>
    Public Sub SerialNumberAlcAndExternalAttenuatorStagesAndLines_AreSent()
        WithDebugGui(Sub()
                         UI(Sub()
                                Form.tbSerialNo_a.Text = "111"
                                Form.tbSerialNo_b.Text = "005000011"
                                Form.tbSerialNo_c.Text = "0002"
                            End Sub)
                         ' DIAG:SN carries the current serial, ending in 0001, and then the new
                         ' one built from the three boxes, separated by a comma.
                         Click(Form.btnDbgSendSerialno)
                         WaitFor(Function() Instrument.Count("DIAG:SN 111-005000011-0001,111-005000011-0002") = 1, 3000, "DIAG:SN")
                         Instrument.Send("POW:ALC ON") ' so that OFF shows (an unset key answers 0)
                         Click(Form.btnPowAlcDebug)
                         WaitFor(Function() Instrument.Query("POW:ALC?") = "0", 3000, "POW:ALC OFF")
                         Click(Form.btnPowAlcDebug)
                         WaitFor(Function() Instrument.Query("POW:ALC?") = "1", 3000, "POW:ALC ON")
                         Check(Form.cbEattLineA, True)
                         ' Button2 sends the external attenuator lines as cbEattLineA sets them.
                         Click(Form.Button2)
                         WaitFor(Function() Instrument.Count("DIAG:EATT:LINE 1") > 0, 3000, "DIAG:EATT:LINE")
                         Check(Form.cbEattB, True)
                         Check(Form.cbEattD, True)
                         ' Apply sends B and D together, which the instrument must record as
                         ' exactly one tae=10/.
                         Click(Form.btnEattApply)
                         WaitFor(Function() Instrument.Count("tae=10/") = 1, 3000, "the stages B and D")
                         Check(Form.cbEattImm, True) ' each stage is then sent at once
                         Check(Form.cbEattA, True)
                         WaitFor(Function() Instrument.Count("tae=11/") = 1, 3000, "stage A at once")
                         ' Immediate mode comes first in the loop, so clearing the stages after it
                         ' does not send each one at once. Everything is left unchecked for the
                         ' fixture's later tests.
                         For Each c In {Form.cbEattImm, Form.cbEattA, Form.cbEattB, Form.cbEattD, Form.cbEattLineA}
                             Check(c, False)
                         Next
                     End Sub)
    End Sub

    <Fact>
    Public Sub CalibrationTableAndSynthesizerLut_UploadAsBlocks_TableDownloadsIntoAFile_RawBlocksToo()
        WithDebugGui(Sub()
                         Dim table = Path.GetTempFileName()
                         ' The expected SIM:BLOB? prefixes match the files' character counts:
                         ' "0;1;2" plus vbLf twice is 12, and "9;9" plus vbLf below is 4.
                         File.WriteAllText(table, "0;1;2" & vbLf & "3;4;5" & vbLf)
                         Click(Form.btnCalUpload)
                         ChooseFile(table)
                         WaitFor(Function() Instrument.Query("SIM:BLOB? diag:cal:write").StartsWith("12,"), 5000, "the stored table")
                         ' At least one syst:err:all? query shows that the program read the
                         ' instrument's errors during the upload.
                         Assert.True(Instrument.Count("syst:err:all?") > 0)
                         Dim lut = Path.GetTempFileName()
                         File.WriteAllText(lut, "9;9" & vbLf)
                         Click(Form.btnSynthlutUpload)
                         ChooseFile(lut)
                         WaitFor(Function() Instrument.Query("SIM:BLOB? diag:lut:write").StartsWith("4,"), 5000, "the stored synthesizer LUT")
                         Dim back = Path.Combine(Path.GetTempPath(), "elbeno-cal-" & Guid.NewGuid().ToString("N") & ".csv")
                         Click(Form.btnCalDownload)
                         Dim longest As Long, watching = True ' how long the window leaves a user waiting
                         ' Runs beside the download and times each call onto the form. The longest
                         ' round trip is how long the window left a user waiting.
                         Dim watcher = Threading.Tasks.Task.Run(Sub()
                                                                    While watching
                                                                        Dim answered = Stopwatch.StartNew()
                                                                        UI(Function() Form.Visible)
                                                                        longest = Math.Max(longest, answered.ElapsedMilliseconds)
                                                                    End While
                                                                End Sub)
                         ChooseFile(back)
                         ' The downloaded file must hold exactly the text of the uploaded table.
                         WaitFor(Function() File.ReadAllText(back) = File.ReadAllText(table), 5000, "the downloaded table")
                         watching = False
                         ' Clearing watching ends the loop, and Wait keeps longest from changing
                         ' while it is asserted.
                         watcher.Wait()
                         Assert.True(longest < 700, "the window answers while the table downloads")
                         WaitFor(Function() Not UI(Function() Form.sweepwin.Visible), 5000, "the progress window hidden once the table is in")
                         UI(Sub()
                                Form.tbFileTransferCommand.Text = "diag:lut:write"
                                Form.tbFileTransferFile.Text = table
                            End Sub)
                         Click(Form.btnSendFile)
                         ' The raw transfer sends the table file under the typed command, so the
                         ' LUT blob now starts with the table's 12.
                         WaitFor(Function() Instrument.Query("SIM:BLOB? diag:lut:write").StartsWith("12,"), 5000, "the raw block")
                         ' Deleting the file first lets File.Exists in the wait prove that the
                         ' receive wrote it again.
                         File.Delete(back)
                         UI(Sub()
                                Form.tbFileTransferCommand.Text = "diag:cal:read?"
                                Form.tbFileTransferFile.Text = back
                            End Sub)
                         Click(Form.btnReceiveFile)
                         WaitFor(Function() File.Exists(back) AndAlso File.ReadAllText(back) = File.ReadAllText(table), 5000, "the raw block received")
                         UI(Sub() Form.sweepwin.Hide()) ' the progress window's Done, as a user closes it
                         ' polling runs again after the transfers
                         NextPoll() ' polling after the transfers
                     End Sub)
    End Sub

    <Fact>
    Public Sub TableUploadsAndDownload_BelowFirmware0_4_33_AskForAnUpdate_PollingResumes()
        WithDebugGui(Sub()
                         ' The second StandIn reports firmware 0.4.20, below 0.4.33, so each of
                         ' the three table buttons must be refused with a request to update.
                         ConnectedToSecond("111-005000011-0002", Sub(old)
                                                                     For Each b In {Form.btnCalUpload, Form.btnSynthlutUpload, Form.btnCalDownload}
                                                                         Click(b)
                                                                         Assert.Contains("Please update firmware first!", Answer())
                                                                         NextPoll(old) ' polling after the refusal
                                                                     Next
                                                                 End Sub, "--fw 0.4.20")
                         ' A new scan followed by Connect leaves the session connected again for
                         ' the fixture's other tests.
                         Click(Form.toolfind)
                         Connect()
                     End Sub)
    End Sub

    <Fact>
    Public Sub ModelSel_ManualBoxesSetTheModel_AutoReadsItAgain_RfStillSwitches()
        WithDebugGui(Sub()
                         Instrument.Send("OUTP:STAT OFF")
                         ' With auto off, the model boxes decide, and checking cb20g must set the
                         ' device model directly.
                         Check(Form.cbModelAuto, False)
                         Check(Form.cbModel6G, False)
                         Check(Form.cb20g, True)
                         Assert.Equal(ElbeNo.serial_def.DeviceModel_def.APSIN20G, UI(Function() Form.device_list.serial.DeviceModel))
                         Check(Form.cbModelAuto, True) ' the model from *IDN? again
                         ' Auto on reads the model from *IDN? again, which must check the 6G box
                         ' and clear cb20g.
                         WaitFor(Function() UI(Function() Form.cbModel6G.Checked AndAlso Not Form.cb20g.Checked), 5000, "the model read again")
                         Assert.Equal("1", UI(Function() Form.tbPEVersion.Text)) ' the 8th digit of the serial's middle group
                         Idle()
                         ' The RF button must still show the polled OFF state after the model
                         ' changes.
                         Assert.Equal("RF OFF", UI(Function() Form.btnrfonoff.Text))
                         Click(Form.btnrfonoff)
                         WaitFor(Function() Instrument.Query("OUTP:STAT?") = "1", 3000, "OUTP:STAT ON")
                         WaitFor(Function() UI(Function() Form.btnrfonoff.Text) = "RF ON", 3000, "RF ON shown") ' the button sends what its label offers
                         Click(Form.btnrfonoff)
                         WaitFor(Function() Instrument.Query("OUTP:STAT?") = "0", 3000, "OUTP:STAT OFF")
                     End Sub)
    End Sub

    <Fact>
    Public Sub AdReadAndDdsWriteMenus_DoWhatTheirCodeSays()
        WithDebugGui(Sub()
                         Instrument.Send("OUTP:STAT ON")
                         Click(Form.ADReadToolStripMenuItem)
                         ' With the output on, AD read must report 1 in its message.
                         Assert.Contains("adread_response 1", Answer())
                         Instrument.Send("OUTP:STAT OFF")
                         Click(Form.DDSWriteToolStripMenuItem)
                         Dim dds = Window(Of ElbeNo.dds)()
                         ' Button1 must report that it is not implemented, and Button2 must close
                         ' the dialog.
                         Click(dds.Button1)
                         Assert.Contains("Not implemented", Answer())
                         Click(dds.Button2)
                         WaitFor(Function() Not UI(Function() dds.Visible), 3000, "the closed DDS dialog")
                     End Sub)
    End Sub

End Class

''' <summary>
''' Enters the debug GUI once for its tests (re-adding the debug tab a second time leaves its
''' controls hidden under Mono), and leaves it with F3 after them.
''' </summary>
Public Class DebugGui
    Implements IDisposable

    ''' <summary>
    ''' Enters debug mode the way the program does at start: the stored state in the application's
    ''' folder is read, changed and written back, and then lookForDebugMode and loadAndDisTabs run
    ''' on the form.
    ''' </summary>
    Public Sub New()
        Connect()
        ' The application path is a non-public instance field of the form, so it is read through
        ' reflection inside a call onto the form's thread.
        Dim dir = CStr(UI(Function() GetType(ElbeNo.ElbeNo).GetField("my_application_path", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Form)))
        Dim data = ElbeNo.SerializationHelper.getSerialData(dir)
        ' setSerialData must write the changed data back to the folder before lookForDebugMode
        ' reads it.
        ElbeNo.SerializationHelper.writeToFile(data, "tool", "lastTab", "123")
        ElbeNo.SerializationHelper.setSerialData(data, dir)
        CallForm("lookForDebugMode")
        CallForm("loadAndDisTabs")
        Disconnect() ' connected again, the status polling includes the debug readouts
        Connect()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reveal(Form.tbCW) ' off the debug tab first: removing the selected tab breaks Mono's TabControl
        Key(Keys.F3) ' back to the standard GUI
        ' F3 must remove the debug tab, leaving the standard GUI for the tests of other classes.
        Assert.False(UI(Function() Form.tabs.TabPages.Contains(Form.TabPageDebug)))
    End Sub
End Class

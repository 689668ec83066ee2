''' <summary>The parts that nothing started.</summary>
<Collection("GUI")>
Public Class JoinedPartsTests

    <Fact>
    Public Sub GpibButton_OpensTheDialogThatStoresTheAddress()
        Connect()
        ' The GPIB button must be enabled before it can be clicked, so the test checks that the
        ' connected instrument leaves it on.
        Assert.True(UI(Function() Form.GPIBConf.Enabled)) ' serial character 11 is '1'
        Click(Form.GPIBConf)
        Dim dlg = Window(Of ElbeNo.GPIBDialog)()
        UI(Sub()
               dlg.TextBox1.Text = "7"
               dlg.btnGPIBSave.PerformClick()
           End Sub)
        ' The instrument reports the stored address as a quoted string, so the expected value
        ' carries its own quotes.
        WaitFor(Function() Instrument.Query("SYST:COMM:GPIB:ADDR?") = """7""", 3000, "the stored address")
        Click(Form.GPIBConf)
        dlg = Window(Of ElbeNo.GPIBDialog)()
        UI(Sub()
               dlg.TextBox1.Text = "8"
               ' ProcessDialogKey is protected, so it is called through reflection to deliver
               ' Enter as the key the dialog handles, without the Save button.
               GetType(Form).GetMethod("ProcessDialogKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(dlg, {Keys.Enter}) ' Enter saves
           End Sub)
        WaitFor(Function() Instrument.Query("SYST:COMM:GPIB:ADDR?") = """8""", 3000, "the address stored with Enter")
    End Sub

    <Fact>
    Public Sub RestartControllerButton_ConfirmsSendsRstAndCloses()
        Connect()
        ' The *RST count is taken first, so the assertion below proves that the confirmed restart
        ' sent exactly one more.
        Dim before = Instrument.Count("*RST")
        Click(Form.restarttool)
        Assert.Contains("Do you want to restart the Controller?", Answer(DialogResult.Yes))
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 5000, "the closed link")
        Assert.Equal(before + 1, Instrument.Count("*RST"))
    End Sub

    <Fact>
    Public Sub AmSensitivity_IsSentOnEachEdit()
        Connect()
        ' The field takes a percentage and the instrument receives a fraction: 50 goes out as
        ' AM:SENS 0.5.
        UI(Sub() Form.apAmSens.SetVal(50, False))
        WaitFor(Function() Instrument.Query("AM:SENS?") = "0.5", 3000, "AM:SENS 0.5")
        ' One step on the field moves the value from 50 to 60, which must be sent again as 0.6
        ' without any other action.
        StepField(Form.apAmSens, 1, 1)
        WaitFor(Function() Instrument.Query("AM:SENS?") = "0.6", 3000, "AM:SENS 0.6")
    End Sub

    <Theory>
    <InlineData("127.0.0.1", "111-005000011-0001")>
    <InlineData("127.0.0.2", "111-005000004-0001")>
    Public Sub ReferenceTab_IsIndex4AndRereadsTheInstrumentOnEntry(host As String, serial As String)
        ' The CW tab is shown first, so that showing the reference tab afterwards counts as
        ' entering it. The outputs are switched on at the instrument in between, so only a re-read
        ' on entry can check the 10 MHz output button.
        Dim readOnEntry = Sub(dev As StandIn)
                              Reveal(Form.tbCW)
                              dev.Send("ROSC:OUTP ON")
                              dev.Send("SOUR2:ROSC:OUTP ON")
                              Reveal(Form.tbreference)
                              Assert.Equal(4, UI(Function() Form.tabs.SelectedIndex))
                              WaitFor(Function() UI(Function() Form.rbRefOutp10.Checked), 3000, "the reference output read on entry")
                          End Sub
        ' The first host is the instrument used by every other test. The second host, with its own
        ' serial, also drives channel 2.
        If host = "127.0.0.1" Then
            Connect()
            readOnEntry(Instrument)
            Exit Sub
        End If
        ConnectedToSecond(serial, Sub(second)
                                      ' Channel 2's output is set to 100 MHz before entering the
                                      ' tab, so the channel 2 output button can only follow from
                                      ' its own query.
                                      second.Send("SOUR2:ROSC:OUTP:FREQ 100MHZ")
                                      readOnEntry(second)
                                      WaitFor(Function() UI(Function() Form.rbRefOutp1002.Checked), 3000, "channel 2's own output frequency read on entry")
                                      Assert.Equal("100000000", second.Query("SOUR2:ROSC:OUTP:FREQ?"))
                                      WaitFor(Function() second.Count("SOUR2:ROSC:OUTP?") > 0, 3000, "the channel 2 queries")
                                      ' Internal is checked first, so checking External is a real
                                      ' change that must send SOUR2:ROSC:SOUR EXT.
                                      Check(Form.rbRefInt2) ' channel 2's own reference source
                                      Check(Form.rbRefExt2)
                                      WaitFor(Function() second.Query("SOUR2:ROSC:SOUR?") = "EXT", 3000, "SOUR2:ROSC:SOUR EXT")
                                      ' Channel 2's source switch must not touch channel 1's
                                      ' reference source.
                                      Assert.Equal("INT", second.Query("ROSC:SOUR?"))
                                      ' The field is in MHz: 20 goes out as 20000000 Hz.
                                      UI(Sub() Form.apfref2.SetVal(20, False))
                                      WaitFor(Function() second.Query("SOUR2:ROSC:EXT:FREQ?") = "20000000", 3000, "channel 2's external frequency")
                                      Check(Form.rbRefOutp102)
                                      WaitFor(Function() second.Query("SOUR2:ROSC:OUTP:FREQ?") = "10000000", 3000, "channel 2's 10 MHz output")
                                      Check(Form.rbRefOutpDis2)
                                      WaitFor(Function() second.Query("SOUR2:ROSC:OUTP?") = "0", 3000, "channel 2's output off")
                                      ' Channel 2 goes back to its internal source for the tests
                                      ' that follow.
                                      Check(Form.rbRefInt2)
                                  End Sub)
    End Sub
End Class

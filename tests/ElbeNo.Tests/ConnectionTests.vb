''' <summary>The start, finding and connecting instruments, and the link's rules.</summary>
<Collection("GUI")>
Public Class ConnectionTests

    ''' <summary>
    ''' Expects the scan at start to list the instrument at 127.0.0.1. Skip(1).Take(3) compares the
    ''' second to fourth columns of the first row, so the first column's text goes unchecked.
    ''' </summary>
    <Fact>
    Public Sub Start_OpensMainWindowAndScanListsTheStandIn()
        Gui.Start()
        WaitFor(Function() UI(Function() Form.lv1.Items.Count) > 0, 15000, "a listed instrument")
        Dim row = UI(Function() Form.lv1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
        Assert.Equal({"APSIN6010", "111-005000011-0001", "127.0.0.1"}, row.Skip(1).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub Connect_ReadsSettingsIntoTabsAndPolls_DisconnectEnds()
        Gui.Start()
        ' Disconnecting first means the SWE:POIN value sent next can reach the form only through
        ' the settings that Connect reads.
        Disconnect()
        Instrument.Send("SWE:POIN 37") ' not polled: read with the settings
        Connect()
        Assert.Equal("37", UI(Function() Form.FrSwPo.Text))
        ' Replace strips the ampersand of the button's access-key marking, so the text compares as
        ' plain "Disconnect" and, later, "Connect".
        Assert.Equal("Disconnect", UI(Function() Form.btnConnect.Text.Replace("&", "")))
        ' polling follows a change made on the instrument
        Instrument.Send("POW -12.5")
        ' Nothing on the form was changed, so -12.5 can arrive only through the polling.
        WaitFor(Function() UI(Function() Form.Appwr1.GetVal()) = -12.5, 5000, "the polled power")
        Disconnect()
        Assert.Equal("Connect", UI(Function() Form.btnConnect.Text.Replace("&", "")))
    End Sub

    <Fact>
    Public Sub OneShotFindAndToolbarCombo_ListAndPickASecondInstrument()
        Gui.Start()
        Disconnect()
        Using second As New StandIn("127.0.0.2", "111-005000004-0001")
            ' The scan hosts come from this comma-separated variable. The Finally puts back the
            ' single host, so later tests scan only 127.0.0.1.
            Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1,127.0.0.2")
            Try
                Click(Form.NetworkToolStripMenuItem)
                Click(Form.toolfind)
                WaitFor(Function() UI(Function() Form.lv1.Items.Count) = 2, 10000, "two listed instruments")
                Dim entry = UI(Function() Form.ToolStripComboBox2.Items.Cast(Of String)().First(Function(s) s.Contains("127.0.0.2")))
                UI(Sub() Form.ToolStripComboBox2.SelectedItem = entry)
                Assert.Equal("127.0.0.2", UI(Function() Form.lv1.SelectedItems(0).SubItems(3).Text))
                Click(Form.toolconnect2)
                WaitFor(Function() UI(Function() Form.apc.ConnectedIP) = "127.0.0.2", 15000, "the second instrument")
                ' Exactly one ECHO OFF at the second StandIn shows that the connect sequence ran
                ' once, against it and not against 127.0.0.1.
                WaitFor(Function() second.Count("SYST:COMM:SOCK:ECHO OFF") = 1, 5000, "the connect sequence")
                Disconnect()
            Finally
                Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1")
            End Try
        End Using
        ' The second StandIn is disposed and the host variable is restored, so a new scan must
        ' shrink the list back to one row.
        Click(Form.toolfind)
        WaitFor(Function() UI(Function() Form.lv1.Items.Count) = 1, 10000, "the second instrument gone")
    End Sub

    <Fact>
    Public Sub Find_DropsAnInstrumentWhoseSerialIsNot18Characters()
        Connect()
        Using odd As New StandIn("127.0.0.4", "111-00500001-0001")
            Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1,127.0.0.4")
            Try
                Click(Form.toolfind) ' the search runs on the window's thread: the list is read after it
                Assert.Equal({"127.0.0.1"}, UI(Function() Form.lv1.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(3).Text).ToArray()))
                Assert.Equal(1, odd.Count("*IDN?"))
            Finally
                Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ConnectTo_TypedLanAndGpibAddresses_AndAMistypedOne()
        Gui.Start()
        Disconnect()
        ' 300 lies outside an IPv4 octet's range of 0 to 255, so the address is refused with a
        ' message and no connection is made.
        UI(Sub() Form.tbIPAddr.Text = "127.0.0.300")
        Click(Form.btnConnectTo)
        Assert.Contains("127.0.0.300 is not a valid IP address", Answer())
        Assert.False(UI(Function() Form.apc.connected()))

        UI(Sub() Form.tbIPAddr.Text = "127.0.0.1")
        Click(Form.btnConnectTo)
        ' Being connected is not enough here. The wait also needs the tabs enabled and the busy
        ' window gone, so the whole connect sequence has finished before the next step.
        WaitFor(Function() UI(Function() Form.apc.connected() AndAlso Form.tabs.Enabled AndAlso Not Form.busyWin.Visible), 15000, "the LAN connection")
        Assert.Equal("127.0.0.1", UI(Function() Form.apc.ConnectedIP))
        Disconnect()

        Dim before = Instrument.Count("*IDN?")
        ' A VISA resource string instead of an IP address. The test expects it to be kept as the
        ' connection's name in ConnectedIP.
        UI(Sub() Form.tbIPAddr.Text = "GPIB0::5::INSTR")
        Click(Form.btnConnectTo)
        WaitFor(Function() UI(Function() Form.apc.connected() AndAlso Form.tabs.Enabled AndAlso Not Form.busyWin.Visible), 15000, "the GPIB connection")
        Assert.Equal("GPIB0::5::INSTR", UI(Function() Form.apc.ConnectedIP))
        Assert.True(Instrument.Count("*IDN?") >= before + 2) ' the maker check, then the model query
        Disconnect()

        UI(Sub() Form.tbIPAddr.Text = "USB0::0x0AAD::0x0054::102030::INSTR")
        Click(Form.btnConnectTo)
        WaitFor(Function() UI(Function() Form.apc.connected() AndAlso Form.tabs.Enabled AndAlso Not Form.busyWin.Visible), 15000, "the USB connection")
        Assert.Equal("USB0::0x0AAD::0x0054::102030::INSTR", UI(Function() Form.apc.ConnectedIP))
        Disconnect()

        ' an instrument of another maker at the typed GPIB address: refused, and no link left open
        Using other As New StandIn("127.0.0.2", extra:="--maker Othermaker")
            Environment.SetEnvironmentVariable("AP_COMM_VISA_HOST", "127.0.0.2")
            Try
                UI(Sub() Form.tbIPAddr.Text = "GPIB0::9::INSTR")
                Click(Form.btnConnectTo)
                Assert.Contains("Wrong GPIB Adress", Answer())
                Assert.False(UI(Function() Form.apc.connected()))
            Finally
                Environment.SetEnvironmentVariable("AP_COMM_VISA_HOST", "127.0.0.1")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HungInstrument_TimesOutWithAMessageAndDisconnects_ThenReconnects()
        Connect()
        ' Freezing makes the instrument stop answering, and the wait allows up to 15 s for the
        ' message. The Finally unfreezes it even if the assertion fails, so the shared instrument
        ' answers again.
        Instrument.Freeze(True)
        Try
            Assert.Contains("Communication error. Check connection and reconnect.", Answer(ms:=15000))
        Finally
            Instrument.Freeze(False)
        End Try
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 5000, "the disconnection")
        Connect()
    End Sub

    <Fact>
    Public Sub LostInstrument_GivesAConnectionErrorAndDisconnects()
        Connect()
        Instrument.Stop()
        Try
            Assert.Contains("Communication error", Answer(ms:=15000))
            WaitFor(Function() Not UI(Function() Form.apc.connected()), 5000, "the disconnection")
        Finally
            Instrument = New StandIn("127.0.0.1")
        End Try
        Connect()
    End Sub

    <Fact>
    Public Sub AutoConnect_AtStartConnectsTheLastInstrument()
        Using dev As New StandIn("127.0.0.3"), run As New ProgramRun()
            ' The serial is registered as the last instrument before the run starts. Reaching dev
            ' without any click therefore proves the automatic connection, and 30 s allows for a
            ' whole program start.
            run.AutoConnectTo("111-005000011-0001")
            run.Start("127.0.0.3")
            WaitFor(Function() dev.Count("SYST:COMM:SOCK:ECHO OFF") = 1, 30000, "the automatic connection")
        End Using
    End Sub
End Class

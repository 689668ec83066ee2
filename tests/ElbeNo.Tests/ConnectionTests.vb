''' <summary>J1-J6: the start, finding and connecting instruments.</summary>
<Collection("GUI")>
Public Class ConnectionTests

    <Fact>
    Public Sub Start_OpensMainWindowAndScanListsTheStandIn()
        Gui.Start()
        Assert.True(UI(Function() Form.Visible))
        WaitFor(Function() UI(Function() Form.lv1.Items.Count) > 0, 15000, "a listed instrument")
        Dim row = UI(Function() Form.lv1.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(s) s.Text).ToArray())
        Assert.Equal({"APSIN6010", "111-005000001-0001", "127.0.0.1"}, row.Skip(1).Take(3).ToArray())
    End Sub

    <Fact>
    Public Sub Connect_ReadsSettingsIntoTabsAndPolls()
        Gui.Start()
        Disconnect()
        Instrument.Send("FREQ 2.5GHZ")
        Connect()
        Assert.Equal(2500000000.0, UI(Function() Form.Apfreq1.GetVal()))
        ' polling follows a change made on the instrument
        Instrument.Send("POW -12.5")
        WaitFor(Function() UI(Function() Form.Appwr1.GetVal()) = -12.5, 5000, "the polled power")
        Disconnect()
        Assert.Equal("Connect", UI(Function() Form.btnConnect.Text.Replace("&", "")))
    End Sub
End Class

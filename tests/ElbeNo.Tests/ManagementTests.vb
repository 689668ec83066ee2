Imports System.IO

''' <summary>The shell and the instrument management jobs.</summary>
<Collection("GUI")>
Public Class ManagementTests

    <Fact>
    Public Sub Toolbars_ViewMenuAndContextMenuShowAndHideThem()
        ' No instrument is connected, because the toolbars and their menus work without one.
        Gui.Start()
        Dim shown = Function() UI(Function() Form.Standard.Visible)
        ' The starting visibility is read rather than assumed, so the test holds whichever state
        ' the toolbar starts in.
        Dim before = shown()
        Click(Form.StandardToolStripMenuItem1) ' View menu
        Assert.NotEqual(before, shown())
        ' The context-menu item toggles the same toolbar back, so both menus act on one shared
        ' visibility.
        Click(Form.StandardToolStripMenuItem) ' menu-strip context menu
        Assert.Equal(before, shown())
        Dim net = UI(Function() Form.networktool.Visible)
        Click(Form.NetworkToolStripMenuItem1)
        Assert.NotEqual(net, UI(Function() Form.networktool.Visible))
        ' The View menu item's check mark follows the toolbar's new visibility.
        Assert.Equal(Not net, UI(Function() Form.NetworkToolStripMenuItem.Checked))
        Click(Form.NetworkToolStripMenuItem)
        Assert.Equal(net, UI(Function() Form.networktool.Visible))
    End Sub

    <Fact>
    Public Sub ToolTipHelp_SwitchesTheTooltips()
        Gui.Start()
        Dim before = UI(Function() Form.ToolTip1.Active)
        Click(Form.ToolTipHelpToolStripMenuItem)
        Assert.Equal(Not before, UI(Function() Form.ToolTip1.Active))
        Assert.Equal(Not before, UI(Function() Form.ToolTipHelpToolStripMenuItem.Checked))
        Click(Form.ToolTipHelpToolStripMenuItem)
        Assert.Equal(before, UI(Function() Form.ToolTip1.Active))
    End Sub

    <Fact>
    Public Sub OnlineHelp_MenuAndF1AskThenHandOnTheHelpAddress()
        Gui.Start()
        Assert.StartsWith("http://", UI(Function() Form.HelpProvider1.HelpNamespace))
        Click(Form.HelpToolStripMenuItem)
        ' The menu answer is Yes and the F1 answer below is No. The log must then hold a single
        ' line, so only the Yes hands the address on.
        Assert.StartsWith("Online Help", Answer(DialogResult.Yes))
        Key(Keys.F1)
        Assert.StartsWith("Online Help", Answer(DialogResult.No))
        WaitFor(Function() File.Exists(Gui.HelpViewer & ".log"), 5000, "the help address handed on")
        ' Once the address has been handed on, no message box may be left open.
        Assert.Empty(Dialogs())
        Dim handed = File.ReadAllLines(Gui.HelpViewer & ".log")
        Assert.Equal({UI(Function() Form.HelpProvider1.HelpNamespace)}, handed)
    End Sub

    <Fact>
    Public Sub About_ShowsModelSerialAndFirmwareFromIdn()
        Connect()
        Click(Form.AboutToolStripMenuItem1)
        Dim box = Window(Of ElbeNo.about)()
        ' The Text of each top-level control and of its direct children is joined with "|". Deeper
        ' nested controls are not read.
        Dim text = UI(Function() String.Join("|", box.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control)())).Select(Function(c) c.Text)))
        ' the model is shown only for two named suppliers (about.Show)
        Assert.Contains("111-005000011-0001", text)
        Assert.Contains("0.4.50", text)
        UI(Sub() box.Close())
    End Sub

    <Fact>
    Public Sub NetworkConfiguration_ShowsTheInstrumentsLanSettingsAndSendsThem()
        Connect()
        ' The restart count is read first. The cancelled and the invalid attempts below must leave
        ' it unchanged, and only the valid one may raise it by one.
        Dim rest = Instrument.Count("SYST:COMM:LAN:REST")
        Click(Form.NetworkSettingsToolStripMenuItem) ' File > Network Configuration
        Dim dlg = Window(Of ElbeNo.ethconf)()
        ' The dialog's fields fill from the instrument after it opens, so the address is awaited
        ' rather than asserted.
        WaitFor(Function() UI(Function() dlg.tbIp.Text) = "192.168.0.10", 3000, "the address")
        Assert.Equal("255.255.255.0", UI(Function() dlg.tbSubn.Text))
        Assert.True(UI(Function() dlg.CheckBox1.Checked)) ' DHCP
        UI(Sub() dlg.tbId.Text = "")
        ' The press raises message boxes in turn, and each following Answer call takes one of
        ' them.
        Later(Sub() dlg.Button1.PerformClick())
        Answer() ' restart notice
        Assert.Contains("Cancel", Answer(DialogResult.Cancel)) ' no device name: the user may decline
        ' Declining at the missing-name prompt sends no LAN restart.
        Assert.Equal(rest, Instrument.Count("SYST:COMM:LAN:REST"))
        UI(Sub()
               dlg.CheckBox1.Checked = False
               dlg.tbIp.Text = "10.0.0.300" ' a mistake the dialog checks
               dlg.tbId.Text = "bench7"
           End Sub)
        Later(Sub() dlg.Button1.PerformClick())
        Answer() ' restart notice
        ' The restart notice comes before the address check, so the format error is the second
        ' box.
        Assert.Contains("Invalid IP address format!", Answer())
        UI(Sub() dlg.tbIp.Text = "10.0.0.5")
        Later(Sub() dlg.Button1.PerformClick())
        Answer()
        ' A LAN restart drops the link, so the disconnection shows that the settings were applied.
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 8000, "the disconnection after LAN:REST")
        Assert.Equal("MAN", Instrument.Query("SYST:COMM:LAN:CONF?"))
        Assert.Equal("10.0.0.5", Instrument.Query("SYST:COMM:LAN:IP?")) ' sent quoted, then unquoted
        ' The address must have gone out in the quoted form at least once.
        Assert.True(Instrument.Count("SYST:COMM:LAN:IP ""10.0.0.5""") > 0)
        ' The device name is stored and reported quoted.
        Assert.Equal("""bench7""", Instrument.Query("SYST:COMM:LAN:HOST?"))
        Assert.Equal(rest + 1, Instrument.Count("SYST:COMM:LAN:REST"))
    End Sub

    <Fact>
    Public Sub DeviceName_SendsLettersAndDigitsOnly()
        Connect()
        Click(Form.btnDeviceCustomName)
        Dim box = Window(Of ElbeNo.passwordBox)()
        UI(Sub() box.TextBox1.Text = "Lab 7-B!")
        ' The box drops the space, the hyphen and the exclamation mark as the text is set, keeping
        ' only letters and digits.
        Assert.Equal("Lab7B", UI(Function() box.TextBox1.Text))
        UI(Sub() box.Button1.PerformClick())
        ' The name goes out quoted, just as the filtered text shows it.
        WaitFor(Function() Instrument.Query("SYST:NAME?") = """Lab7B""", 3000, "syst:name")
    End Sub

    <Fact>
    Public Sub SettingsMemory_SaveSetDefaultRecallAndResetSlots()
        Connect()
        Click(Form.Button3)
        Dim mem = Window(Of ElbeNo.xmem)()
        ' The three counts are joined as digits. For example "102" before becomes "213" after, and
        ' the difference of 111 means each count rose by one. This holds while every count stays a
        ' single digit.
        Dim counts = Function(slot As Integer) Instrument.Count("*SAV" & slot) & Instrument.Count("*SDS" & slot) & Instrument.Count("*RCL" & slot)
        For Each slot In {2, 5}
            Dim before = counts(slot)
            ' The list index is used as the slot number, so index 2 is slot 2.
            UI(Sub() mem.lbMemory.SelectedIndex = slot)
            Later(Sub() mem.btnSaveCurrentSettings.PerformClick())
            Assert.Contains("Saved current settings to memory", Answer())
            Later(Sub() mem.btnSaveFactoryDefaults.PerformClick())
            Assert.Contains("Saved factory defaults to memory", Answer())
            ' Depth 55 is set at the instrument just before the load. The form can pick it up only
            ' by reading settings back after the load.
            Instrument.Send("AM:DEPT 55PCT")
            Later(Sub() mem.btnLoadSettings.PerformClick())
            Assert.Contains("Loaded settings from memory", Answer())
            ' Each of the three buttons has to send its command exactly once for this slot.
            Assert.Equal(Integer.Parse(before) + 111, Integer.Parse(counts(slot))) ' one more each
        Next
        WaitFor(Function() UI(Function() Form.apAmDept.GetVal()) = 55, 5000, "the recalled settings read back (AM depth is not polled)")
        Dim rst = Instrument.Count("*RST")
        Later(Sub() mem.btnLoadFactoryDefaults.PerformClick())
        Assert.Contains("Loaded factory default settings", Answer())
        ' Loading factory defaults sends exactly one *RST.
        Assert.Equal(rst + 1, Instrument.Count("*RST"))
        ' 30 is the AM depth the instrument returns after *RST.
        WaitFor(Function() UI(Function() Form.apAmDept.GetVal()) = 30, 5000, "the factory AM depth read back")
        UI(Sub() mem.Close())
    End Sub

    <Fact>
    Public Sub QuickSave_SendsSavWithTheChosenSlot()
        Connect()
        Dim sav = Instrument.Count("*SAV 3")
        Click(Form.toolsave)
        Dim win = Window(Of ElbeNo.savemem)()
        UI(Sub()
               ' The slot text 4 is expected to go out as *SAV 3, which is the count awaited
               ' below.
               win.cmbmemory.Text = "4"
               win.btnmemorysave.PerformClick()
           End Sub)
        WaitFor(Function() Instrument.Count("*SAV 3") = sav + 1, 3000, "*SAV 3")
    End Sub

    <Fact>
    Public Sub Reset_ConfirmsSendsRstAndRereadsTheDefaults()
        Connect()
        ' Depth 55 is set at the instrument and then picked up by a fresh connection, so the reset
        ' below has a visible change to undo.
        Instrument.Send("AM:DEPT 55PCT")
        Disconnect()
        Connect()
        Assert.Equal(55.0, UI(Function() Form.apAmDept.GetVal()))
        Dim rst = Instrument.Count("*RST")
        Click(Form.resettool)
        ' No is answered first, and the *RST count must stay the same.
        Assert.Contains("reload the default settings", Answer(DialogResult.No))
        Assert.Equal(rst, Instrument.Count("*RST"))
        ' The menu item offers the same reset as the toolbar button. Answering Yes sends it.
        Click(Form.ResetSystemToolStripMenuItem)
        Answer(DialogResult.Yes)
        WaitFor(Function() UI(Function() Form.apAmDept.GetVal()) = 30, 8000, "the default AM depth read back (not polled)")
        Assert.Equal(rst + 1, Instrument.Count("*RST"))
        ' the link stays open, and the window says so
        Assert.Equal("Disconnect", UI(Function() Form.btnConnect.Text.Replace("&", "")))
        ' The reset must not drop and re-establish the link, so the connection message is still
        ' the one from the original connect.
        Assert.StartsWith("Connection established to 127.0.0.1", UI(Function() Form.txtRecv1.Text))
    End Sub

    <Fact>
    Public Sub FactorySettings_ClearAllMemoriesAfterConfirming()
        Connect()
        Dim sds = Instrument.Count("SDS999")
        Click(Form.RestoreFactorySettingsToolStripMenuItem)
        Answer(DialogResult.Yes)
        ' The confirmation may take a long time, so it gets a 15-second wait.
        Assert.Contains("Factory Defaults Restored.", Answer(ms:=15000))
        ' That is why the last slot's command is awaited rather than counted at once.
        WaitFor(Function() Instrument.Count("SDS999") = sds + 1, 5000, "the last slot cleared") ' the message comes once the lines are written, not run
    End Sub

    <Fact>
    Public Sub DebugUnlock_RefusesAWrongPassword()
        Gui.Start()
        ' F3 opens the password box that unlocks the debug build.
        Key(Keys.F3)
        Dim box = Window(Of ElbeNo.passwordBox)()
        UI(Sub()
               box.TextBox1.Text = "guess"
               box.Button1.PerformClick()
           End Sub)
        ' With a wrong password the form stays in its normal mode and the debug tab is never
        ' added.
        Assert.False(UI(Function() Form.DebugVersion))
        Assert.False(UI(Function() Form.tabs.TabPages.Contains(Form.TabPageDebug)))
    End Sub
End Class

''' <summary>Info > Export / Import Config through the program's file dialogs.</summary>
<Collection("GUI")>
Public Class ConfigFileTests

    <Fact>
    Public Sub ExportThenImport_RestoresTheSettings_ABadFileTakesTheErrorPath()
        Connect()
        ' A GUID gives each run its own export file, so files from earlier runs cannot affect this
        ' one.
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), "elbeno-export-" & Guid.NewGuid().ToString("N") & ".gds")
        UI(Sub()
               Form.FrSwOffT.Text = "9"
               ' A fractional value checks that the export keeps more than whole numbers.
               Form.apPowStar.SetVal(-10.5, True) ' a fractional sweep power
           End Sub)
        Click(Form.ExportConfigToolStripMenuItem)
        ChooseFile(file)
        Assert.True(IO.File.Exists(file))
        ' Both values are changed before the import, so only the imported file can bring 9 and
        ' -10.5 back.
        UI(Sub()
               Form.FrSwOffT.Text = "1"
               Form.apPowStar.SetVal(0, True)
           End Sub)
        Click(Form.ImportConfigToolStripMenuItem)
        ChooseFile(file)
        Assert.Equal("9", UI(Function() Form.FrSwOffT.Text))
        Assert.Equal(-10.5, UI(Function() Form.apPowStar.GetVal()))

        Dim bad = file & ".bad"
        IO.File.WriteAllText(bad, "not a settings file")
        Click(Form.ImportConfigToolStripMenuItem)
        ChooseFile(bad)
        Assert.Contains("Error while reading stored settings", Answer())
        ' A file that cannot be read shows an error box and leaves the main window open.
        Assert.True(UI(Function() Form.Visible))
        ' a settings file holding a type that the program does not write is refused before that type is built
        Dim foreign = file & ".dir"
        IO.Directory.CreateDirectory(foreign)
        ' The settings are written under the same file name the program uses, but as a type
        ' derived from its own settings class.
        ElbeNo.SerializationHelper.setSerialData(New ForeignSettings(), foreign)
        Click(Form.ImportConfigToolStripMenuItem)
        ChooseFile(IO.Path.Combine(foreign, "gui_defaults.gds"))
        Assert.Contains("Error while reading stored settings", Answer())
        ' The flag is set only by the deserialization callback. False therefore means no
        ' ForeignSettings object was completed while reading.
        Assert.False(ForeignSettings.Built)
        IO.Directory.Delete(foreign, True)
        ' Re-importing the good file leaves the form as the export saved it.
        Click(Form.ImportConfigToolStripMenuItem) ' the good file again, for the tests after this one
        ChooseFile(file)
        ' Cancel in the file dialogs does nothing: no import, no export
        UI(Sub() Form.FrSwOffT.Text = "1")
        Click(Form.ImportConfigToolStripMenuItem)
        ChooseFile(Nothing)
        Assert.Equal("1", UI(Function() Form.FrSwOffT.Text))
        ' The file is deleted before the cancelled export, so its absence shows that nothing was
        ' written.
        IO.File.Delete(file)
        Click(Form.ExportConfigToolStripMenuItem)
        ChooseFile(Nothing)
        Assert.False(IO.File.Exists(file))
        IO.File.Delete(bad)
    End Sub
End Class

''' <summary>Settings of a type of their own, that note when they are read back.</summary>
<Serializable>
Public Class ForeignSettings
    Inherits ElbeNo.guiSettingsSerial
    ''' <summary>
    ''' The flag is shared and starts False. Only a completed deserialization of this type sets it.
    ''' </summary>
    Public Shared Built As Boolean

    ''' <summary>
    ''' The formatter calls this after rebuilding an object of this type, which makes it a record of
    ''' the type having been built.
    ''' </summary>
    <Runtime.Serialization.OnDeserialized>
    Private Sub Read(context As Runtime.Serialization.StreamingContext)
        Built = True
    End Sub
End Class

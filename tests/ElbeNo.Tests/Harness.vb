Imports System.Diagnostics
Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>A stand-in instrument process (stubs/SignalGenerator) and a line-based link to it.</summary>
Public Class StandIn
    Implements IDisposable
    Public Const Port As Integer = 5125
    Public ReadOnly Host As String
    Private proc As Process
    Private client As TcpClient
    Private reader As StreamReader

    Public Shared ReadOnly BinDir As String = Path.GetDirectoryName(GetType(StandIn).Assembly.Location)
    Public Shared ReadOnly StubsDir As String = Path.GetFullPath(Path.Combine(BinDir, "..", "..", "..", "..", "stubs"))

    Public Sub New(host As String, Optional serial As String = "111-005000011-0001", Optional extra As String = "")
        Me.Host = host
        Dim exe = Path.Combine(StubsDir, "SignalGenerator", "bin", "Debug", "SignalGenerator.exe")
        proc = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" --host {host} --port {Port} --serial {serial} --sweep-time 0.5 {extra}") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        If proc.StandardOutput.ReadLine() Is Nothing Then Throw New InvalidOperationException("the stand-in did not start on " & host) ' the banner: it listens now
        client = New TcpClient(host, Port)
        reader = New StreamReader(client.GetStream())
    End Sub

    Private Sub Write(cmd As String)
        Dim b = Text.Encoding.UTF8.GetBytes(cmd & vbLf)
        client.GetStream().Write(b, 0, b.Length)
    End Sub

    ''' <summary>Sends a command and returns once the instrument has run it (a query on the same link follows it).</summary>
    Public Sub Send(cmd As String)
        Query(cmd & vbLf & "SIM:COUN? SIM:SYNC")
    End Sub

    Public Function Query(cmd As String) As String
        SyncLock Me
            Write(cmd)
            Return reader.ReadLine()
        End SyncLock
    End Function

    ''' <summary>How many commands starting with text the instrument has received.</summary>
    Public Function Count(text As String) As Integer
        Return CInt(Query("SIM:COUN? " & text))
    End Function

    ''' <summary>Freezes (True) or resumes the instrument process: a hung device that keeps its link open.</summary>
    Public Sub Freeze(frozen As Boolean)
        Process.Start("kill", If(frozen, "-STOP ", "-CONT ") & proc.Id).WaitForExit()
    End Sub

    Public Sub [Stop]()
        If proc IsNot Nothing AndAlso Not proc.HasExited Then proc.Kill()
        proc?.WaitForExit()
        client?.Close()
        proc = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub
End Class

''' <summary>
''' The program as a user starts it (its own Main, on a UI thread of its own), once for the whole
''' test run, with the stand-in instrument on 127.0.0.1. Tests drive the main form through Invoke.
''' </summary>
Public Module Gui
    Public Instrument As StandIn
    Public ReadOnly UIErrors As New List(Of Exception)
    Public ReadOnly HelpViewer As String = Path.Combine(Path.GetTempPath(), "elbeno-help-" & Process.GetCurrentProcess().Id)
    Private uiThread As Thread

    Public ReadOnly Property Form As ElbeNo.ElbeNo
        Get
            ' The program's default instance (My.Forms is per thread, so it is looked up among the open forms).
            Return Application.OpenForms.OfType(Of ElbeNo.ElbeNo)().FirstOrDefault()
        End Get
    End Property

    ''' <summary>Starts the stand-in and the program (once) and waits until its window is shown.</summary>
    Public Sub Start()
        If uiThread IsNot Nothing Then
            ' a window left open by an earlier test would get in the way of this one
            UI(Sub()
                   For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Form AndAlso x IsNot Form.busyWin AndAlso x.Visible).ToList()
                       If f.Modal Then
                           f.DialogResult = DialogResult.Cancel
                           f.Close()
                       Else
                           f.Hide()
                       End If
                   Next
               End Sub)
            Exit Sub
        End If
        Environment.SetEnvironmentVariable("AP_COMM_PORT", StandIn.Port.ToString())
        Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1")
        Environment.SetEnvironmentVariable("AP_COMM_VISA_HOST", "127.0.0.1")
        ' Mono hands a help address to the program named by MONO_HELP_VIEWER: here one that notes it.
        File.WriteAllText(HelpViewer, "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & HelpViewer & ".log""" & vbLf)
        Process.Start("chmod", "+x """ & HelpViewer & """").WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", HelpViewer)
        Instrument = New StandIn("127.0.0.1")
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Instrument.Stop()
        ' An exception on the UI thread would end the program (and with it this runner) through
        ' Application.Exit and killprocess: it is kept instead, and fails the run at its end.
        AddHandler Application.ThreadException, Sub(o, e)
                                                     Console.Error.WriteLine("UI thread exception: " & e.Exception.ToString())
                                                     If Not e.Exception.Message.Contains("GDI+") Then UIErrors.Add(e.Exception)
                                                 End Sub
        Dim main = GetType(ElbeNo.ElbeNo).Assembly.EntryPoint
        uiThread = New Thread(Sub() main.Invoke(Nothing, If(main.GetParameters().Length = 0, Nothing, New Object() {New String() {}})))
        uiThread.SetApartmentState(ApartmentState.STA)
        uiThread.IsBackground = True
        uiThread.Start()
        WaitFor(Function() Form IsNot Nothing AndAlso Form.IsHandleCreated AndAlso UI(Function() Form.Visible), 60000)
    End Sub

    Public Function UI(Of T)(f As Func(Of T)) As T
        Return CType(Form.Invoke(f), T)
    End Function

    Public Sub UI(a As Action)
        Form.Invoke(a)
    End Sub

    ''' <summary>Runs a user action without waiting for it (it may open a modal dialog).</summary>
    Public Sub Later(a As Action)
        Form.BeginInvoke(a)
    End Sub

    Public Sub WaitFor(cond As Func(Of Boolean), Optional ms As Integer = 10000, Optional what As String = "condition")
        Dim sw = Stopwatch.StartNew()
        Do
            Try
                If cond() Then Exit Sub
            Catch ex As Exception When sw.ElapsedMilliseconds < ms
            End Try
            If sw.ElapsedMilliseconds > ms Then Throw New TimeoutException("timed out waiting for " & what & OpenDialogTexts())
            Thread.Sleep(50)
        Loop
    End Sub

    Private Function OpenDialogTexts() As String
        Try
            Return String.Concat(Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form AndAlso f.Visible).Select(Function(f) " [open: " & f.Text & " " & AllText(f) & "]"))
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>Lets queued UI work and the comm thread settle.</summary>
    Public Sub Settle(Optional ms As Integer = 700)
        Thread.Sleep(ms)
        UI(Sub() Application.DoEvents())
    End Sub

    ''' <summary>Open forms other than the main form, e.g. a message box or a dialog.</summary>
    Public Function Dialogs() As List(Of Form)
        Return UI(Function() Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot Form AndAlso f.Visible AndAlso Not f.IsDisposed).ToList())
    End Function

    ''' <summary>Waits for a modal dialog (e.g. a message box), returns all its text and closes it with the given answer.</summary>
    Public Function Answer(Optional result As DialogResult = DialogResult.OK, Optional ms As Integer = 10000) As String
        Dim dlg As Form = Nothing
        WaitFor(Function()
                    dlg = Dialogs().FirstOrDefault(Function(f) f.Modal)
                    Return dlg IsNot Nothing
                End Function, ms, "a dialog")
        Dim text = UI(Function() dlg.Text & "|" & AllText(dlg))
        UI(Sub()
               dlg.DialogResult = result
               dlg.Close()
           End Sub)
        Return text
    End Function

    Private Function AllText(c As Control) As String
        ' a message box draws its message itself: it is read from the box's string fields
        Dim own = c.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic).Where(Function(f) f.FieldType Is GetType(String) AndAlso f.DeclaringType.Name = "MessageBoxForm").Select(Function(f) CStr(f.GetValue(c)))
        Return String.Join("|", own.Concat(c.Controls.Cast(Of Control)().Select(Function(x) x.Text & AllText(x))).Where(Function(s) s <> ""))
    End Function

    ''' <summary>Connects the listed stand-in (row of host) with the Connect button, if not yet connected.</summary>
    Public Sub Connect(Optional host As String = "127.0.0.1")
        Start()
        If UI(Function() Form.apc.connected()) Then Exit Sub
        WaitFor(Function() UI(Function() Form.lv1.Items.Cast(Of ListViewItem)().Any(Function(i) i.SubItems(3).Text = host)), 15000, "the device list")
        Reveal(Form.btnConnect)
        UI(Sub()
               Dim item = Form.lv1.Items.Cast(Of ListViewItem)().First(Function(i) i.SubItems(3).Text = host)
               item.Selected = True
           End Sub)
        Click(Form.btnConnect)
        WaitFor(Function() UI(Function() Form.apc.connected() AndAlso Form.tabs.Enabled AndAlso Not Form.busyWin.Visible), 20000, "the connection")
        Settle()
    End Sub

    Public Sub Disconnect()
        If UI(Function() Form.apc.connected()) Then
            Click(Form.btnConnect)
            WaitFor(Function() Not UI(Function() Form.apc.connected()), 10000, "the disconnection")
        End If
    End Sub

    ''' <summary>
    ''' Starts a second stand-in on 127.0.0.2, lists it beside the first (the program's search finds
    ''' both) and connects it; runs body, then disconnects and leaves the first listed alone.
    ''' </summary>
    Public Sub ConnectedToSecond(serial As String, body As Action(Of StandIn), Optional extra As String = "")
        Start()
        Using second As New StandIn("127.0.0.2", serial, extra)
            Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1,127.0.0.2")
            Try
                Disconnect()
                Click(Form.toolfind)
                Connect("127.0.0.2")
                body(second)
                Disconnect()
            Finally
                Environment.SetEnvironmentVariable("AP_COMM_FIND_HOSTS", "127.0.0.1")
            End Try
        End Using
    End Sub

    ''' <summary>Waits while the program's busy window is up: it disables the tabs, as a user sees.</summary>
    Public Sub Idle()
        WaitFor(Function() Not UI(Function() Form.busyWin.Visible), 15000, "the busy window to close")
    End Sub

    ''' <summary>Brings the tab pages holding c to the front, as a user does before using it.</summary>
    Public Sub Reveal(c As Control)
        UI(Sub()
               Dim p = c
               While p IsNot Nothing
                   If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
                   p = p.Parent
               End While
           End Sub)
    End Sub

    ''' <summary>Clicks a button or menu item as a user does, without waiting for what it opens.</summary>
    Public Sub Click(b As Object)
        Idle()
        If TypeOf b Is Control Then Reveal(DirectCast(b, Control))
        Later(Sub()
                  If TypeOf b Is ToolStripItem Then DirectCast(b, ToolStripItem).PerformClick() Else DirectCast(b, IButtonControl).PerformClick()
              End Sub)
        Settle(300)
    End Sub

    ''' <summary>Runs a private method of the main form on its thread, as the form calls it itself.</summary>
    Public Function CallForm(name As String) As Object
        Return UI(Function() GetType(ElbeNo.ElbeNo).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, Nothing))
    End Function

    ''' <summary>A key pressed in the main window (F1, F2, F3, F9, Esc), without waiting for what it opens.</summary>
    Public Sub Key(k As Keys)
        Later(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Form, {New KeyEventArgs(k)}))
        Settle(300)
    End Sub

    ''' <summary>Types a path into the open file dialog and presses its Save / Open button; Nothing presses Cancel.</summary>
    Public Sub ChooseFile(path As String)
        Dim dlg As Form = Nothing
        WaitFor(Function()
                    dlg = Dialogs().FirstOrDefault(Function(f) f.Modal)
                    Return dlg IsNot Nothing
                End Function, 5000, "the file dialog")
        UI(Sub()
               Dim all = New List(Of Control)
               Dim walk As Action(Of Control) = Sub(c)
                                                    all.Add(c)
                                                    For Each x As Control In c.Controls
                                                        walk(x)
                                                    Next
                                                End Sub
               walk(dlg)
               If path IsNot Nothing Then all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
               Dim button = all.OfType(Of Button)().First(Function(b) If(path Is Nothing, {"Cancel"}, {"Save", "Open"}).Contains(b.Text.Replace("&", "")))
               Later(Sub() button.PerformClick())
           End Sub)
        Settle()
    End Sub

    ''' <summary>Waits for an open window of type T (a dialog of the program).</summary>
    Public Function Window(Of T As Form)(Optional ms As Integer = 5000) As T
        Dim w As T = Nothing
        WaitFor(Function()
                    w = Dialogs().OfType(Of T)().LastOrDefault()
                    Return w IsNot Nothing
                End Function, ms, "a " & GetType(T).Name & " window")
        Return w
    End Function

    ''' <summary>Ticks a radio button or sets a check box, as a click does.</summary>
    Public Sub Check(b As ButtonBase, Optional value As Boolean = True)
        Idle()
        Reveal(b)
        UI(Sub()
               If TypeOf b Is RadioButton Then DirectCast(b, RadioButton).Checked = value Else DirectCast(b, CheckBox).Checked = value
           End Sub)
        Settle(300)
    End Sub

    ''' <summary>Waits for the program's next status polls (n) to reach the instrument: what it sent before them has arrived.</summary>
    Public Sub NextPoll(Optional dev As StandIn = Nothing, Optional n As Integer = 1)
        dev = If(dev, Instrument)
        Dim seen = dev.Count("OUTP:STAT?")
        WaitFor(Function() dev.Count("OUTP:STAT?") >= seen + n, 5000, "the next status poll")
    End Sub

    ''' <summary>Steps a field's digit of weight 10^exponent up (1) or down (-1) with its StepDigit, the step a click on the digit's arrow makes.</summary>
    Public Sub StepField(field As ElbeNo.apc_small, exponent As Integer, dir As Integer)
        UI(Sub() field.StepDigit(exponent, dir))
    End Sub
End Module

''' <summary>Every test class that drives the program belongs to this collection.</summary>
<CollectionDefinition("GUI")>
Public Class GuiCollection
    Implements ICollectionFixture(Of GuiFixture)
End Class

''' <summary>After the last test: disconnects and stops the program's device search loop (its one foreground thread), so the runner can end.</summary>
Public Class GuiFixture
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        If Gui.Form Is Nothing Then Exit Sub
        Try
            Gui.Disconnect()
        Finally
            Gui.Instrument.Stop()
            UI(Sub()
                   If Gui.Form.getSearchIsRunning(0) Then Gui.Form.btnfind.PerformClick()
               End Sub)
        End Try
        If Gui.UIErrors.Count > 0 Then Throw New AggregateException("exceptions on the UI thread", Gui.UIErrors)
    End Sub
End Class

''' <summary>The program started as a process of its own, as ./start.sh does, for jobs that span a start or an exit.</summary>
Public Class ProgramRun
    Implements IDisposable
    Public ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "elbeno-" & Guid.NewGuid().ToString("N"))
    Public Proc As Process

    Public Sub New()
        Directory.CreateDirectory(DataDir)
    End Sub

    ''' <summary>The program's own settings file with Info > Autoconnect on and serial as the last connection, as a run leaves it.</summary>
    Public Sub AutoConnectTo(serial As String)
        ElbeNo.SerializationHelper.storData(DataDir)
        Dim data = ElbeNo.SerializationHelper.getSerialData(DataDir)
        ElbeNo.SerializationHelper.writeToFile(data, "tool", "autocon", "True")
        ElbeNo.SerializationHelper.writeToFile(data, "connections", "last", serial)
        ElbeNo.SerializationHelper.setSerialData(data, DataDir)
    End Sub

    Private Shared runs As Integer
    Private xserver As Process
    Private display As String

    ''' <summary>Starts the program on an X display of its own, so that keys sent to it reach no other window.</summary>
    Public Sub Start(findHosts As String, Optional proxy As String = "")
        runs += 1
        Dim n = 200 + (Process.GetCurrentProcess().Id Mod 50) * 10 + runs
        display = ":" & n
        xserver = Process.Start(New ProcessStartInfo("Xvfb", display & " -screen 0 1280x1024x24 -nolisten tcp") With {.UseShellExecute = False, .RedirectStandardError = True})
        WaitFor(Function() File.Exists("/tmp/.X11-unix/X" & n), 10000, "the X display")
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(StandIn.BinDir, "ElbeNo.exe") & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        psi.EnvironmentVariables("DISPLAY") = display
        psi.EnvironmentVariables("XDG_DATA_HOME") = DataDir
        psi.EnvironmentVariables("AP_COMM_FIND_HOSTS") = findHosts
        psi.EnvironmentVariables("AP_COMM_PORT") = StandIn.Port.ToString()
        psi.EnvironmentVariables("http_proxy") = proxy
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("PATH") = StandIn.StubsDir & ":" & Environment.GetEnvironmentVariable("PATH") ' the installer stand-in, as start.sh does
        psi.EnvironmentVariables("MSIEXEC_LOG") = Path.Combine(DataDir, "msiexec.log")
        Proc = Process.Start(psi)
        Proc.BeginOutputReadLine()
        Proc.BeginErrorReadLine()
    End Sub

    ''' <summary>Sends keys to the program's window with xdotool, as a user types them.</summary>
    Public Sub Keys(title As String, ParamArray keys As String())
        Dim psi As New ProcessStartInfo("xdotool", "search --sync --onlyvisible --name """ & title & """ sleep 1 windowfocus --sync key --delay 200 " & String.Join(" ", keys)) With {.UseShellExecute = False}
        psi.EnvironmentVariables("DISPLAY") = display
        Dim p = Process.Start(psi)
        If Not p.WaitForExit(10000) Then p.Kill()
    End Sub

    ''' <summary>
    ''' Presses the keys in the windows so titled (title, key, title, key ...), in turn, until done
    ''' holds: a key sent to a window that has just opened can arrive before its focus does.
    ''' </summary>
    Public Sub KeysUntil(done As Func(Of Boolean), what As String, ParamArray titlesAndKeys As String())
        For attempt = 1 To 4
            For i = 0 To titlesAndKeys.Length - 1 Step 2
                Keys(titlesAndKeys(i), titlesAndKeys(i + 1))
            Next
            Dim sw = Stopwatch.StartNew()
            While sw.ElapsedMilliseconds < 8000
                If done() Then Exit Sub
                Thread.Sleep(100)
            End While
        Next
        Throw New TimeoutException("timed out waiting for " & what)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Proc IsNot Nothing AndAlso Not Proc.HasExited Then Proc.Kill()
        If xserver IsNot Nothing AndAlso Not xserver.HasExited Then xserver.Kill()
        Try
            Directory.Delete(DataDir, True)
        Catch
        End Try
    End Sub
End Class

Imports System.IO

''' <summary>Firmware update from a .tar package (Controller > Update Firmware).</summary>
<Collection("GUI")>
Public Class FirmwareTests

    ''' <summary>
    ''' Builds a temporary package: one ASCII header line of comma-separated model names ending in
    ''' ",endpackage_sn", then 70000 filler bytes (i Mod 251 cycles 0 to 250), so the MD5 checks
    ''' below depend on every byte.
    ''' </summary>
    Private Function Package(models As String) As String
        Dim f = Path.Combine(Path.GetTempPath(), "elbeno-fw-" & Guid.NewGuid().ToString("N") & ".tar")
        File.WriteAllBytes(f, Text.Encoding.ASCII.GetBytes(models & ",endpackage_sn" & vbLf).Concat(Enumerable.Range(0, 70000).Select(Function(i) CByte(i Mod 251))).ToArray())
        Return f
    End Function

    <Fact>
    Public Sub UpdateFromFile_SendsThePackageThenUpdatesAndDisconnects_AnotherModelsIsRefused()
        Connect()
        Dim other = Package("APSIN20G")
        Click(Form.UpdateFirmwareToolStripMenuItem)
        ChooseFile(other)
        Assert.Contains("Firmware not valid for this model!", Answer())
        Assert.Equal("0,", Instrument.Query("SIM:BLOB? DIAG:FW:DATA"))

        Dim pkg = Package("APSIN20G,APSIN6010")
        Click(Form.UpdateFirmwareToolStripMenuItem)
        ChooseFile(pkg)
        ' DIAG:FW:UPD follows the data transfer, so once it arrives the whole package has been
        ' sent.
        WaitFor(Function() Instrument.Count("DIAG:FW:UPD") = 1, 20000, "DIAG:FW:UPD")
        ' The program closes the link on its own after the update, with no click from the test.
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 10000, "the closed link")
        Using md5 = Security.Cryptography.MD5.Create()
            Dim sent = File.ReadAllBytes(pkg)
            Assert.Equal(sent.Length & "," & BitConverter.ToString(md5.ComputeHash(sent)).Replace("-", ""), Instrument.Query("SIM:BLOB? DIAG:FW:DATA"))
        End Using
        File.Delete(other)
        File.Delete(pkg)
        ' the program shows its "updating firmware" window for a minute after the update
        WaitFor(Function() Not Dialogs().OfType(Of ElbeNo.FWBusyWin)().Any(), 90000, "the end of the update wait")
    End Sub

    <Fact>
    Public Sub OnlineOffers_GuiUpdateDownloadsTheInstaller_FirmwareAfterConnectIsSent()
        ' The update server stub serves its copies from files/downloads, which the asserts compare
        ' against.
        Dim files = Path.Combine(StandIn.StubsDir, "UpdateServer", "files")
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(files, "..", "bin", "Debug", "UpdateServer.exe") & """ --port 8189") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            ' Blocks until the server writes its first output line, meaning it is listening; this
            ' is the same handshake StandIn uses.
            server.StandardOutput.ReadLine()
            Using run As New ProgramRun()
                run.Start("127.0.0.3", "http://127.0.0.1:8189")
                ' F9 offers the newer GUI; Yes downloads the installer and hands it to the installer stand-in
                Dim installer = Path.Combine(run.DataDir, "SignalGeneratorGui", "guiinstaller.msi")
                Dim log = Path.Combine(run.DataDir, "msiexec.log")
                run.KeysUntil(Function() File.Exists(log), "the installer started", "^Fabrikam$", "F9", "^Auto Update$", "Return")
                ' The pattern "\\+" turns each run of backslashes into one slash, so a path
                ' written as "a\\\\b" compares as "a/b".
                Assert.Equal(installer, Text.RegularExpressions.Regex.Replace(File.ReadAllText(log).Trim(), "\\+", "/")) ' the program doubles its backslashes
                Assert.Equal(File.ReadAllBytes(Path.Combine(files, "downloads", "guiinstaller.msi")), File.ReadAllBytes(installer))
            End Using
            Using dev As New StandIn("127.0.0.3"), run As New ProgramRun()
                run.AutoConnectTo("111-005000011-0001")
                run.Start("127.0.0.3", "http://127.0.0.1:8189")
                ' After the connect the newer firmware is offered; Yes downloads and sends it
                run.KeysUntil(Function() dev.Count("DIAG:FW:UPD") = 1, "the online firmware sent", "^Firmware Update$", "Return")
                Using md5 = Security.Cryptography.MD5.Create()
                    Dim pkg = File.ReadAllBytes(Path.Combine(files, "downloads", "APSIN6010.tar"))
                    Assert.Equal(pkg.Length & "," & BitConverter.ToString(md5.ComputeHash(pkg)).Replace("-", ""), dev.Query("SIM:BLOB? DIAG:FW:DATA"))
                End Using
            End Using
        Finally
            ' The kill sits in Finally so the server on port 8189 does not outlive a failing test.
            server.Kill()
        End Try
    End Sub
End Class

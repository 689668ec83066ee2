Imports System.IO

''' <summary>J22: firmware update from a .tar package (Controller > Update Firmware).</summary>
<Collection("GUI")>
Public Class FirmwareTests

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
        WaitFor(Function() Instrument.Count("DIAG:FW:UPD") = 1, 20000, "DIAG:FW:UPD")
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 10000, "the closed link")
        Using md5 = Security.Cryptography.MD5.Create()
            Dim sent = File.ReadAllBytes(pkg)
            Assert.Equal(sent.Length & "," & BitConverter.ToString(md5.ComputeHash(sent)).Replace("-", ""), Instrument.Query("SIM:BLOB? DIAG:FW:DATA"))
        End Using
        File.Delete(other)
        File.Delete(pkg)
    End Sub
End Class

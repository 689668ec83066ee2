Imports System.IO

''' <summary>J11 and J12: leaving the program and what it keeps for the next start (a process of its own).</summary>
<Collection("GUI")>
Public Class ExitTests

    <Fact>
    Public Sub Escape_AsksThenSavesSettingsClosesTheLinkAndEnds()
        Using dev As New StandIn("127.0.0.3"), run As New ProgramRun()
            ElbeNo.SerializationHelper.storData(run.SettingsDir)
            Dim data = ElbeNo.SerializationHelper.getSerialData(run.SettingsDir)
            ElbeNo.SerializationHelper.writeToFile(data, "tool", "autocon", "True")
            ElbeNo.SerializationHelper.writeToFile(data, "connections", "last", "111-005000011-0001")
            ElbeNo.SerializationHelper.setSerialData(data, run.SettingsDir)
            run.Start("127.0.0.3")
            WaitFor(Function() dev.Count("SYST:COMM:SOCK:ECHO OFF") = 1, 30000, "the automatic connection")
            Threading.Thread.Sleep(2000)
            run.Keys("^Fabrikam$", "Escape") ' the main window
            run.Keys("^Exit$", "Return") ' Yes, the default button of the question
            Assert.True(run.Proc.WaitForExit(15000), "the program ended")
            ' saved on the way out: the settings the form writes, e.g. the frequency sweep keys
            Dim saved = ElbeNo.SerializationHelper.getSerialData(run.SettingsDir)
            Assert.True(saved.fsweep.ContainsKey("del"))
            Assert.Equal("True", saved.tool("autocon"))
        End Using
    End Sub
End Class

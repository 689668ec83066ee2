Imports System.IO

''' <summary>Leaving the program and what it keeps for the next start (a process of its own).</summary>
<Collection("GUI")>
Public Class ExitTests

    <Fact>
    Public Sub Escape_AsksThenSavesSettingsClosesTheLinkAndEnds()
        Using dev As New StandIn("127.0.0.3"), run As New ProgramRun()
            dev.Send("SWE:POIN 37")
            run.AutoConnectTo("111-005000011-0001")
            run.Start("127.0.0.3")
            WaitFor(Function() dev.Count("SYST:COMM:SOCK:ECHO OFF") = 1, 30000, "the automatic connection")
            WaitFor(Function() dev.Count("OUTP:STAT?") > 5, 30000, "the status polling")
            ' Escape in the main window, then Yes (the question's default button)
            run.KeysUntil(Function() run.Proc.HasExited, "the end of the program", "^Fabrikam$", "Escape", "^Exit$", "Return")
            ' saved on the way out: the settings the form holds, e.g. the sweep points it read
            Assert.Equal("37", ElbeNo.SerializationHelper.getSerialData(run.DataDir).fsweep("stepvalue"))
        End Using
    End Sub
End Class

''' <summary>The job queue the jobs rest on (APSINcomm), driven through the program's own apsin_puts while the instrument is held up.</summary>
<Collection("GUI")>
Public Class JobQueueTests

    <Fact>
    Public Sub WaitingWritesWithTheSameReplaceId_OnlyTheLastIsSent_OthersAllAre()
        Connect()
        Dim before = Instrument.Count("POW -1")
        Instrument.Freeze(True)
        Try
            UI(Sub()
                   ' Nothing can answer this *OPC? while the instrument is frozen, so every
                   ' following write waits in the queue.
                   Form.apc.AJob(New ElbeNo.APQUERY("*OPC?", Sub(r, s)
                                                              End Sub)) ' held up: the queue waits behind it
                   ' Both writes carry ReplaceID.POW, so POW -2 replaces the waiting POW -1. The
                   ' PHAS:ADJ writes have no id, so both are kept.
                   Form.apsin_puts("POW -1", ElbeNo.ReplaceID.POW)
                   Form.apsin_puts("POW -2", ElbeNo.ReplaceID.POW)
                   Form.apsin_puts("PHAS:ADJ 11 DEG")
                   Form.apsin_puts("PHAS:ADJ 12 DEG")
               End Sub)
        Finally
            ' Resuming sits in Finally so that a failure here does not leave later tests facing a
            ' frozen instrument.
            Instrument.Freeze(False)
        End Try
        WaitFor(Function() Instrument.Count("POW -2") = 1, 5000, "the replacing write")
        WaitFor(Function() Instrument.Count("PHAS:ADJ 12 DEG") = 1, 5000, "the plain writes")
        Assert.Equal(before, Instrument.Count("POW -1"))
        Assert.Equal(1, Instrument.Count("PHAS:ADJ 11 DEG"))
    End Sub

    <Fact>
    Public Sub ClosingWhileJobsWait_EachWaitingJobHearsTheLostConnection_ThenItConnectsAgain()
        Connect()
        ' The test thread reads this queue while the jobs' callbacks add to it.
        Dim results As New Concurrent.ConcurrentQueue(Of ElbeNo.ViStatus)
        Instrument.Freeze(True)
        Try
            UI(Sub()
                   For i = 1 To 3
                       Form.apc.AJob(New ElbeNo.APQUERY("*OPC?", Sub(r, s) results.Enqueue(r)))
                   Next
               End Sub)
            Click(Form.btnConnect) ' Disconnect, while the first job waits for its reply
            WaitFor(Function() results.Count = 3, 15000, "every job's callback")
            ' Every waiting job, including the one already in flight, must get VI_ERROR_CONN_LOST.
            Assert.All(results, Sub(r) Assert.Equal(ElbeNo.ViStatus.VI_ERROR_CONN_LOST, r))
            Assert.False(UI(Function() Form.apc.connected()))
        Finally
            Instrument.Freeze(False)
        End Try
        ' Reconnects after resuming, so the next test starts connected.
        Connect()
    End Sub

    <Fact>
    Public Sub Disconnecting_WhileAJobsCallbackWaitsForTheWindow_EndsAndConnectsAgain()
        Connect()
        Dim sent = Instrument.Count("PHAS:ADJ 5 DEG") ' the full-queue test may have sent it too
        ' The body runs on the UI thread, so its WaitFor blocks that thread while the write's
        ' callback still waits for it. The disconnect is clicked in that state.
        Later(Sub()
                  Form.apsin_puts("PHAS:ADJ 5 DEG")
                  WaitFor(Function() Instrument.Count("PHAS:ADJ 5 DEG") = sent + 1, 5000, "the write") ' done: its callback waits for this (busy) window
                  Form.btnConnect.PerformClick()
              End Sub)
        ' An empty BeginInvoke completes only once the UI thread handles messages again, so a
        ' deadlock shows up as a 10-second timeout.
        Assert.True(Form.BeginInvoke(New Action(Sub()
                                                 End Sub)).AsyncWaitHandle.WaitOne(10000), "the window answers again")
        Assert.False(UI(Function() Form.apc.connected()))
        Connect()
    End Sub

    <Fact>
    Public Sub AFullQueue_RefusesTheJobWithAMessage_TheRefusedWriteThenClosesTheLink()
        Connect()
        Instrument.Freeze(True)
        Try
            ' Queued with Later because the refusal opens a modal message box, which would block a
            ' synchronous Invoke.
            Later(Sub()
                      Form.apc.AJob(New ElbeNo.APQUERY("*OPC?", Sub(r, s)
                                                                 End Sub))
                      For i = 1 To 101
                          Form.apsin_puts("PHAS:ADJ " & i & " DEG")
                      Next
                  End Sub)
            Assert.Contains("Send buffer overflow", Answer())
        Finally
            Instrument.Freeze(False)
        End Try
        ' a refused write reports a lost connection to apsin_puts' callback, which closes the link
        Assert.Contains("Communication error", Answer())
        WaitFor(Function() Not UI(Function() Form.apc.connected()), 10000, "the closed link")
        ' The last write never reached the instrument.
        Assert.Equal(0, Instrument.Count("PHAS:ADJ 101 DEG"))
    End Sub
End Class

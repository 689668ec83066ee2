''' <summary>The value fields (apc_small / apc_freq) as the main form places them.</summary>
<Collection("GUI")>
Public Class ValueControlTests

    ''' <summary>
    ''' Counts ValueChanged events raised while act runs on the UI thread. The handler is detached
    ''' afterward so counts from earlier calls don't leak in.
    ''' </summary>
    Private Function Changes(field As ElbeNo.apc_small, act As Action) As Integer
        Dim n = 0
        Dim h As ElbeNo.apc_small.ValueChangedEventHandler = Sub() n += 1
        UI(Sub() AddHandler field.ValueChanged, h)
        UI(act)
        UI(Sub() RemoveHandler field.ValueChanged, h)
        Return n
    End Function

    <Fact>
    Public Sub Stepping_CarriesIntoHigherDigitsAndRaisesOnce()
        Connect()
        Dim pwr = Form.Appwr1
        ' A quiet set, so the starting value raises no event.
        UI(Sub() pwr.SetVal(9.99, True))
        ' Step index is a power of ten: -2 adds 0.01, so 9.99 carries through two digits to 10.00.
        ' It still raises just one event.
        Assert.Equal(1, Changes(pwr, Sub() pwr.StepDigit(-2, 1)))
        Assert.Equal(10.0, UI(Function() pwr.GetVal()), 6)
        WaitFor(Function() Instrument.Query("POW?") = "10", 3000, "POW 10 on the instrument")
        Assert.Equal(1, Changes(pwr, Sub() pwr.StepDigit(0, -1)))
        Assert.Equal(9.0, UI(Function() pwr.GetVal()), 6)
    End Sub

    <Fact>
    Public Sub Stepping_StopsAtTheRangeLimitsWithoutAnEvent()
        Connect()
        Dim pwr = Form.Appwr1
        Dim max = UI(Function() pwr.MaxVal)
        ' With max - 0.5, adding 10 overshoots and is clamped to max. The value still changes, so
        ' one event is raised.
        UI(Sub() pwr.SetVal(max - 0.5, True))
        Assert.Equal(1, Changes(pwr, Sub() pwr.StepDigit(1, 1)))
        Assert.Equal(max, UI(Function() pwr.GetVal()))
        ' Already at max, a further step changes nothing and raises no event.
        Assert.Equal(0, Changes(pwr, Sub() pwr.StepDigit(0, 1)))
        UI(Sub() pwr.SetVal(-1000, True)) ' a value set from code is held at what the digits show; an edit brings it into the range
        Assert.Equal(-999.99, UI(Function() pwr.GetVal()))
        UI(Sub() Form.ChirpFreqSpan.SetVal(-5, True)) ' no sign shown: nothing below zero
        Assert.Equal(0.0, UI(Function() Form.ChirpFreqSpan.GetVal()))
        ' Stepping down from -999.99 is an edit, so the value is brought to MinVal.
        UI(Sub() pwr.StepDigit(0, -1))
        Assert.Equal(UI(Function() pwr.MinVal), UI(Function() pwr.GetVal()))
    End Sub

    <Fact>
    Public Sub Stepping_WrapsAroundWithAllowOverrun()
        Connect()
        Dim phase = Form.Apphase1
        Assert.True(UI(Function() phase.AllowOverrun))
        UI(Sub() phase.SetVal(350, True))
        ' 350 + 100 = 450 wraps to 90, a span of 360. Stepping down, 90 - 100 = -10 wraps back to
        ' 350.
        UI(Sub() phase.StepDigit(2, 1))
        Assert.Equal(90.0, UI(Function() phase.GetVal()), 6)
        UI(Sub() phase.StepDigit(2, -1))
        Assert.Equal(350.0, UI(Function() phase.GetVal()), 6)
    End Sub

    <Fact>
    Public Sub SetVal_QuietShowsSilently_OtherwiseRaisesLikeAnEdit()
        Connect()
        Dim pwr = Form.Appwr1
        Assert.Equal(0, Changes(pwr, Sub() pwr.SetVal(-3.25, True)))
        Assert.Equal(-3.25, UI(Function() pwr.GetVal()), 6)
        ' A non-quiet set raises once. Repeating the same value raises nothing, so only an actual
        ' change fires.
        Assert.Equal(1, Changes(pwr, Sub() pwr.SetVal(-4.5, False)))
        Assert.Equal(0, Changes(pwr, Sub() pwr.SetVal(-4.5, False)))
    End Sub

    <Fact>
    Public Sub Typing_OverwritesTheSelectedDigit()
        Connect()
        Dim f = Form.Apfreq1
        Dim n = 0
        Dim h As ElbeNo.apc_freq.freqchangeEventHandler = Sub() n += 1
        UI(Sub()
               AddHandler f.freqchange, h
               f.SetVal(1000000000.0, True)
               ' Digit index 8 is the 10^8 place. Typing 5 over its 0 gives 1,500,000,000 with a
               ' single freqchange.
               f.TypeDigit(8, 5)
               RemoveHandler f.freqchange, h
           End Sub)
        Assert.Equal(1500000000.0, UI(Function() f.GetVal()))
        Assert.Equal(1, n)
        WaitFor(Function() Instrument.Query("FREQ?") = "1500000000", 3000, "FREQ on the instrument")
    End Sub
End Class

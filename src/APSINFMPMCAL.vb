''' <summary>
''' A calibration form for FM and PM modulation. When shown, it reads the modulation frequency and
''' queues a query for the deviation factor. The query's callback switches to PM mode, which sends
''' the DAC value and runs calculate(). The button whose colour is LightGreen marks the active mode,
''' and calculate() branches on that colour. PM mode stores the current DAC value as dac24, and FM
''' mode later divides by the DAC value against it, so PM must be set before FM. Closing turns both
''' modulations off.
''' </summary>
Public Class APSINFMPMCAL
    Dim apg As ElbeNo


    Sub New(ByVal apgi As ElbeNo)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        apg = apgi

    End Sub

    Dim devFact As Double
    Dim dac24 As Double 'value of the PM dac setting for which the deviation is 2.4 rad
    Dim fgInt As Double 'FM integrator G=1 frequency
    Dim fMod As Double
    Dim fDev As Double
    Dim dacVal As Double
    Dim uMod As Double
    Private Sub APSINFMPMCAL_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Reading the frequency first sets fMod before the deviation-factor reply triggers
        ' calculate().
        tbFreq_TextChanged(Nothing, Nothing)
        apg.apc.AJob(New APQUERY("fmpmfact/", AddressOf queryfmpmfactcb))
    End Sub

    Sub queryfmpmfactcb(ByVal result As ViStatus, ByVal rcvStr As String)
        Try
            devFact = APConv.StrToD(rcvStr)
        Catch ex As Exception
            ' A zero factor makes the PM division in calculate() give an infinite or NaN result
            ' instead of an exception.
            devFact = 0
        End Try
        lblDevFact.Text = APConv.ToStr(devFact)
        btnPM_Click(Nothing, Nothing)
    End Sub

    Private Sub APSINFMPMCAL_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        apg.apsin_puts("FM:STAT OFF")
        apg.apsin_puts("PM:STAT OFF")
    End Sub

    Private Sub apFmPmDac_ValueChanged() Handles apFmPmDac.ValueChanged
        dacVal = apFmPmDac.GetVal
        apg.apsin_puts("fmpmdac=" & APConv.ToStr(dacVal) & "/")
        calculate()
    End Sub

    Private Sub btnPM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPM.Click
        btnPM.BackColor = Color.LightGreen
        btnFM.BackColor = Color.OrangeRed
        apg.apsin_puts("FM:STAT OFF")
        apg.apsin_puts("PM:STAT ON")
        ' Resends the current DAC value so the newly enabled mode uses it and calculate() runs.
        apFmPmDac_ValueChanged()
    End Sub

    Private Sub btnFM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFM.Click
        btnFM.BackColor = Color.LightGreen
        btnPM.BackColor = Color.OrangeRed
        apg.apsin_puts("PM:STAT OFF")
        apg.apsin_puts("FM:STAT ON")
        apFmPmDac_ValueChanged()
    End Sub


    Private Sub tbFreq_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFreq.TextChanged
        Try
            fMod = APConv.StrToD(tbFreq.Text)
        Catch ex As Exception
            fMod = 0
        End Try
        calculate()
    End Sub

    Private Sub tbAmpl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbAmpl.TextChanged
        Try
            uMod = APConv.StrToD(tbAmpl.Text)
        Catch ex As Exception
            uMod = 0
        End Try
        calculate()
    End Sub

    Private Sub calculate()
        Dim fcal As Double
        ' For example, dacVal 1000, uMod 1 and devFact 2 give 1000 / 4.8096 ≈ 207.92.
        If btnPM.BackColor = Color.LightGreen Then
            dac24 = dacVal
            lblDac24.Text = APConv.ToStr(dac24)
            fcal = dacVal * uMod / (2.4048 * devFact)
            tbPmCal.Text = APConv.ToStr(fcal)
            lblFgInt.Text = "0"
            tbFmCal.Text = "0"
        End If
        If btnFM.BackColor = Color.LightGreen Then
            ' For example, fMod 1000, dac24 500 and dacVal 250 give fgInt 2000 and an FM
            ' calibration of 0.0005.
            fgInt = fMod * dac24 / dacVal
            lblFgInt.Text = APConv.ToStr(fgInt)
            tbFmCal.Text = (1.0 / fgInt).ToString("0.000000000000")
        End If

    End Sub

End Class

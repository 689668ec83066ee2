' Reacts to status events raised by apsinpoll and keeps the form's reference, frequency, power,
' ADC, battery and error displays in step with them. A bit mask, SweListMod, records which sweep,
' list and modulation modes are active. setSLM and clearSLM update that mask and then call the
' conflict* routines. Those routines enable or disable the controls of modes that cannot run
' alongside it, and record blocked modes by name in conflictsList. Several routines read
' conflictsList, and isAPGEN, apsyn or noIlsVor can keep controls disabled. The rest queries the
' attenuator crossing state and transfers calibration and lookup tables, suspending polling first
' and resuming it from the completion callback or on dialog cancel.
Imports apcontrol
Imports System.Math

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on each lock report. With the internal reference selected the indicator always shows
    ''' green "Free Run", whatever evRefState says. Otherwise the state picks green "Locked" or the
    ''' Delete image with "Not Locked".
    ''' </summary>
    Private Sub handleRefLock(ByVal evRefState As Boolean) Handles apsinpoll.evRefLock
        If evRefState Then
            pblock.Image = My.Resources.Rectangle_Green
            If rbRefInt.Checked Then
                lbllock.Text = "Free Run"
            Else
                lbllock.Text = "Locked"
            End If
        Else
            If rbRefInt.Checked Then
                pblock.Image = My.Resources.Rectangle_Green
                lbllock.Text = "Free Run"
            Else
                pblock.Image = My.Resources.Delete
                lbllock.Text = "Not Locked"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only "EXT", "INT" and "SLAV" are recognised; any other string leaves the controls unchanged.
    ''' INT also forces the second lock indicator to green "Free Run" and disables panelRef2, while
    ''' EXT and SLAV enable it.
    ''' </summary>
    Private Sub refSelector2(ByVal refStateStr As String)
        If refStateStr = "EXT" Then
            rbRefExt2.Checked = True
            panelRef2.Enabled = True
        End If
        If refStateStr = "INT" Then
            pblock2.Image = My.Resources.Rectangle_Green
            lbllock2.Text = "Free Run"
            rbRefInt2.Checked = True
            panelRef2.Enabled = False
        End If
        If refStateStr = "SLAV" Then
            rbRefSlave2.Checked = True
            panelRef2.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The reported frequency is divided by 1,000,000 before display, so 10000000 appears as 10;
    ''' the source string is then applied through refSelector2.
    ''' </summary>
    Private Sub handleRefFreq2(ByVal RefFreq2 As Double, ByVal RefSour2 As String) Handles apsinpoll.evRefConfCh2
        apfref2.SetVal(RefFreq2 / 1000000, True)
        refSelector2(RefSour2)
    End Sub
    ''' <summary>
    ''' Same mapping as refSelector2 for the first reference, except that SLAV disables panelRef
    ''' here instead of enabling it.
    ''' </summary>
    Private Sub refSelector(ByVal refStateStr As String)
        If refStateStr = "EXT" Then
            rbRefExt.Checked = True
            panelRef.Enabled = True
        End If
        If refStateStr = "INT" Then
            rbRefInt.Checked = True
            panelRef.Enabled = False
            pblock.Image = My.Resources.Rectangle_Green
            lbllock.Text = "Free Run"
        End If
        If refStateStr = "SLAV" Then
            rbRefSlave.Checked = True
            panelRef.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Same scaling as handleRefFreq2, applied to the first reference's field and selector.
    ''' </summary>
    Private Sub handleRefFreq(ByVal RefFreq As Double, ByVal RefSour As String) Handles apsinpoll.evRefConfCh
        apfref.SetVal(RefFreq / 1000000, True)
        refSelector(RefSour)
    End Sub
    ''' <summary>
    ''' Both branches reset the mode state the same way and differ only in the radio button chosen.
    ''' clearSLM(NONE) skips its conflict table and just calls btnModAllCB. setSLM(NONE) then
    ''' overwrites SweListMod with NONE and lifts every conflict through clearConflicts.
    ''' </summary>
    Private Sub handleFMPMSour(ByVal FMSour As Boolean) Handles apsinpoll.evFMPMSour
        If FMSour Then
            rbFmpmSourExt.Checked = True
            rbFmpmSourInt.Checked = False
            clearSLM(SLMEnum.NONE)
            setSLM(SLMEnum.NONE)
        Else
            rbFmpmSourExt.Checked = False
            rbFmpmSourInt.Checked = True
            clearSLM(SLMEnum.NONE)
            setSLM(SLMEnum.NONE)
        End If
    End Sub
    Private Sub handleFreq(ByVal evFreq As String) Handles apsinpoll.evFreqCh
        ' Freq keeps the raw string as received, while the field gets it parsed to a Double by
        ' APConv.StrToD.
        Freq = evFreq
        Apfreq1.SetVal(APConv.StrToD(evFreq), True)
    End Sub
    Private Sub handlePow(ByVal evPow As Double) Handles apsinpoll.evPowCh
        Pow = evPow
        Dim r_pow As Integer
        ' The scale factor matches the field's displayed decimals: 1000 for three fractional
        ' digits, 100 otherwise.
        Dim f_coe As Integer = 100
        If Appwr1.DigitsFrac = 3 Then f_coe = 1000
        ' CInt rounds half to even and throws OverflowException outside the Integer range;
        ' Int32.MinValue then marks the value as unusable. Example: -12.3456 with two digits gives
        ' -1234.56, rounded to -1235, shown as -12.35.
        Try
            r_pow = CInt(evPow * f_coe)
        Catch ex As Exception
            r_pow = Int32.MinValue
        End Try
        ' The field is left alone when rounding failed or apsyn is set, though Pow above is
        ' updated in every case.
        If (Not r_pow = Int32.MinValue) And (Not apsyn) Then
            Appwr1.SetVal(r_pow / f_coe, True)
        End If
    End Sub
    Private Sub handleADCVal(ByVal ADCVal As Integer) Handles apsinpoll.evADCVal
        ' Readings are clamped to 0–16383 so the bar gets an in-range value and the voltage stays
        ' within 0–5 V.
        If ADCVal < 0 Then ADCVal = 0
        If ADCVal > 16383 Then ADCVal = 16383
        pbADCVal.Value = ADCVal
        ' Full scale 16383 maps to 5 V: a reading of 8192 gives 8192 * 5 / 16383, formatted as
        ' 2.5002 V.
        Dim voltage As Double = ADCVal * 5 / 16383
        lblADCVal.Text = voltage.ToString("0.0000") & " V"
    End Sub
    Private Sub handleBatteryVoltage(ByVal voltage As Double) Handles apsinpoll.evBatteryVoltageChanged
        ' Maps 5 V to 0 and 9 V to 1,000,000 linearly; 7 V gives 500000. Values at or beyond
        ' either end are pinned and the label turns orange-red, so exactly 5 V or 9 V is already
        ' flagged.
        Dim BatteryValue As Double = 1000000 * (voltage - 5) / 4
        If BatteryValue <= 0 Then
            pbBattery.Value = 0
            lblBatteryVoltage.BackColor = Color.OrangeRed
        ElseIf BatteryValue >= 1000000 Then
            pbBattery.Value = 1000000
            lblBatteryVoltage.BackColor = Color.OrangeRed
        Else
            ' The Double is rounded to the bar's Integer Value by implicit conversion.
            pbBattery.Value = BatteryValue
            lblBatteryVoltage.BackColor = Color.Transparent
        End If
        lblBatteryVoltage.Text = voltage.ToString("0.000") & " V"
    End Sub
    ''' <summary>
    ''' Joins every queued error string with no separator and asks whether to keep polling the error
    ''' queue. Answering No unchecks cbPollSystErr, while Yes changes nothing.
    ''' </summary>
    Private Sub handleSystErr(ByVal SystErr() As String) Handles apsinpoll.evSystErr
        Dim q As String = ""
        For Each r As String In SystErr
            q += r
        Next
        q = q + Environment.NewLine + "Continue SYST:ERR-polling?"
        If (MsgBox(q, MsgBoxStyle.YesNo, "Debug info: SCPI error queue") = MsgBoxResult.No) Then
            cbPollSystErr.Checked = False
        End If
    End Sub
    Private Sub setSLM(ByVal slm As SLMEnum)
        ' The flag is merged into the mask before any branch runs; for NONE the mask is then
        ' overwritten so that NONE alone remains and every conflict is lifted.
        SweListMod = SweListMod Or slm
        If slm = SLMEnum.NONE Then
            SweListMod = slm
            clearConflicts()
        ElseIf slm And SLMEnum.SWE_POW Then
            conflictSweFreq(True)
            conflictListFreq(True)
            conflictListPow(True)
            conflictPulseInt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.SWE_FREQ Then
            conflictSwePow(True)
            conflictListFreq(True)
            conflictListPow(True)
            conflictPulseInt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.LIST_POW Then
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictPulseInt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.LIST_FREQ Then
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictPulseInt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.AM_INT Then
            conflictPulseInt(True)
            conflictPulseExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictLFO(True)
        ElseIf slm And SLMEnum.AM_EXT Then
            conflictPulseInt(True)
            conflictPulseExt(True)
            conflictVOR(True)
            conflictILS(True)
        ElseIf slm And SLMEnum.PULSE_INT Then
            ' conflictAMInt runs first; if "AM EXT" is not yet listed it disables only the
            ' internal source. conflictAMExt then finds "AM INT" listed and disables the whole AM
            ' section.
            conflictAMInt(True)
            conflictAMExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictListFreq(True)
            conflictListPow(True)
        ElseIf slm And SLMEnum.PULSE_EXT Then
            conflictAMInt(True)
            conflictAMExt(True)
            conflictVOR(True)
            conflictILS(True)
        ElseIf slm And SLMEnum.FM_EXT Then
            conflictPMInt(True)
            conflictPMExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.PM_EXT Then
            conflictFMInt(True)
            conflictFMExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.FM_INT Then
            conflictPMInt(True)
            conflictPMExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.PM_INT Then
            conflictFMInt(True)
            conflictFMExt(True)
            conflictVOR(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.VOR Then
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictListFreq(True)
            conflictListPow(True)
            conflictFMInt(True)
            conflictFMExt(True)
            conflictPMInt(True)
            conflictPMExt(True)
            conflictAMInt(True)
            conflictAMExt(True)
            conflictPulseInt(True)
            conflictPulseExt(True)
            conflictILS(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.ILS Then
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictListFreq(True)
            conflictListPow(True)
            conflictFMInt(True)
            conflictFMExt(True)
            conflictPMInt(True)
            conflictPMExt(True)
            conflictAMInt(True)
            conflictAMExt(True)
            conflictPulseInt(True)
            conflictPulseExt(True)
            conflictVOR(True)
            conflictChirp(True)
        ElseIf slm And SLMEnum.CHIRP Then
            conflictSweFreq(True)
            conflictSwePow(True)
            conflictListFreq(True)
            conflictListPow(True)
            conflictFMInt(True)
            conflictFMExt(True)
            conflictPMInt(True)
            conflictPMExt(True)
            conflictVOR(True)
            conflictILS(True)
        ElseIf slm And SLMEnum.LFO Then
            conflictAMInt(True)
        End If
        ' Called after every change, NONE included, once the mask and controls have been updated.
        btnModAllCB()

    End Sub
    Private Sub clearSLM(ByVal slm As SLMEnum)
        ' Removes only the given bits, so other active modes stay in the mask. With NONE the
        ' conflict table is skipped and nothing is re-enabled.
        SweListMod = SweListMod And (Not slm)
        If slm <> SLMEnum.NONE Then
            ' Each row re-enables exactly the modes the matching row of setSLM disabled, with the
            ' same first-match order on the argument.
            If slm And SLMEnum.SWE_POW Then
                conflictSweFreq(False)
                conflictListFreq(False)
                conflictListPow(False)
                conflictPulseInt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.SWE_FREQ Then
                conflictSwePow(False)
                conflictListFreq(False)
                conflictListPow(False)
                conflictPulseInt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.LIST_POW Then
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictPulseInt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.LIST_FREQ Then
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictPulseInt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.AM_INT Then
                conflictPulseInt(False)
                conflictPulseExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictLFO(False)
            ElseIf slm And SLMEnum.AM_EXT Then
                conflictPulseInt(False)
                conflictPulseExt(False)
                conflictVOR(False)
                conflictILS(False)
            ElseIf slm And SLMEnum.PULSE_INT Then
                conflictAMInt(False)
                conflictAMExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictListFreq(False)
                conflictListPow(False)
            ElseIf slm And SLMEnum.PULSE_EXT Then
                conflictAMInt(False)
                conflictAMExt(False)
                conflictVOR(False)
                conflictILS(False)
            ElseIf slm And SLMEnum.FM_EXT Then
                conflictPMInt(False)
                conflictPMExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.PM_EXT Then
                conflictFMInt(False)
                conflictFMExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.FM_INT Then
                conflictPMInt(False)
                conflictPMExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.PM_INT Then
                conflictFMInt(False)
                conflictFMExt(False)
                conflictVOR(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.VOR Then
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictListFreq(False)
                conflictListPow(False)
                conflictFMInt(False)
                conflictFMExt(False)
                conflictPMInt(False)
                conflictPMExt(False)
                conflictAMInt(False)
                conflictAMExt(False)
                conflictPulseInt(False)
                conflictPulseExt(False)
                conflictILS(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.ILS Then
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictListFreq(False)
                conflictListPow(False)
                conflictFMInt(False)
                conflictFMExt(False)
                conflictPMInt(False)
                conflictPMExt(False)
                conflictAMInt(False)
                conflictAMExt(False)
                conflictPulseInt(False)
                conflictPulseExt(False)
                conflictVOR(False)
                conflictChirp(False)
            ElseIf slm And SLMEnum.CHIRP Then
                conflictSweFreq(False)
                conflictSwePow(False)
                conflictListFreq(False)
                conflictListPow(False)
                conflictFMInt(False)
                conflictFMExt(False)
                conflictPMInt(False)
                conflictPMExt(False)
                conflictVOR(False)
                conflictILS(False)
            ElseIf slm And SLMEnum.LFO Then
                conflictAMInt(False)
            End If
        End If
        btnModAllCB()
    End Sub
    ''' <summary>
    ''' Each name matches at most one test, so at most one setSLM call is made; names not listed
    ''' here are ignored.
    ''' </summary>
    Private Sub setSLMbyName(ByVal f_name As String)
        Dim i As Integer
        Dim pw As String = ""

        i = 0

        If (f_name = "AM EXT") Then
            setSLM(SLMEnum.AM_EXT)
        End If
        If (f_name = "AM INT") Then
            setSLM(SLMEnum.AM_INT)
        End If
        If (f_name = "CHIRP") Then
            setSLM(SLMEnum.CHIRP)
        End If
        If (f_name = "FM EXT") Then
            setSLM(SLMEnum.FM_EXT)
        End If
        If (f_name = "FM INT") Then
            setSLM(SLMEnum.FM_INT)
        End If
        If (f_name = "ILS") Then
            setSLM(SLMEnum.ILS)
        End If
        If (f_name = "PM EXT") Then
            setSLM(SLMEnum.PM_EXT)
        End If
        If (f_name = "PM INT") Then
            setSLM(SLMEnum.PM_INT)
        End If
        If (f_name = "PULSE EXT") Then
            setSLM(SLMEnum.PULSE_EXT)
        End If
        If (f_name = "PULSE INT") Then
            setSLM(SLMEnum.PULSE_INT)
        End If
        If (f_name = "VOR") Then
            setSLM(SLMEnum.VOR)
        End If
    End Sub
    ''' <summary>
    ''' With several bits in the argument, isnotSLM is True only when none of them is set, and isSLM
    ''' when at least one is.
    ''' </summary>
    Private Function isnotSLM(ByVal slm As SLMEnum) As Boolean
        Return ((SweListMod And slm) = 0)
    End Function
    Private Function isSLM(ByVal slm As SLMEnum) As Boolean
        Return ((SweListMod And slm) <> 0)
    End Function
    ''' <summary>
    ''' Lifts every conflict, then empties conflictsList. The clear also drops entries re-added by
    ''' routines that stay disabled because isAPGEN, apsyn or noIlsVor is set.
    ''' </summary>
    Private Sub clearConflicts()
        conflictSwePow(False)
        conflictSweFreq(False)
        conflictListPow(False)
        conflictListFreq(False)
        conflictAMInt(False)
        conflictAMExt(False)
        conflictPulseInt(False)
        conflictPulseExt(False)
        conflictFMInt(False)
        conflictPMInt(False)
        conflictFMExt(False)
        conflictPMExt(False)
        conflictLFO(False)
        conflictILS(False)
        conflictVOR(False)
        conflictChirp(False)
        conflictsList.Clear()
    End Sub
    ''' <summary>
    ''' Enables or disables every direct child of the power-sweep tab; True means the mode is
    ''' blocked.
    ''' </summary>
    Private Sub conflictSwePow(ByVal status As Boolean)
        For Each con As Control In tbpsweep.Controls
            con.Enabled = Not status
        Next
    End Sub
    Private Sub conflictSweFreq(ByVal status As Boolean)
        For Each con As Control In tbfsweep.Controls
            con.Enabled = Not status
        Next
    End Sub
    ''' <summary>
    ''' Blocking unchecks and disables the list box; lifting the block checks it again as well as
    ''' enabling it.
    ''' </summary>
    Private Sub conflictListPow(ByVal status As Boolean)
        cbPowModeList.Checked = Not status
        cbPowModeList.Enabled = Not status
    End Sub
    Private Sub conflictListFreq(ByVal status As Boolean)
        cbFreqModeList.Checked = Not status
        cbFreqModeList.Enabled = Not status
    End Sub
    ''' <summary>
    ''' apsyn keeps AM INT blocked even when status is False. When blocking, the whole AM section is
    ''' disabled only if "AM EXT" is already listed. Otherwise only the internal source button is
    ''' disabled, plus the on/off button when internal is the selected source.
    ''' </summary>
    Private Sub conflictAMInt(ByVal status As Boolean)
        If Not (status Or apsyn) Then
            amShapeBox.Enabled = True
            amSourceBox.Enabled = True
            rbAmSourInt.Enabled = True
            amPanelFreq.Enabled = True
            amPanelSend.Enabled = True
            btnAMStat.Enabled = True
            conflictsList.Remove("AM INT")
        Else
            If conflictsList.Contains("AM EXT") Then
                amShapeBox.Enabled = False
                amSourceBox.Enabled = False
                amPanelFreq.Enabled = False
                amPanelSend.Enabled = False
                btnAMStat.Enabled = False
            End If
            If rbAmSourInt.Checked Then btnAMStat.Enabled = False
            rbAmSourInt.Enabled = False
            conflictsList.Add("AM INT")
        End If
    End Sub
    ''' <summary>
    ''' Mirror of conflictAMInt for the external source; each checks the other's entry, so a full AM
    ''' lockout happens on the second of the two calls.
    ''' </summary>
    Private Sub conflictAMExt(ByVal status As Boolean)
        If Not (status Or apsyn) Then
            rbAmSourExt.Enabled = True
            amShapeBox.Enabled = True
            amSourceBox.Enabled = True
            amPanelFreq.Enabled = True
            amPanelSend.Enabled = True
            btnAMStat.Enabled = True
            conflictsList.Remove("AM EXT")
        Else
            If conflictsList.Contains("AM INT") Then
                amShapeBox.Enabled = False
                amSourceBox.Enabled = False
                amPanelFreq.Enabled = False
                amPanelSend.Enabled = False
                btnAMStat.Enabled = False
            End If
            If rbAmSourExt.Checked Then btnAMStat.Enabled = False
            rbAmSourExt.Enabled = False
            conflictsList.Add("AM EXT")
        End If
    End Sub
    ''' <summary>
    ''' Lifting the block restores panels from the current pulse settings: with the external source
    ''' selected only btnmod comes back. Otherwise width and selector are enabled, plus either the
    ''' period panel (normal mode) or the train panel.
    ''' </summary>
    Private Sub conflictPulseInt(ByVal status As Boolean)
        If status Then
            btnmod.Enabled = False
            PulmPerPanel.Enabled = False
            PulmWidPanel.Enabled = False
            PulseSelectorBox.Enabled = False
            PulmTrainPanel.Enabled = False
            conflictsList.Add("PULSE INT")
        Else
            btnmod.Enabled = True
            If Not rbPulmExt.Checked Then
                If rbPSelectNorm.Checked Then
                    PulmPerPanel.Enabled = True
                    PulmTrainPanel.Enabled = False
                Else
                    PulmPerPanel.Enabled = False
                    PulmTrainPanel.Enabled = True
                End If
                PulmWidPanel.Enabled = True
                PulseSelectorBox.Enabled = True
            End If
            conflictsList.Remove("PULSE INT")
        End If
    End Sub
    ''' <summary>
    ''' btnmod is shared with conflictPulseInt, so whichever of the two runs last decides whether it
    ''' is enabled.
    ''' </summary>
    Private Sub conflictPulseExt(ByVal status As Boolean)
        If status Then
            btnmod.Enabled = False
            gbextpulse.Enabled = False
            cbPulmPolExt.Enabled = False
            conflictsList.Add("PULSE EXT")
        Else
            btnmod.Enabled = True
            gbextpulse.Enabled = True
            cbPulmPolExt.Enabled = True
            conflictsList.Remove("PULSE EXT")
        End If
    End Sub
    ''' <summary>
    ''' isAPGEN keeps chirp blocked and listed regardless of status.
    ''' </summary>
    Private Sub conflictChirp(ByVal status As Boolean)
        If status Or isAPGEN Then
            chirpDirBOx.Enabled = False
            chirpPanelSpan.Enabled = False
            chirpPanelTime.Enabled = False
            chirPanelFreq.Enabled = False
            chirPanelCount.Enabled = False
            btnChirpStart.Enabled = False
            conflictsList.Add("CHIRP")
        Else
            chirpDirBOx.Enabled = True
            chirpPanelSpan.Enabled = True
            chirpPanelTime.Enabled = True
            chirPanelFreq.Enabled = True
            chirPanelCount.Enabled = True
            btnChirpStart.Enabled = True
            conflictsList.Remove("CHIRP")
        End If
    End Sub
    ''' <summary>
    ''' FM INT and FM EXT drive the same controls, so the call that runs last sets their state;
    ''' isAPGEN keeps them blocked.
    ''' </summary>
    Private Sub conflictFMInt(ByVal status As Boolean)
        If status Or isAPGEN Then
            gbFm.Enabled = False
            fmPanelFreq.Enabled = False
            fmPanelSens.Enabled = False
            fmSourBox.Enabled = False
            fmShapeBox.Enabled = False
            btnFmStat.Enabled = False
            conflictsList.Add("FM INT")
        Else
            gbFm.Enabled = True
            fmPanelFreq.Enabled = True
            fmPanelSens.Enabled = True
            fmSourBox.Enabled = True
            fmShapeBox.Enabled = True
            btnFmStat.Enabled = True
            conflictsList.Remove("FM INT")
        End If
    End Sub
    ''' <summary>
    ''' As with FM, PM INT and PM EXT share their controls; here apsyn blocks them too, alongside
    ''' isAPGEN.
    ''' </summary>
    Private Sub conflictPMInt(ByVal status As Boolean)
        If status Or isAPGEN Or apsyn Then
            pmPanelFreq.Enabled = False
            pmPanelSens.Enabled = False
            btnPmStat.Enabled = False
            pmSourceBox.Enabled = False
            conflictsList.Add("PM INT")
        Else
            pmPanelFreq.Enabled = True
            pmPanelSens.Enabled = True
            btnPmStat.Enabled = True
            pmSourceBox.Enabled = True
            conflictsList.Remove("PM INT")
        End If
    End Sub
    Private Sub conflictFMExt(ByVal status As Boolean)
        If status Or isAPGEN Then
            gbFm.Enabled = False
            fmPanelFreq.Enabled = False
            fmPanelSens.Enabled = False
            fmSourBox.Enabled = False
            fmShapeBox.Enabled = False
            btnFmStat.Enabled = False
            conflictsList.Add("FM EXT")
        Else
            gbFm.Enabled = True
            fmPanelFreq.Enabled = True
            fmPanelSens.Enabled = True
            fmSourBox.Enabled = True
            fmShapeBox.Enabled = True
            btnFmStat.Enabled = True
            conflictsList.Remove("FM EXT")
        End If
    End Sub
    Private Sub conflictPMExt(ByVal status As Boolean)
        If status Or isAPGEN Or apsyn Then
            pmPanelFreq.Enabled = False
            pmPanelSens.Enabled = False
            btnPmStat.Enabled = False
            pmSourceBox.Enabled = False
            conflictsList.Add("PM EXT")
        Else
            pmPanelFreq.Enabled = True
            pmPanelSens.Enabled = True
            btnPmStat.Enabled = True
            pmSourceBox.Enabled = True
            conflictsList.Remove("PM EXT")
        End If
    End Sub
    ''' <summary>
    ''' Every direct child of the LFO tab follows status directly, with no device flag involved.
    ''' </summary>
    Private Sub conflictLFO(ByVal status As Boolean)
        If status Then
            conflictsList.Add("LFO")
        Else
            conflictsList.Remove("LFO")
        End If
        For Each con As Control In tbLFO.Controls
            con.Enabled = Not status
        Next
    End Sub
    ''' <summary>
    ''' VOR stays blocked while noIlsVor, isAPGEN or apsyn is set, whatever status is; enaVor
    ''' carries the decision to every direct child of the VOR tab.
    ''' </summary>
    Private Sub conflictVOR(ByVal status As Boolean)
        Dim enaVor As Boolean
        If status Or noIlsVor Or isAPGEN Or apsyn Then
            conflictsList.Add("VOR")
            enaVor = False
        Else
            conflictsList.Remove("VOR")
            enaVor = True
        End If
        For Each con As Control In VOR.Controls
            con.Enabled = enaVor
        Next
    End Sub
    ''' <summary>
    ''' Same rule as conflictVOR, applied to the ILS tab.
    ''' </summary>
    Private Sub conflictILS(ByVal status As Boolean)
        Dim enaIls As Boolean
        If status Or noIlsVor Or isAPGEN Or apsyn Then
            conflictsList.Add("ILS")
            enaIls = False
        Else
            conflictsList.Remove("ILS")
            enaIls = True
        End If
        For Each con As Control In ILS.Controls
            con.Enabled = enaIls
        Next
    End Sub
    ''' <summary>
    ''' Stores the caller's delegate in the shared GetPowCrossingCb field and queues the query; the
    ''' answer arrives later in Pow_ExtAttCrossingcb. A second call before the reply replaces the
    ''' field, so both replies go to the newer delegate.
    ''' </summary>
    Public Sub Pow_ExtAttCrossing(ByVal mydelegate As DelGetPowCrossingCb)
        GetPowCrossingCb = mydelegate
        apc.AJob(New APQUERY("POW:ATT:AUTO:CROS?", AddressOf Pow_ExtAttCrossingcb))
    End Sub
    ''' <summary>
    ''' A successful reply is parsed with APConv.StrToB and passed on as True or False; any failed
    ''' status reports False. Only the failure path checks the delegate for Nothing.
    ''' </summary>
    Public Sub Pow_ExtAttCrossingcb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            If APConv.StrToB(rcvStr) Then
                GetPowCrossingCb.Invoke(True)
            Else
                GetPowCrossingCb.Invoke(False)
            End If
        Else
            If GetPowCrossingCb IsNot Nothing Then GetPowCrossingCb.Invoke(False)
        End If
    End Sub
    Private Sub btnCalUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalUpload.Click
        ' Polling is suspended before anything else. It is resumed here on the firmware-check exit
        ' and on dialog cancel, and by sendCalCallback once a started transfer ends.
        apsinpoll.susp()
        ProgressObj = New Progress()
        If apc.connected() Then
            ' When compareFirmwareVersion returns True for the connected device's firmware against
            ' "0.4.33", the upload is refused.
            If compareFirmwareVersion(device_list.Device(device_list.getConDev).FirmwareVersion, "0.4.33") Then
                MsgBox("Please update firmware first!")
                apsinpoll.resu()
                Exit Sub
            End If
            If opf1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim file As String = opf1.FileName
                If file <> "" Then
                    sweepwin.Show(ProgressObj, FILEDIR.SEND)
                    ' The socket timeout is raised to 6000 ms for the table write; sendCalCallback
                    ' sets it back to 2000 ms.
                    APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 6000)
                    apc.AJob(New WRITEFILETOFILE("diag:cal:write", file, ProgressObj, AddressOf sendCalCallback))
                End If
            Else
                apsinpoll.resu()
            End If
        Else
            connectionerror()
        End If
    End Sub
    ''' <summary>
    ''' Shared by the calibration and lookup-table uploads. Timeout and polling are restored before
    ''' the result is examined, so they come back on every outcome. Success needs both VI_SUCCESS
    ''' and "No error" in the reply; a timeout is handled through nothingConnected.
    ''' </summary>
    Private Sub sendCalCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        APSINcomm.COMobj.set_timeout_ms(apc.sock_id, 2000)
        apsinpoll.resu()
        If status = ViStatus.VI_SUCCESS Then
            If rcvBuf.Contains("No error") Then
                sweepwin.Done()
            Else
                sweepwin.Hide()
                MsgBox("Error sending table - probably invalid format", MsgBoxStyle.Critical, "Device error")
            End If
        Else
            sweepwin.Hide()
            If status = ViStatus.VI_ERROR_TMO Then
                Call nothingConnected()
            Else
                MsgBox("Error sending table - unknown cause", MsgBoxStyle.Critical, "Device error")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same guard sequence as the upload, but the target file comes from sfd1 and the default
    ''' timeout is kept.
    ''' </summary>
    Private Sub btnCalDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalDownload.Click
        apsinpoll.susp()
        ProgressObj = New Progress()
        If apc.connected() Then
            If compareFirmwareVersion(device_list.Device(device_list.getConDev).FirmwareVersion, "0.4.33") Then
                MsgBox("Please update firmware first!")
                apsinpoll.resu()
                Exit Sub
            End If
            If sfd1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim file As String = sfd1.FileName
                If file <> "" Then
                    sweepwin.Show(ProgressObj, FILEDIR.SEND)
                    ' The progress window is hidden and polling resumed once the transfer ends.
                    apc.AJob(New READFILETOFILE("diag:cal:read?", file, ProgressObj, AddressOf readCalCallback))
                    Exit Sub
                End If
            End If
        End If
        ' Polling resumes here when no device was connected or no file was chosen.
        apsinpoll.resu()
    End Sub
    ''' <summary>
    ''' The status is not examined: the progress window is hidden and polling resumed on success and
    ''' failure alike.
    ''' </summary>
    Private Sub readCalCallback(ByVal status As ViStatus)
        sweepwin.Hide()
        apsinpoll.resu()
    End Sub

    ''' <summary>
    ''' Same checks and dialog as the calibration upload, but the timeout is not raised, although
    ''' sendCalCallback still sets it to 2000 ms when done. ProgressObj is created before polling is
    ''' suspended, the reverse of the calibration handlers.
    ''' </summary>
    Private Sub btnSynthlutUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSynthlutUpload.Click
        ProgressObj = New Progress()
        apsinpoll.susp()
        If apc.connected() Then
            If compareFirmwareVersion(device_list.Device(device_list.getConDev).FirmwareVersion, "0.4.33") Then
                MsgBox("Please update firmware first!")
                apsinpoll.resu()
                Exit Sub
            End If
            If opf1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim file As String = ""
                file = opf1.FileName
                If (file <> "") Then
                    sweepwin.Show(ProgressObj, FILEDIR.SEND)
                    apc.AJob(New WRITEFILETOFILE("diag:lut:write", file, ProgressObj, AddressOf sendCalCallback))
                End If
            Else
                apsinpoll.resu()
            End If
        Else
            connectionerror()
        End If

    End Sub
End Class

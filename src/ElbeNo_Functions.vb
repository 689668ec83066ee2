' Turns control changes into text commands sent with apsin_puts and keeps the window in line with
' the device state. The SLM flags (isSLM, setSLM, clearSLM) record which modulation or LFO is on,
' so a handler can switch it off, change a setting and switch it on again. The conflict helpers
' and conflictsList block controls that cannot be combined.
Imports System.Diagnostics.Eventing
Imports System.Windows.Forms
Imports System.Drawing
Imports APSINcomm


Partial Public Class ElbeNo


#Region "Buttons - secondary Control"


    Private Sub rbAmSourInt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAmSourInt.CheckedChanged
        ' Switching the AM source while AM is on first turns AM off and clears its flag. Below, it
        ' is switched on again and the flag is set for the new source, so only one AM flag is ever
        ' set.
        Dim wasAmOn As Boolean = False
        If isSLM(SLMEnum.AM_EXT) Then
            apsin_puts("AM:STAT OFF")
            setBtnOff(btnAMStat)
            wasAmOn = True
            clearSLM(SLMEnum.AM_EXT)
        End If
        If isSLM(SLMEnum.AM_INT) Then
            apsin_puts("AM:STAT OFF")
            setBtnOff(btnAMStat)
            clearSLM(SLMEnum.AM_INT)
            wasAmOn = True
        End If
        If (rbAmSourInt.Checked) Then 'disable right tool

            lblAmDept.Visible = True
            apAmDept.Visible = True
            lblAmIntFreq.Enabled = True
            apAmIntFreq.Enabled = True
            lblAmSens.Visible = False
            apAmSens.Visible = False

            apsin_puts("AM:SOUR INT")
            If (wasAmOn) Then
                setBtnOn(btnAMStat)
                apsin_puts("AM:STAT ON")
                setSLM(SLMEnum.AM_INT)
            End If
            ' Uses the conflict entry of the other source, so a block set while the external
            ' source was active is released when changing to the internal one.
            If conflictsList.Contains("AM EXT") Then conflictAMInt(False)

        Else

            lblAmSens.Visible = True
            apAmSens.Visible = True
            lblAmDept.Visible = False
            apAmDept.Visible = False
            lblAmIntFreq.Enabled = False
            apAmIntFreq.Enabled = False
            apsin_puts("AM:SOUR EXT")
            If conflictsList.Contains("AM INT") Then conflictAMExt(False)
            If (wasAmOn) Then
                setBtnOn(btnAMStat)
                apsin_puts("AM:STAT ON")
                setSLM(SLMEnum.AM_EXT)
            End If



        End If

    End Sub

    Private Sub rbLfoSourPulm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoSourPulm.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, so each source handler sends a
        ' command only for the newly checked button.
        If (rbLfoSourPulm.Checked) Then
            apsin_puts("LFO:SOUR PULM")

        End If
    End Sub

    Private Sub rbLfoSourTrig_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoSourTrig.CheckedChanged
        If (rbLfoSourTrig.Checked) Then
            apsin_puts("LFO:SOUR TRIG")
        End If
    End Sub

    Private Sub rbLfoSourLfg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoSourLfg.CheckedChanged
        If (rbLfoSourLfg.Checked) Then
            apsin_puts("LFO:SOUR LFG")
            gbLfoLfg.Enabled = True

        Else

            gbLfoLfg.Enabled = False


        End If
    End Sub

    Private Sub apLfoFreq_ValueChanged() Handles apLfoFreq.ValueChanged
        Dim val As Double

        val = apLfoFreq.GetVal

        apsin_puts("LFO:FREQ " + APConv.ToStr(val))
    End Sub

    Private Sub apLfoAmpl_ValueChanged() Handles apLfoAmpl.ValueChanged
        Dim val As Double

        val = apLfoAmpl.GetVal

        apsin_puts("LFO:AMPL " + APConv.ToStr(val))
    End Sub

    Private Sub rbLfoShapSine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoShapSine.CheckedChanged
        If (rbLfoShapSine.Checked) Then
            apsin_puts("LFO:SHAP SINE")
            apLfoAmpl.Enabled = True
        End If

    End Sub

    Private Sub rbLfoShapTri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoShapTri.CheckedChanged
        If (rbLfoShapTri.Checked) Then
            apsin_puts("LFO:SHAP TRI")
            apLfoAmpl.Enabled = True
        End If
    End Sub

    Private Sub rbLfoShapSqu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLfoShapSqu.CheckedChanged
        If (rbLfoShapSqu.Checked) Then
            apsin_puts("LFO:SHAP SQU")
            ' The square shape disables the amplitude field; sine and triangle enable it again.
            apLfoAmpl.Enabled = False
        End If

    End Sub

    Private Sub btnLfoStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLfoStat.Click
        ' Before switching the LFO on, the three source handlers are called again so that the
        ' source of the checked button is sent first.
        If (isnotSLM(SLMEnum.LFO)) Then
            Call rbLfoSourPulm_CheckedChanged(Nothing, Nothing)
            Call rbLfoSourTrig_CheckedChanged(Nothing, Nothing)
            Call rbLfoSourLfg_CheckedChanged(Nothing, Nothing)

            apsin_puts("LFO:STAT ON")
            setBtnOn(btnLfoStat)
            setSLM(SLMEnum.LFO)
        Else
            apsin_puts("LFO:STAT OFF")
            setBtnOff(btnLfoStat)
            clearSLM(SLMEnum.LFO)
        End If
    End Sub

    ''' <summary>
    ''' this function is called form the GUI layer,
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks> used to set the serial number on the tab page "system"</remarks>
    Private Sub btnserialsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnserialsend.Click

        ' An empty box sends nothing; otherwise the text is appended to the "mserial-no=" prefix
        ' and sent as a single command.
        If txtserialsend.Text <> "" Then

            Dim serialnumberstr As String = "mserial-no=" + txtserialsend.Text


            apsin_puts(serialnumberstr)


        End If

    End Sub

#End Region


End Class

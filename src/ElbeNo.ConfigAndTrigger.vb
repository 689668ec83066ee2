Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Imports ElbeNo.SerializationHelper

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' <para>Checks the registry for a valid installation of IVI Shared Components.</para>
    ''' </summary>
    ''' <returns>True if version 5.x is installed.</returns>
    Private Function lookForIvi() As Boolean
        Dim validVersion As Boolean = False

        Dim fn As String

        fn = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\VXIPNP_Alliance\IVIVISACOM\CurrentVersion", "Version", Nothing)

        ' A missing key gives Nothing and false. Only the first character is compared, so any
        ' version string starting with "5" counts as valid.
        If (fn IsNot Nothing) AndAlso (CStr(fn).Chars(0) = "5") Then
            validVersion = True
        End If

        Return validVersion
    End Function

    ''' <summary>
    ''' Opens the application's base key (i.e. HKEY_LOCAL_MACHINE\SOFTWARE\AlroLor\APSIN6010 or HKEY_LOCAL_MACHINE\SOFTWARE\GARNOTIX\MODEL835) and writes the key value.
    ''' </summary>
    ''' <param name="key">The subkey that is going to be created or opened.</param>
    ''' <param name="valname">The name of the value to write to.</param>
    ''' <param name="value">The value to write.</param>
    ''' <returns>True if the value was written, false if an error occured.</returns>
    Private Function writereg(ByVal key As String, ByVal valname As String, ByVal value As Object) As Boolean
        Dim ret As Boolean
        Dim rkey, rsub As Microsoft.Win32.RegistryKey
        Dim keystr As String

        ' The base key must match the one in readreg, or values written here are not found when
        ' read.
        If GuiSupplier = "Zurich" Then
            keystr = "SOFTWARE\AlroLor\APSIN6010\" & key
        Else
            keystr = "SOFTWARE\GARNOTIX\MODEL835\" & key
        End If

        Try
            rkey = Registry.LocalMachine
            rsub = rkey.OpenSubKey(keystr, True)
            If rsub Is Nothing Then
                ' CreateSubKey also creates any missing parent keys under HKEY_LOCAL_MACHINE.
                rsub = rkey.CreateSubKey(keystr)
            End If
            ' SetValue picks the registry value kind from the runtime type of value, for example a
            ' string becomes REG_SZ and an Integer becomes REG_DWORD.
            rsub.SetValue(valname, value)
            ret = True
        Catch ex As Exception
            ' Any failure, such as no write access to HKEY_LOCAL_MACHINE, is reported only through
            ' the False return.
            ret = False
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Opens a specified registry key and tries to read the value.
    ''' </summary>
    ''' <param name="key">The subkey that is going to be created or opened.</param>
    ''' <param name="valname">The name of the value to read.</param>
    ''' <param name="ErrInfo">Contains error description if an error occurs or an empty string.</param>
    ''' <returns>The requested value or an empty string if an error occurs.</returns>
    Private Function readreg(ByVal key As String, ByVal valname As String, Optional ByRef ErrInfo As String = "") As String
        Dim val As String = ""
        Dim obj As Object
        Dim keystr As String
        Dim rootkey As RegistryKey

        If GuiSupplier = "Zurich" Then
            keystr = "SOFTWARE\AlroLor\APSIN6010\" + key
        Else
            keystr = "SOFTWARE\GARNOTIX\MODEL835\" + key
        End If

        rootkey = Registry.LocalMachine
        Try
            ' Opened read-only. A missing key leaves val empty and sets ErrInfo.
            Dim regTemp As RegistryKey = rootkey.OpenSubKey(keystr)
            If regTemp IsNot Nothing Then
                obj = regTemp.GetValue(valname)

                If obj IsNot Nothing Then
                    ' ToString turns any stored value kind into text, so numbers come back as
                    ' their decimal string.
                    val = regTemp.GetValue(valname).ToString()
                Else
                    ErrInfo = "No value found for requested key."
                End If
            Else
                ErrInfo = "No value found for requested key."
            End If

        Catch ex As Exception
            ErrInfo = ex.Message
            'if no Info specified at another place the error must have happened right here -> No value found
            If ErrInfo = "" And val = "" Then
                ErrInfo = "No value found for requested key."
            End If
        End Try

        Return val
    End Function

    ''' <summary>
    ''' Opens a specified registry key and tries to read the value. If an error occurs or the value is empty, the specified default value will be returned.
    ''' </summary>
    ''' <param name="Key">The subkey that is going to be created or opened.</param>
    ''' <param name="Variable">The name of the value to read.</param>
    ''' <param name="DefaultValue">The value to be returned in case of an error or empty value.</param>
    ''' <returns>The requested value or the default value if an error occurs.</returns>
    Private Function ReadRegDef(ByVal Key As String, ByVal Variable As String, ByVal DefaultValue As String) As String
        Dim ErrInfo As String = ""
        Dim rval As String = readreg(Key, Variable, ErrInfo)
        ' A value that exists but is an empty string is treated like a missing one and gives the
        ' default.
        If ErrInfo <> "" Or rval = "" Then rval = DefaultValue
        Return rval
    End Function

    ''' <summary>
    ''' Opens a specified registry key and tries to read the value. If an error occurs or the value is empty, the specified default value will be returned.
    ''' </summary>
    ''' <param name="Key">The subkey that is going to be created or opened.</param>
    ''' <param name="Variable">The name of the value to read.</param>
    ''' <param name="DefaultValue">The value to be returned in case of an error or empty value.</param>
    ''' <returns>The requested value or the default value if an error occurs.</returns>
    Private Function ReadRegDef(ByVal Key As String, ByVal Variable As String, ByVal DefaultValue As Boolean) As Boolean
        Dim ErrInfo As String = ""
        Dim rval As Boolean
        Try
            ' Here an empty stored value is passed on to StrToB rather than replaced. Only a
            ' conversion exception or a non-empty ErrInfo gives the default.
            rval = StrToB(readreg(Key, Variable, ErrInfo))
        Catch
            rval = DefaultValue
        End Try
        ' Checked after the conversion, so a missing key yields the default even if StrToB
        ' accepted the empty string.
        If ErrInfo <> "" Then rval = DefaultValue
        Return rval
    End Function

    ''' <summary>
    ''' Opens a specified registry key and tries to read the value. If an error occurs or the value is empty, the specified default value will be returned.
    ''' </summary>
    ''' <param name="Key">The subkey that is going to be created or opened.</param>
    ''' <param name="Variable">The name of the value to read.</param>
    ''' <param name="DefaultValue">The value to be returned in case of an error or empty value.</param>
    ''' <returns>The requested value or the default value if an error occurs.</returns>
    Private Function ReadRegDef(ByVal Key As String, ByVal Variable As String, ByVal DefaultValue As Integer) As Integer
        Dim ErrInfo As String = ""
        Dim rval As Integer
        Try
            rval = StrToI32(readreg(Key, Variable, ErrInfo))
        Catch
            rval = DefaultValue
        End Try
        If ErrInfo <> "" Then rval = DefaultValue
        Return rval
    End Function

    ''' <summary>
    ''' Writes all GUI settings to a serial data structure.
    ''' </summary>
    Private Sub saveform()
        ' Starting from the stored structure keeps entries this method does not write, such as the
        ' modulation "extpulse" entry that loadconfig reads. Nothing reaches
        ' disk until setSerialData at the end.
        Dim [structure] As guiSettingsSerial = getSerialData(my_application_path)

        'tooltips
        writeToFile([structure], "tool", "tooltip", ToolTipHelpToolStripMenuItem.Checked.ToString())

        'autoconnect
        writeToFile([structure], "tool", "autocon", AutoconnectToolStripMenuItem.Checked.ToString())

        '-----------windows-------------
        writeToFile([structure], "tool", "Standard", StandardToolStripMenuItem1.Checked.ToString())
        writeToFile([structure], "tool", "Network", NetworkToolStripMenuItem1.Checked.ToString())

        '----frequency sweep----
        writeToFile([structure], "fsweep", "startf", ToStr(apfstartfreq.GetVal()))
        writeToFile([structure], "fsweep", "stopf", ToStr(apfstopfreq.GetVal()))
        writeToFile([structure], "fsweep", "stepvalue", FrSwPo.Text)
        writeToFile([structure], "fsweep", "time", FrSwDwTi.Text)
        writeToFile([structure], "fsweep", "del", FrSwOffT.Text)
        writeToFile([structure], "fsweep", "mode_linear", rblinear.Checked.ToString())
        writeToFile([structure], "fsweep", "mode_log", rblog.Checked.ToString())
        writeToFile([structure], "fsweep", "del_auto", cbSweDelAuto_tbFreq.Checked.ToString())

        '----power sweep----
        writeToFile([structure], "psweep", "startp", ToStr(apPowStar.GetVal()))
        writeToFile([structure], "psweep", "stopp", ToStr(apPowStop.GetVal()))
        writeToFile([structure], "psweep", "stepvalue", PwSwPo.Text)
        writeToFile([structure], "psweep", "time", PwSwDwTi.Text)
        writeToFile([structure], "psweep", "mode_linear", rbplinear.Checked.ToString())
        writeToFile([structure], "psweep", "del", PwSwOfTi.Text)
        writeToFile([structure], "psweep", "del_auto", cbSweDelAuto_tbPow.Checked.ToString())

        '----modulation----
        writeToFile([structure], "modulation", "pulse_dc", ToStr(Appulsewidth1.GetVal()))
        writeToFile([structure], "modulation", "pulse_rep", ToStr(appwPulmIntPer.GetVal()))
        writeToFile([structure], "modulation", "am_int_freq", ToStr(apAmIntFreq.GetVal()))
        writeToFile([structure], "modulation", "am_dept", ToStr(apAmDept.GetVal()))

        '-----trigger-----
        'check trigger source Im, Key, bus, ext
        writeToFile([structure], "trigger", "trigger_use_off", rbTrigSourImm.Checked.ToString())
        'check trigger single
        writeToFile([structure], "trigger", "trigger_use_single", rbTrigContOff.Checked.ToString())
        'check trigger controll
        writeToFile([structure], "trigger", "trigger_use_repeat", rbTrigContOn.Checked.ToString())
        'check triger source
        writeToFile([structure], "trigger", "trigger_mode_button", rbTrigSourExt2.Checked.ToString())
        ' Key names do not follow the control names: trigger_mode_button is rbTrigSourExt2,
        ' trigger_mode_LAN is rbTrigSourBus and trigger_use_off is rbTrigSourImm. loadconfig must
        ' use the same pairs.
        writeToFile([structure], "trigger", "trigger_mode_LAN", rbTrigSourBus.Checked.ToString())
        writeToFile([structure], "trigger", "trigger_mode_ext", rbTrigSourExt1.Checked.ToString())
        writeToFile([structure], "trigger", "trigger_mode_ext_rising", rbTrigSlopPos.Checked.ToString())
        writeToFile([structure], "trigger", "trigger_mode_ext_falling", rbTrigSlopNeg.Checked.ToString())
        'check trigger parameter
        writeToFile([structure], "trigger", "trigger_parameter_list", rbTrigTypeNorm.Checked.ToString())
        writeToFile([structure], "trigger", "trigger_parameter_entry", rbTrigTypePoin.Checked.ToString())
        'read text
        writeToFile([structure], "trigger", "trigger_parameter_event", tbTrigECO.Text)
        writeToFile([structure], "trigger", "trigger_parameter_delay", tbTrigDel.Text)

        writeToFile([structure], "tool", "tab", tabs.SelectedIndex().ToString())
        writeToFile([structure], "tool", "tab2", tbc2.SelectedIndex().ToString())


        ' If none of the three reference buttons is checked, "ref" is not written and the
        ' previously stored value stays in the structure.
        If rbRefExt.Checked Then writeToFile([structure], "tool", "ref", "ext")
        If rbRefInt.Checked Then writeToFile([structure], "tool", "ref", "int")
        If rbRefSlave.Checked Then writeToFile([structure], "tool", "ref", "slav")

        '------------ saving done --------------------
        setSerialData([structure], my_application_path)
    End Sub

    ''' <summary>
    ''' Reads all GUI settings from a serial data structure.
    ''' </summary>
    Private Sub loadconfig()
        Try
            Dim result As String = ""
            Dim [structure] As guiSettingsSerial = getSerialData(my_application_path)

            ' ----------- load everything ----------------
            'tooltips
            result = readFromFile([structure], "tool", "tooltip", "")
            ' An empty default means the key is absent, and the control then keeps its current
            ' state. Stored values come from Boolean.ToString, so they are "True" or "False".
            If result <> "" Then
                ToolTipHelpToolStripMenuItem.Checked = Convert.ToBoolean(result)
                ToolTip1.Active = ToolTipHelpToolStripMenuItem.Checked
            End If

            'autoconnect
            result = readFromFile([structure], "tool", "autocon", "")
            If result <> "" Then
                AutoconnectToolStripMenuItem.Checked = Convert.ToBoolean(result)
            End If

            '-----------windows-------------
            result = readFromFile([structure], "tool", "Standard", "")
            If result <> "" Then
                If Convert.ToBoolean(result) Then
                    Standard.Show()
                    StandardToolStripMenuItem1.Checked = True
                    StandardToolStripMenuItem.Checked = True
                Else
                    Standard.Hide()
                    StandardToolStripMenuItem1.Checked = False
                    StandardToolStripMenuItem.Checked = False
                End If
            End If

            result = readFromFile([structure], "tool", "Network", "")
            If result <> "" Then
                If Convert.ToBoolean(result) Then
                    networktool.Show()
                    NetworkToolStripMenuItem.Checked = True
                    NetworkToolStripMenuItem1.Checked = True
                Else
                    networktool.Hide()
                    NetworkToolStripMenuItem.Checked = False
                    NetworkToolStripMenuItem1.Checked = False
                End If
            End If

            '----frequency sweep----
            apfstartfreq.SetVal(StrToD(readFromFile([structure], "fsweep", "startf", ToStr(Me.APSINsettings.range_settings.FREQ_MIN))), False)
            apfstopfreq.SetVal(StrToD(readFromFile([structure], "fsweep", "stopf", ToStr(Me.APSINsettings.range_settings.FREQ_MAX))), False)
            FrSwPo.Text = readFromFile([structure], "fsweep", "stepvalue", ToStr(Me.APSINsettings.range_settings.LIST_LEN_MAX))
            FrSwDwTi.Text = readFromFile([structure], "fsweep", "time", "1")
            ' This falls back to "0" when the stored file has no fsweep "del" entry yet.
            FrSwOffT.Text = readFromFile([structure], "fsweep", "del", "0")
            ' With Option Strict Off the string is converted to Boolean, so the default "1" gives
            ' checked and a stored "False" gives unchecked.
            cbSweDelAuto_tbFreq.Checked = readFromFile([structure], "fsweep", "del_auto", "1")
            rblinear.Checked = readFromFile([structure], "fsweep", "mode_linear", "1")
            ' Only mode_linear is read back, and log mode is always its inverse, even though
            ' saveform stores both.
            rblog.Checked = Not rblinear.Checked

            '----power sweep----
            apPowStar.SetVal(StrToD(readFromFile([structure], "psweep", "startp", ToStr(Me.APSINsettings.range_settings.POW_MIN))), False)
            apPowStop.SetVal(StrToD(readFromFile([structure], "psweep", "stopp", ToStr(Me.APSINsettings.range_settings.POW_MAX))), False)
            PwSwPo.Text = readFromFile([structure], "psweep", "stepvalue", "10")
            PwSwDwTi.Text = readFromFile([structure], "psweep", "time", "1")
            PwSwOfTi.Text = readFromFile([structure], "psweep", "del", "0")
            cbSweDelAuto_tbPow.Checked = readFromFile([structure], "psweep", "del_auto", "1")
            rbplinear.Checked = readFromFile([structure], "psweep", "mode_linear", "1")

            'safety:
            apFmSensDev.SetVal(10000, True) 'field back to default value
            apPmSensDev.SetVal(1, True) 'field back to default value

            ' The trigger radio handlers send a command to the instrument as soon as a button
            ' becomes checked, so these settings are restored only while connected. Otherwise the
            ' controls keep their current state.
            If apc.connected() Then


                result = readFromFile([structure], "modulation", "extpulse", "")
                If result <> "" Then
                    rbPulmExt.Checked = Convert.ToBoolean(result)
                End If

                '-----references-----
                result = readFromFile([structure], "tool", "ref", "")
                If result <> "" Then
                    ' refmode is False only while the stored reference selection is applied, then
                    ' set to True. An exception in between leaves it False.
                    refmode = False
                    If result = "ext" Then rbRefExt.Checked = True
                    If result = "int" Then rbRefInt.Checked = True
                    If result = "slav" Then rbRefSlave.Checked = True
                    refmode = True
                End If

                '-----------trigger-------------
                'reading text
                tbTrigDel.Text = readFromFile([structure], "trigger", "trigger_parameter_delay", "")
                tbTrigECO.Text = readFromFile([structure], "trigger", "trigger_parameter_event", "")
                'check trigger source Im, Key, bus, ext
                result = readFromFile([structure], "trigger", "trigger_use_off", "")
                ' Setting a button to False sends nothing, because the handlers act only on
                ' Checked. Each stored True sends its command, in the order these keys are read.
                If result <> "" Then
                    rbTrigSourImm.Checked = Convert.ToBoolean(result)
                End If

                'check trigger single
                result = readFromFile([structure], "trigger", "trigger_use_single", "")
                If result <> "" Then
                    rbTrigContOff.Checked = Convert.ToBoolean(result)
                End If

                'check trigger controll 
                result = readFromFile([structure], "trigger", "trigger_use_repeat", "")
                If result <> "" Then
                    rbTrigContOn.Checked = Convert.ToBoolean(result)
                End If

                'check triger source
                result = readFromFile([structure], "trigger", "trigger_mode_button", "")
                If result <> "" Then
                    rbTrigSourExt2.Checked = Convert.ToBoolean(result)
                End If

                result = readFromFile([structure], "trigger", "trigger_mode_LAN", "")
                If result <> "" Then
                    rbTrigSourBus.Checked = Convert.ToBoolean(result)
                End If

                result = readFromFile([structure], "trigger", "trigger_mode_ext", "")
                If result <> "" Then
                    rbTrigSourExt1.Checked = Convert.ToBoolean(result)
                End If

                result = readFromFile([structure], "trigger", "trigger_mode_ext_rising", "")
                If result <> "" Then
                    rbTrigSlopPos.Checked = Convert.ToBoolean(result)
                End If

                result = readFromFile([structure], "trigger", "trigger_mode_ext_falling", "")
                If result <> "" Then
                    rbTrigSlopNeg.Checked = Convert.ToBoolean(result)
                End If

                'check trigger parameter
                result = readFromFile([structure], "trigger", "trigger_parameter_list", "")
                If result <> "" Then
                    rbTrigTypeNorm.Checked = Convert.ToBoolean(result)
                End If
                result = readFromFile([structure], "trigger", "trigger_parameter_entry", "")
                If result <> "" Then
                    rbTrigTypePoin.Checked = Convert.ToBoolean(result)
                End If
            End If

            result = readFromFile([structure], "tool", "tab", "")
            If result <> "" Then
                Me.tabs.SelectedIndex = StrToI32(result)
            End If

            result = readFromFile([structure], "tool", "tab2", "")
            If result <> "" Then
                Me.tbc2.SelectedIndex = StrToI32(result)
            End If


        Catch ex As Exception
            ' Any exception, including a stored boolean that Convert.ToBoolean cannot parse, ends
            ' the whole load here. Every setting after the failing one keeps its current value.
            MsgBox("Error while reading stored settings. Errorcode: " + ex.ToString, MsgBoxStyle.Critical, "Error")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Saves the current GUI settings and copies the serial data file to a location chosen by the user.
    ''' </summary>
    Private Sub exportconf()
        ' Saving first makes the exported file reflect the panel as it is now.
        saveform()
        Dim ret As String = If(sfdconfig.ShowDialog() = DialogResult.OK, sfdconfig.FileName, "") ' Cancel does nothing
        If ret <> "" Then
            If my_application_path <> "" Then
                ' The copy assumes the settings file is gui_defaults.gds in my_application_path.
                ' With an empty path it is resolved against the current directory. An existing
                ' target is overwritten.
                System.IO.File.Copy(my_application_path & "/gui_defaults.gds", ret, True)
            Else
                System.IO.File.Copy("gui_defaults.gds", ret, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies a serial data file selected by the user to the current serial data file and loads it.
    ''' </summary>
    ''' <param name="id">Must be 0!</param>
    Private Sub importconf(ByVal id As Integer)
        Dim ret As String = If(opfconfig.ShowDialog() = DialogResult.OK, opfconfig.FileName, "") ' Cancel does nothing
        If ret <> "" Then
            If my_application_path <> "" Then
                ' The current settings file is overwritten before loading, so the previous
                ' settings cannot be recovered afterwards.
                System.IO.File.Copy(ret, my_application_path & "/gui_defaults.gds", True)
            Else
                System.IO.File.Copy(ret, "gui_defaults.gds", True)
            End If
            loadconfig()
        End If
    End Sub


    ''' <summary>
    ''' <para> Prints the current temperature string to the gui. (Asynchronous callback function)</para>
    ''' <para>Associated event: apsinpoll.evContTemp</para>
    ''' </summary>
    Private Sub gettempcb(ByVal rcvStr As String) Handles apsinpoll.evContTemp
        lblctmp.Text = ("Controller Temperature" & Environment.NewLine & rcvStr & " °C")
    End Sub

    ''' <summary>
    ''' <para> Prints the current step attenuator tax string to the window. (Asynchronous callback function)</para>
    ''' <para>Associated event: apsinpoll.evTaxValue</para>
    ''' </summary>
    Private Sub gettaxvalcb(ByVal rcvstr As String) Handles apsinpoll.evTaxValue
        lblTaxVal.Text = "Step Attenuator Tax = " & rcvstr
    End Sub


    ' ----------------------------------------------------------------------------------------------------------------------------
    ' ------------------------------------ TRIGGER ---------------------------------------------------------------------
    ' ----------------------------------------------------------------------------------------------------------------------------

    Private Sub rbTrigContOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigContOff.CheckedChanged
        ' Acting only when Checked means the button losing its check sends nothing. Single mode
        ' enables the manual INIT button, and continuous mode disables it.
        If rbTrigContOff.Checked Then
            apsin_puts("INIT:CONT OFF")
            btnInitImm.Enabled = True
        End If
    End Sub

    Private Sub rbTrigContOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigContOn.CheckedChanged
        If rbTrigContOn.Checked Then
            apsin_puts("INIT:CONT ON")
            btnInitImm.Enabled = False
        End If
    End Sub
    Private Sub rbTrigSourImm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSourImm.CheckedChanged
        If rbTrigSourImm.Checked Then
            apsin_puts("TRIG:SOUR IMM")
            ' The manual TRIG button is enabled only for the BUS source. Every other source
            ' disables it.
            btnTrig.Enabled = False
        End If
    End Sub

    Private Sub rbTrigSourExt2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSourExt2.CheckedChanged
        If rbTrigSourExt2.Checked Then
            apsin_puts("TRIG:SOUR KEY")
            btnTrig.Enabled = False
        End If
    End Sub

    Private Sub rbTrigSourBus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSourBus.CheckedChanged
        If rbTrigSourBus.Checked Then
            apsin_puts("TRIG:SOUR BUS")
            btnTrig.Enabled = True
        End If
    End Sub

    Private Sub rbTrigSourExt1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSourExt1.CheckedChanged
        If rbTrigSourExt1.Checked Then
            apsin_puts("TRIG:SOUR EXT")
            btnTrig.Enabled = False
        End If
    End Sub

    Private Sub rbTrigSlopPos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSlopPos.CheckedChanged
        If rbTrigSlopPos.Checked Then
            apsin_puts("TRIG:SLOP POS")
        End If
    End Sub
    Private Sub rbTrigSlopNp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSlopNp.CheckedChanged
        If rbTrigSlopNp.Checked Then
            apsin_puts("TRIG:SLOP NP")
        End If
    End Sub
    Private Sub rbTrigSlopPn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSlopPn.CheckedChanged
        If rbTrigSlopPn.Checked Then
            apsin_puts("TRIG:SLOP PN")
        End If
    End Sub
    Private Sub rbTrigSlopNeg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigSlopNeg.CheckedChanged
        If rbTrigSlopNeg.Checked Then
            apsin_puts("TRIG:SLOP NEG")
        End If
    End Sub

    Private Sub btnTrig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrig.Click
        apsin_puts("TRIG")
    End Sub

    Private Sub btnTrigApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTrigApply.Click
        ' set the three trigger parameters
        If rbTrigTypeNorm.Checked Then
            ' If none of the three type buttons is checked, no TRIG:TYPE command is sent.
            apsin_puts("TRIG:TYPE NORM")
        ElseIf rbTrigTypePoin.Checked Then
            apsin_puts("TRIG:TYPE POIN")
        ElseIf rbTrigTypeGate.Checked Then
            apsin_puts("TRIG:TYPE GATE")
        End If

        Dim tECO As Integer
        Try
            ' An unparsable count becomes 1, then it is clamped to 1..256. For example "0" gives 1
            ' and "300" gives 256.
            tECO = Integer.Parse(tbTrigECO.Text)
        Catch ex As Exception
            tECO = 1
        End Try
        If tECO < 1 Then
            tECO = 1
        ElseIf tECO > 256 Then
            tECO = 256
        End If
        tbTrigECO.Text = tECO.ToString()

        Dim tDel As Double
        Try
            ' The box holds microseconds and tDel holds seconds. An unparsable entry becomes 1 s,
            ' which is shown back as 1000000.
            tDel = Double.Parse(tbTrigDel.Text) / 1000000 ' in us
        Catch ex As Exception
            tDel = 1 ' in s
        End Try
        ' Clamped to 0..TIME_MAX seconds before being written back, so the box shows what is sent.
        If tDel < 0 Then
            tDel = 0
        ElseIf tDel > Me.APSINsettings.range_settings.TIME_MAX Then
            tDel = Me.APSINsettings.range_settings.TIME_MAX
        End If
        tbTrigDel.Text = ToStr(tDel * 1000000) ' to us

        apsin_puts("TRIG:ECO " & tECO.ToString())
        ' Seconds times 1e9 gives nanoseconds. For example 250 typed gives 0.00025 s and "TRIG:DEL
        ' 250000 NS".
        apsin_puts("TRIG:DEL " & ToStr(tDel * 1000000000) & " NS") ' to ns
    End Sub

    Private Sub triggerOutput(ByVal result As ViStatus, ByVal rcvstr As String)

        ' Setting Checked raises CheckedChanged, which calls setTriggerOutput and sends the
        ' reported mode back to the instrument. A reply matching none of the three leaves the
        ' selection unchanged.
        If rcvstr = "NORM" Then : rbTrigOutNorm.Checked = True : End If
        If rcvstr = "POIN" Then : rbTrigOutPoin.Checked = True : End If
        If rcvstr = "GATE" Then : rbTrigOutGate.Checked = True : End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the button gaining and the one losing the check, so this can
    ''' run twice for one switch. It sends only the mode currently checked.
    ''' </summary>
    Private Sub setTriggerOutput()

        If rbTrigOutNorm.Checked Then
            apsin_puts("TRIG:OUTP:MODE NORM")
        End If
        If rbTrigOutPoin.Checked Then
            apsin_puts("TRIG:OUTP:MODE POIN")
        End If
        If rbTrigOutGate.Checked Then
            apsin_puts("TRIG:OUTP:MODE GATE")
        End If

    End Sub


    Private Sub rbTrigOutNorm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigOutNorm.CheckedChanged
        setTriggerOutput()
    End Sub

    Private Sub rbTrigOutPoin_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigOutPoin.CheckedChanged
        setTriggerOutput()
    End Sub

    Private Sub rbTrigOutGate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTrigOutGate.CheckedChanged
        setTriggerOutput()
    End Sub

    Private Sub btnInitImm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitImm.Click
        apsin_puts("INIT")
    End Sub

    Private Sub handleRFOnOff(ByVal evRFState As Boolean) Handles apsinpoll.evRFOnOff

        ' All twelve RF buttons mirror the same state, and rfbool keeps the last reported value.
        If Not evRFState Then
            btnrfonoff.Text = "RF OFF"
            btnrfonoffb.Text = "RF OFF"
            btnRFOnOff1.Text = "RF OFF"
            btnRFOnOff2.Text = "RF OFF"
            btnRFOnOff3.Text = "RF OFF"
            btnRFOnOff4.Text = "RF OFF"
            btnRFOnOff5.Text = "RF OFF"
            btnRFOnOff6.Text = "RF OFF"
            btnRFOnOff7.Text = "RF OFF"
            btnRFOnOff8.Text = "RF OFF"
            btnRFOnOff9.Text = "RF OFF"
            btnRFOnOff10.Text = "RF OFF"
            btnrfonoff.BackColor = Color.OrangeRed
            btnrfonoffb.BackColor = Color.OrangeRed
            btnRFOnOff1.BackColor = Color.OrangeRed
            btnRFOnOff2.BackColor = Color.OrangeRed
            btnRFOnOff3.BackColor = Color.OrangeRed
            btnRFOnOff4.BackColor = Color.OrangeRed
            btnRFOnOff5.BackColor = Color.OrangeRed
            btnRFOnOff6.BackColor = Color.OrangeRed
            btnRFOnOff7.BackColor = Color.OrangeRed
            btnRFOnOff8.BackColor = Color.OrangeRed
            btnRFOnOff9.BackColor = Color.OrangeRed
            btnRFOnOff10.BackColor = Color.OrangeRed
            rfbool = False
        Else
            btnrfonoff.Text = "RF ON"
            btnrfonoffb.Text = "RF ON"
            btnRFOnOff1.Text = "RF ON"
            btnRFOnOff2.Text = "RF ON"
            btnRFOnOff3.Text = "RF ON"
            btnRFOnOff4.Text = "RF ON"
            btnRFOnOff5.Text = "RF ON"
            btnRFOnOff6.Text = "RF ON"
            btnRFOnOff7.Text = "RF ON"
            btnRFOnOff8.Text = "RF ON"
            btnRFOnOff9.Text = "RF ON"
            btnRFOnOff10.Text = "RF ON"
            btnrfonoff.BackColor = Color.LawnGreen
            btnrfonoffb.BackColor = Color.LawnGreen
            btnRFOnOff1.BackColor = Color.LawnGreen
            btnRFOnOff2.BackColor = Color.LawnGreen
            btnRFOnOff3.BackColor = Color.LawnGreen
            btnRFOnOff4.BackColor = Color.LawnGreen
            btnRFOnOff5.BackColor = Color.LawnGreen
            btnRFOnOff6.BackColor = Color.LawnGreen
            btnRFOnOff7.BackColor = Color.LawnGreen
            btnRFOnOff8.BackColor = Color.LawnGreen
            btnRFOnOff9.BackColor = Color.LawnGreen
            btnRFOnOff10.BackColor = Color.LawnGreen
            rfbool = True
        End If

    End Sub

    Private Sub handleQuesPow(ByVal QuesPow As Boolean) Handles apsinpoll.evQuesPow
        ' UNLEVELED is shown only when apsyn is False. Otherwise the label is cleared.
        If QuesPow And Not apsyn Then
            lblQuesPow.Text = ("UNLEVELED")
        Else
            lblQuesPow.Text = ("")
        End If

    End Sub

    Private Sub handleQuesModCond(ByVal QuesModCond As Integer) Handles apsinpoll.evQuesModCond
        ' Bit value 16 is tested before 32, so when both are set, for example a value of 48, the
        ' "decrease output power" text wins.
        If ((QuesModCond And 16) <> 0) Then
            lblQuesModAm.Text = ("AM MODULATION" & Environment.NewLine & "DEPTH TOO HIGH" & Environment.NewLine & "Decrease depth or" & Environment.NewLine & "decrease output" & Environment.NewLine & "power")
        ElseIf ((QuesModCond And 32) <> 0) Then
            lblQuesModAm.Text = ("AM MODULATION" & Environment.NewLine & "DEPTH TOO HIGH" & Environment.NewLine & "Decrease depth or" & Environment.NewLine & "increase output" & Environment.NewLine & "power")
        Else
            lblQuesModAm.Text = ("")
        End If

    End Sub

    Private Sub handleRefLock2(ByVal evRefState2 As Boolean) Handles apsinpoll.evRefLock2

        ' With the internal reference selected, the indicator shows Free Run in green whatever the
        ' lock flag says. The red Not Locked state appears only for other references.
        If evRefState2 Then
            pblock2.Image = My.Resources.Rectangle_Green
            If rbRefInt2.Checked Then
                lbllock2.Text = "Free Run"
            Else
                lbllock2.Text = "Locked"
            End If
        Else
            If rbRefInt2.Checked Then
                lbllock2.Text = "Free Run"
                pblock2.Image() = My.Resources.Rectangle_Green
            Else
                pblock2.Image = My.Resources.Delete()
                lbllock2.Text = "Not Locked"
            End If
        End If
    End Sub


End Class

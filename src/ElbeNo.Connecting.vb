' Connects the form to one instrument and adapts the controls to it. ToggleConnection and
' OpenConnectionTo pick a target, either a list selection, a typed address or the address kept for
' reconnecting, through openSpecific and openSpecificAddress. They then open the link with
' apc.open and, for GPIB or USB, check the *IDN? reply. After a successful open, the serial number
' and firmware are saved to the settings file and doLimitations reads characters of the serial
' number to enable or limit model-specific controls. All steps share device_list, whose
' connected-device index (getConDev) each later step reads, and busyWin, which each step advances
' while it is showing.
Imports System.DirectoryServices
Imports System.IO.Ports
Imports System.Threading
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports AP

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Menu entry and the button further down start the same firmware update routine.
    ''' </summary>
    Private Sub UpdateFirmwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateFirmwareToolStripMenuItem.Click

        fw_update()

    End Sub


    ''' <summary>
    ''' Runs when the settings object raises UpdateSettings, and copies its power step, power range
    ''' and frequency range into every power and frequency input control.
    ''' </summary>
    Private Sub setting_changed() Handles APSINsettings.UpdateSettings


        Appwr1.MinStep = APSINsettings.range_settings.POW_STEP
        apPowStar.MinStep = APSINsettings.range_settings.POW_STEP
        apPowStop.MinStep = APSINsettings.range_settings.POW_STEP

        Apfreq1.minfreq = APSINsettings.range_settings.FREQ_MIN
        apfreq1b.MinVal = APSINsettings.range_settings.FREQ_MIN
        apfreq2.MinVal = APSINsettings.range_settings.FREQ_MIN
        apfstartfreq.MinVal = APSINsettings.range_settings.FREQ_MIN
        apfstopfreq.MinVal = APSINsettings.range_settings.FREQ_MIN

        Appwr1.MinVal = APSINsettings.range_settings.POW_MIN
        apPowStar.MinVal = APSINsettings.range_settings.POW_MIN
        apPowStop.MinVal = APSINsettings.range_settings.POW_MIN

        Appwr1.MaxVal = APSINsettings.range_settings.POW_MAX
        apPowStar.MaxVal = APSINsettings.range_settings.POW_MAX
        apPowStop.MaxVal = APSINsettings.range_settings.POW_MAX

        Try
            ' Picks how many integer digits the frequency fields show: a 20 GHz maximum
            ' (20000000000, 11 digits) gives 11, while 6 GHz (6000000000, 10 digits) gives 10.
            If APSINsettings.range_settings.FREQ_MAX >= 10000000000 Then
                Apfreq1.DigitsInt = 11
                apfreq1b.DigitsInt = 11
                apfreq2.DigitsInt = 11
                apfstartfreq.DigitsInt = 11
                apfstopfreq.DigitsInt = 11
            Else
                Apfreq1.DigitsInt = 10
                apfreq1b.DigitsInt = 10
                apfreq2.DigitsInt = 10
                apfstartfreq.DigitsInt = 10
                apfstopfreq.DigitsInt = 10
            End If


            ' When the model flag apsyn is set, the upper frequency limits of the main frequency
            ' fields are left as doLimitations set them.
            If apsyn = False Then
                Apfreq1.maxfreq = APSINsettings.range_settings.FREQ_MAX
                apfreq1b.MaxVal = APSINsettings.range_settings.FREQ_MAX
                apfreq2.MaxVal = APSINsettings.range_settings.FREQ_MAX
                ChirpCenterFreq.MaxVal = APSINsettings.range_settings.FREQ_MAX / 1000000 ' the field holds MHz
            End If

            apfstartfreq.MaxVal = APSINsettings.range_settings.FREQ_MAX
            apfstopfreq.MaxVal = APSINsettings.range_settings.FREQ_MAX

            ' Clamps each current value to the new maximum so no field keeps a value above the
            ' range; for example 15 GHz becomes 6 GHz when FREQ_MAX is 6000000000.
            Apfreq1.SetVal(Math.Min(Apfreq1.GetVal, APSINsettings.range_settings.FREQ_MAX), True)
            apfreq1b.SetVal(Math.Min(Apfreq1.GetVal, APSINsettings.range_settings.FREQ_MAX), True)
            apfreq2.SetVal(Math.Min(apfreq2.GetVal, APSINsettings.range_settings.FREQ_MAX), True)
            apfstartfreq.SetVal(Math.Min(apfstartfreq.GetVal, APSINsettings.range_settings.FREQ_MAX), True)
            apfstopfreq.SetVal(Math.Min(apfstopfreq.GetVal, APSINsettings.range_settings.FREQ_MAX), True)

        Catch
            MsgBox("idn error")
        End Try

    End Sub

    ''' <summary>
    ''' should hopefully avoid that people change PE versions to often
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tbPEVersion_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbPEVersion.TextChanged
        ' The PE value is taken from the text box only while automatic model detection is off and
        ' serial settings exist; the model is then worked out again from it.
        If ((cbModelAuto.Checked = False) And (Not device_list.serial Is Nothing)) Then
            device_list.serial.PE = APConv.StrToI32(tbPEVersion.Text)
            GetAPSINModel(Nothing)
        End If
    End Sub

    Private Sub btnRcmFwUpload_Click(sender As System.Object, e As System.EventArgs) Handles btnRcmFwUpload.Click
        fw_update()

    End Sub

    ''' <summary>
    ''' When connected, the current address is stored in adressToReconnect before closing, so a
    ''' later connect with nothing selected can find the same device again through openSpecific.
    ''' When disconnected and the list is empty, a device search runs first.
    ''' </summary>
    Private Sub ToggleConnection()
        If apc.connected Then
            adressToReconnect = apc.ConnectedIP
            CloseConnection(True)
        Else
            If lv1.Items.Count = 0 Then
                StopAutoSearch()
                search_devices()
            End If
            OpenConnectionTo(False)
        End If
    End Sub

#Region "Communication Functions"

    ''' <summary>
    ''' Adds a hand-entered address to device_list as a new entry with placeholder name, serial "0"
    ''' and firmware "0", and makes it the connected device. A text containing "GPIB" or "USB"
    ''' selects that bus. Any other text must parse as an IP address, or -1 is returned and nothing
    ''' is added. It returns 1 otherwise.
    ''' </summary>
    Private Function openSpecificAddress(ByVal IPAddr As String)
        If IPAddr.Contains("GPIB") Then 'gpib procedure for specific adress
            unSelectListEntry()
            Dim dev As New Device
            ' Equals the member count before the add, so the new entry's ID is the index it will
            ' get at the end of the list.
            dev.ID = device_list.getMembers - 1 + 1
            dev.DeviceName = "(not auto-detected)"
            dev.IP = IPAddr
            dev.FirmwareVersion = "0"
            dev.SerialNumber = "0"
            dev.connectionID = serial_def.ConType.GPIB
            dev.connectionType = "GPIB"
            device_list.addDevice(dev)
            device_list.setConDev(device_list.getMembers - 1)
        ElseIf IPAddr.Contains("USB") Then 'usb procedure for specific adress
            busyWinInProgress()
            unSelectListEntry()
            Dim dev As New Device
            dev.ID = device_list.getMembers - 1 + 1
            dev.DeviceName = "(not auto-detected)"
            dev.IP = IPAddr
            dev.FirmwareVersion = "0"
            dev.SerialNumber = "0"
            dev.connectionID = serial_def.ConType.USB
            dev.connectionType = "USB"
            device_list.addDevice(dev)
            device_list.setConDev(device_list.getMembers - 1)

        Else ' LAN procedure for specific adress
            unSelectListEntry()
            Dim LANaddr As New Net.IPAddress(0)
            If System.Net.IPAddress.TryParse(IPAddr, LANaddr) = False Then
                busyWinDoHide()
                MsgBox(IPAddr + " is not a valid IP address", MsgBoxStyle.Critical, "Error")
                Return -1
            Else
                LANaddr = Nothing
                Dim dev As New Device
                dev.ID = device_list.getMembers - 1 + 1
                dev.DeviceName = "(not auto-detected)"
                dev.IP = IPAddr
                dev.FirmwareVersion = "0"
                dev.SerialNumber = "0"
                dev.connectionID = serial_def.ConType.TCPIP
                dev.connectionType = "LAN"
                device_list.addDevice(dev)
                device_list.setConDev(device_list.getMembers - 1)
            End If

        End If
        Return 1
    End Function

    ''' <summary>
    ''' Chooses the device to connect to and returns 1, or -1 when there is none. A null address
    ''' means use the single selected list row, or, with no single selection, the stored reconnect
    ''' address. A non-null address goes to openSpecificAddress.
    ''' </summary>
    Private Function openSpecific(ByVal IPAddr As String)

        If IPAddr Is Nothing Then 'open connection from list selection

            If lv1.SelectedItems.Count <> 1 Then
                If adressToReconnect = "" Then
                    busyWinDoHide()
                    txtRecv1.Text = "DISCONNECTED"
                    Return -1
                End If
                Dim k As Integer
                Dim memcount As Integer
                memcount = device_list.getMembers - 1
                ' Searches for the stored reconnect address. If no entry matches, the For loop
                ' runs to the end and leaves k one past memcount, which equals getMembers, and the
                ' check below treats this as not found.
                For k = 0 To memcount
                    If device_list.Device(k).IP = adressToReconnect Then
                        'recall connection
                        device_list.setConDev(k)
                        Exit For
                    End If
                Next k
                If k = device_list.getMembers Then
                    adressToReconnect = ""
                    busyWinDoHide()
                    txtRecv1.Text = "DISCONNECTED"
                    Return -1
                End If
            Else

                Dim indexToConnect As Object
                indexToConnect = lv1.SelectedItems(0).Index
                Dim dev As Device = device_list.getDeviceAt(indexToConnect)
                Dim IPAddr2 As String = lv1.Items(indexToConnect).SubItems(3).Text
                ' When the address shown in column 3 of the row no longer matches the device_list
                ' entry at the same index, the row's address is added as a new hand-entered device
                ' instead.
                If dev.IP = IPAddr2 Then
                    device_list.setConDev(lv1.SelectedItems(0).Index)
                Else
                    openSpecificAddress(IPAddr2)
                End If
            End If
        Else 'open connection from address textbox
            If openSpecificAddress(IPAddr) < 0 Then Return -1
        End If
        Return 1
    End Function


    ''' <summary>
    ''' Drives one connection attempt: choose the target, close any other open connection, open the
    ''' link, check the identity for GPIB or USB addresses, then save the serial and firmware, apply
    ''' model limits, load device settings and update the window. ShortTimeout is not read in this
    ''' method. On each failure path the status line shows a message and the method returns early.
    ''' </summary>
    Private Sub OpenConnectionTo(ByVal ShortTimeout As Boolean, Optional ByVal IPAddr As String = Nothing)

        StopAutoSearch()
        txtRecv1.Text = "Connecting... "
        modulation = ""
        Dim failStr As String = "Connection failure!"
        If showBusyWin = True Then
            busyWin.Show("Connecting...")
        End If
        busyWinInProgress(10)

        device_list = ProtectedList.getList

        busyWinInProgress(10)
        If device_list.getMembers = 0 Then
        End If
        If lv1.Items.Count = 0 Then
            Console.WriteLine("--> list is empty!")

        End If
        busyWinInProgress()

        If openSpecific(IPAddr) < 0 Then
            txtRecv1.Text = failStr
            Exit Sub
        End If

        busyWinInProgress(10)

        ' Connecting to a different device closes the current connection first and clears its mark
        ' in the list. Asking for the address that is already connected is reported as a
        ' connection failure.
        If (apc.connected()) Then
            If device_list.Device(device_list.getConDev()).IP <> apc.ConnectedIP Then

                markAP(apc.ConnectedIP, False)

                CloseConnection(False)
                busyWinInProgress()
            Else
                busyWinDoHide()
                txtRecv1.Text = failStr
                Exit Sub
            End If
        End If


        busyWinInProgress()

        busyWinInProgress()
        StatusStrip1.Update()
        If device_list.Device.Count < device_list.getConDev() Then
            busyWinDoHide()
            txtRecv1.Text = failStr
            Exit Sub
        End If

        Dim readidn_flag As Boolean = False
        Dim rcvstr As String = ""

        txtRecv1.Text = "Trying to connect to: " + device_list.Device(device_list.getConDev()).IP + " via " + device_list.Device(device_list.getConDev()).connectionType
        If device_list.Device(device_list.getConDev()).IP.Contains("GPIB") Then
            ' GPIB and USB resource strings can be long, so only their first 47 characters are
            ' shown.
            txtRecv1.Text = "Trying to connect to: " + Strings.Left(device_list.Device(device_list.getConDev()).IP, 47) + " via " + device_list.Device(device_list.getConDev()).connectionType
        ElseIf device_list.Device(device_list.getConDev()).IP.Contains("USB") Then
            txtRecv1.Text = "Trying to connect to: " + Strings.Left(device_list.Device(device_list.getConDev()).IP, 47) + " via " + device_list.Device(device_list.getConDev()).connectionType
        Else
            txtRecv1.Text = "Trying to connect to: " + device_list.Device(device_list.getConDev()).IP + " via " + device_list.Device(device_list.getConDev()).connectionType
        End If

        busyWinInProgress()
        ' When the open fails, a typed address is removed from device_list again, so a bad manual
        ' entry does not stay in the list.
        If apc.open(device_list.Device(device_list.getConDev()).IP, scanGPIBbox.Checked) <> ViStatus.VI_SUCCESS Then  'open connection
            txtRecv1.Image = My.Resources.RecordHS
            txtRecv1.Text = "Could not open connection to: " + device_list.Device(device_list.getConDev()).IP
            If lv1.SelectedItems.Count > 0 Then
                lv1.Items(lv1.SelectedIndices(0)).Selected = False 'updates the listview item (if selected by direct IP entry it would freeze)
            End If
            If IPAddr Is Nothing = False Then
                MsgBox("Could not open connection to: " + IPAddr, MsgBoxStyle.Critical, "Error")
                device_list.removeDevice(device_list.getConDev())
            End If
            unSelectListEntry()

            busyWinDoHide()
        Else
            'check if GPIB is correct:
            busyWinInProgress()
            ' Only typed addresses are checked here; devices picked from the list were already
            ' identified by the search.
            If IPAddr Is Nothing = False Then
                If IPAddr.Contains("GPIB") Or IPAddr.Contains("USB") Then

                    'IDN
                    Dim qstr As String = "*IDN?"
                    ' The split below runs on qstr, so the code reads the reply from the same
                    ' variable that carried the query.
                    Dim readidn_success As Integer = APSINcomm.COMobj.apsin_query(qstr)
                    Dim idn_ar() As String
                    idn_ar = qstr.Split(",")
                    Dim loopi As Integer
                    ' The reply is accepted when it has more than three comma-separated fields and
                    ' either its first field is one of the two listed manufacturer names or the
                    ' address is not GPIB (that is, USB). Fields 1, 2 and 3 then replace the
                    ' placeholder name, serial and firmware.
                    If (((idn_ar(0) = "AlroLorAG") Or (idn_ar(0) = "Berkeley Nucleonics Corporation") Or (IPAddr.Contains("GPIB") = False)) And (idn_ar.Length > 3)) Then
                        device_list.Device(device_list.getConDev()).SerialNumber = idn_ar(2)
                        device_list.Device(device_list.getConDev()).DeviceName = idn_ar(1)
                        device_list.Device(device_list.getConDev()).FirmwareVersion = idn_ar(3)
                        ' FindOrAddToLv gives the list-view index, and the loop then makes the
                        ' entry with this address in device_list the connected one.
                        device_list.setConDev(FindOrAddToLv(IPAddr))
                        For loopi = 0 To device_list.getMembers - 1
                            If device_list.Device(loopi).IP = IPAddr Then
                                device_list.setConDev(loopi)
                                Exit For
                            End If
                        Next
                    Else ' delete wrong GPIB Adress!
                        ' An address that answers with an unexpected identity is closed and
                        ' removed, so it does not stay in the list.
                        apc.close(CInt(scanGPIBbox.Checked))
                        device_list.removeDevice(device_list.getConDev())
                        busyWinDoHide()
                        MsgBox("Wrong GPIB Adress")
                        txtRecv1.Text = failStr
                        Exit Sub
                    End If
                Else 'LAN connection
                    busyWinInProgress()
                    device_list.setConDev(FindOrAddToLv(IPAddr))
                    If device_list.getConDev >= 0 Then lv1.Items(device_list.getConDev).Selected = True

                End If
            End If
            ' An index at or past the member count means no valid entry was found, so the later
            ' steps, which all index device_list by getConDev, are skipped.
            If device_list.getConDev >= device_list.getMembers Then
                txtRecv1.Text = "No connection - please reconnect device"
                busyWinDoHide()
                Exit Sub
            End If
            busyWinInProgress()
            Dim serialTemp As guiSettingsSerial

            ' Read, change and write back the stored settings: the serial number is saved as the
            ' "last" connection, and the serial number is mapped to its firmware version.
            serialTemp = SerializationHelper.getSerialData(my_application_path)


            SerializationHelper.writeToFile(serialTemp, "connections", "last", device_list.Device(device_list.getConDev).SerialNumber)
            SerializationHelper.writeToFile(serialTemp, "connections", device_list.Device(device_list.getConDev()).SerialNumber, device_list.Device(device_list.getConDev).FirmwareVersion)

            SerializationHelper.setSerialData(serialTemp, my_application_path)

            ' Model limits are applied before SetAndGetAPSINSettings, so the controls already have
            ' the right enabled state and ranges when device settings are loaded into them.
            doLimitations(device_list.Device(device_list.getConDev()).SerialNumber)

            busyWinInProgress()
            busyWinInProgress(2)
            SetAndGetAPSINSettings()
            ShowConnected()


            markAP(apc.ConnectedIP, True)

            btnfind.Enabled = False

        End If

        ' The GUI defaults are restored only when the status text still shows the connecting text,
        ' that is, when neither ShowConnected nor the failure branch replaced it.
        If (txtRecv1.Text = "Connecting... " Or txtRecv1.Text.Contains("Trying to connect to: ")) Then
            SetGUIDefaults()
            busyWinDoHide()

        Else
            busyWinInProgress()
        End If


    End Sub

#End Region


    ''' <summary>Labels the window with the open connection (status bar, connect buttons and menu).</summary>
    Private Sub ShowConnected()
        txtRecv1.Image = My.Resources.PlayHS
        status_text.Text = "Ready"
        btnConnect.Text = "&Disconnect" 'rename connect button
        btnConnectTo.Enabled = False
        busyWinInProgress()
        ' The address box shows the IP for LAN and the word "USB" for USB; for GPIB it is left
        ' unchanged.
        If device_list.Device(device_list.getConDev).IP.Contains("GPIB") Then
            txtRecv1.Text = "Connection established to " + Strings.Left(device_list.Device(device_list.getConDev).IP, 47) + " via " + device_list.Device(device_list.getConDev).connectionType
            status_text.Text = "Ready"
        ElseIf device_list.Device(device_list.getConDev).IP.Contains("USB") Then
            txtRecv1.Text = "Connection established to " + Strings.Left(device_list.Device(device_list.getConDev).IP, 47) + " via " + device_list.Device(device_list.getConDev).connectionType
            status_text.Text = "Ready"
            tbIPAddr.Text = "USB"
        Else
            tbIPAddr.Text = device_list.Device(device_list.getConDev).IP
            txtRecv1.Text = "Connection established to " + device_list.Device(device_list.getConDev).IP + " via " + device_list.Device(device_list.getConDev).connectionType
        End If
        ConnectToolStripMenuItem.Text = "&Disconnect"
        toolconnect.Image = My.Resources.landisconnect
        toolconnect.Text = "Disconnect"
        toolconnect2.Image = My.Resources.landisconnect
        toolconnect2.Text = "Disconnect"
    End Sub

#Region "LowerLevel GUI Functions"

    ''' <summary>
    ''' Advances the busy window's progress by manual steps, and does nothing when the window is
    ''' hidden.
    ''' </summary>
    Private Sub busyWinInProgress(Optional ByVal times As Integer = 1)
        If busyWin.isShowing Then
            Dim i = 1
            Do
                busyWin.setProgressManual()
                i += 1
            Loop While (i <= 1)
        End If
    End Sub

    ''' <summary>
    ''' Moves the progress one step before hiding, and is skipped when the busy window is not
    ''' showing.
    ''' </summary>
    Private Sub busyWinDoHide()
        If busyWin.isShowing Then
            busyWin.setProgressManual()
            busyWin.Hide()
        End If
    End Sub

    'make sure, that the controls are not comung as disabled for different models!

    Private Function doLimitations(ByVal serialNumberLocal As String)
        ' Returns 1, or -1 when any of the three serial number checks threw an exception. A short
        ' serial makes an index throw. For example, a hand-entered LAN device keeps serial "0":
        ' character 0 is read, but character 12 throws and the first catch resets the model flags,
        ' the second block sets isAPPH False, and character 11 throws so GPIBConf is disabled.
        Dim retval = 1
        Try
            switchDualTab(serialNumberLocal)
            ' The first character selects the family and the second the variant. First 3 or 6 with
            ' second 1 or 3 sets isAPGEN. First 3 or 6 with second 2 or 4 sets apsyn, fixes power
            ' at 20 and disables its control, and raises the frequency maximum to 20000000000.
            If (serialNumberLocal(0) = "3" Or serialNumberLocal(0) = "6") Then

                If (serialNumberLocal(1) = "1" Or serialNumberLocal(1) = "3") Then
                    isAPGEN = True
                    apsyn = False
                    Appwr1.Enabled = True
                    conflictFMExt(True)
                    conflictFMInt(True)
                    conflictAMExt(True)
                    conflictAMInt(True)
                    conflictILS(True)
                    conflictVOR(True)
                End If

                If (serialNumberLocal(1) = "2" Or serialNumberLocal(1) = "4") Then

                    'disable amplitude modulation controls in external, that are not in the APsyn
                    apsyn = True
                    isAPGEN = False
                    Appwr1.SetVal(20, True)
                    Appwr1.Enabled = False
                    conflictAMExt(True)
                    conflictAMInt(True)
                    conflictPMExt(True)
                    conflictPMInt(True)
                    conflictILS(True)
                    conflictVOR(True)
                    Apfreq1.maxfreq = 20000000000
                    apfreq1b.MaxVal = 20000000000
                    apfreq2.MaxVal = 20000000000

                End If
            Else
                isAPGEN = False
                apsyn = False
                Appwr1.Enabled = True
                clearConflicts()

            End If

            ' For first character 1 or 4, the second character sets the chirp centre limit in MHz:
            ' 6200 for variant 1 or 3, and 20000 for variant 2 or 4.
            If (serialNumberLocal(0) = "1" Or serialNumberLocal(0) = "4") Then

                If (serialNumberLocal(1) = "1" Or serialNumberLocal(1) = "3") Then
                    ChirpCenterFreq.MaxVal = 6200
                End If

                If (serialNumberLocal(1) = "2" Or serialNumberLocal(1) = "4") Then
                    ChirpCenterFreq.MaxVal = 20000
                End If

            End If

            If (serialNumberLocal(0) = "3") Then
                If (serialNumberLocal(1) = "2") Then
                    ChirpCenterFreq.MaxVal = 20000
                    conflictChirp(False)
                Else
                    conflictChirp(True)
                End If

            End If





            ' Character 12 equal to "0" marks ILS/VOR as unavailable and blocks both controls
            ' through the conflict helpers; any other value unblocks them.
            If (serialNumberLocal(12) = "0") Then
                noIlsVor = True
                'VOR not activated
                conflictILS(True)
                conflictVOR(True)

            Else
                noIlsVor = False
                conflictILS(False)
                conflictVOR(False)
            End If


            ' Character 6 at "5" or higher enables the 100 reference output and the slave
            ' reference option.
            If serialNumberLocal(6) >= "5" Then
                isRoscOutpDiff = True
                'enable options for 100 output in roscilator and differential output if apgen
                rbRefOutp100.Enabled = True
                rbRefSlave.Enabled = True

            Else
                isRoscOutpDiff = False
                rbRefOutp100.Enabled = False
                rbRefSlave.Enabled = False
            End If

        Catch ex As Exception
            ''i.e. Simulator
            isAPGEN = False
            apsyn = False
            Appwr1.Enabled = True
            noIlsVor = False
            ChirpCenterFreq.MaxVal = APSINsettings.range_settings.FREQ_MAX / 1000000 ' the field holds MHz
            isRoscOutpDiff = False

            rbRefOutp100.Enabled = False
            rbRefSlave.Enabled = False
            clearConflicts()
            retval = -1
        End Try

        Try
            ' A separate try block means a failure in the block above does not stop isAPPH being
            ' set from the first character (2 or 5).
            If (serialNumberLocal(0) = "2" Or serialNumberLocal(0) = "5") Then
                isAPPH = True
            Else
                isAPPH = False
            End If
        Catch ex As Exception
            isAPPH = False
            retval = -1
        End Try


        busyWinInProgress()


        Try
            ' GPIB configuration is enabled only when character 11 is "1".
            If (serialNumberLocal(11) = "1") Then
                GPIBConf.Enabled = True
            Else
                GPIBConf.Enabled = False
            End If
        Catch ex As Exception
            GPIBConf.Enabled = False
            retval = -1
        End Try
        Return retval


    End Function

#End Region

#Region "Autoupdate"

    ''' <summary>
    ''' When the identity query succeeded and returned text, field 3 of the comma-separated reply is
    ''' passed to a new thread, so the update check does not block the window. The reply must have
    ''' at least four fields, since index 3 is read.
    ''' </summary>
    Private Sub fwUpdater(result As ViStatus, ByVal rcvstr As String)

        If (result = ViStatus.VI_SUCCESS) AndAlso (Not rcvstr = "") Then 'idn available!
            Dim fwApInfoSplit() As String 'Array
            fwApInfoSplit = rcvstr.Split(",")
            Dim fw_update_thread As Object = New Thread(New ParameterizedThreadStart(AddressOf doCheckForUpdate))
            fw_update_thread.Start(fwApInfoSplit(3))
        End If

    End Sub

    Private Sub doCheckForUpdate(ByVal fw_text)
        Dim txtF As String = fw_text
        ' Compares the firmware text with the result of getStrFromPage for the connected device's
        ' name, and passes doAutoFWUpdate as the routine to call back.
        checkForUpdateFirmware(getStrFromPage(), txtF, device_list.Device(device_list.getConDev).DeviceName, crtlParent, AddressOf doAutoFWUpdate)

    End Sub

    Public Sub unSelectListEntry()
        ' Nothing to clear when no row is selected, so SelectedItems(0) is only read when a row
        ' exists.
        If lv1.SelectedItems.Count = 0 Then Exit Sub

        Dim selIndex As Integer = lv1.SelectedItems(0).Index
        lv1.Items(selIndex).Selected = False

    End Sub

    Public Sub nothingConnected()
        unSelectListEntry()
    End Sub
#End Region

End Class

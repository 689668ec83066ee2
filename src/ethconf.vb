' Reads and writes a connected device's LAN settings through text commands sent via the ElbeNo
' instance passed to Show. Show queues queries whose callbacks fill the address boxes, the mode
' check box and the serial and firmware labels; when no device is connected it fills placeholder
' values instead. The OK handler validates the input, then sendConfig normalizes the addresses
' into the three formatted fields, sends the mode, addresses and host name, and queues a restart
' whose callback hides the form and closes the connection.
Imports System.Net

Public Class ethconf
    Dim iApg As ElbeNo

    Private IpAddrFmtd As String
    Private GateAddrFmtd As String
    Private SubnAddrFmtd As String
    
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim SaveAndQuit As Boolean = False

        ' A sock_id of -1 marks a disconnected device; closec sets this same value.
        If iApg.apc.sock_id <> -1 Then
            ' With OkOnly the box can only return Ok, so this branch runs whenever a device is
            ' connected.
            If MsgBox("Please restart device to activate the new network settings (required)", MsgBoxStyle.OkOnly, "Restart") = MsgBoxResult.Ok Then
                ' Checked means automatic addressing, so the address boxes are not required; only
                ' the device name prompt applies.
                If CheckBox1.Checked = True Then
                    If tbId.Text <> "" Then
                        SaveAndQuit = True
                    Else
                        If MsgBox("Sending Configuration without device name?", MsgBoxStyle.OkCancel, "No device name.") = MsgBoxResult.Ok Then
                            SaveAndQuit = True
                        End If
                    End If
                Else
                    If tbId.Text <> "" Then
                        If tbIp.Text <> "" And tbSubn.Text <> "" And tbGate.Text <> "" Then
                            ' The 29-character name limit is checked only in the manual-address
                            ' branch.
                            If tbId.Text.Length > 29 Then
                                MsgBox("Device name too long. 29 characters max.")
                            Else
                                SaveAndQuit = True
                            End If
                        Else
                            MsgBox("Please enter all parameters.", MsgBoxStyle.Information, "Parameters")
                        End If
                    Else
                        If MsgBox("Sending Configuration without device name?", MsgBoxStyle.OkCancel, "No device name.") = MsgBoxResult.Ok Then
                            SaveAndQuit = True
                        End If
                    End If
                End If
            End If
        Else
            MsgBox("No device connected.", MsgBoxStyle.Critical, "Connection Error")
        End If
        
        If SaveAndQuit = True Then
            sendConfig()
        End If
    End Sub

    ''' <summary>
    ''' Disables the address boxes in automatic mode. Setting Checked from queryConfCb also fires
    ''' this handler.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            tbIp.Enabled = False
            tbSubn.Enabled = False
            tbGate.Enabled = False
        Else
            tbIp.Enabled = True
            tbSubn.Enabled = True
            tbGate.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Parse throws on text that is not an address, which is caught to show one message and return
    ''' False. TryParse then stores the address in its normalized ToString form for sendConfig to
    ''' send.
    ''' </summary>
    Private Function formatAddresses() As Boolean
        Dim TempIP As System.Net.IPAddress

        Try
            TempIP = System.Net.IPAddress.Parse(Me.tbIp.Text)

            If System.Net.IPAddress.TryParse(Me.tbIp.Text, TempIP) = True Then
                IpAddrFmtd = TempIP.ToString
            End If

            TempIP = System.Net.IPAddress.Parse(Me.tbSubn.Text)
            If System.Net.IPAddress.TryParse(Me.tbSubn.Text, TempIP) = True Then
                SubnAddrFmtd = TempIP.ToString
            End If

            TempIP = System.Net.IPAddress.Parse(Me.tbGate.Text)
            If System.Net.IPAddress.TryParse(Me.tbGate.Text, TempIP) = True Then
                GateAddrFmtd = TempIP.ToString
            End If
        Catch ex As Exception
            MsgBox("Invalid IP address format!", MsgBoxStyle.Information, "IP address format")
            Return False
        End Try

        Return True

    End Function

    Private Sub sendConfig()
        If formatAddresses() = True Then
            If (CheckBox1.Checked = True) Then
                iApg.apsin_puts("SYST:COMM:LAN:CONF AUTO")
            Else
                iApg.apsin_puts("SYST:COMM:LAN:CONF MAN")

                ' Each address is sent twice, first wrapped in double quotes via Chr(34), then
                ' bare.
                iApg.apsin_puts("SYST:COMM:LAN:IP " + Chr(34) + IpAddrFmtd + Chr(34))
                iApg.apsin_puts("SYST:COMM:LAN:SUBN " + Chr(34) + SubnAddrFmtd + Chr(34))
                iApg.apsin_puts("SYST:COMM:LAN:GATE " + Chr(34) + GateAddrFmtd + Chr(34))

                iApg.apsin_puts("SYST:COMM:LAN:IP " + IpAddrFmtd)
                iApg.apsin_puts("SYST:COMM:LAN:SUBN " + SubnAddrFmtd)
                iApg.apsin_puts("SYST:COMM:LAN:GATE " + GateAddrFmtd)

                ' Reads the device error queue; the callback ignores the reply.
                iApg.apc.AJob(New APQUERY("SYST:ERR:ALL?", AddressOf sendConfig_clearErrorsCb))

            End If

            ' The host name is sent only when one was entered, wrapped in double quotes.
            If tbId.Text <> "" Then
                iApg.apsin_puts("SYST:COMM:LAN:HOST " + Chr(34) + tbId.Text + Chr(34))
            End If

            ' The restart is queued after all settings. Its callback ends the session.
            iApg.apc.AJob(New APWRITE("SYST:COMM:LAN:REST", AddressOf sendConfigRestCb, ReplaceID.NONE))

        End If
    End Sub

    ''' <summary>
    ''' Waits one second on the calling thread before hiding the form and closing the connection.
    ''' </summary>
    Private Sub sendConfigRestCb(ByVal result As ViStatus)
        Threading.Thread.Sleep(1000)
        Me.Hide()
        Me.iApg.CloseConnection(True)
    End Sub

    Private Sub sendConfig_clearErrorsCb(ByVal result As ViStatus, ByVal rcvStr As String)
    End Sub
    ''' <summary>
    ''' Sets the connection id to -1 and returns the main window's status text, buttons and menu
    ''' items to their disconnected look.
    ''' </summary>
    Private Sub closec()
        iApg.apc.sock_id = -1
        iApg.status_text.Text = "Ready"
        iApg.btnConnect.Text = "C&onnect"
        iApg.txtRecv1.Image = My.Resources.RecordHS
        iApg.txtRecv1.Text = "DISCONNECTED"
        iApg.ConnectToolStripMenuItem.Text = "&Connect"
        iApg.toolconnect.Image = My.Resources.vpnnetres
        iApg.toolconnect.Text = "Connect"
        iApg.toolconnect2.Image = My.Resources.vpnnetres
        iApg.toolconnect2.Text = "Connect"
    End Sub

    Public Overloads Sub Show(ByVal apg As ElbeNo)
        iApg = apg
        If iApg.apc.connected Then
            ' The name box is filled from the device list entry of the currently connected device.
            Dim dl As DeviceList = ProtectedList.getList
            tbId.Text = dl.getDeviceAt(dl.getConDev).DeviceName

            iApg.apc.AJob(New APQUERY("SYST:COMM:LAN:IP?", AddressOf queryIpCb))
            iApg.apc.AJob(New APQUERY("SYST:COMM:LAN:SUBN?", AddressOf querySubnCb))
            iApg.apc.AJob(New APQUERY("SYST:COMM:LAN:GATE?", AddressOf queryGateCb))
            ' queryConfCb is what calls MyBase.Show, so in the connected case the form appears
            ' only once the mode reply arrives.
            iApg.apc.AJob(New APQUERY("SYST:COMM:LAN:CONF?", AddressOf queryConfCb))
            iApg.apc.AJob(New APQUERY("*IDN?", AddressOf queryIdnCb))
        Else
            tbIp.Text = "0.0.0.0"
            tbId.Text = ""
            tbGate.Text = "0.0.0.0"
            tbSubn.Text = "0.0.0.0"
            CheckBox1.Checked = False
            ' Passing an error status makes the serial and firmware labels show "---".
            queryIdnCb(ViStatus.VI_ERROR_SYSTEM_ERROR, Nothing)

            MyBase.Show()
        End If
    End Sub

    Private Sub queryIpCb(ByVal result As ViStatus, ByVal rcvStr As String)
        tbIp.Text = APConv.ScpiStrToStr(rcvStr)
    End Sub


    Private Sub querySubnCb(ByVal result As ViStatus, ByVal rcvStr As String)
        tbSubn.Text = APConv.ScpiStrToStr(rcvStr)
    End Sub


    Private Sub queryGateCb(ByVal result As ViStatus, ByVal rcvStr As String)
        tbGate.Text = APConv.ScpiStrToStr(rcvStr)
    End Sub


    Private Sub queryConfCb(ByVal result As ViStatus, ByVal rcvStr As String)
        ' Both a DHCP and an AUTO reply count as automatic addressing.
        If (iApg.IsMsg(rcvStr, "DHCP") Or iApg.IsMsg(rcvStr, "AUTO")) Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        MyBase.Show()
    End Sub

    Private Sub queryIdnCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If (result = ViStatus.VI_SUCCESS) Then
            ' The identification reply must split into exactly four comma-separated fields. For
            ' example, "A,B,123,1.0" gives serial "123" and firmware "1.0". Any other count, or a
            ' failed query, shows "---" in both labels.
            Dim ids() As String = rcvStr.Split(","c)
            If (ids.Length = 4) Then
                lblSerial.Text = ids(2)
                lblFw.Text = ids(3)
                Return
            End If
        End If
        lblSerial.Text = "---"
        lblFw.Text = "---"
    End Sub
End Class

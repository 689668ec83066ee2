Imports apcontrol

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on handleTimeout (evTimeout) and handleFWupd
    ''' (evFWupd) attach to whatever APSINcomm instance is assigned here. Every device job in this
    ''' class is queued through AJob on this object.
    ''' </summary>
    Public WithEvents apc As APSINcomm
    ''' <summary>
    ''' Poller whose susp/resu, pause and Halt calls bracket the longer transfers below. Its
    ''' PollSystErr flag follows the cbPollSystErr checkbox.
    ''' </summary>
    Public WithEvents apsinpoll As APSINpoll


    ''' <summary>
    ''' Completion handler for a table upload. Success needs both a VI_SUCCESS status and a reply
    ''' containing "No error"; a successful transport with any other reply is treated as a format
    ''' error. A timeout only marks the device as not connected, and other failures show a message.
    ''' </summary>
    Private Sub sendSynthlutCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        Dim interestingStr As String

        interestingStr = "Rabbit: synth_lut updated, new len = "
        If status = ViStatus.VI_SUCCESS Then
            If (rcvBuf.Contains("No error")) Then
                sweepwin.Done()
            Else
                sweepwin.Hide()
                MsgBox("Error sending lut table - probably invalid format", MsgBoxStyle.Critical, "Device error")
            End If
        Else
            sweepwin.Hide()
            If status = ViStatus.VI_ERROR_TMO Then
                nothingConnected()
            Else
                MsgBox("Error sending table - unknown cause", MsgBoxStyle.Critical, "Device error")
            End If
        End If
    End Sub


    ''' <summary>
    ''' Reads the device path "flutrd/" into a local file chosen in sfd1. The progress window is
    ''' opened in RECEIVE direction before the job is queued, so the callback can close it with Done
    ''' or Hide.
    ''' </summary>
    Private Sub btnSynthlutDownload_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim filename As String
        filename = ""

        ' ProgressObj is replaced on every click, before the connection check, and is shared by
        ' the progress window and the read job.
        ProgressObj = New Progress
        If apc.connected() Then

            If (sfd1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                filename = sfd1.FileName
                If (filename <> "") Then
                    sweepwin.Show(ProgressObj, FILEDIR.RECEIVE)
                    apc.AJob(New READFILETOFILE("flutrd/", filename, ProgressObj, AddressOf getSynthlutCallback))
                End If
            End If
        Else
            connectionerror()
        End If

    End Sub

    ''' <summary>
    ''' Any failed status is treated as a lost connection, and the user also gets a message. No
    ''' timeout case is split out here, unlike the send callbacks.
    ''' </summary>
    Private Sub getSynthlutCallback(ByVal status As ViStatus)

        If status = ViStatus.VI_SUCCESS Then
            sweepwin.Done()
        Else
            sweepwin.Hide()
            nothingConnected()
            MsgBox("Error receiving LUT", MsgBoxStyle.Critical, "Device error")
        End If
    End Sub

    ''' <summary>
    ''' Uploads an attenuation calibration file to the device path "tcas/". Polling is suspended
    ''' first so poll traffic does not interleave with the transfer; sendAttCalCallback resumes it.
    ''' </summary>
    Private Sub btnAttCal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttCalUpload.Click
        Dim filename As String

        apsinpoll.susp()
        ProgressObj = New Progress
        If apc.connected() Then
            If (opf1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                filename = opf1.FileName
                If (filename <> "") Then
                    sweepwin.Show(ProgressObj, FILEDIR.SEND)
                    ' The 6000 timeout job is queued before the write job, so the transfer is
                    ' preceded by the longer timeout; sendAttCalCallback queues 2000 again
                    ' afterwards.
                    apc.AJob(New APSETTMO(6000, Nothing))
                    apc.AJob(New WRITEFILETOFILE("tcas/", filename, ProgressObj, AddressOf sendAttCalCallback))
                End If
            End If
        Else
            connectionerror()
        End If

    End Sub

    ''' <summary>
    ''' The timeout is restored and polling resumed before the status is examined, so both happen on
    ''' success and on failure alike.
    ''' </summary>
    Private Sub sendAttCalCallback(ByVal status As ViStatus, ByVal rcvBuf As String)
        apc.AJob(New APSETTMO(2000, Nothing))
        apsinpoll.resu()
        If status = ViStatus.VI_SUCCESS Then
            ' Success is a case-insensitive prefix match of the reply against the expected
            ' confirmation text (see IsMsg); any other reply is reported as an invalid format.
            If (IsMsg(rcvBuf, "Rabbit: ext/int att updated")) Then
                sweepwin.Done()
            Else

                sweepwin.Hide()
                MsgBox("Error sending table - probably invalid format", MsgBoxStyle.Critical, "Device error")
            End If
        Else
            sweepwin.Hide()
            If status = ViStatus.VI_ERROR_TMO Then
                nothingConnected()
            Else
                MsgBox("Error sending table - unknown cause", MsgBoxStyle.Critical, "Device error")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the apc.evTimeout event and also directly from apsinPutsCallback. Closes any busy
    ''' window before the modal message, then closes the connection.
    ''' </summary>
    Private Sub handleTimeout() Handles apc.evTimeout
        busyWinDoHide()
        MsgBox("Communication error. Check connection and reconnect.", MsgBoxStyle.Critical, "Timeout")
        CloseConnection(True)
    End Sub

    ''' <summary>
    ''' Raised by apc when firmware must be updated. fw_update returns False when there is no
    ''' connection or the file dialog is cancelled, and in that case the device is disconnected.
    ''' Choosing a file returns True even if the file is then rejected.
    ''' </summary>
    Private Sub handleFWupd() Handles apc.evFWupd
        If Not fw_update() Then
            MsgBox("Not possible to use without Firmware Update. The Device would be disconnected.", MsgBoxStyle.Critical, "Firmware Update Required")
            CloseConnection(True)
        End If
    End Sub

    ''' <summary>
    ''' Reason is a caller-supplied code (-1 or -3 from apsinPutsCallback) shown in the message
    ''' together with the last command sent. The busy window is always closed. The message and the
    ''' disconnect happen only while apc still reports a connection, so a call after the link is
    ''' already closed stays silent.
    ''' </summary>
    Private Sub handleConnError(ByVal Reason As Integer)
        If busyWin.isShowing() Then
            busyWin.setProgressManual()
            busyWin.Hide()
        End If
        If (apc.connected()) Then
            MsgBox("Communication error. Check LAN Connection and reconnect. " + ToStr(Reason) + " <" + DebugLastPuts + ">", MsgBoxStyle.Critical, "Error")
            CloseConnection(True)
        End If
    End Sub

    ''' <summary>
    ''' Queues a plain write of command to the device with no replacement ID. While ForceQuiet is
    ''' set the command is dropped without any notice.
    ''' </summary>
    Public Sub apsin_puts(ByVal command As String)
        If ForceQuiet Then
            Exit Sub
        End If
        ' Remembered so that handleConnError can name the command that was in flight when the link
        ' failed.
        DebugLastPuts = command

        apc.AJob(New APWRITE(command, AddressOf apsinPutsCallback, ReplaceID.NONE))

    End Sub

    ''' <summary>
    ''' Same as the single-argument form, but passes repl on to the APWRITE job; btnPowAlcDebug uses
    ''' ReplaceID.POW.
    ''' </summary>
    Public Sub apsin_puts(ByVal command As String, ByVal repl As ReplaceID)

        If ForceQuiet Then
            Exit Sub
        End If
        DebugLastPuts = command
        apc.AJob(New APWRITE(command, AddressOf apsinPutsCallback, repl))
    End Sub

    ''' <summary>
    ''' Shared completion handler for every apsin_puts write. Timeouts go to handleTimeout; a lost
    ''' connection is reported as -3, and only while still connected; any other failure is reported
    ''' as -1. nothingConnected then runs for every non-success status.
    ''' </summary>
    Private Sub apsinPutsCallback(ByVal Result As ViStatus)

        If Result <> ViStatus.VI_SUCCESS Then
            If (Result = ViStatus.VI_ERROR_TMO) Then
                handleTimeout()
            Else
                If (Result = ViStatus.VI_ERROR_CONN_LOST) Then
                    If (apc.connected()) Then
                        handleConnError(-3)
                    End If
                Else
                    handleConnError(-1)
                End If
            End If
            nothingConnected()
        End If

    End Sub

    ''' <summary>
    ''' Case-insensitive prefix test. For example, buf "RABBIT: ext/int att updated." and msg
    ''' "Rabbit: ext/int att updated" gives True. A buf shorter than msg returns False before
    ''' Substring is reached, which avoids an out-of-range call.
    ''' </summary>
    Public Function IsMsg(ByVal buf As String, ByVal msg As String) As Boolean
        If (buf.Length < msg.Length) Then
            Return False
        End If
        If (StrComp(msg.ToLower, buf.ToLower.Substring(0, msg.Length)) = 0) Then
            Return True
        End If
        Return False
    End Function


    ''' <summary>
    ''' enterQuietMode, exitQuietMode and resetQuietMode only set ForceQuiet, which apsin_puts
    ''' checks before sending; exit and reset have the same effect.
    ''' </summary>
    Private Sub enterQuietMode()
        ForceQuiet = True
    End Sub

    Private Sub exitQuietMode()
        ForceQuiet = False
    End Sub

    Private Sub resetQuietMode()
        ForceQuiet = False
    End Sub

    ''' <summary>
    ''' Toggles polling. DebugPollSusp records the state and the button text shows the action the
    ''' next click will take.
    ''' </summary>
    Private Sub btnDisablePolling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisablePolling.Click
        If (DebugPollSusp) Then
            apsinpoll.resu()
            DebugPollSusp = False
            btnDisablePolling.Text = "disable Polling"
        Else
            apsinpoll.susp()
            DebugPollSusp = True
            btnDisablePolling.Text = "enable Polling"
        End If
    End Sub

    ''' <summary>
    ''' Sends the raw text of TextBox9 as a device command, subject to quiet mode like any other
    ''' apsin_puts.
    ''' </summary>
    Private Sub btnDebugSendCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDebugSendCmd.Click
        apsin_puts(TextBox9.Text)
    End Sub

    ''' <summary>
    ''' Joins the three serial boxes with dashes, e.g. "12", "34", "56" gives "12-34-56".
    ''' </summary>
    Private Function serialbox_tostr() As String

        serialbox_tostr = tbSerialNo_a.Text
        serialbox_tostr += "-" + tbSerialNo_b.Text
        serialbox_tostr += "-" + tbSerialNo_c.Text
    End Function

    ''' <summary>
    ''' Inverse of serialbox_tostr. The input must contain at least two dashes, or the indexing of
    ''' substr(1) or substr(2) throws. Parts after the third are ignored, so "a-b-c-d" fills a, b
    ''' and c only.
    ''' </summary>
    Private Sub str_toserialtext(ByVal str As String)
        Dim separator() As Char
        Dim substr() As String

        separator = ("-").ToCharArray
        substr = str.Split(separator)
        tbSerialNo_a.Text = substr(0)
        tbSerialNo_b.Text = substr(1)
        tbSerialNo_c.Text = substr(2)
    End Sub

    ''' <summary>
    ''' Queues two DIAG:SN writes in turn: the first pairs the device's current serial string with
    ''' the value from the boxes, and the second sends the box value in both positions.
    ''' </summary>
    Private Sub btnDbgSendSerialno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDbgSendSerialno.Click

        If apc.connected() Then
            apsin_puts("DIAG:SN " + device_list.serial.get_serial_string() + "," + serialbox_tostr())
            apsin_puts("DIAG:SN " + serialbox_tostr() + "," + serialbox_tostr())
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Shows a confirmation regardless of result; no code here passes it to a job.
    ''' </summary>
    Private Sub SerialNoCallback(ByVal result As ViStatus, ByVal rcvstring As String)
        MsgBox("Serial No. updated")
    End Sub

    ''' <summary>
    ''' Wraps the text in "debugavr=" and a trailing "/", e.g. "x1" is sent as "debugavr=x1/".
    ''' </summary>
    Private Sub btnAVRCmd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAVRCmd.Click
        apsin_puts("debugavr=" + tbAVRCmd.Text + "/")
    End Sub

    ''' <summary>
    ''' In auto mode the manual model controls are disabled and GetAPSINModel works from the stored
    ''' model. Leaving auto mode re-enables them and writes the checkbox state into
    ''' device_list.serial before calling GetAPSINModel.
    ''' </summary>
    Private Sub cbModelAuto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModelAuto.CheckedChanged

        If (cbModelAuto.Checked) Then
            cbModel6G.Enabled = False
            cb20g.Enabled = False
            cbModelALC.Enabled = False
            cbModelPE.Enabled = False
            cbModelLFO.Enabled = False
            cbModelFmPm.Enabled = False
            tbPEVersion.Enabled = False
            GetAPSINModel(Nothing)

        Else
            cbModel6G.Enabled = True
            cb20g.Enabled = True
            cbModelALC.Enabled = True
            cbModelPE.Enabled = True
            cbModelLFO.Enabled = True
            cbModelFmPm.Enabled = True
            tbPEVersion.Enabled = True

            ' 6G takes priority over 20G when both are checked; with neither checked the model
            ' becomes NO.
            If (cbModel6G.Checked) Then
                device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN6010
            Else
                If (cb20g.Checked) Then
                    device_list.serial.DeviceModel = serial_def.DeviceModel_def.APSIN20G
                Else
                    device_list.serial.DeviceModel = serial_def.DeviceModel_def.NO
                End If
            End If
            device_list.serial.PE = cbModelPE.Checked
            GetAPSINModel(Nothing)

        End If

    End Sub

    ''' <summary>
    ''' Each manual model checkbox handler acts only when auto mode is off, so changes made while
    ''' auto is on do not touch device_list.serial.
    ''' </summary>
    Private Sub cbModel6G_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModel6G.CheckedChanged
        If Not cbModelAuto.Checked Then
            device_list.serial.DeviceModel = cbModel6G.Checked
            GetAPSINModel(Nothing)
        End If
    End Sub

    Private Sub cb20g_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb20g.CheckedChanged
        If Not cbModelAuto.Checked Then
            device_list.serial.DeviceModel = cb20g.Checked
            GetAPSINModel(Nothing)
        End If
    End Sub

    Private Sub cbModelPE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModelPE.CheckedChanged
        If Not cbModelAuto.Checked Then
            ' PE is taken from the numeric text of tbPEVersion, not from this checkbox's Checked
            ' state.
            device_list.serial.PE = StrToI32(tbPEVersion.Text)
            GetAPSINModel(Nothing)
        End If
    End Sub

    Private Sub cbModelFmPm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbModelFmPm.CheckedChanged
        If Not cbModelAuto.Checked Then
            GetAPSINModel(Nothing)
        End If
    End Sub

    Private Sub tbPEVersion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Toggles automatic level control, with the button colour showing the new state. Polling is
    ''' paused and the current power from Appwr1 is then re-sent under ReplaceID.POW, so the level
    ''' is applied again after the ALC change.
    ''' </summary>
    Private Sub btnPowAlcDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPowAlcDebug.Click

        If PowAlc Then
            PowAlc = False
            apsin_puts("POW:ALC OFF")
            btnPowAlcDebug.BackColor = Color.OrangeRed
        Else
            PowAlc = True
            apsin_puts("POW:ALC ON")
            btnPowAlcDebug.BackColor = Color.LawnGreen
        End If
        apsinpoll.pause()
        Pow = Appwr1.GetVal
        apsin_puts("POW " + Pow.ToString, ReplaceID.POW)
    End Sub

    ''' <summary>
    ''' Reads the device file "DIOD" into a file chosen in sfd1. Unlike the LUT download, the dialog
    ''' is shown before the connection check.
    ''' </summary>
    Private Sub btnAmGetData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim filename As String
        If sfd1.ShowDialog = Windows.Forms.DialogResult.OK Then
            filename = sfd1.FileName
            ProgressObj = New Progress
            If apc.connected() Then
                sweepwin.Show(ProgressObj, FILEDIR.RECEIVE)
                apc.AJob(New READFILETOFILE("DIOD", filename, ProgressObj, AddressOf AmDataRecvCb))
            Else
                connectionerror()
            End If
        End If

    End Sub

    ''' <summary>
    ''' A timeout gets no message, but any failure, timeout included, marks the device as not
    ''' connected.
    ''' </summary>
    Private Sub AmDataRecvCb(ByVal result As ViStatus)
        If result = ViStatus.VI_SUCCESS Then
            sweepwin.Done()
        Else
            sweepwin.Hide()
            If (result <> ViStatus.VI_ERROR_TMO) Then
                MsgBox("Error receiving AM data - " + ToStr(result), MsgBoxStyle.Critical, "SIGNAL GENERATOR error")
            End If
            nothingConnected()
        End If
    End Sub

    ''' <summary>
    ''' Creates a new calibration window on every call, replacing the reference held in apFmPmCal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        apFmPmCal = New APSINFMPMCAL(Me)
        apFmPmCal.Show()
    End Sub

    ''' <summary>
    ''' Builds a 4-bit mask from the four checkboxes, A=1, B=2, C=4, D=8; for example, A and C
    ''' checked gives 5 and sends "tae=5/". The value ranges from 0 to 15.
    ''' </summary>
    Private Sub btnEattApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEattApply.Click
        Dim val As Integer

        val = 0
        If cbEattA.Checked Then
            val += 1
        End If
        If (Me.cbEattB.Checked) Then
            val += 2
        End If
        If (Me.cbEattC.Checked) Then
            val += 4
        End If
        If (Me.cbEattD.Checked) Then
            val += 8
        End If
        apsin_puts("tae=" + ToStr(val) + "/")
    End Sub

    ''' <summary>
    ''' While cbEattImm is checked, every checkbox change resends the whole mask at once; otherwise
    ''' the mask waits for the Apply button.
    ''' </summary>
    Private Sub cbEattA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattA.CheckedChanged
        If cbEattImm.Checked Then
            btnEattApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattB.CheckedChanged
        If cbEattImm.Checked Then
            btnEattApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattC.CheckedChanged
        If cbEattImm.Checked Then
            btnEattApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattD.CheckedChanged
        If cbEattImm.Checked Then
            btnEattApply_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Wired to Button2.Click. Same bit layout as btnEattApply, but for the line checkboxes and
    ''' sent as "DIAG:EATT:LINE n", e.g. B and D checked gives 10.
    ''' </summary>
    Private Sub btnEattLineApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim val As Integer

        val = 0
        If cbEattLineA.Checked Then
            val += 1
        End If
        If (Me.cbEattLineB.Checked) Then
            val += 2
        End If
        If (Me.cbEattLineC.Checked) Then
            val += 4
        End If
        If (Me.cbEattLineD.Checked) Then
            val += 8
        End If
        apsin_puts("DIAG:EATT:LINE " + ToStr(val))
    End Sub

    ''' <summary>
    ''' The line checkboxes share cbEattImm with the non-line group to decide whether a change is
    ''' sent at once.
    ''' </summary>
    Private Sub cbEattLineA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattLineA.CheckedChanged
        If cbEattImm.Checked Then
            btnEattLineApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattLineB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattLineB.CheckedChanged
        If cbEattImm.Checked Then
            btnEattLineApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattLineC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattLineC.CheckedChanged
        If cbEattImm.Checked Then
            btnEattLineApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbEattLineD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEattLineD.CheckedChanged
        If cbEattImm.Checked Then
            btnEattLineApply_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cbPollSystErr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPollSystErr.CheckedChanged
        apsinpoll.PollSystErr = cbPollSystErr.Checked
    End Sub

    ''' <summary>
    ''' Passes straight to apc.DebugOpen.
    ''' </summary>
    Private Sub debugAPSINComm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        apc.DebugOpen()
    End Sub

    ''' <summary>
    ''' Checks that the connected device's name appears in the comma-separated list in file. DEBUG
    ''' GUI builds skip the check entirely. A missing file returns False with no message; a name not
    ''' found shows a message and returns False.
    ''' </summary>
    Private Function fileNameValid(ByVal file As String) As Boolean
        If GuiVersion = ElbeNo.GUIVERSIONS.DEBUG Then Return True

        Dim device_name As String = device_list.Device(device_list.getConDev).DeviceName
        Dim iStart As Integer
        Dim serial_nos() As String
        Dim found As Boolean
        Dim loop_var As String
        Dim read_data As String

        ' Only the part before the first "[" is compared, e.g. "Gen[1]" becomes "Gen".
        If (device_name.Contains("[")) Then
            iStart = device_name.IndexOf("[")
            device_name = device_name.Substring(0, iStart)
        End If
        read_data = ""
        found = False

        If IO.File.Exists(file) Then
            Dim sr As IO.StreamReader = IO.File.OpenText(file)
            Dim cnt As Integer
            cnt = 0
            Dim delim() As Char
            delim = ",".ToCharArray
            serial_nos = sr.ReadToEnd.Split(delim)
            ' Entries must equal the name exactly, with no trimming. The search stops early at the
            ' entry "endpackage_sn" (line feeds removed), so names listed after that marker are
            ' never matched.
            For Each loop_var In serial_nos
                If loop_var = device_name Then
                    found = True
                    Exit For
                Else
                    If loop_var.Replace(vbLf, "") = "endpackage_sn" Then
                        Exit For
                    End If
                End If
            Next
            sr.Close()
        Else
            Return False
        End If

        If (found = False) Then
            MsgBox("Firmware not valid for this " & "model!")
            If (read_data = device_list.Device(device_list.getConDev).SerialNumber) Then
            End If
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Runs only with a connection. The user picks a .tar package, its path is stored in
    ''' global_path and checked with fileNameValid, and a valid package is streamed with
    ''' DIAG:FW:DATA. From there, FwUpdatePackageSentDoUpdate and then FwUpdateCommandSent continue
    ''' the sequence.
    ''' </summary>
    Private Function fw_update() As Boolean
        If apc.connected Then
            StopAutoSearch()

            Dim filename As String
            Dim OpenFileDialog1 As New System.Windows.Forms.OpenFileDialog
            Dim result As DialogResult

            OpenFileDialog1.Filter = "TAR files|*.tar"
            OpenFileDialog1.DefaultExt = "tar"
            result = OpenFileDialog1.ShowDialog()
            If (result = Windows.Forms.DialogResult.OK) Then

                filename = OpenFileDialog1.FileName
                global_path = filename

                If fileNameValid(filename) Then
                    FwUpdateShowProgressBar()

                    ' Polling is halted and the code waits 500 ms before the bulk write is queued,
                    ' so the transfer is not mixed with poll traffic.
                    apsinpoll.Halt()
                    System.Threading.Thread.Sleep(500)
                    apc.AJob(New APWRITEBD("DIAG:FW:DATA", AddressOf FwUpdatePackageSentDoUpdate, global_path))
                End If

                ' Returned for any chosen file, including one that fileNameValid rejected.
                Return True
            Else
                Return False
            End If
        Else
            connectionerror()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sends the local file named in tbFileTransferFile as a bulk write under the command typed in
    ''' tbFileTransferCommand. The callback does nothing with the result.
    ''' </summary>
    Private Sub btnSendFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSendFile.Click
        If apc.connected Then
            Dim filename As String
            filename = Me.tbFileTransferFile.Text
            apc.AJob(New APWRITEBD(Me.tbFileTransferCommand.Text, AddressOf sendFileCb, filename))
        Else
            connectionerror()
        End If
    End Sub

    Sub sendFileCb(ByVal result As ViStatus)
    End Sub

    ''' <summary>
    ''' Mirror of btnSendFile: reads bulk data for the typed command into the named file, with an
    ''' empty completion handler.
    ''' </summary>
    Private Sub btnReceiveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReceiveFile.Click
        If apc.connected Then
            Dim filename As String
            filename = Me.tbFileTransferFile.Text
            apc.AJob(New APREADBD(Me.tbFileTransferCommand.Text, AddressOf receiveFileCb, filename))
        Else
            connectionerror()
        End If
    End Sub

    Sub receiveFileCb(ByVal result As ViStatus)
    End Sub

    ''' <summary>
    ''' Second step of the firmware sequence. Once the package has arrived, the update command is
    ''' queued; any failure marks the device as not connected and shows the connection error.
    ''' </summary>
    Private Sub FwUpdatePackageSentDoUpdate(ByVal result As ViStatus)
        StopAutoSearch()

        If (result = ViStatus.VI_SUCCESS) Then
            apc.AJob(New APWRITE("DIAG:FW:UPD", AddressOf FwUpdateCommandSent, ReplaceID.NONE))
        Else
            nothingConnected()
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Starts the firmware progress window and the 500 ms timer only if none is open, so repeated
    ''' calls do not stack windows. The 60 s estimate and FwUpdateTransfer = True drive the progress
    ''' arithmetic in Timer1_Tick.
    ''' </summary>
    Private Sub FwUpdateShowProgressBar()
        If myFwBusyWin Is Nothing Then

            FwUpdateTransfer = True
            FwUpdateTimeTotalS = 60
            FwUpdateTimePassedS = 0
            myFwBusyWin = New FWBusyWin
            myFwBusyWin.SetDesktopLocation(DesktopLocation.X + 200, DesktopLocation.Y + 150)
            myFwBusyWin.Show(Me)

            Timer1.Interval = 500
            Timer1.Start()

        End If

    End Sub

    ''' <summary>
    ''' Final step of the firmware sequence. The connection is closed after the update command, the
    ''' progress estimate stops growing, and a folder under the user's application data is removed
    ''' if present. Errors from the delete are ignored.
    ''' </summary>
    Private Sub FwUpdateCommandSent(ByVal result As ViStatus)
        CloseConnection(True)
        FwUpdateTransfer = False 'disable timer bar
        Dim tarOutputPath As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\SignalGeneratorGuifwUpdate"

        Try
            If IO.Directory.Exists(tarOutputPath) Then
                IO.Directory.Delete(tarOutputPath, True)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' While FwUpdateTransfer is set, elapsed and total time both grow by 0.5 s per tick: from 0 of
    ''' 60 the first tick gives 0.5 of 60.5 (about 0.8 %), so the bar creeps without finishing. Once
    ''' the transfer flag is cleared the total stays fixed. For example, if it stays at 90, the bar
    ''' reaches 1 after elapsed reaches 90, and then the window is disposed and the timer stopped.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        FwUpdateTimePassedS = FwUpdateTimePassedS + (Timer1.Interval / 1000)
        If FwUpdateTransfer Then
            FwUpdateTimeTotalS = FwUpdateTimeTotalS + (Timer1.Interval / 1000)
        End If
        Dim progress As Double = FwUpdateTimePassedS / FwUpdateTimeTotalS
        myFwBusyWin.UpdateBar(progress)
        If progress >= 1 Then
            myFwBusyWin.Hide()
            myFwBusyWin.Dispose()
            myFwBusyWin = Nothing
            Timer1.Stop()
        End If
    End Sub

    <Obsolete("Problem bei Konfliktbehandlung")> _
    Private Sub ProblemBeiKonfliktbehandlung()
    End Sub

    <Obsolete("Veraltet für 6010/20G")> _
    Private Sub Veraltet()
    End Sub

    ''' <summary>
    ''' The VOR and ILS start buttons and radio buttons only forward to VORstartstop, ILSstartstop,
    ''' VORchooseMode or ILSchooseMode. A radio switch raises CheckedChanged on both buttons
    ''' involved, so the mode routine runs twice.
    ''' </summary>
    Private Sub btnVORstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVORstart.Click
        VORstartstop()
    End Sub

    Private Sub ILSstart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ILSstart.Click
        ILSstartstop()
    End Sub

    Private Sub rbVorNorth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorNorth.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorSouth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorSouth.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorTest1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorTest1.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorMan.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorEast_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorEast.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorWest_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorWest.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbVorTest2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbVorTest2.CheckedChanged
        VORchooseMode()
    End Sub

    Private Sub rbGsAngle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGsAngle.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbLocMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocMan.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbLocCenterline_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocCenterline.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbIlsLoc_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIlsLoc.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbIlsGs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIlsGs.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbLocLeft_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocLeft.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbLocRight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocRight.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbLocFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbLocFlag.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbGsMan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGsMan.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbGsUp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGsUp.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbGsDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGsDown.CheckedChanged
        ILSchooseMode()
    End Sub

    Private Sub rbGsFlag_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbGsFlag.CheckedChanged
        ILSchooseMode()
    End Sub

    ''' <summary>
    ''' The control value is divided by 100 before sending, e.g. 20 is sent as 0.2. It then queries
    ''' the device, and ils90Cb writes the reply back into the same control. rbIlsLoc chooses
    ''' between the LOC and GS command sets.
    ''' </summary>
    Private Sub Apc_IlsAm0_ValueChanged() Handles Apc_IlsAm0.ValueChanged
        If apc.connected() Then
            If rbIlsLoc.Checked Then
                apsin_puts("ILS:LOC:AM0 " + ToStr(Apc_IlsAm0.GetVal / 100.0))
                apc.AJob(New APQUERY("ILS:LOC:AM0?", AddressOf ils90Cb))
            Else
                apsin_puts("ILS:GS:AM0 " + ToStr(Apc_IlsAm0.GetVal / 100.0))
                apc.AJob(New APQUERY("ILS:GS:AM0?", AddressOf ils90Cb))
            End If
        Else
            connectionerror()
        End If

    End Sub

    ''' <summary>
    ''' Same send-then-query round trip as Apc_IlsAm0, for AM1, with ils150Cb writing back the
    ''' result.
    ''' </summary>
    Private Sub Apc_IlsAm1_ValueChanged() Handles Apc_IlsAm1.ValueChanged

        If apc.connected() Then
            If (rbIlsLoc.Checked) Then
                apsin_puts("ILS:LOC:AM1 " + ToStr(Apc_IlsAm1.GetVal / 100.0))
                apc.AJob(New APQUERY("ILS:LOC:AM1?", AddressOf ils150Cb))
            Else
                apsin_puts("ILS:GS:AM1 " + ToStr(Apc_IlsAm1.GetVal / 100.0))
                apc.AJob(New APQUERY("ILS:GS:AM1?", AddressOf ils150Cb))
            End If
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' The bearing is sent in radians, e.g. 90 gives about 1.5708. vorBearCb converts the queried
    ''' reply back to degrees.
    ''' </summary>
    Private Sub Apc_VorBear_ValueChanged() Handles Apc_VorBear.ValueChanged

        If apc.connected() Then

            apsin_puts("VOR:BEAR " + ToStr(Apc_VorBear.GetVal * Math.PI / 180.0))
            apc.AJob(New APQUERY("VOR:BEAR?", AddressOf vorBearCb))
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' VOR AM0 and AM1 use the same divide-by-100 on send and multiply-by-100 on read-back as the
    ''' ILS controls.
    ''' </summary>
    Private Sub Apc_VorAm0_ValueChanged() Handles Apc_VorAm0.ValueChanged

        If apc.connected() Then
            apsin_puts("VOR:AM0 " + ToStr(Apc_VorAm0.GetVal / 100.0))
            apc.AJob(New APQUERY("VOR:AM0?", AddressOf vorAm0Cb))
        Else
            connectionerror()
        End If
    End Sub

    Private Sub Apc_VorAm1_ValueChanged() Handles Apc_VorAm1.ValueChanged

        If apc.connected() Then
            apsin_puts("VOR:AM1 " + ToStr(Apc_VorAm1.GetVal / 100.0))
            apc.AJob(New APQUERY("VOR:AM1?", AddressOf vorAm1Cb))
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' The FM value is sent and read back unscaled.
    ''' </summary>
    Private Sub Apc_VorFm_ValueChanged() Handles Apc_VorFm.ValueChanged

        If apc.connected() Then
            apsin_puts("VOR:FM:IND " + ToStr(Apc_VorFm.GetVal()))
            apc.AJob(New APQUERY("VOR:FM:IND?", AddressOf vorFMCb))
        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' The reply is scaled by 100 to match the control's units, e.g. "0.2" gives 20. The True
    ''' argument is passed through to SetVal. On failure the device is marked not connected.
    ''' </summary>
    Public Sub ils90Cb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_IlsAm0.SetVal(StrToD(rcvStr) * 100.0, True)
        Else
            nothingConnected()
            MsgBox("ils90Cb: no data received")
        End If
    End Sub

    Public Sub ils150Cb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_IlsAm1.SetVal(StrToD(rcvStr) * 100.0, True)
        Else
            nothingConnected()
            MsgBox("ils150Cb: no data received")
        End If
    End Sub

    ''' <summary>
    ''' On failure only a message is shown; unlike ils90Cb, the connection state is left as it is.
    ''' vorFMCb behaves the same way.
    ''' </summary>
    Public Sub vorAm0Cb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_VorAm0.SetVal(StrToD(rcvStr) * 100.0, True)
        Else
            MsgBox("vor30Cb: no data received")
        End If
    End Sub

    Public Sub vorAm1Cb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_VorAm1.SetVal(StrToD(rcvStr) * 100.0, True)
        Else
            nothingConnected()
            MsgBox("vor9960Cb: no data received")
        End If

    End Sub

    Public Sub vorFMCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_VorFm.SetVal(StrToD(rcvStr), True)
        Else
            MsgBox("vorFmCb: no data received")
        End If
    End Sub

    ''' <summary>
    ''' The reply is divided by pi/180 to get degrees, e.g. 3.14159 gives about 180.
    ''' </summary>
    Public Sub vorBearCb(ByVal result As ViStatus, ByVal rcvStr As String)
        If result = ViStatus.VI_SUCCESS Then
            Apc_VorBear.SetVal(StrToD(rcvStr) / (Math.PI / 180.0), True)
        Else
            nothingConnected()
            MsgBox("vorbearCb: no data received")
        End If
    End Sub

    ''' <summary>
    ''' The two AM controls are enabled only when the selected subsystem, LOC or GS, is in manual
    ''' mode.
    ''' </summary>
    Public Sub ILSchooseMode()

        If rbIlsLoc.Checked Then
            If rbLocMan.Checked Then
                Apc_IlsAm0.Enabled = True
                Apc_IlsAm1.Enabled = True
            Else
                Apc_IlsAm0.Enabled = False
                Apc_IlsAm1.Enabled = False
            End If
        Else
            If rbGsMan.Checked Then
                Apc_IlsAm0.Enabled = True
                Apc_IlsAm1.Enabled = True
            Else
                Apc_IlsAm0.Enabled = False
                Apc_IlsAm1.Enabled = False
            End If
        End If

        ' If ILS is running, the button is set off, both LOC and GS are switched off and the ILS
        ' SLM state is cleared, and only then is ILSstartstop called.
        If ILSstart.Text = "ON" Then
            setBtnOff(ILSstart)
            apsin_puts("ILS:LOC OFF")
            apsin_puts("ILS:GS OFF")
            clearSLM(SLMEnum.ILS)
            ILSstartstop()
        End If
    End Sub

End Class

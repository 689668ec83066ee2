#Region "Imports"

Imports System.IO.Ports
Imports System.Threading
Imports System.Math

Imports Microsoft.Win32

Imports apcontrol
Imports apcontrol.APWRITEBD

Imports System.Timers
Imports System.DirectoryServices

Imports System.IO
Imports System.Net
Imports ZipHelper



#End Region

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Receives the fields of the firmware line that checkForUpdateFirmware matched, passed through
    ''' ctrl.Invoke. Field 1 is the model, 3 the new version, 4 the download address and 5 the file
    ''' name. After the user agrees, the package is downloaded and its name is checked. Polling is
    ''' then halted and the file is queued to the device as a DIAG:FW:DATA write job, with
    ''' FwUpdatePackageSentDoUpdate as its completion callback.
    ''' </summary>
    Public Sub doAutoFWUpdate(ms() As String)

        If MsgBox("A new FW Version " & ms(3) & " for " & ms(1) & " device is available, " _
                & "install?", MsgBoxStyle.YesNo, "Firmware Update") = MsgBoxResult.Yes Then

            Dim _path As String
            ' The package goes into a folder under the user's application data directory. If that
            ' folder cannot be created, the update ends before anything is downloaded.
            _path = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) + "\SignalGeneratorGuifwUpdate"

            Try

                If (Not System.IO.Directory.Exists(_path)) Then
                    System.IO.Directory.CreateDirectory(_path)
                End If
            Catch ex As System.Exception
                MsgBox("No permission for saving the firmware package! Update will not continue.")
                Exit Sub
            End Try

            ' Field 5 becomes the local file name, so a line whose field 5 is "pkg.bin" is saved
            ' as that name inside the update folder.
            _path += "\" + ms(5)



            Try
                ' DownloadFile rethrows any WebClient failure, so this Catch is where a bad
                ' address, a network error or a write error ends the update.
                DownloadFile(ms(4), _path)
            Catch ex As System.Exception
                MsgBox("Download from server failed! Please try again later or download from your customer portal.")
                Exit Sub
            End Try

            ' A download that returned without an exception but left no file is treated the same
            ' as a failed download.
            If (File.Exists(_path) = False) Then
                MsgBox("Download from server failed! Please try again later or download from your customer portal.")
                Exit Sub
            End If

            ' Only a name accepted by fileNameValid is sent. global_path keeps the path for the
            ' write job and the steps that follow it.
            If (fileNameValid(_path)) Then
                global_path = _path
                FwUpdateShowProgressBar()
                ' Polling is halted and the thread waits 500 ms before the package job is put on
                ' the connection queue.
                apsinpoll.Halt()
                Thread.Sleep(500)
                '----------------------------
                apc.AJob(New APWRITEBD("DIAG:FW:DATA", AddressOf FwUpdatePackageSentDoUpdate, global_path))
                '----------------------------

            Else

                MsgBox("An error occured - Please try again later or download from your customer portal.")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Scans a text listing line by line for a newer firmware for model. Lines starting with "#"
    ''' are skipped. The others are split at commas, and only lines with exactly seven fields are
    ''' checked. The first line whose field 0 is "FW" and field 1 equals model, and for which
    ''' compareFirmwareVersion(FWVersion, field 3) is true, is handed to fwcbm and ends the scan
    ''' with True. Empty info, or no matching line, returns False without calling fwcbm.
    ''' </summary>
    Public Function checkForUpdateFirmware(ByVal info As String, ByVal FWVersion As String, _
                            ByVal model As String, ByVal ctrl As Control, _
                            ByVal fwcbm As fwcb)
        Dim fwv As Boolean = False

        If info = "" Then
            Return fwv
        End If

        Dim lines() As String
        lines = info.Split(Environment.NewLine)
        Dim line As String
        Dim items() As String


        For Each line In lines
            ' Line feeds left in a piece are removed before the "#" and field checks, so CRLF text
            ' still compares field by field.
            line = line.Replace(vbLf, "")

            If Not line.StartsWith("#") Then
                items = line.Split(",")

                ' Seven fields are required because the callback reads fields up to index 5, and
                ' the test keeps shorter lines from reaching it.
                If items.Length() = 7 Then
                    ' And binds tighter than AndAlso here, so compareFirmwareVersion runs only
                    ' after both the "FW" tag and the model have matched.
                    If items(0) = "FW" And items(1) = model AndAlso compareFirmwareVersion(FWVersion, items(3)) Then
                        ' Invoke runs fwcbm on ctrl's thread and blocks this worker until it
                        ' returns, including any message box it shows. Exit For then stops after
                        ' the first match, so at most one offer is made.
                        ctrl.Invoke(fwcbm, New Object() {items})
                        fwv = True
                        Exit For
                    End If
                End If

            End If
        Next

        Return fwv
    End Function

    ''' <summary>
    ''' Saves the resource at _URL to _SaveAs. Every exception is rethrown unchanged, so callers
    ''' must catch it.
    ''' </summary>
    Public Sub DownloadFile(_URL As String, _SaveAs As String)
        Try

            Dim _WebClient As New System.Net.WebClient()

            _WebClient.DownloadFile(_URL, _SaveAs)

        Catch _Exception As Exception

            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Returns True when a request to URL produces any response, and False when creating the
    ''' request or getting the response throws. That covers a malformed URL, an unreachable host or
    ''' an HTTP error status.
    ''' </summary>
    Public Function CheckAddress(URL As String) As Boolean

        Try
            Dim myReq As WebRequest
            Dim myResp As WebResponse

            myReq = WebRequest.Create(URL)
            myResp = myReq.GetResponse
            myResp.Close()
        Catch ex As Exception
            Return False
        End Try


        Return True


    End Function


    ''' <summary>
    ''' Applies branding for two GuiSupplier values: find-button text, tooltips, title label and
    ''' caption, logo, icon, selection colours and help address. Any other supplier value leaves
    ''' these controls untouched here. When GuiVersion is not STANDARD, the title and caption get a
    ''' suffix after the version.
    ''' </summary>
    Private Sub recolerGui()

        If GuiSupplier = "Solbeno" Then

            ToolStripButton3.Text = "Find MODEL 8XX"
            ToolTip1.ToolTipTitle = "SIGNAL GENERATOR GUI Help:"

            ToolTip1.SetToolTip(btnreset, "Reset the SIGNAL GENERATOR System.")
            ToolTip1.SetToolTip(btnrestart, "Restart the SIGNAL GENERATOR Controller completely.")
            lbltitle.ForeColor = Color.MediumBlue

            If GuiVersion = GUIVERSIONS.STANDARD Then
                lbltitle.Text = "SIGNAL GENERATOR GUI V " & sVersion
                Me.Text = "SIGNAL GENERATOR GUI " & sVersion
            Else
                lbltitle.Text = "SIGNAL GENERATOR GUI V " & sVersion & " D"
                Me.Text = "SIGNAL GENERATOR GUI " & sVersion & " D"
            End If


            pbaplogo.BackgroundImage = My.Resources.blue_BNC_logo

            Me.Icon = My.Resources.IconBNC2sma
            pbaplogo.Size = New Size(73, 32)

            ' The selection colours are kept in fields rather than applied to a control here.
            colorSelectedBackground = Color.MediumBlue
            colorSelectedForeground = Color.AliceBlue

            Me.HelpProvider1.HelpNamespace = "http://www.reseller.example"
        End If

        If GuiSupplier = "Zurich" Then
            ToolStripButton3.Text = "Find APSIN"
            ToolTip1.ToolTipTitle = "APSIN GUI Help:"

            ToolTip1.SetToolTip(btnreset, "Reset the APSIN System.")
            ToolTip1.SetToolTip(btnrestart, "Restart the APSIN Controller completely.")


            lbltitle.ForeColor = Color.Red

            If GuiVersion = GUIVERSIONS.STANDARD Then
                lbltitle.Text = "ALROLOR GUI V " & sVersion
                Me.Text = "ALROLOR GUI " & sVersion
            Else
                lbltitle.Text = "ALROLOR GUI V " & sVersion & " Debug"
                Me.Text = "ALROLOR GUI " & sVersion & " Debug"
            End If

            pbaplogo.BackgroundImage = My.Resources.alrolor_logo_small
            pbaplogo.Size = New Size(49, 32)

            colorSelectedForeground = Color.Bisque
            colorSelectedBackground = Color.Red

            Me.Icon = My.Resources.apsin


            Me.HelpProvider1.HelpNamespace = "http://www.manufacturer.example/index.php?option=com_jdownloads&Itemid=132" & _
                "&view=viewcategory&catid=27&lang=en"
        End If
    End Sub


    '    Device search: build thread and update listview

    Public Sub search_devices()
        ' Runs one synchronous search on the calling thread, with GPIB included when scanGPIBbox
        ' is checked. The result is sorted and then published to ProtectedList before the list
        ' view is rebuilt from the same list. That way row indexes, device indexes in
        ' OpenConnectionTo and FindMACInList all refer to the same order. If the search reports an
        ' error, the message is shown but the list it filled is still published.
        Dim my_device_list As DeviceList = New DeviceList
        Dim stat As ViStatus

        stat = APSINcomm.ALLCOMobj.find_device(my_device_list, scanGPIBbox.Checked)
        If stat <> ViStatus.VI_SUCCESS Then
            MsgBox("Error get device list")
        End If

        ' make the list order not to change -> easier to search for last connected ip
        sort_deviceList(my_device_list)
        ProtectedList.setList(my_device_list)

        update_listview(my_device_list)
    End Sub

    ''' <summary>
    ''' Reads and optionally changes the search-running flag under DeviceListLock. A var of 1 clears
    ''' it, 2 sets it, and any other value, including the default 0, only reads it. The returned
    ''' value is the flag after any change. The search loop reads it without an argument,
    ''' StopAutoSearch passes 1 and autoSearch passes 2.
    ''' </summary>
    Public Function getSearchIsRunning(Optional ByVal var As Integer = 0)
        Dim ret As Boolean = False
        SyncLock DeviceListLock
            If var = 1 Then
                search_is_running = False
            End If
            If var = 2 Then
                search_is_running = True
            End If
            ret = search_is_running
        End SyncLock

        Return ret
    End Function

    'devicelist and comboBox might come from different thread 
    'so if one specifies the cbList then use bind a ptr (cbList) for ease reference
    Private Sub searchDevice(ByVal crtl As Control, ByVal cbList As sdList, ByVal mode As Boolean)

        ' Loops until the search-running flag is cleared. Each pass searches and sorts, then
        ' checks the flag, so a stop that arrives during a long search throws that result away.
        ' The list view is rebuilt only when compareList sees a change. The find button then
        ' blinks through BeginInvoke, which does not wait for the form's thread. Each pass
        ' therefore takes the search time plus 500 ms.
        Do While True

            Dim my_device_list As DeviceList = New DeviceList
            Dim stat As ViStatus
            stat = APSINcomm.ALLCOMobj.find_device(my_device_list, mode)

            If stat <> ViStatus.VI_SUCCESS Then
                MsgBox("Error get device list")
            End If

            sort_deviceList(my_device_list)

            'Device search should only continue as long as getSearchIsRunning
            If Not getSearchIsRunning() Then
                Exit Do
            End If


            ' compareList compares by index, so sorting first keeps a device set found in a
            ' different order from counting as a change and rebuilding the view.
            If Not compareList(my_device_list, ProtectedList.getList()) Then
                ProtectedList.setList(my_device_list)
                ' Invoke runs cbList, which is update_listview for both callers here, on crtl's
                ' thread and waits until the rebuild has finished.
                crtl.Invoke(cbList, New Object() {my_device_list})

            End If

            btnfind.BeginInvoke(New MethodInvoker(Sub()
                                                      btnfind.ForeColor = Color.Black
                                                      btnfind.BackColor = Color.Transparent
                                                  End Sub))
            Thread.Sleep(500)
            btnfind.BeginInvoke(New MethodInvoker(Sub()
                                                      btnfind.ForeColor = Color.Blue
                                                      btnfind.BackColor = Color.Yellow
                                                  End Sub))
        Loop


    End Sub

    ''' <summary>
    ''' Entry point of my_search_Thread. The GPIB mode is read once at start, and autoSearch
    ''' disables scanGPIBbox so it cannot change while the loop runs.
    ''' </summary>
    Private Sub device_search_thread()
        searchDevice(crtlParent, AddressOf update_listview, scanGPIBbox.Checked)
    End Sub

    ''' <summary>
    ''' Timer handler that runs the whole search loop on the timer's thread while aTimer is enabled.
    ''' Because searchDevice only returns once the running flag is cleared, this handler stays busy
    ''' until then.
    ''' </summary>
    Private Sub autoRefresh(ByVal sender As Object, ByVal e As ElapsedEventArgs)
        If aTimer.Enabled Then
            btnfind.ForeColor = Color.Blue
            btnfind.BackColor = Color.Yellow
            searchDevice(crtlParent, AddressOf update_listview, scanGPIBbox.Checked)
        End If
    End Sub

    ''' <summary>
    ''' The flag must be set before the thread starts, or searchDevice would leave on its first
    ''' check. A previous search thread is aborted and joined first, so this field never points at
    ''' two live loops.
    ''' </summary>
    Private Sub autoSearch()
        scanGPIBbox.Enabled = False

        getSearchIsRunning(2)

        If Not my_search_Thread Is Nothing Then
            my_search_Thread.Abort()
            my_search_Thread.Join()
        End If


        btnfind.ForeColor = Color.Blue
        btnfind.BackColor = Color.Yellow

        my_search_Thread = New Thread(New ThreadStart(AddressOf device_search_thread))
        my_search_Thread.Start()
    End Sub

    ''' <summary>
    ''' Clears the flag, then aborts and joins the search thread, so no search is still publishing a
    ''' list when the caller goes on to connect or search itself. Me.Update repaints the reset
    ''' button colours at once.
    ''' </summary>
    Private Sub StopAutoSearch()

        getSearchIsRunning(1)

        If Not my_search_Thread Is Nothing Then
            my_search_Thread.Abort()
            my_search_Thread.Join()
        End If

        scanGPIBbox.Enabled = True
        btnfind.ForeColor = Color.Black
        btnfind.BackColor = Color.Transparent


        Me.Update()
    End Sub

    ''' <summary>
    ''' Signals the AutoResetEvent passed as the state object. Its single Object parameter fits a
    ''' timer or thread-pool callback.
    ''' </summary>
    Public Sub ast_cb(ByVal stateInfo As Object)
        Dim autoEvent As AutoResetEvent = DirectCast(stateInfo, AutoResetEvent)
        autoEvent.[Set]()
    End Sub

    ' currently this just sort the devicelist alphabetically
    Public Shared Sub sort_deviceList(ByRef my_device_list As DeviceList)

        Dim max As Integer = my_device_list.getMembers()
        Dim t1, t2 As Device
        Dim i As Integer
        Dim swap_id As Integer
        Dim ip1, ip2 As String

        Dim s1, s2 As Integer

        Do While max > 1

            swap_id = 1

            For i = 0 To (max - 2) Step 1
                ip1 = my_device_list.Device(i).IP
                ip2 = my_device_list.Device(i + 1).IP

                If ip1.Contains("USB") Then
                    s1 = i
                ElseIf ip1.Contains("GPIB") Then
                    s1 = i + 100
                Else
                    s1 = CInt(Strings.Right(ip1, ip1.Length - ip1.LastIndexOf(".") - 1)) + 1000
                End If

                If ip2.Contains("USB") Then
                    s2 = i
                ElseIf ip2.Contains("GPIB") Then
                    s2 = i + 100
                Else
                    s2 = CInt(Strings.Right(ip2, ip2.Length - ip2.LastIndexOf(".") - 1)) + 1000
                End If


                If (s1 > s2) Then
                    t1 = my_device_list.Device(i)
                    my_device_list.Device(i) = my_device_list.Device(i + 1)
                    my_device_list.Device(i + 1) = t1
                    swap_id = i + 1
                End If

            Next i
            ' Everything from swap_id onward is already in order. A pass with no swap leaves
            ' swap_id at 1 and ends the loop.
            max = swap_id
        Loop
        Return
    End Sub


    ''' <summary>
    ''' True only when both lists have the same count and the same IP and device name at every
    ''' index. Serial and firmware are not compared, and order matters.
    ''' </summary>
    Public Shared Function compareList(ByVal list1 As DeviceList, ByVal list2 As DeviceList) As Boolean
        If (list1.getDeviceCount() <> list2.getDeviceCount()) Then
            Return False
        End If

        For i = 0 To list1.getDeviceCount() - 1 Step 1
            If (list1.getDeviceAt(i).IP <> list2.getDeviceAt(i).IP) Or _
                (list1.getDeviceAt(i).DeviceName <> list2.getDeviceAt(i).DeviceName) Then
                Return False
            End If
        Next
        Return True
    End Function


    ''' <summary>
    ''' Rebuilds lv1 and ToolStripComboBox2 from the list, setting each device's ID to its index.
    ''' The row number shown is ID + 1, so the first device reads "1". Columns are number, short
    ''' name, serial and address, and openSpecific reads the address back from column 3. An empty
    ''' list leaves the old rows in place. The previous top row index is restored if it still
    ''' exists, which keeps the scroll position.
    ''' </summary>
    Private Sub update_listview(ByVal my_device_list As DeviceList)
        Dim cur As Integer
        Dim old_i As Integer = 0


        If my_device_list.getDeviceCount() <> 0 Then
            If lv1.Items.Count > 0 Then
                old_i = lv1.TopItem.Index
            End If

            lv1.Items.Clear()
            ToolStripComboBox2.Items.Clear()
            ToolStripComboBox2.Text = ""

            For cur = 0 To (my_device_list.getMembers() - 1) Step 1

                my_device_list.Device(cur).ID = cur
                Dim curstring As String
                curstring = (my_device_list.Device(cur).ID + 1).ToString() _
                            & ". " & my_device_list.Device(cur).DeviceName _
                             & " - " & my_device_list.Device(cur).IP


                If cur = 0 Then
                    ToolStripComboBox2.Text = curstring
                End If

                ToolStripComboBox2.Items.Add(curstring)

                lv1.Sorting = SortOrder.None
                lv1.Items.Add((my_device_list.Device(cur).ID + 1).ToString())

                ' A name with brackets is cut to the text between the first "[" and the first "]",
                ' so "Gen [ABC]" shows as "ABC".
                Dim trdname As String = my_device_list.Device(cur).DeviceName
                If trdname.Contains("[") Then
                    Dim i, j As Integer
                    i = trdname.IndexOf("[")
                    j = trdname.IndexOf("]")
                    trdname = trdname.Substring(i + 1, j - i - 1)
                End If
                lv1.Items(lv1.Items.Count - 1).SubItems.Add(trdname)
                lv1.Items(lv1.Items.Count - 1).SubItems.Add(my_device_list.Device(cur).SerialNumber)
                lv1.Items(lv1.Items.Count - 1).SubItems.Add(my_device_list.Device(cur).IP)
            Next

            If lv1.Items.Count > old_i Then
                lv1.TopItem = lv1.Items(old_i)
            End If
        End If

        lv1.Refresh()
        ' The rows were recreated, so markAP is called again for the connected address.
        markAP(apc.ConnectedIP, True)


    End Sub


    Private Sub me_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged, Me.Shown
        ' Keeps the busy window 200 px right and 150 px below the form's corner, both on first
        ' show and whenever the form moves.
        busyWin.SetDesktopLocation(Me.DesktopLocation.X + 200, Me.DesktopLocation.Y + 150)


    End Sub
    ''' <summary>
    ''' Setup order: the busy window is given the tabs control to disable, tabs are pruned for the
    ''' GUI version, and the configuration is loaded before SetGUIDefaults. The form is shown and
    ''' painted before GUI_Shown starts the blocking device search, so the window is visible while
    ''' it runs.
    ''' </summary>
    Private Sub other_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        busyWin.setDisableObject(tabs)

        Me.ListEdit = New APSINListEditor(Me)

        loadAndDisTabs()

        loadconfig()
        SetGUIDefaults()

        Me.Show()

        Me.Update()

        GUI_Shown(Nothing, Nothing)

    End Sub
    ''' <summary>
    ''' Acts only on the first call. It searches synchronously, then connects at once to the row
    ''' FindMACInList returns. Failing that, with Autoconnect checked, it only selects the first row
    ''' and does not connect. The status label's left margin is set to form width minus both labels'
    ''' widths minus 20, which pushes it to the right.
    ''' </summary>
    Private Sub GUI_Shown(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not WasValidatedOnce Then

            search_devices()
            Dim last_idx As Integer = FindMACInList()
            If last_idx <> -1 Then
                lv1.Items(last_idx).Selected = True
                OpenConnectionTo(True, Nothing)
            ElseIf AutoconnectToolStripMenuItem.Checked Then
                If lv1.Items.Count > 0 Then
                    lv1.Items(0).Selected = True
                End If
            End If

            status_text.Margin = New Padding(Me.Width - txtRecv1.Width - status_text.Width - 20, 3, 0, 2)
        End If

        WasValidatedOnce = True

    End Sub

    ''' <summary>
    ''' DebugVersion mirrors GuiVersion. STANDARD hides the debug menu items, removes the debug tab
    ''' and hides the ignore-config controls. ADVANCED hides the same items but disposes tbXDebug
    ''' instead of removing the tab. DEBUG shows them and re-adds the tab if absent. A supplier
    ''' other than the two handled in recolerGui gets its name as title and caption, with no logo or
    ''' icon.
    ''' </summary>
    Private Sub loadAndDisTabs()

        DebugVersion = (GuiVersion = GUIVERSIONS.DEBUG)


        If GuiVersion = GUIVERSIONS.STANDARD Then
            ADReadToolStripMenuItem.Visible = False
            DDSWriteToolStripMenuItem.Visible = False
            ToolStripMenuItem5.Visible = False

            tabs.TabPages.Remove(TabPageDebug)

            lblIgnoreDeviceConfig.Hide()
            cbIgnoreDeviceConfig.Hide()

        End If

        If GuiVersion = GUIVERSIONS.ADVANCED Then
            ADReadToolStripMenuItem.Visible = False
            DDSWriteToolStripMenuItem.Visible = False
            ToolStripMenuItem5.Visible = False

            tbXDebug.Dispose()

            lblIgnoreDeviceConfig.Hide()
            cbIgnoreDeviceConfig.Hide()
        End If

        If GuiVersion = GUIVERSIONS.DEBUG Then
            ADReadToolStripMenuItem.Visible = True
            DDSWriteToolStripMenuItem.Visible = True
            ToolStripMenuItem5.Visible = True

            If tabs.TabPages.Contains(TabPageDebug) = False Then
                tabs.TabPages.Add(TabPageDebug)
            End If

            lblIgnoreDeviceConfig.Show()
            cbIgnoreDeviceConfig.Show()

        End If

        If (GuiSupplier <> "Solbeno") And (GuiSupplier <> "Zurich") Then
            lbltitle.Text = GuiSupplier
            Me.Text = GuiSupplier
            pbaplogo.BackgroundImage = Nothing
            Me.Icon = Nothing
            toolfind.Text = "Find device"
            toolfind.ToolTipText = "Find device"
            ToolTip1.ToolTipTitle = "IXTADOR Test GUI Help:"
            GuiSupplierTitle = GuiSupplier
        End If

    End Sub

    ''' <summary>
    ''' Returns the index of the device to reconnect in the published list, or -1. Rows in lv1 are
    ''' built from that same list, so the index also selects the row. This only happens with
    ''' Autoconnect checked. The serial stored under "last" is tried first. After that, any serial
    ''' stored as a key in connections is tried, since OpenConnectionTo writes one entry per serial
    ''' it has connected to.
    ''' </summary>
    Public Function FindMACInList() As Integer
        device_list = ProtectedList.getList()
        If AutoconnectToolStripMenuItem.Checked Then

            Dim settings As guiSettingsSerial = SerializationHelper.getSerialData(my_application_path)

            Dim lastSerial As String = SerializationHelper.readFromFile(settings, "connections", "last", "")


            If Not lastSerial = "" Then
                For i = 0 To device_list.getMembers() - 1 Step 1
                    If (device_list.Device(i).SerialNumber = lastSerial) Then
                        Return i
                    End If
                Next
            End If

            For Each kvp As KeyValuePair(Of String, String) In settings.connections
                For i = 0 To device_list.getMembers() - 1 Step 1
                    If (device_list.Device(i).SerialNumber = kvp.Key) Then
                        Return i
                    End If
                Next
            Next kvp
        End If
        Return -1
    End Function

    ''' <summary>
    ''' The search is stopped before the network dialog opens, with the form as its owner. Without a
    ''' connection, the user gets the connection error box instead.
    ''' </summary>
    Private Sub netconfig()
        If apc.connected() Then
            StopAutoSearch()
            ethc.Show(Me)
        Else
            connectionerror()
        End If
    End Sub

    Public Sub connectionerror()
        MsgBox("No device connected.", MsgBoxStyle.Critical, "Connection Error")
        txtRecv1.Text = "No Connection..."
    End Sub

    ''' <summary>
    ''' Both mod-all buttons show the same state: OFF when showModeonctrl returns an empty string,
    ''' ON otherwise.
    ''' </summary>
    Private Sub btnModAllCB()
        If showModeonctrl() = "" Then
            btnModAll.BackColor = Color.OrangeRed
            btnModAll.Text = "MOD OFF"
            btnModAllb.BackColor = Color.OrangeRed
            btnModAllb.Text = "MOD OFF"

        Else
            btnModAll.BackColor = Color.LawnGreen
            btnModAll.Text = "MOD ON"
            btnModAllb.BackColor = Color.LawnGreen
            btnModAllb.Text = "MOD ON"
        End If
    End Sub

    ''' <summary>
    ''' Toggles all modulation. If any mode is active, the list is saved in modulation and switched
    ''' off. Otherwise the saved list is switched back on. OpenConnectionTo empties modulation, so
    ''' after a reconnect the first press does nothing until something has been switched off.
    ''' </summary>
    Private Sub btnModAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnModAll.Click


        If Not apc.connected() Then
            Exit Sub
        End If

        Dim oldModeStr As String = showModeonctrl()

        If oldModeStr <> "" Then
            modulation = oldModeStr

            switchModulation(oldModeStr, False)
        Else
            switchModulation(modulation, True)
        End If

        btnModAllCB()

    End Sub

    ''' <summary>
    ''' mods is the ";"-joined list from showModeonctrl. Its trailing ";" leaves an empty last piece
    ''' that matches no name. Switching on clicks a mode's handler only if the mode is inactive and
    ''' not in conflictsList, which doLimitations fills for each model. Switching off clicks each
    ''' kind's handler once if its INT or EXT variant is active. INT and EXT share one handler,
    ''' which is used for both on and off.
    ''' </summary>
    Private Sub switchModulation(ByVal mods As String, ByVal onoff As Boolean)
        Dim m() As String
        m = mods.Split(";")

        If (onoff) Then
            For Each s As String In m
                If (s = "AM INT") Then
                    If (Not isSLM(SLMEnum.AM_INT)) And (Not conflictsList.Contains("AM INT")) Then
                        btnAMStat_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "AM EXT") Then
                    If (Not isSLM(SLMEnum.AM_EXT)) And (Not conflictsList.Contains("AM EXT")) Then
                        btnAMStat_Click(Nothing, Nothing)
                    End If
                End If

                If (s = "CHIRP") Then
                    If (Not isSLM(SLMEnum.CHIRP)) And (Not conflictsList.Contains("CHIRP")) Then
                        btnChirpStart_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "FM INT") Then
                    If (Not isSLM(SLMEnum.FM_INT)) And (Not conflictsList.Contains("FM INT")) Then
                        btnFmStat_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "FM EXT") Then
                    If (Not isSLM(SLMEnum.FM_EXT)) And (Not conflictsList.Contains("FM EXT")) Then
                        btnFmStat_Click(Nothing, Nothing)
                    End If
                End If

                If (s = "PM INT") Then
                    If (Not isSLM(SLMEnum.PM_INT)) And (Not conflictsList.Contains("PM INT")) Then
                        btnPmStat_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "PM EXT") Then
                    If (Not isSLM(SLMEnum.PM_EXT)) And (Not conflictsList.Contains("PM EXT")) Then
                        btnPmStat_Click(Nothing, Nothing)
                    End If
                End If

                If (s = "PULSE INT") Then
                    If (Not isSLM(SLMEnum.PULSE_INT)) And (Not conflictsList.Contains("PULSE INT")) Then
                        btnmod_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "PULSE EXT") Then
                    If (Not isSLM(SLMEnum.PULSE_EXT)) And (Not conflictsList.Contains("PULSE EXT")) Then
                        btnmod_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "ILS") Then
                    If (Not isSLM(SLMEnum.ILS)) And (Not conflictsList.Contains("ILS")) Then
                        ILSstart_Click(Nothing, Nothing)
                    End If
                End If
                If (s = "VOR") Then
                    If (Not isSLM(SLMEnum.VOR)) And (Not conflictsList.Contains("VOR")) Then
                        btnVORstart_Click(Nothing, Nothing)
                    End If
                End If


            Next
        Else
            If (isSLM(SLMEnum.AM_INT) Or isSLM(SLMEnum.AM_EXT)) Then
                btnAMStat_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.CHIRP)) Then
                btnChirpStart_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.FM_INT) Or isSLM(SLMEnum.FM_EXT)) Then
                btnFmStat_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.PM_INT) Or isSLM(SLMEnum.PM_EXT)) Then
                btnPmStat_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.PULSE_INT) Or isSLM(SLMEnum.PULSE_EXT)) Then
                btnmod_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.ILS)) Then
                ILSstart_Click(Nothing, Nothing)
            End If
            If (isSLM(SLMEnum.VOR)) Then
                btnVORstart_Click(Nothing, Nothing)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Lists the active modes in fixed order, each followed by ";". For example, AM INT and PULSE
    ''' EXT active gives "AM INT;PULSE EXT;". An empty string means nothing is active.
    ''' </summary>
    Private Function showModeonctrl() As String
        Dim ret As String = ""
        Dim counter As Integer
        counter = 0

        If isSLM(SLMEnum.AM_EXT) Then
            ret &= "AM EXT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.AM_INT) Then
            ret &= "AM INT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.CHIRP) Then
            ret &= "CHIRP" & ";"
            counter += 1
        End If


        If isSLM(SLMEnum.FM_EXT) Then
            ret &= "FM EXT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.FM_INT) Then
            ret &= "FM INT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.ILS) Then
            ret &= "ILS" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.PM_EXT) Then
            ret &= "PM EXT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.PM_INT) Then
            ret &= "PM INT" & ";"
            counter += 1
        End If

        If isSLM(SLMEnum.PULSE_EXT) Then
            ret &= "PULSE EXT" & ";"
            counter += 1
        End If
        If isSLM(SLMEnum.PULSE_INT) Then
            ret &= "PULSE INT" & ";"
            counter += 1
        End If


        If isSLM(SLMEnum.VOR) Then
            ret &= "VOR" & ";"
            counter += 1
        End If

        Return ret

    End Function


    Private Sub setBtnOff(ByVal btn As Button)
        btn.Text = "OFF"
        btn.BackColor = Color.OrangeRed
    End Sub

    Private Sub setBtnOn(ByVal btn As Button)
        btn.Text = "ON"
        btn.BackColor = Color.LawnGreen
    End Sub

    ''' <summary>
    ''' The on state lives only in the button text, so a button counts as on only when its text is
    ''' exactly "ON", as setBtnOn writes it.
    ''' </summary>
    Private Function isBtnOn(ByVal btn As Button) As Boolean
        If btn.Text = "ON" Then
            isBtnOn = True
        Else
            isBtnOn = False
        End If
    End Function

    ''' <summary>
    ''' Turns the busy window off for later OpenConnectionTo calls. Only with noSetup set are the
    ''' search stopped and the device settings read.
    ''' </summary>
    Public Sub reloadSettings()

        showBusyWin = False

        If noSetup Then

            StopAutoSearch()
            getDeviceSettings()

        End If
    End Sub

    ''' <summary>
    ''' After *RST, the GUI is first reset to defaults and then loaded from the device, so device
    ''' values overwrite the defaults. The prompt text depends on GuiSupplier, and nothing happens
    ''' without a connection.
    ''' </summary>
    Private Sub reset()


        Dim params As String
        If apc.connected() Then
            If GuiSupplier = "Zurich" Then
                params = "Do you want to reload APSIN's default settings?"

            Else
                params = "Do you want to reload the default settings?"
            End If

            If MsgBox(params, MsgBoxStyle.YesNo, _
                   "Reset") = MsgBoxResult.Yes Then
                apsin_puts("*RST")
                SetGUIDefaults()
                SetAndGetAPSINSettings()
                ShowConnected()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks before restarting. Without a connection, the user only gets the connection error box.
    ''' </summary>
    Private Sub RestartSub()
        If apc.connected() Then
            If MsgBox("Do you want to restart the Controller?", MsgBoxStyle.YesNo, _
                           "Restart") = MsgBoxResult.Yes Then

                apsin_puts("*RST")

                ' connection most probably lost at this stage; closed once the queue has sent the *RST
                apc.AJob(New APWAITFORDONE(Sub() CloseConnection(True)))
            End If


        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' The button text stands for the RF state. The text "RF OFF" sends OUTP:STAT ON, and any other
    ''' text sends OFF. The button text itself is not changed here.
    ''' </summary>
    Private Sub rfonoff()
        If apc.connected() Then
            If btnrfonoff.Text = "RF OFF" Then
                apsin_puts("OUTP:STAT ON")
            Else
                apsin_puts("OUTP:STAT OFF")
            End If

        Else
            connectionerror()
        End If
    End Sub

    ''' <summary>
    ''' Queues an output-state query. adread_response later shows the raw reply and ignores the
    ''' status.
    ''' </summary>
    Private Sub adread()
        If apc.connected() Then
            apc.AJob(New APQUERY("OUTP:STAT?", AddressOf adread_response))
        Else
            connectionerror()
        End If
    End Sub

    Private Sub adread_response(ByVal status As ViStatus, ByVal rcvStr As String)
        MsgBox("adread_response " & rcvStr)
    End Sub
    ''' <summary>
    ''' The dds dialog opens only while a device is connected.
    ''' </summary>
    Private Sub ddswrite()
        If apc.connected() Then
            dds.Show()
        Else
            connectionerror()
        End If
    End Sub
End Class

' Edits, checks and moves sweep lists of frequency, power, dwell and delay points between CSV user
' files, a DataGridView editor, and a connected signal generator's working list and stored lists.
' Every path goes from a text line to the DecLine columns (LineCsvToDec or LineEditorToDec). From
' there it goes to parsed values and range checks (LineDecToBin), then to an output line or grid
' cells, all through the one shared ListPoinData record. A pass must start with
' DecToBin_ResetValidity and end with DecToBin_CheckValidity, because the power extremes and the
' smallest dwell+delay are collected across lines. Instrument traffic is queued as apg.apc jobs
' whose callbacks refresh the views, delete the fixed temporary transfer file and hide the
' progress window.
Imports System.Windows.Forms
Imports System.ComponentModel

''' <summary>
''' Dialog state lives in form fields and the grid; apg supplies the connection (apc), the range
''' settings, the file dialogs and the busy and progress windows this form uses.
''' </summary>
Public Class APSINListEditor
    Private Shared NL As String = Environment.NewLine
    Public ListPow_ExtAttCrossing As Boolean
    Public DwelDelMin As Double
    Public DwelDelMin_Line As Integer
    Public PowMin As Double
    Public PowMax As Double
    Public PoinFlash(100) As Integer
    ''' <summary>
    ''' Point count of the working list as last reported by the instrument; 0 is shown as "empty",
    ''' and the field is also set to 0 when not connected.
    ''' </summary>
    Public PoinRAM As Integer
    ''' <summary>
    ''' Zero-based number of the last entry added while enumerating stored lists; MemListOverviewAll
    ''' resets it and MemListOverviewCb increments it once per new name.
    ''' </summary>
    Private ListNoCb As Integer
    Private apg As ElbeNo
    ''' <summary>
    ''' Progress object of the transfer in flight, handed to apg.sweepwin and set back to Nothing in
    ''' the transfer callbacks.
    ''' </summary>
    Private ProgressObj As Progress
    ''' <summary>
    ''' Path of the temporary transfer file; getTempRamListFile returns the same path on every call,
    ''' so all send and receive operations share this file, and disposeTempRamListFile deletes it
    ''' and resets this field to Nothing.
    ''' </summary>
    Private ramListFile As String
    ''' <summary>
    ''' Column order in DecLine and in the grid is fixed: 0 frequency, 1 power, 2 dwell, 3 delay,
    ''' matching the indices LineDecToBin reads.
    ''' </summary>
    Public Const LIST_COLS As Integer = 4 ' number of cols in a list coloumn
    Private Const ERR_CNT_MAX As Integer = 10 ' max. 10 error entries in list error description
    ''' <summary>
    ''' Holds the error list between DecToBin_CheckValidity and its callback, which has no parameter
    ''' for it.
    ''' </summary>
    Private listerror As ListError
    ''' <summary>
    ''' Separator used only when saving user files through LineDecToStorecsv and set by
    ''' setSeperator; reading picks the separator per line instead, and send files always use ";".
    ''' </summary>
    Private csvSeperator As String = ";"

    ''' <summary>
    ''' Last stored-list name added to lbMemList; the enumeration stops when the instrument returns
    ''' this same name again.
    ''' </summary>
    Private oldFilename As String

    ' if you add one member, always update
    ' - LineCsvToDec()
    ' - LineEditorToDec()
    ' - LineDecToEditor()
    ' - LineDecToBin()
    ' - LineBin_CheckValidty()
    ' - LineErrorMsg()
    ' - LineDecToStorecsv()
    ' - LineBinToCsv()
    <Flags()> Public Enum LPD_MEMBERS
        ''' <summary>
        ''' Bit flags, so several unparsable columns of one line can be OR-ed into one value and
        ''' named in a single message by LineErrorMsg.
        ''' </summary>
        NONE = 0
        ALL = FREQ Or POW Or DWEL Or DEL
        FREQ = 1 << 0
        POW = 1 << 1
        DWEL = 1 << 2
        DEL = 1 << 3
    End Enum
    ''' <summary>
    ''' One working record reused for every line of a pass: DecLine holds the four column texts,
    ''' CsvLine the line read or to be written, Row the zero-based line index (shown as Row+1 in
    ''' messages), and the Double fields the parsed values.
    ''' </summary>
    Structure LIST_POIN_DATA
        Public DecLine() As String
        Public CsvLine As String
        Public Row As Integer
        Public Freq As Double
        Public Pow As Double
        Public LastPow As Double
        Public Dwel As Double
        Public Del As Double
        ' to check if user entered an parameter correctly, if set to False a parameter was not specified and is not transferred to the signal generator in the list
        Public HasFreq As Boolean
        Public HasPow As Boolean
        Public HasDwel As Boolean
        Public HasDel As Boolean
    End Structure
    ''' <summary>
    ''' The single shared record; LineDecToBin, LineBin_CheckValidity, AddLineErrorMsg and
    ''' LineEditorToDec work on this field directly rather than on a parameter, so every pass must
    ''' fill this instance.
    ''' </summary>
    Private ListPoinData As LIST_POIN_DATA

    Public Sub New(ByVal apgi As ElbeNo)

        ' Dieser Aufruf ist für den Designer.
        InitializeComponent()

        ' Initialisierungen nach dem Aufruf InitializeComponent() hinzufügen.
        apg = apgi
        ' Array fields of a structure cannot be sized in their declaration, so DecLine gets its
        ' LIST_COLS entries (indices 0 to 3) here, before any line conversion writes into it.
        ReDim ListPoinData.DecLine(LIST_COLS - 1)

        ' Fill the stored-list overview and the working-list point count once at construction;
        ' handle_show repeats this on each show.
        MemListOverviewAll()
        ListRAMUpdate()
        If ElbeNo.GuiSupplier <> "" Then
            Me.Icon = Nothing
        End If
    End Sub

    Private Sub APSINListEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        apg.busyWin.setDisableObject(apg)
        ' Cancelling the close and hiding keeps this instance and its grid data alive for the next
        ' time the form is shown.
        e.Cancel = True
        Me.Hide()
    End Sub

    Private Sub handle_show(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Runs on both show and hide; only the show case re-reads the instrument's stored lists
        ' and working-list count.
        If (Me.Visible) Then
            MemListOverviewAll()
            ListRAMUpdate()
            ' if form gets visible (every time), clear the disabling field first
            apg.busyWin.setDisableObject(Nothing)
            apg.busyWin.Show(apg.apc)
        End If
    End Sub

    Private Sub btnListOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListOpen.Click
        Dim le As ListError = New ListError
        Dim filename As String = ""
        If apg.opftable.ShowDialog() = DialogResult.OK Then
            filename = apg.opftable.FileName
            If (filename <> "") Then UserfileToListEditor(filename, le)
        End If
        UpdateRowHeaderIndices() ' number was lost if user loads list file

        If (le.hasErr()) Then
            le.Show("Error opening list data file:")
        End If
    End Sub


    Private Sub btnListSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListSave.Click
        Dim le As ListError = New ListError

        ' Saving validates first but still lets the user save an incomplete or out-of-range list
        ' after confirming; the file is written from the raw cell text either way.
        ListEditorCheck(le)
        If (le.hasErr()) Then
            'list not complete
            If (MsgBox(le.getText("Error in list editor data:") & NL & NL & "Save file anyway?", vbYesNo) <> MsgBoxResult.Yes) Then
                Exit Sub
            End If
        End If
        ' Clear the check errors so that only errors from writing the file are reported
        ' afterwards.
        le.Clear()

        If apg.sfd1.ShowDialog() = DialogResult.OK Then
            Dim filename As String = apg.sfd1.FileName
            ListEditorToUserfile(filename, le)
            If le.hasErr() Then
                le.Show("Error while saving list editor data:")
            End If
        End If
    End Sub

    Private Sub dgvListEdit_RowsAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgvListEdit.RowsAdded
        UpdateRowHeaderIndices()
    End Sub

    Private Sub dgvListEdit_RowsRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles dgvListEdit.RowsRemoved
        UpdateRowHeaderIndices()
    End Sub

    ''' <summary>
    ''' Numbers row headers from 1 using each row's index and leaves the grid's new-row placeholder
    ''' unnumbered; it is called after any row add or remove and after loading, since loading
    ''' replaces all rows.
    ''' </summary>
    Private Sub UpdateRowHeaderIndices()
        Dim i As Integer
        Dim cur_dgvr As DataGridViewRow

        For i = 0 To dgvListEdit.Rows.Count - 1 Step 1
            cur_dgvr = dgvListEdit.Rows(i)
            If (Not cur_dgvr.IsNewRow) Then
                cur_dgvr.HeaderCell.Value = APConv.ToStr(cur_dgvr.Index + 1)
            End If
        Next
    End Sub

    Private Sub btnListStor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListStor.Click
        If apg.apc.connected Then
            Dim filename As String
            ' With no stored list selected the target name comes from txtFileName; otherwise the
            ' selected entry's own name is used, so storing then replaces that list.
            Dim selIndex = lbMemList.SelectedIndex
            If (selIndex < 0) Then
                If (MemListFileValid(txtFileName.Text)) Then
                    filename = txtFileName.Text()
                Else
                    HandleNoValidStorageListError()
                    Exit Sub
                End If
            Else
                filename = getFilename(selIndex)
                If (Not MemListFileValid(txtFileName.Text)) Then
                    HandleNoValidStorageListError()
                    Exit Sub
                End If
            End If
            ' The instrument stores its working list under that name; the overview is re-read
            ' afterwards to show the new or replaced entry.
            apg.apsin_puts("MEM:FILE:LIST:STOR " & APConv.StrToScpiStr(filename))
            apg.busyWin.Show(apg.apc)
            MemListOverviewAll()
        End If
    End Sub

    Private Sub btnListLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListLoad.Click
        Dim selIndex = lbMemList.SelectedIndex
        If (selIndex < 0) Then
            HandleNoListSelectedError()
            Exit Sub
        End If

        ' getFilename returns Nothing for the "empty" placeholder entry, which has no list to
        ' load.
        If (getFilename(selIndex) Is Nothing) Then
            HandleLoadEmptyList()
            Exit Sub
        End If
        apg.apsin_puts("MEM:FILE:LIST:LOAD " & APConv.StrToScpiStr(getFilename(selIndex)))
        ' Loading replaces the working list, so its point count is queried again.
        ListRAMUpdate()
        apg.busyWin.Show(apg.apc)
    End Sub


    Private Sub btnListDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListDel.Click
        Dim selIndex = lbMemList.SelectedIndex
        If (selIndex < 0) Then
            HandleNoListSelectedError()
            Exit Sub
        End If

        apg.apsin_puts("MEM:FILE:LIST:DEL " & APConv.StrToScpiStr(getFilename(selIndex)))
        ' The entry is removed locally without re-reading the overview, so the remaining entries
        ' keep their earlier "List N" numbers.
        lbMemList.Items.RemoveAt(selIndex)
    End Sub

    Private Sub BtnListDelAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnListDelAll.Click
        ' Deletes every stored list and re-reads the overview, which shows the "empty" placeholder
        ' if the FIRST query then returns no valid name.
        apg.apsin_puts("MEM:FILE:LIST:DEL ALL")
        MemListOverviewAll()
    End Sub

    Private Function MemListFileValid(ByVal filename As String) As Boolean
        ' VB's string = treats Nothing as equal to "", so Nothing is rejected by this first check
        ' as well; the literal "(null)" is rejected as a name too.
        If filename = "" Then Return False
        If filename = "(null)" Then Return False
        If filename = vbNullString Then Return False
        Return True
    End Function

    Private Sub ListRAMOverview()
        Dim text As String
        If (PoinRAM = 0) Then
            text = "empty"
        Else
            text = APConv.ToStr(PoinRAM) & " points"
        End If
        tbListRAM.Text = text
    End Sub

    Private Sub ListRAMUpdate()
        ' When connected, the count arrives later in ListRAMUpdateCb, which also refreshes
        ' tbListRAM; the offline branch only resets the field.
        If apg.apc.connected() Then
            apg.apc.AJob(New APQUERY("LIST:CURR:POIN?", AddressOf ListRAMUpdateCb))
        Else
            PoinRAM = 0
        End If
    End Sub

    Private Sub ListRAMUpdateCb(ByVal result As ViStatus, ByVal rcvString As String)
        ' The status result is not checked; the reply text is converted straight into the count.
        PoinRAM = APConv.StrToI32(rcvString)
        ListRAMOverview()
    End Sub

    ''' <summary>
    ''' Adds the first entry, remembers its name and starts the NEXT chain that MemListOverviewCb
    ''' continues.
    ''' </summary>
    Private Sub MemListOverview(ByVal ListNo As Integer, ByVal filename As String)
        oldFilename = filename
        lbMemList.Items.Add("List " & APConv.ToStr(ListNo + 1) & " - """ & filename & """")
        apg.apc.AJob(New APQUERY("MEM:FILE:LIST? NEXT", AddressOf MemListOverviewCb))
    End Sub

    Private Sub MemListOverviewCb(ByVal result As ViStatus, ByVal rcvString As String)
        ' A failed query ends the enumeration and leaves the entries collected so far.
        If result <> ViStatus.VI_SUCCESS Then
            Exit Sub
        End If

        Dim filename As String = APConv.ScpiStrToStr(rcvString)

        ' The end of the stored lists is recognized when NEXT repeats the previous name. Example:
        ' FIRST returns "A", then NEXT returns "B", then "B" again; the result is "List 1 - "A""
        ' and "List 2 - "B"", and the chain stops.
        If (filename = oldFilename) Then
            Exit Sub
        End If

        ' ListNoCb counts from 0, so the displayed number is ListNoCb+1.
        ListNoCb = ListNoCb + 1
        lbMemList.Items.Add("List " & APConv.ToStr(ListNoCb + 1) & " - """ & filename & """")
        oldFilename = filename
        ' Each reply queues the next query, so the chain runs one request at a time until a
        ' repeated name or a failure.
        apg.apc.AJob(New APQUERY("MEM:FILE:LIST? NEXT", AddressOf MemListOverviewCb))
    End Sub

    Private Sub MemListOverviewAll()
        ' Reset the counter before the chain starts so that numbering begins at List 1.
        ListNoCb = 0
        If apg.apc.connected Then
            ' get first filename ("NEXT" can not be the first command!)
            apg.apc.AJob(New APQUERY("MEM:FILE:LIST? FIRST", AddressOf MemListOverviewAllCb))
        End If
    End Sub

    Private Sub MemListOverviewAllCb(ByVal result As ViStatus, ByVal rcvString As String)
        If result = ViStatus.VI_SUCCESS Then
            ' we got first list, start MemListOverview for next list
            Dim filename As String = APConv.ScpiStrToStr(rcvString)
            ' The list box is cleared only once the first reply is in, so the old entries stay
            ' visible until then; an invalid first name means there are no stored lists and shows
            ' the "empty" placeholder.
            If MemListFileValid(filename) Then
                lbMemList.Items.Clear()
                MemListOverview(ListNoCb, filename)
            Else
                lbMemList.Items.Clear()
                lbMemList.Items.Add("empty")
            End If
        Else
            MsgBox("Error while reading List Memory")
        End If
    End Sub

    Private Function getFilename(ByVal index As Integer) As String
        ' Recovers the name from the display text "List N - "name"". It takes the text after the
        ' first "-" and one space, then strips the surrounding quotes. Example: in "List 3 -
        ' "sweep1"" the "-" is at index 7, the substring from index 9 is ""sweep1"", and stripping
        ' both quotes gives sweep1.
        If (index < 0) Then Return Nothing
        Dim ret As String = lbMemList.Items(index).ToString
        If (ret = "empty") Then Return Nothing
        ret = ret.Substring(ret.IndexOf("-") + 2)
        If (ret.Chars(0) = """") Then
            ret = ret.Remove(0, 1)
        End If
        If (ret.Chars(ret.Length - 1) = """") Then
            ret = ret.Remove(ret.Length - 1, 1)
        End If
        Return ret
    End Function

    Private Sub lbMemList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbMemList.SelectedIndexChanged
        ' A selection copies the stored name into the text box; an index of -1 empties the box,
        ' because getFilename returns Nothing for it.
        txtFileName.Text = getFilename(lbMemList.SelectedIndex)
    End Sub

    Private Sub HandleNoListSelectedError()
        MsgBox("Please select List Memory first!")
    End Sub

    Private Sub HandleLoadEmptyList()
        MsgBox("Selected List is empty!")
    End Sub

    Private Sub HandleNoValidStorageListError()
        MsgBox("Enter a valid new file name or select an existing list!")
    End Sub

    Public Sub ListSendFileToRam(ByVal filename As String)
        ' Sends a user CSV file straight to the working list. The file is first converted and
        ' checked into the temporary send file, and only an error-free conversion starts the
        ' transfer.
        If (apg.apc.connected()) Then
            Dim le As ListError = New ListError
            ramListFile = getTempRamListFile()
            UserfileToSendfile(filename, ramListFile, le)
            If (Not le.hasErr()) Then
                ' progress window will be disposed by handler in busywin
                ProgressObj = New Progress
                apg.sweepwin.Show(ProgressObj, FILEDIR.SEND)
                ' With no name after WRITE the data go to the working list; ListSendCb finishes
                ' the transfer.
                apg.apc.AJob(New APWRITEBD("MEM:FILE:LIST:WRITE", AddressOf ListSendCb, ramListFile))
            Else
                le.Show("Error in list file:")
                ' On conversion errors nothing is sent and the temporary file is deleted.
                disposeTempRamListFile(ramListFile)
            End If
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub btnListSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListSend.Click
        If (apg.apc.connected()) Then
            ' use apc job so if user deletes GUI Job is cancelled
            ' is added at end of apc list, so it will be executed as soon as APSIN is idle (so it can happen to receive data of aborted Jobs in in "JobAbort"
            Dim le As ListError = New ListError
            ramListFile = getTempRamListFile()
            ' Here the data come from the grid instead of a file, through the same parse, check
            ' and normalize steps.
            ListEditorToSendfile(ramListFile, le)
            If (Not le.hasErr()) Then
                ' progress window will be disposed by handler in busywin
                ProgressObj = New Progress
                apg.sweepwin.Show(ProgressObj, FILEDIR.SEND)
                apg.apc.AJob(New APWRITEBD("MEM:FILE:LIST:WRITE", AddressOf ListSendCb, ramListFile))
            Else
                le.Show("Error in list editor data:")
                disposeTempRamListFile(ramListFile)
            End If
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub ListSendCb(ByVal status As ViStatus)
        ' Runs on success and failure alike: the progress window is hidden and the temporary file
        ' deleted in both cases, then the working-list count is re-read.
        apg.sweepwin.Hide()
        If (status <> ViStatus.VI_SUCCESS) Then
            MsgBox("Error sending List - " & APConv.ToStr(status), vbCritical + vbOKOnly, "SIGNAL GENERATOR error")
        End If
        disposeTempRamListFile(ramListFile)
        ProgressObj = Nothing
        ListRAMUpdate()
    End Sub

    Public Sub ListSendFileToMem(ByVal filename As String)
        ' Same flow as ListSendFileToRam, but the checked data go to a stored list, and
        ' ListSendMemCb also refreshes the overview.
        If (apg.apc.connected()) Then
            Dim le As ListError = New ListError
            ramListFile = getTempRamListFile()
            UserfileToSendfile(filename, ramListFile, le)
            If (Not le.hasErr()) Then
                ' progress window will be disposed by handler in busywin
                ProgressObj = New Progress
                apg.sweepwin.Show(ProgressObj, FILEDIR.SEND)
                ' With a file name, the write targets a stored list instead of the working list,
                ' named after the user file without its folder and extension. Its callback
                ' therefore also refreshes the memory list overview.
                apg.apc.AJob(New APWRITEBD("MEM:FILE:LIST:WRITE " & APConv.StrToScpiStr(IO.Path.GetFileNameWithoutExtension(filename)), AddressOf ListSendMemCb, ramListFile))
            Else
                le.Show("Error in list file:")
                disposeTempRamListFile(ramListFile)
            End If
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub btnListStorFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListStorFile.Click
        If (apg.apc.connected()) Then
            Dim filename As String
            Dim le As ListError = New ListError
            Dim selIndex = lbMemList.SelectedIndex
            If (selIndex < 0) Then
                If (MemListFileValid(txtFileName.Text)) Then
                    filename = txtFileName.Text()
                Else
                    HandleNoValidStorageListError()
                    Exit Sub
                End If
            Else
                filename = getFilename(selIndex)
                If (Not MemListFileValid(txtFileName.Text)) Then
                    HandleNoValidStorageListError()
                    Exit Sub
                End If
            End If
            ramListFile = getTempRamListFile()
            ' The grid is converted into the send file only after the target name is settled, so a
            ' rejected name leaves no temporary file behind.
            ListEditorToSendfile(ramListFile, le)
            If (Not le.hasErr()) Then
                ' progress window will be disposed by handler in busywin
                ProgressObj = New Progress
                apg.sweepwin.Show(ProgressObj, FILEDIR.SEND)
                apg.apc.AJob(New APWRITEBD("MEM:FILE:LIST:WRITE " & APConv.StrToScpiStr(filename), AddressOf ListSendMemCb, ramListFile))
            Else
                le.Show("Error in list editor data:")
                disposeTempRamListFile(ramListFile)
            End If
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub ListSendMemCb(ByVal status As ViStatus)
        ' Same cleanup as ListSendCb, plus a re-read of the stored-list overview, since a stored
        ' list may have been added or replaced.
        apg.sweepwin.Hide()
        If (status <> ViStatus.VI_SUCCESS) Then
            MsgBox("Error sending List - " & APConv.ToStr(status), vbCritical + vbOKOnly, "SIGNAL GENERATOR error")
        End If
        disposeTempRamListFile(ramListFile)
        ProgressObj = Nothing
        ListRAMUpdate()
        MemListOverviewAll()
    End Sub

    Private Sub btnListRecv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListRecv.Click
        If (apg.apc.connected()) Then
            ramListFile = getTempRamListFile()
            ProgressObj = New Progress
            apg.sweepwin.Show(ProgressObj, FILEDIR.RECEIVE)
            ' READ? without a name reads the working list into the temporary file; ListRecvCb then
            ' loads it into the grid.
            apg.apc.AJob(New APREADBD("MEM:FILE:LIST:READ?", AddressOf ListRecvCb, ramListFile))
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub ListRecvCb(ByVal result As ViStatus)
        Dim le As ListError
        ' On success the received file is parsed like a user file and replaces the grid contents;
        ' a timeout result shows no message box, while other failures do. The temporary file is
        ' deleted in every case.
        If (result = ViStatus.VI_SUCCESS) Then
            le = New ListError
            UserfileToListEditor(ramListFile, le)
            apg.sweepwin.Hide()
            If (le.hasErr()) Then le.Show("Error in received list data:")
        Else
            apg.sweepwin.Hide()
            If (result <> ViStatus.VI_ERROR_TMO) Then
                MsgBox("Error receiving List - " & APConv.ToStr(result), vbCritical + vbOKOnly, "SIGNAL GENERATOR error")
            End If
        End If
        disposeTempRamListFile(ramListFile)
        ProgressObj = Nothing
    End Sub

    Private Sub btnListLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListLoadFile.Click
        If (apg.apc.connected()) Then
            Dim selIndex = lbMemList.SelectedIndex
            If (selIndex < 0) Then
                HandleNoListSelectedError()
                Exit Sub
            End If
            If (getFilename(selIndex) Is Nothing) Then
                HandleLoadEmptyList()
                Exit Sub
            End If

            ramListFile = getTempRamListFile()
            ProgressObj = New Progress
            apg.sweepwin.Show(ProgressObj, FILEDIR.RECEIVE)
            ' Reads the selected stored list by name; the reply goes through ListRecvMemCb, which
            ' handles it exactly like a working-list read.
            apg.apc.AJob(New APREADBD("MEM:FILE:LIST:READ? " & APConv.StrToScpiStr(getFilename(selIndex)), AddressOf ListRecvMemCb, ramListFile))
        Else
            apg.connectionerror()
        End If
    End Sub

    Private Sub ListRecvMemCb(ByVal result As ViStatus)
        Dim le As ListError
        If (result = ViStatus.VI_SUCCESS) Then
            le = New ListError
            UserfileToListEditor(ramListFile, le)
            apg.sweepwin.Hide()
            If (le.hasErr()) Then le.Show("Error in received list data:")
        Else
            apg.sweepwin.Hide()
            If (result <> ViStatus.VI_ERROR_TMO) Then
                MsgBox("Error receiving List - " & APConv.ToStr(result), vbCritical + vbOKOnly, "SIGNAL GENERATOR error")
            End If
        End If
        disposeTempRamListFile(ramListFile)
        ProgressObj = Nothing
    End Sub


    Private Sub ListEditorCheck(ByVal le As ListError)
        ' Rows.Count includes the grid's trailing new-row placeholder, so one less is the number
        ' of points; 0 means only the placeholder exists.
        Dim poinCount = dgvListEdit.Rows.Count - 1
        If (poinCount <= 0) Then
            le.Add("No data in list editor!")
            Exit Sub
        End If

        DecToBin_ResetValidity()

        ' ListPoinData.Row itself is the loop variable, so the helpers reading the shared record
        ' see the current row index.
        For ListPoinData.Row = 0 To poinCount - 1
            LineEditorToDec(ListPoinData)
            LineDecToBin(le)
        Next
        ' Runs after all lines, once the pass has collected the smallest dwell+delay sum.
        DecToBin_CheckValidity(le)
    End Sub

    Private Sub UserfileToSendfile(ByVal Userfile As String, ByVal Sendfile As String, ByVal le As ListError)
        Try
            Using sr = New System.IO.StreamReader(Userfile)
                Using sw = New System.IO.StreamWriter(Sendfile)
                    ' Row restarts at 0 so that error messages number this file's lines from 1.
                    ListPoinData.Row = 0
                    DecToBin_ResetValidity()
                    Do
                        ListPoinData.CsvLine = sr.ReadLine
                        If ListPoinData.CsvLine Is Nothing Then Exit Do
                        LineCsvToDec(ListPoinData)
                        ' Errors are collected but do not stop the loop; every line is still
                        ' written, and the caller decides from le whether to send.
                        LineDecToBin(le)
                        ' The output line is rebuilt from the parsed values with ";" separators,
                        ' so whichever separator the user file used is normalized away.
                        LineBinToCsv(ListPoinData)
                        sw.WriteLine(ListPoinData.CsvLine)
                        ListPoinData.Row = ListPoinData.Row + 1
                    Loop
                    sw.Close()
                    DecToBin_CheckValidity(le)
                End Using
                sr.Close()
            End Using
        Catch ex As Exception
            ' Any I/O or other exception becomes a single error entry, so callers see a failed
            ' conversion through le.hasErr rather than as an exception.
            le.Add("Error accessing list file:" & Environment.NewLine & ex.Message)
        End Try
    End Sub

    Private Sub UserfileToListEditor(ByVal filename As String, ByVal le As ListError)
        Try
            Using sr = New System.IO.StreamReader(filename)
                ' The grid is cleared before reading, so a file that fails part way leaves only
                ' the lines read up to that point.
                dgvListEdit.Rows.Clear()
                ListPoinData.Row = 0
                DecToBin_ResetValidity()
                Do
                    ListPoinData.CsvLine = sr.ReadLine
                    If ListPoinData.CsvLine Is Nothing Then Exit Do
                    ' The row must exist before LineDecToEditor writes cells at index Row.
                    dgvListEdit.Rows.Add()
                    LineCsvToDec(ListPoinData)
                    ' Parsing here only validates; the grid receives the original column text, not
                    ' the parsed numbers.
                    LineDecToBin(le)
                    LineDecToEditor(ListPoinData)
                    ListPoinData.Row = ListPoinData.Row + 1
                Loop
                sr.Close()
                DecToBin_CheckValidity(le)
            End Using
        Catch ex As Exception
            le.Add("Error accessing list file:" & Environment.NewLine & ex.Message)
        End Try
        ' Runs even after an exception, so the headers match whatever rows were loaded.
        UpdateRowHeaderIndices()
    End Sub

    Private Sub ListEditorToSendfile(ByVal filename As String, ByVal le As ListError)
        Dim poinCount As Integer
        ' A count of 1 or less means only the new-row placeholder is present.
        If (dgvListEdit.Rows.Count <= 1) Then
            le.Add("No data in list editor!")
            Exit Sub
        End If
        Try


            Using sw = New System.IO.StreamWriter(filename)
                poinCount = dgvListEdit.Rows.Count - 1
                DecToBin_ResetValidity()
                For ListPoinData.Row = 0 To poinCount - 1
                    LineEditorToDec(ListPoinData)
                    LineDecToBin(le)
                    LineBinToCsv(ListPoinData)
                    sw.WriteLine(ListPoinData.CsvLine)
                Next
                sw.Close()
                DecToBin_CheckValidity(le)
            End Using
        Catch ex As Exception
            le.Add("Error accessing list file:" & Environment.NewLine & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the raw cell text without parsing or range checks, using the chosen csvSeperator, so
    ''' a saved file keeps invalid entries exactly as typed.
    ''' </summary>
    Private Sub ListEditorToUserfile(ByVal filename As String, ByVal le As ListError)
        Dim poinCount As Integer
        Try
            Using sw = New System.IO.StreamWriter(filename)
                poinCount = dgvListEdit.Rows.Count - 1
                For ListPoinData.Row = 0 To poinCount - 1
                    LineEditorToDec(ListPoinData)
                    LineDecToStorecsv(ListPoinData)
                    sw.WriteLine(ListPoinData.CsvLine)
                Next
                sw.Close()
            End Using
        Catch ex As Exception
            le.Add("Error accessing list file:" & Environment.NewLine & ex.Message)
        End Try
    End Sub

    Private Sub LineCsvToDec(ByRef LPD As LIST_POIN_DATA)
        Dim i, max_i As Integer
        ' The separator is chosen per line: ";" by default, "," if the line contains a comma, and
        ' ":" if it contains a colon, which wins over a comma. Example: "1e9,-10,0.01,0" is split
        ' on ",".
        Dim seperator() As Char = ";"

        If (LPD.CsvLine.Contains(",")) Then seperator = ","
        If (LPD.CsvLine.Contains(":")) Then seperator = ":"

        Dim splitted() As String = LPD.CsvLine.Split(seperator)
        ' Fields beyond the fourth are ignored, and missing ones are set to vbNullString so
        ' nothing from the previous line remains. Example: "100;5" gives {"100", "5", Nothing,
        ' Nothing}.
        max_i = Math.Min(splitted.Length, LIST_COLS)
        For i = 0 To max_i - 1 Step 1
            LPD.DecLine(i) = splitted(i)
        Next
        For i = max_i To LIST_COLS - 1 Step 1
            LPD.DecLine(i) = vbNullString
        Next
    End Sub

    Private Sub LineEditorToDec(ByRef LPD As LIST_POIN_DATA)
        ' Reads the four cells of row ListPoinData.Row; a cell read that throws leaves Nothing in
        ' that column instead of aborting the pass.
        Dim it As Integer
        For it = 0 To LIST_COLS - 1 Step 1
            Try
                ListPoinData.DecLine(it) = dgvListEdit.Item(it, ListPoinData.Row).Value
            Catch ex As Exception
                ListPoinData.DecLine(it) = Nothing
            End Try
        Next
    End Sub

    Private Sub LineDecToEditor(ByRef LPD As LIST_POIN_DATA)
        Dim it As Integer
        For it = 0 To LIST_COLS - 1 Step 1
            ' Writes the column text back unchanged, so the grid shows the file's own number
            ' formatting.
            dgvListEdit.Item(it, LPD.Row).Value = LPD.DecLine(it)
        Next
    End Sub

    Private Sub LineDecToBin(ByRef le As ListError)
        ' Parses all four columns into the shared record; each failure sets one flag bit, so a
        ' single message lists every bad column of the line.
        Dim error_members As LPD_MEMBERS = LPD_MEMBERS.NONE

        ListPoinData.HasFreq = APConv.TryStrToD(ListPoinData.DecLine(0), ListPoinData.Freq)
        If (Not ListPoinData.HasFreq) Then error_members = error_members Or LPD_MEMBERS.FREQ

        ListPoinData.HasPow = APConv.TryStrToD(ListPoinData.DecLine(1), ListPoinData.Pow)
        If Not ListPoinData.HasPow Then
            error_members = error_members Or LPD_MEMBERS.POW
        Else
            ' Power extremes are tracked across the whole pass (reset by DecToBin_ResetValidity);
            ' a line whose power did not parse takes no part.
            PowMax = Math.Max(PowMax, ListPoinData.Pow)
            PowMin = Math.Min(PowMin, ListPoinData.Pow)
        End If
        ListPoinData.HasDwel = APConv.TryStrToD(ListPoinData.DecLine(2), ListPoinData.Dwel)
        If Not ListPoinData.HasDwel Then error_members = error_members Or LPD_MEMBERS.DWEL

        ListPoinData.HasDel = APConv.TryStrToD(ListPoinData.DecLine(3), ListPoinData.Del)
        If Not ListPoinData.HasDel Then error_members = error_members Or LPD_MEMBERS.DEL

        ' Range checks run before the parse-failure message, and only on columns that parsed.
        LineBin_CheckValidity(le)

        If (error_members <> LPD_MEMBERS.NONE) Then
            le.Add(LineErrorMsg(error_members, ListPoinData.Row))
        End If

        ' Track the smallest dwell+delay of the pass and its row for the check in
        ' DecToBin_CheckValiditycb. Example: dwell 0.002 s plus delay 0.001 s gives 0.003; if that
        ' is below every earlier sum, DwelDelMin becomes 0.003 and DwelDelMin_Line becomes this
        ' row.
        If ListPoinData.HasDel And ListPoinData.HasDwel Then
            Dim sum As Double = ListPoinData.Dwel + ListPoinData.Del

            If (sum < DwelDelMin) Then
                DwelDelMin = sum
                DwelDelMin_Line = ListPoinData.Row
            End If
        End If
    End Sub

    Private Sub LineBin_CheckValidity(ByRef le As ListError)
        Dim le_line As String = ""
        ' Each parsed value is checked against apg's range settings, max before min, so each
        ' quantity yields at most one message; AddLineErrorMsg appends the line number.
        If (ListPoinData.HasFreq) Then
            If (ListPoinData.Freq > apg.APSINsettings.range_settings.FREQ_MAX) Then
                AddLineErrorMsg(le, "frequency setting too high, max. " & APConv.ToStr(apg.APSINsettings.range_settings.FREQ_MAX) & " Hz")
            ElseIf (ListPoinData.Freq < apg.APSINsettings.range_settings.FREQ_MIN) Then
                AddLineErrorMsg(le, "frequency setting too low, min. " & APConv.ToStr(apg.APSINsettings.range_settings.FREQ_MIN) & " Hz")
            End If
        End If
        If (ListPoinData.HasPow) Then
            If (ListPoinData.Pow > apg.APSINsettings.range_settings.POW_MAX) Then
                AddLineErrorMsg(le, "power setting too high, max. " & APConv.ToStr(apg.APSINsettings.range_settings.POW_MAX) & " dBm")
            ElseIf (ListPoinData.Pow < apg.APSINsettings.range_settings.POW_MIN) Then
                AddLineErrorMsg(le, "power setting too low, min. " & APConv.ToStr(apg.APSINsettings.range_settings.POW_MIN) & " dBm")
            End If
        End If
        If (ListPoinData.HasDwel) Then
            If (ListPoinData.Dwel > apg.APSINsettings.range_settings.DWEL_MAX) Then
                AddLineErrorMsg(le, "dwell time setting too long, max. " & APConv.ToStr(apg.APSINsettings.range_settings.DWEL_MAX) & " s")
            ElseIf (ListPoinData.Dwel < apg.APSINsettings.range_settings.DWEL_MIN) Then
                AddLineErrorMsg(le, "dwell time setting too short, min. " & APConv.ToStr(apg.APSINsettings.range_settings.DWEL_MIN) & " s")
            End If
        End If
        If (ListPoinData.HasDel) Then
            If (ListPoinData.Del > apg.APSINsettings.range_settings.DEL_MAX) Then
                AddLineErrorMsg(le, "delay time setting too long, max. " & APConv.ToStr(apg.APSINsettings.range_settings.DEL_MAX) & " s")
            ElseIf (ListPoinData.Del < apg.APSINsettings.range_settings.DEL_MIN) Then
                AddLineErrorMsg(le, "delay time setting too short, min. " & APConv.ToStr(apg.APSINsettings.range_settings.DEL_MIN) & " s")
            End If
        End If
        ' The dwell+delay sum has its own lower limit, checked in addition to the separate dwell
        ' and delay limits.
        If (ListPoinData.HasDwel And ListPoinData.HasDel) Then
            Dim sum As Double = ListPoinData.Dwel + ListPoinData.Del
            If (sum < apg.APSINsettings.range_settings.DWEL_DEL_MIN) Then
                AddLineErrorMsg(le, "dwell+delay time setting too short, min. " & APConv.ToStr(apg.APSINsettings.range_settings.DWEL_DEL_MIN) & " s")
            End If
        End If
        If (le_line <> "") Then
            le_line = le_line & " in line " & APConv.ToStr(ListPoinData.Row + 1)
            le.Add(le_line)
        End If
    End Sub

    Private Sub AddLineErrorMsg(ByRef le As ListError, ByVal msg As String)
        ' A missing or empty message adds nothing; otherwise the 1-based line number of the
        ' current row is appended.
        If (msg Is Nothing) Then
            Return
        End If
        If (msg = "") Then
            Return
        End If
        msg = msg & " in line " & APConv.ToStr(ListPoinData.Row + 1)
        le.Add(msg)
    End Sub

    Private Function LineErrorMsg(ByVal errMember As LPD_MEMBERS, ByVal line As Integer) As String
        Dim ret As String = "invalid "
        Dim isMulti As Boolean
        isMulti = False

        If (errMember And LPD_MEMBERS.FREQ) Then ret = ret & "frequency" : isMulti = True
        If (errMember And LPD_MEMBERS.POW) Then
            If (isMulti) Then ret = ret & ", "
            ret = ret & "power" : isMulti = True
        End If
        If (errMember And LPD_MEMBERS.DWEL) Then
            If (isMulti) Then ret = ret & ", "
            ret = ret & "dwell (on) time" : isMulti = True
        End If
        If (errMember And LPD_MEMBERS.DEL) Then
            If (isMulti) Then ret = ret & ", "
            ret = ret & "delay (off) time" : isMulti = True
        End If
        ret = ret & " setting in line " & APConv.ToStr(line + 1) & "" ', line starts by null
        Return ret
    End Function

    Private Sub LineDecToStorecsv(ByRef LPD As LIST_POIN_DATA)
        ' Always produces four fields, and a Nothing column concatenates as an empty field.
        ' Example: with ";" chosen and no power text, the result is "100;;0.01;0".
        LPD.CsvLine = LPD.DecLine(0) & csvSeperator & LPD.DecLine(1) & csvSeperator & LPD.DecLine(2) & csvSeperator & LPD.DecLine(3)
    End Sub

    Private Sub LineBinToCsv(ByRef LPD As LIST_POIN_DATA)
        ' Builds the send line from parsed values only, always with ";". A missing value leaves
        ' its field empty, and no separator follows the delay field. Example: frequency 100 and
        ' dwell 0.01 with no power or delay give "100;;0.01;", with the numbers as APConv.ToStr
        ' writes them.
        LPD.CsvLine = ""
        Dim seperator As String = ";"
        If (LPD.HasFreq) Then
            LPD.CsvLine = LPD.CsvLine & APConv.ToStr(LPD.Freq) & seperator
        Else
            LPD.CsvLine = LPD.CsvLine & seperator
        End If
        If (LPD.HasPow) Then
            LPD.CsvLine = LPD.CsvLine & APConv.ToStr(LPD.Pow) & seperator
        Else
            LPD.CsvLine = LPD.CsvLine & seperator
        End If
        If (LPD.HasDwel) Then
            LPD.CsvLine = LPD.CsvLine & APConv.ToStr(LPD.Dwel) & seperator
        Else
            LPD.CsvLine = LPD.CsvLine & seperator
        End If
        If (LPD.HasDel) Then
            LPD.CsvLine = LPD.CsvLine & APConv.ToStr(LPD.Del)
        End If
    End Sub

    Private Sub disposeTempRamListFile(ByRef filename As String)
        ' Delete errors are swallowed; the ByRef parameter is set to Nothing, so the ramListFile
        ' field passed in no longer names the file.
        Try
            System.IO.File.Delete(filename)
        Catch ex As Exception
        End Try
        filename = Nothing
    End Sub

    Private Function getTempRamListFile() As String
        ' A fixed file name in the user's temp folder, the same on every call.
        Return System.IO.Path.GetTempPath & "signalgenerator_tmplist.csv"
    End Function

    ' make validity checks, less calls to extended attenuator
    Private Sub DecToBin_ResetValidity()
        ' Start from the opposite extremes so that the first parsed value of the pass replaces
        ' each one; without this reset, values from an earlier pass would carry over.
        PowMax = Double.MinValue
        PowMin = Double.MaxValue
        DwelDelMin = Double.MaxValue
    End Sub

    Private Sub DecToBin_CheckValidity(ByRef le As ListError)
        ' The error list is stored in listerror for the callback before the request is made.
        listerror = le
        apg.Pow_ExtAttCrossing(AddressOf DecToBin_CheckValiditycb)
    End Sub
    Private Sub DecToBin_CheckValiditycb(ByVal result As Boolean)
        Dim le As ListError = listerror

        ' When Pow_ExtAttCrossing reports True, the smallest dwell+delay of the pass must also
        ' meet DWEL_DEL_MIN_PE. Only the one row recorded in DwelDelMin_Line is reported, not
        ' every row below that limit.
        If (result AndAlso DwelDelMin < apg.APSINsettings.range_settings.DWEL_DEL_MIN_PE) Then
            le.Add("dwell+delay time setting too short, min " & APConv.ToStr(apg.APSINsettings.range_settings.DWEL_DEL_MIN_PE) & " s" & NL & _
                    "    when using PE (power extension) for sweeping in line " & APConv.ToStr(DwelDelMin_Line + 1) & "")
        End If
    End Sub

    Private Sub txtFileName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.GotFocus
        ' Focusing the name box clears the list selection so that store operations take the typed
        ' name; if an entry was selected, the resulting SelectedIndexChanged also empties the box
        ' through getFilename(-1).
        lbMemList.SelectedIndex = -1
    End Sub

    Private Sub btnOkClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkClose.Click
        Me.Close()
    End Sub

    Private Sub rbSemicolon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSemicolon.CheckedChanged
        setSeperator()
    End Sub

    Private Sub rbColon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbColon.CheckedChanged
        setSeperator()
    End Sub

    Private Sub setSeperator()
        ' With neither radio button checked the separator falls back to ","; only saving user
        ' files uses it.
        If (rbSemicolon.Checked) Then
            csvSeperator = ";"
        ElseIf (rbColon.Checked) Then
            csvSeperator = ":"
        Else
            csvSeperator = ","

        End If
    End Sub


End Class

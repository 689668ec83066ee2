''' <summary>
''' Lets the user save, recall and reset settings memories. Each button checks the list selection,
''' writes a command through ElbeNo's apsin_puts, then queues an *OPC? query with apc.AJob. The
''' query's callback reports completion in a message box. The chosen index is kept in
''' indexForLastAction so the callback can name the memory when the reply arrives. Both load paths
''' call reloadSettings before their message.
''' </summary>
Public Class xmem
    Inherits System.Windows.Forms.Form

    Dim apg As ElbeNo

    ''' <summary>
    ''' Written by the save and recall handlers only after a valid selection; the matching callback
    ''' reads it to fetch the list item's text.
    ''' </summary>
    Dim indexForLastAction As Integer


#Region "Visible Functions"

    Public Sub New(ByVal iApg As ElbeNo)
        InitializeComponent()
        apg = iApg


    End Sub

    Public Shadows Sub Show()

        ' Preselects the first memory each time the form is shown, so the buttons start with a
        ' valid selection.
        lbMemory.SelectedIndex = 0

        MyBase.Show()
    End Sub

    Public Shadows Sub Close()
        MyBase.Close()
    End Sub
#End Region
#Region "Private EventHandler"
    Private Sub btnSaveCurrentSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCurrentSettings.Click
        Dim index = lbMemory.SelectedIndex

        If checkMemorySelection(index) Then

            ' The command is *SAV joined with APConv.ToStr of the index; the *OPC? job queued next
            ' makes the callback wait for the device's reply.
            apg.apsin_puts("*SAV" & APConv.ToStr(index))
            apg.apc.AJob(New APQUERY("*OPC?", AddressOf saveCurrentSettingsCallback))

            'Save last action details for callback
            Me.indexForLastAction = index

        Else
            warnMemorySelection()
        End If
    End Sub

    Private Sub saveCurrentSettingsCallback(ByVal result As ViStatus, ByVal rcvstr As String)
        MsgBox("Saved current settings to memory " & Me.lbMemory.GetItemText(Me.lbMemory.Items(Me.indexForLastAction)))
    End Sub
    Private Sub btnSaveFactoryDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFactoryDefaults.Click
        Dim index = lbMemory.SelectedIndex

        If checkMemorySelection(index) Then

            ' Same flow as saving current settings, but sends *SDS and uses its own callback
            ' message.
            apg.apsin_puts("*SDS" & APConv.ToStr(index))
            apg.apc.AJob(New APQUERY("*OPC?", AddressOf saveFactoryDefaultsCallback))

            'Save last action details for callback
            Me.indexForLastAction = index

        Else
            warnMemorySelection()
        End If
    End Sub

    Private Sub saveFactoryDefaultsCallback(ByVal result As ViStatus, ByVal rcvstr As String)
        MsgBox("Saved factory defaults to memory " & Me.lbMemory.GetItemText(Me.lbMemory.Items(Me.indexForLastAction)))
    End Sub

    Private Sub btnLoadSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadSettings.Click
        Dim index = lbMemory.SelectedIndex

        If checkMemorySelection(index) Then

            apg.apsin_puts("*RCL" & APConv.ToStr(index))
            apg.apc.AJob(New APQUERY("*OPC?", AddressOf loadSettingsCallback))

            'Save last action details for callback
            Me.indexForLastAction = index

        Else
            warnMemorySelection()
        End If
    End Sub

    Private Sub loadSettingsCallback(ByVal result As ViStatus, ByVal rcvstr As String)
        ' Refreshes the program's settings from the device before confirming, since the recalled
        ' memory has changed them.
        apg.reloadSettings()

        MsgBox("Loaded settings from memory " & Me.lbMemory.GetItemText(Me.lbMemory.Items(Me.indexForLastAction)))
    End Sub

    Private Sub btnLoadFactoryDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFactoryDefaults.Click
        Dim index = lbMemory.SelectedIndex

        ' A selection is still required, although *RST takes no index and indexForLastAction is
        ' not updated.
        If checkMemorySelection(index) Then

            apg.apsin_puts("*RST")
            apg.apc.AJob(New APQUERY("*OPC?", AddressOf loadFactoryDefaultsCallback))

        Else
            warnMemorySelection()
        End If
    End Sub

    Private Sub loadFactoryDefaultsCallback(ByVal result As ViStatus, ByVal rcvstr As String)
        ' The reset changes the device state, so the GUI settings are read back before the
        ' message.
        apg.reloadSettings()

        MsgBox("Loaded factory default settings")
    End Sub

#End Region

#Region "Private Functions"

    ''' <summary>
    ''' The valid range is 0 to 9, so -1 from an empty selection and, for example, 10 both return
    ''' False.
    ''' </summary>
    Private Function checkMemorySelection(ByVal index As Integer) As Boolean
        If index < 0 Then
            Return False
        End If
        If index > 9 Then
            Return False
        End If
        Return True
    End Function

    Private Sub warnMemorySelection()
        MsgBox("Please select a settings memory first")
    End Sub
#End Region
End Class

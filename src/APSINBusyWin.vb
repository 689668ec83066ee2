Imports apcontrol
''' <summary>
''' Busy window that shows a looping progress bar and keeps one registered control disabled from any
''' Show until Hide. It stays up until Hide is called, either by the caller or after the device
''' answers *OPC?.
''' </summary>
Public Class APSINBusyWin

    Private dPeriod As Double = 3000
    Private dProgValue As Double
    Private dTime As Double
    Private iAPC As APSINcomm = Nothing
    Private idisableControl As Control = Nothing
    Private W, H As Integer
    Private stat As Boolean = False

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Created here rather than by the designer. Assigning the WithEvents field is what hooks
        ' up tmrProgressTick. Each tick is 100 ms.
        tmrProgress = New Timer()
        tmrProgress.Interval = 100
        ' Size captured at construction; SetDesktopLocation reapplies it after every move.
        W = DesktopBounds.Width
        H = DesktopBounds.Height
    End Sub

    Public Shadows Sub Show()
        Me.Text = "Device is busy"
        Label1.Text = "Device is busy, please wait..."
        ' A null iAPC makes WaitOPC skip the device query, so only an explicit Hide closes this
        ' window.
        iAPC = Nothing
        WaitOPC()
    End Sub

    Public Shadows Sub Show(ByVal windowText As String)
        Me.Text = ""
        Label1.Text = windowText
        iAPC = Nothing
        ' goFor never starts the timer, so the bar only moves through setProgressManual.
        goFor()
        BringToFront()
        Update()
    End Sub

    Public Shadows Sub Show(ByVal apc As APSINcomm)
        iAPC = apc
        ' Default period of 3000 ms. It is the device timeout and also one full sweep of the bar
        ' (30 ticks of 100 ms).
        dPeriod = 3000
        WaitOPC()
    End Sub

    Public Shadows Sub Show(ByVal apc As APSINcomm, ByVal Period As Double)
        iAPC = apc
        dPeriod = Period
        WaitOPC()
    End Sub

    Public Shadows Sub Show(ByVal windowText As String, ByVal apc As APSINcomm, ByVal Period As Double)
        Me.Text = ""
        Label1.Text = windowText
        iAPC = apc
        dPeriod = Period
        WaitOPC()
    End Sub

    Public Shadows Sub Hide()
        stat = False
        ' With iAPC cleared, a late *OPC? reply does nothing and cannot hide a later Show.
        iAPC = Nothing
        tmrProgress.Stop()
        MyBase.Hide()
        pbProgress.Value = 0
        ' remove disable flag
        If idisableControl IsNot Nothing Then
            idisableControl.Enabled = True
            idisableControl.BringToFront()
            idisableControl.Focus()
        End If
    End Sub

    Public Shadows Sub SetDesktopLocation(ByVal X As Integer, ByVal Y As Integer)
        MyBase.SetDesktopLocation(X, Y)
        Size = New Size(W, H)
    End Sub


    ' ############################    
    ' ########
    ' ########  G O    F O R   T H E    B U S Y    W A I T
    ' ########
    ' ############################
    Private Sub goFor()
        stat = True
        dProgValue = 0
        pbProgress.Value = 0
        dTime = 0
        MyBase.Show()
        If idisableControl IsNot Nothing Then
            idisableControl.Enabled = False
        End If

    End Sub

    ' ############################    
    ' ########
    ' ########  W A I T     F O R    O P C
    ' ########
    ' ############################
    Private Sub WaitOPC()
        stat = True
        dProgValue = 0
        pbProgress.Value = 0
        dTime = 0
        MyBase.Show()
        If idisableControl IsNot Nothing Then
            idisableControl.Enabled = False
        End If
        tmrProgress.Start()
        ' Without both objects no query is queued and the window waits for Hide.
        If (iAPC IsNot Nothing) And (APSINcomm.COMobj IsNot Nothing) Then
            'Set the timeout before querying
            iAPC.AJob(New apcontrol.APSETTMO(CInt(Int(dPeriod)), Nothing))
            iAPC.AJob(New apcontrol.APQUERY("*OPC?", AddressOf WaitOPCCallback))
        End If
    End Sub

    ' ############################    
    ' ########
    ' ########  W A I T     F O R    O P C   S Y N C H R O N O U S    C A L L E R
    ' ########
    ' ############################
    Public Sub setProgressManual()
        ' Each call adds 0.05 and wraps after passing 0.75, for example 16 calls give 0.8, then 0.
        dProgValue = dProgValue + 0.05
        dTime = dTime + 0.15
        If dProgValue > 0.75 Then dProgValue = 0
        If dProgValue > 1 Then dProgValue = 0
        pbProgress.Value = CInt(dProgValue * 1000)
    End Sub

    ' ############################    
    ' ########
    ' ########  W A I T     F O R    O P C   E N D   C A L L B A C K 
    ' ########
    ' ############################
    Private Sub WaitOPCCallback(ByVal result As apcontrol.ViStatus, ByVal rcvStr As String)
        If (iAPC IsNot Nothing) Then
            ' The reply status is ignored. The timeout goes back to 2000 ms and the window hides
            ' only once that job completes.
            iAPC.AJob(New apcontrol.APSETTMO(2000, AddressOf WaitSetTmoCallback))
        End If
    End Sub

    ' ############################    
    ' ########
    ' ########  W A I T     F O R    O P C  S E T   T M O   C A L L B A C K 
    ' ########
    ' ############################
    Private Sub WaitSetTmoCallback()
        Me.Hide()
    End Sub


    ' ############################    
    ' ########
    ' ########  P R O G R E S S B A R     T I M E R   T I K
    ' ########
    ' ############################
    Private WithEvents tmrProgress As Timer
    Private Sub tmrProgressTick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProgress.Tick
        ' Adds Interval/dPeriod per tick, for example 100/3000 ≈ 0.033.
        dProgValue = dProgValue + CDbl(tmrProgress.Interval) / dPeriod
        dTime = dTime + CDbl(tmrProgress.Interval) / 1000
        If dProgValue > 1 Then dProgValue = 0
        ' pbProgress.Maximum is 1000, so 0..1 maps to 0..1000.
        pbProgress.Value = CInt(dProgValue * 1000)

    End Sub

    Public Sub setDisableObject(ByVal DisableControl As Control)
        idisableControl = DisableControl
    End Sub


    ' ############################    
    ' ########
    ' ########  I S    S H O W I N G
    ' ########
    ' ############################
    Public Function isShowing() As Boolean
        Return stat
    End Function


End Class

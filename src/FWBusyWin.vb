Public Class FWBusyWin

    Private idisableControl As Control = Nothing

    Private W As Integer
    Private H As Integer

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        W = Me.DesktopBounds.Width
        H = Me.DesktopBounds.Height

    End Sub

    ''' <summary>Show and disable the given control</summary>
    Public Overloads Sub Show(ByVal DisableControl As Control)
        idisableControl = DisableControl
        idisableControl.Enabled = False
        MyBase.Show()

        pbProgress.Value = 0
    End Sub
    ''' <summary>
    ''' Call only after Show(control), which sets the control this re-enables.
    ''' </summary>
    Public Overloads Sub Hide()
        MyBase.Hide()
        idisableControl.Enabled = True
    End Sub

    Public Overloads Sub SetDesktopLocation(ByVal X As Integer, ByVal Y As Integer)
        MyBase.SetDesktopLocation(X, Y)
        Me.Size = New System.Drawing.Size(W, H)
    End Sub

    ''' <summary>
    ''' Progress is a fraction: 0.5 gives 500 of the bar's maximum of 1000; values above 1.0 stop at
    ''' 1000.
    ''' </summary>
    Public Sub UpdateBar(ByVal progress As Double)
        Dim t As Integer = CInt(progress * 1000)

        If t > 1000 Then t = 1000
        pbProgress.Value = t

    End Sub
End Class

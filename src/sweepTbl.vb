''' <summary>
''' Progress window for a file transfer. Show picks the wording from the direction, stores the
''' Progress object and starts a 300 ms timer. Each tick copies its a field times 1000 into the bar.
''' Show must run before the timer ticks. Done stops polling, fills the bar and enables the button
''' that hides the window.
''' </summary>
Public Class sweeptbl

    Dim WithEvents tmrProgr As New Timer
    Dim progressSource As Progress

    Public Sub Show(ByVal ProgressObj As Progress, ByVal Dir As FILEDIR)
        If Dir = FILEDIR.SEND Then
            Me.Text = "Sending File..."
            Label1.Text = "Sending File, please wait..."
        Else
            Me.Text = "Receiving File..."
            Label1.Text = "Receiving File, please wait..."
        End If

        progressSource = ProgressObj
        ProgressBar.Value = 0
        tmrProgr.Interval = 300
        tmrProgr.Start()
        MyBase.Show()
    End Sub

    Public Sub Done()
        tmrProgr.Stop()
        ProgressBar.Value = 1000
        Button1.Enabled = True
    End Sub

    Private Sub tmrProgr_tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrProgr.Tick
        ProgressBar.Value = Convert.ToInt32(progressSource.a * 1000)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Me.Hide()
    End Sub
End Class

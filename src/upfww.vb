''' <summary>
''' Firmware update progress window. Show resets the bar, enables the picture box and starts a 300
''' ms timer that copies the Progress object's a field times 1000 into the bar. Done stops the
''' timer, fills the bar, shows a completion text and enables the button. Either the button or
''' CloseAfterDone then hides the window.
''' </summary>
Public Class upfww

    Dim WithEvents tmrProgr As New Timer
    Dim progressSource As Progress

    Public Sub Show(ByVal ProgressObj As Progress)
        Label1.Text = "updating firmware, please wait..."
        PictureBox1.Enabled = True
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
        Label1.Text = "Firmware update completed!"
        PictureBox1.Enabled = False
    End Sub

    Private Sub tmrProgr_tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrProgr.Tick
        ProgressBar.Value = Convert.ToInt32(progressSource.a * 1000)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Button1.Enabled = False
        Me.Hide()
    End Sub

    Public Sub CloseAfterDone()
        Button1.Enabled = False
        Me.Hide()
    End Sub
End Class

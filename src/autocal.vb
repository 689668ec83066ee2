''' <summary>
''' Show resets the progress bar and disables the button until Done; clicking the button hides the
''' form.
''' </summary>
Public Class autocal

    Public Sub Show(ByVal ProgressObj As Progress)
        ProgressBar1.Value = 0
        Button1.Enabled = False
        MyBase.Show()

    End Sub
    Public Sub Done()
        Button1.Enabled = True
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class

''' <summary>
''' Form whose Button2 closes it and whose Button1 only shows a message box.
''' </summary>
Public Class dds

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("Not implemented")
    End Sub
End Class

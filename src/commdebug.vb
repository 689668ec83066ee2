''' <summary>
''' Debug window whose TextBox1 is set through updatetext, exposed as deldel. Closing is cancelled
''' after MyParent.DebugClose, so Show(par) must run first.
''' </summary>
Public Class commdebug
    Dim MyParent As APSINcomm
    Delegate Sub del(ByVal text As String)
    Public deldel As New del(AddressOf updatetext)
    Overloads Sub Show(ByVal par As APSINcomm)
        MyBase.Show()
        Me.MyParent = par
    End Sub


    Sub updatetext(ByVal text As String)
        TextBox1.Text = text
    End Sub

    Private Sub commdebug_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        MyParent.DebugClose()
        e.Cancel = True

    End Sub
End Class

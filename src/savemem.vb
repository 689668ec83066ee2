''' <summary>
''' Dialog that sends a "*SAV" command with the chosen memory number minus one through the ElbeNo
''' object given to the constructor, then closes. Cancel closes it without sending.
''' </summary>
Public Class savemem

    Private apg As ElbeNo

    Public Sub New(ByVal iApg As ElbeNo)
        InitializeComponent()
        apg = iApg
    End Sub

    Private Sub btnmemorycancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmemorycancel.Click
        Me.Close()
    End Sub

    Private Sub btnmemorysave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmemorysave.Click
        Dim i As Integer
        Try
            ' Entry 1 becomes 0. If the conversion throws, i is -1, and any i below 0 sends
            ' nothing and keeps the dialog open.
            i = APConv.StrToI32(cmbmemory.Text) - 1
        Catch ex As Exception
            i = -1
            MsgBox("Invalid memory selection! Select memory no 1 to 10.")
        End Try
        If i >= 0 Then
            apg.apsin_puts("*SAV " & APConv.ToStr(i))
            Me.Close()
        End If
    End Sub
End Class

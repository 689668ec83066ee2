''' <summary>
''' Lets the user write a GPIB address from TextBox1 to the device passed to Show, then reads the
''' address back through a queued query.
''' </summary>
Public Class GPIBDialog


    Dim iApg As ElbeNo
    Dim GPIB_Adr As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stores the device before the form is shown, so the save handler has a device to send to.
    ''' </summary>
    Public Overloads Sub Show(apg As ElbeNo)
        iApg = apg
        MyBase.Show()
    End Sub

    Private Sub btnGPIBDiscard_Clicked(sender As System.Object, e As System.EventArgs) Handles btnGPIBDiscard.Click
        Me.Close()
    End Sub

    Sub GPIB_Cb(ByVal result As ViStatus, ByVal rcvStr As String)
        TextBox1.Text = APConv.ScpiStrToStr(rcvStr)
    End Sub

    Private Sub btnGPIBSave_Clicked(sender As System.Object, e As System.EventArgs) Handles btnGPIBSave.Click
        If iApg.apc.connected Then
            GPIB_Adr = TextBox1.Text
            Dim Result As ViStatus
            iApg.apsin_puts("SYST:COMM:GPIB:ADDR " + APConv.StrToScpiStr(GPIB_Adr))
            ' GPIB_Cb handles the reply and shows the device's answer in TextBox1.
            Result = iApg.apc.AJob(New APQUERY("SYST:COMM:GPIB:ADDR?", AddressOf GPIB_Cb))

        Else
            MsgBox("No device connected.", MsgBoxStyle.Critical, "Connection Error")
        End If
        Me.Close()
    End Sub

End Class

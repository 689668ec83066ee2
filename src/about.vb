Public Class about

    Public GuiVersionSuffix As String = ""
    Public GuiSupplier As String = ""
    Public GuiTitle As String = ""

    Public Overloads Sub Show(ByVal model As String, _
                              ByVal SN As String, _
                              ByVal version As String, _
                              ByVal usbSupport As Boolean)


        ' The model is shown only for the two recognized suppliers; for any other value the label
        ' is cleared.
        If GuiSupplier = "Solbeno" Or GuiSupplier = "Zurich" Then
            lblModel.Text = model
        Else
            lblModel.Text = ""
        End If

        lblSN.Text = SN
        lblfv.Text = version
        lblGuiVersion.Text += " " + GuiVersionSuffix
        Me.Parent = Me.Parent

        If usbSupport = True Then
            lblUsbSupport.Text = "Yes"
        Else
            lblUsbSupport.Text = "No"
        End If

        ApplyGuiSupplier()

        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Used when no device is connected: the device labels get a placeholder, and the USB label
    ''' always starts with "Yes", followed by the usbSupport value.
    ''' </summary>
    Public Overloads Sub Show(ByVal usbSupport As Boolean)
        If GuiSupplier = "Solbeno" Or GuiSupplier = "Zurich" Then
            lblModel.Text = "(no device connected)"
        Else
            lblModel.Text = ""
        End If

        lblSN.Text = "(no device connected)"
        lblfv.Text = "(no device connected)"
        lblGuiVersion.Text += " " + GuiVersionSuffix

        If usbSupport = True Then
            lblUsbSupport.Text = "Yes / Yes"
        Else
            lblUsbSupport.Text = "Yes / No"
        End If

        ApplyGuiSupplier()

        MyBase.Show()

    End Sub

    ''' <summary>
    ''' Shows the form without filling any device or USB labels and without applying supplier
    ''' branding.
    ''' </summary>
    <Obsolete("Zeigt USB-Verfügbarkeit nicht an")>
    Public Overloads Sub Show()

        MyBase.Show()

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' For an unrecognized supplier, ApplyGuiSupplier has emptied the link text and neither
        ' branch matches, so a click does nothing.
        If GuiSupplier = "Zurich" Then
            System.Diagnostics.Process.Start("http://www.alrolor.example")
        End If
        If GuiSupplier = "Solbeno" Then
            System.Diagnostics.Process.Start("http://www.solbenonucleonics.example")
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Public Sub SetGuiSupplier(ByVal GuiSupplier As String, ByVal GuiTitle As String)
        Me.GuiSupplier = GuiSupplier
        Me.GuiTitle = GuiTitle

        If GuiSupplier = "Solbeno" Then
            lblAddress.Text = "Solbeno Nucleonics Corporation" + Environment.NewLine + "100 Sample Avenue" + Environment.NewLine + "US-00000 Exampleville/CA"
            Me.LinkLabel1.Text = "www.solbenonucleonics.example"
            Me.lblCopyright.Text = "(c) 2008-2014 Solbeno Nucleonics"
            Me.PictureBox1.BackgroundImage = My.Resources.blue_BNC_logo
            Me.PictureBox1.Size = New System.Drawing.Size(134, 59)
        End If
        If GuiSupplier = "Zurich" Then
            Me.lblAddress.Text = "AlroLor AG" + Environment.NewLine + "Example Street 1" + Environment.NewLine + "CH-0000 Sampletown"
            Me.LinkLabel1.Text = "www.alrolor.example"
            Me.lblCopyright.Text = "(c) 2008-2014 Alrolor AG"
            Me.PictureBox1.BackgroundImage = My.Resources.alrolor_logo
            Me.PictureBox1.Size = New System.Drawing.Size(100, 65)
        End If
    End Sub

    ''' <summary>
    ''' Runs on each data-filling Show after the labels are set, so an unrecognized supplier never
    ''' keeps whatever logo, icon or text the form held.
    ''' </summary>
    Private Sub ApplyGuiSupplier()

        If Not GuiSupplier = "Solbeno" And Not GuiSupplier = "Zurich" Then
            Me.PictureBox1.BackgroundImage = Nothing
            Me.lblAddress.Text = ""
            Me.LinkLabel1.Text = ""
            Me.lblCopyright.Text = ""
            Me.lblTitle.Text = GuiSupplier
            Me.Icon = Nothing
            Me.Label6.Text = "Device Info:"
        End If
    End Sub

End Class

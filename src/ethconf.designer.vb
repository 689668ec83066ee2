<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ethconf
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.tbIp = New System.Windows.Forms.TextBox()
        Me.tbSubn = New System.Windows.Forms.TextBox()
        Me.tbGate = New System.Windows.Forms.TextBox()
        Me.tbId = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSN = New System.Windows.Forms.Label()
        Me.lblfv = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.lblFw = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IP Adress:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Netmask:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Gateway:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Device Name:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(15, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(76, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "use DHCP"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'tbIp
        '
        Me.tbIp.Location = New System.Drawing.Point(93, 36)
        Me.tbIp.Name = "tbIp"
        Me.tbIp.Size = New System.Drawing.Size(108, 20)
        Me.tbIp.TabIndex = 5
        '
        'tbSubn
        '
        Me.tbSubn.Location = New System.Drawing.Point(93, 63)
        Me.tbSubn.Name = "tbSubn"
        Me.tbSubn.Size = New System.Drawing.Size(108, 20)
        Me.tbSubn.TabIndex = 6
        '
        'tbGate
        '
        Me.tbGate.Location = New System.Drawing.Point(93, 90)
        Me.tbGate.Name = "tbGate"
        Me.tbGate.Size = New System.Drawing.Size(108, 20)
        Me.tbGate.TabIndex = 7
        '
        'tbId
        '
        Me.tbId.Location = New System.Drawing.Point(93, 118)
        Me.tbId.MaxLength = 30
        Me.tbId.Name = "tbId"
        Me.tbId.Size = New System.Drawing.Size(108, 20)
        Me.tbId.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(18, 200)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 25)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "&Save"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(128, 200)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(73, 26)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "&Cancel"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Serial:"
        '
        'lblSN
        '
        Me.lblSN.AutoSize = True
        Me.lblSN.Location = New System.Drawing.Point(90, 147)
        Me.lblSN.Name = "lblSN"
        Me.lblSN.Size = New System.Drawing.Size(0, 13)
        Me.lblSN.TabIndex = 12
        '
        'lblfv
        '
        Me.lblfv.AutoSize = True
        Me.lblfv.Location = New System.Drawing.Point(90, 170)
        Me.lblfv.Name = "lblfv"
        Me.lblfv.Size = New System.Drawing.Size(0, 13)
        Me.lblfv.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 170)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Firmware:"
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Location = New System.Drawing.Point(96, 147)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(16, 13)
        Me.lblSerial.TabIndex = 15
        Me.lblSerial.Text = "---"
        '
        'lblFw
        '
        Me.lblFw.AutoSize = True
        Me.lblFw.Location = New System.Drawing.Point(96, 170)
        Me.lblFw.Name = "lblFw"
        Me.lblFw.Size = New System.Drawing.Size(16, 13)
        Me.lblFw.TabIndex = 16
        Me.lblFw.Text = "---"
        '
        'ethconf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(217, 236)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblFw)
        Me.Controls.Add(Me.lblSerial)
        Me.Controls.Add(Me.lblfv)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblSN)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.tbId)
        Me.Controls.Add(Me.tbGate)
        Me.Controls.Add(Me.tbSubn)
        Me.Controls.Add(Me.tbIp)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "ethconf"
        Me.Text = "Network Configuration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents tbIp As System.Windows.Forms.TextBox
    Friend WithEvents tbSubn As System.Windows.Forms.TextBox
    Friend WithEvents tbGate As System.Windows.Forms.TextBox
    Friend WithEvents tbId As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSN As System.Windows.Forms.Label
    Friend WithEvents lblfv As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblSerial As System.Windows.Forms.Label
    Friend WithEvents lblFw As System.Windows.Forms.Label
End Class
